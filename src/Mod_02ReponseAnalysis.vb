''' <summary>
''' Runs one pass of a frequency-domain equivalent-linear analysis of layered ground.
''' GroundRespAnalysis first finds the strain-compatible modulus Go and damping ho for layers
''' 0..LAY_N-2, using one of seven effective-strain rules chosen by γeGhタイプ; the last layer gets
''' Gmax and its own damping. Each layer's damping is then adjusted by 散乱等計算 and turned into complex
''' stiffness and complex wavenumber. EF計算 chains the layers into amplitude pairs cE and cF, and the
''' input spectrum, normalized at the reference layer, scales each layer's mid-depth strain into
''' cCγ. The rules that read cCγ or rmax depend on values from a previous pass, and cCγ is
''' overwritten for the next one. Per-frequency arrays are indexed 0..kEnd and computed only over
''' kStart..kEnd, never below index 1; a one-entry array stands for a value that is constant over
''' frequency.
''' </summary>
Module Mod_02ReponseAnalysis

    Public 層数 As Integer
    '------------------------------------------------------------------------------------------------------------------
    ' 初期化スレッドからバックグランドスレッドへの手渡し用変数
    '------------------------------------------------------------------------------------------------------------------
    '_02 応答解析 関係の変数
    Public Sub GroundRespAnalysis(ByVal DS1 As DS1, ByVal γeGhタイプ As Integer _
            , ByVal 複素剛性タイプ As Integer _
            , ByVal NN As Integer _
            , ByVal kStart As Integer _
            , ByVal kEnd As Integer _
            , ByVal LAY_N As Integer _
            , ByVal 基準層No As Integer _
            , ByVal WAV_Type As Integer _
            , ByVal dT As Double _
            , ByVal ω() As Double _
            , ByVal f() As Double _
            , ByVal 材タイプ() As Integer _
            , ByVal 表データ数() As Integer _
            , ByVal α() As Double _
            , ByVal 表γ()() As Double _
            , ByVal 表G_Gmax()() As Double _
            , ByVal 表h()() As Double _
            , ByVal 材Parameter()() As Double _
            , ByVal 散乱減衰タイプ() As Integer _
            , ByVal 散乱減衰Parameter()() As Double _
            , ByVal Hi() As Double _
            , ByVal Gmax() As Double _
            , ByVal ρ() As Double _
            , ByVal rmax() As Double _
            , ByVal hXw() As Double _
            , ByVal h_w() As Double _
            , ByVal hmin() As Double _
            , ByVal σvp() As Double _
            , ByVal c入力波Cd() As Numerics.Complex _
            , ByRef cE()() As Numerics.Complex _
            , ByRef cF()() As Numerics.Complex _
            , ByRef cK()() As Numerics.Complex _
            , ByRef cG()() As Numerics.Complex _
            , ByRef c入力波Cd_EF_基準層() As Numerics.Complex _
            , ByRef cCγ()() As Numerics.Complex)

        Dim cI As New Numerics.Complex(0, 1)

        '複素波数などはすべてLAY_Nを基準として考えるため!!!
        Dim Go(LAY_N - 1)() As Double
        ' Go and ho hold one inner array per layer. Each inner array has either one entry
        ' (constant over frequency) or kEnd+1 entries indexed by frequency step, and later steps
        ' test the length to tell the two apart.
        Dim ho(LAY_N - 1)() As Double

        Dim DT詳細設定_有効ひずみ算定設定 As DataTable = DS1.DT詳細設定_有効ひずみ算定設定
        Dim DTVarious As DataTable = DS1.DTVarious
        Dim DTSetting As DataTable = DS1.DTSetting

        '
        Select Case γeGhタイプ
            Case 1
                Dim SHAKE_α = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "SHAKE_α", 0, 0.65)
                ' The SHAKE rule runs sequentially and gives each layer one scalar Go and ho from
                ' α·|rmax|.
                For IX = 0 To LAY_N - 2
                    G_h_from_γe_SHAKE(SHAKE_α,
                        rmax(IX), 材タイプ(IX), 表データ数(IX), Gmax(IX), 表γ(IX), 表G_Gmax(IX), 表h(IX), σvp(IX), 材Parameter(IX),
                            Go(IX), ho(IX))
                Next IX
            Case 2
                Dim DYNEQ_fe = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_fe", 0, 6.0)
                Dim DYNEQ_べき = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_べき", 0, 2.0)
                Dim DYNEQ_対数設定 = GetSafeDTtoString(DT詳細設定_有効ひずみ算定設定, "DYNEQ_対数設定", 0, "直接γ実f対数")
                Dim DYNEQ_γeo設定 = GetSafeDTtoString(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeo設定", 0, "0")
                Dim DYNEQ_γeo直接指定 = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeo直接指定", 0, 0.0)
                Dim DYNEQ_γeo倍率指定 = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeo倍率指定", 0, 0.0)
                Dim DYNEQ_γeoべき = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeoべき", 0, 0.0)
                Dim WAV_DataN = GetSafeDTtoInt(DTVarious, "入力波STEP数_考慮範囲", 0, 0)
                ' cCγ is a ByRef parameter, which a Visual Basic lambda cannot capture, so it is
                ' copied to the local cCγs first. The copy refers to the same outer array, so each
                ' layer reads the strain spectrum left by the previous pass.
                Dim cCγs = cCγ

                ' Partitioner.Create(0, LAY_N - 1) splits the half-open range into chunks that
                ' cover 0..LAY_N-2, so the last layer is left out. Item2 of each chunk is
                ' exclusive, hence the -1 in the inner loop, and each worker writes only the Go
                ' and ho slots of its own IX values.
                Parallel.ForEach(
                    Collections.Concurrent.Partitioner.Create(0, LAY_N - 1),
                    Sub(range)
                        For IX = range.Item1 To range.Item2 - 1
                            G_h_from_γe_DYNEQ(NN, kStart, kEnd, WAV_DataN, cCγs(IX), f, dT,
                                hmin(IX), 材タイプ(IX), 表データ数(IX), Gmax(IX), 表γ(IX), 表G_Gmax(IX), 表h(IX), σvp(IX), 材Parameter(IX),
                                    DYNEQ_対数設定, DYNEQ_γeo設定, DYNEQ_γeo直接指定, DYNEQ_γeo倍率指定, DYNEQ_fe, DYNEQ_べき, DYNEQ_γeoべき,
                                        Go(IX), ho(IX))
                        Next IX
                    End Sub)
            ' FDEL takes its smoothing band width and exponent from its own settings, and the
            ' strain spectrum comes from cCγ of the previous pass.
            Case 3
                Dim FDEL_α = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "FDEL_α", 0, 0.65)
                Dim FDEL_べきa = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "FDEL_べき", 0, 1.0)
                Dim FDEL_バンド幅 = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "FDEL_バンド幅", 0, 40.0)
                Dim cCγs = cCγ
                Parallel.ForEach(
                    Collections.Concurrent.Partitioner.Create(0, LAY_N - 1),
                    Sub(range)
                        For IX = range.Item1 To range.Item2 - 1
                            G_h_from_γe_FDEL(kStart, kEnd, FDEL_α,
                                rmax(IX), cCγs(IX), FDEL_バンド幅, hmin(IX), 材タイプ(IX), 表データ数(IX), Gmax(IX), 表γ(IX), 表G_Gmax(IX), 表h(IX), σvp(IX), 材Parameter(IX), FDEL_べきa,
                                    Go(IX), ho(IX))
                        Next IX
                    End Sub)
            ' The 佐藤 rule reuses the SHAKE_α setting and reads the frequency exponent of damping
            ' from 佐藤_hのf依存べき, passing -0.7 as the fallback.
            Case 4
                Dim 佐藤_α = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "SHAKE_α", 0, 0.65)
                Dim 佐藤_べきa = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "佐藤_hのf依存べき", 0, -0.7)
                Parallel.ForEach(
                    Collections.Concurrent.Partitioner.Create(0, LAY_N - 1),
                    Sub(range)
                        For IX = range.Item1 To range.Item2 - 1
                            G_h_from_γe_佐藤(kStart, kEnd, 佐藤_α,
                                rmax(IX), f, 材タイプ(IX), 表データ数(IX), Gmax(IX), 表γ(IX), 表G_Gmax(IX), 表h(IX), σvp(IX), 材Parameter(IX), 佐藤_べきa,
                                    Go(IX), ho(IX))
                        Next IX
                    End Sub)
            ' Rule 11 pairs a SHAKE scalar modulus with FDEL-style per-frequency damping and
            ' reuses the SHAKE_α, FDEL_べき and FDEL_バンド幅 keys.
            Case 11
                Dim GSHAKEhFDEL_α = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "SHAKE_α", 0, 0.65)
                Dim GSHAKEhFDEL_べきa = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "FDEL_べき", 0, 1.0)
                Dim GSHAKEhFDEL_バンド幅 = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "FDEL_バンド幅", 0, 40.0)
                Dim cCγs = cCγ
                Parallel.ForEach(
                    Collections.Concurrent.Partitioner.Create(0, LAY_N - 1),
                    Sub(range)
                        For IX = range.Item1 To range.Item2 - 1
                            G_h_from_γe_GSHAKEhFDEL(NN, kStart, kEnd, GSHAKEhFDEL_α,
                                rmax(IX), cCγs(IX), dT, GSHAKEhFDEL_バンド幅, hmin(IX), 材タイプ(IX), 表データ数(IX), Gmax(IX), 表γ(IX), 表G_Gmax(IX), 表h(IX), σvp(IX), 材Parameter(IX), GSHAKEhFDEL_べきa,
                                    Go(IX), ho(IX))
                        Next IX
                    End Sub)
            ' Rule 12 pairs a SHAKE scalar modulus with damping scaled by frequency and by the
            ' smoothed strain peak. Its smoothing width is read from DTSetting, not from the
            ' effective-strain settings table.
            Case 12
                Dim GSHAKEh富_α = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "SHAKE_α", 0, 0.65)
                Dim GSHAKEh富_べきa = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "佐藤_hのf依存べき", 0, -0.7)
                Dim 平滑化周波数 = GetSafeDTtoDouble(DTSetting, "平滑化周波数", 0, 1.0)
                Dim cCγs = cCγ
                Parallel.ForEach(
                    Collections.Concurrent.Partitioner.Create(0, LAY_N - 1),
                    Sub(range)
                        For IX = range.Item1 To range.Item2 - 1
                            G_h_from_γe_GSHAKEh末富(NN, kStart, kEnd, GSHAKEh富_α,
                                rmax(IX), cCγs(IX), dT, f, 平滑化周波数, 材タイプ(IX), 表データ数(IX), Gmax(IX), 表γ(IX), 表G_Gmax(IX), 表h(IX), σvp(IX), 材Parameter(IX), GSHAKEh富_べきa,
                                    Go(IX), ho(IX))
                        Next IX
                    End Sub)
            ' Rule 13 pairs a SHAKE scalar modulus with DYNEQ per-frequency damping, reading every
            ' DYNEQ setting under the same keys as rule 2.
            Case 13
                Dim GSHAKEh表中_α = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "SHAKE_α", 0, 0.65)
                Dim GSHAKEh表中_fe = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_fe", 0, 6.0)
                Dim GSHAKEh表中_べきm = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_べき", 0, 2.0)
                Dim GSHAKEh表中_対数設定 = GetSafeDTtoString(DT詳細設定_有効ひずみ算定設定, "DYNEQ_対数設定", 0, "直接γ実f対数")
                Dim GSHAKEh表中_γeo設定 = GetSafeDTtoString(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeo設定", 0, "0")
                Dim GSHAKEh表中_γeo直接指定 = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeo直接指定", 0, 0.0)
                Dim GSHAKEh表中_γeo倍率指定 = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeo倍率指定", 0, 0.0)
                Dim GSHAKEh表中_γeoべき = GetSafeDTtoDouble(DT詳細設定_有効ひずみ算定設定, "DYNEQ_γeoべき", 0, 0.0)
                Dim GSHAKEh表中_WAV_DataN = GetSafeDTtoInt(DTVarious, "入力波STEP数_考慮範囲", 0, 0)
                Dim cCγs = cCγ
                Parallel.ForEach(
                    Collections.Concurrent.Partitioner.Create(0, LAY_N - 1),
                        Sub(range)
                            For IX = range.Item1 To range.Item2 - 1
                                G_h_from_γe_GSHAKEhDYNEQ(GSHAKEh表中_α,
                                    rmax(IX), NN, kStart, kEnd, GSHAKEh表中_WAV_DataN, cCγs(IX), f, dT, hmin(IX),
                                    材タイプ(IX), 表データ数(IX), Gmax(IX), 表γ(IX), 表G_Gmax(IX), 表h(IX), σvp(IX), 材Parameter(IX),
                                    GSHAKEh表中_対数設定, GSHAKEh表中_γeo設定, GSHAKEh表中_γeo直接指定, GSHAKEh表中_γeo倍率指定,
                                        GSHAKEh表中_fe, GSHAKEh表中_べきm, GSHAKEh表中_γeoべき,
                                            Go(IX), ho(IX))
                            Next IX
                        End Sub)
        End Select

        ' 最下層の Go()、ho() 設定
        If Go(0) IsNot Nothing AndAlso Go(0).Length = 1 Then
            ' The last layer copies the shape of layer 0's Go: one entry when layer 0 is constant
            ' over frequency, otherwise kEnd+1 entries with only kStart..kEnd set. In both cases
            ' the value is Gmax, so this layer's modulus is never reduced by strain.
            ReDim Go(LAY_N - 1)(0)
            Go(LAY_N - 1)(0) = Gmax(LAY_N - 1)
        Else
            ReDim Go(LAY_N - 1)(kEnd)
            For kk = kStart To kEnd
                Go(LAY_N - 1)(kk) = Gmax(LAY_N - 1)
            Next
        End If

        Dim G最大Go As Double
        Dim hMaxho As Double
        ' Whatever γeGhタイプ is, the last layer's damping comes from the SHAKE-style strain
        ' α(LAY_N-1)·|rmax(LAY_N-1)|. The modulus returned in G最大Go is not used, because Go was
        ' already set to Gmax.
        Mod_GhFromeStrain.G_h計算(α(LAY_N - 1) * Math.Abs(rmax(LAY_N - 1)), 材タイプ(LAY_N - 1), 表データ数(LAY_N - 1), Gmax(LAY_N - 1), 表γ(LAY_N - 1), 表G_Gmax(LAY_N - 1), 表h(LAY_N - 1), σvp(LAY_N - 1), 材Parameter(LAY_N - 1), G最大Go, hMaxho)

        ' ho follows layer 0's ho shape, which can differ from the shape of Go: rules 4, 11, 12
        ' and 13 give a scalar Go but a per-frequency ho.
        If ho(0) IsNot Nothing AndAlso ho(0).Length = 1 Then
            ReDim ho(LAY_N - 1)(0)
            ho(LAY_N - 1)(0) = hMaxho
        Else
            ReDim ho(LAY_N - 1)(kEnd)
            For kk = kStart To kEnd
                ho(LAY_N - 1)(kk) = hMaxho
            Next
        End If

        '2. ho 散乱、履歴考慮
        '3. 複素剛性 Ｇ *計算
        '4. 複素波数  K *計算
        Dim cGs(LAY_N - 1)() As Numerics.Complex
        Dim cKs(LAY_N - 1)() As Numerics.Complex
        ' Every layer, including the last, goes through damping adjustment, complex stiffness and
        ' complex wavenumber in that order, since each step consumes the result of the one before.
        ' Results go into locals first because the ByRef cG and cK cannot be used inside the
        ' lambda.
        Parallel.ForEach(
            Collections.Concurrent.Partitioner.Create(0, LAY_N),
            Sub(range)
                For IX = range.Item1 To range.Item2 - 1
                    ' ho(IX) is replaced by the adjusted array, which grows from one entry to
                    ' kEnd+1 entries when scattering or frequency terms are present.
                    ho(IX) = 散乱等計算(ho(IX), ω, hXw(IX), h_w(IX), 散乱減衰タイプ(IX), 散乱減衰Parameter(IX), kStart, kEnd)
                    cGs(IX) = 複素剛性G計算(複素剛性タイプ, Go(IX), ho(IX))
                    cKs(IX) = 複素波数K計算(cGs(IX), ω, ρ(IX), kStart, kEnd)
                Next IX
            End Sub)
        ' The finished per-layer arrays are handed back through the ByRef outputs before EF計算
        ' reads them.
        cG = cGs
        cK = cKs

        '5. EF計算 配列配列で
        Call EF計算(Hi, cK, cG, kStart, kEnd, cE, cF)

        '6. 入力波C_EF
        c入力波Cd_EF_基準層 = 入力波C_EF計算(WAV_Type, c入力波Cd, cE(基準層No - 1), cF(基準層No - 1), kStart, kEnd)

        '7. 総ひずみ
        For 階 = 0 To LAY_N - 2
            ' The reference layer above is picked with 基準層No - 1, so 基準層No counts from 1. Here
            ' each layer from 0 to LAY_N-2 gets its mid-depth strain times the normalized input,
            ' overwriting cCγ for the next pass; the last layer's entry is left as it was.
            cCγ(階) = ひずみ算定_増幅比(cE(階), cF(階), cK(階), c入力波Cd_EF_基準層, Hi(階), kStart, kEnd)
        Next 階

    End Sub

    ''' <summary>
    ''' Gives a frequency-independent modulus and damping from the single effective strain α·|rmax|.
    ''' For example, α = 0.65 and rmax = -0.002 give 0.0013, which G_h計算 turns into one value each
    ''' from the layer's curves; both outputs are one-entry arrays.
    ''' </summary>
    Private Sub G_h_from_γe_SHAKE(ByVal α As Double, ByVal rmax As Double _
            , ByVal 材タイプ As Integer, ByVal 表データ数 As Integer, ByVal Gmax As Double, ByVal 表γ() As Double, ByVal 表G_Gmax() As Double, ByVal 表h() As Double, ByVal σvp As Double _
            , ByVal 材Parameter() As Double _
            , ByRef Go() As Double, ByRef ho() As Double)

        ReDim Go(0)
        ReDim ho(0)
        Mod_GhFromeStrain.G_h計算(α * Math.Abs(rmax), 材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, Go(0), ho(0))

    End Sub

    ''' <summary>
    ''' Builds per-frequency Go and ho from a strain level that falls with frequency. ゼロクロス最大値
    ''' yields the peak γmax and a frequency fp, and DYNEQ_γe maps each frequency to an effective
    ''' strain between 0 and γmax, which G_h計算 converts to modulus and damping. Damping is floored
    ''' at LAY_hmin; both outputs have kEnd+1 entries, of which only kStart..kEnd are set.
    ''' </summary>
    Private Sub G_h_from_γe_DYNEQ(ByVal NN As Integer _
            , ByVal kStart As Integer, ByVal kEnd As Integer _
            , ByVal WAV_DataN As Integer, ByVal cfγ() As Numerics.Complex _
            , ByVal f() As Double _
            , ByVal dT As Double _
            , ByVal LAY_hmin As Double _
            , ByVal 材タイプ As Integer, ByVal 表データ数 As Integer, ByVal Gmax As Double, ByVal 表γ() As Double _
            , ByVal 表G_Gmax() As Double, ByVal 表h() As Double, ByVal σvp As Double _
            , ByVal 材Parameter() As Double _
            , ByVal 最小二乗対数SW As String _
            , ByVal γeo設定 As String, ByVal γeo直接指定 As Double, ByVal γeo倍率指定 As Double _
            , ByVal fe As Double, ByVal べきm As Double, ByVal γeoべき As Double _
            , ByRef Go() As Double, ByRef ho() As Double _
            )

        ReDim Go(kEnd), ho(kEnd)

        Dim γmax = 0.0, fp = 0.0
        ' This layer's strain spectrum from the previous pass is converted to a time series, so
        ' γmax and fp change from pass to pass.
        Dim 入力波Xx() = Mod_ConvertUx_FtoT.Convert_cCxtoXx("ひずみ", cfγ, kStart, kEnd, NN)
        Mod_LeastSquaresCoefficient.ゼロクロス最大値(入力波Xx, WAV_DataN, dT, γmax, fp)

        Dim 最小二乗AMPa As Double = 0.0
        Dim γeo As Double
        ' γeo is the strain the direct log curve reaches at fe: zero, a fixed value, or a multiple
        ' of γmax. Any other setting string counts as zero.
        Select Case γeo設定
            Case "0" : γeo = 0
            Case "直接指定" : γeo = γeo直接指定
            Case "γmax倍率" : γeo = γeo倍率指定 * γmax
            Case Else : γeo = 0
        End Select

        ' The least-squares coefficient is fitted only for the two least-squares modes; the direct
        ' modes keep 0 and never read it.
        If 最小二乗対数SW = "最小二乗γ対数f対数" OrElse 最小二乗対数SW = "最小二乗γ実f対数" Then
            最小二乗AMPa = Fnc_最小二乗a(入力波Xx, γmax, fp, WAV_DataN, べきm, dT, 最小二乗対数SW)
        End If

        ' The log terms are computed once for all frequencies. A log-width between fe and fp below
        ' 1e-12 is replaced by 1e-12, so the normalized position does not divide by zero when fe
        ' equals fp.
        Dim Logfp = Math.Log10(fp), Logfe = Math.Log10(fe), Logγmax = Math.Log10(γmax), Logfe_Logfp = Logfe - Logfp
        If Math.Abs(Logfe_Logfp) < 1E-12 Then Logfe_Logfp = 1E-12

        ' Frequencies past the end of f reuse its last entry, so f may be shorter than kEnd+1.
        Dim DYNEQ_fMax As Integer = f.GetUpperBound(0)

        For kk = kStart To kEnd
            Mod_GhFromeStrain.G_h計算( _
                DYNEQ_γe(f(Math.Min(kk, DYNEQ_fMax)), _
                          最小二乗対数SW, γeo, fe, べきm, γeoべき, γmax, fp, Logfp, Logfe, Logγmax, Logfe_Logfp, 最小二乗AMPa), _
                材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, Go(kk), ho(kk))
            ' The floor is applied after G_h計算, so the stored damping may exceed the curve value
            ' while the modulus stays as computed.
            If ho(kk) < LAY_hmin Then ho(kk) = LAY_hmin
        Next

    End Sub

    '-----------------------------------------------------------
    Private Function DYNEQ_γe( _
                     ByVal f As Double, _
                     ByVal 最小二乗対数SW As String, _
                     ByVal γeo As Double, ByVal fe As Double, ByVal べきm As Double, ByVal γeoべき As Double, _
                     ByVal γmax As Double, ByVal fp As Double, ByVal Logfp As Double, ByVal Logfe As Double, ByVal Logγmax As Double, ByVal Logfe_Logfp As Double, _
                     Optional ByVal 最小二乗A As Double = 1.0 _
                     ) As Double

        'IF( f <fp,`γmax`,  
        '    IF( f <=fe, 
        '        γmax *(1-（1-γeo /γmax）*((LOG10(f)-LOG10(fp))/ (LOG10(fe)-LOG10(fp)))^ べきm), 
        '        IF( γeo =0, 0, γeo * 10 ^(-γeoべき*(LOG10(f)-LOG10(fe))) ) 
        '      ) 
        '  ) 


        If f < fp Then
            ' Below the peak frequency fp, the full peak strain γmax is used in every mode.
            DYNEQ_γe = γmax
        Else
            Dim Log_f As Double = Math.Log10(f)
            Dim γe_DYNEQ As Double
            Select Case 最小二乗対数SW
                ' Direct log mode uses a = (log f - log fp)/(log fe - log fp), which runs from 0
                ' at fp to 1 at fe, and γe falls from γmax toward γeo as a^べきm. For example, fp =
                ' 1, fe = 6, べきm = 2, γeo = 0 and f = 3 give a = 0.477/0.778 = 0.613 and γe =
                ' 0.624·γmax. Above fe, γe is zero, or γeo decaying as a power of f/fe.
                Case "直接γ実f対数"
                    If f <= fe Then
                        Dim fe_fp As Double
                        fe_fp = Logfe_Logfp
                        If fe_fp = 0 Then fe_fp = 10.0 ^ -30
                        Dim a As Double = (Log_f - Logfp) / fe_fp
                        If a < 0 Then a = 0
                        If γeo = 0 Then
                            γe_DYNEQ = γmax * (1.0 - a ^ べきm)
                        Else
                            ' γeo is capped at γmax, so the curve never rises between fp and fe.
                            Dim γeoc As Double = γeo
                            If γeoc > γmax Then γeoc = γmax
                            γe_DYNEQ = γmax * (1.0 - (1.0 - γeoc / γmax) * a ^ べきm)
                        End If
                    Else
                        If γeo = 0 Then
                            γe_DYNEQ = 0
                        Else
                            γe_DYNEQ = γeo * 10 ^ (-γeoべき * (Log_f - Logfe))
                        End If
                    End If
                ' Linear-frequency mode uses a = (f - fp)/(fe - fp) and ignores γeo below fe.
                ' Above fe it holds γeo constant instead of letting it decay.
                Case "直接γ実f実"
                    If f <= fe Then
                        Dim fe_fp As Double = fe - fp
                        If fe_fp = 0 Then fe_fp = 1E-30
                        Dim a As Double = (f - fp) / fe_fp
                        If a < 0 Then a = 0
                        γe_DYNEQ = γmax * (1.0 - a ^ べきm)
                    Else
                        If γeo = 0 Then
                            γe_DYNEQ = 0
                        Else
                            γe_DYNEQ = γeo
                        End If
                    End If
                ' Log-log least-squares mode gives γe = γmax·10^(A·a^べきm) with a = log10(f/fp), so
                ' the fitted A sets how log strain changes with log frequency; fe and γeo are not
                ' used.
                Case "最小二乗γ対数f対数"
                    Dim a As Double = Log_f - Logfp
                    If a < 0 Then a = 0.0
                    γe_DYNEQ = 10.0 ^ (Logγmax + 最小二乗A * a ^ べきm)
                ' This variant adds A·a^べきm to γmax directly instead of working in log strain.
                Case "最小二乗γ実f対数"
                    Dim a As Double = Log_f - Logfp
                    If a < 0 Then a = 0.0
                    γe_DYNEQ = γmax + 最小二乗A * a ^ べきm
                ' An unrecognized mode string gives zero strain.
                Case Else
                    γe_DYNEQ = 0
            End Select
            ' The final clamp keeps every result within 0..γmax, whatever the mode or fitted
            ' coefficient.
            If γe_DYNEQ < 0.0 Then γe_DYNEQ = 0.0
            If γe_DYNEQ > γmax Then γe_DYNEQ = γmax
            DYNEQ_γe = γe_DYNEQ
        End If

    End Function


    ''' <summary>
    ''' Gives per-frequency Go and ho from a smoothed strain spectrum. Each frequency's smoothed
    ''' value is divided by the peak, and the effective strain is α·rmax·ratio^べきa; for example, α =
    ''' 0.65, rmax = 0.002, ratio 0.25 and べきa = 1 give 0.000325. Damping is floored at LAY_hmin.
    ''' </summary>
    Public Sub G_h_from_γe_FDEL(ByVal kStart As Integer, ByVal kEnd As Integer _
            , ByVal α As Double, ByVal rmax As Double, ByVal cCγ() As Numerics.Complex, ByVal SmoothBand As Double _
            , ByVal LAY_hmin As Double _
            , ByVal 材タイプ As Integer, ByVal 表データ数 As Integer, ByVal Gmax As Double, ByVal 表γ() As Double, ByVal 表G_Gmax() As Double, ByVal 表h() As Double, ByVal σvp As Double _
            , ByVal 材Parameter() As Double _
            , ByVal べきa As Double _
            , ByRef Go() As Double, ByRef ho() As Double _
            )
        ReDim Go(kEnd), ho(kEnd)
        Dim 平滑ひずみ() As Double = Mod_平滑化.Smooth(cCγ, kEnd, SmoothBand)
        Dim 平滑ひずみMax_fMax As Integer = 平滑ひずみ.GetUpperBound(0)
        Dim 平滑ひずみMax As Double = 平滑ひずみ.Max
        ' A peak at or below 1e-30 marks the spectrum as empty, and every frequency then uses zero
        ' effective strain.
        Dim 平滑ひずみがゼロ As Boolean = (平滑ひずみMax <= 0.000000000000000000000000000001)
        If 平滑ひずみがゼロ Then 平滑ひずみMax = 0.000000000000000000000000000001
        For kk = kStart To kEnd
            ' Frequencies past the end of the smoothed array reuse its last value.
            Dim 平滑ひずみkk As Double = 平滑ひずみ(Math.Min(kk, 平滑ひずみMax_fMax))
            Dim Go_kk As Double
            If 平滑ひずみがゼロ Then
                Go_kk = 0.0
            Else
                Dim a As Double = 平滑ひずみkk / 平滑ひずみMax
                ' The ratio is clamped to 0..1 before the exponent is applied.
                If a < 0 Then a = 0
                If a > 1 Then a = 1
                Go_kk = α * rmax * a ^ べきa
            End If
            Mod_GhFromeStrain.G_h計算(Go_kk, 材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, Go(kk), ho(kk))

            If ho(kk) < LAY_hmin Then ho(kk) = LAY_hmin

        Next kk
    End Sub

    ''' <summary>
    ''' Keeps the SHAKE scalar modulus from α·|rmax| but makes damping vary with frequency as
    ''' h0·f^べきa, capped at 0.7. For example, h0 = 0.1, f = 2 and べきa = -0.7 give 0.1·0.616 =
    ''' 0.0616. Go has one entry while ho has kEnd+1, and no LAY_hmin floor is applied.
    ''' </summary>
    Private Sub G_h_from_γe_佐藤(ByVal kStart As Integer, ByVal kEnd As Integer, ByVal α As Double, ByVal rmax As Double, ByVal f() As Double _
            , ByVal 材タイプ As Integer _
            , ByVal 表データ数 As Integer _
            , ByVal Gmax As Double, ByVal 表γ() As Double, ByVal 表G_Gmax() As Double, ByVal 表h() As Double, ByVal σvp As Double _
            , ByVal 材Parameter() As Double _
            , ByVal べきa As Double _
            , ByRef Go() As Double, ByRef ho() As Double _
            )

        ReDim Go(0) : ReDim ho(kEnd)
        Dim Go_kk_loop As Double
        Dim h0 As Double
        Go_kk_loop = α * Math.Abs(rmax)
        h0 = 0

        Mod_GhFromeStrain.G_h計算(Go_kk_loop, 材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, Go(0), h0)
        For kk = kStart To kEnd
            ho(kk) = h0 * f(kk) ^ べきa
            If ho(kk) > 0.7 Then ho(kk) = 0.7
        Next kk
    End Sub

    ''' <summary>
    ''' Gives a scalar modulus from the SHAKE strain α·|rmax|, with per-frequency damping from the
    ''' FDEL strain α·rmax·ratio^べきa. Here ratio is the lag-window smoothed strain at that frequency
    ''' over its peak, and the modulus from the per-frequency call is dropped into G_kk, so only ho
    ''' follows frequency.
    ''' </summary>
    Private Sub G_h_from_γe_GSHAKEhFDEL(ByVal NN As Integer, ByVal kStart As Integer, ByVal kEnd As Integer, _
            ByVal α As Double, ByVal rmax As Double, ByVal cCγ() As Numerics.Complex, ByVal dt As Double, ByVal SmoothBand As Double, _
            ByVal LAY_hmin As Double, _
            ByVal 材タイプ As Integer, ByVal 表データ数 As Integer, ByVal Gmax As Double, ByVal 表γ() As Double, ByVal 表G_Gmax() As Double, ByVal 表h() As Double, ByVal σvp As Double, _
            ByVal 材Parameter() As Double, _
            ByVal べきa As Double, _
            ByRef Go() As Double, ByRef ho() As Double)

        ReDim Go(0) : ReDim ho(kEnd)

        Dim Go_kk_loop As Double = α * Math.Abs(rmax)
        Dim h0 As Double = 0
        Mod_GhFromeStrain.G_h計算(Go_kk_loop, 材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, Go(0), h0)

        Dim 平滑化Gkk() As Double = Mod_平滑化.平滑化_ラグウインドウF(cCγ, NN, dt, SmoothBand)
        Dim 平滑ひずみMax = 平滑化Gkk.Max
        ' A peak of exactly zero is replaced by 0.0001, so the division stays finite and every
        ' ratio ends up 0 after the clamp below.
        If 平滑ひずみMax = 0 Then 平滑ひずみMax = 0.0001

        For kk = kStart To kEnd
            ' 平滑化Gkk is indexed directly by kk, so it must hold at least kEnd+1 entries.
            Dim Go_kk As Double = 平滑化Gkk(kk) / 平滑ひずみMax
            If Go_kk < 0 Then Go_kk = 0

            Dim γe_kk As Double = α * rmax * Go_kk ^ べきa
            Dim G_kk As Double = 0
            Mod_GhFromeStrain.G_h計算(γe_kk, 材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, G_kk, ho(kk))
            If ho(kk) < LAY_hmin Then ho(kk) = LAY_hmin
        Next kk
    End Sub

    ''' <summary>
    ''' Gives a scalar modulus from the SHAKE strain; damping is h0·(1 + f^べきa - P^べきa), where P is
    ''' the peak of the lag-window smoothed strain spectrum. The result is capped at 0.7 but not
    ''' floored; for example, h0 = 0.1, べきa = -0.7, f = 2 and P = 1 give 0.1·(1 + 0.616 - 1) =
    ''' 0.0616.
    ''' </summary>
    Private Sub G_h_from_γe_GSHAKEh末富(ByVal NN As Integer, ByVal kStart As Integer, ByVal kEnd As Integer, _
            ByVal α As Double, ByVal rmax As Double, ByVal cCγ() As Numerics.Complex, ByVal dt As Double, ByVal f() As Double, ByVal SmoothBand As Double, _
            ByVal 材タイプ As Integer, ByVal 表データ数 As Integer, ByVal Gmax As Double, ByVal 表γ() As Double, ByVal 表G_Gmax() As Double, ByVal 表h() As Double, ByVal σvp As Double _
            , ByVal 材Parameter() As Double _
            , ByVal べきa As Double _
            , ByRef Go() As Double, ByRef ho() As Double _
            )

        ReDim Go(0) : ReDim ho(kEnd)

        Dim Go_kk_loop As Double
        Dim h0 As Double
        Go_kk_loop = α * Math.Abs(rmax)
        h0 = 0

        Mod_GhFromeStrain.G_h計算(Go_kk_loop, 材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, Go(0), h0)

        Dim 平滑化Gkk() As Double = Mod_平滑化.平滑化_ラグウインドウF(cCγ, NN, dt, SmoothBand)
        Dim 平滑ひずみMax = 平滑化Gkk.Max

        For kk = kStart To kEnd
            ho(kk) = h0 * (1 + f(kk) ^ べきa - 平滑ひずみMax ^ べきa)
            If ho(kk) > 0.7 Then ho(kk) = 0.7
        Next kk
    End Sub

    ''' <summary>
    ''' Gives a scalar modulus from the SHAKE strain α·|rmax|, with per-frequency damping from the
    ''' DYNEQ strain curve floored at LAY_hmin. The curve is built as in G_h_from_γe_DYNEQ, except
    ''' that f is indexed directly by kk and only an exactly zero log-width is replaced, by 1e-30.
    ''' </summary>
    Private Sub G_h_from_γe_GSHAKEhDYNEQ(ByVal α As Double, ByVal rmax As Double, ByVal NN As Integer, ByVal kStart As Integer, ByVal kEnd As Integer _
            , ByVal WAV_DataN As Integer, ByVal cfγ() As Numerics.Complex _
            , ByVal f() As Double _
            , ByVal dt As Double _
            , ByVal LAY_hmin As Double _
            , ByVal 材タイプ As Integer, ByVal 表データ数 As Integer, ByVal Gmax As Double, ByVal 表γ() As Double _
            , ByVal 表G_Gmax() As Double, ByVal 表h() As Double, ByVal σvp As Double _
            , ByVal 材Parameter() As Double _
            , ByVal 最小二乗対数SW As String _
            , ByVal γeo設定 As String, ByVal γeo直接指定 As Double, ByVal γeo倍率指定 As Double _
            , ByVal fe As Double, ByVal べきm As Double, ByVal γeoべき As Double _
            , ByRef Go() As Double, ByRef ho() As Double _
            )

        ReDim Go(0)
        ReDim ho(kEnd)
        Dim Go_kk_loop As Double
        Dim h0 As Double
        Go_kk_loop = α * Math.Abs(rmax)
        h0 = 0

        Mod_GhFromeStrain.G_h計算(Go_kk_loop, 材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, Go(0), h0)

        Dim γkk() As Double = Mod_ConvertUx_FtoT.Convert_cCxtoXx("ひずみ", cfγ, kStart, kEnd, NN)
        Dim γmax = 0.0, fp = 0.0
        Mod_LeastSquaresCoefficient.ゼロクロス最大値(γkk, WAV_DataN, dt, γmax, fp)

        Dim 最小二乗A As Double

        Dim γeo As Double
        Select Case γeo設定
            Case "0" : γeo = 0
            Case "直接指定" : γeo = γeo直接指定
            Case "γmax倍率" : γeo = γeo倍率指定 * γmax
            Case Else : γeo = 0
        End Select

        最小二乗A = 0
        If 最小二乗対数SW = "最小二乗γ対数f対数" OrElse 最小二乗対数SW = "最小二乗γ実f対数" Then
            最小二乗A = Mod_LeastSquaresCoefficient.Fnc_最小二乗a(γkk, γmax, fp, WAV_DataN, べきm, dt, 最小二乗対数SW)
        End If

        Dim Logfp = Math.Log10(fp), Logfe = Math.Log10(fe), Logγmax = Math.Log10(γmax), Logfe_Logfp = Logfe - Logfp
        If Logfe_Logfp = 0 Then Logfe_Logfp = 1E-30

        For kk = kStart To kEnd
            ' Each call writes its modulus into h0, which is not read after this point, so only
            ' ho(kk) keeps the per-frequency result.
            Mod_GhFromeStrain.G_h計算( _
                DYNEQ_γe(f(kk), 最小二乗対数SW, γeo, fe, べきm, γeoべき, γmax, fp, Logfp, Logfe, Logγmax, Logfe_Logfp, 最小二乗A), _
                材タイプ, 表データ数, Gmax, 表γ, 表G_Gmax, 表h, σvp, 材Parameter, h0, ho(kk))
            If ho(kk) < LAY_hmin Then ho(kk) = LAY_hmin
        Next

    End Sub

    ''' <summary>
    ''' Adds frequency-dependent terms to the damping and caps every value at 0.7. With hXw, h_w and
    ''' the scattering type all zero, the input shape (scalar or per-frequency) is kept. Otherwise
    ''' the result has kEnd+1 entries with h = base + hXw/ω + h_w·ω + scattering term; for example,
    ''' 0.05 + 0.5/10 + 0.001·10 + 0.01 = 0.12.
    ''' </summary>
    Private Function 散乱等計算(ByVal hh() As Double, ByVal ω() As Double, ByVal hXw As Double, ByVal h_w As Double, ByVal 散乱減衰タイプ As Integer, ByVal 散乱減衰Parameter() As Double, ByVal kStart As Integer, ByVal kEnd As Integer) As Double()
        Dim hhはスカラー As Boolean = hh.Length = 1
        Dim hh_UBound As Integer = hh.Length - 1
        Dim hh2() As Double
        If hXw = 0 AndAlso h_w = 0 AndAlso 散乱減衰タイプ = 0 Then
            If hhはスカラー Then
                ReDim hh2(0)
                hh2(0) = Math.Min(hh(0), 0.7)
            Else
                ReDim hh2(hh_UBound)
                For kk = 0 To hh_UBound
                    hh2(kk) = Math.Min(hh(kk), 0.7)
                Next kk
            End If
        Else
            ReDim hh2(kEnd)
            ' The scalar branch starts at index 1 at the lowest, leaving entries below kStart1 at
            ' zero.
            Dim kStart1 As Integer = Math.Max(1, kStart)
            If hhはスカラー Then
                Dim hhkk As Double = hh(0)
                For kk = kStart1 To kEnd
                    Dim hs As Double = Mod_Scattering_h.Scattering_h_Calc(散乱減衰タイプ, 散乱減衰Parameter, ω(kk))
                    Dim h散乱kk As Double = hhkk + hXw / ω(kk) + h_w * ω(kk) + hs
                    hh2(kk) = Math.Min(h散乱kk, 0.7)
                Next kk
            Else
                For kk = 0 To kEnd
                    ' Per-frequency input shorter than kEnd+1 has its last value reused.
                    Dim hhkk As Double = hh(Math.Min(kk, hh_UBound))
                    Dim hs As Double = Mod_Scattering_h.Scattering_h_Calc(散乱減衰タイプ, 散乱減衰Parameter, ω(kk))
                    Dim h散乱kk As Double = hhkk + hXw / ω(kk) + h_w * ω(kk) + hs
                    hh2(kk) = Math.Min(h散乱kk, 0.7)
                Next kk
            End If
        End If
        Return hh2
    End Function

    ''' <summary>
    ''' Turns modulus and damping into complex stiffness; a scalar Go or ho is spread over the
    ''' length of the longer array. Type 1 is G(1 + 2ih), type 2 G(1 - 2h² + 2ih√(1-h²)), type 3 G(1
    ''' + 2ih)/(1 + 4h²) and type 4 G(√(1-4h²) + 2ih). With G = 50000 and h = 0.05, type 1 gives
    ''' 50000 + 5000i, type 3 about 49505 + 4950i and type 4 about 49749 + 5000i.
    ''' </summary>
    Private Function 複素剛性G計算(ByVal 複素剛性タイプ As Integer, ByVal Go() As Double, ByVal ho() As Double) As Numerics.Complex()

        Dim cI As New Numerics.Complex(0, 1)

        Dim Gc_UBound = Go.GetUpperBound(0)
        Dim hc_UBound = ho.GetUpperBound(0)
        Dim kk_UBound = Math.Max(Gc_UBound, hc_UBound)
        Dim c複素剛性() As Numerics.Complex = New Numerics.Complex(kk_UBound) {}
        ' A type outside 1..4 yields an all-zero array, whose entries 複素波数K計算 later replaces by
        ' 1e-30 before taking the square root.
        If 複素剛性タイプ < 1 OrElse 複素剛性タイプ > 4 Then
            Array.Clear(c複素剛性, 0, c複素剛性.Length)
            Return c複素剛性
        End If
        Select Case 複素剛性タイプ
            Case 1
                For kk = 0 To kk_UBound
                    Dim Gckk As Double = If(Gc_UBound = 0, Go(0), Go(Math.Min(kk, Gc_UBound)))
                    Dim hckk As Double = If(hc_UBound = 0, ho(0), ho(Math.Min(kk, hc_UBound)))
                    c複素剛性(kk) = Gckk * (1 + 2 * cI * hckk)
                Next kk
            Case 2
                For kk = 0 To kk_UBound
                    Dim Gckk As Double = If(Gc_UBound = 0, Go(0), Go(Math.Min(kk, Gc_UBound)))
                    Dim hckk As Double = If(hc_UBound = 0, ho(0), ho(Math.Min(kk, hc_UBound)))
                    Dim hckk2 As Double = hckk * hckk
                    ' The square-root arguments in types 2 and 4 are floored at 0, so damping
                    ' above 1 (type 2) or above 0.5 (type 4) gives a zero root instead of NaN.
                    Dim cSqrt As Double = Math.Max(0, 1 - hckk2)
                    c複素剛性(kk) = Gckk * (1 - 2 * hckk2 + 2 * cI * hckk * Math.Sqrt(cSqrt))
                Next kk
            Case 3
                For kk = 0 To kk_UBound
                    Dim Gckk As Double = If(Gc_UBound = 0, Go(0), Go(Math.Min(kk, Gc_UBound)))
                    Dim hckk As Double = If(hc_UBound = 0, ho(0), ho(Math.Min(kk, hc_UBound)))
                    Dim cF As Double = 1 + 4 * (hckk * hckk)
                    c複素剛性(kk) = Gckk * (1 + 2 * cI * hckk) / cF
                Next kk
            Case 4
                For kk = 0 To kk_UBound
                    Dim Gckk As Double = If(Gc_UBound = 0, Go(0), Go(Math.Min(kk, Gc_UBound)))
                    Dim hckk As Double = If(hc_UBound = 0, ho(0), ho(Math.Min(kk, hc_UBound)))
                    Dim cSqrt As Double = Math.Max(0, 1 - 4 * hckk * hckk)
                    c複素剛性(kk) = Gckk * (Math.Sqrt(cSqrt) + 2 * cI * hckk)
                Next kk
        End Select
        Return c複素剛性

    End Function

    ''' <summary>
    ''' Computes the complex wavenumber k = ω·√(ρ/G*) for each frequency; for example, ρ = 1.8 and
    ''' real G* = 18000 give √0.0001 = 0.01, so ω = 10 gives k = 0.1. The result always has kEnd+1
    ''' entries, and entries below max(1, kStart) stay zero. A stiffness with magnitude under 1e-30
    ''' is replaced by 1e-30 to avoid dividing by zero.
    ''' </summary>
    Private Function 複素波数K計算(ByVal cG() As Numerics.Complex, ByVal ω() As Double, ByVal ρ As Double, ByVal kStart As Integer, ByVal kEnd As Integer) As Numerics.Complex()

        Dim cK() As Numerics.Complex = New Numerics.Complex(kEnd) {}
        Dim G_UBound = cG.GetUpperBound(0)
        Dim Gはスカラー = (G_UBound = 0)
        Dim kStart1 As Integer = Math.Max(1, kStart)
        If Gはスカラー Then
            Dim Gkk As Numerics.Complex = cG(0)
            If Numerics.Complex.Abs(Gkk) < 1.0E-30 Then Gkk = New Numerics.Complex(1.0E-30, 0)
            Dim cSqrt = Numerics.Complex.Sqrt(ρ / Gkk)
            For kk = kStart1 To kEnd
                cK(kk) = ω(kk) * cSqrt
            Next kk
        Else
            For kk = kStart1 To kEnd
                Dim Gkk As Numerics.Complex = cG(Math.Min(kk, G_UBound))
                If Numerics.Complex.Abs(Gkk) < 1.0E-30 Then Gkk = New Numerics.Complex(1.0E-30, 0)
                Dim cSqrt = Numerics.Complex.Sqrt(ρ / Gkk)
                cK(kk) = ω(kk) * cSqrt
            Next kk
        End If
        Return cK
    End Function

    ''' <summary>
    ''' Layer 0 has E = F = 1 at every frequency, and each layer i is built from layer i-1. The step
    ''' uses Z = G*(i-1)·k(i-1)/(G*(i)·k(i)) and the phase e = exp(i·k(i-1)·H(i-1)): E(i) =
    ''' [E(i-1)(1+Z)e + F(i-1)(1-Z)/e]/2 and F(i) = [E(i-1)(1-Z)e + F(i-1)(1+Z)/e]/2. For two
    ''' identical layers Z = 1, and the step reduces to a pure phase shift.
    ''' </summary>
    Private Sub EF計算(ByVal Hi() As Double _
            , ByVal cK()() As Numerics.Complex _
            , ByVal cG()() As Numerics.Complex _
            , ByVal kStart As Integer _
            , ByVal kEnd As Integer _
            , ByRef cE()() As Numerics.Complex _
            , ByRef cF()() As Numerics.Complex _
            )
        '全層分複素振幅テーブル cE_全,cF_全を計算する  配列の配列で
        'cG() = G_Gmax() * Gmax()
        'cNae() = Math.Sqrt (cG / ρi)
        'cK() = ω / cNae()
        ' → 基準層を 0 とし地表層を  LAY_N-1  とする。
        Dim 階数 As Integer = cK.Length '= LAY_N (基準層を 0 とし地表層を  LAY_N-1  とする。)
        Dim cI As New Numerics.Complex(0, 1)

        ReDim cE(階数 - 1)
        ReDim cF(階数 - 1)

        ' Layer 0's cE and cF refer to the same array of ones, so writing to one would change the
        ' other; the loop below writes only layers 1 and up.
        Dim rCE = Enumerable.Repeat(Of Numerics.Complex)(New Numerics.Complex(1, 0), kEnd + 1).ToArray
        cE(0) = rCE
        cF(0) = rCE

        '2次元初期化　[1…n] 
        For 層 = 1 To 階数 - 1
            ReDim cE(層)(kEnd)
            ReDim cF(層)(kEnd)
        Next 層

        Dim kStart1 As Integer = Math.Max(1, kStart)

        For 層 = 1 To 階数 - 1   ' 層:層インデックス
            ' Index 0 is set to 1 in every layer, while indices from 1 up to kStart1-1 stay zero.
            cE(層)(0) = Numerics.Complex.One
            cF(層)(0) = Numerics.Complex.One
            Dim cCentE1 = cE(層 - 1)
            Dim cCentF1 = cF(層 - 1)

            Dim cK1 = cK(層 - 1)
            Dim cK2 = cK(層)

            Dim cG1 = cG(層 - 1)
            Dim cG2 = cG(層)

            Dim hh1 = Hi(層 - 1)
            Dim K1_UBound = cK1.GetUpperBound(0)
            Dim K2_UBound = cK2.GetUpperBound(0)
            Dim G1_UBound = cG1.GetUpperBound(0)
            Dim G2_UBound = cG2.GetUpperBound(0)
            For kk = kStart1 To kEnd
                ' Each input is read at min(kk, its upper bound), so a one-entry stiffness or
                ' wavenumber array acts as a constant.
                Dim pK1 = cK1(Math.Min(kk, K1_UBound))
                Dim pK2 = cK2(Math.Min(kk, K2_UBound))
                Dim pG1 = cG1(Math.Min(kk, G1_UBound))
                Dim pK2G2 = cG2(Math.Min(kk, G2_UBound)) * pK2

                ' A near-zero impedance of the lower layer is replaced by 1e-30 so that Z stays
                ' finite.
                If Numerics.Complex.Abs(pK2G2) < 1E-30 Then pK2G2 = New Numerics.Complex(1.0E-30, 0)

                Dim Z_i = pG1 * pK1 / pK2G2

                Dim E_i = cI * pK1 * hh1
                Dim cE2 = Numerics.Complex.Exp(E_i)
                Dim c反E2 = Numerics.Complex.One / cE2

                Dim c複素剛性A = cCentE1(kk)
                Dim c複素剛性B = cCentF1(kk)

                Dim cc複素剛性A = c複素剛性A * (1 + Z_i) * cE2
                Dim cc複素剛性B = c複素剛性B * (1 - Z_i) * c反E2
                Dim c複素剛性C = c複素剛性A * (1 - Z_i) * cE2
                Dim cc複素剛性D = c複素剛性B * (1 + Z_i) * c反E2
                cE(層)(kk) = (cc複素剛性A + cc複素剛性B) * 0.5
                cF(層)(kk) = (c複素剛性C + cc複素剛性D) * 0.5
            Next kk
        Next 層

    End Sub

    ''' <summary>
    ''' Gives the strain at mid-depth of a layer as i·k·(E·e^{ikH/2} - F·e^{-ikH/2}) times the
    ''' normalized input spectrum from 入力波C_EF計算. Index 0 is zero, entries below max(1, kStart)
    ''' remain zero, and shorter inputs have their last value reused.
    ''' </summary>
    Public Function ひずみ算定_増幅比(ByVal cE() As Numerics.Complex, ByVal cF() As Numerics.Complex, ByVal cK() As Numerics.Complex _
            , ByVal c入力波Cd_EF_基準層() As Numerics.Complex _
            , ByVal Hi As Double, ByVal kStart As Integer, ByVal kEnd As Integer) As Numerics.Complex()

        Dim c総ひずみ増幅比() As Numerics.Complex : ReDim c総ひずみ増幅比(kEnd)
        'c総ひずみ増幅比= ω / c複素波数() * (cE() - cF()) * c入力波Cd() / (cE(0) + cF(0))
        c総ひずみ増幅比(0) = Numerics.Complex.Zero

        Dim cI As New Numerics.Complex(0, 1)
        ' Hh is half the layer thickness, the depth at which the strain is evaluated.
        Dim Hh As Double = Hi * 0.5
        Dim kStart1 = Math.Max(1, kStart)

        Dim cE_UBound = cE.GetUpperBound(0)
        Dim cF_UBound = cF.GetUpperBound(0)
        Dim cK_UBound = cK.GetUpperBound(0)
        Dim c入力波Cd_EF_基準層_UBound = c入力波Cd_EF_基準層.GetUpperBound(0)
        For kk = kStart1 To kEnd
            Dim cK_kk As Numerics.Complex = cK(Math.Min(kk, cK_UBound))
            Dim P3 = Numerics.Complex.Exp(cI * cK_kk * Hh)
            Dim P4 = Numerics.Complex.One / P3

            Dim cCentE_kk As Numerics.Complex = cE(Math.Min(kk, cE_UBound))
            Dim cCentF_kk As Numerics.Complex = cF(Math.Min(kk, cF_UBound))

            Dim cひずみ_kk = cI * cK_kk * (cCentE_kk * P3 - cCentF_kk * P4)
            Dim c入力波Cd_EF_基準層_kk As Numerics.Complex = c入力波Cd_EF_基準層(Math.Min(kk, c入力波Cd_EF_基準層_UBound))

            c総ひずみ増幅比(kk) = cひずみ_kk * c入力波Cd_EF_基準層_kk

        Next

        Return c総ひずみ増幅比
    End Function
    ''' <summary>
    ''' Takes the same mid-depth strain as ひずみ算定_増幅比 and multiplies it by the complex stiffness at
    ''' each frequency to give shear stress. A one-entry cG is used for every frequency.
    ''' </summary>
    Public Function せん断τ算定_増幅比(ByVal cE() As Numerics.Complex, ByVal cF() As Numerics.Complex, ByVal cK() As Numerics.Complex _
            , ByVal cG() As Numerics.Complex _
            , ByVal c入力波Cd_EF_基準層() As Numerics.Complex _
            , ByVal Hi As Double, ByVal kStart As Integer, ByVal kEnd As Integer) As Numerics.Complex()

        Dim cせん断τ増幅比() As Numerics.Complex : ReDim cせん断τ増幅比(kEnd)
        'cせん断τ増幅比= G * ω / c複素波数() * (cEi() - cFi()) * c入力波Cd() / (cE(0) + cF(0))
        cせん断τ増幅比(0) = Numerics.Complex.Zero

        Dim cI As New Numerics.Complex(0, 1)
        Dim Hh As Double = Hi * 0.5
        Dim kStart1 = Math.Max(1, kStart)
        Dim Gs_are_Scalar = (cG.GetUpperBound(0) = 0)

        Dim cE_UBound = cE.GetUpperBound(0)
        Dim cF_UBound = cF.GetUpperBound(0)
        Dim cK_UBound = cK.GetUpperBound(0)
        Dim cG_UBound = cG.GetUpperBound(0)
        Dim c入力波Cd_EF_基準層_Ubound = c入力波Cd_EF_基準層.GetUpperBound(0)
        For kk = kStart1 To kEnd
            Dim cK_kk = cK(Math.Min(kk, cK_UBound))
            Dim cE_kk = cE(Math.Min(kk, cE_UBound))
            Dim cF_kk = cF(Math.Min(kk, cF_UBound))
            Dim c入力波Cd_KK = c入力波Cd_EF_基準層(Math.Min(kk, c入力波Cd_EF_基準層_Ubound))
            Dim P3 = Numerics.Complex.Exp(cI * cK_kk * Hh)
            Dim P4 = Numerics.Complex.One / P3
            Dim cせん断τ増幅比_A_KK = cI * cK_kk * (cE_kk * P3 - cF_kk * P4) * c入力波Cd_KK

            Dim cG_kk = If(Gs_are_Scalar, cG(0), cG(Math.Min(kk, cG_UBound)))

            Dim cFF = cG_kk * cせん断τ増幅比_A_KK
            cせん断τ増幅比(kk) = cFF

        Next

        Return cせん断τ増幅比
    End Function
    ''' <summary>
    ''' Divides the input spectrum by the reference layer's amplitudes so that each layer's strain
    ''' can be scaled by the result. WAV_Type 1 divides by E, 2 by E + F, 3 by 2E, 4 by F, and any
    ''' other value by E + F; for example, input 2 with E = F = 1 and type 2 gives 1. Denominators
    ''' smaller than 1e-30 in magnitude become 1e-30, and index 0 is zero.
    ''' </summary>
    Public Function 入力波C_EF計算(ByVal WAV_Type As Integer, ByVal c入力波C() As Numerics.Complex, ByVal cE() As Numerics.Complex, ByVal cF() As Numerics.Complex _
            , ByVal kStart As Integer, ByVal kEnd As Integer) As Numerics.Complex()
        Try
            Dim c入力波Cd_EF() As Numerics.Complex = New Numerics.Complex(kEnd) {}
            'c入力波C_EF = c入力波C() / (cE() + cF())
            c入力波Cd_EF(0) = Numerics.Complex.Zero

            Dim kStart1 As Integer = Math.Max(1, kStart)
            Dim 入力波C_UBound = c入力波C.GetUpperBound(0)
            Dim cE_UBound = cE.GetUpperBound(0)
            Dim cF_UBound = cF.GetUpperBound(0)
            For kk = kStart1 To kEnd
                Dim pC = c入力波C(Math.Min(kk, 入力波C_UBound))
                Dim pE = cE(Math.Min(kk, cE_UBound))
                Dim pF = cF(Math.Min(kk, cF_UBound))
                Dim EF As Numerics.Complex
                Select Case WAV_Type
                    Case 1 : EF = pE
                    Case 2 : EF = (pE + pF)
                    Case 3 : EF = (pE * 2)
                    Case 4 : EF = pF
                    Case Else : EF = (pE + pF)
                End Select
                If Numerics.Complex.Abs(EF) < 1E-30 Then EF = New Numerics.Complex(1.0E-30, 0)
                c入力波Cd_EF(kk) = pC / EF
            Next

            Return c入力波Cd_EF

        Catch ex As Exception
            ' Any exception, such as one from a Nothing input array, makes the function return
            ' Nothing instead of throwing.
            Return Nothing
        End Try

    End Function


End Module
