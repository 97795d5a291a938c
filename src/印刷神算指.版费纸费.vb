Partial Public Class 印刷神算指
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prices the parts of a print quote that the calculate handler adds up: spoilage allowances by
    ''' quantity, the plate fee per set, plate counts by page count for each format, and cover and
    ''' inner paper costs. Every function reads quantity, page count, paper weight and custom prices
    ''' straight from the form's text boxes. Each keeps its result in a String, so callers get text
    ''' that they add or pass through Val. The paper-cost functions call FenMianShuangHao or
    ''' NeiYeShuangHao inside their formulas to add spoilage. MTBF, FMZF and MZZF are fields that
    ''' each call overwrites, so they hold the rate from the most recent call only.
    ''' </summary>
    Dim MTBF As String
    ''' <summary>
    ''' Cover unit price, set by each cover-cost function just before it multiplies. A later cover
    ''' call replaces it.
    ''' </summary>
    Dim FMZF As String
    ''' <summary>
    ''' Inner-page unit price, written by each inner-paper function in this class before its formula
    ''' uses it.
    ''' </summary>
    Dim MZZF As String

    ''' <summary>
    ''' Spoilage added to the half-quantity cover or part-sheet run: 150, 200, 300 or 400 by
    ''' quantity band. For example, 4000 copies gives 200.
    ''' </summary>
    Function FenMianShuangHao(ByVal a As String)
        Dim shuanghao As String
        ' Val reads empty or non-numeric text as 0, and counts above 7000 all take the top tier.
        If Val(txt数量.Text) <= 3000 Then
            shuanghao = 150
            Return shuanghao

        ElseIf Val(txt数量.Text) >= 3001 And Val(txt数量.Text) <= 5000 Then
            shuanghao = 200
            Return shuanghao

        ElseIf Val(txt数量.Text) >= 5001 And Val(txt数量.Text) <= 7000 Then
            shuanghao = 300
            Return shuanghao

        ElseIf Val(txt数量.Text) >= 7001 Then
            shuanghao = 400
            Return shuanghao

        End If

    End Function
    ''' <summary>
    ''' Spoilage for whole inner sheets, larger than the cover tiers in every band: 200, 300, 450 or
    ''' 600. At 4000 copies, a whole-sheet run counts 4000+300 = 4300.
    ''' </summary>
    Function NeiYeShuangHao(ByVal a As String)
        Dim shuanghao As String
        If Val(txt数量.Text) <= 3000 Then
            shuanghao = 200
            Return shuanghao

        ElseIf Val(txt数量.Text) >= 3001 And Val(txt数量.Text) <= 5000 Then
            shuanghao = 300
            Return shuanghao

        ElseIf Val(txt数量.Text) >= 5001 And Val(txt数量.Text) <= 7000 Then
            shuanghao = 450
            Return shuanghao

        ElseIf Val(txt数量.Text) >= 7001 Then
            shuanghao = 600
            Return shuanghao

        End If

    End Function
    ''' <summary>
    ''' Returns a per-set plate fee, and the caller multiplies it by a plate count. At 2500 copies
    ''' and 20 pages this is 450 × YiGongBanShu's 3 = 1350.
    ''' </summary>
    Private Function MeiTaoBanFei(ByVal a As String)
        ' A custom fee above zero overrides every tier. Counts up to 1000 take the first tier and
        ' counts above 5000 the last.
        If Val(txt自定义版费.Text) > 0 Then
            MTBF = Val(txt自定义版费.Text)
            Return MTBF
        ElseIf Val(txt数量.Text) <= 1000 Then
            MTBF = 400
            Return MTBF
        ElseIf Val(txt数量.Text) >= 1001 And Val(txt数量.Text) <= 2000 Then
            MTBF = 420
            Return MTBF
        ElseIf Val(txt数量.Text) >= 2001 And Val(txt数量.Text) <= 3000 Then
            MTBF = 450
            Return MTBF
        ElseIf Val(txt数量.Text) >= 3001 And Val(txt数量.Text) <= 5000 Then
            MTBF = 500
            Return MTBF
        ElseIf Val(txt数量.Text) >= 5001 Then
            MTBF = 700
            Return MTBF
        End If

    End Function
    Public Function BanShu420(ByVal a As String)
        Dim banshu As String = 0
        ' Pages after the four cover pages go in groups of 8: 20 pages gives 16/4+1 = 5 plates,
        ' and 24 pages gives Int(20/8)*2+2 = 6.
        If (Val(txtP数.Text) - 4) Mod 8 = 0 Then
            ' Two plates per full 8-page group plus one: 28 pages gives 24/4+1 = 7.
            banshu = (Val(txtP数.Text) - 4) / 4 + 1
            Return banshu

        ElseIf (Val(txtP数.Text) - 4) Mod 8 <> 0 Then
            ' A partial 8-page group still costs two plates: 32 pages gives Int(28/8)*2+2 = 8.
            banshu = Int((Val(txtP数.Text) - 4) / 8) * 2 + 2
            Return banshu

        End If
    End Function
    Public Function BanShu285(ByVal a As String)
        Dim banshu As String = 0
        ' Pages after the cover go in groups of 12: 28 pages gives 24/6+1 = 5 plates, and 20 pages
        ' gives Int(16/6)+2 = 4.
        If (Val(txtP数.Text) - 4) Mod 12 = 0 Then
            banshu = (Val(txtP数.Text) - 4) / 6 + 1
            Return banshu
        Else
            ' Counted in 6-page steps with two extra for the remainder: 34 pages gives Int(30/6)+2
            ' = 7, the same as 40 pages in the branch above.
            banshu = Int((Val(txtP数.Text) - 4) / 6) + 2
            Return banshu
        End If
    End Function
    Public Function YiGongBanShu(ByVal a As String)
        Dim banshu As String = 0
        ' A 4- or 8-page count gives 1 plate, because both are multiples of 4.
        If Val(txtP数.Text) = 4 Then
            banshu = Val(txtP数.Text) Mod 4 + 1
            Return banshu

        ElseIf Val(txtP数.Text) = 8 Then
            banshu = Val(txtP数.Text) Mod 4 + 1
            Return banshu

        ElseIf Val(txtP数.Text) >= 12 And Val(txtP数.Text) Mod 8 <> 0 Then
            banshu = (Val(txtP数.Text) - 12) / 8 + 2
            Return banshu

        ElseIf Val(txtP数.Text) >= 16 And Val(txtP数.Text) Mod 8 = 0 Then
            banshu = (Val(txtP数.Text) / 8) + 1
            Return banshu

        End If

    End Function
    Public Function BanShu19(ByVal a As String)
        Dim banshu As String = 0
        ' 16 pages gives 12/12+1 = 2 plates, and 20 pages gives Int(16/12)+2 = 3.
        If (Val(txtP数.Text) - 4) Mod 12 = 0 Then
            banshu = (Val(txtP数.Text) - 4) / 12 + 1
            Return banshu
        ElseIf (Val(txtP数.Text) - 4) Mod 12 <> 0 Then
            ' 30 pages leaves 26, which is 2 whole 12-page groups plus a remainder: Int(26/12)+2 =
            ' 4.
            banshu = Int((Val(txtP数.Text) - 4) / 12) + 2
            Return banshu
        End If
    End Function
    Public Function FenMianZhiFei285(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        ' FMZF is a class field. With no custom price, an unlisted weight sets it to 0 rather
        ' than keep whatever the last cover-cost call set.
        If Val(txt自定义封面.Text) > 0 Then
            FMZF = Val(txt自定义封面.Text)

        ElseIf Val(txt封面.Text) = 300 Then
            FMZF = 大度300克
        ElseIf Val(txt封面.Text) = 250 Then
            FMZF = 1.54
        ElseIf Val(txt封面.Text) = 200 Then
            FMZF = 大度200克
        Else
            FMZF = 0
        End If
        ' Half the copies plus cover spoilage, halved again, times the unit price. At 3000 copies
        ' and 300 g this is (1500+150)/2*1.82 = 1501.5.
        zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * FMZF
        Return zhifei
    End Function
    Public Function FenMianZhiFei25(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        ' Same formula as FenMianZhiFei285 but with the 正度 rates: 3000 copies at 300 g gives
        ' (1500+150)/2*1.48 = 1221.
        If Val(txt自定义封面.Text) > 0 Then
            FMZF = Val(txt自定义封面.Text)

        ElseIf Val(txt封面.Text) = 300 Then
            FMZF = 正度300克
        ElseIf Val(txt封面.Text) = 250 Then
            FMZF = 1.23
        ElseIf Val(txt封面.Text) = 200 Then
            FMZF = 正度200克
        Else
            FMZF = 0
        End If
        zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * FMZF
        Return zhifei
    End Function
    Public Function DaDuFenMianZhiFei(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        If Val(txt自定义封面.Text) > 0 Then
            FMZF = Val(txt自定义封面.Text)

        ElseIf Val(txt封面.Text) = 300 Then
            FMZF = 大度300克

        ElseIf Val(txt封面.Text) = 250 Then
            FMZF = 1.54
        ElseIf Val(txt封面.Text) = 200 Then
            FMZF = 大度200克
        Else
            FMZF = 0
        End If
        ' Divides by 4 instead of 2, so 3000 copies at 300 g gives (1500+150)/4*1.82 = 750.75.
        zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * FMZF
        Return zhifei
    End Function
    Public Function ZhengDuFenMianZhiFei(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        If Val(txt自定义封面.Text) > 0 Then
            FMZF = Val(txt自定义封面.Text)

        ElseIf Val(txt封面.Text) = 300 Then
            FMZF = 正度300克

        ElseIf Val(txt封面.Text) = 250 Then
            FMZF = 1.23
        ElseIf Val(txt封面.Text) = 200 Then
            FMZF = 正度200克
        Else
            FMZF = 0
        End If
        ' At 3000 copies and 200 g: (1500+150)/4*0.92 = 379.5.
        zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * FMZF
        Return zhifei
    End Function
    Public Function XiaoQuanZhangFenMianZhiFei(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        ' Uses its own literal rates, and is the only cover function here that also prices 157 g.
        ' 1000 copies at 157 g gives (500+150)/2*0.78 = 253.5.
        If Val(txt自定义封面.Text) > 0 Then
            FMZF = Val(txt自定义封面.Text)

        ElseIf Val(txt封面.Text) = 300 Then
            FMZF = 1.48
        ElseIf Val(txt封面.Text) = 250 Then
            FMZF = 1.23
        ElseIf Val(txt封面.Text) = 200 Then
            FMZF = 0.92
        ElseIf Val(txt封面.Text) = 157 Then
            FMZF = 0.78
        Else
            FMZF = 0
        End If
        zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * FMZF
        Return zhifei
    End Function
    Public Function NeiYeZhiFei420(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        ' MZZF is shared across all inner-page methods. An unlisted weight sets it to 0 rather
        ' than keep the previous price.
        If Val(txt自定义内页.Text) > 0 Then
            MZZF = Val(txt自定义内页.Text)
        ElseIf Val(txt内页.Text) = 250 Then
            MZZF = 1.54
        ElseIf Val(txt内页.Text) = 200 Then
            MZZF = 大度200克
        ElseIf Val(txt内页.Text) = 157 Then
            MZZF = 大度157克
        ElseIf Val(txt内页.Text) = 128 Then
            MZZF = 0.76
        Else
            MZZF = 0
        End If

        ' Each full 8-page group costs (copies+spoilage)/2 at the unit price.
        If (Val(txtP数.Text) - 4) Mod 8 = 0 Then
            ' 36 pages, 1000 copies, 128 g: (1000+200)*4/2*0.76 = 1824.
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 8) / 2 * MZZF
            Return zhifei

        ElseIf (Val(txtP数.Text) - 4) Mod 8 <> 0 Then
            ' Leftover pages add one cover-style run. At 3000 copies, 24 pages and 157 g:
            ' 3200*2/2*0.86 = 2752, plus 825*0.86 = 709.5, which totals 3461.5.
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 8) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei

        End If
    End Function
    Public Function NeiYeZhiFei32(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        If Val(txt自定义内页.Text) > 0 Then
            MZZF = Val(txt自定义内页.Text)
        ElseIf Val(txt内页.Text) = 200 Then
            MZZF = 小全张大200克
        ElseIf Val(txt内页.Text) = 157 Then
            MZZF = 小全张大157克
        Else
            MZZF = 0
        End If
        ' Unlike the other inner-page methods, there is no halving, so each 12-page group costs
        ' the full (copies+spoilage)*price.
        If (Val(txtP数.Text) - 4) Mod 12 = 0 Then
            ' 28 pages, 1000 copies, 200 g: (1000+200)*2*0.75 = 1800.
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 12) * MZZF
            Return zhifei
        ElseIf (Val(txtP数.Text) - 4) Mod 12 <> 0 Then
            ' The remainder term is also unhalved: 22 pages, 1000 copies and 157 g give
            ' 1200*1*0.59 + 650*0.59 = 708 + 383.5 = 1091.5.
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 12) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF
            Return zhifei
        End If
    End Function
    Public Function NeiYeZhiFei285(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        If Val(txt自定义内页.Text) > 0 Then
            MZZF = Val(txt自定义内页.Text)
        ElseIf Val(txt内页.Text) = 250 Then
            MZZF = 1.54
        ElseIf Val(txt内页.Text) = 200 Then
            MZZF = 大度200克
        ElseIf Val(txt内页.Text) = 157 Then
            MZZF = 大度157克
        ElseIf Val(txt内页.Text) = 128 Then
            MZZF = 0.76
        Else
            MZZF = 0
        End If
        ' Each 12-page group costs (copies+spoilage)/2. A remainder adds the cover-style run, just
        ' as the 8-page version does.
        If (Val(txtP数.Text) - 4) Mod 12 = 0 Then
            ' 28 pages, 2000 copies, 200 g: (2000+200)*2/2*1.14 = 2508.
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 12) / 2 * MZZF
            Return zhifei
        ElseIf (Val(txtP数.Text) - 4) Mod 12 <> 0 Then
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 12) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        End If
    End Function
    Public Function NeiYeZhiFei25(ByVal a As String, ByVal b As String)
        Dim zhifei As String
        ' Same grouping as NeiYeZhiFei285 but with the 正度 rates, including its own 1.23 and 0.62
        ' literals for 250 g and 128 g.
        If Val(txt自定义内页.Text) > 0 Then
            MZZF = Val(txt自定义内页.Text)
        ElseIf Val(txt内页.Text) = 250 Then
            MZZF = 1.23
        ElseIf Val(txt内页.Text) = 200 Then
            MZZF = 正度200克
        ElseIf Val(txt内页.Text) = 157 Then
            MZZF = 正度157克
        ElseIf Val(txt内页.Text) = 128 Then
            MZZF = 0.62
        Else
            MZZF = 0
        End If
        If (Val(txtP数.Text) - 4) Mod 12 = 0 Then
            ' 16 pages, 1000 copies, 157 g: (1000+200)*1/2*0.7 = 420.
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 12) / 2 * MZZF
            Return zhifei
        ElseIf (Val(txtP数.Text) - 4) Mod 12 <> 0 Then
            ' 20 pages leaves 16, one whole group plus 4: at 1000 copies and 157 g this is
            ' 1200*1/2*0.7 + 650/2*0.7 = 420 + 227.5 = 647.5.
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 12) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        End If
    End Function

End Class
