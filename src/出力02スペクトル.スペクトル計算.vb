' Turns the per-layer transfer terms and the base-layer input wave into Fourier amplitude spectra
' for each output case, and keeps them for display and storage. SpectrumCalculation fills the five
' complex spectrum fields case by case in parallel. It then builds the frequency and period
' columns and the result tables from their amplitudes. The two smoothing methods reread those same
' fields and columns, so SpectrumCalculation must run before them. 層ケース carries the case list;
' データ登録 copies the tables and chart choices into TOP画面.DS1, and closing the form disposes the
' tables.
Imports System.Numerics

Partial Public Class 出力02スペクトル
    Inherits System.Windows.Forms.Form

#Region " ローカル変数 ============================================================================="




    ''' <summary>
    ''' One complex spectrum per case, indexed by case number and then frequency bin 0 to 終了k4. cCa
    ''' holds the acceleration, cCv its single integral and cCd the double integral of the relative
    ''' motion; the smoothing methods read them by the same case index.
    ''' </summary>
    Private cCa()() As Complex
    Private cCv()() As Complex
    Private cCd()() As Complex

    ''' <summary>
    ''' Strain and stress spectra, filled only for kind-3 cases; every other case keeps an all-zero
    ''' array of the same length.
    ''' </summary>
    Private cCγ()() As Complex
    Private cCτ()() As Complex

    ''' <summary>
    ''' Two rows indexed by case: 層ケース(0) is the case kind (1 or 2 motion, 3 strain and stress) and
    ''' 層ケース(1) the 1-based layer number. Every method here requires Length &gt;= 2 with row 1
    ''' present, and the case count is the length of row 1.
    ''' </summary>
    Private 層ケース()() As Integer


#End Region


    ''' <summary>
    ''' Saves the form's state into TOP画面.DS1 and does nothing when TOP画面 or its data set is
    ''' missing. Fixed-column tables go through DTコピー_列固定; the result tables, whose case columns
    ''' vary, go through DTコピー_列変化.
    ''' </summary>
    Private Sub データ登録()
        If (TOP画面 IsNot Nothing AndAlso TOP画面.DS1 IsNot Nothing) Then

            Call DTコピー_列固定(DTケース, TOP画面.DS1.DTスペクトル_ケース)
            Call DTコピー_列固定(DTケース名Uavd, TOP画面.DS1.DTスペクトル_ケース名Uavd)
            Call DTコピー_列固定(DTケース名γτ, TOP画面.DS1.DTスペクトル_ケース名γτ)

            If DTChartSetting IsNot Nothing Then
                ' Chart-setting rows 0 to 2 belong to the three Uavd charts and take the Uavd
                ' combo indices, rows 3 and 4 to the γτ charts. A missing combo stores -1 and a
                ' missing row is skipped. The three axis flags are shared by all five rows.
                For i = 0 To 2
                    If DTChartSetting.Rows.Count > i Then
                        DTChartSetting(i).Item("表示層1SelectedIndex") = If(CB_Uavd_表示層1 IsNot Nothing, CB_Uavd_表示層1.SelectedIndex, -1)
                        DTChartSetting(i).Item("表示層2SelectedIndex") = If(CB_Uavd_表示層2 IsNot Nothing, CB_Uavd_表示層2.SelectedIndex, -1)
                        DTChartSetting(i).Item("表示層3SelectedIndex") = If(CB_Uavd_表示層3 IsNot Nothing, CB_Uavd_表示層3.SelectedIndex, -1)
                        DTChartSetting(i).Item("Y軸対数表示") = Y軸対数表示
                        DTChartSetting(i).Item("X軸対数表示") = X軸対数表示
                        DTChartSetting(i).Item("X軸TorF表示") = X軸TorF表示
                    End If
                Next
                For i = 3 To 4
                    If DTChartSetting.Rows.Count > i Then
                        DTChartSetting(i).Item("表示層1SelectedIndex") = If(CB_γτ_表示層1 IsNot Nothing, CB_γτ_表示層1.SelectedIndex, -1)
                        DTChartSetting(i).Item("表示層2SelectedIndex") = If(CB_γτ_表示層2 IsNot Nothing, CB_γτ_表示層2.SelectedIndex, -1)
                        DTChartSetting(i).Item("表示層3SelectedIndex") = If(CB_γτ_表示層3 IsNot Nothing, CB_γτ_表示層3.SelectedIndex, -1)
                        DTChartSetting(i).Item("Y軸対数表示") = Y軸対数表示
                        DTChartSetting(i).Item("X軸対数表示") = X軸対数表示
                        DTChartSetting(i).Item("X軸TorF表示") = X軸TorF表示
                    End If
                Next
            End If
            'スペクトルを登録
            Call DTコピー_列変化(DT結果Ua, TOP画面.DS1.DTスペクトル_結果Ua, 2)
            Call DTコピー_列変化(DT結果Uv, TOP画面.DS1.DTスペクトル_結果Uv, 2)
            Call DTコピー_列変化(DT結果Ud, TOP画面.DS1.DTスペクトル_結果Ud, 2)
            Call DTコピー_列変化(DT結果γ, TOP画面.DS1.DTスペクトル_結果γ, 2)
            Call DTコピー_列変化(DT結果τ, TOP画面.DS1.DTスペクトル_結果τ, 2)

            Call DTコピー_列固定(DTスペクトル_最大値Uavd, TOP画面.DS1.DTスペクトル_最大値Uavd)
            Call DTコピー_列固定(DTスペクトル_最大値γτ, TOP画面.DS1.DTスペクトル_最大値γτ)

            ' Copied after the loops above so the stored chart settings carry the current combo
            ' choices.
            Call DTコピー_列固定(DTChartSetting, TOP画面.DS1.DTスペクトル_ChartSetting)

            Call DTコピー_列固定(DTグラフマーカーUavd, TOP画面.DS1.DTスペクトル_グラフマーカーUavd)
            Call DTコピー_列固定(DTグラフマーカーγτ, TOP画面.DS1.DTスペクトル_グラフマーカーγτ)

            If TOP画面.DS1.DTSetting IsNot Nothing AndAlso TOP画面.DS1.DTSetting.Rows.Count > 0 Then
                TOP画面.DS1.DTSetting.Rows(0).Item("平滑化周波数") = 平滑化周波数
            End If

            ' The Fourier-spectrum flag records whether a case list with layer numbers exists, not
            ' whether every case's spectrum was filled.
            Dim b As Boolean = (層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing)
            If TOP画面.DS1.DTデータ済 IsNot Nothing AndAlso TOP画面.DS1.DTデータ済.Rows.Count > 0 Then
                TOP画面.DS1.DTデータ済.Rows(0).Item("フーリエスペクトル") = b
            End If
        End If

    End Sub


    ''' <summary>
    ''' Releases the form's tables when it closes; the null-conditional calls skip any table never
    ''' created.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        DTケース?.Dispose()
        DT結果Ua?.Dispose()
        DT結果Uv?.Dispose()
        DT結果Ud?.Dispose()
        DT結果γ?.Dispose()
        DT結果τ?.Dispose()
        DTケース名Uavd?.Dispose()
        DTケース名γτ?.Dispose()
        DTスペクトル_最大値Uavd?.Dispose()
        DTスペクトル_最大値γτ?.Dispose()
        DTChartSetting?.Dispose()
        DTグラフマーカーUavd?.Dispose()
        DTグラフマーカーγτ?.Dispose()
        DT_CB表示層アイテム_Uavd?.Dispose()
        DT_CB表示層アイテム_γτ?.Dispose()
        DT周波数?.Dispose()

    End Sub

    ''' <summary>
    ''' cE, cF, cK and cG are indexed [direction][layer][bin] and the input waves [direction][bin];
    ''' only direction 1 feeds the cases. Does nothing when 層ケース is missing or empty. Throws
    ''' OperationCanceledException when the progress form requests a cancel, leaving the spectrum
    ''' fields partly filled.
    ''' </summary>
    Public Sub SpectrumCalculation(
                fProgress As ProgressForm, DTVarious As DataTable, NN As Integer, 層数 As Integer, LAY_Hi() As Double, LAY_G() As Double, DirectionSetting As Integer,
                速度相対絶対SW As String, せん断応力の算出方法 As String,
                cE()()() As Complex, cF()()() As Complex, cK()()() As Complex, cG()()() As Complex,
                c入力波Ca_EF_基準層()() As Complex, c入力波Cd_EF_基準層()() As Complex, dt As Double)

        'スペクトル算定
        Dim df As Double = 1 / dt / NN
        ' Frequency step df = 1 / (dt·NN): for dt = 0.01 s and NN = 4096 it is 100 / 4096 ≈ 0.0244
        ' Hz. With band 0.1 to 10 Hz and transition widths 0.05 and 0.5 Hz, the outer filter edges
        ' become f1h = 0.05 Hz and f4h = 10.5 Hz.
        Dim f1 As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始", 0, 0.1)
        Dim f4 As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了", 0, 10)
        Dim h当初 As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始遷移帯幅", 0, 0.05)
        Dim h As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了遷移帯幅", 0, 0.5)
        Dim f1h As Double = f1 - h当初
        Dim f4h As Double = f4 + h

        ' Assigning Nothing to an Integer gives 0. The four bin indices are then handed to
        ' バンドパスフィルターk設定, and 開始k1 and 終了k4 bound every loop and array size below.
        Dim 開始k1 As Integer = Nothing '何倍の位置か
        Dim 終了k2 As Integer = Nothing '何倍の位置か
        Dim 開始k3 As Integer = Nothing '何倍の位置か
        Dim 終了k4 As Integer = Nothing '何倍の位置か


        '総てのフィルター範囲のデータを配列化しておく
        Call バンドパスフィルターk設定(NN, 1 / dt, f1, f4, h当初, h, 開始k1, 終了k2, 開始k3, 終了k4)

        If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 Then

            If 層ケース(1) IsNot Nothing Then
                ' UBound + 1 turns a row 1 of N entries into N cases. An empty row gives 0, and
                ' the fields are left untouched.
                Dim NNumberOfCase As Integer = UBound(層ケース(1)) + 1
                If NNumberOfCase > 0 Then
                    ReDim cCd(NNumberOfCase - 1)
                    ReDim cCv(NNumberOfCase - 1)
                    ReDim cCa(NNumberOfCase - 1)

                    ReDim cCγ(NNumberOfCase - 1)
                    ReDim cCτ(NNumberOfCase - 1)

                    ' boxProgress counts reported batches of five cases. It is shared by the
                    ' parallel iterations and changed only under SyncLock. Progress goes through
                    ' BeginInvoke so the progress form is updated on its own thread.
                    Dim boxProgress As Integer = 0
                    If fProgress IsNot Nothing AndAlso Not fProgress.IsDisposed Then
                        fProgress.BeginInvoke(Sub()
                                                SetProgressValue(fProgress, 0, NNumberOfCase)
                                            End Sub)
                    End If

                    ' Base-layer reference spectra, indexed [direction][bin]. Only directions 1 to
                    ' DirectionSetting are allocated, and the array holds directions up to 2, so
                    ' DirectionSetting must not exceed 2. Bins below 開始k1 or past the layer's
                    ' array stay zero.
                    Dim cCa0(2)() As Complex
                    Dim cCv0(2)() As Complex


                    For m = 1 To DirectionSetting
                        ReDim cCa0(m)(終了k4)
                        ReDim cCv0(m)(終了k4)
                    Next

                    For m = 1 To DirectionSetting
                        ' A direction whose arrays are missing or too short for the base layer is
                        ' skipped, leaving its reference all zero.
                        If cE IsNot Nothing AndAlso m < cE.Length AndAlso cE(m) IsNot Nothing AndAlso 層数 - 1 < cE(m).Length AndAlso
                           cF IsNot Nothing AndAlso m < cF.Length AndAlso cF(m) IsNot Nothing AndAlso 層数 - 1 < cF(m).Length AndAlso
                           c入力波Ca_EF_基準層 IsNot Nothing AndAlso m < c入力波Ca_EF_基準層.Length AndAlso c入力波Ca_EF_基準層(m) IsNot Nothing Then   'データ有り

                            Dim ka_最小 As Integer = 開始k1
                            Dim ka_最大 As Integer = Math.Min(終了k4, cE(m)(層数 - 1).Length - 1)

                            For ka = ka_最小 To ka_最大
                                ' The base layer (index 層数 - 1): cCa0 holds its E and F terms times
                                ' the input wave, cCv0 its E term alone; they are the references of
                                ' the relative motion of cases 1 and 2 below.
                                cCa0(m)(ka) = (cE(m)(層数 - 1)(ka) + cF(m)(層数 - 1)(ka)) * c入力波Ca_EF_基準層(m)(ka)
                                cCv0(m)(ka) = cE(m)(層数 - 1)(ka) * c入力波Ca_EF_基準層(m)(ka)
                            Next
                        End If
                    Next


                    Dim 層ケースij() As Integer = 層ケース(0)
                    Dim 層() As Integer = 層ケース(1)

                    ' Each iteration writes only its own case index in the five fields, so they
                    ' need no lock; boxProgress is the only shared state. xx_state.Stop ends the
                    ' loop early and leaves ret.IsCompleted False.
                    Dim ret As ParallelLoopResult =
                        Parallel.For(0, NNumberOfCase,
                    Sub(KaseNo, xx_state)

                        ' Cancel is checked and progress reported once per five cases. With 12
                        ' cases, cases 0, 5 and 10 report 5, 10 and 12, the last clamped by
                        ' Math.Min.
                        If KaseNo Mod 5 = 0 Then
                            '処理中断の判定
                            If fProgress IsNot Nothing AndAlso fProgress.CancelRequested = True Then
                                xx_state.Stop()
                            Else
                                SyncLock Me
                                    boxProgress = boxProgress + 1
                                    If fProgress IsNot Nothing AndAlso Not fProgress.IsDisposed Then
                                        fProgress.BeginInvoke(Sub()
                                                                  SetProgressValue(fProgress, Math.Min(boxProgress * 5, NNumberOfCase), NNumberOfCase)
                                                              End Sub)
                                    End If
                                End SyncLock
                            End If
                        End If

                        Dim 層ケースk As Integer = 層ケースij(KaseNo)

                        ' Every case gets all five spectra, zero where they do not apply: one
                        ' empty array would leave the result tables without rows.
                        cCa(KaseNo) = New Complex(終了k4) {}
                        cCv(KaseNo) = New Complex(終了k4) {}
                        cCd(KaseNo) = New Complex(終了k4) {}
                        cCγ(KaseNo) = New Complex(終了k4) {}
                        cCτ(KaseNo) = New Complex(終了k4) {}

                        ' Direction 1, as the base-layer spectra above. A case whose layer is out
                        ' of range, or whose arrays are missing, keeps zero spectra.
                        If cE IsNot Nothing AndAlso 1 < cE.Length AndAlso cE(1) IsNot Nothing AndAlso 層 IsNot Nothing AndAlso 0 < 層(KaseNo) AndAlso 層(KaseNo) <= Math.Min(層数, cE(1).Length) AndAlso
                        cG IsNot Nothing AndAlso 1 < cG.Length AndAlso cG(1) IsNot Nothing AndAlso 層(KaseNo) <= cG(1).Length AndAlso
                        cK IsNot Nothing AndAlso 1 < cK.Length AndAlso cK(1) IsNot Nothing AndAlso 層(KaseNo) <= cK(1).Length AndAlso
                        cF IsNot Nothing AndAlso 1 < cF.Length AndAlso cF(1) IsNot Nothing AndAlso 層(KaseNo) <= cF(1).Length AndAlso
                        c入力波Ca_EF_基準層 IsNot Nothing AndAlso 1 < c入力波Ca_EF_基準層.Length AndAlso c入力波Ca_EF_基準層(1) IsNot Nothing AndAlso
                        c入力波Cd_EF_基準層 IsNot Nothing AndAlso 1 < c入力波Cd_EF_基準層.Length AndAlso c入力波Cd_EF_基準層(1) IsNot Nothing Then   'データ有り

                            ' Layer numbers are 1-based, so L is the 0-based index into the layer
                            ' arrays, LAY_Hi and LAY_G. ka_最大 is cut to the layer array's last
                            ' bin, so bins above it stay zero.
                            Dim L As Integer = 層(KaseNo) - 1
                            Dim ka_最小 As Integer = 開始k1

                            Dim ka_最大 As Integer = Math.Min(終了k4, cE(1)(L).Length - 1)

                            Select Case 層ケースk
                                Case 1, 2
                                    ' The per-case formulas of the time history (出力01時刻歴.ケース並列計算.ケース計算):
                                    ' case 1 takes the layer's E and F terms, case 2 its E term alone,
                                    ' times the input wave; the relative motion is taken against
                                    ' the base layer's same sum (cCa0 or cCv0) before filtering.
                                    Dim acc As Complex() = New Complex(終了k4) {}
                                    For ka = ka_最小 To ka_最大
                                        acc(ka) = If(層ケースk = 1, cE(1)(L)(ka) + cF(1)(L)(ka), cE(1)(L)(ka)) * c入力波Ca_EF_基準層(1)(ka)
                                    Next ka
                                    ' 相対値 works over ka_最小..ka_最大. The filter is applied to acc
                                    ' and relAcc separately, after the relative motion has been
                                    ' taken.
                                    Dim relAcc As Complex() = Mod_WaveConvert.相対値(acc, If(層ケースk = 1, cCa0(1), cCv0(1)), ka_最小, ka_最大)
                                    acc = Mod_func.バンドパスフィルターComplex(acc, df, f1h, f1, f4, f4h, 開始k1, 終了k2, 開始k3, 終了k4)
                                    relAcc = Mod_func.バンドパスフィルターComplex(relAcc, df, f1h, f1, f4, f4h, 開始k1, 終了k2, 開始k3, 終了k4)
                                    cCa(KaseNo) = acc

                                    ' A switch value other than the two handled leaves cCv as the
                                    ' zero array allocated above.
                                    Select Case 速度相対絶対SW
                                        Case "絶対"
                                            cCv(KaseNo) = Mod_WaveConvert.積分_周波数領域iω_1階(acc, _iω, ka_最小, ka_最大)
                                        Case "相対"
                                            cCv(KaseNo) = Mod_WaveConvert.積分_周波数領域iω_1階(relAcc, _iω, ka_最小, ka_最大)
                                    End Select
                                    ' Displacement always comes from the relative motion.
                                    cCd(KaseNo) = Mod_WaveConvert.積分_周波数領域iω_2階(relAcc, _negω2, ka_最小, ka_最大)

                                Case 3
                                    ' The base layer has no strain; its row offers no γτ case.
                                    If L <= 層数 - 2 Then
                                        ' Strain comes from the layer's E, F and K terms, the
                                        ' displacement input wave and the layer thickness
                                        ' LAY_Hi(L), over bins ka_最小 to 終了k4. It then gets the
                                        ' same band-pass filter as the motion spectra.
                                        Dim strain As Complex() = Mod_02ReponseAnalysis.ひずみ算定_増幅比(cE(1)(L), cF(1)(L), cK(1)(L), c入力波Cd_EF_基準層(1), LAY_Hi(L), ka_最小, 終了k4)
                                        strain = Mod_func.バンドパスフィルターComplex(strain, df, f1h, f1, f4, f4h, 開始k1, 終了k2, 開始k3, 終了k4)
                                        cCγ(KaseNo) = strain
                                        ' τ is the strain times either the layer's shear modulus
                                        ' LAY_G(L), one real factor for all bins, or the complex
                                        ' stiffness cG per bin. Any other setting leaves τ zero.
                                        Select Case せん断応力の算出方法
                                            Case "せん断弾性係数"
                                                For ka = ka_最小 To ka_最大
                                                    cCτ(KaseNo)(ka) = LAY_G(L) * strain(ka)
                                                Next ka
                                            Case "複素剛性"
                                                For ka = ka_最小 To ka_最大
                                                    cCτ(KaseNo)(ka) = cG(1)(L)(ka) * strain(ka)
                                                Next ka
                                        End Select
                                    End If
                                Case Else
                                    '何もしない
                            End Select
                        End If

                    End Sub)

                    ' Checked after the loop, so a cancel that arrives after the last batch check
                    ' still aborts. The result tables are then left as they were before this call.
                    If (fProgress IsNot Nothing AndAlso fProgress.CancelRequested = True) OrElse ret.IsCompleted = False Then
                        Throw New OperationCanceledException("ユーザーにより中断されました。")
                    End If

                    ' For each bin m the frequency is m·Δf and the period T/m, with T = NN·dt, so
                    ' Δf equals df above. For NN = 4096 and dt = 0.01 s, T = 40.96 s and bin 4 is
                    ' 0.0977 Hz, period 10.24 s. Bin 0 is the static term, so its period is +∞.
                    Dim 時間長T As Double = NN * dt
                    Dim Δf As Double = 1 / 時間長T
                    ReDim 列f(終了k4)
                    ReDim 列T(終了k4)
                    列f(0) = 0
                    列T(0) = Double.PositiveInfinity
                    For m = 1 To 終了k4
                        列f(m) = Δf * m
                        列T(m) = 時間長T / m
                    Next

                    ' Every case gets a 1-based name, ケース1 for case 0. The name tables are rebuilt
                    ' from scratch, with mU and mγ counting their rows separately so each table
                    ' lists only its own kinds.
                    ReDim ケース名(NNumberOfCase - 1)
                    Dim mU As Integer = -1
                    Dim mγ As Integer = -1
                    If DTケース名Uavd IsNot Nothing Then
                        DTケース名Uavd.Rows.Clear()
                    End If
                    If DTケース名γτ IsNot Nothing Then
                        DTケース名γτ.Rows.Clear()
                    End If
                    For KaseNo = 0 To NNumberOfCase - 1
                        ケース名(KaseNo) = "ケース" & (KaseNo + 1).ToString
                        Select Case 層ケースij(KaseNo)
                            Case 1, 2   '1:EF
                                '2:E
                                If DTケース名Uavd IsNot Nothing Then
                                    DTケース名Uavd.Rows.Add()
                                    mU += 1
                                    DTケース名Uavd(mU).Item("ケース名") = ケース名(KaseNo)
                                    DTケース名Uavd(mU).Item("層") = 層(KaseNo)
                                    DTケース名Uavd(mU).Item("EForE") = If(層ケースij(KaseNo) = 1, "EF", "E")
                                End If

                            Case 3 'γ_oτー曲線

                                If DTケース名γτ IsNot Nothing Then
                                    DTケース名γτ.Rows.Add()
                                    mγ += 1
                                    DTケース名γτ(mγ).Item("ケース名") = ケース名(KaseNo)
                                    DTケース名γτ(mγ).Item("層") = 層(KaseNo)
                                End If

                        End Select

                    Next

                    ' ComplexToAmplitudeArray turns each case's spectrum into amplitudes. Each
                    ' table keeps a column for every case, and the 列考慮 flags mark which cases
                    ' apply to it.
                    Dim dCa()() As Double = ComplexToAmplitudeArray(cCa)
                    Dim dCv()() As Double = ComplexToAmplitudeArray(cCv)
                    Dim dCd()() As Double = ComplexToAmplitudeArray(cCd)

                    Dim dCγ()() As Double = ComplexToAmplitudeArray(cCγ)
                    Dim dCτ()() As Double = ComplexToAmplitudeArray(cCτ)

                    ' Kinds 1 and 2 are marked for the Uavd tables, and kinds 3 and above for the
                    ' γτ tables.
                    ReDim 列考慮avd(NNumberOfCase - 1)
                    For m = 0 To NNumberOfCase - 1
                        列考慮avd(m) = 層ケースij(m) <= 2
                    Next


                    ' Old tables are disposed before they are replaced; DT_Uavds and DT_γτs then
                    ' group the new ones for the charts.
                    DT結果Ua?.Dispose()
                    DT結果Uv?.Dispose()
                    DT結果Ud?.Dispose()

                    DT結果Ua = CDataTableフーリエスペクトル用("DTスペクトル_結果Ua", ケース名, 列考慮avd, 列T, 列f, dCa)
                    DT結果Uv = CDataTableフーリエスペクトル用("DTスペクトル_結果Uv", ケース名, 列考慮avd, 列T, 列f, dCv)
                    DT結果Ud = CDataTableフーリエスペクトル用("DTスペクトル_結果Ud", ケース名, 列考慮avd, 列T, 列f, dCd)

                    ReDim 列考慮γτ(NNumberOfCase - 1)

                    For m = 0 To NNumberOfCase - 1
                        列考慮γτ(m) = 層ケースij(m) >= 3
                    Next

                    DT結果γ?.Dispose()
                    DT結果τ?.Dispose()

                    DT結果γ = CDataTableフーリエスペクトル用("DTスペクトル_結果γ", ケース名, 列考慮γτ, 列T, 列f, dCγ)
                    DT結果τ = CDataTableフーリエスペクトル用("DTスペクトル_結果τ", ケース名, 列考慮γτ, 列T, 列f, dCτ)

                    DT_Uavds = {DT結果Ua, DT結果Uv, DT結果Ud}
                    DT_γτs = {DT結果γ, DT結果τ}

                End If

            End If
        End If

    End Sub '----- Public Sub SpectrumCalculation

    ''' <summary>
    ''' Rebuilds the Uavd tables from at most three cases chosen in the display combos, each
    ''' spectrum smoothed by 平滑化_ラグウインドウF with the given frequency. Combo index 0 means no choice;
    ''' index n picks case n - 1, named ケースn. A choice equal to an earlier combo's is skipped, as is
    ''' a case whose layer exceeds 層数. It reads 列T, 列f and the cC fields, so SpectrumCalculation
    ''' must have run first.
    ''' </summary>
    Private Sub Smoothing_avd_Choice(NN As Integer, 平滑化周波数 As Double, dt As Double)

        ' The arrays start with one slot and grow with ReDim Preserve to Ncase, so the first
        ' accepted choice fills slot 0. Choices 3, 3 and 5 give the columns ケース3 and ケース5, because
        ' the second choice is a duplicate.
        Dim dCaall(0)() As Double
        Dim dCvall(0)() As Double
        Dim dCdall(0)() As Double

        Dim 表示ケース(0) As String
        Dim 列考慮avd(0) As Boolean

        Dim Ncase As Integer = -1

        If CB_Uavd_表示層1 IsNot Nothing AndAlso CB_Uavd_表示層1.SelectedIndex > 0 Then
            Dim ksp As Integer = CB_Uavd_表示層1.SelectedIndex - 1
            If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing AndAlso
                ksp < 層ケース(1).Length AndAlso 層ケース(1)(ksp) <= 層数 Then '入力波は選択できない

                Ncase = Ncase + 1
                ReDim Preserve dCaall(Ncase)
                ' A case whose spectrum array was never created yields an empty column instead of
                ' an exception.
                dCaall(Ncase) = If(cCa(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCa(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve dCvall(Ncase)
                dCvall(Ncase) = If(cCv(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCv(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve dCdall(Ncase)
                dCdall(Ncase) = If(cCd(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCd(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve 表示ケース(Ncase)
                表示ケース(Ncase) = "ケース" & (ksp + 1).ToString

                ReDim Preserve 列考慮avd(Ncase)
                列考慮avd(Ncase) = True

            End If
        End If
        If CB_Uavd_表示層2 IsNot Nothing AndAlso CB_Uavd_表示層2.SelectedIndex > 0 Then
            Dim ksp As Integer = CB_Uavd_表示層2.SelectedIndex - 1
            ' Combo 2 is taken only when combo 1 exists; combo 3 needs both of the others.
            If CB_Uavd_表示層1 IsNot Nothing AndAlso
        CB_Uavd_表示層2.SelectedIndex <> CB_Uavd_表示層1.SelectedIndex AndAlso
        層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing AndAlso
                ksp < 層ケース(1).Length AndAlso 層ケース(1)(ksp) <= 層数 Then '入力波は選択できない

                Ncase = Ncase + 1
                ReDim Preserve dCaall(Ncase)
                dCaall(Ncase) = If(cCa(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCa(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve dCvall(Ncase)
                dCvall(Ncase) = If(cCv(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCv(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve dCdall(Ncase)
                dCdall(Ncase) = If(cCd(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCd(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve 表示ケース(Ncase)
                表示ケース(Ncase) = "ケース" & (ksp + 1).ToString

                ReDim Preserve 列考慮avd(Ncase)
                列考慮avd(Ncase) = True

            End If
        End If
        If CB_Uavd_表示層3 IsNot Nothing AndAlso CB_Uavd_表示層3.SelectedIndex > 0 Then
            Dim ksp As Integer = CB_Uavd_表示層3.SelectedIndex - 1
            If CB_Uavd_表示層1 IsNot Nothing AndAlso CB_Uavd_表示層2 IsNot Nothing AndAlso
        CB_Uavd_表示層3.SelectedIndex <> CB_Uavd_表示層1.SelectedIndex AndAlso
        CB_Uavd_表示層3.SelectedIndex <> CB_Uavd_表示層2.SelectedIndex AndAlso
        層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing AndAlso
                ksp < 層ケース(1).Length AndAlso 層ケース(1)(ksp) <= 層数 Then '入力波は選択できない

                Ncase = Ncase + 1
                ReDim Preserve dCaall(Ncase)
                dCaall(Ncase) = If(cCa(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCa(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve dCvall(Ncase)
                dCvall(Ncase) = If(cCv(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCv(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve dCdall(Ncase)
                dCdall(Ncase) = If(cCd(ksp) IsNot Nothing, 平滑化_ラグウインドウF(cCd(ksp), NN, dt, 平滑化周波数), {})

                ReDim Preserve 表示ケース(Ncase)
                表示ケース(Ncase) = "ケース" & (ksp + 1).ToString

                ReDim Preserve 列考慮avd(Ncase)
                列考慮avd(Ncase) = True

            End If
        End If

        ' With no accepted choice, Ncase stays -1 and the current tables are kept.
        If Ncase >= 0 Then
            DT結果Ua = CDataTableフーリエスペクトル用("DTスペクトル_結果Ua", 表示ケース, 列考慮avd, 列T, 列f, dCaall)
            DT結果Uv = CDataTableフーリエスペクトル用("DTスペクトル_結果Uv", 表示ケース, 列考慮avd, 列T, 列f, dCvall)
            DT結果Ud = CDataTableフーリエスペクトル用("DTスペクトル_結果Ud", 表示ケース, 列考慮avd, 列T, 列f, dCdall)

            DT_Uavds = {DT結果Ua, DT結果Uv, DT結果Ud}
        End If


    End Sub

    ''' <summary>
    ''' Smooths the acceleration, velocity and displacement spectra of every case in parallel and
    ''' rebuilds the three Uavd tables. It uses the names, flags and columns left by
    ''' SpectrumCalculation, and each iteration writes only its own slot. The strain and stress
    ''' tables are not smoothed.
    ''' </summary>
    Private Sub Smoothing_avd(NN As Integer, DirectionSetting As Integer, 平滑化周波数 As Double, dt As Double)

        If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing Then

            Dim NNumberOfCase As Integer = UBound(層ケース(1)) + 1

            Dim dCd()() As Double = New Double(NNumberOfCase - 1)() {}
            Dim dCv()() As Double = New Double(NNumberOfCase - 1)() {}
            Dim dCa()() As Double = New Double(NNumberOfCase - 1)() {}
            Dim 層ケースij() As Integer = 層ケース(0)
            Dim 層() As Integer = 層ケース(1)


            Parallel.For(0, NNumberOfCase, Sub(KaseNo)

                                               dCa(KaseNo) = If(cCa(KaseNo) IsNot Nothing, 平滑化_ラグウインドウF(cCa(KaseNo), NN, dt, 平滑化周波数), {})
                                               dCv(KaseNo) = If(cCv(KaseNo) IsNot Nothing, 平滑化_ラグウインドウF(cCv(KaseNo), NN, dt, 平滑化周波数), {})
                                               dCd(KaseNo) = If(cCd(KaseNo) IsNot Nothing, 平滑化_ラグウインドウF(cCd(KaseNo), NN, dt, 平滑化周波数), {})

                                           End Sub)


            DT結果Ua = CDataTableフーリエスペクトル用("DTスペクトル_結果Ua", ケース名, 列考慮avd, 列T, 列f, dCa)
            DT結果Uv = CDataTableフーリエスペクトル用("DTスペクトル_結果Uv", ケース名, 列考慮avd, 列T, 列f, dCv)
            DT結果Ud = CDataTableフーリエスペクトル用("DTスペクトル_結果Ud", ケース名, 列考慮avd, 列T, 列f, dCd)

            DT_Uavds = {DT結果Ua, DT結果Uv, DT結果Ud}

        End If

    End Sub

End Class
