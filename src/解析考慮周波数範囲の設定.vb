''' <summary>
''' Lets the user pick the frequency band of an input acceleration record to keep (start, end and
''' two transition widths), and shows its effect on the smoothed Fourier spectrum and on the time
''' history. Load copies the shared tables from TOP画面.DS1 and checks them. Shown then runs the 初期設定_
''' chain in a fixed order, draws both charts, sets the axes and places RangeSlider1 above the
''' spectrum plot. The band is held in both frequency (…f) and period (…T) fields; after edits,
''' Tf_変換一括 is called with one set as source and the other as target. The band can be edited through
''' four NUDs, the slider and context menus, and several Boolean flags mute handlers while code
''' writes to controls. 更新ボタン writes the band and chart settings back to the shared tables, and
''' clears computed results when the band changed.
''' </summary>
Public Class 解析考慮周波数範囲の設定

#Region "クラス変数定義"
    ''' <summary>
    ''' Working copy of the shared condition table. Row 0 holds the step, range and band values, and
    ''' データ登録 copies it back.
    ''' </summary>
    Private DTVarious As DataTable
    ''' <summary>
    ''' Snapshot taken right after the copy. 更新ボタン_Click compares the four band values against it to
    ''' decide whether results are cleared.
    ''' </summary>
    Private DTVariousORG As DataTable
    ''' <summary>
    ''' Row 0 holds the time-history chart settings and row 1 the spectrum chart settings, with
    ''' separate linear and log axis limit columns.
    ''' </summary>
    Private DT_ChartSetting As DataTable
    ''' <summary>
    ''' Two rows: row 0 for "ORG" (before filtering) and row 1 for "CUT" (after). 初期設定_OTHER
    ''' rebuilds its columns.
    ''' </summary>
    Private ReadOnly DT_最大値 As New DataTable

    ''' <summary>
    ''' dt is the sample interval read from DTVarious. df is the spectral spacing 1/(NN*dt).
    ''' </summary>
    Private dt, df As Double
    ''' <summary>
    ''' NN is the transform length from NN計算, and NNfold is the one-sided length. For example, NN =
    ''' 4096 gives NNfold = 2049.
    ''' </summary>
    Private NN, NNfold As Integer

    ''' <summary>
    ''' Inclusive count of input samples between the start and end steps chosen in 初期設定_基本.
    ''' </summary>
    Private 入力波STEP数_考慮範囲 As Integer

#Region "CHART描画_考慮範囲"
    ''' <summary>
    ''' Xa_ORG is the baseline-corrected record, NN long, with zeros after the considered samples.
    ''' Xa_CUT is the inverse transform of the band-passed spectrum.
    ''' </summary>
    Private Xa_ORG, Xa_CUT As Double()
    ''' <summary>
    ''' Smoothed amplitude spectra before and after the band filter. They are plotted against 列f or
    ''' 列T.
    ''' </summary>
    Private Ca_ORG平滑化, Ca_CUT平滑化 As Double()

    ''' <summary>
    ''' cXa_ORG is the complex form of Xa_ORG. cCa_ORG is its normalised, mirrored spectrum and
    ''' serves as the unsmoothed source for every re-smoothing and for the time-history filter.
    ''' </summary>
    Private cXa_ORG, cCa_ORG As Numerics.Complex()
#End Region

    ''' <summary>
    ''' 列Time has NN entries and 列f and 列T have NNfold entries. 列T(0) is +Infinity because it pairs
    ''' with f = 0.
    ''' </summary>
    Private 列Time, 列f, 列T As Double()

    Private Y軸対数表示 As Boolean = False
    Private X軸対数表示 As Boolean = False
    ''' <summary>
    ''' "f" or "T" selects whether the NUDs, the slider and the spectrum X axis work in frequency or
    ''' in period.
    ''' </summary>
    Private X軸TorF表示 As String

    Private 開始f, 終了f, 開始遷移幅f, 終了遷移幅f As Double
    Private 開始T, 終了T, 開始遷移幅T, 終了遷移幅T As Double
    Private 平滑化周波数 As Double

    ''' <summary>
    ''' Band used by the previous フーリエa調整後生成 call. The difference filter receives it together with
    ''' the new band.
    ''' </summary>
    Private 通過下限遷移f0, 通過下限f0, 通過上限f0, 通過上限遷移f0 As Double

    ''' <summary>
    ''' In linear mode, slider units are axis units divided by this ratio. For example, an axis of
    ''' 0..20 Hz becomes a slider of 0..200.
    ''' </summary>
    Private ReadOnly SliderRatio As Double = 0.1
    ''' <summary>
    ''' When True, フーリエa調整前生成 re-smooths cCa_ORG. It is cleared after each re-smoothing.
    ''' </summary>
    Private isSmoothBandFChange_ORG As Boolean = True
    Private isProgrammaticChange_RangeSlider As Boolean = False
    ''' <summary>
    ''' Starts True, so NUD ValueChanged events raised during initialisation do nothing until the
    ''' Finally block in Shown clears it.
    ''' </summary>
    Private isProgrammaticChange As Boolean = True
    ''' <summary>
    ''' When False, an NUD change only repaints the shading instead of refiltering.
    ''' </summary>
    Private 連動_Chart As Boolean = True
    ''' <summary>
    ''' The two smoothing link flags start False, so the trackbar and NUD do not echo each other
    ''' during setup. Shown enables them at the end.
    ''' </summary>
    Private 連動_NUDスムージング As Boolean = False
    Private 連動_TrackBarスムージング As Boolean = False
    ''' <summary>
    ''' Guards against re-entry while SetBounds moves the slider.
    ''' </summary>
    Private isUpdatingSliderPosition As Boolean = False
    Private isResizing As Boolean = True
#End Region 'クラス変数定義

    Private Sub 解析考慮周波数範囲の設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form stays invisible while the checks run, so a form closed by a failed check is
        ' never seen.
        Me.SuspendLayout()
        Me.Opacity = 0
        isResizing = True

        'DAT
        If TOP画面.DS1.DT使用入力波?.Rows.Count = 0 Then
            MessageBox.Show("入力波が正しく設定されていません。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Closing inside Load still needs Exit Sub, otherwise the remaining checks would run
            ' against bad data.
            Me.Close() : Exit Sub
        End If

        DTVarious = TOP画面.DS1.DTVarious?.Copy()
        ' Snapshot of the working copy, taken before any edit.
        DTVariousORG = DTVarious.Copy()

        ' Axis edits made in this form stay in this copy until データ登録 writes it back.
        DT_ChartSetting = TOP画面.DS1.DT考慮範囲_ChartSetting?.Copy()

        If DTVarious.Rows.Count = 0 Then
            MessageBox.Show("条件が不足しています。条件の再設定を行ってください。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close() : Exit Sub
        End If

        ' dt must be positive because it divides the start and end times and sets df.
        dt = GetSafeDTtoDouble(DTVarious, "dT", 0, 0)
        If dt <= 0 Then
            MessageBox.Show("入力波の間隔dtが正しく設定されていません。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close() : Exit Sub
        End If

        Dim k入力波登録名 As String = GetSafeDTtoString(DTVarious, "入力波登録名", 0, "")
        If k入力波登録名 = "" Then
            MessageBox.Show("入力波が正しく設定されていません。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close() : Exit Sub
        End If

        ' Appends the registered wave name to the window title.
        Me.Text += "   |   " & k入力波登録名
        Me.ResumeLayout(True)

        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Order matters. 初期設定_基本 sets NN, NNfold and df, which the smoothing and input steps need.
    ''' 初期設定_OTHER sets the band and the DT_最大値 columns before 初期設定_入力波 filters and before 最大値抽出
    ''' writes. 初期設定_CHART creates the two time-chart series that drawing requires.
    ''' </summary>
    Private Sub 解析考慮周波数範囲の設定_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim STEPstart As Integer
        Dim STEPend As Integer
        Try
            初期設定_基本(STEPstart, STEPend)
            初期設定_平滑化周波数()
            初期設定_OTHER()
            初期設定_入力波(STEPstart, STEPend)
            初期設定_CHART()

            最大値抽出(Ca_ORG平滑化, 列f, "フーリエa", "ORG")
            最大値抽出(Ca_CUT平滑化, 列f, "フーリエa", "CUT")
            最大値抽出(Xa_ORG, 列Time, "時刻歴a", "ORG")

            グラフ描画_フーリエa(True, True)
            グラフ描画_時刻歴a()

            ' Reads the shared table rather than the copy; the two hold the same value at this
            ' point. An unchanged wave restores the saved axis ranges, and a new wave computes
            ' them from the fresh maxima.
            If Not GetSafeDTtoBoolean(TOP画面.DS1.DTVarious, "入力波変更", 0, True) Then
                Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
                X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
                Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴a, 0, DT_ChartSetting)
                X軸範囲セット_時刻歴_既存maxmin(Chart時刻歴a, 0, DT_ChartSetting)
            Else
                Y軸範囲セット_新規maxmin(Chartフーリエa, 1, DT_ChartSetting, DT_最大値, "フーリエa_Max", "フーリエa_Min")
                ' The X maximum is the last frequency, df*(NN/2) = 1/(2*dt). For example, dt =
                ' 0.01 gives 50 Hz.
                X軸範囲セット_指定maxmin(Chartフーリエa, 1, DT_ChartSetting, 列f(列f.Length - 1), 0, Nothing, Nothing)

                Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴a, 0, DT_ChartSetting, DT_最大値, "時刻歴a_Max", "時刻歴a_Min")
                ' The time axis ends at the last considered sample, so the zero-padded tail is not
                ' shown.
                X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴a, 0, DT_ChartSetting, 列Time(入力波STEP数_考慮範囲 - 1), 0)
            End If

            スライダー描画位置再設定()
            最大値表示更新()

            値セット_クラス変数to規制toクラス変数andNUD()
            スライダー最大最小設定()
            スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))

            If Chartフーリエa IsNot Nothing AndAlso Not Chartフーリエa.IsDisposed Then
                If Chartフーリエa.ChartAreas.Count > 0 Then
                    ' Forces a repaint so PrePaint shades the band with the final slider and axis
                    ' values.
                    Chartフーリエa.Invalidate()
                End If
            End If
        Catch ex As Exception
            ' Any failure in the chain ends with this single message; the Finally block still
            ' runs.
            MessageBox.Show("処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            isResizing = False
            ' The flags are cleared only here, so control events stay muted through the whole
            ' initialisation.
            isProgrammaticChange = False
            連動_NUDスムージング = True
            連動_TrackBarスムージング = True
        End Try
    End Sub

#Region "PROCESS_初期設定"
    Private Sub 初期設定_基本(ByRef STEPstart As Integer, ByRef STEPend As Integer)
        ' A new wave resets both charts' limits and selects a log-log spectrum over frequency.
        ' Otherwise the saved display options are used.
        If GetSafeDTtoBoolean(DTVarious, "入力波変更", 0, True) Then
            ' Row 1 is the spectrum chart and row 0 the time-history chart.
            DT_ChartSetting(1).Item("Ymin線形軸用") = 0.0
            DT_ChartSetting(1).Item("Ymax線形軸用") = 10.0
            DT_ChartSetting(1).Item("Xmin線形軸用") = 0.0
            DT_ChartSetting(1).Item("Xmax線形軸用") = 20.0

            DT_ChartSetting(1).Item("Ymin対数軸用") = 0.1
            DT_ChartSetting(1).Item("Ymax対数軸用") = 10.0
            DT_ChartSetting(1).Item("Xmin対数軸用") = 0.1
            DT_ChartSetting(1).Item("Xmax対数軸用") = 20.0

            DT_ChartSetting(0).Item("Ymin線形軸用") = -10.0
            DT_ChartSetting(0).Item("Ymax線形軸用") = 10.0
            DT_ChartSetting(0).Item("Xmin線形軸用") = 0.0
            DT_ChartSetting(0).Item("Xmax線形軸用") = 10.0

            Y軸対数表示 = True
            X軸対数表示 = True
            X軸TorF表示 = "f"
        Else
            Y軸対数表示 = GetSafeDTtoBoolean(DT_ChartSetting, "Y軸対数表示", 1, False)
            X軸対数表示 = GetSafeDTtoBoolean(DT_ChartSetting, "X軸対数表示", 1, False)
            X軸TorF表示 = GetSafeDTtoString(DT_ChartSetting, "X軸TorF表示", 1, "f")
        End If

        Dim STACK入力波 As Integer = TOP画面.DS1.DT使用入力波.Rows.Count
        If STACK入力波 <> 0 Then
            Dim dblStart As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲_開始", 0, 0)
            Dim dblEnd As Double = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲_終了", 0, 0)

            ' Times are turned into steps with CInt, which rounds to nearest. For example, with dt
            ' = 0.01, a start of 1.0 s, an end of 20.0 s and 3000 rows, the start step is 100 and
            ' the end step is min(2999, 2000 - 1) = 1999, so 1900 steps are used.
            STEPstart = Math.Max(0, Math.Min(STACK入力波 - 2, CInt(dblStart / dt)))
            ' The end step is one less than end/dt, and it is capped at the last row.
            STEPend = Math.Max(0, Math.Min(STACK入力波 - 1, CInt(dblEnd / dt) - 1))
            ' An inverted pair collapses to a single step, so the count is at least 1.
            If STEPstart > STEPend Then STEPend = STEPstart

            入力波STEP数_考慮範囲 = STEPend - STEPstart + 1

            Dim 入力波STEP数 As Integer = Math.Min(入力波STEP数_考慮範囲, STACK入力波)
            NN = NN計算(入力波STEP数)
            ' Falls back to NN = 2 when NN計算 gives zero or less, so the later arrays are never
            ' empty.
            If NN <= 0 Then NN = 2
            ' For example, NN = 1024 gives NNfold = 513.
            NNfold = CInt(NN / 2 + 1)

            Dim t入力波の長さ As Double = NN * dt
            ' With NN = 4096 and dt = 0.01, the length is 40.96 s and df ≈ 0.0244 Hz.
            df = If(t入力波の長さ > 0, 1 / t入力波の長さ, 1)
        End If
    End Sub

    Private Sub 初期設定_平滑化周波数()
        ' Both smoothing limits scale with df. For example, df = 0.1 gives df1 ≈ 0.371 and df2 ≈
        ' 9.364, with a default midpoint of about 4.868.
        Dim df1 As Double = 3.7086092715231787 * df
        Dim df2 As Double = 1.8543046357615893 * df * 101 / 2

        If Not GetSafeDTtoBoolean(DTVarious, "入力波変更", 0, True) Then
            ' The stored value is clamped into [df1, df2], so a value saved for another record
            ' length stays valid.
            Dim kStoredVal As Double = GetSafeDTtoDouble(TOP画面.DS1.DTSetting, "平滑化周波数", 0, (df1 + df2) / 2)

            平滑化周波数 = Math.Min(Math.Max(kStoredVal, df1), df2)

            isSmoothBandFChange_ORG = True
        Else
            平滑化周波数 = (df1 + df2) / 2
        End If

        ' The NUD step is one thirtieth of the range, rounded to two decimals. For example, (9.364
        ' - 0.371) / 30 ≈ 0.30. When rounding gives 0, the step becomes 0.1.
        Dim dblInc As Decimal = CDec(Math.Round((df2 - df1) / 30, 2, MidpointRounding.AwayFromZero))
        If dblInc <= 0 Then dblInc = 0.1D
        SetNumericUpDownProperties(NUDスムージング, df1, df2, 平滑化周波数, dblInc)

        TrackBarスムージング.Increment = 0.01
        TrackBarスムージング.Minimum = df1
        TrackBarスムージング.Maximum = df2
        ' This assignment cannot update the NUD, because the trackbar link flag is still False
        ' here.
        TrackBarスムージング.Value = 平滑化周波数
    End Sub

    Private Sub 初期設定_入力波(STEPstart As Integer, STEPend As Integer)
        ' The time column spans all NN samples, including the zero-padded tail.
        ReDim 列Time(NN - 1)
        For i = 0 To NN - 1
            列Time(i) = i * dt
        Next

        ReDim 列T(NNfold - 1)
        ReDim 列f(NNfold - 1)

        For i = 0 To NNfold - 1
            列f(i) = df * i
        Next

        列T(0) = Double.PositiveInfinity
        ' Index 0 is skipped because 1/0 would be infinite. For example, df = 0.05 gives 列T(1) =
        ' 20 s.
        For i = 1 To NNfold - 1
            列T(i) = 1 / 列f(i)
        Next

        '時刻歴グラフのために生成
        Dim dtw As DataRowCollection = TOP画面.DS1.DT使用入力波.Rows

        ' ReDim fills the buffer with zeros, so samples past the considered range act as padding.
        ReDim Xa_ORG(NN - 1)

        Dim stepkeep As Integer = -1
        ' Copies rows STEPstart..STEPend into the buffer from index 0, stops at NN entries, and
        ' reads DBNull as 0.
        For j = STEPstart To STEPend
            stepkeep += 1
            If stepkeep >= NN Then Exit For
            Xa_ORG(stepkeep) = If(dtw(j)("加速度") Is System.DBNull.Value, 0.0, Convert.ToDouble(dtw(j)("加速度")))
        Next

        ' The correction is applied to the whole NN-long buffer, padding included.
        Xa_ORG = 基線補正(Xa_ORG, dt)

        cXa_ORG = Array.ConvertAll(Xa_ORG, Function(x) New Numerics.Complex(x, 0))

        ' Forward transform with direction -1; 時刻歴a調整後生成 uses 1 for the inverse. The result is
        ' scaled by NN and its second half is rebuilt from the first.
        cCa_ORG = FFTc(cXa_ORG, -1)
        cCa_ORG = NN除算(cCa_ORG, NN, 0, NNfold - 1)
        cCa_ORG = 後半反転共役(cCa_ORG, NN, 0, NNfold - 1)

        ' Smoothing uses the current 平滑化周波数, which 初期設定_平滑化周波数 has already set.
        Ca_ORG平滑化 = 平滑化_ラグウインドウC(cCa_ORG, NN, dt, 平滑化周波数)

        ' 初期設定_OTHER has already set 開始f and 終了f, so the defaults 0.1..20 Hz give a filtered
        ' spectrum at once. An invalid band keeps an unfiltered copy.
        If 開始f > 0 AndAlso 終了f > 開始f Then
            フーリエa調整後生成(False)
        Else
            ' A clone, so later filtering of CUT never alters the ORG array.
            Ca_CUT平滑化 = CType(Ca_ORG平滑化.Clone, Double())
        End If

        ' Cleared so the next フーリエa調整前生成 call skips re-smoothing until the smoothing frequency
        ' changes.
        isSmoothBandFChange_ORG = False
    End Sub

    Private Sub 初期設定_CHART()
        ' One font object is shared by both axis titles. The previous title fonts are disposed
        ' before they are replaced.
        Dim kFONT As New Font("MS UI Gothic", 9)

        If Chartフーリエa IsNot Nothing AndAlso Chartフーリエa.ChartAreas.Count > 0 Then
            With Chartフーリエa.ChartAreas(0)
                .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet

                If .AxisY.TitleFont IsNot Nothing Then .AxisY.TitleFont.Dispose()
                If .AxisX.TitleFont IsNot Nothing Then .AxisX.TitleFont.Dispose()

                .AxisY.TitleFont = kFONT
                .AxisX.TitleFont = kFONT

                .AxisY.MinorGrid.Enabled = True
                .AxisX.MinorGrid.Enabled = True
                .AxisY.MinorGrid.Interval = 1
                .AxisX.MinorGrid.Interval = 1
                .AxisY.MinorGrid.LineColor = Color.LightGray
                .AxisX.MinorGrid.LineColor = Color.LightGray

                ' Placeholder limits; the range-setting calls in Shown replace them.
                .AxisY.Minimum = 0.001
                .AxisY.Maximum = 1
                .AxisX.Minimum = 0.1
                .AxisX.Maximum = 10

                .AxisY.IsLogarithmic = Y軸対数表示
                .AxisX.IsLogarithmic = X軸対数表示

                .AxisY.Title = "加速度（m/s2）"

                .Position.Auto = True

                .AxisX.IsMarginVisible = True
            End With

            ' The spectrum chart's series come from the designer. Series 0 is the unfiltered curve
            ' and series 1 the filtered one, and later code indexes them by number.
            If Chartフーリエa.Series.Count > 0 Then
                With Chartフーリエa.Series(0)
                    .Points.Clear()
                    .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                    .IsVisibleInLegend = False
                    .BorderWidth = 1
                    .Color = Color.FromArgb(127, Color.Blue)
                    .LegendText = "調整前"
                End With
            End If

            If Chartフーリエa.Series.Count > 1 Then
                With Chartフーリエa.Series(1)
                    .Points.Clear()
                    .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                    .IsVisibleInLegend = False
                    .BorderWidth = 1
                    .Color = Color.FromArgb(127, Color.Red)
                    .LegendText = "調整後"
                End With
            End If
        End If

        If Chart時刻歴a IsNot Nothing AndAlso Chart時刻歴a.ChartAreas.Count > 0 Then
            With Chart時刻歴a.ChartAreas(0)
                .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
                .AxisY.IsLogarithmic = False
                .AxisX.IsLogarithmic = False
                .AxisY.MinorGrid.Enabled = True
                .AxisX.MinorGrid.Enabled = True
                .AxisY.MinorGrid.LineColor = Color.LightGray
                .AxisX.MinorGrid.LineColor = Color.LightGray
                .AxisY.Minimum = -100.0
                .AxisY.Maximum = 100.0
                .AxisX.Minimum = 0
                .AxisX.Maximum = 300
                .AxisY.LabelAutoFitMaxFontSize = 8
                .AxisY.LabelAutoFitMinFontSize = 8
                .AxisX.LabelAutoFitMaxFontSize = 8
                .AxisX.LabelAutoFitMinFontSize = 8

                .AxisY.LabelStyle.Format = "0.000"

                .AxisY.Title = "加速度（m/s2）"
                .AxisX.Title = "時間（s）"
                .Position.Auto = True
                .AxisX.IsMarginVisible = True
            End With

            ' The time chart's series are rebuilt, so exactly two exist in the order that
            ' グラフ描画_時刻歴a expects.
            Chart時刻歴a.Series.Clear()

            Dim sBefore As DataVisualization.Charting.Series = Chart時刻歴a.Series.Add("調整前")
            sBefore.ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            sBefore.IsVisibleInLegend = False
            sBefore.BorderWidth = 1
            sBefore.Color = Color.FromArgb(127, Color.Blue)
            sBefore.LegendText = "調整前"

            Dim sAfter As DataVisualization.Charting.Series = Chart時刻歴a.Series.Add("調整後")
            sAfter.ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            sAfter.IsVisibleInLegend = False
            sAfter.BorderWidth = 1
            sAfter.Color = Color.FromArgb(127, Color.Red)
            sAfter.LegendText = "調整後"
        End If

        ' Each chart gets its own menu. ContextMenuStrip_Opening records which chart opened it.
        Chartフーリエa.ContextMenuStrip = ContextMenuStrip2
        Chart時刻歴a.ContextMenuStrip = ContextMenuStrip1
    End Sub

    Private Sub 初期設定_OTHER()
        ' A new wave starts from 0.1–20 Hz with transition widths of 0.1 and 5 Hz. Otherwise the
        ' saved frequency values are loaded.
        If GetSafeDTtoBoolean(DTVarious, "入力波変更", 0, True) Then
            開始f = 0.1
            終了f = 20.0
            開始遷移幅f = 0.1
            終了遷移幅f = 5
        Else
            開始f = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始", 0, 0.1)
            終了f = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了", 0, 20.0)

            開始遷移幅f = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始遷移帯幅", 0, 0.1)
            終了遷移幅f = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了遷移帯幅", 0, 5.0)
        End If

        ' The period fields are derived from the frequency values just loaded.
        Tf_変換一括(開始f, 終了f, 開始遷移幅f, 終了遷移幅f,
               開始T, 終了T, 開始遷移幅T, 終了遷移幅T)

        ' These wide NUD limits are temporary; 値セット_クラス変数to規制toクラス変数andNUD later narrows them to
        ' the axis range.
        If X軸TorF表示 = "f" Then
            SetNumericUpDownProperties(NUD開始, 0.0, 1000.0, 開始f)
            SetNumericUpDownProperties(NUD終了, 0.0, 1000.0, 終了f)
            SetNumericUpDownProperties(NUD開始遷移幅, 0.0, 100.0, 開始遷移幅f)
            SetNumericUpDownProperties(NUD終了遷移幅, 0.0, 100.0, 終了遷移幅f)
        Else
            SetNumericUpDownProperties(NUD開始, 0.0, 1000.0, 開始T)
            SetNumericUpDownProperties(NUD終了, 0.0, 1000.0, 終了T)
            SetNumericUpDownProperties(NUD開始遷移幅, 0.0, 100.0, 開始遷移幅T)
            SetNumericUpDownProperties(NUD終了遷移幅, 0.0, 100.0, 終了遷移幅T)
        End If

        Dim unit_str As String = If(X軸TorF表示 = "f", "Hz", "s")

        Label周波数.Text = If(X軸TorF表示 = "f", "周波数", "周期")

        Label単位1.Text = unit_str
        Label単位2.Text = unit_str
        Label単位3.Text = unit_str
        Label単位4.Text = unit_str

        Y軸対数目盛ToolStripMenuItem.Checked = Y軸対数表示
        X軸対数目盛ToolStripMenuItem.Checked = X軸対数表示
        周波数f表示ToolStripMenuItem.Checked = (X軸TorF表示 = "f")
        周期T表示ToolStripMenuItem.Checked = (X軸TorF表示 <> "f")

        ' Rebuilds the columns each time, then adds two empty rows: row 0 for ORG and row 1 for
        ' CUT. The cells stay DBNull until 最大値抽出 writes them.
        DT_最大値.Clear()
        DT_最大値.Columns.Clear()
        DT_最大値.Columns.Add("フーリエa_Min", GetType(Double))
        DT_最大値.Columns.Add("フーリエa_Max", GetType(Double))
        DT_最大値.Columns.Add("フーリエa_f", GetType(Double))
        DT_最大値.Columns.Add("時刻歴a_Min", GetType(Double))
        DT_最大値.Columns.Add("時刻歴a_Max", GetType(Double))
        DT_最大値.Columns.Add("時刻歴a_Time", GetType(Double))
        DT_最大値.Rows.Add()
        DT_最大値.Rows.Add()
    End Sub

    ''' <summary>
    ''' Sets Increment and the bounds before Value, and clamps Value into [min, max]. A
    ''' NumericUpDown rejects a Value outside its bounds with ArgumentOutOfRangeException.
    ''' </summary>
    Private Shared Sub SetNumericUpDownProperties(nud As NumericUpDown, min As Double, max As Double, val As Double, Optional inc As Decimal = 0.1D)
        If nud Is Nothing Then Return
        nud.DecimalPlaces = 2
        nud.Increment = inc
        nud.Minimum = CType(min, Decimal)
        nud.Maximum = CType(max, Decimal)
        nud.Value = CType(Math.Min(Math.Max(val, min), max), Decimal)
    End Sub

#End Region 'PROCESS_初期設定

#Region "PROCESS_GRAPH描画"
    ''' <summary>
    ''' The two flags choose which series are rebound. The other series keeps its points.
    ''' </summary>
    Private Sub グラフ描画_フーリエa(isCaORG As Boolean, isCaCUT As Boolean)
        If Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 OrElse 列f Is Nothing OrElse 列T Is Nothing OrElse 列f.Length = 0 OrElse 列T.Length = 0 Then
            Exit Sub
        End If

        With Chartフーリエa
            .SuspendLayout()

            ' Scaling is switched to linear with an automatic minimum while the points change. A
            ' logarithmic axis rejects zero or negative values, so the log setting is restored
            ' only after binding.
            .ChartAreas(0).AxisY.IsLogarithmic = False
            .ChartAreas(0).AxisX.IsLogarithmic = False
            .ChartAreas(0).AxisY.Minimum = Double.NaN
            .ChartAreas(0).AxisX.Minimum = Double.NaN

            ' In period mode, the X values come from 列T and fall as the index rises.
            Dim sourceXArray As Double() = If(X軸TorF表示 = "f", 列f, 列T)

            If isCaORG AndAlso Ca_ORG平滑化 IsNot Nothing AndAlso Ca_ORG平滑化.Length > 0 Then
                .Series(0).Points.Clear()

                If Ca_ORG平滑化 IsNot Nothing AndAlso Ca_ORG平滑化.Length > 0 Then
                    Dim tempX As Double() = Nothing
                    Dim tempY As Double() = Nothing
                    配列0以下削除_条件付き(sourceXArray, Ca_ORG平滑化, X軸対数表示, Y軸対数表示, tempX, tempY)

                    ' tempX and tempY hold the pairs left by 配列0以下削除_条件付き for the current log
                    ' settings. An empty result leaves the series blank.
                    If tempX.Length > 0 Then
                        If X軸TorF表示 = "T" Then
                            ' Sorts by period and reorders the amplitudes with their keys, so the
                            ' FastLine is drawn left to right.
                            Array.Sort(tempX, tempY)
                        End If
                        .Series(0).Points.DataBindXY(tempX, tempY)
                    End If
                End If

            End If

            If isCaCUT AndAlso Ca_CUT平滑化 IsNot Nothing AndAlso Ca_CUT平滑化.Length > 0 Then
                .Series(1).Points.Clear()

                If Ca_CUT平滑化 IsNot Nothing AndAlso Ca_CUT平滑化.Length > 0 Then
                    Dim tempX As Double() = Nothing
                    Dim tempY As Double() = Nothing

                    配列0以下削除_条件付き(sourceXArray, Ca_CUT平滑化, X軸対数表示, Y軸対数表示, tempX, tempY)

                    If tempX.Length > 0 Then
                        If X軸TorF表示 = "T" Then
                            Array.Sort(tempX, tempY)
                        End If
                        .Series(1).Points.DataBindXY(tempX, tempY)
                    End If
                End If
            End If

            .ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            ' If the chart refuses the log setting, both axes fall back to linear.
            Try
                '----  ここからログ軸設定 ----
                .ChartAreas(0).AxisY.IsLogarithmic = Y軸対数表示
                .ChartAreas(0).AxisX.IsLogarithmic = X軸対数表示
            Catch ex As Exception
                .ChartAreas(0).AxisY.IsLogarithmic = False
                .ChartAreas(0).AxisX.IsLogarithmic = False
            End Try

            .ChartAreas(0).AxisX.Title = If(X軸TorF表示 = "T", "周期T（s）", "周波数f（Hz）")

            .ResumeLayout()
        End With
    End Sub

    Private Sub グラフ描画_時刻歴a()
        If Chart時刻歴a Is Nothing OrElse Chart時刻歴a.ChartAreas.Count = 0 OrElse 列Time Is Nothing OrElse 列Time.Length = 0 OrElse
        Xa_ORG Is Nothing OrElse Xa_ORG.Length = 0 Then
            Exit Sub
        End If

        With Chart時刻歴a
            ' Both series are needed; 初期設定_CHART creates them.
            If .Series.Count < 2 Then Exit Sub

            .SuspendLayout()

            .Series(0).Points.Clear()
            .Series(1).Points.Clear()


            ' Only the considered samples are drawn, so the zero padding up to NN is dropped. For
            ' example, NN = 2048 and 1900 steps draw 1900 points.
            Dim pointsToProcess As Integer = Math.Min(入力波STEP数_考慮範囲, 列Time.Length)
            Dim pointsToProcessOrg As Integer = Math.Min(pointsToProcess, Xa_ORG.Length)

            If pointsToProcessOrg > 0 Then
                ' Binds the arrays directly when their lengths already match the count; otherwise
                ' copies equal-length prefixes.
                If 列Time.Length = pointsToProcessOrg AndAlso Xa_ORG.Length = pointsToProcessOrg Then
                    .Series(0).Points.DataBindXY(列Time, Xa_ORG)
                Else
                    Dim tempX(pointsToProcessOrg - 1) As Double
                    Dim tempY(pointsToProcessOrg - 1) As Double
                    Array.Copy(列Time, tempX, pointsToProcessOrg)
                    Array.Copy(Xa_ORG, tempY, pointsToProcessOrg)
                    .Series(0).Points.DataBindXY(tempX, tempY)
                End If
            End If

            ' Xa_CUT stays Nothing until BT時刻歴計算 runs, so only the unfiltered curve is drawn at
            ' first.
            If Xa_CUT IsNot Nothing AndAlso Xa_CUT.Length > 0 Then
                Dim pointsToProcessCut As Integer = Math.Min(pointsToProcess, Xa_CUT.Length)

                If pointsToProcessCut > 0 Then
                    If 列Time.Length = pointsToProcessCut AndAlso Xa_CUT.Length = pointsToProcessCut Then
                        .Series(1).Points.DataBindXY(列Time, Xa_CUT)
                    Else
                        Dim tempX(pointsToProcessCut - 1) As Double
                        Dim tempY(pointsToProcessCut - 1) As Double
                        Array.Copy(列Time, tempX, pointsToProcessCut)
                        Array.Copy(Xa_CUT, tempY, pointsToProcessCut)

                        .Series(1).Points.DataBindXY(tempX, tempY)
                    End If
                End If
            End If

            .ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            .ResumeLayout()
        End With
    End Sub

#End Region

#Region "PROCESS_最大値抽出"
    ''' <summary>
    ''' Scans X for its signed minimum and maximum and for the index of its largest absolute value.
    ''' It then stores those two extremes, plus the Y entry at that index, in row k. For example, X
    ''' = {1, -3, 2} and Y = {0, 0.01, 0.02} give Min -3, Max 2 and a third column of 0.01.
    ''' </summary>
    Private Sub 最大値抽出(X As Double(), Y As Double(), WaveName As String, WaveType As String)
        If X Is Nothing OrElse X.Length = 0 OrElse Y Is Nothing OrElse Y.Length = 0 Then Exit Sub

        If DT_最大値 Is Nothing Then Exit Sub
        ' "ORG" in any letter case selects row 0; every other type selects row 1.
        Dim k As Integer = If(String.Equals(WaveType, "ORG", StringComparison.OrdinalIgnoreCase), 0, 1)
        If DT_最大値.Rows.Count <= k Then Exit Sub

        Dim CX_maxValue As Double = X(0)
        Dim CX_minValue As Double = X(0)
        Dim CY_absMax As Double = Math.Abs(X(0))
        Dim CY_absMaxIndex As Integer = 0

        For i As Integer = 1 To X.Length - 1
            Dim CX_currentValue As Double = X(i)
            Dim CY_currentAbsValue As Double = Math.Abs(CX_currentValue)

            If CX_currentValue < CX_minValue Then CX_minValue = CX_currentValue
            If CX_currentValue > CX_maxValue Then CX_maxValue = CX_currentValue
            If CY_currentAbsValue > CY_absMax Then
                CY_absMax = CY_currentAbsValue
                CY_absMaxIndex = i
            End If
        Next

        Dim CX_maxAbsY As Double
        ' When Y is shorter than X, the last Y entry is used instead.
        If CY_absMaxIndex < Y.Length Then
            CX_maxAbsY = Y(CY_absMaxIndex)
        Else
            CX_maxAbsY = Y(Y.Length - 1)
        End If

        Dim CX_minColName As String = WaveName & "_Min"
        Dim CX_maxColName As String = WaveName & "_Max"
        ' The spectrum writes its third value to the _f column and the time history to the _Time
        ' column.
        Dim CX_peakXColName As String = If(String.Equals(WaveName, "フーリエa", StringComparison.Ordinal), WaveName & "_f", WaveName & "_Time")

        Dim targetRow As DataRow = DT_最大値.Rows(k)
        If DT_最大値.Columns.Contains(CX_minColName) Then targetRow.Item(CX_minColName) = CX_minValue
        If DT_最大値.Columns.Contains(CX_maxColName) Then targetRow.Item(CX_maxColName) = CX_maxValue
        If DT_最大値.Columns.Contains(CX_peakXColName) Then targetRow.Item(CX_peakXColName) = CX_maxAbsY
    End Sub

#End Region 'PROCESS_最大値抽出

#Region "CHART_範囲変更_終了入力"
    ''' <summary>
    ''' Handles all four band NUDs. isProgrammaticChange is set while the values are normalised,
    ''' because that step writes the NUDs again and would otherwise re-enter this handler.
    ''' </summary>
    Private Sub NUD範囲_ValueChanged(sender As Object, e As EventArgs) Handles NUD終了.ValueChanged, NUD開始.ValueChanged, NUD終了遷移幅.ValueChanged, NUD開始遷移幅.ValueChanged
        If Not isProgrammaticChange Then
            isProgrammaticChange = True

            ' Reads the NUDs into the fields of the current unit, then normalises them; the
            ' normalising step also fills the other unit's fields and rewrites the NUDs.
            Try
                If X軸TorF表示 = "f" Then
                    開始f = CDbl(NUD開始.Value)
                    終了f = CDbl(NUD終了.Value)
                    開始遷移幅f = CDbl(NUD開始遷移幅.Value)
                    終了遷移幅f = CDbl(NUD終了遷移幅.Value)
                Else
                    開始T = CDbl(NUD開始.Value)
                    終了T = CDbl(NUD終了.Value)
                    開始遷移幅T = CDbl(NUD開始遷移幅.Value)
                    終了遷移幅T = CDbl(NUD終了遷移幅.Value)
                End If

                値セット_クラス変数to規制toクラス変数andNUD()
            Finally
                isProgrammaticChange = False
            End Try

            ' The slider handles follow the normalised start and end.
            If NUD開始 IsNot Nothing AndAlso NUD終了 IsNot Nothing Then
                スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))
            End If

            ' With 連動_Chart set, the spectrum is refiltered with the difference filter and
            ' redrawn, and the saved axes are reapplied. Otherwise only the shading is repainted.
            If 連動_Chart Then
                フーリエa調整後生成(True)
                グラフ描画_フーリエa(False, True)
                Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
                X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
                スライダー描画位置再設定()
            Else
                Chartフーリエa?.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clamps the band in the current unit to the spectrum chart's X axis range, then updates both
    ''' unit sets and the NUDs. All four NUDs, widths included, get the axis range as their bounds.
    ''' </summary>
    Private Sub 値セット_クラス変数to規制toクラス変数andNUD()
        Dim axisMin As Double = Chartフーリエa.ChartAreas(0).AxisX.Minimum
        Dim axisMax As Double = Chartフーリエa.ChartAreas(0).AxisX.Maximum
        ' Ensures an ordered range. For example, equal limits of 5 become 5..6.
        If axisMin >= axisMax Then axisMax = axisMin + 1

        Dim isFreq As Boolean = (X軸TorF表示 = "f")
        Dim startVal As Double = If(isFreq, 開始f, 開始T)
        Dim endVal As Double = If(isFreq, 終了f, 終了T)
        Dim startW As Double = If(isFreq, 開始遷移幅f, 開始遷移幅T)
        Dim endW As Double = If(isFreq, 終了遷移幅f, 終了遷移幅T)

        正規化フィルタ範囲(startVal, endVal, startW, endW, axisMin, axisMax)

        If isFreq Then
            開始f = startVal
            終了f = endVal
            開始遷移幅f = startW
            終了遷移幅f = endW
            ' Frequency is the source here, and the period fields are recomputed from it.
            Tf_変換一括(開始f, 終了f, 開始遷移幅f, 終了遷移幅f, 開始T, 終了T, 開始遷移幅T, 終了遷移幅T)
        Else
            開始T = startVal
            終了T = endVal
            開始遷移幅T = startW
            終了遷移幅T = endW
            ' Period is the source here, and the frequency fields are recomputed from it.
            Tf_変換一括(開始T, 終了T, 開始遷移幅T, 終了遷移幅T, 開始f, 終了f, 開始遷移幅f, 終了遷移幅f)
        End If

        Dim decAxisMin As Decimal = CType(axisMin, Decimal)
        Dim decAxisMax As Decimal = CType(axisMax, Decimal)
        SafeSetNudValue(NUD開始, decAxisMin, decAxisMax, CType(startVal, Decimal))
        SafeSetNudValue(NUD終了, decAxisMin, decAxisMax, CType(endVal, Decimal))
        SafeSetNudValue(NUD開始遷移幅, decAxisMin, decAxisMax, CType(startW, Decimal))
        SafeSetNudValue(NUD終了遷移幅, decAxisMin, decAxisMax, CType(endW, Decimal))
    End Sub

    ''' <summary>
    ''' Normalize filter range values (frequencies and transition widths) based on chart axis range.
    ''' </summary>
    Private Shared Sub 正規化フィルタ範囲(ByRef startVal As Double, ByRef endVal As Double, ByRef startWidth As Double, ByRef endWidth As Double, chartMin As Double, chartMax As Double)
        ' For example, on an axis of 0.1..20, a start of 0.05 becomes 0.1 and an end of 30 becomes
        ' 20. A start of 0.2 with a width of 0.5 gives a width of 0.2, so start minus width never
        ' drops below 0.
        startVal = Math.Min(Math.Max(startVal, chartMin), chartMax)
        endVal = Math.Min(Math.Max(endVal, chartMin), chartMax)
        If startVal > endVal Then endVal = startVal

        If startVal - startWidth < 0 Then startWidth = Math.Max(0, startVal)
        If endWidth < 0 Then endWidth = 0
    End Sub

    ''' <summary>
    ''' Safely sets the value, minimum, and maximum properties of a NumericUpDown control.
    ''' </summary>
    Private Shared Sub SafeSetNudValue(nud As NumericUpDown, minVal As Decimal, maxVal As Decimal, targetVal As Decimal)
        If nud Is Nothing Then Return
        If minVal > maxVal Then Swap(minVal, maxVal)

        ' When the new range lies wholly above the current Maximum, Maximum is raised first;
        ' otherwise Minimum is set first. This order keeps Minimum from passing Maximum during the
        ' update.
        If minVal > nud.Maximum Then
            nud.Maximum = maxVal
            nud.Minimum = minVal
        Else
            nud.Minimum = minVal
            nud.Maximum = maxVal
        End If

        ' Clamps against the bounds the control actually holds before setting Value.
        Dim clampedValue As Decimal = Math.Min(Math.Max(targetVal, nud.Minimum), nud.Maximum)
        nud.Value = clampedValue
    End Sub
#End Region 'CHART_範囲変更



#Region " 時刻歴計算ボタンクリック"
    ''' <summary>
    ''' Full recalculation. It re-smooths if needed, refilters the whole spectrum, extracts maxima
    ''' and redraws with fresh axes, then builds the filtered time history through the inverse
    ''' transform, redraws it and updates the peak labels. The button stays disabled until the
    ''' Finally block.
    ''' </summary>
    Private Sub BT時刻歴計算_Click(sender As Object, e As EventArgs) Handles BT時刻歴計算.Click
        If Not BT時刻歴計算.Enabled Then Return
        BT時刻歴計算.Enabled = False

        Dim currentCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Try
            フーリエa調整前生成()
            フーリエa調整後生成(False)
            ' Either spectrum array or the frequency column being Nothing aborts through the Catch
            ' block with a message.
            If Ca_ORG平滑化 Is Nothing OrElse Ca_CUT平滑化 Is Nothing OrElse 列f Is Nothing Then
                Throw New InvalidOperationException("フーリエスペクトルの計算に失敗したか、データが空です。")
            End If

            最大値抽出(Ca_ORG平滑化, 列f, "フーリエa", "ORG")
            最大値抽出(Ca_CUT平滑化, 列f, "フーリエa", "CUT")
            グラフ描画_フーリエa(True, True)
            ' Reads the range of the plotted spectrum points and uses it to set the X axis.
            Dim frequencyRange As (Double, Double) = X軸範囲設定_fromPoint範囲(Chartフーリエa)
            Y軸範囲セット_新規maxmin(Chartフーリエa, 1, DT_ChartSetting, DT_最大値, "フーリエa_Max", "フーリエa_Min")
            X軸範囲セット_指定maxmin(Chartフーリエa, 1, DT_ChartSetting, CeilingMath5(frequencyRange.Item1, 0.5), 0,
                                    frequencyRange.Item1, frequencyRange.Item2)
            スライダー描画位置再設定()
            スライダー最大最小設定()
            スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))

            時刻歴a調整後生成()
            ' Xa_CUT stays Nothing when 時刻歴a調整後生成 exits early, and that case aborts here.
            If Xa_ORG Is Nothing OrElse Xa_CUT Is Nothing OrElse 列Time Is Nothing Then
                Throw New InvalidOperationException("時刻歴波形の計算に失敗したか、データが空です。")
            End If

            最大値抽出(Xa_ORG, 列Time, "時刻歴a", "ORG")
            最大値抽出(Xa_CUT, 列Time, "時刻歴a", "CUT")

            グラフ描画_時刻歴a()
            ' The same variable is reused for the time chart's point range.
            frequencyRange = X軸範囲設定_fromPoint範囲(Chart時刻歴a)
            Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴a, 0, DT_ChartSetting, DT_最大値, "時刻歴a_Max", "時刻歴a_Min")
            X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴a, 0, DT_ChartSetting, CeilingMath5(frequencyRange.Item1, 0.5), 0)
            スライダー描画位置再設定()

            最大値表示更新()

        Catch ex As Exception
            MessageBox.Show("計算処理中にエラーが発生しました。処理を中断します。", "計算エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = currentCursor
            BT時刻歴計算.Enabled = True
        End Try
    End Sub

#End Region '時刻歴計算ボタンクリック

#Region "スライダー描画範囲"
    ''' <summary>
    ''' Sets the slider bounds to the axis bounds divided by SliderRatio and moves both handles to
    ''' the ends. For example, an axis of 0..20 gives a slider of 0..200 with handles at 0 and 200.
    ''' </summary>
    Private Sub スライダー最大最小設定()
        If RangeSlider1 Is Nothing OrElse Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 Then
            Exit Sub
        End If

        ' Falls back to a ratio of 1 when SliderRatio is zero or near zero, so the division stays
        ' finite.
        Dim currentSliderRatio As Single = If(SliderRatio <= 0.0001, 1.0F, CSng(SliderRatio))

        ' Mutes the slider handlers while its bounds and handles are written.
        isProgrammaticChange_RangeSlider = True

        Try
            Dim sliderMin As Single = CSng(Chartフーリエa.ChartAreas(0).AxisX.Minimum) / currentSliderRatio
            Dim sliderMax As Single = CSng(Chartフーリエa.ChartAreas(0).AxisX.Maximum) / currentSliderRatio
            If sliderMin >= sliderMax Then sliderMax = sliderMin + 1.0F

            ' Same bound-ordering rule as in SafeSetNudValue.
            If sliderMin > RangeSlider1.Maximum Then
                RangeSlider1.Maximum = sliderMax
                RangeSlider1.Minimum = sliderMin
            Else
                RangeSlider1.Minimum = sliderMin
                RangeSlider1.Maximum = sliderMax
            End If

            RangeSlider1.StartValue = Math.Min(Math.Max(sliderMin, RangeSlider1.Minimum), RangeSlider1.Maximum)
            RangeSlider1.EndValue = Math.Min(Math.Max(sliderMax, RangeSlider1.Minimum), RangeSlider1.Maximum)

        Finally
            isProgrammaticChange_RangeSlider = False
        End Try
    End Sub

#End Region 'スライダー表示範囲

#Region "スライダー位置"
    ''' <summary>
    ''' Keeps the slider aligned with the plot area when the form or the splitter changes size.
    ''' </summary>
    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        スライダー描画位置再設定()
    End Sub

    Private Sub SplitContainer_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        スライダー描画位置再設定()
    End Sub

    ''' <summary>
    ''' Places RangeSlider1 just above the spectrum plot area, 10 px wider on each side. Positions
    ''' are computed relative to the chart's parent, so both controls must share it.
    ''' </summary>
    Private Sub スライダー描画位置再設定()
        If isUpdatingSliderPosition Then Exit Sub

        If Chartフーリエa Is Nothing OrElse RangeSlider1 Is Nothing OrElse Chartフーリエa.Parent IsNot RangeSlider1.Parent Then
            Exit Sub
        End If

        ' Processes pending paints so that GetChartPlotRectangle measures the current layout.
        Chartフーリエa.Update()

        Dim hasData As Boolean = False
        If Chartフーリエa.Series.Count > 0 Then
            Dim s = Chartフーリエa.Series(0)
            If s IsNot Nothing AndAlso s.Points IsNot Nothing AndAlso s.Points.Count > 0 Then
                hasData = True
            End If
        End If

        ' The slider is hidden while series 0 has no points.
        If RangeSlider1.Visible <> hasData Then
            RangeSlider1.Visible = hasData
        End If
        If Not hasData Then Exit Sub

        Dim chartPlotRectF As RectangleF = GetChartPlotRectangle(Chartフーリエa)

        If chartPlotRectF.Width <= 0 OrElse chartPlotRectF.Height <= 0 Then Exit Sub

        Dim offsetLeft As Integer = 10
        ' For example, a chart at Left 12 with a plot X of 60 puts the slider at 62, and a 400 px
        ' plot gives a 420 px slider.
        Dim absoluteSliderX As Integer = CInt(Chartフーリエa.Left + chartPlotRectF.X) - offsetLeft
        ' The slider's bottom edge sits one pixel above the top of the plot.
        Dim absoluteSliderY As Integer = CInt(Chartフーリエa.Top + chartPlotRectF.Y - RangeSlider1.Height) - 1
        Dim targetWidth As Integer = CInt(chartPlotRectF.Width) + offsetLeft * 2
        Dim targetHeight As Integer = RangeSlider1.Height

        ' Bounds are written only when they differ, which stops size changes from feeding back
        ' into new placement.
        If RangeSlider1.Left <> absoluteSliderX OrElse RangeSlider1.Top <> absoluteSliderY OrElse RangeSlider1.Width <> targetWidth Then
            Try
                isUpdatingSliderPosition = True
                RangeSlider1.SuspendLayout()
                RangeSlider1.SetBounds(absoluteSliderX, absoluteSliderY, targetWidth, targetHeight, BoundsSpecified.All)
                RangeSlider1.ResumeLayout(False)
            Finally
                ' The flag is cleared through the message queue, so calls made while this layout
                ' change is still being processed return early. Without a window handle there is
                ' no queue, so it is cleared at once.
                If Me.IsHandleCreated Then
                    Me.BeginInvoke(Sub()
                                       isUpdatingSliderPosition = False
                                   End Sub)
                Else
                    isUpdatingSliderPosition = False
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Releasing the mouse applies the band fully: slider to NUDs and fields, difference filtering,
    ''' redraw, saved axes and slider placement.
    ''' </summary>
    Private Sub RangeSlider1_MouseUp(sender As Object, e As MouseEventArgs) Handles RangeSlider1.MouseUp
        If isProgrammaticChange_RangeSlider Then Exit Sub
        If Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 Then Exit Sub

        連動_Chart = True

        スライダーtoNUDandクラス変数()

        フーリエa調整後生成(True)
        グラフ描画_フーリエa(False, True)

        Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
        X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
        スライダー描画位置再設定()
    End Sub

    ''' <summary>
    ''' During a drag only the NUDs and fields follow the slider and the shading is repainted.
    ''' Refiltering waits for MouseUp.
    ''' </summary>
    Private Sub RangeSlider1_RangeChanged(sender As Object, e As EventArgs) Handles RangeSlider1.RangeChanged
        If isProgrammaticChange_RangeSlider Then Exit Sub
        If Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 Then Exit Sub

        連動_Chart = False
        スライダーtoNUDandクラス変数()
        連動_Chart = True

        Chartフーリエa.Invalidate()
    End Sub

    ''' <summary>
    ''' In linear mode each handle times SliderRatio gives the axis value; for example, 150 gives 15
    ''' Hz. In log mode the handle's fraction of the track is turned back into an axis value by
    ''' LOGfromRATIO.
    ''' </summary>
    Private Sub スライダーtoNUDandクラス変数()
        If RangeSlider1 Is Nothing OrElse Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 Then
            Exit Sub
        End If

        Dim startAxisVal As Double
        Dim endAxisVal As Double

        If Not X軸対数表示 Then
            startAxisVal = RangeSlider1.StartValue * SliderRatio
            endAxisVal = RangeSlider1.EndValue * SliderRatio

        Else
            Dim chartArea As DataVisualization.Charting.ChartArea = Chartフーリエa.ChartAreas(0)
            Dim axisMinimum As Double = chartArea.AxisX.Minimum
            Dim axisMaximum As Double = chartArea.AxisX.Maximum
            Dim sliderTrackLength As Double = (RangeSlider1.Maximum - RangeSlider1.Minimum)
            ' A track of zero length falls back to 1, so the ratios stay finite.
            If sliderTrackLength <= 0.0001 Then sliderTrackLength = 1.0

            ' For example, a slider of 0..200 with a start handle at 50 gives 0.25.
            Dim startRatio As Double = (RangeSlider1.StartValue - RangeSlider1.Minimum) / sliderTrackLength
            Dim endRatio As Double = (RangeSlider1.EndValue - RangeSlider1.Minimum) / sliderTrackLength

            startAxisVal = LOGfromRATIO(startRatio, axisMaximum, axisMinimum)
            endAxisVal = LOGfromRATIO(endRatio, axisMaximum, axisMinimum)
        End If

        値セット_引数toNUD(startAxisVal, endAxisVal,
                     CDbl(NUD開始遷移幅.Value))
        値セット_NUDtoクラス変数()
    End Sub

#End Region 'スライダー位置

#Region "スライダー描画・フィルタ幅を可視化 PrePaint"
    ''' <summary>
    ''' Shades the spectrum plot before the series are drawn. Outside [start - start width, end +
    ''' end width] gets darker gray. Between each cut edge and its slider handle, the transition
    ''' band, gets lighter gray.
    ''' </summary>
    Private Sub Chartフーリエa_PrePaint(sender As Object, e As DataVisualization.Charting.ChartPaintEventArgs) Handles Chartフーリエa.PrePaint
        If Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 OrElse RangeSlider1 Is Nothing Then Exit Sub

        Dim chartArea As DataVisualization.Charting.ChartArea = Chartフーリエa.ChartAreas(0)
        Dim plotRectF As RectangleF = GetChartPlotRectangle(Chartフーリエa)

        If plotRectF.Width <= 0 OrElse plotRectF.Height <= 0 Then Exit Sub

        Dim axisMin As Double = chartArea.AxisX.Minimum
        Dim axisMax As Double = chartArea.AxisX.Maximum
        Dim axisRange As Double = axisMax - axisMin
        ' Not (> ) also leaves on NaN, the range of an axis that has no points yet (first paint).
        If Not axisRange > 0.0001 Then Exit Sub

        Dim sliderRange As Double = RangeSlider1.Maximum - RangeSlider1.Minimum
        If sliderRange <= 0.0001 Then Exit Sub

        ' These X values are pixel offsets from the plot's left edge. Example: a 400 px plot,
        ' slider 0..200 and a start of 10 give 20 px.
        Dim handleStartX As Integer = CInt(plotRectF.Width * (RangeSlider1.StartValue - RangeSlider1.Minimum) / sliderRange)
        Dim handleEndX As Integer = CInt(plotRectF.Width * (RangeSlider1.EndValue - RangeSlider1.Minimum) / sliderRange)

        ' The cut edges sit outside the pass band by the transition widths of the current unit.
        Dim cutStart_Axis As Double
        Dim cutEnd_Axis As Double
        If X軸TorF表示 = "f" Then  '周波数f
            cutStart_Axis = 開始f - 開始遷移幅f
            cutEnd_Axis = 終了f + 終了遷移幅f
        Else                        '周期T　
            cutStart_Axis = 開始T - 開始遷移幅T
            cutEnd_Axis = 終了T + 終了遷移幅T
        End If

        Dim filterCutStartX As Integer
        Dim filterCutEndX As Integer

        ' For example, on a linear axis of 0..20 with a 400 px plot, a cut end of 25 gives a ratio
        ' of 1.25, which is capped at 1, so the edge falls at 400 px.
        If Not X軸対数表示 Then
            filterCutStartX = CInt(plotRectF.Width * Math.Max((cutStart_Axis - axisMin) / axisRange, 0))
            filterCutEndX = CInt(plotRectF.Width * Math.Min((cutEnd_Axis - axisMin) / axisRange, 1))
        Else
            filterCutStartX = CInt(plotRectF.Width * Math.Max(RATIOfromLOG(cutStart_Axis, axisMax, axisMin), 0))
            filterCutEndX = CInt(plotRectF.Width * Math.Min(RATIOfromLOG(cutEnd_Axis, axisMax, axisMin), 1))
        End If

        ' Every X offset is clamped into the plot width, so the fills stay inside the plot.
        handleStartX = Math.Max(0, Math.Min(handleStartX, CInt(plotRectF.Width)))
        handleEndX = Math.Max(0, Math.Min(handleEndX, CInt(plotRectF.Width)))
        filterCutStartX = Math.Max(0, Math.Min(filterCutStartX, CInt(plotRectF.Width)))
        filterCutEndX = Math.Max(0, Math.Min(filterCutEndX, CInt(plotRectF.Width)))

        Dim g As Graphics = e.ChartGraphics.Graphics
        Using fillBrush As New SolidBrush(Color.FromArgb(50, Color.Gray))
            ' Fills the areas outside the cut edges, each only when it has a positive width.
            If filterCutStartX > 0 Then
                g.FillRectangle(fillBrush, plotRectF.X, plotRectF.Y, CSng(filterCutStartX), plotRectF.Height)
            End If
            If plotRectF.Width - filterCutEndX > 0 Then
                g.FillRectangle(fillBrush, plotRectF.X + filterCutEndX, plotRectF.Y, plotRectF.Width - filterCutEndX, plotRectF.Height)
            End If
        End Using

        Using transitionBrush As New SolidBrush(Color.FromArgb(50, Color.LightGray))
            ' Fills the transition bands only when the handle lies inside the cut edge.
            If handleStartX - filterCutStartX > 0 Then
                g.FillRectangle(transitionBrush, plotRectF.X + filterCutStartX, plotRectF.Y, CSng(handleStartX - filterCutStartX), plotRectF.Height)
            End If
            If filterCutEndX - handleEndX > 0 Then
                g.FillRectangle(transitionBrush, plotRectF.X + handleEndX, plotRectF.Y, CSng(filterCutEndX - handleEndX), plotRectF.Height)
            End If
        End Using
    End Sub

#End Region 'スライダー描画・フィルタ幅を可視化 PrePaint


#Region "PROCESS_スライダー範囲_変更"
    ''' <summary>
    ''' Places the handles at the given axis values. A Nothing value leaves that handle at the track
    ''' end. The start is capped at axisMax - 0.1, the end raised to axisMin + 0.1, and the end kept
    ''' at least 0.1 above the start. For example, on 0..20, a start of 25 becomes 19.9 and the end
    ''' becomes 20.
    ''' </summary>
    Private Sub スライダー範囲セット(Torf1 As Double?, Torf2 As Double?)
        If RangeSlider1 Is Nothing OrElse Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 Then Exit Sub

        Dim chartArea As DataVisualization.Charting.ChartArea = Chartフーリエa.ChartAreas(0)
        Dim axisMin As Double = chartArea.AxisX.Minimum
        Dim axisMax As Double = chartArea.AxisX.Maximum
        ' A NaN limit means the axis has no points yet, so nothing is set.
        If Double.IsNaN(axisMin) OrElse Double.IsNaN(axisMax) OrElse axisMax - axisMin <= 0.0001 Then Exit Sub

        Dim chartOriginFromZero As Double = If(SliderRatio <= 0.0001, 1.0, SliderRatio)

        Dim inputUpdatedFrom_Torf1 As Boolean = False
        Dim inputUpdatedFrom_Torf2 As Boolean = False

        If Torf1 IsNot Nothing Then
            If Torf1 < axisMin Then Torf1 = axisMin
            If Torf1 > axisMax - 0.1 Then Torf1 = axisMax - 0.1
        Else
            inputUpdatedFrom_Torf1 = True
        End If

        If Torf2 IsNot Nothing Then
            If Torf2 < axisMin + 0.1 Then Torf2 = axisMin + 0.1
            If Torf2 > axisMax Then Torf2 = axisMax
        Else
            inputUpdatedFrom_Torf2 = True
        End If

        If Torf2 <= Torf1 Then
            Torf2 = Torf1 + 0.1
        End If

        isProgrammaticChange_RangeSlider = True
        Try
            ' Same bounds as スライダー最大最小設定, using the same bound-ordering rule.
            Dim sliderVisualMin As Single = CSng(chartArea.AxisX.Minimum / chartOriginFromZero)
            Dim sliderVisualMax As Single = CSng(chartArea.AxisX.Maximum / chartOriginFromZero)

            If sliderVisualMin > RangeSlider1.Maximum Then
                RangeSlider1.Maximum = sliderVisualMax
                RangeSlider1.Minimum = sliderVisualMin
            Else
                RangeSlider1.Minimum = sliderVisualMin
                RangeSlider1.Maximum = sliderVisualMax
            End If

            ' Both handles first span the whole track, and then each given value is placed.
            RangeSlider1.StartValue = RangeSlider1.Minimum
            RangeSlider1.EndValue = RangeSlider1.Maximum

            Dim currentSliderTrackLength As Single = RangeSlider1.Maximum - RangeSlider1.Minimum
            If currentSliderTrackLength <= 0.0001F Then currentSliderTrackLength = 1.0F

            If Not inputUpdatedFrom_Torf1 Then
                If Not X軸対数表示 Then
                    ' Linear mode places the handle at value divided by ratio. For example, 5 Hz
                    ' becomes 50.
                    RangeSlider1.StartValue = CSng(Torf1 / chartOriginFromZero)
                Else
                    ' Log mode scales the value's log fraction by the track length, adds the
                    ' minimum and clamps the result to the track.
                    Dim sliderStartValue As Single = currentSliderTrackLength * CSng(RATIOfromLOG(CDbl(Torf1), axisMax, axisMin)) + RangeSlider1.Minimum
                    RangeSlider1.StartValue = Math.Min(Math.Max(sliderStartValue, RangeSlider1.Minimum), RangeSlider1.Maximum)
                End If
            End If

            If Not inputUpdatedFrom_Torf2 Then
                If Not X軸対数表示 Then
                    RangeSlider1.EndValue = CSng(Torf2 / chartOriginFromZero)
                Else
                    Dim sliderEndValue As Single = currentSliderTrackLength * CSng(RATIOfromLOG(CDbl(Torf2), axisMax, axisMin)) + RangeSlider1.Minimum
                    RangeSlider1.EndValue = Math.Min(Math.Max(sliderEndValue, RangeSlider1.Minimum), RangeSlider1.Maximum)
                End If
            End If

        Finally
            isProgrammaticChange_RangeSlider = False
        End Try
    End Sub
#End Region 'PROCESS_スライダー範囲_変更

#Region "スムージング_変更"

#Region "スムージングNUDtoTRT /  TRTtoNUD"
    ''' <summary>
    ''' Mirrors the trackbar into the NUD while dragging, with the NUD handler muted so no smoothing
    ''' runs. The value is clamped to the NUD range. Recalculation happens on MouseUp.
    ''' </summary>
    Private Sub TrackBarスムージング_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarスムージング.ValueChanged
        If 連動_TrackBarスムージング AndAlso NUDスムージング IsNot Nothing Then
            連動_NUDスムージング = False

            Try
                Dim targetTrackBarValue As Decimal = CDec(TrackBarスムージング.Value)
                Dim clampedTrackBarValue As Decimal = Math.Min(Math.Max(targetTrackBarValue, NUDスムージング.Minimum), NUDスムージング.Maximum)

                NUDスムージング.Value = clampedTrackBarValue
                TrackBarスムージング.Value = CDbl(clampedTrackBarValue)
            Finally
                連動_NUDスムージング = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Releasing the trackbar always re-smooths. If the NUD already matches, because the drag
    ''' already synced it, only the recalculation runs.
    ''' </summary>
    Private Sub TrackBarスムージング_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarスムージング.MouseUp
        If NUDスムージング Is Nothing Then Return

        isSmoothBandFChange_ORG = True

        Dim targetTrackBarValue As Decimal = CDec(TrackBarスムージング.Value)
        Dim clampedTrackBarValue As Decimal = Math.Min(Math.Max(targetTrackBarValue, NUDスムージング.Minimum), NUDスムージング.Maximum)

        ' Compares the clamped trackbar value with the NUD value.
        If NUDスムージング.Value = clampedTrackBarValue Then
            UpdateSmoothingProcess()
            Exit Sub
        End If

        連動_NUDスムージング = False
        Try
            NUDスムージング.Value = clampedTrackBarValue
            TrackBarスムージング.Value = CDbl(clampedTrackBarValue)
        Finally
            連動_NUDスムージング = True
        End Try

        UpdateSmoothingProcess()
    End Sub

    ''' <summary>
    ''' A spin or typed change mirrors into the trackbar, with the trackbar handler muted, and then
    ''' recalculates at once.
    ''' </summary>
    Private Sub NUDスムージング_ValueChanged(sender As Object, e As EventArgs) Handles NUDスムージング.ValueChanged
        If 連動_NUDスムージング AndAlso TrackBarスムージング IsNot Nothing Then
            連動_TrackBarスムージング = False
            Try
                Dim targetNudValue As Decimal = NUDスムージング.Value
                Dim clampedNudValue As Decimal = Math.Min(Math.Max(targetNudValue, CDec(TrackBarスムージング.Minimum)), CDec(TrackBarスムージング.Maximum))

                NUDスムージング.Value = clampedNudValue
                TrackBarスムージング.Value = CDbl(clampedNudValue)

            Finally
                連動_TrackBarスムージング = True
            End Try

            UpdateSmoothingProcess()
        End If
    End Sub
#End Region 'スムージングNUDtoTRT /  TRTtoNUD

#Region "スムージング計算"
    ''' <summary>
    ''' Writes the start and end into the NUDs with the range handler muted, skipping NaN and
    ''' infinite values and clamping to each control's bounds. If the given start width exceeds the
    ''' new start, the width NUD is set to the start; for example, a start of 0.3 and a width of 0.5
    ''' give 0.3.
    ''' </summary>
    Private Sub 値セット_引数toNUD(開始 As Double,
             終了 As Double,
             開始遷移幅 As Double)
        If NUD開始 Is Nothing OrElse NUD終了 Is Nothing Then Exit Sub

        isProgrammaticChange = True

        Try
            If Not Double.IsNaN(開始) AndAlso Not Double.IsInfinity(開始) Then
                Dim clampedStart As Double = Math.Min(Math.Max(CDbl(NUD開始.Minimum), 開始), CDbl(NUD開始.Maximum))
                NUD開始.Value = CDec(clampedStart)
            End If
            If Not Double.IsNaN(終了) AndAlso Not Double.IsInfinity(終了) Then
                Dim clampedEnd As Double = Math.Min(Math.Max(CDbl(NUD終了.Minimum), 終了), CDbl(NUD終了.Maximum))
                NUD終了.Value = CDec(clampedEnd)
            End If

            If NUD開始遷移幅 IsNot Nothing Then
                Dim start01 As Double = CDbl(NUD開始.Value)
                If start01 - 開始遷移幅 < 0 Then NUD開始遷移幅.Value = CDec(start01)
            End If
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Reads the four NUDs into the fields of the current unit and derives the other unit from
    ''' them.
    ''' </summary>
    Private Sub 値セット_NUDtoクラス変数()
        If X軸TorF表示 = "f" Then '周波数
            開始f = CDbl(NUD開始.Value)
            終了f = CDbl(NUD終了.Value)
            開始遷移幅f = CDbl(NUD開始遷移幅.Value)
            終了遷移幅f = CDbl(NUD終了遷移幅.Value)

            Tf_変換一括(開始f, 終了f, 開始遷移幅f, 終了遷移幅f,
               開始T, 終了T, 開始遷移幅T, 終了遷移幅T)
        Else                        '周期T
            開始T = CDbl(NUD開始.Value)
            終了T = CDbl(NUD終了.Value)
            開始遷移幅T = CDbl(NUD開始遷移幅.Value)
            終了遷移幅T = CDbl(NUD終了遷移幅.Value)

            Tf_変換一括(開始T, 終了T, 開始遷移幅T, 終了遷移幅T,
               開始f, 終了f, 開始遷移幅f, 終了遷移幅f)
        End If
    End Sub


#End Region 'スムージング計算

#Region "ChartContextmenu"
    ''' <summary>
    ''' Toggles the spectrum's Y log scale and redraws both curves. The saved limits for the new
    ''' scale are then applied, because DT_ChartSetting keeps separate linear and log columns.
    ''' </summary>
    Private Sub Y軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y軸対数目盛ToolStripMenuItem.Click
        Y軸対数目盛ToolStripMenuItem.Checked = Not Y軸対数目盛ToolStripMenuItem.Checked
        Y軸対数表示 = Y軸対数目盛ToolStripMenuItem.Checked

        isProgrammaticChange = True
        Try
            グラフ描画_フーリエa(True, True)
            Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            スライダー描画位置再設定()
            Chartフーリエa.Refresh()
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' The X log scale also changes how handles map to the axis, so the slider handles are
    ''' recomputed from the NUDs after the axes change.
    ''' </summary>
    Private Sub X軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X軸対数目盛ToolStripMenuItem.Click
        X軸対数目盛ToolStripMenuItem.Checked = Not X軸対数目盛ToolStripMenuItem.Checked
        X軸対数表示 = X軸対数目盛ToolStripMenuItem.Checked

        isProgrammaticChange = True
        Try
            グラフ描画_フーリエa(True, True)
            Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            Chartフーリエa.Invalidate()
            スライダー描画位置再設定()
            スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))
            Chartフーリエa.Refresh()
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Choosing the mode that is already checked only sets the variable. Otherwise the X axis is
    ''' restored first, so the band is clamped against the frequency axis before the filter and
    ''' redraw.
    ''' </summary>
    Private Sub 周波数f表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周波数f表示ToolStripMenuItem.Click
        If 周波数f表示ToolStripMenuItem.Checked Then
            X軸TorF表示 = "f"
            Exit Sub
        End If

        X軸TorF表示 = "f"

        周波数f表示ToolStripMenuItem.Checked = True
        周期T表示ToolStripMenuItem.Checked = False

        isProgrammaticChange = True
        Try
            X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            値セット_クラス変数to規制toクラス変数andNUD()

            フーリエa調整後生成(False)
            グラフ描画_フーリエa(True, True)

            Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            スライダー描画位置再設定()
            スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))

            NUD_周波数表示()
            Chartフーリエa.Refresh()
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the frequency switch for period display.
    ''' </summary>
    Private Sub 周期T表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周期T表示ToolStripMenuItem.Click
        If 周期T表示ToolStripMenuItem.Checked Then
            X軸TorF表示 = "T"
            Exit Sub
        End If

        X軸TorF表示 = "T"

        周波数f表示ToolStripMenuItem.Checked = False
        周期T表示ToolStripMenuItem.Checked = True

        isProgrammaticChange = True
        Try
            X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            値セット_クラス変数to規制toクラス変数andNUD()

            フーリエa調整後生成(False)
            グラフ描画_フーリエa(True, True)

            Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
            スライダー描画位置再設定()
            スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))

            NUD_周期表示()
            Chartフーリエa.Refresh()
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

#End Region

#Region "Proccess_SmoothBand描画"
    ''' <summary>
    ''' Takes the smoothing frequency from the NUD, re-smooths the unfiltered spectrum, filters it
    ''' again from scratch because the base changed, then redraws with the saved axes.
    ''' </summary>
    Private Sub UpdateSmoothingProcess()
        If NUDスムージング Is Nothing Then Exit Sub

        平滑化周波数 = CDbl(NUDスムージング.Value)

        isSmoothBandFChange_ORG = True

        フーリエa調整前生成()
        フーリエa調整後生成(False)

        グラフ描画_フーリエa(True, True)

        Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
        X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)

        スライダー描画位置再設定()
    End Sub

    ''' <summary>
    ''' Runs only when the flag is set. It smooths from cCa_ORG each time, so repeated changes never
    ''' smooth an already-smoothed array.
    ''' </summary>
    Private Sub フーリエa調整前生成()
        If Not isSmoothBandFChange_ORG Then
            Exit Sub
        End If

        If cCa_ORG IsNot Nothing AndAlso NN > 0 AndAlso dt > 0 Then
            Ca_ORG平滑化 = 平滑化_ラグウインドウC(cCa_ORG, NN, dt, 平滑化周波数)
        End If

        isSmoothBandFChange_ORG = False
    End Sub

    ''' <summary>
    ''' Applies the band to the smoothed spectrum. The lower transition edge is floored at 0; for
    ''' example, a start of 0.1 with a width of 0.5 gives 0. The difference path updates the
    ''' previous CUT using the previous and new bands, and the full path rebuilds CUT from ORG.
    ''' </summary>
    Private Sub フーリエa調整後生成(isフィルター差分 As Boolean)
        If dt <= 0 OrElse NN <= 0 OrElse Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 Then
            Exit Sub
        End If

        Dim k開始遷移幅f As Double = 開始遷移幅f
        Dim k終了遷移幅f As Double = 終了遷移幅f
        Dim k開始f As Double = 開始f
        Dim k終了f As Double = 終了f

        ' The upper edge is the end plus its width, with no cap.
        Dim k通過下限遷移f As Double = Math.Max(0, k開始f - k開始遷移幅f)
        Dim k通過上限遷移f As Double = k終了f + k終了遷移幅f

        ' Sampling frequency, for example 100 Hz for dt = 0.01.
        Dim sampleF As Double = 1 / dt
        Dim kNumberOfHp As Integer = 0
        Dim kNumberOfLp As Integer = 0
        Dim kNumberOfSbHp As Integer = 0
        Dim kNumberOfSbLp As Integer = 0

        If isフィルター差分 Then
            Ca_CUT平滑化 = バンドパスフィルターDouble差分(Ca_CUT平滑化, Ca_ORG平滑化, NNfold, sampleF, 通過下限遷移f0, 通過下限f0, 通過上限f0, 通過上限遷移f0, k通過下限遷移f, k開始f, k終了f, k通過上限遷移f)
        Else
            バンドパスフィルターk設定(NN, sampleF, k開始f, k終了f, k開始遷移幅f, k終了遷移幅f, kNumberOfHp, kNumberOfLp, kNumberOfSbHp, kNumberOfSbLp)
            Ca_CUT平滑化 = バンドパスフィルターDouble(Ca_ORG平滑化, NNfold, df, k通過下限遷移f, k開始f, k終了f, k通過上限遷移f, kNumberOfHp, kNumberOfLp, kNumberOfSbHp, kNumberOfSbLp)
        End If

        通過下限遷移f0 = k通過下限遷移f
        通過下限f0 = k開始f
        通過上限f0 = k終了f
        通過上限遷移f0 = k通過上限遷移f
    End Sub

    ''' <summary>
    ''' Filters the unsmoothed complex spectrum with the same band, mirrors it to NN points and
    ''' transforms it back with direction 1. The real parts become Xa_CUT, NN long.
    ''' </summary>
    Private Sub 時刻歴a調整後生成()
        If dt <= 0 OrElse NN <= 0 OrElse Chartフーリエa Is Nothing OrElse
       Chartフーリエa.ChartAreas.Count = 0 OrElse cCa_ORG Is Nothing Then

            Exit Sub
        End If

        Dim k開始遷移幅f As Double = 開始遷移幅f
        Dim k終了遷移幅f As Double = 終了遷移幅f
        Dim k開始f As Double = 開始f
        Dim k終了f As Double = 終了f

        Dim k通過下限遷移f As Double = Math.Max(0, k開始f - k開始遷移幅f)
        Dim k通過上限遷移f As Double = k終了f + k終了遷移幅f

        Dim sampleF As Double = 1 / dt
        Dim kNumberOfHp As Integer = 0
        Dim kNumberOfLp As Integer = 0
        Dim kNumberOfSbHp As Integer = 0
        Dim kNumberOfSbLp As Integer = 0

        バンドパスフィルターk設定(NN, sampleF, k開始f, k終了f, k開始遷移幅f, k終了遷移幅f, kNumberOfHp, kNumberOfLp, kNumberOfSbHp, kNumberOfSbLp)

        Dim CaCUT As Numerics.Complex() = バンドパスフィルターComplex(cCa_ORG, df, k通過下限遷移f, k開始f, k終了f, k通過上限遷移f, kNumberOfHp, kNumberOfLp, kNumberOfSbHp, kNumberOfSbLp)
        ' The band-passed half spectrum is mirrored back into a full NN-long spectrum before the
        ' inverse transform; the filter's count outputs tell 後半反転共役 where to work.
        Dim CaCUTShifted As Numerics.Complex() = 後半反転共役(CaCUT, NN, kNumberOfHp, kNumberOfSbLp)

        Dim XaCUT = FFTc(CaCUTShifted, 1)

        If XaCUT IsNot Nothing Then
            ' Imaginary parts are dropped.
            Xa_CUT = XaCUT.Select(Function(c) c.Real).ToArray
        End If
    End Sub

#End Region

#End Region 'スムージング_変更

#Region "NUD_単位設定"
    ''' <summary>
    ''' Unit labels for frequency mode; NUD_周期表示 sets the period-mode labels.
    ''' </summary>
    Private Sub NUD_周波数表示()
        Label周波数.Text = "周波数"
        Label単位1.Text = "Hz"
        Label単位2.Text = "Hz"
        Label単位3.Text = "Hz"
        Label単位4.Text = "Hz"
    End Sub

    Private Sub NUD_周期表示()
        Label周波数.Text = "周期"
        Label単位1.Text = "s"
        Label単位2.Text = "s"
        Label単位3.Text = "s"
        Label単位4.Text = "s"
    End Sub

#End Region

    ''' <summary>
    ''' Gets the min/max X axis values from the currently visible data series.
    ''' </summary>
    Private Function GetDefaultAxisRangeFromSeries(ByRef outMin As Double, ByRef outMax As Double) As Boolean
        If Chartフーリエa Is Nothing OrElse Chartフーリエa.Series.Count = 0 Then Return False

        ' Only positive X values count, across all series. The log branch passes them to
        ' グラフ対数MaxMin調整 with limits 0.01..1000. The linear branch starts at 0 and rounds the
        ' maximum up with CeilingMath5.
        Dim dataMinX As Double = Double.MaxValue
        Dim dataMaxX As Double = Double.MinValue
        Dim hasData As Boolean = False

        For Each s As DataVisualization.Charting.Series In Chartフーリエa.Series
            For Each dp As DataVisualization.Charting.DataPoint In s.Points
                If dp.XValue > 0 Then
                    dataMinX = Math.Min(dataMinX, dp.XValue)
                    dataMaxX = Math.Max(dataMaxX, dp.XValue)
                    hasData = True
                End If
            Next
        Next

        If Not hasData Then Return False

        If X軸対数表示 Then
            グラフ対数MaxMin調整(dataMinX, dataMaxX, 0.01, 1000, outMin, outMax, True)
        Else
            outMin = 0
            If dataMaxX <= 0 Then
                outMax = 1
            Else
                outMax = CeilingMath5(dataMaxX, 1)
            End If
        End If

        ' Keeps the range ordered. For example, a log minimum of 1 gives a maximum of 10, and a
        ' linear minimum of 0 gives a maximum of 1.
        If outMin >= outMax Then
            If X軸対数表示 Then
                outMax = outMin * 10
            Else
                outMax = outMin + 1
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Shows the time-history maximum and its third column for row 0 (before) and row 1 (after).
    ''' -9999 marks a cell that could not be read, and such a cell is shown as "-".
    ''' </summary>
    Private Sub 最大値表示更新()
        If DT_最大値 Is Nothing OrElse DT_最大値.Rows.Count < 1 Then
            Label加速度MAX調整前.Text = "加速度MAX(調整前): -"
        Else
            Const NO_DATA_MARKER As Double = -9999.0
            Dim CX_beforeValue As Double = GetSafeDTtoDouble(DT_最大値, "時刻歴a_Max", 0, NO_DATA_MARKER)
            Dim CX_timeBeforeValue As Double = GetSafeDTtoDouble(DT_最大値, "時刻歴a_Time", 0, NO_DATA_MARKER)

            If CX_beforeValue <> NO_DATA_MARKER AndAlso CX_timeBeforeValue <> NO_DATA_MARKER Then
                Label加速度MAX調整前.Text = $"加速度MAX(調整前): {CX_beforeValue:0.000}m/s² ({CX_timeBeforeValue:0.000}s)"
            Else
                Label加速度MAX調整前.Text = "加速度MAX(調整前): -"
            End If
        End If

        If DT_最大値 Is Nothing OrElse DT_最大値.Rows.Count < 2 Then
            Label加速度MAX調整後.Text = "加速度MAX(調整後): -"
            Exit Sub
        End If

        Const NO_DATA_MARKER_AFTER As Double = -9999
        Dim CX_afterValue As Double = GetSafeDTtoDouble(DT_最大値, "時刻歴a_Max", 1, NO_DATA_MARKER_AFTER)
        Dim CX_timeAfterValue As Double = GetSafeDTtoDouble(DT_最大値, "時刻歴a_Time", 1, NO_DATA_MARKER_AFTER)

        If CX_afterValue <> NO_DATA_MARKER_AFTER AndAlso CX_timeAfterValue <> NO_DATA_MARKER_AFTER Then
            Label加速度MAX調整後.Text = $"加速度MAX(調整後): {CX_afterValue:0.000}m/s² ({CX_timeAfterValue:0.000}s)"
        Else
            Label加速度MAX調整後.Text = "加速度MAX(調整後): -"
        End If
    End Sub

#Region "MenuItem_GraphSetting"
    ''' <summary>
    ''' Opens the axis dialog with the spectrum's current limits. On OK the limits go into the
    ''' linear or log columns of the current scale and are applied. The NUDs and slider are then
    ''' renormalised to the new axis.
    ''' </summary>
    Private Sub TSMI2_グラフの設定_Click(sender As Object, e As EventArgs) Handles TSMI2_グラフの設定.Click
        If Chartフーリエa Is Nothing OrElse Chartフーリエa.ChartAreas.Count = 0 Then
            Exit Sub
        End If

        Dim axisMin As Double
        Dim axisMax As Double
        Dim xAxisMin As Double
        Dim xAxisMax As Double

        With Chartフーリエa.ChartAreas(0)
            axisMin = .AxisY.Minimum
            axisMax = .AxisY.Maximum
            xAxisMin = .AxisX.Minimum
            xAxisMax = .AxisX.Maximum
        End With

        Using fq As New グラフ設定考慮範囲
            fq.StartPosition = FormStartPosition.CenterParent
            fq.Ymin = axisMin
            fq.Ymax = axisMax
            fq.Xmin = xAxisMin
            fq.Xmax = xAxisMax
            ' The dialog accepts limits from 0 to 10000 on both axes.
            fq.Yminimum = 0.0
            fq.Ymaximum = 10000.0
            fq.Xminimum = 0.0     ' X軸の Minimum (範囲の下限) を設定
            fq.Xmaximum = 10000.0 ' X軸の Maximum (範囲の上限) を設定

            If fq.ShowDialog(Me) = DialogResult.OK Then
                axisMin = fq.Ymin
                axisMax = fq.Ymax
                xAxisMin = fq.Xmin
                xAxisMax = fq.Xmax

                If Not Y軸対数表示 Then
                    DT_ChartSetting(1).Item("Ymin線形軸用") = axisMin
                    DT_ChartSetting(1).Item("Ymax線形軸用") = axisMax
                Else
                    DT_ChartSetting(1).Item("Ymin対数軸用") = axisMin
                    DT_ChartSetting(1).Item("Ymax対数軸用") = axisMax
                End If

                If Not X軸対数表示 Then
                    DT_ChartSetting(1).Item("Xmin線形軸用") = xAxisMin
                    DT_ChartSetting(1).Item("Xmax線形軸用") = xAxisMax
                Else
                    DT_ChartSetting(1).Item("Xmin対数軸用") = xAxisMin
                    DT_ChartSetting(1).Item("Xmax対数軸用") = xAxisMax
                End If

                ' Both flags stay set until the axes, NUDs and slider are consistent.
                isProgrammaticChange = True
                isProgrammaticChange_RangeSlider = True
                Try
                    Y軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
                    X軸範囲セット_既存maxmin(Chartフーリエa, 1, DT_ChartSetting)
                    値セット_クラス変数to規制toクラス変数andNUD()
                    スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))
                Finally
                    isProgrammaticChange = False
                    isProgrammaticChange_RangeSlider = False
                End Try

                ' Calling the drag handler with the flags cleared copies the repositioned handles
                ' back into the NUDs and fields, and repaints.
                RangeSlider1_RangeChanged(RangeSlider1, EventArgs.Empty)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The time chart has only linear limits, stored in row 0.
    ''' </summary>
    Private Sub TSMI1_グラフの設定_Click(sender As Object, e As EventArgs) Handles TSMI1_グラフの設定.Click
        If Chart時刻歴a Is Nothing OrElse Chart時刻歴a.ChartAreas.Count = 0 Then
            Exit Sub
        End If

        Dim axisMin As Double
        Dim axisMax As Double
        Dim xAxisMin As Double
        Dim xAxisMax As Double

        With Chart時刻歴a.ChartAreas(0)
            axisMin = .AxisY.Minimum
            axisMax = .AxisY.Maximum
            xAxisMin = .AxisX.Minimum
            xAxisMax = .AxisX.Maximum
        End With

        Using fq As New グラフ設定考慮範囲
            fq.StartPosition = FormStartPosition.CenterParent
            fq.Ymin = axisMin
            fq.Ymax = axisMax
            fq.Xmin = xAxisMin
            fq.Xmax = xAxisMax
            ' The Y range may be negative because acceleration changes sign.
            fq.Yminimum = -10000.0
            fq.Ymaximum = 10000
            fq.Xminimum = 0.0     ' X軸の Minimum (範囲の下限) を設定
            fq.Xmaximum = 10000.0 ' X軸の Maximum (範囲の上限) を設定

            If fq.ShowDialog(Me) = DialogResult.OK Then
                axisMin = fq.Ymin
                axisMax = fq.Ymax

                xAxisMin = fq.Xmin
                xAxisMax = fq.Xmax

                DT_ChartSetting(0).Item("Ymin線形軸用") = axisMin
                DT_ChartSetting(0).Item("Ymax線形軸用") = axisMax
                DT_ChartSetting(0).Item("Xmin線形軸用") = xAxisMin
                DT_ChartSetting(0).Item("Xmax線形軸用") = xAxisMax

                Y軸範囲セット_既存maxmin(Chart時刻歴a, 0, DT_ChartSetting)
                X軸範囲セット_既存maxmin(Chart時刻歴a, 0, DT_ChartSetting)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Recomputes both spectrum rows of DT_最大値, then sets the Y axis from them.
    ''' </summary>
    Private Sub TSMI2_Y軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI2_Y軸範囲自動.Click
        If Ca_ORG平滑化 IsNot Nothing AndAlso Ca_CUT平滑化 IsNot Nothing Then
            最大値抽出(Ca_ORG平滑化, 列f, "フーリエa", "ORG")
            最大値抽出(Ca_CUT平滑化, 列f, "フーリエa", "CUT")

            Y軸範囲セット_新規maxmin(Chartフーリエa, 1, DT_ChartSetting, DT_最大値, "フーリエa_Max", "フーリエa_Min")

            スライダー描画位置再設定()
            スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))
            Chartフーリエa.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Frequency mode ends the axis at the last frequency. Period mode uses 列T(1) = 1/df = NN*dt,
    ''' the longest finite period; for example, NN = 4096 and dt = 0.01 give 40.96 s.
    ''' </summary>
    Private Sub TSMI2_X軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI2_X軸範囲自動.Click
        If X軸TorF表示 = "f" Then
            If 列f IsNot Nothing AndAlso 列f.Length > 0 Then
                X軸範囲セット_指定maxmin(Chartフーリエa, 1, DT_ChartSetting, 列f(列f.Length - 1), 0, Nothing, Nothing)
            End If
        Else 'X軸TorF表示 = "T"
            If 列T IsNot Nothing AndAlso 列T.Length > 0 Then
                X軸範囲セット_指定maxmin(Chartフーリエa, 1, DT_ChartSetting, 列T(1), 0, Nothing, Nothing)
            End If
        End If

        スライダー描画位置再設定()
        スライダー範囲セット(CDbl(NUD開始.Value), CDbl(NUD終了.Value))

        Chartフーリエa.Refresh()
    End Sub

    ''' <summary>
    ''' Updates only row 0 (ORG) before setting the Y axis.
    ''' </summary>
    Private Sub TSMI1_Y軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI1_Y軸範囲自動.Click
        If Xa_ORG IsNot Nothing Then
            最大値抽出(Xa_ORG, 列Time, "時刻歴a", "ORG")
            Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴a, 0, DT_ChartSetting, DT_最大値, "時刻歴a_Max", "時刻歴a_Min")
        End If
    End Sub

    ''' <summary>
    ''' Ends the time axis at the last considered sample, limited by the column length.
    ''' </summary>
    Private Sub TSMI1_X軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI1_X軸範囲自動.Click
        If 列Time IsNot Nothing AndAlso 列Time.Length > 0 Then
            Dim indexEnd As Integer = Math.Min(入力波STEP数_考慮範囲 - 1,
                                           列Time.Length - 1)
            If indexEnd >= 0 Then
                X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴a, 0, DT_ChartSetting, 列Time(indexEnd), 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the chart that opened either menu in TOP画面.親コントロール.
    ''' </summary>
    Private Sub ContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening, ContextMenuStrip2.Opening
        Dim cms As ContextMenuStrip
        cms = CType(sender, ContextMenuStrip)
        If cms IsNot Nothing AndAlso cms.SourceControl IsNot Nothing Then
            TOP画面.親コントロール = cms.SourceControl
        End If
    End Sub

#End Region 'MenuItem_GraphSetting

    ''' <summary>
    ''' Builds a table of both spectra against f or T, binds it to the chart while the value dialog
    ''' is open, and unbinds it afterwards.
    ''' </summary>
    Private Sub TSMI2_数値データ_Click(sender As Object, e As EventArgs) Handles TSMI2_数値データ.Click

        If Ca_ORG平滑化 Is Nothing OrElse Ca_CUT平滑化 Is Nothing OrElse 列f Is Nothing OrElse 列T Is Nothing Then
            MessageBox.Show("フーリエ解析データが生成されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim DT_renew As DataTable
        ' Static arrays keep their contents between calls.
        Static ColumnNames() As String = New String() {"調整前", "調整後"}
        Static SelectColumn() As Boolean = New Boolean() {True, True}
        Dim FourierAmplitude As Double()() = New Double()() {Ca_ORG平滑化, Ca_CUT平滑化}

        If X軸TorF表示 = "f" Then
            DT_renew = CDataTable時刻歴用("DT", "f", ColumnNames, SelectColumn, 列f, FourierAmplitude)
        Else
            Dim dtTemp As DataTable = CDataTable時刻歴用("DT", "T", ColumnNames, SelectColumn, 列T, FourierAmplitude)
            ' The primary key is removed before sorting, and the sorted view is copied into a new
            ' table ordered by ascending period.
            dtTemp.PrimaryKey = Nothing
            dtTemp.DefaultView.Sort = "T ASC"
            DT_renew = dtTemp.DefaultView.ToTable()
        End If

        Chartフーリエa.DataSource = DT_renew
        Chartフーリエa.Series(0).YValueMembers = "調整前"
        Chartフーリエa.Series(1).YValueMembers = "調整後"
        Chartフーリエa.Series(0).XValueMember = X軸TorF表示
        Chartフーリエa.Series(1).XValueMember = X軸TorF表示

        Dim SeriesNames As String() = {"調整前", "調整後"}
        Using HYOUJI As New 数値取得

            HYOUJI.StartPosition = FormStartPosition.CenterParent
            HYOUJI.CHARTx = Chartフーリエa
            HYOUJI.DTx = DT_renew
            HYOUJI.xColName = X軸TorF表示
            HYOUJI.ケース表示名 = SeriesNames
            HYOUJI.yColStartID = 1
            HYOUJI.数値FormatX = "0.000"
            HYOUJI.数値FormatY = "0.000"
            HYOUJI.ShowDialog(Me)
        End Using
        Chartフーリエa.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' The rows are limited to the shortest of the considered count, 列Time, Xa_ORG and, when
    ''' present, Xa_CUT.
    ''' </summary>
    Private Sub TSMI1_数値データ_Click(sender As Object, e As EventArgs) Handles TSMI1_数値データ.Click

        If Xa_ORG Is Nothing OrElse 列Time Is Nothing OrElse 列Time.Length = 0 Then
            MessageBox.Show("時刻歴データが生成されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim pointsToDisplay As Integer = Math.Min(入力波STEP数_考慮範囲, 列Time.Length)
        pointsToDisplay = Math.Min(pointsToDisplay, Xa_ORG.Length)
        If Xa_CUT IsNot Nothing Then pointsToDisplay = Math.Min(pointsToDisplay, Xa_CUT.Length)

        If pointsToDisplay <= 0 Then
            Exit Sub
        End If

        Dim f = 列Time.Take(pointsToDisplay).ToArray()

        Static CColName() As String = New String() {"調整前"}
        Static CWaveName() As String = New String() {"調整前", "調整後"}
        Static CSelectColumn() As Boolean = New Boolean() {True}
        Static SelectColumn() As Boolean = New Boolean() {True, True}

        Dim DT_renew As DataTable
        Dim FourierAmplitude As Double()()

        ' Before BT時刻歴計算 runs, Xa_CUT is Nothing and only the before column is built.
        If Xa_CUT Is Nothing Then
            FourierAmplitude = New Double()() {Xa_ORG.Take(pointsToDisplay).ToArray()}
            DT_renew = CDataTable時刻歴用("DT", "Time", CColName, CSelectColumn, f, FourierAmplitude)
            Chart時刻歴a.DataSource = DT_renew
            If Chart時刻歴a.Series.Count > 0 Then Chart時刻歴a.Series(0).YValueMembers = "調整前"
            If Chart時刻歴a.Series.Count > 1 Then Chart時刻歴a.Series(1).YValueMembers = ""
        Else
            FourierAmplitude = New Double()() {Xa_ORG.Take(pointsToDisplay).ToArray(), Xa_CUT.Take(pointsToDisplay).ToArray()}
            DT_renew = CDataTable時刻歴用("DT", "Time", CWaveName, SelectColumn, f, FourierAmplitude)
            Chart時刻歴a.DataSource = DT_renew
            If Chart時刻歴a.Series.Count > 0 Then Chart時刻歴a.Series(0).YValueMembers = "調整前"
            If Chart時刻歴a.Series.Count > 1 Then Chart時刻歴a.Series(1).YValueMembers = "調整後"
        End If
        For Each s In Chart時刻歴a.Series
            s.XValueMember = "Time"
        Next

        Using HYOUJI As New 数値取得
            HYOUJI.StartPosition = FormStartPosition.CenterParent
            HYOUJI.CHARTx = Chart時刻歴a
            ' The dialog gets a copy of the table that is bound to the chart.
            HYOUJI.DTx = DT_renew.Copy
            HYOUJI.xColName = "Time"
            HYOUJI.yColStartID = 1
            HYOUJI.数値FormatX = "0.000"
            HYOUJI.数値FormatY = "0.000"
            HYOUJI.ShowDialog(Me)
        End Using

        Chart時刻歴a.DataSource = Nothing

    End Sub

#Region "＊閉じる：更新ボタン"

    ''' <summary>
    ''' Sets 入力波変更 to False, so the next opening restores these values. Writes the band in frequency
    ''' units, the display options and the current axis limits into the columns for the active
    ''' scale. Then copies both tables to TOP画面.DS1 and stores the smoothing frequency in DTSetting
    ''' row 0.
    ''' </summary>
    Private Sub データ登録()
        DTVarious(0).Item("入力波変更") = False

        DTVarious(0).Item("入力波考慮範囲f_開始") = 開始f
        DTVarious(0).Item("入力波考慮範囲f_終了") = 終了f
        DTVarious(0).Item("入力波考慮範囲f_開始遷移帯幅") = 開始遷移幅f
        DTVarious(0).Item("入力波考慮範囲f_終了遷移帯幅") = 終了遷移幅f

        DT_ChartSetting(1).Item("Y軸対数表示") = Y軸対数表示
        DT_ChartSetting(1).Item("X軸対数表示") = X軸対数表示
        DT_ChartSetting(1).Item("X軸TorF表示") = X軸TorF表示

        If Chartフーリエa IsNot Nothing AndAlso Chartフーリエa.ChartAreas.Count > 0 Then
            Dim ca As DataVisualization.Charting.ChartArea = Chartフーリエa.ChartAreas(0)
            If Not Y軸対数表示 Then
                DT_ChartSetting(1).Item("Ymin線形軸用") = ca.AxisY.Minimum
                DT_ChartSetting(1).Item("Ymax線形軸用") = ca.AxisY.Maximum
            Else
                DT_ChartSetting(1).Item("Ymin対数軸用") = ca.AxisY.Minimum
                DT_ChartSetting(1).Item("Ymax対数軸用") = ca.AxisY.Maximum
            End If
            If Not X軸対数表示 Then
                DT_ChartSetting(1).Item("Xmin線形軸用") = ca.AxisX.Minimum
                DT_ChartSetting(1).Item("Xmax線形軸用") = ca.AxisX.Maximum
            Else
                DT_ChartSetting(1).Item("Xmin対数軸用") = ca.AxisX.Minimum
                DT_ChartSetting(1).Item("Xmax対数軸用") = ca.AxisX.Maximum
            End If
        End If

        If Chart時刻歴a IsNot Nothing AndAlso Chart時刻歴a.ChartAreas.Count > 0 Then
            Dim ca As DataVisualization.Charting.ChartArea = Chart時刻歴a.ChartAreas(0)
            DT_ChartSetting(0).Item("Ymin線形軸用") = ca.AxisY.Minimum
            DT_ChartSetting(0).Item("Ymax線形軸用") = ca.AxisY.Maximum
            DT_ChartSetting(0).Item("Xmin線形軸用") = ca.AxisX.Minimum
            DT_ChartSetting(0).Item("Xmax線形軸用") = ca.AxisX.Maximum
        End If

        If TOP画面 IsNot Nothing AndAlso TOP画面.DS1 IsNot Nothing Then
            ' Writes the working copies back into the shared tables through DTコピー_列固定.
            DTコピー_列固定(DTVarious, TOP画面.DS1.DTVarious)
            DTコピー_列固定(DT_ChartSetting, TOP画面.DS1.DT考慮範囲_ChartSetting)

            If TOP画面.DS1.DTSetting IsNot Nothing AndAlso TOP画面.DS1.DTSetting.Rows.Count > 0 Then
                TOP画面.DS1.DTSetting(0).Item("平滑化周波数") = 平滑化周波数
            End If
        End If
    End Sub
    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        データ登録()

        ' Exact Double comparison against the snapshot. Any change in the four band values clears
        ' the first and second results.
        If CDbl(DTVarious(0).Item("入力波考慮範囲f_開始")) <> CDbl(DTVariousORG(0).Item("入力波考慮範囲f_開始")) OrElse
           CDbl(DTVarious(0).Item("入力波考慮範囲f_終了")) <> CDbl(DTVariousORG(0).Item("入力波考慮範囲f_終了")) OrElse
           CDbl(DTVarious(0).Item("入力波考慮範囲f_開始遷移帯幅")) <> CDbl(DTVariousORG(0).Item("入力波考慮範囲f_開始遷移帯幅")) OrElse
           CDbl(DTVarious(0).Item("入力波考慮範囲f_終了遷移帯幅")) <> CDbl(DTVariousORG(0).Item("入力波考慮範囲f_終了遷移帯幅")) Then

            計算結果消去_一次結果()
            計算結果消去_二次結果()

        End If

        DTVarious(0).Item("入力波変更") = False

        ' Returns OK to the caller and closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

#End Region  '更新ボタン_Click

    ''' <summary>
    ''' Disposes only this form's own tables. Their contents were already copied into the shared
    ''' tables by データ登録 when 更新 was pressed.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If DT_最大値 IsNot Nothing Then DT_最大値.Dispose()
        If DTVarious IsNot Nothing Then DTVarious.Dispose()
        If DT_ChartSetting IsNot Nothing Then DT_ChartSetting.Dispose()
    End Sub

End Class
