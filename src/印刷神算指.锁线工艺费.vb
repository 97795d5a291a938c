' Computes two printing costs from the form's text boxes and check boxes: a thread-sewing fee from
' the page count and quantity, and a finishing-process fee from which process boxes are ticked.
' Each sewing variant first picks a per-unit rate and stores it in the shared MSSXF. It then turns
' the pages left after the first 4 into units of 12 or 16 pages, multiplies units by rate and
' quantity, and raises the result to at least 400. All inputs are read from the controls at call
' time, so they must be filled before any method runs.
Partial Public Class 印刷神算指
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts 12-page units after the first 4 pages. An exact multiple gives (P-4)/12+1, and
    ''' anything else gives Int((P-4)/12)+2 so a partial unit counts as whole. For P=28 that is
    ''' 24/12+1 = 3 units, and for P=30 it is Int(26/12)+2 = 4 units.
    ''' </summary>
    Public Function SuoXianFei285(ByVal SX As String, ByVal SL As String)
        Dim YZSXF As String = 0
        ' A custom rate only overrides when it parses to a positive number; blank or zero text
        ' falls back to 锁线胶装.
        If Val(txt自定义锁线.Text) > 0 Then
            MSSXF = Val(txt自定义锁线.Text)
        Else
            MSSXF = 锁线胶装
        End If
        If (Val(txtP数.Text) - 4) Mod 12 = 0 Then
            YZSXF = ((Val(txtP数.Text) - 4) / 12 + 1) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        Else
            YZSXF = (Int((Val(txtP数.Text) - 4) / 12) + 2) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        End If

    End Function
    ''' <summary>
    ''' Same as SuoXianFei285 but with 16-page units: P=36 gives 32/16+1 = 3 units, and P=40 gives
    ''' Int(36/16)+2 = 4.
    ''' </summary>
    Public Function SuoXianFei(ByVal SX As String, ByVal SL As String)
        Dim YZSXF As String = 0
        If Val(txt自定义锁线.Text) > 0 Then
            MSSXF = Val(txt自定义锁线.Text)
        Else
            MSSXF = 锁线胶装
        End If
        If (Val(txtP数.Text) - 4) Mod 16 = 0 Then
            YZSXF = ((Val(txtP数.Text) - 4) / 16 + 1) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        Else
            YZSXF = (Int((Val(txtP数.Text) - 4) / 16) + 2) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        End If
    End Function
    ''' <summary>
    ''' Uses 12-page units. Counts that are not an exact multiple are priced only when (P-4) modulo
    ''' 24 is 4, 8, 16 or 20, because 12 is already caught by the first test. For P=12 the remainder
    ''' is 8, giving Int(8/12)+2 = 2 units.
    ''' </summary>
    Public Function SuoXianFei19(ByVal SX As String, ByVal SL As String)
        Dim YZSXF As String = 0
        If Val(txt自定义锁线.Text) > 0 Then
            MSSXF = Val(txt自定义锁线.Text)
        Else
            MSSXF = 锁线胶装
        End If
        If (Val(txtP数.Text) - 4) Mod 12 = 0 Then
            YZSXF = ((Val(txtP数.Text) - 4) / 12 + 1) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        ElseIf Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 4 Or Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 8 Or Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 12 Or Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 16 Or Val(txtP数.Text) - 4 - Int((Val(txtP数.Text) - 4) / 24) * 24 = 20 Then
            YZSXF = (Int((Val(txtP数.Text) - 4) / 12) + 2) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        Else

        End If

    End Function
    ''' <summary>
    ''' 16-page sewing fee whose default rate is a fixed 0.07 per unit instead of 锁线胶装. With 20
    ''' pages and 1000 copies, (16/16+1) = 2 units × 0.07 × 1000 = 140, which is raised to 400.
    ''' </summary>
    Public Function SuoXianFeiXiaoQuanZhang(ByVal SX As String, ByVal SL As String)
        Dim YZSXF As String = 0
        If Val(txt自定义锁线.Text) > 0 Then
            MSSXF = Val(txt自定义锁线.Text)
        Else
            MSSXF = 0.07
        End If

        If (Val(txtP数.Text) - 4) Mod 16 = 0 Then
            YZSXF = ((Val(txtP数.Text) - 4) / 16 + 1) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        Else
            YZSXF = (Int((Val(txtP数.Text) - 4) / 16) + 2) * MSSXF * Val(txt数量.Text)
            If YZSXF < 400 Then
                YZSXF = 400
                Return YZSXF
            Else
                Return YZSXF
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the fractional part of (P-4)/16, which is 0 exactly when SuoXianFei and
    ''' SuoXianFeiXiaoQuanZhang take their exact-multiple branch; P=24 gives 1.25-1 = 0.25.
    ''' </summary>
    Public Function PanDuan(ByVal PD As String)
            Dim YZ As String = (Val(txtP数.Text) - 4) / 16 - Int((Val(txtP数.Text) - 4) / 16)
        Return YZ
    End Function
    ''' <summary>
    ''' Prices finishing per copy, and a positive custom rate is multiplied by quantity with no
    ''' minimum. Otherwise the ElseIf chain tests larger check-box combinations first, and the first
    ''' match wins. Ticked boxes outside the matched combination add nothing, so 过胶+烫金+UV油 without
    ''' 击凸 gets the 过胶+烫金 rate of 0.31. Each minimum equals the rate × 1000, so the floor applies
    ''' below 1000 copies.
    ''' </summary>
    Public Function GongYiFei(ByVal a As String)
        Dim YZGYF As String = 0
        If Val(txt自定义工艺.Text) > 0 Then
            YZGYF = Val(txt自定义工艺.Text) * Val(txt数量.Text)
            Return YZGYF
        Else
            ' The five-box case has to come before the four-box ones, or it would be priced at
            ' 0.56.
            If CBx过胶.Checked = True And CBx烫金.Checked = True And CBx压纹.Checked = True And CBxUV油.Checked = True And CBx击凸.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.66
                If YZGYF < 660 Then
                    YZGYF = 660
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBx烫金.Checked = True And CBx击凸.Checked = True And CBxUV油.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.56
                If YZGYF < 560 Then
                    YZGYF = 560
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBx烫金.Checked = True And CBx击凸.Checked = True And CBx压纹.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.51
                If YZGYF < 510 Then
                    YZGYF = 510
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBx烫金.Checked = True And CBx击凸.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.41
                If YZGYF < 410 Then
                    YZGYF = 410
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBx烫金.Checked = True And CBx压纹.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.41
                If YZGYF < 410 Then
                    YZGYF = 410
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBxUV油.Checked = True And CBx击凸.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.36
                If YZGYF < 360 Then
                    YZGYF = 360
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBx烫金.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.31
                If YZGYF < 310 Then
                    YZGYF = 310
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBx击凸.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.22
                If YZGYF < 220 Then
                    YZGYF = 220
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBxUV油.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.27
                If YZGYF < 270 Then
                    YZGYF = 270
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True And CBx压纹.Checked = True Then
                YZGYF = Val(txt数量.Text) * 0.25
                If YZGYF < 250 Then
                    YZGYF = 250
                    Return YZGYF
                Else
                    Return YZGYF
                End If
            ElseIf CBx过胶.Checked = True Then
                    YZGYF = Val(txt数量.Text) * 0.11
                    If YZGYF < 110 Then
                        YZGYF = 110
                        Return YZGYF
                    Else
                        Return YZGYF
                    End If
                Else

                End If
        End If

        '得到工艺费结束    ------------------------------------------------------


    End Function



End Class
