' Computes quotation costs from the form's text boxes, reading page count, quantity, paper weight
' and optional custom rates directly. The three paper-cost functions follow one pattern. Each
' picks a per-sheet rate into the shared field MZZF, and a typed custom rate overrides the weight
' lookup. Each then splits the page count beyond the first 4 pages into whole 16-page groups plus
' a half or quarter remainder, pricing each part from the quantity plus an added allowance. The
' functions differ only in their rate fields and in whether terms are halved. QiMaDing and
' SuoXianFei420 are simple products with a minimum charge, and every result is built as a String.
Partial Public Class 印刷神算指
    Inherits System.Windows.Forms.Form

    '--------------------正度内页-----------------------5.10-----
    Function ZhengDuNeiYeZhiFei(ByVal a As String, ByVal b As String)
        ' A positive custom rate skips the weight lookup. Otherwise MZZF is reset to 0, so an
        ' unlisted weight gives a zero cost instead of a rate left over from an earlier call.
        If Val(txt自定义内页.Text) > 0 Then MZZF = Val(txt自定义内页.Text) : GoTo 换页
        MZZF = 0
        If Val(txt内页.Text) = 250 Then MZZF = 1.23
        If Val(txt内页.Text) = 200 Then MZZF = 正度200克
        If Val(txt内页.Text) = 157 Then MZZF = 正度157克
        If Val(txt内页.Text) = 128 Then MZZF = 0.62
换页:
        ' 12 and 16 pages are tested first because neither fits the (P−4) mod 16 rule below. For
        ' 12 pages, half the quantity plus the FenMianShuangHao allowance is halved again and
        ' priced. For 16 pages, a quarter of that same base is added to the half.
        If Val(txtP数.Text) = 12 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If


        If Val(txtP数.Text) = 16 Then

            Dim zhifei As String
            zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

        ' This branch covers 4 pages plus whole 16-page groups. For example, 36 pages gives
        ' (36−4)/16 = 2 groups, so the cost is (quantity + NeiYeShuangHao(quantity)) × 2 / 2 ×
        ' MZZF. A count of 4 gives 0 groups and a cost of 0.
        If (Val(txtP数.Text) - 4) Mod 16 = 0 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 16) / 2 * MZZF
            Return (zhifei)
        End If

        ' For other counts, Int((P−4)/16) whole groups are priced as above, and PanDuan's value
        ' decides the remainder. At 0.5, half of (quantity/2 + allowance) is added; at 0.25, a
        ' quarter is added; at 0.75, both are added. If PanDuan returns none of these, no Return
        ' runs and the function yields Nothing.
        If PanDuan(Val(txtP数.Text)) = 0.5 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int(((Val(txtP数.Text)) - 4) / 16) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.25 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.75 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

    End Function
    '----------------小全张内页-----------------------4.15---
    Function XiaoQuanZhangNeiYeZhiFeiDa(ByVal a As String, ByVal b As String)
        ' The flow matches ZhengDuNeiYeZhiFei, but only 200 and 157 have rates, and no term has
        ' the extra halving. For example, the 36-page case is (quantity +
        ' NeiYeShuangHao(quantity)) × 2 × MZZF.
        If Val(txt自定义内页.Text) > 0 Then MZZF = Val(txt自定义内页.Text) : GoTo 换页
        MZZF = 0
        If Val(txt内页.Text) = 200 Then MZZF = 小全张大200克
        If Val(txt内页.Text) = 157 Then MZZF = 小全张大157克
换页:
        If Val(txtP数.Text) = 12 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF
            Return (zhifei)
        End If


        If Val(txtP数.Text) = 16 Then

            Dim zhifei As String
            zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

        If (Val(txtP数.Text) - 4) Mod 16 = 0 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 16) * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.5 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int(((Val(txtP数.Text)) - 4) / 16) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.25 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.75 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

    End Function
    '----------------小全张内页-----------------------4.28---

    Function XiaoQuanZhangNeiYeZhiFeiXiao(ByVal a As String, ByVal b As String)
        ' The formulas are identical to XiaoQuanZhangNeiYeZhiFeiDa; only the rate fields chosen
        ' for 200 and 157 differ.
        If Val(txt自定义内页.Text) > 0 Then MZZF = Val(txt自定义内页.Text) : GoTo 换页
        MZZF = 0
        If Val(txt内页.Text) = 200 Then MZZF = 小全张小200克
        If Val(txt内页.Text) = 157 Then MZZF = 小全张小157克
换页:
        If Val(txtP数.Text) = 12 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF
            Return (zhifei)
        End If


        If Val(txtP数.Text) = 16 Then

            Dim zhifei As String
            zhifei = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

        If (Val(txtP数.Text) - 4) Mod 16 = 0 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 16) * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.5 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int(((Val(txtP数.Text)) - 4) / 16) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.25 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

        If PanDuan(Val(txtP数.Text)) = 0.75 Then
            Dim zhifei As String
            zhifei = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return (zhifei)
        End If

    End Function
    '----------------起码定-----------------------4.13---
    Function QiMaDing(ByVal PShu As String)
        Dim Qima As String
        ' The cost is page count × quantity × the 骑马钉 rate. Any product under 100, including 0
        ' from an empty field, is raised to 100.
        Qima = Val(txtP数.Text) * 骑马钉 * Val(txt数量.Text)
        If Qima < 100 Then
            Qima = 100
            Return Qima
        Else
            Return (Qima)
        End If

    End Function
    '----------------锁线费（订出420时计算-----------------------4.28---
    Function SuoXianFei420(ByVal SX As String, ByVal SL As String)
        Dim YZSXF As String
        YZSXF = 0
        ' A positive custom rate goes into MSSXF; otherwise the rate defaults to 0.1 per unit per
        ' copy.
        If Val(txt自定义锁线.Text) > 0 Then MSSXF = Val(txt自定义锁线.Text) : GoTo 锁线计算
        MSSXF = 0.1

锁线计算:
        ' Counts of 4 plus whole 8-page groups are charged (P−4)/8 + 1 units, so 20 pages and 3000
        ' copies gives 3 × 0.1 × 3000 = 900. Any total below 400 becomes 400; for example, 12
        ' pages and 1000 copies gives 200 and returns 400.
        If (Val(txtP数.Text) - 4) Mod 8 = 0 Then
            YZSXF = ((Val(txtP数.Text) - 4) / 8 + 1) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return (YZSXF)
            Else
                Return (YZSXF)
            End If
        Else
            ' A partial 8-page group counts as a full one on top of the base unit. For example, 22
            ' pages gives Int(18/8) + 2 = 4 units, so 3000 copies costs 4 × 0.1 × 3000 = 1200.
            YZSXF = (Int((Val(txtP数.Text) - 4) / 8) + 2) * (MSSXF) * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return (YZSXF)
            Else
                Return (YZSXF)
            End If
        End If
    End Function
End Class
