''' <summary>
''' Maps the absolute shear strain of one element to a shear modulus G and a damping ratio h, both
''' returned ByRef, using the material model chosen by MAT_TYPE. Types 1 to 3 are curves driven by
''' the Parameter array, and type 3 is solved by iteration. Types 4 to 9 give zero for both outputs.
''' Types 10 and up interpolate or extrapolate the G/Gmax and h table passed in. Type 0 and the
''' table types read 表h(0), so the h table needs at least one entry even for the linear model.
''' </summary>
Module Mod_GhFromeStrain
    '==============================================================================================
    '　要素(番号:Nfe) 時刻(インデックス:N)におけるせん断ひずみγ(Nfe)より、せん断剛性G、減衰定数hを計算する
    '==============================================================================================
    Sub G_h計算(ByVal re1 As Double, _
               ByVal MAT_TYPE As Integer, _
               ByVal 表データ数 As Integer, _
               ByVal Gmax As Double, _
               ByVal 表γ() As Double, _
               ByVal 表G_Gmax() As Double, _
               ByVal 表h() As Double, _
               ByVal σvp As Double, _
               ByVal Parameter() As Double, _
               ByRef G As Double, _
               ByRef h As Double)

        Dim reH As Double = System.Math.Abs(re1)    ' 絶対値に変換

        ' Strains under 1e-12 count as zero. G is Gmax (types 4 to 9 give zero) and h is the small-strain floor each model
        ' clamps to below. This also keeps reH out of the divisions and Log10 calls further down.
        If reH < 1E-12 Then
            Select Case MAT_TYPE
                Case 0 : h = 表h(0)  '0:線形
                Case 1 : h = Parameter(2) '1:Hardin & Drnevich
                Case 2 : h = Parameter(1) '2:R.Kondner & J.Zelasko
                Case 3 : h = Parameter(3) '3:豊浦標準砂
                Case 4 To 9 : G = 0 : h = 0 : Exit Sub
                Case Else : h = 表h(0)
            End Select
            G = Gmax
            Exit Sub
        End If

        Select Case MAT_TYPE
            Case 0 'MAT_TYPE=0:線形
                G = Gmax
                h = 表h(0)
            Case 1 ' Hardin & Drnevich
                ' Hyperbolic curve: G/Gmax = 1/(1 + γ/γr), with γr taken from Parameter(0). h
                ' grows with 1 - G/Gmax up to Parameter(1) and is floored at Parameter(2). At γ =
                ' γr, G/Gmax is 0.5 and h is half of Parameter(1).
                Dim γr As Double, G_Gmax As Double

                γr = Parameter(0)
                G_Gmax = 1 / (1 + reH / γr)
                h = Parameter(1) * (1 - G_Gmax)
                If h < Parameter(2) Then h = Parameter(2)  'min h

                G = G_Gmax * Gmax
            Case 2  'R.Kondner & J.Zelasko
                Dim γr As Double
                Dim h0max As Double

                γr = Parameter(0)
                ' A reference strain of zero or less is rebuilt as Parameter(2) plus Parameter(3)
                ' times σvp, divided by Gmax. For example, 20 + 0.5*100 = 70 over Gmax = 70000
                ' gives 0.001.
                If γr <= 0 Then '1-7-1

                    γr = (Parameter(2) + Parameter(3) * σvp) / Gmax   '(1-44)

                End If
                h0max = Parameter(1)  'h0max
                ' From the line after this one, γr holds the normalised strain x = γ/γr, so the
                ' damping lines below work in x and not in the reference strain.
                G = 1 / (1 + System.Math.Abs(reH) / γr)               '(1-43)
                γr = reH / γr

                ' Above x = 1e-3 the closed form is used. At or below that value a polynomial in x
                ' stands in for it, because x - Log(x + 1) loses precision as x nears zero.
                If γr > 1.0E-3 Then
                    'γrを元にh1を求める
                    h = 2 * (1 + γr) / (γr * γr) * (γr - System.Math.Log(γr + 1)) - 1
                Else
                    h = γr / 3.0# - (γr * γr) / 6.0# + (γr * γr * γr) / 10.0# - (γr * γr * γr * γr) / 2.5
                End If

                h = h * 2 / System.Math.PI                     '(1-45) 等価粘性減衰定数(%)
                If h < h0max Then
                    h = h0max
                End If
                ' Up to this line G held only the ratio 1/(1 + x).
                G = G * Gmax                               '(1-43)  'せん断剛性(kPa)
            Case 3 ' 豊浦標準砂
                Dim γr, G0, b, h0max As Double, γa, r, R1 As Double

                '-----------------------------------------------------------------------------------
                γr = Parameter(0) : b = Parameter(1) : G0 = Parameter(2)
                h0max = Parameter(3)

                ' The backbone strain for a stress r is γa = r/Gmax * (1 + b*(r/γr)^(G0-1)).
                ' Starting from the linear stress Gmax*γ, r is halved until γa falls to γ or
                ' below. This gives the Newton steps a start on the low side.
                r = Gmax * reH
                R1 = r
                Do
                    r = R1 / 2
                    γa = r / Gmax * (1 + b * System.Math.Pow(Math.Max(0, r / γr), (G0 - 1)))
                    If γa <= reH Then
                        Exit Do
                    Else
                        R1 = r
                    End If
                Loop
                ' Newton steps use dγa/dr = (1 + b*G0*(r/γr)^(G0-1))/Gmax, so r moves by (γ - γa)
                ' divided by that slope. Iteration stops at a relative error of 1e-7 or after 50
                ' steps. The 1e-20 floor keeps a zero ratio from being raised to a negative power.
                Dim [iN] As Integer = 0
                Do
                    '近傍の γa を求める
                    '線形補間 (NR型)
                    If (System.Math.Abs(γa - reH) / reH) <= 1.0E-07 Then Exit Do
                    r = (Gmax / (1 + b * G0 * System.Math.Pow(Math.Max(1.0E-20, r / γr), (G0 - 1)))) * (reH - γa) + r
                    γa = r / Gmax * (1 + b * System.Math.Pow(Math.Max(0, r / γr), (G0 - 1)))
                    [iN] = [iN] + 1
                    If [iN] > 49 Then Exit Do
                Loop
                ' G is the secant modulus τ/γ at the solved stress. h is (2/π)(G0-1)/(G0+1) times
                ' 1 - G/Gmax; for example, G0 = 3 and G/Gmax = 0.5 give about 0.159.
                G = r / reH

                'h1を求める
                h = (2 / System.Math.PI) * ((G0 - 1) / (G0 + 1)) * (1 - G / Gmax)

                'h1下限値
                If h < h0max Then h = h0max
            Case 4 To 9  'MAT_TYPE =4:土の弾塑性土要素,5:砂の弾塑性土要素,6:土の繰り返し弾塑性土要素,7:砂の繰り返し弾塑性土要素,8:多質点系地盤解析用非線形杭, 9:非線形杭+土の質点系
                G = 0
                h = 0
            Case Is >= 10  'G=10:GHテーブル(新規)
                Dim G_Gmax As Double

                ' Below the first table strain, G/Gmax runs linearly from 1 at zero strain to the
                ' first table value, and h stays at the first entry. For example, 表γ(0) = 1e-6,
                ' 表G_Gmax(0) = 0.98 and γ = 5e-7 give 0.99.
                If reH <= 表γ(0) Then
                    G_Gmax = (表G_Gmax(0) - 1) / 表γ(0) * reH + 1
                    h = 表h(0)
                ElseIf reH >= 表γ(表データ数 - 1) Then
                    ' Past the last table strain, Parameter(1) picks the extrapolation mode. h
                    ' then keeps the last point's ratio h/(1 - G/Gmax), so h meets the table
                    ' wherever G/Gmax does.
                    Select Case CInt(Parameter(1))
                        Case 1
                            ' Mode 1: dNum is the slope of the normalised stress G/Gmax*γ over the
                            ' last segment. If it is positive, a hyperbola is fitted that returns
                            ' the last table ratio exactly at the last table strain. Otherwise the
                            ' stress is held at the second-to-last point's value. This mode reads
                            ' two points, so the table needs at least two.
                            Dim dNum, dDen As Double
                            dNum = (表G_Gmax(表データ数 - 1) * 表γ(表データ数 - 1) - 表G_Gmax(表データ数 - 2) * 表γ(表データ数 - 2))
                            dDen = (表γ(表データ数 - 1) - 表γ(表データ数 - 2))
                            dNum = dNum / dDen

                            If dNum > 1.0E-10 Then
                                Dim Gmaxγmax As Double = 表G_Gmax(表データ数 - 1) * 表γ(表データ数 - 1)
                                Dim γr As Double = 表γ(表データ数 - 1) / (Gmaxγmax / 表γ(表データ数 - 1) / dNum - 1)
                                G_Gmax = (表G_Gmax(表データ数 - 1) * 表G_Gmax(表データ数 - 1)) / dNum / (1 + reH / γr)
                            Else
                                G_Gmax = (表G_Gmax(表データ数 - 2) * 表γ(表データ数 - 2)) / reH
                            End If
                        Case 2
                            ' Mode 2 holds the stress at the last point's value, so G/Gmax falls
                            ' as 1/γ.
                            G_Gmax = (表G_Gmax(表データ数 - 1) * 表γ(表データ数 - 1)) / reH
                        Case 3
                            G_Gmax = (表G_Gmax(表データ数 - 1))
                        Case 4
                            ' Mode 4 fits a hyperbola with an initial ratio of 1 that passes
                            ' through the last table point.
                            Dim γr As Double
                            γr = 表γ(表データ数 - 1) / (1 / 表G_Gmax(表データ数 - 1) - 1)
                            G_Gmax = 1 / (1 + reH / γr)
                        Case Else
                            G_Gmax = (表G_Gmax(表データ数 - 1))
                    End Select
                    h = 表h(表データ数 - 1) / (1 - 表G_Gmax(表データ数 - 1)) * (1 - G_Gmax)
                Else
                    ' iLoop stops at the first point whose strain is at or above γ, so the segment
                    ' runs from iLoop-1 to iLoop.
                    Dim iLoop As Integer
                    For iLoop = 1 To 表データ数 - 1
                        If reH <= 表γ(iLoop) Then Exit For
                    Next

                    ' Parameter(0) = 1 interpolates both G/Gmax and h linearly in log10 strain.
                    ' For example, points (1e-4, 0.8) and (1e-3, 0.5) at γ = 3.16e-4 give a
                    ' fraction near 0.5 and G/Gmax near 0.65.
                    If Parameter(0) = 1 Then
                        G_Gmax = (表G_Gmax(iLoop) - 表G_Gmax(iLoop - 1)) / (System.Math.Log10(表γ(iLoop)) - System.Math.Log10(表γ(iLoop - 1))) * (System.Math.Log10(reH) - System.Math.Log10(表γ(iLoop - 1))) + 表G_Gmax(iLoop - 1)
                        Dim dA As Double = (System.Math.Log10(reH) - System.Math.Log10(表γ(iLoop - 1))) / (System.Math.Log10(表γ(iLoop)) - System.Math.Log10(表γ(iLoop - 1)))
                        h = (表h(iLoop) - 表h(iLoop - 1)) * dA + 表h(iLoop - 1)
                    Else
                        ' The normalised stress G/Gmax*γ is interpolated linearly in strain and
                        ' then divided by γ; h is interpolated linearly in strain.
                        G_Gmax = ((表G_Gmax(iLoop) * 表γ(iLoop) - 表G_Gmax(iLoop - 1) * 表γ(iLoop - 1)) / (表γ(iLoop) - 表γ(iLoop - 1))) * (reH - 表γ(iLoop)) + 表G_Gmax(iLoop) * 表γ(iLoop)
                        G_Gmax = G_Gmax / reH
                        Dim dA As Double = (reH - 表γ(iLoop - 1)) / (表γ(iLoop) - 表γ(iLoop - 1))
                        h = (表h(iLoop) - 表h(iLoop - 1)) * dA + 表h(iLoop - 1)
                    End If
                End If
                G = G_Gmax * Gmax
        End Select
    End Sub


End Module
