<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the form as a user does: typed boxes, ticks and button clicks.
Friend Module 窗体

    ' The form as it stands after a registration code was accepted, which tests never hold.
    Function 已注册() As 印刷神算指
        Dim f As New 印刷神算指
        f.Show()
        f.btn计算.Visible = True
        f.btn自定义版费纸费.Visible = True
        Return f
    End Function

    Sub 报价(f As 印刷神算指, binding As String, w As String, h As String, pages As Integer, qty As Integer, cover As Integer, inner As Integer, finishes As String)
        f.txtP数.Text = pages
        f.txt宽.Text = w
        f.txt高.Text = h
        f.txt数量.Text = qty
        f.txt封面.Text = cover
        f.txt内页.Text = inner
        For Each c As CheckBox In {f.CBx骑马订, f.CBx锁线胶装, f.CBx过胶, f.CBx压纹, f.CBx击凸, f.CBxUV油, f.CBx烫金}
            c.Checked = c.Text = binding Or finishes.Split("+"c).Contains(c.Text)
        Next
        f.btn计算.PerformClick()
    End Sub

    ' Runs action and closes the message box it opens, as a user clicks OK. Returns its caption
    ' and text, or Nothing when no box opened.
    Function 关闭消息框(action As Action) As String()
        Dim shown As String() = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms
                                   If Not TypeOf box Is 印刷神算指 Then
                                       t.Stop()
                                       Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       shown = {box.Text, text?.GetValue(box)}
                                       box.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return shown
    End Function

End Module
