''' <summary>
''' Runs the program's entry point and checks the first window's title.
''' </summary>
Public Class 启动Tests

    <Fact>
    Sub 程序启动时打开窗口印刷神算指()
        Dim title As String = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               title = Application.OpenForms(0).Text
                               Application.OpenForms(0).Close()
                           End Sub
        ' The timer closes that window while the entry point runs, letting the call return once
        ' title is set.
        t.Start()
        GetType(印刷神算指).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Assert.Equal("印刷神算指", title)
    End Sub

End Class
