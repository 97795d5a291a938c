' Prices a print job from the width and height boxes, the checked binding box, the quantity, the
' page count and the cover entry. On each click the handler may first copy the custom plate-fee
' text into MTBF and clears the result boxes. A first If chain then picks one supported size and
' binding and writes the summed total, and the unit price is derived from that total. A second If
' chain tests the same sizes again and fills the plate, cover paper, inner paper, binding and
' craft boxes one by one, calling the same pricing functions. The two chains are separate, so a
' size must appear in both for the total and its breakdown to match.
Partial Public Class 印刷神算指
    Inherits System.Windows.Forms.Form

    Private Sub btn计算_Click(sender As Object, e As EventArgs) Handles btn计算.Click
        If txt自定义版费.Visible Then
            ' MTBF is assigned before any pricing call below, so the custom text is in place when
            ' the totals are computed; while the box is hidden, MTBF keeps whatever it already
            ' held.
            MTBF = txt自定义版费.Text
        End If
        ' A size or binding that no branch below prices leaves the total and breakdown empty.
        For Each box As TextBox In {txt总价, txt版费, txt封面纸费, txt内页纸费, txt骑订或锁线费, txt工艺}
            box.Text = ""
        Next
        ' Val reads the leading number with a period as the decimal point, so "28.5cm" gives 28.5
        ' and a blank box gives 0. And binds tighter than Or, so this test is (saddle and 21×28.5)
        ' Or (saddle and 28.5×21). Both orientations match only while CBx骑马订 is checked.
        If CBx骑马订.Checked And Val(txt宽.Text) = 21 And Val(txt高.Text) = 28.5 Or CBx骑马订.Checked And Val(txt宽.Text) = 28.5 And Val(txt高.Text) = 21 Then
            ' Total = MeiTaoBanFei(quantity) × YiGongBanShu(pages), plus the craft fee, the
            ' QiMaDing fee from pages, DaDuFenMianZhiFei(quantity, cover) and
            ' DaDuNeiYeZhiFei(pages, quantity). Argument order differs between functions, so keep
            ' it when editing.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text)) + Val(GongYiFei(Val(txt数量.Text))) + Val(QiMaDing(Val(txtP数.Text))) + DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + DaDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf CBx骑马订.Checked And Val(txt宽.Text) = 19 And Val(txt高.Text) = 26 Or CBx骑马订.Checked And Val(txt宽.Text) = 26 And Val(txt高.Text) = 19 Then
            ' Same formula as the 21×28.5 case, with the ZhengDu cover and inner-page functions in
            ' place of the DaDu ones.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text)) + Val(GongYiFei(Val(txt数量.Text))) + Val(QiMaDing(Val(txtP数.Text))) + ZhengDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + ZhengDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf CBx骑马订.Checked And Val(txt宽.Text) = 21 And Val(txt高.Text) = 19 Then
            ' Only width 21 with height 19 matches here, so an entry of 19×21 falls through.
            ' BanShu19 and NeiYeZhiFei19 replace the plate count and inner-page terms, while the
            ' cover still uses DaDuFenMianZhiFei.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu19(Val(txtP数.Text)) + Val(GongYiFei(Val(txt数量.Text))) + Val(QiMaDing(Val(txtP数.Text))) + DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + NeiYeZhiFei19(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 42 And Val(txt高.Text) = 28.5 And CBx锁线胶装.Checked Then
            ' The CBx锁线胶装 branches start here. Because the CBx骑马订 branches come first, a size
            ' shared by both bindings takes the saddle formula when both boxes are checked. This
            ' size matches only as 42 wide by 28.5 high.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu420(Val(txtP数.Text)) + FenMianZhiFei285(Val(txt数量.Text), Val(txt封面.Text)) + NeiYeZhiFei420(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFei420(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 34 And Val(txt高.Text) = 32 And CBx锁线胶装.Checked Then
            ' Matches only 34 wide by 32 high. It mixes BanShu285 and SuoXianFei285 with the 25
            ' cover function and the 32 inner-page function.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu285(Val(txtP数.Text)) + FenMianZhiFei25(Val(txt数量.Text), Val(txt封面.Text)) + NeiYeZhiFei32(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFei285(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 28.5 And Val(txt高.Text) = 28.5 And CBx锁线胶装.Checked Then
            ' Shares BanShu285 and SuoXianFei285 with the 34×32 and 25×25 cases; only the cover
            ' and inner-page functions differ.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu285(Val(txtP数.Text)) + FenMianZhiFei285(Val(txt数量.Text), Val(txt封面.Text)) + NeiYeZhiFei285(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFei285(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 25 And Val(txt高.Text) = 25 And CBx锁线胶装.Checked Then
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu285(Val(txtP数.Text)) + FenMianZhiFei25(Val(txt数量.Text), Val(txt封面.Text)) + NeiYeZhiFei25(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFei285(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 21 And Val(txt高.Text) = 28.5 And CBx锁线胶装.Checked Or Val(txt宽.Text) = 28.5 And Val(txt高.Text) = 21 And CBx锁线胶装.Checked Then
            ' Either orientation matches. Cover and inner pages are priced as in the saddle
            ' 21×28.5 case, but SuoXianFei, taking pages and quantity, replaces the QiMaDing fee.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text)) + DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + DaDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFei(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 21 And Val(txt高.Text) = 19 And CBx锁线胶装.Checked Then
            ' One orientation only, like the saddle 21×19 case, with SuoXianFei19 as the binding
            ' fee.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu19(Val(txtP数.Text)) + DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + NeiYeZhiFei19(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFei19(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 19 And Val(txt高.Text) = 26 And CBx锁线胶装.Checked Or Val(txt宽.Text) = 26 And Val(txt高.Text) = 19 And CBx锁线胶装.Checked Then
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text)) + ZhengDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + ZhengDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFei(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 24 And Val(txt高.Text) = 34 And CBx锁线胶装.Checked Or Val(txt宽.Text) = 34 And Val(txt高.Text) = 24 And CBx锁线胶装.Checked Then
            ' The 24×34 and 30.5×23 cases share the cover function and SuoXianFeiXiaoQuanZhang.
            ' They differ only in using the Da or the Xiao inner-page function.
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text)) + XiaoQuanZhangFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + XiaoQuanZhangNeiYeZhiFeiDa(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFeiXiaoQuanZhang(Val(txtP数.Text), Val(txt数量.Text))

        ElseIf Val(txt宽.Text) = 30.5 And Val(txt高.Text) = 23 And CBx锁线胶装.Checked Or Val(txt宽.Text) = 23 And Val(txt高.Text) = 30.5 And CBx锁线胶装.Checked Then
            txt总价.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text)) + XiaoQuanZhangFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)) + XiaoQuanZhangNeiYeZhiFeiXiao(Val(txtP数.Text), Val(txt数量.Text)) + GongYiFei(Val(txt数量.Text)) + SuoXianFeiXiaoQuanZhang(Val(txtP数.Text), Val(txt数量.Text))
        End If

        ' Unit price = total ÷ quantity, e.g. 5000 ÷ 1000 = 5. If no branch above matched, the
        ' total box is empty, so the unit price is 0. A zero or blank quantity gives a Double
        ' division by 0.
        txt单价.Text = Val(txt总价.Text) / Val(txt数量.Text)

        ' The breakdown boxes are set in a separate pass that repeats the total's functions one by
        ' one. Boxes for an unmatched case stay empty.
        If CBx骑马订.Checked And Val(txt宽.Text) = 21 And Val(txt高.Text) = 28.5 Or Val(txt宽.Text) = 28.5 And Val(txt高.Text) = 21 And CBx骑马订.Checked Then
            ' Each Double is assigned to a Text property and so shows in its string form. The
            ' functions called in each branch of this pass are the ones the matching branch of the
            ' total pass adds up.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text))
            txt封面纸费.Text = Val(DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(DaDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(QiMaDing(Val(txtP数.Text)))
            ' In every branch of this pass the craft box depends only on the quantity box, not on
            ' size or binding.
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf CBx骑马订.Checked And Val(txt宽.Text) = 19 And Val(txt高.Text) = 26 Or Val(txt宽.Text) = 26 And Val(txt高.Text) = 19 And CBx骑马订.Checked Then
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text))
            txt封面纸费.Text = Val(ZhengDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(ZhengDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(QiMaDing(Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 19 And Val(txt宽.Text) = 21 And CBx骑马订.Checked Then
            ' This test reads height before width, but it matches the same single 21-wide, 19-high
            ' case as the total pass.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu19(Val(txtP数.Text))
            txt封面纸费.Text = Val(DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(NeiYeZhiFei19(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(QiMaDing(Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 28.5 And Val(txt宽.Text) = 42 And CBx锁线胶装.Checked Then
            ' The CBx锁线胶装 sizes are tested in a different order here than in the total pass. The
            ' sizes do not overlap, so the order among them does not change which branch runs.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu420(Val(txtP数.Text))
            txt封面纸费.Text = Val(FenMianZhiFei285(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(NeiYeZhiFei420(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFei420(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 32 And Val(txt宽.Text) = 34 And CBx锁线胶装.Checked Then
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu285(Val(txtP数.Text))
            txt封面纸费.Text = Val(FenMianZhiFei25(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(NeiYeZhiFei32(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFei285(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 28.5 And Val(txt宽.Text) = 28.5 And CBx锁线胶装.Checked Then
            ' Same functions as the total pass's 28.5×28.5 case: BanShu285 plates, the 285 cover
            ' and inner-page functions, and SuoXianFei285 binding.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu285(Val(txtP数.Text))
            txt封面纸费.Text = Val(FenMianZhiFei285(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(NeiYeZhiFei285(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFei285(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 25 And Val(txt宽.Text) = 25 And CBx锁线胶装.Checked Then
            ' The 25×25 case reuses the 285 plate count and binding fee but uses the 25 cover and
            ' inner-page functions.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu285(Val(txtP数.Text))
            txt封面纸费.Text = Val(FenMianZhiFei25(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(NeiYeZhiFei25(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFei285(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 21 And Val(txt宽.Text) = 28.5 And CBx锁线胶装.Checked Or Val(txt高.Text) = 28.5 And Val(txt宽.Text) = 21 And CBx锁线胶装.Checked Then
            ' Both orientations of 21×28.5 share this branch, as in the total pass.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text))
            txt封面纸费.Text = Val(DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(DaDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFei(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 19 And Val(txt宽.Text) = 21 And CBx锁线胶装.Checked Then
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * BanShu19(Val(txtP数.Text))
            txt封面纸费.Text = Val(DaDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(NeiYeZhiFei19(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFei19(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 19 And Val(txt宽.Text) = 26 And CBx锁线胶装.Checked Or Val(txt高.Text) = 26 And Val(txt宽.Text) = 19 And CBx锁线胶装.Checked Then
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text))
            txt封面纸费.Text = Val(ZhengDuFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(ZhengDuNeiYeZhiFei(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFei(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 23 And Val(txt宽.Text) = 30.5 And CBx锁线胶装.Checked Or Val(txt高.Text) = 30.5 And Val(txt宽.Text) = 23 And CBx锁线胶装.Checked Then
            ' In this pass the 23×30.5 case comes before 24×34, the reverse of the total pass,
            ' which is harmless because the two sizes cannot both match.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text))
            txt封面纸费.Text = Val(XiaoQuanZhangFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(XiaoQuanZhangNeiYeZhiFeiXiao(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFeiXiaoQuanZhang(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))

        ElseIf Val(txt高.Text) = 24 And Val(txt宽.Text) = 34 And CBx锁线胶装.Checked Or Val(txt高.Text) = 34 And Val(txt宽.Text) = 24 And CBx锁线胶装.Checked Then
            ' The last branch. If neither checkbox is checked, or the size is not listed, every
            ' breakdown box stays as cleared at the start.
            txt版费.Text = MeiTaoBanFei(Val(txt数量.Text)) * YiGongBanShu(Val(txtP数.Text))
            txt封面纸费.Text = Val(XiaoQuanZhangFenMianZhiFei(Val(txt数量.Text), Val(txt封面.Text)))
            txt内页纸费.Text = Val(XiaoQuanZhangNeiYeZhiFeiDa(Val(txtP数.Text), Val(txt数量.Text)))
            txt骑订或锁线费.Text = Val(SuoXianFeiXiaoQuanZhang(Val(txt数量.Text), Val(txtP数.Text)))
            txt工艺.Text = Val(GongYiFei(txt数量.Text))
        End If
    End Sub
End Class
