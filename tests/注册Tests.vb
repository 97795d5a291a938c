''' <summary>
''' Checks that registration rejects the machine's own code and an empty box, keeping the compute
''' buttons hidden.
''' </summary>
Public Class 注册Tests

    <Fact>
    Sub 提取验证码显示本机验证码_它不能解锁计算结果()
        Using f As New 印刷神算指
            f.Show()
            f.Button3.PerformClick()
            ' The machine code lands in the same box, so clicking Button2 next submits it as a
            ' registration code.
            Assert.NotEqual("", f.txt注册码.Text)
            Dim box = 关闭消息框(Sub() f.Button2.PerformClick())
            Assert.Equal("注册码错误", box(1))
            Assert.False(f.btn计算.Visible)
            Assert.False(f.btn自定义版费纸费.Visible)
        End Using
    End Sub

    ' An empty box must not match a hash that was never made.
    <Fact>
    Sub 空的注册码被拒绝()
        Using f As New 印刷神算指
            f.Show()
            Dim box = 关闭消息框(Sub() f.Button2.PerformClick())
            Assert.Equal("注册码错误", box(1))
            Assert.False(f.btn计算.Visible)
        End Using
    End Sub

End Class
