' Holds printing price settings for paper and finishing steps, and controls access to the
' calculation buttons with a registration check tied to the processor ID. Button3 reads the
' processor ID into CPUID and shows it in the registration box. Button2 hashes CPUID with SHA-256
' and compares the result with the entered text. On a match it reveals the calculate and
' custom-fee buttons. The custom-fee button then shows its labels and input boxes.
Imports System
Imports System.Management


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 印刷神算指
    Inherits System.Windows.Forms.Form

    Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Dim 大度157克 As String = 0.86
    Dim 大度200克 As String = 1.14
    Dim 大度300克 As String = 1.82
    Dim 正度157克 As String = 0.7
    Dim 正度200克 As String = 0.92
    Dim 正度300克 As String = 1.48
    Dim 小全张小157克 As String = 0.52
    Dim 小全张小200克 As String = 0.66
    Dim 小全张大157克 As String = 0.59
    Dim 小全张大200克 As String = 0.75
    '以上是纸张的定价
    Dim 击凸 As String = 0.1
    Dim 烫金烫银 As String = 0.2
    Dim 过光油 As String = 400
    Dim 骑马钉 As String = 0.005
    Dim 光哑胶 As String = 0.1
    Dim UV油 As String = 0.15
    Dim 磨砂 As String = 0.1
    Dim 锁线胶装 As String = 0.06
    Dim 精装小 As String = 2.3
    Dim 精装大 As String = 2.5
    '以上是工序的价格
    Dim NYZF As String
    Dim MSSXF As String
    Dim CPUID As String
    Dim PASS As String

    Private Sub DuQuCPUID()
        ' Each processor instance overwrites CPUID, so on a machine with several processors the
        ' last one enumerated is kept.
        For Each mo As ManagementObject In New ManagementClass("Win32_Processor").GetInstances()
            CPUID = mo("ProcessorId").ToString()
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DuQuCPUID()
        txt注册码.Text = CPUID
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' CPUID is shared state, so it is read from the hardware only if Button3 has not filled it
        ' yet.
        If CPUID = "" Then DuQuCPUID()
        ' Only the hash of the verification code unlocks, so the code itself never passes.
        PASS = BitConverter.ToString(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(CPUID))).Replace("-", "")
        If txt注册码.Text = PASS Then
            btn计算.Visible = True
            btn自定义版费纸费.Visible = True
        Else
            MessageBox.Show("注册码错误")
        End If
    End Sub

    Private Sub btn自定义版费纸费_Click(sender As Object, e As EventArgs) Handles btn自定义版费纸费.Click
        For Each c As Control In New Control() {Label7, Label8, Label9, Label10, Label11, Label12, Label20, Label21, Label22, Label23, Label24, txt自定义版费, txt自定义封面, txt自定义内页, txt自定义锁线, txt自定义工艺}
            c.Visible = True
        Next
    End Sub

    Private Sub txt清空_Click(sender As Object, e As EventArgs) Handles txt清空.Click
        For Each c As Control In Controls
            ' The registration box is skipped so clearing keeps the code. Only direct children of
            ' the form are visited, so controls inside containers are left as they are.
            If TypeOf c Is TextBox And Not c Is txt注册码 Then c.Text = ""
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
        Next
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        MessageBox.Show(Label25.Text, Button4.Text)
    End Sub

End Class
