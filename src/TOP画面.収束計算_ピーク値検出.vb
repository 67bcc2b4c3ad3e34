' Runs an iterative ground response analysis until per-layer peak strains settle, then turns its
' frequency-domain results into per-layer peak values; it also holds handlers for the
' analysis-method combo box and the input-wave chart. 収束計算 calls GroundRespAnalysis for each
' direction with the current peak strains in rmax. It then recomputes those peaks from the strain
' spectra cCγ and stops once the relative change drops below the configured tolerance or the pass
' limit is reached. The tables it fills (cE, cF, cK, cG, the base-layer input spectrum and cCγ)
' are read by 応答ピーク値検出, together with rmax and rmaxID. That method writes strain, modulus,
' damping, shear stress and acceleration, velocity and displacement peaks into one row per layer
' of DT解析結果_ピーク値. Direction-indexed arrays use 1 and 2 for the two directions and, in rmax, 3 for
' their combination; index 0 is never read here.
Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    'データベース更新中


#Region "複素数テーブル"
#Region "複素応答関数"
    ''' <summary>
    ''' Complex tables indexed [direction][layer][frequency]. 収束計算 takes ByRef parameters with the
    ''' same names, which shadow these fields inside it, so whichever arrays the caller passes are
    ''' the ones filled.
    ''' </summary>
    Public cE()()() As System.Numerics.Complex
    Public cF()()() As System.Numerics.Complex
    Public cK()()() As System.Numerics.Complex
    Public cG()()() As System.Numerics.Complex
    ''' <summary>
    ''' Strain spectra per direction and layer; each pass converts a layer's spectrum to a time
    ''' history to find its peak strain.
    ''' </summary>
    Public cCγ()()() As System.Numerics.Complex

    '入力波スペクトルテーブル　新しくセットすること！
    Public c入力波Cd_EF_基準層()() As System.Numerics.Complex
#End Region



#End Region


    ''' <summary>
    ''' rmax and rmaxID are read as the starting strains and overwritten with each pass's peaks and
    ''' their sample indices. The transfer-function arrays are replaced by every GroundRespAnalysis
    ''' call, so after return they hold the last pass's results.
    ''' </summary>
    Public Sub 収束計算(fProgress As ProgressForm, ByVal NN As Integer, ByVal kStart As Integer, ByVal kEnd As Integer, ByVal LAY_N As Integer, ByVal LAY_Hi() As Double, ByVal WAV_InputLAY As Integer, ByVal WAV_Type As Integer, ByVal 複素剛性タイプ As Integer,
                        ByVal GAMMA_f_Type As Integer, ByVal DirectionSetting As Integer, ByVal DirectionAverageType As Integer, ByVal dt As Double, ByVal ω() As Double, ByVal f() As Double,
                        ByVal MAT_TYPE() As Integer, ByVal LAY_LinearN() As Integer, ByVal alpha_() As Double, ByVal LAY_Gamma_Table()() As Double, ByVal LAY_G_Gmax_Table()() As Double, ByVal LAY_h_Table()() As Double,
                        ByVal MAT_Parameter()() As Double, ByVal LAY_Gmax() As Double, ByVal LAY_rho() As Double, ByVal LAY_hXw() As Double, ByVal LAY_h_w() As Double, ByVal LAY_hmin() As Double, ByVal LAY_SigmaVp() As Double,
                        ByVal c入力波Cd()() As System.Numerics.Complex, ByVal MAT_ScatType() As Integer, ByVal MAT_ScatParameter()() As Double,
                        ByRef rmax()() As Double, ByRef rmaxID()() As Integer, ByRef cE()()() As System.Numerics.Complex, ByRef cF()()() As System.Numerics.Complex, ByRef cK()()() As System.Numerics.Complex, ByRef cG()()() As System.Numerics.Complex, ByRef c入力波Cd_EF_基準層()() As System.Numerics.Complex, ByRef cCγ()()() As System.Numerics.Complex)
        ' Without strain arrays there is nothing to iterate on, so the outputs are left untouched.
        If rmax Is Nothing OrElse rmaxID Is Nothing Then
            Exit Sub
        End If

        For i収束 As Integer = 1 To DirectionSetting
            If (i収束 < rmax.Length AndAlso rmax(i収束) IsNot Nothing AndAlso i収束 < rmaxID.Length AndAlso rmaxID(i収束) IsNot Nothing) Then
                For i As Integer = 0 To LAY_N - 1
                    If (i >= rmax(i収束).Length) Then Exit For
                    ' A zero starting strain becomes 0.0001 with time index 0, so every layer
                    ' enters the first pass with a nonzero strain.
                    If rmax(i収束)(i) = 0 Then
                        rmax(i収束)(i) = 0.0001
                        rmaxID(i収束)(i) = 0
                    End If
                Next
            End If
        Next

        ' Holds the previous pass's strains for directions 1 to 3 (index 0 unused). rmax must have
        ' at least four entries, because indices 1 to 3 are read here without a length check.
        Dim rmax_before(3)() As Double
        For i収束 As Integer = 1 To 3
            If rmax(i収束) IsNot Nothing Then
                ReDim rmax_before(i収束)(rmax(i収束).Length - 1)
            Else
                ReDim rmax_before(i収束)(LAY_N - 1)
            End If
        Next

        ' The tolerance is stored as a percentage, so a setting of 1 becomes 0.01 and is compared
        ' against the ratio computed below.
        Dim iMax As Integer = CInt(DS1.DT詳細設定_基本設定(0)("収束最大回数"))
        Dim 収束誤差 As Double = CDbl(DS1.DT詳細設定_基本設定(0)("収束誤差")) / 100.0


        For i反復 As Integer = 0 To iMax - 1

            If fProgress IsNot Nothing AndAlso fProgress.CancelRequested Then
                Throw New OperationCanceledException()
            End If

            Dim rmax誤差最大値 As Double = 0
            Dim rmax誤差最大値_rmax As Double = 0
            Dim rmax誤差最大値_rmax_before As Double = 0

            ' Copies the values so that rmax_before keeps last pass's strains after rmax is
            ' overwritten by the peak search below.
            For i収束 As Integer = 1 To 3
                If rmax(i収束) IsNot Nothing AndAlso rmax_before(i収束) IsNot Nothing Then
                    Dim copyLength = Math.Min(rmax(i収束).Length, rmax_before(i収束).Length)
                    Array.Copy(rmax(i収束), rmax_before(i収束), copyLength)
                End If
            Next


            Try

                For i収束 As Integer = 1 To DirectionSetting
                    If fProgress IsNot Nothing AndAlso fProgress.CancelRequested Then
                        Throw New OperationCanceledException()
                    End If

                    ' Each direction is analysed with its own current strain profile rmax(i収束).
                    ' The call refills that direction's transfer functions and its strain spectrum
                    ' cCγ.
                    Call EVRATIX.Mod_02ReponseAnalysis.GroundRespAnalysis(DS1, GAMMA_f_Type, 複素剛性タイプ, NN, kStart, kEnd, LAY_N, WAV_InputLAY, WAV_Type, dt, ω, f, MAT_TYPE, LAY_LinearN, alpha_, LAY_Gamma_Table, LAY_G_Gmax_Table, LAY_h_Table, MAT_Parameter, MAT_ScatType, MAT_ScatParameter, LAY_Hi, LAY_Gmax, LAY_rho, rmax(i収束), LAY_hXw, LAY_h_w, LAY_hmin, LAY_SigmaVp, c入力波Cd(i収束),
                                                               cE(i収束), cF(i収束), cK(i収束), cG(i収束), c入力波Cd_EF_基準層(i収束), cCγ(i収束))
                Next

            Catch ex As System.OperationCanceledException
                ' Cancellation is rethrown unchanged so the caller can tell it apart from the
                ' wrapped analysis errors below.
                Throw
            Catch ex As System.Exception
                ' Wraps the failure with the 1-based pass number and keeps the original exception
                ' as the inner exception.
                Throw New System.Exception($"反復計算 {i反復 + 1} 回目の地盤応答解析（GroundRespAnalysis）でエラーが発生しました。", ex)
            End Try




            ''最大歪みの算定（内部インピーダンスを除くｎ層目は直上層との境界）
            If DirectionSetting = 1 Then

                ' Only the first LAY_N-1 layers get a strain peak; the last layer keeps whatever
                ' rmax already held for it.
                For i As Integer = 0 To LAY_N - 1 - 1
                    Dim aGammaXt() As Double = EVRATIX.Mod_ConvertUx_FtoT.Convert_cCxtoXx("ひずみ", cCγ(1)(i), kStart, kEnd, NN, Nothing, Nothing, Nothing)

                    '最大歪み振幅・時刻
                    Dim dMax As Double
                    Dim lMax As Integer
                    Dim dMin As Double = 0
                    Dim lMin As Integer = 0

                    ' dMax and lMax come back ByRef. Only the magnitude of dMax is stored, and
                    ' lMax is the sample index used later for the peak time.
                    Call Mod_func.MaxSearch(aGammaXt, dMax, lMax, 0, 0, dMin, lMin)

                    '最大歪みγmax
                    rmax(1)(i) = Math.Abs(dMax)
                    rmaxID(1)(i) = lMax

                    ' The convergence check tracks the layer with the largest absolute change, and
                    ' also keeps that layer's current and previous values for the ratio below.
                    Dim 誤差 As Double = Math.Abs(rmax(1)(i) - rmax_before(1)(i))
                    If rmax誤差最大値 < 誤差 Then
                        rmax誤差最大値 = 誤差
                        rmax誤差最大値_rmax = rmax(1)(i)
                        rmax誤差最大値_rmax_before = rmax_before(1)(i)
                    End If
                Next
            Else
                ' With two or more directions, each direction's peak is found first. Then the
                ' combined value in rmax(3), not the per-direction values, drives convergence.
                For i As Integer = 0 To LAY_N - 1 - 1
                    For i収束 As Integer = 1 To DirectionSetting
                        Dim aGammaXt() As Double = EVRATIX.Mod_ConvertUx_FtoT.Convert_cCxtoXx("ひずみ", cCγ(i収束)(i), kStart, kEnd, NN, Nothing, Nothing, Nothing)
                        '最大歪み振幅・時刻
                        Dim dMax As Double
                        Dim lMax As Integer
                        Dim dMin As Double = 0
                        Dim lMin As Integer = 0
                        Call Mod_func.MaxSearch(aGammaXt, dMax, lMax, 0, 0, dMin, lMin)
                        rmax(i収束)(i) = Math.Abs(dMax)
                        rmaxID(i収束)(i) = lMax
                    Next

                    Select Case DirectionAverageType
                        Case 1
                            ' Vector sum of the two directional peaks, e.g. 0.003 and 0.004 give
                            ' 0.005. rmaxID(3) is not updated in this case.
                            rmax(3)(i) = Math.Sqrt(rmax(1)(i) * rmax(1)(i) + rmax(2)(i) * rmax(2)(i))
                        Case 2
                            ' Builds the instantaneous resultant |(x(t), y(t))| over all NN
                            ' samples and takes its peak. This is the only case that also sets
                            ' rmaxID(3).
                            Dim aGammaXt() As Double = EVRATIX.Mod_ConvertUx_FtoT.Convert_cCxtoXx("ひずみ", cCγ(1)(i), kStart, kEnd, NN, Nothing, Nothing, Nothing)
                            Dim aGammaY_Xt() As Double = EVRATIX.Mod_ConvertUx_FtoT.Convert_cCxtoXx("ひずみ", cCγ(2)(i), kStart, kEnd, NN, Nothing, Nothing, Nothing)
                            Dim aGamma_rot_Xt(NN - 1) As Double
                            For j As Integer = 0 To NN - 1
                                aGamma_rot_Xt(j) = Math.Sqrt(aGammaXt(j) * aGammaXt(j) + aGammaY_Xt(j) * aGammaY_Xt(j))
                            Next
                            '最大歪み振幅・時刻
                            Dim dMax As Double
                            Dim lMax As Integer
                            Dim dMin As Double = 0
                            Dim lMin As Integer = 0
                            Call Mod_func.MaxSearch(aGamma_rot_Xt, dMax, lMax, 0, 0, dMin, lMin)
                            rmax(3)(i) = dMax
                            rmaxID(3)(i) = lMax
                        Case 3
                            Dim rms As Double = 0
                            ' Sums over kStart to half of kEnd plus one, e.g. kEnd 2048 gives an
                            ' upper bound of 1025.
                            For j As Integer = kStart To CInt(kEnd * 0.5) + 1
                                Dim u As System.Numerics.Complex = cCγ(1)(i)(j)
                                Dim v As System.Numerics.Complex = cCγ(2)(i)(j)

                                Dim Jxx As Double = System.Numerics.Complex.Abs(u) * System.Numerics.Complex.Abs(u)
                                Dim Jyy As Double = System.Numerics.Complex.Abs(v) * System.Numerics.Complex.Abs(v)
                                Dim Jxy As Double = (u * System.Numerics.Complex.Conjugate(v)).Real
                                ' Largest eigenvalue of the 2x2 matrix [[Jxx, Jxy], [Jxy, Jyy]].
                                ' Example: u = 3 and v = 4i give Jxx 9, Jyy 16, Jxy 0, so (25 + 7)
                                ' / 2 = 16.
                                Dim gamma_rot As Double = (Jxx + Jyy + Math.Sqrt((Jxx - Jyy) * (Jxx - Jyy) + 4 * Jxy * Jxy)) * 0.5
                                ' Each frequency's term is normalised by the record length dt*NN
                                ' before its square is added to the running total.
                                gamma_rot = Math.Sqrt(gamma_rot / (dt * NN))

                                rms += gamma_rot * gamma_rot
                            Next
                            rmax(3)(i) = Math.Sqrt(rms)
                    End Select

                    ' For any other DirectionAverageType, rmax(3) is left unchanged, so that layer
                    ' contributes only its change relative to the previous pass.
                    Dim 誤差 As Double = Math.Abs(rmax(3)(i) - rmax_before(3)(i))
                    If rmax誤差最大値 < 誤差 Then
                        rmax誤差最大値 = 誤差
                        rmax誤差最大値_rmax = rmax(3)(i)
                        rmax誤差最大値_rmax_before = rmax_before(3)(i)
                    End If

                Next
            End If

            Dim 収束率 As Double
            ' The ratio is the relative change of the layer whose absolute change was largest, not
            ' the largest relative change over all layers. Example: 0.0012 now and 0.0010 before
            ' gives 16.7%. A pass with no change at all (an elastic model) counts as 0%; a zero current
            ' value otherwise counts as 100%, so that pass never counts as converged.
            If rmax誤差最大値_rmax <> 0 Then
                収束率 = Math.Abs((rmax誤差最大値_rmax - rmax誤差最大値_rmax_before) / rmax誤差最大値_rmax)
            ElseIf rmax誤差最大値 = 0 Then
                収束率 = 0
            Else
                収束率 = 1
            End If
            ' Copies the values into locals so the lambda posted with BeginInvoke captures this
            ' pass's numbers and not later ones.
            Dim 進捗画面 As ProgressForm = fProgress
            Dim 現在回数 As Integer = i反復 + 1
            ' The "0.00%" format multiplies by 100, e.g. 0.1667 shows as 16.67%.
            Dim 収束率表示 As String = Format(収束率, "0.00%")
            If 進捗画面 IsNot Nothing AndAlso Not 進捗画面.IsDisposed Then
                進捗画面.BeginInvoke(Sub() 進捗画面.UpdateProgress(現在回数, iMax, 収束率, 収束率表示))
            End If

            If 進捗画面 IsNot Nothing AndAlso 進捗画面.CancelRequested Then
                Throw New OperationCanceledException()
            End If

            ' Converged: the loop ends here, so the OK-button update below runs only when the pass
            ' limit is reached without converging.
            If 収束率 < 収束誤差 Then Exit For
            ' Last allowed pass: Invoke waits for the form to enable its OK button before the loop
            ' ends.
            If i反復 >= iMax - 1 Then
                If 進捗画面 IsNot Nothing AndAlso Not 進捗画面.IsDisposed Then
                    進捗画面.Invoke(Sub() 進捗画面.UpdateButtonOK())
                End If

                Exit For
            End If
        Next

        For i収束 As Integer = 1 To DirectionSetting
            If cG(i収束) IsNot Nothing AndAlso cG(i収束)(0) IsNot Nothing Then
                ' If layer 0 holds a single element, every layer's one value is spread over the
                ' whole frequency range.
                If UBound(cG(i収束)(0)) = 0 Then
                    ' cG の中身が1つしかない場合、0番目の値を全周波数に流用。
                    For i As Integer = 0 To LAY_N - 1
                        Dim tmp As System.Numerics.Complex = cG(i収束)(i)(0)
                        ' ReDim without Preserve clears the array, so entries below kStart become
                        ' zero. For example, with kStart 1 and kEnd 4, index 0 is 0 and indices 1
                        ' to 4 hold the saved value.
                        ReDim cG(i収束)(i)(kEnd)
                        For j As Integer = kStart To kEnd
                            cG(i収束)(i)(j) = tmp
                        Next
                    Next
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes one row per layer. Strain, G, h and τ are written for the first LAY_N-1 layers;
    ''' acceleration, velocity and displacement peaks are written for all LAY_N layers. Peak times
    ''' are (sample index + 1) * dT.
    ''' </summary>
    Private Sub 応答ピーク値検出(ByVal rmax()() As Double, ByVal rmaxID()() As Integer, ByVal cCa()()() As System.Numerics.Complex, ByVal LAY_N As Integer, ByVal LAY_Hi() As Double, ByVal alpha_() As Double,
                          ByVal MAT_TYPE() As Integer, ByVal LAY_LinearN() As Integer, ByVal LAY_Gmax() As Double, ByVal LAY_Gamma_Table()() As Double, ByVal LAY_G_Gmax_Table()() As Double, ByVal LAY_h_Table()() As Double, ByVal LAY_SigmaVp() As Double, ByVal MAT_Parameter()() As Double,
                          ByVal cE()()() As System.Numerics.Complex, ByVal cF()()() As System.Numerics.Complex, ByVal cK()()() As System.Numerics.Complex, ByVal cG()()() As System.Numerics.Complex, ByVal c入力波Cd_EF_基準層()() As System.Numerics.Complex,
                          ByVal _iω() As System.Numerics.Complex, ByVal _negω2() As Double,
                          ByVal NN As Integer, ByVal dT As Double, ByVal DirectionSetting As Integer, ByVal せん断応力の算出方法 As String, ByVal AbsoluteSW As Integer)

        ' Exits quietly when inputs are missing or the settings row is absent, because the band
        ' limits below are read from DTVarious(0).
        If rmax Is Nothing OrElse rmaxID Is Nothing OrElse cCa Is Nothing _
            OrElse DS1 Is Nothing OrElse DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim DT_解析結果_ピーク値 As DataTable = Me.DS1.DT解析結果_ピーク値
        ' Adds empty rows until there is one per layer. Existing rows are reused and overwritten
        ' column by column, not cleared.
        Do While DT_解析結果_ピーク値 Is Nothing OrElse DT_解析結果_ピーク値.Rows.Count < LAY_N
            DT_解析結果_ピーク値.Rows.Add(DT_解析結果_ピーク値.NewRow)
        Loop

        ' Count of one-sided spectrum entries, e.g. NN 4096 gives 2049.
        Dim i_2 = CInt(NN / 2 + 1)
        ' The sampling rate comes from the stored dT setting: 0.01 s gives 100 Hz, and with NN
        ' 4096 the spacing is about 0.0244 Hz.
        Dim dFMax = 1 / CDbl(DS1.DTVarious(0)("dT"))
        Dim DeltaF = dFMax / NN

        Dim F_start As Double = CDbl(DS1.DTVarious(0)("入力波考慮範囲f_開始"))
        Dim F_end As Double = CDbl(DS1.DTVarious(0)("入力波考慮範囲f_終了"))
        Dim F_start_次数幅 As Double = CDbl(DS1.DTVarious(0)("入力波考慮範囲f_開始遷移帯幅"))
        Dim F_end_次数幅 As Double = CDbl(DS1.DTVarious(0)("入力波考慮範囲f_終了遷移帯幅"))

        ' The pass band widens by each transition width, e.g. a start of 0.1 Hz with a 0.05 Hz
        ' width gives flim 0.05 Hz.
        Dim flim As Double = F_start - F_start_次数幅
        Dim f1 As Double = F_start
        Dim f2 As Double = F_end
        Dim flim2 As Double = F_end + F_end_次数幅
        Dim k1 As Integer
        Dim k2 As Integer
        Dim k3 As Integer
        Dim k4 As Integer
        ' Fills k1 to k4 as the frequency indices of the band edges. k1 to k4 then bound every
        ' spectrum conversion below, and k4 sets the size of the work arrays.
        Call Mod_func.バンドパスフィルターk設定(NN, dFMax, f1, f2, F_start_次数幅, F_end_次数幅, k1, k2, k3, k4)
        Dim arr_0_kEnd(k4) As Double
        Dim ary_0_kEnd(k4) As System.Numerics.Complex

        If DirectionSetting = 1 Then

            Dim i収束 As Integer = 1
            If rmax.Length > 1 AndAlso rmax(1) IsNot Nothing AndAlso rmaxID(1) IsNot Nothing Then
                For i As Integer = 0 To LAY_N - 1 - 1
                    Dim γmax_temp As Double = rmax(i収束)(i)
                    ' Moduli and damping are looked up at alpha_(i) times the peak strain, while
                    ' the stored γmax stays the unscaled peak.
                    Dim c算定用ひずみ As Double = alpha_(i) * γmax_temp
                    Dim G_γmax時 As Double = 0
                    Dim h_γmax時 As Double = 0
                    Call EVRATIX.Mod_GhFromeStrain.G_h計算(c算定用ひずみ, MAT_TYPE(i), LAY_LinearN(i), LAY_Gmax(i), LAY_Gamma_Table(i), LAY_G_Gmax_Table(i), LAY_h_Table(i), LAY_SigmaVp(i), MAT_Parameter(i), G_γmax時, h_γmax時)

                    Dim DTR As DataRow = DT_解析結果_ピーク値.Rows(i)
                    DTR("γmax") = γmax_temp
                    DTR("G_γmax時") = G_γmax時
                    ' Damping is stored as a percentage, e.g. 0.05 becomes 5.
                    DTR("h_γmax時") = h_γmax時 * 100
                    DTR("γmax時刻") = (rmaxID(i収束)(i) + 1) * dT

                    ' In this mode τ is G times the unscaled peak strain, and its time is taken as
                    ' the strain peak's time.
                    If せん断応力の算出方法 = "せん断弾性係数" Then
                        DTR("τ") = G_γmax時 * γmax_temp
                        DTR("τ時刻") = (rmaxID(i収束)(i) + 1) * dT
                    Else
                        ' In the other mode, the shear stress spectrum is built from the layer's
                        ' transfer functions and its thickness, and its peak is found in the time
                        ' domain.
                        Dim cτ() As System.Numerics.Complex = Mod_02ReponseAnalysis.せん断τ算定_増幅比(cE(i収束)(i), cF(i収束)(i), cK(i収束)(i), cG(i収束)(i), c入力波Cd_EF_基準層(i収束), LAY_Hi(i), k1, k4)

                        'ピーク検出はk4+1の配列で
                        Dim arr_strsstime() = Mod_ConvertUx_FtoT.Convert_cCxtoXx("同じ", cτ, k1, k4, NN, ary_0_kEnd, arr_0_kEnd, arr_0_kEnd)

                        'せん断応力算定
                        Dim dMax As Double = 0, lMax As Integer = 0, dMin As Double = 0, lMin As Integer = 0
                        Call Mod_func.MaxSearch(arr_strsstime, dMax, lMax, 0, 0, dMin, lMin)
                        DTR("τ") = dMax
                        DTR("τ時刻") = (lMax + 1) * dT
                    End If
                Next
            End If
        Else
            For i As Integer = 0 To LAY_N - 1 - 1

                Dim γmax_temp As Double
                ' Multi-direction results take γmax from the combined strain rmax(3); without it,
                ' γmax is 0.
                If rmax.Length > 3 AndAlso rmax(3) IsNot Nothing Then
                    γmax_temp = rmax(3)(i)
                Else
                    ' 今回はnothingは0を入れるとする
                    γmax_temp = 0
                End If

                Dim c算定用ひずみ As Double = alpha_(i) * γmax_temp
                Dim G_γmax時 As Double = 0
                Dim h_γmax時 As Double = 0

                Call EVRATIX.Mod_GhFromeStrain.G_h計算(c算定用ひずみ, MAT_TYPE(i), LAY_LinearN(i), LAY_Gmax(i), LAY_Gamma_Table(i), LAY_G_Gmax_Table(i), LAY_h_Table(i), LAY_SigmaVp(i), MAT_Parameter(i), G_γmax時, h_γmax時)

                Dim DTR As DataRow = DT_解析結果_ピーク値.Rows(i)
                DTR("γmax") = γmax_temp
                DTR("G_γmax時") = G_γmax時
                DTR("h_γmax時") = h_γmax時 * 100
                ' Peak times come from each direction's own strain index, since rmaxID(3) is set
                ' only by the resultant-history average.
                DTR("γmax時刻") = (rmaxID(1)(i) + 1) * dT
                DTR("γmax時刻2") = (rmaxID(2)(i) + 1) * dT

                If せん断応力の算出方法 = "せん断弾性係数" Then
                    ' One modulus, taken at the combined strain, is applied to each direction's
                    ' own peak strain.
                    DTR("τ") = G_γmax時 * rmax(1)(i)
                    DTR("τ2") = G_γmax時 * rmax(2)(i)
                    DTR("τ時刻") = (rmaxID(1)(i) + 1) * dT
                    DTR("τ時刻2") = (rmaxID(2)(i) + 1) * dT
                Else
                    Dim cτ() As System.Numerics.Complex
                    For L As Integer = 1 To DirectionSetting
                        cτ = Mod_02ReponseAnalysis.せん断τ算定_増幅比(cE(L)(i), cF(L)(i), cK(L)(i), cG(L)(i), c入力波Cd_EF_基準層(L), LAY_Hi(i), k1, k4)
                        'ピーク検出はk4+1の配列で
                        Dim arr_strsstime() = Mod_ConvertUx_FtoT.Convert_cCxtoXx("同じ", cτ, k1, k4, NN, ary_0_kEnd, arr_0_kEnd, arr_0_kEnd)

                        'せん断応力算定
                        Dim dMax As Double = 0, lMax As Integer = 0, dMin As Double = 0, lMin As Integer = 0
                        Call Mod_func.MaxSearch(arr_strsstime, dMax, lMax, 0, 0, dMin, lMin)
                        ' Direction 1 fills τ; any other direction writes τ2.
                        If L = 1 Then
                            DTR("τ") = dMax
                            DTR("τ時刻") = (lMax + 1) * dT
                        Else
                            DTR("τ2") = dMax
                            DTR("τ時刻2") = (lMax + 1) * dT
                        End If
                    Next
                End If
            Next
        End If

        '相対変位計算
        Dim carr_xt_R(DirectionSetting)()() As Double
        Dim carr_xt_Rv(DirectionSetting)()() As Double
        Dim carr_xt_Rx(DirectionSetting)()() As Double

        ' Each of these holds a time history per direction and layer.
        For i収束 As Integer = 1 To DirectionSetting
            ReDim carr_xt_R(i収束)(LAY_N - 1)
            ReDim carr_xt_Rv(i収束)(LAY_N - 1)
            ReDim carr_xt_Rx(i収束)(LAY_N - 1)
        Next

        For ii As Integer = 1 To DirectionSetting
            For i As Integer = 0 To LAY_N - 1

                'フィルター処理
                Dim cCaf() As System.Numerics.Complex = cCa(ii)(i)
                ' Builds layer i's spectrum relative to the last layer, so the last layer's
                ' relative motion is taken against itself.
                Dim cCa_Rf() As System.Numerics.Complex = Mod_WaveConvert.相対値(cCa(ii)(i), cCa(ii)(LAY_N - 1), k1, k4)

                ' Both the absolute and the relative spectra are band-limited with the same edges
                ' before any integration.
                cCaf = Mod_func.バンドパスフィルターComplex(cCaf, DeltaF, flim, f1, f2, flim2, k1, k2, k3, k4)
                cCa_Rf = Mod_func.バンドパスフィルターComplex(cCa_Rf, DeltaF, flim, f1, f2, flim2, k1, k2, k3, k4)

                '加速度　ピーク
                Dim c_Cao() As System.Numerics.Complex = Mod_WaveConvert.後半反転共役(cCaf, NN, k1, k4)
                ' The one-sided spectrum is mirrored with conjugates before the inverse transform,
                ' and only the real parts are kept.
                Dim c_Xt = Mod_WaveConvert.CtoX(c_Cao)
                carr_xt_R(ii)(i) = Mod_func.GetComplexRealParts(c_Xt)

                Dim cCaR_v() As System.Numerics.Complex
                ' AbsoluteSW 0 integrates the absolute acceleration for velocity; any other value
                ' uses the relative one. Displacement always uses the relative spectrum.
                If AbsoluteSW = 0 Then
                    cCaR_v = Mod_WaveConvert.積分_周波数領域iω_1階(cCaf, _iω, k1, k4)
                Else
                    cCaR_v = Mod_WaveConvert.積分_周波数領域iω_1階(cCa_Rf, _iω, k1, k4)
                End If
                ' Trims the integrated spectrum to the one-sided length and copies the
                ' zero-frequency entry into the last slot before mirroring.
                Array.Resize(cCaR_v, i_2)
                cCaR_v(i_2 - 1) = cCaR_v(0)
                c_Cao = Mod_WaveConvert.後半反転共役(cCaR_v, NN, k1, k4)
                Dim c_XtV = Mod_WaveConvert.CtoX(c_Cao)
                carr_xt_Rv(ii)(i) = Mod_func.GetComplexRealParts(c_XtV)

                Dim cCaR_d() As System.Numerics.Complex = Mod_WaveConvert.積分_周波数領域iω_2階(cCa_Rf, _negω2, k1, k4)
                Array.Resize(cCaR_d, i_2)
                cCaR_d(i_2 - 1) = cCaR_d(0)

                c_Cao = Mod_WaveConvert.後半反転共役(cCaR_d, NN, k1, k4)
                Dim c_XtD = Mod_WaveConvert.CtoX(c_Cao)
                carr_xt_Rx(ii)(i) = Mod_func.GetComplexRealParts(c_XtD)

                Dim 加速度 As Double = 0
                Dim 速度 As Double = 0
                Dim 変位 As Double = 0

                Dim 加速度時刻 As Integer = 0
                Dim 速度時刻 As Integer = 0
                Dim 変位時刻 As Integer = 0

                ' The same peak search is used for all three histories; the returned index becomes
                ' the peak time.
                Call Mod_func.MaxSearch(carr_xt_R(ii)(i), 加速度, 加速度時刻, 0, 0, 0, 0)
                Call Mod_func.MaxSearch(carr_xt_Rv(ii)(i), 速度, 速度時刻, 0, 0, 0, 0)
                Call Mod_func.MaxSearch(carr_xt_Rx(ii)(i), 変位, 変位時刻, 0, 0, 0, 0)

                ' Only directions 1 and 2 have columns, so any other direction is computed but not
                ' stored.
                Select Case ii
                    Case 1
                        Dim DTR As DataRow = DT_解析結果_ピーク値.Rows(i)
                        DTR("加速度") = 加速度
                        DTR("速度") = 速度
                        DTR("変位") = 変位
                        DTR("加速度時刻") = (加速度時刻 + 1) * dT
                        DTR("速度時刻") = (速度時刻 + 1) * dT
                        DTR("変位時刻") = (変位時刻 + 1) * dT
                    Case 2
                        Dim DTR As DataRow = DT_解析結果_ピーク値.Rows(i)
                        DTR("加速度2") = 加速度
                        DTR("速度2") = 速度
                        DTR("変位2") = 変位
                        DTR("加速度時刻2") = (加速度時刻 + 1) * dT
                        DTR("速度時刻2") = (速度時刻 + 1) * dT
                        DTR("変位時刻2") = (変位時刻 + 1) * dT
                End Select

            Next
        Next
    End Sub
#Region "常時微動解析"
    ''' <summary>
    ''' Applies a new analysis method only when it differs from the stored one, then clears first
    ''' and second results, which no longer match.
    ''' </summary>
    Private Sub CB解析手法_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB解析手法.SelectedIndexChanged

        ' IsInitializing stops changes made while the form loads, or while this handler runs, from
        ' triggering another update.
        If IsInitializing = False AndAlso Me.CB解析手法.SelectedIndex <> -1 _
                    AndAlso Me.DS1 IsNot Nothing AndAlso Me.DS1.DTVarious IsNot Nothing AndAlso Me.DS1.DTVarious.Rows.Count <> 0 Then
            Dim 現在の解析手法 As String = ""
            Dim VariousR As DataRow = Me.DS1.DTVarious.Rows(0)
            If VariousR("解析手法") IsNot DBNull.Value Then 現在の解析手法 = VariousR("解析手法").ToString
            Dim 新しい解析手法 As String = Me.CB解析手法.Text.Trim()
            If 現在の解析手法 <> 新しい解析手法 AndAlso Not String.IsNullOrEmpty(新しい解析手法) Then
                Try
                    ' Set before the row is edited, so handlers fired by the setting and result
                    ' updates see an update already in progress; Finally always resets it.
                    IsInitializing = True
                    VariousR("解析手法") = 新しい解析手法
                    自動設定_f依存べき()
                    Mod_初期化.計算結果消去_一次結果()
                    Mod_初期化.計算結果消去_二次結果()
                    ボタンONOFF()
                Catch ex As Exception
                    ' Any failure is only reported; the method already written to VariousR stays
                    ' in place.
                    MessageBox.Show("解析手法の変更に伴う設定の更新中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    IsInitializing = False
                End Try
            End If
        End If

    End Sub

#End Region


    ''' <summary>
    ''' Binds the input-wave chart to the Time and 加速度 columns, or clears it when no wave data
    ''' exist; the wave information is refreshed in every case.
    ''' </summary>
    Private Sub グラフ描画_入力波()

        If DS1 IsNot Nothing AndAlso Me.DS1.DT使用入力波 IsNot Nothing AndAlso Me.DS1.DT使用入力波.Rows.Count > 0 Then
            Try
                ' Layout is suspended during binding and resumed in Finally, even when binding
                ' fails and the chart is cleared.
                Me.Chart入力波.SuspendLayout()
                With Chart入力波
                    .ChartAreas(0).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
                    .Series(0).XValueMember = "Time"
                    .Series(0).YValueMembers = "加速度"
                    .DataSource = Me.DS1.DT使用入力波
                    .DataBind()
                End With
            Catch ex As Exception
                ClearInputWaveChart()
            Finally
                Me.Chart入力波.ResumeLayout(True)
            End Try
        Else
            ClearInputWaveChart()
        End If

        入力波情報更新()

    End Sub

    ''' <summary>
    ''' Removes the border and the data source, then rebinds so the old points disappear.
    ''' </summary>
    Private Sub ClearInputWaveChart()
        If Chart入力波 IsNot Nothing AndAlso Chart入力波.ChartAreas.Count > 0 Then
            Chart入力波.ChartAreas(0).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
            Chart入力波.DataSource = Nothing
            Try
                ' A failed rebind is ignored, so clearing never throws from within the
                ' chart-drawing error path.
                Chart入力波.DataBind()
            Catch
            End Try
        End If
    End Sub

End Class
