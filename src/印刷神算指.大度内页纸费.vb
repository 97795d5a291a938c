' Computes the inner-page paper cost of a print job from the form's text boxes. Each function
' first picks a per-sheet price into the shared field MZZF and then prices the job by page count.
' A custom price above zero wins. Otherwise the price comes from the gram weight, and an unlisted
' weight gives 0. Quantities come from the quantity box plus allowance sheets supplied by
' FenMianShuangHao and NeiYeShuangHao. DaDuNeiYeZhiFei prices in blocks of 16 pages, and
' NeiYeZhiFei19 prices in blocks of 24 pages.
Partial Public Class 印刷神算指
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val returns 0 for blank or non-numeric text, so an empty custom box falls through to the
    ''' gram-weight lookup. MZZF keeps the chosen price after the call.
    ''' </summary>
    Public Function DaDuNeiYeZhiFei(ByVal a As String, ByVal b As String)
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
        ' The 12-page and 16-page cases are tested before the modulo rule. They are priced on half
        ' the quantity plus FenMianShuangHao, at a half share and at a quarter-plus-half share.
        If Val(txtP数.Text) = 12 Then
            Dim zhifei As String = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) = 16 Then
            Dim zhifei As String = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        End If

        ' Four pages are taken off before dividing into 16-page blocks. For example, 36 pages
        ' gives 32/16 = 2, so the cost is (quantity + NeiYeShuangHao) × 2 / 2 × MZZF. Four pages
        ' gives 0 blocks and a cost of 0.
        If (Val(txtP数.Text) - 4) Mod 16 = 0 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 16) / 2 * MZZF
            Return zhifei
        ElseIf PanDuan(Val(txtP数.Text)) = 0.5 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        ElseIf PanDuan(Val(txtP数.Text)) = 0.25 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF
            Return zhifei
        ElseIf PanDuan(Val(txtP数.Text)) = 0.75 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 16) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        End If
    End Function

    ''' <summary>
    ''' This uses the same price selection as DaDuNeiYeZhiFei, but pages are grouped in blocks of 24
    ''' after taking off four.
    ''' </summary>
    Public Function NeiYeZhiFei19(ByVal a As String, ByVal b As String)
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

        ' Small page counts get fixed fractions. 12 pages gives a third, 16 a half, 20 a half plus
        ' a quarter, and 24 a half plus a third.
        If Val(txtP数.Text) = 12 Then
            Dim zhifei As String = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 3 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) = 16 Then
            Dim zhifei As String = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) = 20 Then
            Dim zhifei As String = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) = 24 Then
            Dim zhifei As String = (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 3 * MZZF
            Return zhifei
        End If

        ' Page counts such as 28 or 52 fall here. For 52 pages, 48/24 = 2 blocks.
        If (Val(txtP数.Text) - 4) Mod 24 = 0 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * ((Val(txtP数.Text) - 4) / 24) / 2 * MZZF
            Return zhifei
        End If

        ' The leftover pages after whole 24-page blocks select the extra share: 4 adds a quarter,
        ' 8 a third, 12 a half, 16 a half plus a quarter, and 20 a half plus a third. For example,
        ' 40 pages leaves 36 − 24 = 12, which adds a half. Any other leftover returns Nothing.
        If Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 4 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 24) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 8 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 24) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 3 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 12 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 24) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 16 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 24) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 4 * MZZF
            Return zhifei
        End If

        If Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 20 Then
            Dim zhifei As String = (Val(txt数量.Text) + NeiYeShuangHao(Val(txt数量.Text))) * Int((Val(txtP数.Text) - 4) / 24) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 2 * MZZF + (Val(txt数量.Text) / 2 + FenMianShuangHao(Val(txt数量.Text))) / 3 * MZZF
            Return zhifei
        End If
    End Function
End Class
