''' <summary>
''' Clicks the form's buttons and checks what each one reveals or clears: the custom-price fields
''' and their effect on the quote, the clear button, and a message box.
''' </summary>
Public Class 按钮Tests

    <Fact>
    Sub 自定义费用显示自定义栏_自定义版费计入报价()
        Using f = 已注册()
            f.btn自定义版费纸费.PerformClick()
            For Each c As Control In {f.Label7, f.Label12, f.Label20, f.Label24, f.txt自定义版费, f.txt自定义封面, f.txt自定义内页, f.txt自定义锁线, f.txt自定义工艺}
                Assert.True(c.Visible, c.Name)
            Next
            f.txt自定义版费.Text = "300"
            报价(f, "骑马订", "21", "28.5", 36, 1000, 300, 157, "过胶")
            ' With 300 per set the plate fee is 1500, which is 500 below the default quote's 2000,
            ' so the total falls from 3617.75 to 3117.75.
            Assert.Equal("1500", f.txt版费.Text)
            Assert.Equal("3117.75", f.txt总价.Text)
        End Using
    End Sub

    <Fact>
    Sub 清空后输入和结果都空_勾选都去掉()
        Using f = 已注册()
            f.txt注册码.Text = "ABC"
            f.btn自定义版费纸费.PerformClick()
            f.txt自定义工艺.Text = "1"
            报价(f, "骑马订", "21", "28.5", 36, 1000, 300, 157, "过胶+压纹")
            f.txt清空.PerformClick()
            For Each c As Control In f.Controls
                ' The registration code box is the one text box that clearing leaves as typed.
                If TypeOf c Is TextBox And Not c Is f.txt注册码 Then Assert.True(c.Text = "", c.Name)
                If TypeOf c Is CheckBox Then Assert.False(CType(c, CheckBox).Checked, c.Name)
            Next
            Assert.Equal("ABC", f.txt注册码.Text)
        End Using
    End Sub

    <Fact>
    Sub 贷款业务显示广告和联系方式()
        Using f As New 印刷神算指
            f.Show()
            Dim box = 关闭消息框(Sub() f.Button4.PerformClick())
            Assert.Equal({"快速，高额贷款业务", "软件购买QQ：1234567890"}, box)
        End Using
    End Sub

End Class
