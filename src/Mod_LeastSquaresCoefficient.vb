''' <summary>
''' Takes a strain history and estimates its peak value and a dominant frequency by counting zero
''' crossings. It then fits a slope coefficient by least squares over the half cycles found between
''' turning points. ゼロクロス最大値 produces γmax and fp, and Fnc_最小二乗a compares each half cycle's
''' amplitude with γmax and its frequency with fp, so the first routine runs before the second.
''' </summary>
Module Mod_LeastSquaresCoefficient
    ''' <summary>
    ''' Crossing positions are fractional sample indices found by linear interpolation, and Dg is
    ''' the spacing in samples between the last two crossings. T_N keeps the Dg in force when the
    ''' latest largest absolute value was seen; ties go to the later sample. fp = 1/(2*T_N*dT)
    ''' treats T_N as a half period, so crossings at 10.5 and 30.5 with dT = 0.01 give fp = 2.5.
    ''' </summary>
    Public Sub ゼロクロス最大値(ByVal γ() As Double, ByVal WAV_DataN As Integer, ByVal dT As Double,
                      ByRef γmax As Double, ByRef fp As Double)
        Dim T0 As Double, T1_N As Double, NGX0 As Double, T_N As Double
        Dim Dg As Double, T As Double, N As Integer, Fr_Now As Double
        Dim Re_Now As Double

        '最大値を求める
        T0 = γ(0)
        ' NGX0 starts at 0, so the first Dg is measured from the start of the record.
        NGX0 = 0 : T_N = 0 : Dg = 0 : γmax = 0
        '＿／＼／

        For N = 1 To WAV_DataN - 1
            T1_N = γ(N)
            If T0 * T1_N < 0 Then
                T = N
                ' For example, T0 = -1 and T1_N = 3 at N = 5 give a crossing at 5 - 3/4 = 4.25.
                Fr_Now = T - T1_N / (T1_N - T0)
                Dg = Fr_Now - NGX0
                NGX0 = Fr_Now
            ElseIf T0 * T1_N = 0 Then
                If T0 <> 0 Then
                    Fr_Now = N
                    Dg = Fr_Now - NGX0 '　要素の最後が０の時の対応　　'08/03/28
                    NGX0 = Fr_Now
                End If
            End If

            Re_Now = Math.Abs(T1_N)
            If Re_Now >= γmax Then
                γmax = Re_Now
                If Dg > 0 Then
                    T_N = Dg
                End If
            End If
            T0 = T1_N
        Next N

        ' With no crossing before the peak, the whole record length is taken as the half period.
        If T_N <= 0 Then T_N = WAV_DataN
        fp = 1 / 2 / T_N / dT
        ' These floors keep the callers' Log10 calls finite.
        If fp <= 0 Then fp = 0.00001
        If γmax <= 0 Then γmax = 0.000000000000000000000000000001
    End Sub

#Region "ゼロクロス法により係数a（kapaの傾き)を求める"

    ''' <summary>
    ''' Leading zeros are skipped, and then each turning point closes a half cycle; flat steps are
    ''' passed over. Each half cycle with frequency at or above fp adds a point x = (log10 f - log10
    ''' fp)^べきa, with y the amplitude's shortfall from γmax. The result is -Σxy/Σx², a line through
    ''' the origin, so one point with x = 1 and y = 0.5 gives -0.5. An unknown mode string returns
    ''' 1, and no usable half cycle returns 0.
    ''' </summary>
    Function Fnc_最小二乗a(ByVal γ() As Double, ByVal γmax As Double, ByVal fp As Double, ByVal WAV_DataN As Integer,
                       ByVal べきa As Double, ByVal dT As Double, ByVal 最小二乗対数SW As String) As Double
        Dim Dg1 As Double, fp_log As Double
        Dim T1_N2 As Double, gmax1 As Double

        Dim TP_γ0 As Double, TP_γ As Double
        Dim JReX As Double, JImX As Double

        Dim re As Double, Xtemp As Double

        Dim M As Integer
        Dim J1_N As Double, J2_N As Double, J2_N1 As Integer, N As Integer

        JReX = 0 : JImX = 0
        fp_log = Math.Log10(fp)

        N = 1 : gmax1 = 0
        ' N ends on the last of the leading zeros, or stays 1; if the zeros reach the last index,
        ' 0 is returned.
        If γ(0) = 0 Then
            For M = 1 To WAV_DataN - 1
                If γ(M) <> 0# Then
                    Exit For
                Else
                    N = M
                End If
            Next M

            If N >= WAV_DataN - 1 Then
                Fnc_最小二乗a = 0
                Exit Function
            End If
        End If

        J1_N = γ(N)
        J2_N = γ(N)
        J2_N1 = N - 1
        '＿／＼_
        Select Case 最小二乗対数SW
            Case "最小二乗γ対数f対数"
                T1_N2 = Math.Log10(γmax)
                For M = N + 1 To WAV_DataN - 1
                    '＿／＼／
                    If γ(M) <> γ(M - 1) Then
                        If ((γ(M) - γ(M - 1)) * (γ(M - 1) - J2_N) < 0) Then    '=============2005.10.14
                            ' The amplitude is the peak's absolute value when it is the largest so
                            ' far, which gmax1 tracks. A smaller peak uses half the distance to
                            ' the previous turning point instead.
                            Dg1 = Math.Abs(γ(M - 1))
                            If gmax1 > Dg1 Then
                                Dg1 = (Math.Abs(γ(M - 1) - J1_N)) / 2
                            Else
                                Dg1 = Dg1 : gmax1 = Dg1
                            End If
                            ' N holds the index where the peak value first appeared and J2_N1
                            ' holds the previous peak's index, so their difference is the
                            ' half-cycle length in samples, floored at 1. For example, 20 samples
                            ' at dT = 0.01 give 2.5 Hz.
                            Dim 半周期サンプル数 As Integer : 半周期サンプル数 = (N - J2_N1)
                            If 半周期サンプル数 <= 0 Then 半周期サンプル数 = 1
                            TP_γ0 = 0.5 / 半周期サンプル数 / dT : TP_γ = Math.Log10(TP_γ0)
                            'w = 1 / tp_γ * a + b
                            If TP_γ >= fp_log Then
                                ' In this mode y is log10(γmax) - log10(amplitude), so zero
                                ' amplitudes are left out.
                                If Dg1 > 0.0 Then
                                    re = (Math.Pow(TP_γ - fp_log, べきa))
                                    JReX += (T1_N2 - Math.Log10(Dg1)) * re
                                    JImX += re * re
                                End If
                            End If
                            J1_N = γ(M - 1) : J2_N1 = N
                        End If
                        J2_N = γ(M - 1) : N = M
                    End If
                Next M
                If JImX > 0 Then
                    Fnc_最小二乗a = (JReX / JImX) * (-1)
                Else
                    Fnc_最小二乗a = 0
                End If
            Case "最小二乗γ実f対数"
                'a = -Σ(ImX*kappa)/Σ(kappa^2)  '9/9
                'bは固定値

                '＿／＼／
                For M = N + 1 To WAV_DataN - 1
                    If γ(M) <> γ(M - 1) Then
                        If ((γ(M) - γ(M - 1)) * (γ(M - 1) - J2_N) < 0) Then    '=============2005.10.14
                            Dg1 = Math.Abs(γ(M - 1))
                            If gmax1 > Dg1 Then
                                Dg1 = (Math.Abs(γ(M - 1) - J1_N)) / 2
                            Else
                                Dg1 = Dg1 : gmax1 = Dg1
                            End If
                            Dim 半周期サンプル数 As Integer : 半周期サンプル数 = (N - J2_N1)
                            If 半周期サンプル数 <= 0 Then 半周期サンプル数 = 1
                            TP_γ0 = 0.5 / 半周期サンプル数 / dT : TP_γ = Math.Log10(TP_γ0)
                            'w = 1 / tp_γ * a + b
                            If TP_γ >= fp_log Then
                                Xtemp = (Math.Pow(TP_γ - fp_log, べきa))
                                ' This mode uses the plain difference γmax - amplitude as y, while
                                ' the frequency axis stays logarithmic.
                                JReX += (γmax - Dg1) * Xtemp
                                JImX += Xtemp * Xtemp
                            End If
                            J1_N = γ(M - 1) : J2_N1 = N
                        End If
                        J2_N = γ(M - 1) : N = M
                    End If
                Next M
                If JImX > 0 Then
                    Fnc_最小二乗a = (JReX / JImX) * (-1)
                Else
                    Fnc_最小二乗a = 0
                End If
            Case Else
                Fnc_最小二乗a = 1
        End Select
    End Function
#End Region

End Module
