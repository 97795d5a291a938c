' Stand-in for System.Management (WMI) where it cannot run: Mono's own throws
' NotImplementedException. Only what the form calls is here: the class Win32_Processor with its
' ProcessorId, built from this machine's /proc/cpuinfo (x86: family, model and stepping as in the
' CPUID signature; Arm: implementer, part and revision as in MIDR).
Namespace System.Management

    Public Class ManagementClass
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            If path <> "Win32_Processor" Then Throw New NotSupportedException(path)
            Dim cpu As New Dictionary(Of String, String)
            For Each line As String In File.ReadAllLines("/proc/cpuinfo")
                If line.Trim() = "" And cpu.Count > 0 Then Exit For
                Dim i As Integer = line.IndexOf(":"c)
                If i > 0 Then cpu(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
            Next
            Dim id As Long
            If cpu.ContainsKey("cpu family") Then
                Dim family As Long = Number(cpu("cpu family")), model As Long = Number(cpu("model"))
                id = Number(cpu("stepping")) Or (model And 15) << 4 Or Math.Min(family, 15) << 8 Or
                    (model >> 4) << 16 Or Math.Max(family - 15, 0) << 20
            Else
                id = Number(cpu("CPU implementer")) << 24 Or Number(cpu("CPU part")) << 4 Or Number(cpu("CPU revision"))
            End If
            Dim processor As New ManagementObject
            processor.values("ProcessorId") = String.Format("{0:X16}", id)
            Return New ManagementObjectCollection From {processor}
        End Function

        Private Shared Function Number(ByVal text As String) As Long
            If text.StartsWith("0x") Then Return Convert.ToInt64(text.Substring(2), 16)
            Return Long.Parse(text)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Friend ReadOnly values As New Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return values(propertyName)
            End Get
        End Property
    End Class

End Namespace
