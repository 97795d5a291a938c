' Expected figures are worked by hand from the pricing rules. Spoilage sheets by quantity:
' cover 150 up to 3000 copies, 200 to 5000, 300 to 7000, 400 above; inner 200, 300, 450, 600.
Public Class 计算结果Tests

    <Fact>
    Sub 骑马订大度16开报价()
        Using f = 已注册()
            报价(f, "骑马订", "21", "28.5", 36, 1000, 300, 157, "过胶")
            Assert.Equal("3617.75", f.txt总价.Text)
            Assert.Equal("3.61775", f.txt单价.Text)
        End Using
    End Sub

    ' Per size and binding: plate fee = plates × fee per set; cover = (copies/2 + spoilage) / 4 or
    ' / 2 × price; inner by sheets of 16, 24, 8 or 12 pages after the 4 cover pages.
    <Theory>
    <InlineData("骑马订", "21", "28.5", 36, 1000, 300, 157, "过胶", 2000, 295.75, 1032, 180, 110, 3617.75)>
    <InlineData("骑马订", "28.5", "21", 36, 1000, 300, 157, "", 2000, 295.75, 1032, 180, 0, 3507.75)>
    <InlineData("骑马订", "26", "19", 28, 2000, 250, 128, "过胶+压纹", 1680, 353.625, 1038.5, 280, 500, 3852.125)>
    <InlineData("骑马订", "21", "19", 20, 2000, 200, 200, "", 1260, 327.75, 983.25, 200, 0, 2771)>
    <InlineData("锁线胶装", "42", "28.5", 40, 3000, 300, 157, "过胶", 4500, 1501.5, 6213.5, 1800, 330, 14345)>
    <InlineData("锁线胶装", "34", "32", 28, 4000, 250, 200, "过胶+UV油", 2500, 1353, 6450, 720, 1080, 12103)>
    <InlineData("锁线胶装", "28.5", "28.5", 24, 3000, 200, 128, "过胶+击凸", 2250, 940.5, 1843, 540, 660, 6233.5)>
    <InlineData("锁线胶装", "25", "25", 16, 3500, 300, 250, "过胶+烫金", 1500, 1443, 2337, 420, 1085, 6785)>
    <InlineData("锁线胶装", "28.5", "21", 48, 2500, 250, 200, "过胶+烫金+击凸", 3150, 539, 4275, 600, 1025, 9589)>
    <InlineData("锁线胶装", "21", "19", 40, 2000, 300, 157, "过胶+烫金+压纹", 1680, 523.25, 1440.5, 480, 820, 4943.75)>
    <InlineData("锁线胶装", "19", "26", 32, 6000, 200, 157, "过胶+烫金+击凸+压纹", 3500, 759, 3990, 1080, 3060, 12389)>
    <InlineData("锁线胶装", "34", "24", 24, 8000, 157, 200, "过胶+烫金+击凸+UV油", 2800, 1716, 8100, 1680, 4480, 18776)>
    <InlineData("锁线胶装", "23", "30.5", 12, 3000, 250, 157, "过胶+烫金+击凸+UV油+压纹", 900, 1014.75, 858, 420, 1980, 5172.75)>
    Sub 各尺寸与装订的报价(binding As String, w As String, h As String, pages As Integer, qty As Integer, cover As Integer, inner As Integer, finishes As String,
                    plate As Double, coverFee As Double, innerFee As Double, bindingFee As Double, finishing As Double, total As Double)
        Using f = 已注册()
            报价(f, binding, w, h, pages, qty, cover, inner, finishes)
            Assert.Equal(total, CDbl(f.txt总价.Text), 6)
            Assert.Equal(total / qty, CDbl(f.txt单价.Text), 9)
            Assert.Equal({plate, coverFee, innerFee, bindingFee, finishing},
                         {CDbl(f.txt版费.Text), CDbl(f.txt封面纸费.Text), CDbl(f.txt内页纸费.Text), CDbl(f.txt骑订或锁线费.Text), CDbl(f.txt工艺.Text)})
        End Using
    End Sub

    ' Saddle stitch is pages × copies × 0.005, at least 100; sewing at 21×19 is sections × copies
    ' × 0.06, at least 400.
    <Theory>
    <InlineData("骑马订", "21", 16, 1000, 100)>
    <InlineData("锁线胶装", "21", 16, 1000, 400)>
    Sub 装订费不低于起价(binding As String, w As String, pages As Integer, qty As Integer, fee As Double)
        Using f = 已注册()
            报价(f, binding, w, "19", pages, qty, 300, 157, "")
            Assert.Equal(fee, CDbl(f.txt骑订或锁线费.Text))
        End Using
    End Sub

    ' Each finish set has its rate per copy and a minimum of that rate × 1000.
    <Theory>
    <InlineData("过胶", 110)>
    <InlineData("过胶+压纹", 250)>
    <InlineData("过胶+击凸", 220)>
    <InlineData("过胶+UV油", 270)>
    <InlineData("过胶+烫金", 310)>
    <InlineData("过胶+UV油+击凸", 360)>
    <InlineData("过胶+烫金+压纹", 410)>
    <InlineData("过胶+烫金+击凸", 410)>
    <InlineData("过胶+烫金+击凸+压纹", 510)>
    <InlineData("过胶+烫金+击凸+UV油", 560)>
    <InlineData("过胶+烫金+击凸+UV油+压纹", 660)>
    Sub 工艺费的起价(finishes As String, fee As Double)
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "19", 16, 500, 300, 157, finishes)
            Assert.Equal(fee, CDbl(f.txt工艺.Text))
        End Using
    End Sub

    <Fact>
    Sub 过胶UV油击凸按每本036计()
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "19", 16, 2000, 300, 157, "过胶+UV油+击凸")
            Assert.Equal(720, CDbl(f.txt工艺.Text))
        End Using
    End Sub

    ' The fee per plate set steps up at each quantity tier; 21×19 at 16 pages takes 2 plates.
    <Theory>
    <InlineData(100, 800)>
    <InlineData(1001, 840)>
    <InlineData(2001, 900)>
    <InlineData(3001, 1000)>
    <InlineData(5001, 1400)>
    <InlineData(12000, 1400)>
    <InlineData(50, 800)>
    Sub 版费按数量分档(qty As Integer, plate As Double)
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "19", 16, qty, 300, 157, "")
            Assert.Equal(plate, CDbl(f.txt版费.Text))
        End Using
    End Sub

    ' 21×28.5 at 36 pages and 1000 copies: cover (500+150)/4 × price, inner (1000+200) × price.
    <Theory>
    <InlineData(300, 250, 295.75, 1848)>
    <InlineData(250, 128, 250.25, 912)>
    Sub 纸价按克重(cover As Integer, inner As Integer, coverFee As Double, innerFee As Double)
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "28.5", 36, 1000, cover, inner, "")
            Assert.Equal(coverFee, CDbl(f.txt封面纸费.Text), 6)
            Assert.Equal(innerFee, CDbl(f.txt内页纸费.Text), 6)
        End Using
    End Sub

    ' Pages past whole 16-page sheets take a quarter, half or three-quarter sheet run of
    ' (500+150) × 0.86: 12 and 16 pages have no whole sheet.
    <Theory>
    <InlineData(12, 800, 279.5)>
    <InlineData(16, 1200, 419.25)>
    <InlineData(24, 1600, 655.75)>
    <InlineData(28, 1600, 795.5)>
    Sub 内页按页数折算(pages As Integer, plate As Double, innerFee As Double)
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "28.5", pages, 1000, 300, 157, "")
            Assert.Equal(plate, CDbl(f.txt版费.Text))
            Assert.Equal(innerFee, CDbl(f.txt内页纸费.Text), 6)
        End Using
    End Sub

    ' Spoilage above 10000 copies stays at the top tier; a blank quantity prices spoilage alone.
    <Theory>
    <InlineData("12000", 2912, 10836)>
    <InlineData("", 68.25, 172)>
    Sub 损耗按数量(qty As String, coverFee As Double, innerFee As Double)
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "28.5", 36, 1000, 300, 157, "")
            f.txt数量.Text = qty
            f.btn计算.PerformClick()
            Assert.Equal(coverFee, CDbl(f.txt封面纸费.Text), 6)
            Assert.Equal(innerFee, CDbl(f.txt内页纸费.Text), 6)
        End Using
    End Sub

    ' A weight with no listed price and no custom price costs nothing, not the last job's price.
    <Fact>
    Sub 价目外的克重不沿用上次纸价()
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "28.5", 36, 1000, 300, 157, "")
            报价(f, "锁线胶装", "34", "32", 28, 1000, 180, 128, "")
            Assert.Equal(0R, CDbl(f.txt封面纸费.Text))
            Assert.Equal(0R, CDbl(f.txt内页纸费.Text))
        End Using
    End Sub

    <Fact>
    Sub 不在价目中的尺寸不报价()
        Using f = 已注册()
            报价(f, "锁线胶装", "21", "28.5", 36, 1000, 300, 157, "")
            报价(f, "锁线胶装", "20", "30", 36, 1000, 300, 157, "过胶")
            Assert.Equal("", f.txt总价.Text)
            Assert.Equal("", f.txt版费.Text)
            Assert.Equal("0", f.txt单价.Text)
        End Using
    End Sub

End Class
