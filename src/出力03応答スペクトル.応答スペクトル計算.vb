Imports System.Numerics
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Server

Partial Public Class 出力03応答スペクトル
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the backing field m_TOP画面 rather than the My.Forms.TOP画面 property, so the test does
    ''' not create a new default TOP画面 instance just to find there is none. Everything below runs
    ''' only when that form and its DS1 already exist.
    ''' </summary>
    Private Sub データ登録()
        If My.Forms.m_TOP画面 IsNot Nothing AndAlso My.Forms.TOP画面.DS1 IsNot Nothing Then
            DTコピー_列固定(DT応答スペクトル_ケース, My.Forms.TOP画面.DS1.DT応答スペクトル_ケース)
            DTコピー_列固定(DT応答スペクトル_減衰ケース, My.Forms.TOP画面.DS1.DT応答スペクトル_減衰ケース)
            DTコピー_列固定(DTケース名, My.Forms.TOP画面.DS1.DT応答スペクトル_ケース名)
            Dim 応答スペクトル済 As Boolean
            If DTChartSetting IsNot Nothing Then
                ' Each of the first three DTChartSetting rows (at most three) gets the same
                ' current combo indexes and axis flags. This happens before DTChartSetting is
                ' copied to DS1 further down, so the copy carries the current screen state rather
                ' than the state at load.
                For Index1 = 0 To 2
                    If DTChartSetting.Rows.Count > Index1 Then
                        ' A missing combo box is stored as -1, the same value a ComboBox reports
                        ' when nothing is selected.
                        DTChartSetting.AsEnumerable.ElementAtOrDefault(Index1)("表示層1SelectedIndex") = If(CB_Uavd_表示層1 IsNot Nothing, CB_Uavd_表示層1.SelectedIndex, -1)
                        DTChartSetting.AsEnumerable.ElementAtOrDefault(Index1)("表示層2SelectedIndex") = If(CB_Uavd_表示層2 IsNot Nothing, CB_Uavd_表示層2.SelectedIndex, -1)
                        DTChartSetting.AsEnumerable.ElementAtOrDefault(Index1)("表示層3SelectedIndex") = If(CB_Uavd_表示層3 IsNot Nothing, CB_Uavd_表示層3.SelectedIndex, -1)
                        DTChartSetting.AsEnumerable.ElementAtOrDefault(Index1)("Y軸対数表示") = Y軸対数表示
                        DTChartSetting.AsEnumerable.ElementAtOrDefault(Index1)("X軸対数表示") = X軸対数表示
                        DTChartSetting.AsEnumerable.ElementAtOrDefault(Index1)("X軸TorF表示") = X軸TorF表示
                    End If
                Next
            End If
            ' The three result tables are the ones rebuilt by ResponseSpectrumCalculation from the
            ' case names. They are copied with DTコピー_列変化 (third argument 2) instead of DTコピー_列固定.
            DTコピー_列変化(DT結果Ua, My.Forms.TOP画面.DS1.DT応答スペクトル_結果Ua, 2)
            DTコピー_列変化(DT結果Uv, My.Forms.TOP画面.DS1.DT応答スペクトル_結果Uv, 2)
            DTコピー_列変化(DT結果Ud, My.Forms.TOP画面.DS1.DT応答スペクトル_結果Ud, 2)
            DTコピー_列固定(DT応答スペクトル_最大値, My.Forms.TOP画面.DS1.DT応答スペクトル_最大値)
            DTコピー_列固定(DTChartSetting, My.Forms.TOP画面.DS1.DT応答スペクトル_ChartSetting)
            DTコピー_列固定(DTグラフマーカー, My.Forms.TOP画面.DS1.DT応答スペクトル_グラフマーカーUavd)
            応答スペクトル済 = 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing AndAlso 層ケース(1).Length > 0
            ' 応答スペクトル済 is true only when 層ケース has a second row with at least one layer entry. The
            ' flag is written only if DTデータ済 already has a row 0; an empty table is left as it is.
            If My.Forms.TOP画面.DS1.DTデータ済 IsNot Nothing AndAlso My.Forms.TOP画面.DS1.DTデータ済.Rows.Count > 0 Then
                My.Forms.TOP画面.DS1.DTデータ済.Rows(0)("応答スペクトル") = 応答スペクトル済
            End If
        End If
    End Sub

    ''' <summary>
    ''' DTs holds the same three tables as DT結果Ua, DT結果Uv and DT結果Ud, so those are released by the
    ''' calls below and are not disposed separately.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'DataTable解放（メモリのクリア）
        DT応答スペクトル_ケース?.Dispose()
        DT応答スペクトル_減衰ケース?.Dispose()
        DT結果Ua?.Dispose()
        DT結果Uv?.Dispose()
        DT結果Ud?.Dispose()
        DTケース名?.Dispose()
        DT応答スペクトル_最大値?.Dispose()
        DTChartSetting?.Dispose()
        DTグラフマーカー?.Dispose()
        DT_CB表示層アイテム_Uavd?.Dispose()
    End Sub

#Region "応答スペクトル"             '後方修正のための仮
    ''' <summary>
    ''' Builds the period grid Ta..Tb, then runs one parallel iteration per damping-case column j to
    ''' fill Ua/Uv/Ud for every direction, damping value and period. Only after all iterations
    ''' finish does it rebuild DTケース名 and the three result tables. Invalid input returns without
    ''' touching existing results, and a cancel throws OperationCanceledException.
    ''' </summary>
    Private Sub ResponseSpectrumCalculation(fProgress As ProgressForm, DTVarious As DataTable, DirectionSetting As Integer,
                                            cE()()() As Complex, cF()()() As Complex, c入力波Ca_EF_基準層()() As Complex, Ta As Double, Tb As Double, 計算間隔 As Double)
        If fProgress Is Nothing Then Return
        If DTVarious Is Nothing OrElse DTVarious.Rows.Count = 0 Then
            ' The warning goes through fProgress.Invoke so the MessageBox runs on the thread that
            ' owns the progress form.
            fProgress.Invoke(Sub() MessageBox.Show("データが未設定のため応答スペクトル計算できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning))
            Return
        End If
        ' 層ケース needs two rows: row 0 holds the E+F/E selector and row 1 the 1-based layer number,
        ' each indexed by case column j. These failures return with no message.
        If 減衰ケース Is Nothing OrElse 減衰ケース.Length = 0 OrElse 層ケース Is Nothing OrElse 層ケース.Length < 2 OrElse cE Is Nothing OrElse cF Is Nothing OrElse c入力波Ca_EF_基準層 Is Nothing Then Return
        ' Example: Ta=0, Tb=5, 計算間隔=0.01 gives CInt(500)+1 = 501 periods. CInt rounds, so 499.9999
        ' from floating error still gives 501. Tb equal to Ta gives a single period, and Tb below
        ' Ta gives zero or less and returns.
        Dim N_Steps As Integer = CInt((Tb - Ta) / 計算間隔) + 1
        If N_Steps <= 0 Then Return

        ' NN and dT come from row 0 of DTVarious, and 0 stands for missing, so either one missing
        ' stops the calculation at the next check.
        Dim NN As Integer = GetSafeDTtoInt(DTVarious, "NN", 0, 0)                ' N数(2^10や2^11など）
        Dim dT As Double = GetSafeDTtoDouble(DTVarious, "dT", 0, 0.0)
        If NN <= 0 OrElse dT <= 0 Then Return
        Dim 特性周波数f As Double = 1 / dT                ' 特性周波数f
        ' Example: dT=0.01 s and NN=2048 give f=100 Hz and df=100/2048≈0.0488 Hz per bin.
        Dim df As Double = 特性周波数f / NN               '# 周波数の刻み幅[f]/NN

        ' Number of time samples kept from each inverse transform. It is also the length of the
        ' record fed to 一質点系最大応答.
        Dim 入力波STEP数_考慮範囲 As Integer = GetSafeDTtoInt(DTVarious, "入力波STEP数_考慮範囲", 0, 0)
        If 入力波STEP数_考慮範囲 <= 0 Then Return
        Dim 入力波考慮範囲f_開始 As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始", 0, 0.0)
        Dim 入力波考慮範囲f_終了 As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了", 0, 0.0)
        Dim 入力波考慮範囲f_開始遷移帯幅 As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始遷移帯幅", 0, 0.0)
        Dim 入力波考慮範囲f_終了遷移帯幅 As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了遷移帯幅", 0, 0.0)

        ' ky, wy, ky２ and wy２ are filled in by バンドパスフィルターk設定 below. Later, ky..wy２ is the only
        ' frequency-index range copied into each case's spectrum.
        Dim ky As Integer, wy As Integer, ky２ As Integer, wy２ As Integer
        ' The filter edges run outward from the pass band: zeros_real is the start minus its
        ' transition width, and zeros_real２ is the end plus its width. Example: start 0.1 Hz with
        ' width 0.05 gives 0.05 to 0.1 Hz at the lower edge.
        Dim zeros_real As Double = 入力波考慮範囲f_開始 - 入力波考慮範囲f_開始遷移帯幅
        Dim poles_real As Double = 入力波考慮範囲f_開始
        Dim poles_real２ As Double = 入力波考慮範囲f_終了
        Dim zeros_real２ As Double = 入力波考慮範囲f_終了 + 入力波考慮範囲f_終了遷移帯幅
        バンドパスフィルターk設定(NN, 特性周波数f, poles_real, poles_real２, 入力波考慮範囲f_開始遷移帯幅, 入力波考慮範囲f_終了遷移帯幅, ky, wy, ky２, wy２)

        ' 配列の最大要素数を求める準備
        Dim 減衰ケースHsize As Integer = UBound(減衰ケース) + 1         '# 減衰ケース数h
        ' Longest row of 減衰ケース, used as the third array dimension. Shorter rows leave their extra
        ' slots unallocated (Nothing).
        Dim 減衰ケースVsize As Integer = 0

        For Index1 = 0 To 減衰ケースHsize - 1
            If Not 減衰ケース(Index1) Is Nothing Then
                Dim size As Integer = UBound(減衰ケース(Index1)) + 1
                If 減衰ケースVsize < size Then
                    減衰ケースVsize = size
                End If
            End If
        Next

        ' Direction index 0 is allocated but never filled, because directions run
        ' 1..DirectionSetting.
        Dim 結果Ua(DirectionSetting, 減衰ケースHsize - 1, 減衰ケースVsize - 1)() As Double      ' Uaのdouble配列を生成.
        Dim 結果Uv(DirectionSetting, 減衰ケースHsize - 1, 減衰ケースVsize - 1)() As Double      ' Uvのdouble配列を生成.
        Dim 結果Ud(DirectionSetting, 減衰ケースHsize - 1, 減衰ケースVsize - 1)() As Double      ' Udのdouble配列を生成.

        For i = 1 To DirectionSetting              'iは1始まり
            For j = 0 To 減衰ケースHsize - 1
                If Not 減衰ケース(j) Is Nothing Then
                    ' Every slot of a non-null column gets N_Steps zeros, including damping values
                    ' of 0 or less. Those are never computed and stay all zero.
                    For k = 0 To UBound(減衰ケース(j))
                        結果Ua(i, j, k) = New Double(N_Steps - 1) {}
                        結果Uv(i, j, k) = New Double(N_Steps - 1) {}
                        結果Ud(i, j, k) = New Double(N_Steps - 1) {}
                    Next
                End If
            Next
        Next

        ' Counts only damping values above 0, the same filter used in 応答スペクトル計算_減衰ケース. The
        ' progress maximum therefore equals the number of Interlocked increments made there.
        Dim 計算ケース数 As Integer = 0
        For j = 0 To 減衰ケースHsize - 1
            If Not 減衰ケース(j) Is Nothing Then
                For k = 0 To UBound(減衰ケース(j))
                    If 減衰ケース(j)(k) > 0 Then
                        計算ケース数 += 1
                    End If
                Next
            End If
        Next
        Dim 計算総数 As Integer = 計算ケース数 * DirectionSetting

        Dim 周期T(N_Steps - 1) As Double
        Dim 周波数f(N_Steps - 1) As Double
        Dim ω(N_Steps - 1) As Double
        For hh = 0 To N_Steps - 1
            周期T(hh) = Ta + 計算間隔 * hh
            ' A period of zero (within 1e-12) is stored as 0 with f and ω set to +∞. 一質点系最大応答
            ' recognises +∞ and returns the ground peak. Example: with Ta=0, the first point
            ' becomes T=0, f=∞.
            If 周期T(hh) <= 0.000000000001 Then
                周期T(hh) = 0
                周波数f(hh) = Double.PositiveInfinity
                ω(hh) = Double.PositiveInfinity
            Else
                周波数f(hh) = 1 / 周期T(hh)
                ω(hh) = 2 * Math.PI * 周波数f(hh)
            End If
        Next

        ' The lambda captures 計算済数 and passes it ByRef, so every parallel iteration increments the
        ' same hoisted variable.
        Dim 計算済数 As Integer = 0
        fProgress.BeginInvoke(Sub() fProgress.SetProgressMax(計算総数))
        ' Each iteration writes only slices whose second index is its own caseIndex, so the
        ' iterations never write the same array element.
        Dim loopResult As ParallelLoopResult = Parallel.For(0, 減衰ケースHsize,
            Sub(caseIndex As Integer, loopState As ParallelLoopState) 応答スペクトル計算_減衰ケース(caseIndex, loopState, fProgress, 計算総数, DirectionSetting, cE, cF, c入力波Ca_EF_基準層, df,
                                                                                              zeros_real, poles_real, poles_real２, zeros_real２, ky, wy, ky２, wy２, NN, N_Steps, 入力波STEP数_考慮範囲, Ta, ω, dT,
                                                                                              結果Ua, 結果Uv, 結果Ud, 計算済数))
        ' Either a cancel flag seen after the loop or a loopState.Stop from any iteration ends
        ' here. DTケース名 and the result tables then keep their previous contents.
        If fProgress.CancelRequested OrElse Not loopResult.IsCompleted Then
            Throw New OperationCanceledException("ユーザーにより中断されました。")
        End If

        Dim ケース名配列(減衰ケースHsize - 1)() As String
        Dim RowIndex As Integer = -1
        ' Cleared first so that a repeated run does not append a second set of case rows.
        DTケース名.Rows.Clear()
        For j = 0 To 減衰ケースHsize - 1
            If Not 減衰ケース(j) Is Nothing Then
                Dim names(UBound(減衰ケース(j))) As String
                For k = 0 To UBound(減衰ケース(j))
                    ' Names are C{j+1}h{k+1}; for example j=0, k=1 gives "C1h2". Damping values of
                    ' 0 or less still get a row, so each DTケース名 row lines up with its array slot.
                    names(k) = "C" & (j + 1).ToString() & "h" & (k + 1).ToString()
                    DTケース名.Rows.Add()
                    RowIndex += 1
                    DTケース名.AsEnumerable.ElementAtOrDefault(RowIndex)("ケース名") = names(k)
                    DTケース名.AsEnumerable.ElementAtOrDefault(RowIndex)("層") = 層ケース(1)(j)
                    ' Stored as a fraction, so an input of 5 (%) is saved as 0.05.
                    DTケース名.AsEnumerable.ElementAtOrDefault(RowIndex)("減衰") = 減衰ケース(j)(k) / 100
                    DTケース名.AsEnumerable.ElementAtOrDefault(RowIndex)("EForE") = If(層ケース(0)(j) = 1, "EF", "E")
                Next
                ケース名配列(j) = names
            End If
        Next
        DT結果Ua = CDataTable応答スペクトル用("DT応答スペクトル_結果Ua", ケース名配列, 周期T, 周波数f, 結果Ua, 1)
        DT結果Uv = CDataTable応答スペクトル用("DT応答スペクトル_結果Uv", ケース名配列, 周期T, 周波数f, 結果Uv, 1)
        DT結果Ud = CDataTable応答スペクトル用("DT応答スペクトル_結果Ud", ケース名配列, 周期T, 周波数f, 結果Ud, 1)
        ' The order Ua, Uv, Ud matches the chart index order used by グラフマーカー描画 (DTs(index2) with
        ' CHARTs(index2)).
        DTs = {DT結果Ua, DT結果Uv, DT結果Ud}
    End Sub

    ''' <summary>
    ''' 1ケース（層・E+F/E）の応答スペクトル：方向ごとに層の加速度波形を求め、減衰ごと・周期ごとに1質点系の最大応答を格納する
    ''' </summary>
    Private Sub 応答スペクトル計算_減衰ケース(caseIndex As Integer, loopState As ParallelLoopState, fProgress As ProgressForm, 計算総数 As Integer, DirectionSetting As Integer,
                                    cE()()() As Complex, cF()()() As Complex, c入力波Ca_EF_基準層()() As Complex, df As Double,
                                    zeros_real As Double, poles_real As Double, poles_real２ As Double, zeros_real２ As Double,
                                    ky As Integer, wy As Integer, ky２ As Integer, wy２ As Integer, NN As Integer, N_Steps As Integer, 入力波STEP数_考慮範囲 As Integer,
                                    Ta As Double, ω() As Double, dT As Double,
                                    結果Ua(,,)() As Double, 結果Uv(,,)() As Double, 結果Ud(,,)() As Double, ByRef 計算済数 As Integer)
        ' Null columns return with no progress increment; they were also left out of 計算総数.
        If 減衰ケース(caseIndex) Is Nothing Then Return
        Dim layer As Integer = 層ケース(1)(caseIndex) - 1                 '層ケース(1)は1始まりの層番号
        For ia As Integer = 1 To DirectionSetting
            ' 層の加速度（1:E+F、2:E）×入力波Ca_EF をバンドパスし、時刻歴に戻す（時刻歴画面と同じ手順）
            Dim acc(wy２) As Complex
            ' acc has length wy２+1, and only indices ky..wy２ are filled. Lower bins stay zero
            ' before filtering.
            For k As Integer = ky To wy２
                acc(k) = If(層ケース(0)(caseIndex) = 1, cE(ia)(layer)(k) + cF(ia)(layer)(k), cE(ia)(layer)(k)) * c入力波Ca_EF_基準層(ia)(k)
            Next
            acc = バンドパスフィルターComplex(acc, df, zeros_real, poles_real, poles_real２, zeros_real２, ky, wy, ky２, wy２)
            ' The filtered half spectrum goes through 後半反転共役 and CtoX. Only the real parts of the
            ' first 入力波STEP数_考慮範囲 samples are kept as the ground acceleration record.
            Dim 加速度波形() As Double = CtoX(後半反転共役(acc, NN, ky, wy２)).Take(入力波STEP数_考慮範囲).Select(Function(c) c.Real).ToArray()

            For k As Integer = 0 To UBound(減衰ケース(caseIndex))
                If 減衰ケース(caseIndex)(k) <= 0 Then Continue For          '計算総数と同じく h>0 のみ計算
                ' Cancel is checked once per damping value. loopState.Stop keeps new iterations
                ' from starting, but ones already running finish their current check.
                If fProgress.CancelRequested Then
                    loopState.Stop()
                    Return
                End If
                Dim h As Double = 減衰ケース(caseIndex)(k) / 100            '減衰ケースは%
                ' Each period is independent and reruns the whole acceleration record through the
                ' single-degree-of-freedom step.
                For hh As Integer = 0 To N_Steps - 1
                    Dim r = 一質点系最大応答(加速度波形, dT, h, ω(hh))
                    結果Ua(ia, caseIndex, k)(hh) = r.Ua
                    結果Uv(ia, caseIndex, k)(hh) = r.Uv
                    結果Ud(ia, caseIndex, k)(hh) = r.Ud
                Next

                ' Interlocked is needed because several iterations increment the shared counter at
                ' once. currentCount is captured per value, so the posted progress shows this
                ' increment rather than a later one.
                Dim currentCount As Integer = Threading.Interlocked.Increment(計算済数)
                ' BeginInvoke posts the update and does not wait, so the worker never blocks on
                ' the UI thread.
                fProgress.BeginInvoke(Sub() SetProgressValue(fProgress, currentCount, 計算総数))
            Next
        Next
    End Sub

    ''' <summary>
    ''' 1質点系の最大応答（絶対加速度・相対速度・相対変位）。Nigam-Jennings法（地動加速度 Yg を区分線形とする厳密解、
    ''' 帳票「応答スペクトル_計算式」の式）。ω=∞（T=0）は地動そのもの。
    ''' </summary>
    Friend Shared Function 一質点系最大応答(Yg() As Double, dt As Double, h As Double, ω As Double) As (Ua As Double, Uv As Double, Ud As Double)
        ' Here velocity and displacement are reported as 0, and Ua is the largest absolute ground
        ' acceleration.
        If Double.IsPositiveInfinity(ω) Then Return (Yg.Max(Function(a) Math.Abs(a)), 0, 0)
        ' Damped circular frequency. It is real only for h below 1; h=1 makes ωd zero and the
        ' divisions below are by zero.
        Dim ωd As Double = ω * Math.Sqrt(1 - h * h)
        ' e, c and s depend only on ω, h and dt, so each is computed once and reused for every
        ' step.
        Dim e As Double = Math.Exp(-h * ω * dt), c As Double = Math.Cos(ωd * dt), s As Double = Math.Sin(ωd * dt)
        Dim ω2 As Double = ω * ω, ω3 As Double = ω2 * ω
        ' A11..A22 map the state (x, v) at the start of a step to its free-vibration state one dt
        ' later.
        Dim A11 As Double = e * (c + h * ω / ωd * s)
        Dim A12 As Double = e / ωd * s
        Dim A21 As Double = -e * ω2 / ωd * s
        Dim A22 As Double = e * (c - h * ω / ωd * s)
        ' B11..B22 add the response to ground acceleration that varies linearly from Yg(i) to
        ' Yg(i+1) over the step. B?1 weights the start sample and B?2 the end sample.
        Dim B11 As Double = e * ((1 / ω2 + 2 * h / (ω3 * dt)) * c + (h / (ω * ωd) - (1 - 2 * h * h) / (ω2 * ωd * dt)) * s) - 2 * h / (ω3 * dt)
        Dim B12 As Double = e * (-2 * h / (ω3 * dt) * c + (1 - 2 * h * h) / (ω2 * ωd * dt) * s) - 1 / ω2 + 2 * h / (ω3 * dt)
        Dim B21 As Double = e * (-1 / (ω2 * dt) * c - (h / (ω * ωd * dt) + 1 / ωd) * s) + 1 / (ω2 * dt)
        Dim B22 As Double = e * (1 / (ω2 * dt) * c + h / (ω * ωd * dt) * s) - 1 / (ω2 * dt)

        ' 初期値：X0=0、X'0=-Yg0∙dt、(X''+Yg)0=2hω∙Yg0∙dt
        Dim x As Double = 0, v As Double = -Yg(0) * dt
        ' Yg must hold at least one sample, because Yg(0) is read here. With exactly one sample
        ' the loop below does not run.
        Dim Ua As Double = Math.Abs(2 * h * ω * Yg(0) * dt), Uv As Double = Math.Abs(v), Ud As Double = 0
        For i As Integer = 0 To Yg.Length - 2
            ' x1 holds the new displacement because the velocity update on the next line still
            ' needs the old x.
            Dim x1 As Double = A11 * x + A12 * v + B11 * Yg(i) + B12 * Yg(i + 1)
            v = A21 * x + A22 * v + B21 * Yg(i) + B22 * Yg(i + 1)
            x = x1
            Ud = Math.Max(Ud, Math.Abs(x))
            Uv = Math.Max(Uv, Math.Abs(v))
            ' From x'' + 2hωx' + ω²x = -Yg, the absolute acceleration x''+Yg equals -(2hωv+ω²x).
            ' Its magnitude is what gets tracked.
            Ua = Math.Max(Ua, Math.Abs(2 * h * ω * v + ω2 * x))
        Next
        Return (Ua, Uv, Ud)
    End Function

#Region "グラフ - 制御イベント・表示制御"

    ''' <summary>
    ''' Checked is toggled by the handler itself, and the new value goes to Y軸対数表示, which データ登録
    ''' later stores in DTChartSetting. The redraw comes first; the saved axis ranges are reapplied
    ''' afterward.
    ''' </summary>
    Private Sub Y軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y軸対数目盛ToolStripMenuItem.Click
        If Y軸対数目盛ToolStripMenuItem IsNot Nothing Then
            Y軸対数目盛ToolStripMenuItem.Checked = Not Y軸対数目盛ToolStripMenuItem.Checked

            Y軸対数表示 = Y軸対数目盛ToolStripMenuItem.Checked
            グラフ作図Uavd()

            Y軸範囲セット_既存maxmin_全グラフ()
            X軸範囲セット_既存maxmin_全グラフ()
        End If
    End Sub
    Private Sub X軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X軸対数目盛ToolStripMenuItem.Click
        If X軸対数目盛ToolStripMenuItem IsNot Nothing Then
            X軸対数目盛ToolStripMenuItem.Checked = Not X軸対数目盛ToolStripMenuItem.Checked

            X軸対数表示 = X軸対数目盛ToolStripMenuItem.Checked
            グラフ作図Uavd()

            Y軸範囲セット_既存maxmin_全グラフ()
            X軸範囲セット_既存maxmin_全グラフ()
        End If
    End Sub

    ''' <summary>
    ''' Acts only when switching from T to f, so clicking the item that is already checked changes
    ''' nothing. The two items thus act as a pair with exactly one checked.
    ''' </summary>
    Private Sub 周波数f表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周波数f表示ToolStripMenuItem.Click
        If 周波数f表示ToolStripMenuItem Is Nothing OrElse 周期T表示ToolStripMenuItem Is Nothing Then Return

        If Not 周波数f表示ToolStripMenuItem.Checked Then
            X軸TorF表示 = "f"
            周波数f表示ToolStripMenuItem.Checked = True
            周期T表示ToolStripMenuItem.Checked = False

            グラフ作図Uavd()

            ' 周期Tと周波数fでX軸メモリが異なるため、X軸範囲セットは既存maxminでなく、新規maxminで計算
            Y軸範囲セット_既存maxmin_全グラフ()
            X軸範囲セット_新規maxmin_全グラフ()

            表T(DGVs, Fields_Uavd_Max_T)
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the f handler: it switches X軸TorF表示 to "T" only when period display is not already
    ''' active.
    ''' </summary>
    Private Sub 周期T表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周期T表示ToolStripMenuItem.Click
        If 周波数f表示ToolStripMenuItem Is Nothing OrElse 周期T表示ToolStripMenuItem Is Nothing Then Return

        If Not 周期T表示ToolStripMenuItem.Checked Then
            X軸TorF表示 = "T"
            周波数f表示ToolStripMenuItem.Checked = False
            周期T表示ToolStripMenuItem.Checked = True

            グラフ作図Uavd()
            ' 周期Tと周波数fでX軸メモリが異なるため、X軸範囲セットは既存maxminでなく、新規maxminで計算
            Y軸範囲セット_既存maxmin_全グラフ()
            X軸範囲セット_新規maxmin_全グラフ()

            表T(DGVs, Fields_Uavd_Max_T)
        End If
    End Sub
#End Region


#Region "時刻歴チャート表示、データグリッドビュー表示"

    'CB_表示層SelectedIndexChanged：チャートに描画すべきケースを切り換える場合に発生する。変更後の選択ケースに設定変更して、再チャートを行う
    Private Sub CB_Uavd_表示層_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Uavd_表示層1.SelectedIndexChanged, CB_Uavd_表示層2.SelectedIndexChanged, CB_Uavd_表示層3.SelectedIndexChanged
        ' IsUpdatingSelectedIndex keeps code that sets SelectedIndex from causing a redraw. One
        ' handler serves all three layer combos.
        If isResizing OrElse IsUpdatingSelectedIndex Then Return  ' ★リサイズ中は更新スキップ
        ' DGVの着色を行う
        表着色(DGVs, CBs, CHARTs)

        'グラフに書き込む
        グラフ作図Uavd()

        Y軸範囲セット_既存maxmin_全グラフ()
        X軸範囲セット_既存maxmin_全グラフ()
    End Sub

    'SplitContainerUa_SplitterMoved（SplitContainerのSplitterMovedイベント）;
    '　UaチャートとUvチャートのsplitdistanceを同期する（Y軸メモリを同期して、表示値（UaとUv)の比較を可能とする）
    Private Sub SplitContainerUa_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUa.SplitterMoved
        If isResizing Then Return   ' 2025/10/07 IsResizing中はSplitterMovedイベントを無視する、
        ' IsSplitContainerVpValid:（SplitConatinerが初期化前にSplitterMovedイベントを無視する）
        If Not SplitContainerVpIsValid() Then Return

        ' The other two splitters take this one's distance, so the three charts keep the same plot
        ' height.
        SplitContainerUv.SplitterDistance = SplitContainerUa.SplitterDistance
        SplitContainerUd.SplitterDistance = SplitContainerUa.SplitterDistance


    End Sub
    'SplitContainerUv_SplitterMoved（SplitContainerのSplitterMovedイベント）;
    '　UvチャートとUdチャートのsplitdistanceを同期する（Y軸メモリを同期して、表示値（Ud,Uv)の比較を可能とする）
    Private Sub SplitContainerUv_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUv.SplitterMoved
        If isResizing Then Return   ' 2025/10/07 IsResizing中はSplitterMovedイベントを無視する、
        ' IsSplitContainerVpValid:（SplitConatinerが初期化前にSplitterMovedイベントを無視する）
        If Not SplitContainerVpIsValid() Then Return

        SplitContainerUa.SplitterDistance = SplitContainerUv.SplitterDistance
        SplitContainerUd.SplitterDistance = SplitContainerUv.SplitterDistance
    End Sub
    'SplitContainerUd_SplitterMoved（SplitContainerのSplitterMovedイベント）;
    '　UdチャートとUaチャートのsplitdistanceを同期する（Y軸メモリを同期して、表示値（Ua,Ud)の比較を可能とする）
    Private Sub SplitContainerUd_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUd.SplitterMoved
        If isResizing Then Return   ' 2025/10/07 IsResizing中はSplitterMovedイベントを無視する、
        ' IsSplitContainerVpValid:（SplitConatinerが初期化前にSplitterMovedイベントを無視する）
        If Not SplitContainerVpIsValid() Then Return

        SplitContainerUa.SplitterDistance = SplitContainerUd.SplitterDistance
        SplitContainerUv.SplitterDistance = SplitContainerUd.SplitterDistance
    End Sub

    'SplitContainerVpIsValid：（SplitConatinerが初期化前にSplitterMovedイベントを無視する処理）
    Private Function SplitContainerVpIsValid() As Boolean
        ' The splitter handlers need all three containers, and these can still be Nothing while
        ' the form is being built.
        Return SplitContainerUa IsNot Nothing AndAlso SplitContainerUv IsNot Nothing AndAlso SplitContainerUd IsNot Nothing
    End Function
    ''' <summary>
    ''' isResizing stays true while the user drags the form edge. During that time the combo and
    ''' splitter handlers skip their work.
    ''' </summary>
    Private Sub 出力03応答スペクトル_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        '2025/10/06add
        isResizing = True
    End Sub
    Private Sub 出力03応答スペクトル_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        '2025/10/06add
        isResizing = False
    End Sub
#End Region

#Region "グラフマーカー制御関連"

    ' 応答スペクトルのグラフマーカー制御イベント・表示
    Private Sub BTマーカー表示_Click(sender As Object, e As EventArgs) Handles BTマーカー表示.Click
        ' Seven columns: the case name, then the period column for each of the three graphs, then
        ' the frequency column for each of the three graphs.
        Dim Header() As String = {"ケース名", "-加速度グラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)", "-速度グラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)", "-変位グラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)",
            "-加速度グラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)", "-速度グラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)", "-変位グラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)"}
        ' Flags line up with Header. In T mode the case name and the three period columns are
        ' enabled; in f mode the case name and the three frequency columns. Any other mode returns
        ' without opening the dialog.
        Dim maxmin_enabled() As Boolean
        Select Case X軸TorF表示
            Case "T"
                maxmin_enabled = {True, True, True, True, False, False, False}
            Case "f"
                maxmin_enabled = {True, False, False, False, True, True, True}
            Case Else
                Return
        End Select
        ' The handler is removed in Finally, before Using disposes the dialog, so no DataChanged
        ' handler is left registered even if ShowDialog throws.
        Using fグラフマーカー表示 = New グラフマーカー表示(DTグラフマーカー, maxmin_enabled, Header)
            Try
                AddHandler fグラフマーカー表示.DataChanged, AddressOf グラフマーカー表示FormDataChanged
                fグラフマーカー表示.ShowDialog(Me)
            Finally
                RemoveHandler fグラフマーカー表示.DataChanged, AddressOf グラフマーカー表示FormDataChanged
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Keeps a copy of DT2 rather than the dialog's own table, and disposes the old table before
    ''' replacing it.
    ''' </summary>
    Private Sub グラフマーカー表示FormDataChanged(sender As Object, DT2 As DataTable)
        ' グラフマーカー表示でのOKボタン・ApplyButtonイベントからの更新イベント
        '   DT2=DTKeyは同じではあるが、表示データ（Ua,Uv,Udのdmax値）が変更になっているので更新が必要

        If DT2 IsNot Nothing Then
            If DTグラフマーカー IsNot Nothing Then DTグラフマーカー.Dispose()
            DTグラフマーカー = DT2.Copy()
            グラフマーカー描画()
        End If
    End Sub
    ''' <summary>
    ''' Every call clears the marker series first. Then, for up to three combos and three charts, it
    ''' plots one point per pair: the X value is the marker's period or frequency, and the Y value
    ''' is read from that chart's result table for the combo's case.
    ''' </summary>
    Private Sub グラフマーカー描画()
        If CBs Is Nothing OrElse DTs Is Nothing Then Return
        If CHARTs Is Nothing Then Return
        If DTグラフマーカー Is Nothing OrElse DTケース名 Is Nothing Then Return

        Dim Xcol As String() = If(X軸TorF表示 = "T",
                                  {"T_Ua", "T_Uv", "T_Ud"},
                                  {"f_Ua", "f_Uv", "f_Ud"})
        ' Y always comes from the T_ columns and is looked up with "T", so the marker height comes
        ' from its period even when the X axis shows frequency.
        Dim Ycol As String() = {"T_Ua", "T_Uv", "T_Ud"}

        グラフマーカー消去()

        For Index1 = 0 To Math.Min(2, CBs.Length - 1)
            If CBs(Index1) Is Nothing Then Continue For
            ' Combo item 0 has no marker row. Item n maps to row n-1 of both DTグラフマーカー and DTケース名,
            ' so a selection of 0 or -1 adds no marker.
            Dim CB_Index As Integer = CBs(Index1).SelectedIndex - 1
            If CB_Index < 0 OrElse CB_Index >= DTグラフマーカー.Rows.Count OrElse CB_Index >= DTケース名.Rows.Count Then Continue For

            Dim DR_Ffield As DataRow = DTケース名.Rows(CB_Index)
            Dim DR_Markerfield As DataRow = DTグラフマーカー.Rows(CB_Index)

            Dim Ffield As String = GetSafeDRtoString(DR_Ffield, "ケース名", "")

            For index2 = 0 To Math.Min(2, CHARTs.Length - 1)
                If CHARTs(index2) Is Nothing OrElse DTs(index2) Is Nothing Then Continue For
                Dim Xfield As String = Xcol(index2)
                Dim Yfield As String = Ycol(index2)
                If Not DTグラフマーカー.Columns.Contains(Xfield) OrElse Not DTグラフマーカー.Columns.Contains(Yfield) Then Continue For
                If DR_Markerfield.IsNull(Xfield) OrElse DR_Markerfield.IsNull(Yfield) Then Continue For
                Dim X値 As Double = GetSafeDRtoDouble(DR_Markerfield, Xfield, 0.0)
                Dim Y値 As Double = GetSafeDRtoDouble(DR_Markerfield, Yfield, 0.0)

                Dim y値_Max As Double = マーカーY値取得(DTs(index2), Y値, "T", Ffield, False, False)
                ' Series 3, 4 and 5 hold the markers for combos 1 to 3. For example, combo 2
                ' selecting item 3 uses row 2 and series 4.
                Dim SeriesIndex As Integer = 3 + Index1
                If SeriesIndex >= CHARTs(index2).Series.Count Then Continue For
                CHARTs(index2).Series(SeriesIndex).Points.AddXY(X値, y値_Max)
            Next
        Next

    End Sub
    ''' <summary>
    ''' The new table has one row per combo item, in combo order. A row reuses the old values when a
    ''' row with the same ケース名 exists; otherwise it holds only its ケース名.
    ''' </summary>
    Private Sub DTグラフマーカー生成(CB_表示層 As ComboBox)
        ' CB変更に伴い、DTグラフマーカーをCBに表示されているケース名やケース数に一致するように修正する（作り直し）
        ' 　グラフマーカーの値は、設定調整中にCB変更でケースの増減があっても既存の値は保持するため

        If CB_表示層 Is Nothing OrElse DTグラフマーカー Is Nothing Then Return

        Using DTグラフマーカー_New As DataTable = DTグラフマーカー.Clone()

            For Index1 As Integer = 1 To CB_表示層.Items.Count - 1
                Dim CBitem = CB_表示層.Items(Index1)
                If CBitem Is Nothing Then Continue For
                Dim DRnew As DataRow = DTグラフマーカー_New.NewRow()
                Dim CBitemKey As String = CBitem.ToString()

                'ケース名はCBitem.Stringとなるが、表示時と同じ書式で記載
                DRnew("ケース名") = CBitemKey

                '値取得は、同じケース名の行のマーカーデータがあれば、それをセットする
                Dim ExistingIndex As Integer = DT検索(DTグラフマーカー, "ケース名", CBitemKey)
                If ExistingIndex >= 0 AndAlso ExistingIndex < DTグラフマーカー.Rows.Count Then
                    ' Column 0 is not copied; ケース名 was set above.
                    For idx As Integer = 1 To DTグラフマーカー.Columns.Count - 1
                        Dim colName As String = DTグラフマーカー.Columns(idx).ColumnName
                        If DTグラフマーカー_New.Columns.Contains(colName) Then
                            DRnew(colName) = DTグラフマーカー.Rows(ExistingIndex)(colName)
                        End If
                    Next
                End If

                DTグラフマーカー_New.Rows.Add(DRnew)
            Next

            If DTグラフマーカー IsNot Nothing Then DTグラフマーカー.Dispose()
            ' A copy is kept because the Using block disposes DTグラフマーカー_New on exit.
            DTグラフマーカー = DTグラフマーカー_New.Copy() ' 作り直したものをコピーして、所属元のDataTableはDispose
        End Using
    End Sub

    ''' <summary>
    ''' Clears the same series 3 to 5 that グラフマーカー描画 fills, on all three charts.
    ''' </summary>
    Private Sub グラフマーカー消去()
        ClearSeriesPoints(Chart応答スペクトルUa, 3)
        ClearSeriesPoints(Chart応答スペクトルUa, 4)
        ClearSeriesPoints(Chart応答スペクトルUa, 5)
        ClearSeriesPoints(Chart応答スペクトルUv, 3)
        ClearSeriesPoints(Chart応答スペクトルUv, 4)
        ClearSeriesPoints(Chart応答スペクトルUv, 5)
        ClearSeriesPoints(Chart応答スペクトルUd, 3)
        ClearSeriesPoints(Chart応答スペクトルUd, 4)
        ClearSeriesPoints(Chart応答スペクトルUd, 5)
    End Sub

    ''' <summary>
    ''' Charts that do not exist or have too few series are skipped, with no error.
    ''' </summary>
    Private Shared Sub ClearSeriesPoints(chart As DataVisualization.Charting.Chart, seriesIndex As Integer)
        If chart IsNot Nothing AndAlso chart.Series.Count > seriesIndex Then
            chart.Series(seriesIndex).Points.Clear()
        End If
    End Sub
#End Region
#End Region

#Region "DataGridView Buttonセル表示Method  = 表示責任はここに集約"
    '###############################################################　

    Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        'ButtonCellでVisualstyleのまま、選択時フルカラーリングを回避するための処理
        'TryDrawButtonSelection異常時はBase.Paintにフォールバック、選択されていない、あるいはButtonCellでない場合は何もしない
        TryDrawButtonSelection(DataGridView1, e, Nothing, Nothing)
    End Sub

#End Region

    ''' <summary>
    ''' The handler detaches itself first, so the setup and calculation run only once for this form.
    ''' </summary>
    Private Async Sub 出力03応答スペクトル_ShownAsync(sender As Object, e As EventArgs)
        RemoveHandler Me.Shown, AddressOf 出力03応答スペクトル_ShownAsync
        Try
            Me.Cursor = Cursors.WaitCursor
            初期設定_DGV1()
            初期設定_CHART()
            初期設定_DGV最大表()
            初期設定_OTHER()
            ケース作成()
            CB表示層アイテムセット(CBs, DT_CB表示層アイテム_Uavd)
            CB表示層セレクトセット_初期(CBs)
            ' Refresh and the short delay let the form paint its initial state before the long
            ' calculation starts.
            Me.Refresh()
            Await Task.Delay(100)

            ' DS1 is read here, on the UI thread, and handed to the background work as a plain
            ' reference.
            Dim DS1 = My.Forms.TOP画面.DS1
            Dim isSuccess As Boolean = Await RunAsync(Me, Sub(fProgress As ProgressForm) 解析実行(fProgress, DS1), "エラー", "作図処理中にエラーが発生しました。")
            ' A failed or cancelled run returns before any drawing; Finally still restores the
            ' cursor.
            If Not isSuccess Then Return

            グラフ作図Uavd()
            Y軸範囲セット_既存maxmin_全グラフ()
            X軸範囲セット_既存maxmin_全グラフ()
            表Max(DGVs, Fields_Uavd_Max, Fields_EF)
            表T(DGVs, Fields_Uavd_Max_T)
            表着色(DGVs, CBs, CHARTs)
        Catch ex As Exception
            ' Any exception in setup or drawing ends in this one generic message. The exception
            ' details are not shown.
            MessageBox.Show("作図処理中にエラーが発生しました。", "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            ' Reset here so that a resize flag left over from startup cannot keep blocking the
            ' combo and splitter handlers.
            isResizing = False
        End Try
    End Sub


End Class
