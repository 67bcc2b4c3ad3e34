' A settings dialog for effective strain calculation. It loads row 0 of a table in the TOP画面 data
' set into numeric and radio controls, and previews each of the SHAKE, FDEL and DYNEQ methods on
' its own chart. It writes the controls back to that row when 更新ボタン passes the radio check. Load
' picks the tab and fills the controls while isFormLoaded is True, which keeps every ValueChanged
' and CheckedChanged handler from drawing; Shown then clears the flag and calls the handlers once,
' so all charts are drawn after their series are set up. Every preview uses a fixed γmax of 0.01,
' and FDEL draws the built-in sample spectrum. Text labels are rebuilt on each PostPaint from the
' arrays and fields that the drawing methods filled last.
Imports System.ComponentModel

Public Class 詳細設定02有効ひずみ算定設定
    Private ReadOnly 選択中解析手法 As String                               'メインフォームから受け渡されるFDEL/DYNEQ選択値（表示を合わせるため）
    ''' <summary>
    ''' Starts True so that control changes made by データ読込 during Load do not trigger drawing into
    ''' series that are not yet configured; only Shown sets it to False.
    ''' </summary>
    Private isFormLoaded As Boolean = True                                  'フォームローディング中フラグ
    ''' <summary>
    ''' Filled by whichever DYNEQ drawing method ran last (22 points for the standard curve, 13 for
    ''' the real-axis one) and read again by ChartDYNEQ_PostPaint to place its labels.
    ''' </summary>
    Private DYNEQ_f() As Double                                             'DYNEQ表示用周波数
    Private DYNEQ_γe() As Double                                            'DYNEQ表示用有効ひずみ
    ''' <summary>
    ''' Declared with the same length as FDEL_フーリエ; replaced by グラフ作図_FDEL_F on each band-width
    ''' change and read by グラフ作図_FDEL_γe and by the FDEL_F PostPaint.
    ''' </summary>
    Private FDEL_フーリエ_平滑(UBound(FDEL_フーリエ)) As Double              'FDEL表示用フーリエスペクトル（平滑化後）
    ''' <summary>
    ''' ReadOnly fixes only the array reference; its elements are filled in Load.
    ''' </summary>
    Private ReadOnly FDEL_周波数(UBound(FDEL_フーリエ)) As Double            'FDEL表示用周波数
    ''' <summary>
    ''' Peak of the smoothed spectrum and the first index where it occurs, both set by グラフ作図_FDEL_F;
    ''' グラフ作図_FDEL_γe reads them, so it has to run after グラフ作図_FDEL_F whenever the band width
    ''' changes.
    ''' </summary>
    Private Fmax As Double
    Private FmaxIndex As Integer

    'FDEL表示用フーリエスペクトルのサンプルデータ
    Private Shared ReadOnly FDEL_フーリエ() As Double = {0, 0.027, 0.013, 0.098, 0.123, 0.084, 0.061, 0.057, 0.064, 0.083, 0.072, 0.161, 0.123, 0.04, 0.106, 0.106, 0.029, 0.119, 0.162, 0.131,
        0.033, 0.134, 0.169, 0.092, 0.068, 0.109, 0.099, 0.075, 0.068, 0.049, 0.039, 0.071, 0.066, 0.071, 0.012, 0.02, 0.017, 0.057, 0.047, 0.052,
        0.025, 0.051, 0.048, 0.06, 0.047, 0.03, 0.044, 0.044, 0.08, 0.084, 0.028, 0.044, 0.076, 0.076, 0.048, 0.02, 0.027, 0.074, 0.093, 0.06,
        0.058, 0.052, 0.022, 0.048, 0.069, 0.062, 0.07, 0.046, 0.046, 0.041, 0.011, 0.013, 0.007, 0.014, 0.032, 0.021, 0.012, 0.015, 0.012, 0.026,
        0.021, 0.019, 0.012, 0.007, 0.011, 0.027, 0.032, 0.013, 0.016, 0.014, 0.014, 0.018, 0.011, 0.001, 0.012, 0.012, 0.008, 0.01, 0.006, 0.016,
        0.019, 0.023, 0.014, 0.013, 0.016, 0.011, 0.005, 0.004, 0.017, 0.022, 0.017, 0.01, 0.006, 0.012, 0.014, 0.01, 0.006, 0.007, 0.016, 0.016,
        0.009, 0.007, 0.015, 0.009, 0.01, 0.005, 0.005, 0.007, 0.01, 0.014, 0.007, 0.014, 0.014, 0.009, 0.004, 0.004, 0.004, 0.005, 0.01, 0.011,
        0.008, 0.007, 0.009, 0.002, 0.003, 0.006, 0.004, 0.008, 0.007, 0.009, 0.007, 0.004, 0.002, 0.006, 0.002, 0.005, 0.001, 0.008, 0.006, 0.005,
        0.004, 0.002, 0.001, 0.002, 0.005, 0.005, 0.009, 0.009, 0.002, 0, 0.002, 0.001, 0.002, 0.004, 0.006, 0.005, 0.004, 0.001, 0.003, 0.003,
        0.005, 0.005, 0.004, 0.002, 0.006, 0.005, 0.003, 0.005, 0.005, 0.003, 0.002, 0.002, 0.001, 0.001, 0.003, 0.008, 0.003, 0.003, 0.001, 0.004,
        0.005, 0.002, 0, 0.004, 0.003, 0.002, 0.004, 0.004, 0.005, 0.003, 0.002, 0.001, 0.002, 0.001, 0.001, 0.001, 0.002, 0.004, 0.004, 0.001,
        0.002, 0.002, 0.002, 0.002, 0.001, 0.003, 0.003, 0.003, 0.003, 0.003, 0.001, 0.001, 0, 0.003, 0.004, 0.003, 0.003, 0.003, 0.001, 0.004,
        0.003, 0.002, 0.001, 0.001, 0, 0.001, 0.001, 0.001, 0.001, 0.001, 0.001, 0.002, 0.002, 0.003, 0.004, 0.001}

    ''' <summary>
    ''' Stores the method name passed by the caller; Load compares it against three exact strings to
    ''' choose the tab, and any other value shows the first tab.
    ''' </summary>
    Public Sub New(ByVal SelectedAnalysisMethod As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        選択中解析手法 = SelectedAnalysisMethod                              'メインフォームから受け渡される値をセット

    End Sub

    Private Sub 詳細設定高度_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        '表示時にMainフォームで選択中の解析手法用タブを表示
        Select Case 選択中解析手法
            Case "SHAKE"
                TabControl1.SelectedIndex = 0
            Case "FDEL"
                TabControl1.SelectedIndex = 1
            Case "DYNEQ"
                TabControl1.SelectedIndex = 2
            Case Else
                TabControl1.SelectedIndex = 0
        End Select

        データ読込()

        'SHAKEグラフ設定 
        Dim objChart1 = ChartSHAKE

        ' The 有効ひずみ series is fetched by name without a check, unlike γmax below, which is added
        ' when missing; both have to exist before グラフ作図_SHAKE binds data to them.
        With objChart1.Series("有効ひずみ")
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            .IsVisibleInLegend = False
            .BorderWidth = 1
            .Color = Color.FromArgb(128, Color.Blue)
            .LegendText = "有効ひずみ"
        End With
        '縦横軸数値開始を0に
        objChart1.ChartAreas(0).AxisX.Minimum = 0
        objChart1.ChartAreas(0).AxisY.Minimum = 0
        'シリーズの追加 
        Dim objSeries1 As DataVisualization.Charting.Series      'シリーズオブジェクト取得
        ' シリーズの存在を確認し、存在しない場合は追加
        If objChart1.Series.FindByName("γmax") Is Nothing Then
            ' シリーズが存在しない場合の処理
            objChart1.Series.Add("γmax")
        End If
        objSeries1 = objChart1.Series.Item("γmax")               'シリーズへの参照を取得
        With objSeries1
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine    '種類を設定
            .IsVisibleInLegend = False                           '凡例表示を設定
            .BorderWidth = 1                                     '太さを設定
            .Color = Color.FromArgb(128, Color.DarkGray)             '色を設定
            .LegendText = "γmax"                                     '凡例文字を設定
        End With

        'フーリエスペクトル表示時間データの作成---
        Dim FDEL_f_Step As Double = 0.09765625
        ' Frequencies start one step above zero: index 0 is 0.09765625 and index 9 is 0.9765625,
        ' giving one value per sample in FDEL_フーリエ.
        For i As Integer = 0 To UBound(FDEL_周波数)
            FDEL_周波数(i) = (i + 1) * FDEL_f_Step
        Next

        'FDELグラフ設定 
        Dim objChart2 = ChartFDEL_γe

        With objChart2.Series("有効ひずみ")
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            .IsVisibleInLegend = False
            .BorderWidth = 1
            .Color = Color.FromArgb(128, Color.Blue)
            .LegendText = "有効ひずみ"
        End With
        '縦横軸数値開始を0に
        objChart2.ChartAreas(0).AxisX.Minimum = 0
        objChart2.ChartAreas(0).AxisY.Minimum = 0
        'シリーズの追加 
        ' シリーズの存在を確認し、存在しない場合は追加
        If objChart2.Series.FindByName("γmax") Is Nothing Then
            ' シリーズが存在しない場合の処理
            objChart2.Series.Add("γmax")
        End If
        ' Two helper series sit on this chart: γmax is the full-width horizontal line, and α・γmax
        ' marks the scaled peak; グラフYLine draws both.
        If objChart2.Series.FindByName("α・γmax") Is Nothing Then
            ' シリーズが存在しない場合の処理
            objChart2.Series.Add("α・γmax")
        End If
        Dim objSeries2_0 As DataVisualization.Charting.Series      'シリーズオブジェクト取得
        objSeries2_0 = objChart2.Series.Item("γmax")               'シリーズへの参照を取得
        With objSeries2_0
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine    '種類を設定
            .IsVisibleInLegend = False                           '凡例表示を設定
            .BorderWidth = 1                                     '太さを設定
            .Color = Color.FromArgb(128, Color.DarkGray)             '色を設定
            .LegendText = "γmax"                                     '凡例文字を設定
        End With
        Dim objSeries2_1 As DataVisualization.Charting.Series      'シリーズオブジェクト取得
        objSeries2_1 = objChart2.Series.Item("α・γmax")               'シリーズへの参照を取得
        With objSeries2_1
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine    '種類を設定
            .IsVisibleInLegend = False                           '凡例表示を設定
            .BorderWidth = 1                                     '太さを設定
            .Color = Color.FromArgb(128, Color.DarkGray)             '色を設定
            .LegendText = "α・γmax"                                     '凡例文字を設定
        End With

        'DYNEQグラフ設定 
        Dim objChart3 = ChartDYNEQ
        ' Series 0 carries the DYNEQ curve itself; the series on this chart are addressed by index
        ' rather than by name.
        If objChart3.Series.Count > 0 Then
            With objChart3.Series(0)
                .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .IsVisibleInLegend = False
                .BorderWidth = 1
                .Color = Color.FromArgb(128, Color.Blue)
                .LegendText = "調整前"
            End With
        End If

        objChart3.ChartAreas(0).AxisX.Minimum = 0
        objChart3.ChartAreas(0).AxisY.Minimum = 0

        ' These additions make sure indices 1 and 2 exist, because グラフXLine draws the vertical fp
        ' and fe lines into those positions.
        If objChart3.Series.Count < 2 Then objChart3.Series.Add("1")
        If objChart3.Series.Count < 3 Then objChart3.Series.Add("2")

        Dim objSeries3_0 As DataVisualization.Charting.Series      'シリーズオブジェクト取得
        objSeries3_0 = objChart3.Series.Item(1)               'シリーズへの参照を取得
        With objSeries3_0
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine    '種類を設定
            .IsVisibleInLegend = False                           '凡例表示を設定
            .BorderWidth = 1                                     '太さを設定
            .Color = Color.FromArgb(128, Color.DarkGray)             '色を設定
            .LegendText = "1"                                     '凡例文字を設定
        End With
        Dim objSeries3_1 As DataVisualization.Charting.Series      'シリーズオブジェクト取得
        objSeries3_1 = objChart3.Series.Item(2)               'シリーズへの参照を取得
        With objSeries3_1
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine    '種類を設定
            .IsVisibleInLegend = False                           '凡例表示を設定
            .BorderWidth = 1                                     '太さを設定
            .Color = Color.FromArgb(128, Color.DarkGray)             '色を設定
            .LegendText = "2"                                     '凡例文字を設定
        End With


        'FDELグラフ設定 
        Dim objChart4 = ChartFDEL_F

        ' 調整前 receives the raw sample spectrum in Shown and 調整後 receives the smoothed one in
        ' グラフ作図_FDEL_F, so both names must already exist on the chart.
        With objChart4.Series("調整前")
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            .IsVisibleInLegend = False
            .BorderWidth = 1
            .Color = Color.FromArgb(128, Color.DarkGray)
            .LegendText = "調整前"
        End With
        With objChart4.Series("調整後")
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            .IsVisibleInLegend = False
            .BorderWidth = 1
            .Color = Color.FromArgb(128, Color.Blue)
            .LegendText = "調整後"
        End With

        '縦横軸数値開始を0に
        objChart4.ChartAreas(0).AxisX.Minimum = 0
        objChart4.ChartAreas(0).AxisY.Minimum = 0

        'シリーズの追加 
        ' シリーズの存在を確認し、存在しない場合は追加
        If objChart4.Series.FindByName("Fmax") Is Nothing Then
            ' シリーズが存在しない場合の処理
            objChart4.Series.Add("Fmax")
        End If
        Dim objSeries4 As DataVisualization.Charting.Series      'シリーズオブジェクト取得
        objSeries4 = objChart4.Series.Item("Fmax")               'シリーズへの参照を取得
        With objSeries4
            .ChartType = DataVisualization.Charting.SeriesChartType.FastLine    '種類を設定
            .IsVisibleInLegend = False                           '凡例表示を設定
            .BorderWidth = 1                                     '太さを設定
            .Color = Color.FromArgb(128, Color.DarkGray)          '色を設定
            .LegendText = "Fmax"                                     '凡例文字を設定
        End With

    End Sub

    ''' <summary>
    ''' Runs after Load, so by this point the chart series are configured and the frequency array is
    ''' filled before any data is bound.
    ''' </summary>
    Private Sub 詳細設定高度_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown


        'フォーム表示直後にFDELの周波数とフーリエスペクトルを表示
        If FDEL_周波数 IsNot Nothing AndAlso FDEL_フーリエ IsNot Nothing AndAlso FDEL_周波数.Length > 0 Then
            'FDEL F用表示データを更新
            ChartFDEL_F.Series("調整前").Points.DataBindXY(FDEL_周波数, FDEL_フーリエ)
        End If

        グラフ作図_DYNEQ標準()

        使用可能切替()

        ' Cleared before the manual handler calls below; while it is still True, each of them
        ' would return without drawing.
        isFormLoaded = False

        ' ロード完了後に各グラフを一度だけ作図します。
        NUD_SHAKE_α_ValueChanged(NUD_SHAKE_α, EventArgs.Empty)
        ' One call redraws both FDEL charts in the F-then-γe order that Fmax requires, so FDEL_α's
        ' own handler does not need to be called here.
        NUD_FDEL_バンド幅_ValueChanged(NUD_FDEL_バンド幅, EventArgs.Empty)
        ' Draws the DYNEQ curve for whichever formula radio is checked, which may replace the
        ' standard curve drawn just above.
        NUD_DYNEQ_ValueChanged(NUD_DYNEQ_fe, EventArgs.Empty)
    End Sub

    Private Sub 戻るボタン_Click(sender As Object, e As EventArgs) Handles 戻るボタン.Click
        Me.Close()
    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        Dim エラー As Boolean = False
        エラーチェック(エラー)

        ' Saving happens only when エラーチェック reports no problem; on error the dialog stays open and
        ' keeps the user's values.
        If エラー = False Then
            データ登録()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Sets the ByRef flag instead of returning a value; the only rule checked is that one of the
    ''' two DYNEQ formula radios is on, and a message box is shown when neither is.
    ''' </summary>
    Private Sub エラーチェック(ByRef エラー As Boolean)
        エラー = False

        'ラジオボタンチェック
        If RB_DYNEQ_定数より_γ実数f対数.Checked = False And RB_DYNEQ_定数より_γ実数f実数.Checked = False Then
            MessageBox.Show("DYNEQ-有効ひずみ-周波数の対数設定の入力に不備があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
        End If

    End Sub

    ''' <summary>
    ''' Nothing is read when the data set or table is missing or has no rows, so the controls keep
    ''' the values they were created with.
    ''' </summary>
    Private Sub データ読込()

        'データが無ければ既定値
        If My.Forms.TOP画面?.DS1?.DT詳細設定_有効ひずみ算定設定 IsNot Nothing Then
            If My.Forms.TOP画面.DS1.DT詳細設定_有効ひずみ算定設定.Rows.Count = 0 Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        With My.Forms.TOP画面.DS1.DT詳細設定_有効ひずみ算定設定.Rows(0)

            ' Assigning a NumericUpDown a value outside its Minimum–Maximum range throws
            ' ArgumentOutOfRangeException, so stored values must fit the control ranges.
            NUD_SHAKE_α.Value = .Item("SHAKE_α")          ' SHAKE-αの設定
            NUD_FDEL_α.Value = .Item("FDEL_α")              ' FDEL-F_eにつかうα
            NUD_FDEL_バンド幅.Value = .Item("FDEL_バンド幅")     ' FDEL-Fの平滑化バンド幅

            NUD_DYNEQ_fe.Value = CType(.Item("DYNEQ_fe"), Decimal)                     '①DYNEQ弾性域移行時周波数(推奨6Hz)
            NUD_DYNEQ_べき.Value = CType(.Item("DYNEQ_べき"), Decimal)                        '②DYNEQ弾性域移行時有効ひずみγeoのべき(推奨2)
            ' The γeo option must be applied before the formula option, because checking any γeo
            ' radio fires a handler that forces the log-frequency radio on; a stored 直接γ実f実
            ' therefore only survives if it is applied afterwards. A value other than the three
            ' listed leaves the γeo radios unchanged.
            Select Case .Item("DYNEQ_γeo設定").ToString()                                '③DYNEQ弾性域移行時の有効ひずみγeoの設定
                Case "0"
                    RB_DYNEQ_γeo_0.Checked = True
                    NUD_DYNEQ_γeo.Enabled = False
                    NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
                Case "直接指定"
                    RB_DYNEQ_γeo_直接指定.Checked = True
                    NUD_DYNEQ_γeo.Enabled = True
                    NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
                Case "γmax倍率"
                    RB_DYNEQ_γeo_γmax倍数.Checked = True
                    NUD_DYNEQ_γeo.Enabled = False
                    NUD_DYNEQ_γeo_対γmax倍率.Enabled = True
            End Select
            Select Case .Item("DYNEQ_対数設定").ToString()                               '④DYNEQ-有効ひずみ-周波数の対数設定
                Case "直接γ実f対数"
                    RB_DYNEQ_定数より_γ実数f対数.Checked = True
                Case "直接γ実f実"
                    RB_DYNEQ_定数より_γ実数f実数.Checked = True
                ' Unknown or empty values fall back to the log-frequency formula, the same
                ' fallback データ登録 uses.
                Case Else
                    RB_DYNEQ_定数より_γ実数f対数.Checked = True '既定値
            End Select
            ' Both γeo values are loaded whatever option is selected, so the inactive one is still
            ' there if the user switches.
            NUD_DYNEQ_γeo.Value = CType(.Item("DYNEQ_γeo直接指定"), Decimal)                '⑤DYNEQ弾性域移行時有効ひずみγeoの値
            NUD_DYNEQ_γeo_対γmax倍率.Value = CType(.Item("DYNEQ_γeo倍率指定"), Decimal)            '⑤DYNEQ弾性域移行時有効ひずみγeoの値
            NUD_DYNEQ_γ低減べきb.Value = CType(.Item("DYNEQ_γeoべき"), Decimal)                    '⑥DYNEQ弾性域移行時に有効ひずみγeの高周波域を抑制するべきb

        End With


    End Sub

    ''' <summary>
    ''' Writes to row 0 only; if the table is missing or empty, the method does nothing and the
    ''' dialog still closes afterwards.
    ''' </summary>
    Private Sub データ登録()

        '既存データまたは初期化データを取得
        Dim dt詳細設定1_続き As DataTable = My.Forms.TOP画面?.DS1?.DT詳細設定_有効ひずみ算定設定
        If dt詳細設定1_続き Is Nothing OrElse dt詳細設定1_続き.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Row 0 is the single settings row; the snapshot taken next is compared against it after
        ' writing to decide whether results must be cleared.
        Dim SelectedRow = dt詳細設定1_続き.Rows(0)    '行を取得

        '変更前状態を保持（変更判定用）
        Dim 登録前状態 = CType(SelectedRow.ItemArray.Clone, Object())


        'テーブルに値を登録
        SelectedRow("SHAKE_α") = Convert.ToDouble(NUD_SHAKE_α.Value)
        SelectedRow("FDEL_α") = Convert.ToDouble(NUD_FDEL_α.Value)
        SelectedRow("FDEL_バンド幅") = Convert.ToDouble(NUD_FDEL_バンド幅.Value)
        ' FDEL_べき has no control on this form and is written as 1.0 on every save.
        SelectedRow("FDEL_べき") = 1.0
        SelectedRow("DYNEQ_fe") = Convert.ToDouble(NUD_DYNEQ_fe.Value)                    '①DYNEQ弾性域移行時周波数(推奨6Hz)
        SelectedRow("DYNEQ_べき") = Convert.ToDouble(NUD_DYNEQ_べき.Value)                  '②DYNEQ弾性域移行時有効ひずみγeoのべき(推奨2)
        Dim DYNEQ_対数設定 As String
        ' Select Case True picks the first checked radio; with neither checked, which エラーチェック has
        ' already rejected, the log-frequency string is stored.
        Select Case True
            Case RB_DYNEQ_定数より_γ実数f対数.Checked
                DYNEQ_対数設定 = "直接γ実f対数"
            Case RB_DYNEQ_定数より_γ実数f実数.Checked
                DYNEQ_対数設定 = "直接γ実f実"
            Case Else
                DYNEQ_対数設定 = "直接γ実f対数"
        End Select
        SelectedRow("DYNEQ_対数設定") = DYNEQ_対数設定

        Dim DYNEQ_γeo設定 As String
        ' With no γeo radio checked, the stored option falls back to "0".
        Select Case True
            Case RB_DYNEQ_γeo_0.Checked
                DYNEQ_γeo設定 = "0"
            Case RB_DYNEQ_γeo_直接指定.Checked
                DYNEQ_γeo設定 = "直接指定"
            Case RB_DYNEQ_γeo_γmax倍数.Checked
                DYNEQ_γeo設定 = "γmax倍率"
            Case Else
                DYNEQ_γeo設定 = "0"
        End Select
        SelectedRow("DYNEQ_γeo設定") = DYNEQ_γeo設定                  '③DYNEQ弾性域移行時の有効ひずみγeoの設定
        ' Both γeo values are stored whatever option is selected, which mirrors データ読込.
        SelectedRow("DYNEQ_γeo直接指定") = Convert.ToDouble(NUD_DYNEQ_γeo.Value)                 '⑤DYNEQ弾性域移行時有効ひずみγeoの値
        SelectedRow("DYNEQ_γeo倍率指定") = Convert.ToDouble(NUD_DYNEQ_γeo_対γmax倍率.Value)       '⑤DYNEQ弾性域移行時有効ひずみγeoの値
        SelectedRow("DYNEQ_γeoべき") = Convert.ToDouble(NUD_DYNEQ_γ低減べきb.Value)                '⑥DYNEQ弾性域移行時に有効ひずみγeの高周波域を抑制するべきb

        'update_データの変更有無の確認
        If Not Enumerable.SequenceEqual(SelectedRow.ItemArray, 登録前状態) Then
            '何らかの値が更新されていた場合は計算結果データテーブルを削除する
            Mod_初期化.計算結果消去_一次結果()
            ' Both result sets are cleared together; SequenceEqual above compares the boxed column
            ' values with Equals, so rewriting identical numbers leaves the results in place.
            Mod_初期化.計算結果消去_二次結果()
        End If


    End Sub

    ''' <summary>
    ''' Draws a flat line at α·γmax from x = 0 to 10 with γmax fixed at 0.01. For example, α = 0.65
    ''' gives 0.0065, shown below the γmax line at 0.01, and the x axis is capped at 10 to match.
    ''' </summary>
    Private Sub グラフ作図_SHAKE()

        'SHAKE---有効ひずみ波形作図
        Dim SHAKE_α As Double = Convert.ToDouble(NUD_SHAKE_α.Value)
        Dim γmax As Double = 0.01

        Dim 周波数(1) As Double
        Dim 有効ひずみ(1) As Double

        周波数(0) = 0
        周波数(1) = 10
        有効ひずみ(0) = SHAKE_α * γmax
        有効ひずみ(1) = SHAKE_α * γmax

        'SHAKE有効ひずみ波形作図
        ChartSHAKE.Series("有効ひずみ").Points.DataBindXY(周波数, 有効ひずみ)
        グラフYLine(ChartSHAKE, "γmax", 周波数(1), γmax)
        ChartSHAKE.ChartAreas(0).AxisX.Maximum = 周波数(1)

    End Sub

    ''' <summary>
    ''' Smooths the sample spectrum with the chosen band width through Smooth_Double, then finds its
    ''' peak Fmax. The peak is marked by a horizontal line from x = 0 to the peak frequency; for
    ''' example, a peak at index 21 ends at 22 × 0.09765625 = 2.1484375.
    ''' </summary>
    Private Sub グラフ作図_FDEL_F()
        'ユーザー選択値を取得
        Dim FDEL_バンド幅 = Convert.ToInt32(NUD_FDEL_バンド幅.Value) '頻度分布の平滑化用バンド幅（三角形ウインドウの片側）

        FDEL_フーリエ_平滑 = Smooth_Double(FDEL_フーリエ, FDEL_フーリエ.Length, FDEL_バンド幅)

        If FDEL_フーリエ_平滑 IsNot Nothing AndAlso FDEL_フーリエ_平滑.Length > 0 Then
            Fmax = FDEL_フーリエ_平滑.Max
            ' IndexOf returns the first index holding the maximum, so when values tie the lowest
            ' frequency is marked.
            FmaxIndex = Array.IndexOf(FDEL_フーリエ_平滑, Fmax)
            If FmaxIndex < 0 Then FmaxIndex = 0

            'FDEL F用表示データを更新
            ChartFDEL_F.Series("調整後").Points.DataBindXY(FDEL_周波数, FDEL_フーリエ_平滑)
            ' Guards the frequency lookup in case the smoothed array is longer than FDEL_周波数.
            If FmaxIndex < FDEL_周波数.Length Then
                グラフYLine(ChartFDEL_F, "Fmax", FDEL_周波数(FmaxIndex), FDEL_フーリエ_平滑(FmaxIndex))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scales the smoothed spectrum so its peak equals α·γmax by multiplying each value by
    ''' α·0.01/Fmax. For example, α = 0.65 and Fmax = 0.15 give a factor of about 0.0433, which
    ''' turns 0.15 into 0.0065 and 0.075 into 0.00325.
    ''' </summary>
    Private Sub グラフ作図_FDEL_γe()      '有効ひずみ波形作図
        'ユーザー選択値を取得
        Dim α = Convert.ToDouble(NUD_FDEL_α.Value) '有効ひずみの補正係数α
        Dim γmax As Double = 0.01

        ' Returns when グラフ作図_FDEL_F has produced no data; Fmax and FmaxIndex only mean something
        ' after that method has run.
        If FDEL_フーリエ_平滑 Is Nothing OrElse FDEL_フーリエ_平滑.Length = 0 Then
            Exit Sub
        End If
        Dim fdel_f(UBound(FDEL_フーリエ_平滑)) As Double      '補正係数α・γmax/Fmaxを乗じたFDEL_周波数成分

        ' A zero peak would make the factor divide by zero, so in that case fdel_f keeps its
        ' all-zero values, and those are what get bound below.
        If Fmax = 0 Then
            ChartFDEL_γe.Series("有効ひずみ").Points.Clear()
        Else
            Dim αγdivFmax As Double = α * γmax / Fmax

            '縦軸の各周波数依存有効ひずみ波形を補正係数で変換
            For i As Integer = 0 To UBound(FDEL_フーリエ_平滑)
                fdel_f(i) = αγdivFmax * FDEL_フーリエ_平滑(i) '有効ひずみの周波数補正
            Next
        End If


        'FDEL有効ひずみ波形作図
        ChartFDEL_γe.Series("有効ひずみ").Points.DataBindXY(FDEL_周波数, fdel_f)
        グラフYLine(ChartFDEL_γe, "γmax", FDEL_周波数.Last, γmax)
        ' The α・γmax line runs from x = 0 to the peak frequency at the scaled peak height,
        ' matching the Fmax line on the other chart.
        If FmaxIndex < fdel_f.Length AndAlso FmaxIndex < FDEL_周波数.Length Then
            グラフYLine(ChartFDEL_γe, "α・γmax", FDEL_周波数(FmaxIndex), fdel_f(FmaxIndex))
        End If

    End Sub

    ''' <summary>
    ''' Builds a 22-point curve. Indices 0 and 1 hold γmax from 0 to fp. Indices 2 to 11 step from
    ''' fp to fe on a log-frequency power law that ends at γeo. Indices 12 to 21 step from fe to
    ''' f_rate_γmax with exponential decay from γeo.
    ''' </summary>
    Private Sub グラフ作図_DYNEQ標準()

        Dim γmax As Double = 0.01

        'DYNEQ弾性域移行時周波数(推奨6Hz)---
        Dim DYNEQ_fe = Convert.ToDouble(NUD_DYNEQ_fe.Value)     'DYNEQ弾性域移行時周波数(推奨6Hz)

        'DYNEQ γmax時の周波数fp---
        Dim DYNEQ_fp As Double
        ' fp is 3 for fe ≥ 6 and fe·(1 − fe/12) below that, which meets 3 at fe = 6; for example,
        ' fe = 4 gives 4 × 2/3 ≈ 2.667, and fe = 0 gives 0.
        If DYNEQ_fe >= 6 Then
            DYNEQ_fp = 3
        Else
            DYNEQ_fp = DYNEQ_fe * (-1 / 12 * DYNEQ_fe + 1)
        End If

        'DYNEQ弾性域を最低でも9Hz超にする---
        Dim f_rate_γmax = Math.Max(9, DYNEQ_fe * 1.5)   'DYNEQ弾性域を最低でも9Hz超にする

        'データ数などのセット---------
        Dim DATA_Num As Integer = 9 '周波数、γeの順序対の数

        ' The upper end f_rate_γmax is max(9, 1.5·fe), so fe = 6 gives 9 and fe = 8 gives 12; with
        ' DATA_Num = 9, each of the two segments uses ten equal steps.
        Dim f_Step As Double
        ' γeo follows the γeo radio: 0, the direct value, or 0.01 times the ratio (a ratio of 0.1
        ' gives 0.001); the last branch also covers the case where no radio is checked.
        Dim RB_DYNEQ_γeo As Double
        '弾性域移行時有効ひずみγeoをセット
        If RB_DYNEQ_γeo_0.Checked = True Then
            RB_DYNEQ_γeo = 0
        ElseIf RB_DYNEQ_γeo_直接指定.Checked = True Then
            RB_DYNEQ_γeo = Convert.ToDouble(NUD_DYNEQ_γeo.Value)
        Else        'RB_DYNEQ_γeo_γmax倍数.Checked = True
            RB_DYNEQ_γeo = γmax * Convert.ToDouble(NUD_DYNEQ_γeo_対γmax倍率.Value)
        End If

        '②DYNEQ式中のべきa(推奨2)---
        Dim γeoべき = Convert.ToDouble(NUD_DYNEQ_べき.Value)

        'γeoのべき------
        Dim γeo低減べきb As Double         'DYNEQ弾性域移行時に有効ひずみγeの高周波域を抑制するべきb
        γeo低減べきb = Convert.ToDouble(NUD_DYNEQ_γ低減べきb.Value)

        'データ作成------
        Dim Sets = 2 + (DATA_Num + 1) + (DATA_Num + 1) '順序対の個数
        ' Sets is 2 + 10 + 10 = 22, so both arrays are resized to indices 0 to 21 and rebuilt from
        ' scratch on every redraw.
        ReDim DYNEQ_f(Sets - 1)
        ReDim DYNEQ_γe(Sets - 1)

        'γmax曲線---
        DYNEQ_f(0) = 0 : DYNEQ_γe(0) = γmax
        DYNEQ_f(1) = DYNEQ_fp : DYNEQ_γe(1) = γmax

        'fp~fe曲線---
        f_Step = (DYNEQ_fe - DYNEQ_fp) / (DATA_Num + 1)
        ' With ten equal steps, the last point of this loop, index 11, lands on fe up to rounding,
        ' so x/x_e reaches 1 there and γe equals γeo.
        For i As Integer = 2 To 2 + DATA_Num
            DYNEQ_f(i) = DYNEQ_f(i - 1) + f_Step '固定間隔で作成
            ' fe = 0 also makes fp 0, so all ten points take γeo directly instead of going through
            ' logarithms.
            If DYNEQ_fe = 0 Then
                DYNEQ_γe(i) = RB_DYNEQ_γeo '移行時DYNEQ_γeoをγeoとする
            Else
                ' The 1e-20 floor keeps Log10 from returning negative infinity when a frequency is
                ' 0.
                Dim x As Double = System.Math.Log10(System.Math.Max(DYNEQ_f(i), 0.00000000000000000001)) - System.Math.Log10(System.Math.Max(DYNEQ_fp, 0.00000000000000000001)) '数値安定化処理（ゼロ割対策）
                Dim x_e As Double = System.Math.Log10(System.Math.Max(DYNEQ_fe, 0.00000000000000000001)) - System.Math.Log10(System.Math.Max(DYNEQ_fp, 0.00000000000000000001))  '数値安定化処理（ゼロ割対策）
                ' x_e is zero only when fe and fp coincide after flooring, and the point then
                ' takes γeo. Otherwise, with fe = 6, fp = 3, a = 2 and γeo = 0.002, the first
                ' point f = 3.3 gives (x/x_e)² ≈ 0.0189 and γe ≈ 0.01 × (1 − 0.8 × 0.0189) ≈
                ' 0.00985.
                If x_e = 0 Then
                    DYNEQ_γe(i) = RB_DYNEQ_γeo
                Else
                    ' γeoを使用
                    DYNEQ_γe(i) = γmax * (1 - (1 - RB_DYNEQ_γeo / γmax) * ((x / x_e) ^ γeoべき))
                End If


            End If
        Next

        'DYNEQ_fe~DYNEQ_rate_γmax曲線---
        f_Step = (f_rate_γmax - DYNEQ_fe) / (DATA_Num + 1)
        ' Continues from index 12 to 21. With fe = 6 the step is 0.3, so γeo = 0.002 and b = 1
        ' give 0.002 × e^(−0.3) ≈ 0.00148 at f = 6.3, while a γeo of 0 keeps this whole tail at
        ' zero.
        For i As Integer = 2 + DATA_Num + 1 To Sets - 1
            DYNEQ_f(i) = DYNEQ_f(i - 1) + f_Step
            DYNEQ_γe(i) = RB_DYNEQ_γeo * Math.Exp(-γeo低減べきb * (DYNEQ_f(i) - DYNEQ_fe))
        Next

        'Chart単一系列に順序対を描画---
        ChartDYNEQ.Series(0).Points.DataBindXY(DYNEQ_f, DYNEQ_γe)

        ' Series 1 is a vertical line from (fp, γmax) down to 0, and series 2 runs from (fe, γeo)
        ' down to 0; both are cleared when fp equals fe, which by the fp rule above happens only
        ' at fe = 0.
        If DYNEQ_fp = DYNEQ_fe Then
            ChartDYNEQ.Series(1).Points.Clear()
            ChartDYNEQ.Series(2).Points.Clear()
        Else
            グラフXLine(1, DYNEQ_f(1), DYNEQ_γe(1))
            ' Index 11 is the last fp-to-fe point, the same index PostPaint uses for the γeo and
            ' fe labels.
            Dim Index_fe As Integer = (2 + DATA_Num)
            If Index_fe < DYNEQ_f.Length Then
                グラフXLine(2, DYNEQ_f(Index_fe), DYNEQ_γe(Index_fe))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same fp and f_rate_γmax rules as the standard curve, but γe falls from γmax to zero
    ''' by a power of the linear ratio (f − fp)/(fe − fp). It has no γeo and no decay tail; the last
    ''' point jumps to (f_rate_γmax, 0).
    ''' </summary>
    Private Sub グラフ作図_DYNEQ実軸()
        'DYNEQグラフ設定
        Dim γmax As Double = 0.01

        'DYNEQ弾性域移行時周波数(推奨6Hz)---
        Dim DYNEQ_fe = Convert.ToDouble(NUD_DYNEQ_fe.Value)     'DYNEQ弾性域移行時周波数(推奨6Hz)

        'DYNEQ γmax時の周波数fp---
        Dim DYNEQ_fp As Double
        If DYNEQ_fe >= 6 Then
            DYNEQ_fp = 3
        Else
            DYNEQ_fp = DYNEQ_fe * (-1 / 12 * DYNEQ_fe + 1)
        End If

        'DYNEQ弾性域を最低でも9Hz超にする---
        Dim f_rate_γmax = Math.Max(9, DYNEQ_fe * 1.5)

        'データ数などのセット---------
        Dim DATA_Num As Integer = 9 '周波数、γeの順序対の数
        ' As in the 標準 method the step divides by DATA_Num + 1, so index 11 lands on fe, and the arrays
        ' hold 13 points (0..12). Example with fe = 6, fp = 3, a = 2: at i = 2, f = 3.3, the
        ' ratio is 1/10, and γe = 0.01 × (1 − 1/100) = 0.0099.
        Dim f_Step As Double = (DYNEQ_fe - DYNEQ_fp) / (DATA_Num + 1)

        Dim γeoべき = Convert.ToDouble(NUD_DYNEQ_べき.Value)

        'データ作成------
        ReDim DYNEQ_f(2 + DATA_Num + 1)
        ReDim DYNEQ_γe(2 + DATA_Num + 1)

        'γmax曲線---
        DYNEQ_f(0) = 0 : DYNEQ_γe(0) = γmax
        DYNEQ_f(1) = DYNEQ_fp : DYNEQ_γe(1) = γmax

        'fp~fe曲線---
        For i As Integer = 2 To 2 + DATA_Num
            DYNEQ_f(i) = DYNEQ_f(i - 1) + f_Step
            ' 分母 is zero only when fe = 0, and the points are then set to 0 instead of dividing.
            Dim 分母 As Double = DYNEQ_fe - DYNEQ_fp
            If 分母 = 0 Then
                DYNEQ_γe(i) = 0
            Else
                DYNEQ_γe(i) = γmax * (1 - ((DYNEQ_f(i) - DYNEQ_fp) / 分母) ^ γeoべき)
            End If
        Next

        'fe以降はγe=0---
        DYNEQ_f(2 + DATA_Num + 1) = f_rate_γmax
        DYNEQ_γe(2 + DATA_Num + 1) = 0

        'Chart単一系列に順序対を描画---
        ChartDYNEQ.Series(0).Points.DataBindXY(DYNEQ_f, DYNEQ_γe)

        ' Only the fp line is drawn here; series 2 is emptied in every case because this curve has
        ' no γeo point to mark.
        If DYNEQ_fp = DYNEQ_fe Then
            ChartDYNEQ.Series(1).Points.Clear()
        Else
            グラフXLine(1, DYNEQ_f(1), DYNEQ_γe(1))
        End If
        ChartDYNEQ.Series(2).Points.Clear()

    End Sub

    Private Shared Sub グラフ作図_DYNEQ最小二乗法_γ対数f対数()

    End Sub

    Private Sub グラフ作図_DYNEQ最小二乗法_γ実数f対数()

        Dim γmax As Double = 0.01

        'DYNEQ弾性域移行時周波数(推奨6Hz)---
        Dim DYNEQ_fe = Convert.ToDouble(NUD_DYNEQ_fe.Value)     'DYNEQ弾性域移行時周波数(推奨6Hz)

        Dim DYNEQ_fp As Double = DYNEQ_fe / 2
        Dim DYNEQ_rate_γmax As Double = DYNEQ_fe * 1.5

        'データ数などのセット---------
        Dim DATA_Num As Integer = 10
        Dim f_Step As Double = (DYNEQ_fe - DYNEQ_fp) / DATA_Num

        Dim γeoべき = Convert.ToDouble(NUD_DYNEQ_べき.Value)
        Dim 係数 As Double = -0.005

        'データ作成------
        ReDim DYNEQ_f(2 + DATA_Num)
        ReDim DYNEQ_γe(2 + DATA_Num)

        DYNEQ_f(0) = 0 : DYNEQ_γe(0) = γmax
        DYNEQ_f(1) = DYNEQ_fp : DYNEQ_γe(1) = γmax

        For i As Integer = 2 To 1 + DATA_Num
            DYNEQ_f(i) = DYNEQ_f(i - 1) + f_Step
            Dim x As Double = System.Math.Log10(System.Math.Max(DYNEQ_f(i), 0.00000000000000000001)) - System.Math.Log10(System.Math.Max(DYNEQ_fp, 0.00000000000000000001)) '数値安定化処理（ゼロ割対策）
            DYNEQ_γe(i) = 係数 * (x ^ γeoべき) + γmax
        Next

        DYNEQ_f(2 + DATA_Num) = DYNEQ_rate_γmax
        DYNEQ_γe(2 + DATA_Num) = 0

        'Chart単一系列に順序対を描画---
        ChartDYNEQ.Series(0).Points.DataBindXY(DYNEQ_f, DYNEQ_γe)
        グラフXLine(1, DYNEQ_f(1), DYNEQ_γe(1))
        ChartDYNEQ.Series(2).Points.Clear()

    End Sub

#Region " パラメータでグラフを表示 "

    ''' <summary>
    ''' Each handler redraws only the charts that depend on its control, and does nothing while
    ''' isFormLoaded is True.
    ''' </summary>
    Private Sub NUD_SHAKE_α_ValueChanged(sender As Object, e As EventArgs) Handles NUD_SHAKE_α.ValueChanged
        If Not isFormLoaded Then グラフ作図_SHAKE()

    End Sub

    ''' <summary>
    ''' The FDEL_F redraw must come first because it recomputes the smoothed spectrum, Fmax and
    ''' FmaxIndex that the γe redraw reads.
    ''' </summary>
    Private Sub NUD_FDEL_バンド幅_ValueChanged(sender As Object, e As EventArgs) Handles NUD_FDEL_バンド幅.ValueChanged
        If Not isFormLoaded Then
            グラフ作図_FDEL_F()
            グラフ作図_FDEL_γe()
        End If
    End Sub

    ''' <summary>
    ''' α only scales the γe chart, so the smoothed spectrum is reused without being recomputed.
    ''' </summary>
    Private Sub NUD_FDEL_α_ValueChanged(sender As Object, e As EventArgs) Handles NUD_FDEL_α.ValueChanged
        If Not isFormLoaded Then グラフ作図_FDEL_γe()
    End Sub

    ''' <summary>
    ''' Shared by five DYNEQ inputs; the curve formula follows the formula radio, and with neither
    ''' radio checked nothing is redrawn.
    ''' </summary>
    Private Sub NUD_DYNEQ_ValueChanged(sender As Object, e As EventArgs) Handles NUD_DYNEQ_べき.ValueChanged, NUD_DYNEQ_fe.ValueChanged, NUD_DYNEQ_γeo.ValueChanged, NUD_DYNEQ_γ低減べきb.ValueChanged, NUD_DYNEQ_γeo_対γmax倍率.ValueChanged
        If Not isFormLoaded Then
            If RB_DYNEQ_定数より_γ実数f対数.Checked Then
                グラフ作図_DYNEQ標準()
            ElseIf RB_DYNEQ_定数より_γ実数f実数.Checked Then
                グラフ作図_DYNEQ実軸()
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the radio that loses the check and the one that gains it, so
    ''' the body runs only for the newly checked one; 使用可能切替 then re-enables the γeo controls.
    ''' </summary>
    Private Sub RB_DYNEQ_定数より_γ実数f対数_CheckedChanged(sender As Object, e As EventArgs) Handles RB_DYNEQ_定数より_γ実数f対数.CheckedChanged
        If Not isFormLoaded Then
            If RB_DYNEQ_定数より_γ実数f対数.Checked = True Then
                グラフ作図_DYNEQ標準()
                使用可能切替()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching to the real-axis formula disables every γeo input through 使用可能切替, because that
    ''' curve does not read them.
    ''' </summary>
    Private Sub RB_DYNEQ_定数より_γ実数f実数_CheckedChanged(sender As Object, e As EventArgs) Handles RB_DYNEQ_定数より_γ実数f実数.CheckedChanged
        If Not isFormLoaded Then
            If RB_DYNEQ_定数より_γ実数f実数.Checked = True Then

                グラフ作図_DYNEQ実軸()      'DYNEQグラフ設定
                使用可能切替()

            End If
        End If

    End Sub

    ''' <summary>
    ''' With the log-frequency formula, the γeo radios and b are enabled, and only the γeo input
    ''' that matches the checked γeo radio is enabled. The real-axis formula disables all of them,
    ''' and with neither radio checked nothing changes.
    ''' </summary>
    Private Sub 使用可能切替()
        '項目使用可能状態切り替え
        If RB_DYNEQ_定数より_γ実数f対数.Checked = True Then

            RB_DYNEQ_γeo_0.Enabled = True
            RB_DYNEQ_γeo_直接指定.Enabled = True
            RB_DYNEQ_γeo_γmax倍数.Enabled = True
            Select Case True
                Case RB_DYNEQ_γeo_0.Checked
                    NUD_DYNEQ_γeo.Enabled = False
                    NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
                Case RB_DYNEQ_γeo_直接指定.Checked
                    NUD_DYNEQ_γeo.Enabled = True
                    NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
                Case RB_DYNEQ_γeo_γmax倍数.Checked
                    NUD_DYNEQ_γeo.Enabled = False
                    NUD_DYNEQ_γeo_対γmax倍率.Enabled = True
            End Select

            NUD_DYNEQ_γ低減べきb.Enabled = True

        ElseIf RB_DYNEQ_定数より_γ実数f実数.Checked = True Then
            RB_DYNEQ_γeo_0.Enabled = False
            RB_DYNEQ_γeo_直接指定.Enabled = False
            RB_DYNEQ_γeo_γmax倍数.Enabled = False
            NUD_DYNEQ_γeo.Enabled = False
            NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
            NUD_DYNEQ_γ低減べきb.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Choosing any γeo option also checks the log-frequency formula radio, since only that formula
    ''' uses γeo; once loading is over, that radio's own handler then redraws and updates the
    ''' enabled states.
    ''' </summary>
    Private Sub RB_γeo_0_CheckedChanged(sender As Object, e As EventArgs) Handles RB_DYNEQ_γeo_0.CheckedChanged

        If RB_DYNEQ_γeo_0.Checked = True Then
            RB_DYNEQ_定数より_γ実数f対数.Checked = True
            NUD_DYNEQ_γeo.Enabled = False
            NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
        End If

        ' Runs on both check and uncheck, so one switch between γeo options redraws the standard
        ' curve twice.
        If isFormLoaded = False Then グラフ作図_DYNEQ標準()      'DYNEQグラフ設定

    End Sub
    ''' <summary>
    ''' Unchecking only disables the direct-value input; the ratio input is handled by its own
    ''' radio's handler.
    ''' </summary>
    Private Sub RB_γeo_直接指定_CheckedChanged(sender As Object, e As EventArgs) Handles RB_DYNEQ_γeo_直接指定.CheckedChanged

        If RB_DYNEQ_γeo_直接指定.Checked = True Then
            RB_DYNEQ_定数より_γ実数f対数.Checked = True
            NUD_DYNEQ_γeo.Enabled = True
            NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
        Else
            NUD_DYNEQ_γeo.Enabled = False
        End If

        If isFormLoaded = False Then グラフ作図_DYNEQ標準()      'DYNEQグラフ設定

    End Sub
    ''' <summary>
    ''' Mirrors the direct-value handler, for the γmax-ratio input.
    ''' </summary>
    Private Sub RB_γeo_γmax倍数_CheckedChanged(sender As Object, e As EventArgs) Handles RB_DYNEQ_γeo_γmax倍数.CheckedChanged

        If RB_DYNEQ_γeo_γmax倍数.Checked = True Then
            RB_DYNEQ_定数より_γ実数f対数.Checked = True
            NUD_DYNEQ_γeo.Enabled = False
            NUD_DYNEQ_γeo_対γmax倍率.Enabled = True
        Else
            NUD_DYNEQ_γeo_対γmax倍率.Enabled = False
        End If

        If isFormLoaded = False Then グラフ作図_DYNEQ標準()      'DYNEQグラフ設定

    End Sub

#Region "計算結果の反映"

    '計算結果の反映------------
    Private Sub ChartSHAKE_PostPaint(sender As Object, e As DataVisualization.Charting.ChartPaintEventArgs) Handles ChartSHAKE.PostPaint

        ' Annotations are rebuilt on every paint because their positions come from the current
        ' axis limits and plot area.
        ChartSHAKE.Annotations.Clear()

        ' Labels go at each line's first point, which is x = 0 for both lines, and are anchored
        ' Right so the text ends just left of that x.
        Dim seriesGammaMax As DataVisualization.Charting.Series = ChartSHAKE.Series("γmax")
        Dim seriesEffectiveStrain As DataVisualization.Charting.Series = ChartSHAKE.Series("有効ひずみ")

        ' データポイントが存在する場合のみアノテーションを追加
        If seriesGammaMax.Points.Count > 0 AndAlso seriesEffectiveStrain.Points.Count > 0 Then
            グラフアノテーション(ChartSHAKE, "γmax", seriesGammaMax.Points(0).XValue, seriesGammaMax.Points(0).YValues(0), "Right")
            グラフアノテーション(ChartSHAKE, "α·γmax", seriesEffectiveStrain.Points(0).XValue, seriesEffectiveStrain.Points(0).YValues(0), "Right")
        End If

    End Sub

    Private Sub ChartFDEL_F_PostPaint(sender As Object, e As DataVisualization.Charting.ChartPaintEventArgs) Handles ChartFDEL_F.PostPaint
        ChartFDEL_F.Annotations.Clear()

        ' The Fmax label sits at the first frequency, near the left end of the Fmax line, at the
        ' smoothed peak's height.
        If FDEL_フーリエ_平滑 IsNot Nothing AndAlso FmaxIndex < FDEL_フーリエ_平滑.Length AndAlso FDEL_周波数.Length > 0 Then
            グラフアノテーション(ChartFDEL_F, "Fmax", FDEL_周波数(0), FDEL_フーリエ_平滑(FmaxIndex), "Right")
        End If
    End Sub

    Private Sub ChartFDEL_γe_PostPaint(sender As Object, e As DataVisualization.Charting.ChartPaintEventArgs) Handles ChartFDEL_γe.PostPaint
        ChartFDEL_γe.Annotations.Clear()

        Dim seriesGammaMax As DataVisualization.Charting.Series = ChartFDEL_γe.Series("γmax")

        ' The α·γmax label height is recomputed from the current α and the γmax point, not read
        ' from the α・γmax series.
        If seriesGammaMax.Points.Count > 0 AndAlso FDEL_周波数.Length > 0 Then
            Dim α As Double = Convert.ToDouble(NUD_FDEL_α.Value)
            Dim γmaxValue As Double = seriesGammaMax.Points(0).YValues(0)

            グラフアノテーション(ChartFDEL_γe, "γmax", FDEL_周波数(0), γmaxValue, "Right")
            グラフアノテーション(ChartFDEL_γe, "α·γmax", FDEL_周波数(0), α * γmaxValue, "Right")
        End If
    End Sub

    Private Sub ChartDYNEQ_PostPaint(sender As Object, e As DataVisualization.Charting.ChartPaintEventArgs) Handles ChartDYNEQ.PostPaint
        ChartDYNEQ.Annotations.Clear()

        ' At least 12 points are needed because index 11, the fe point, is read; both DYNEQ curves
        ' drawn by the handlers have more than that.
        If DYNEQ_f IsNot Nothing AndAlso DYNEQ_γe IsNot Nothing AndAlso DYNEQ_f.Length >= 12 AndAlso DYNEQ_γe.Length >= 12 Then
            ' In log mode, index 11 is labelled both γeo and fe; real mode labels only fp and fe,
            ' since its curve reaches 0 at fe.
            If RB_DYNEQ_定数より_γ実数f対数.Checked = True Then
                グラフアノテーション(ChartDYNEQ, "γmax", DYNEQ_f(0), DYNEQ_γe(0), "Right")
                グラフアノテーション(ChartDYNEQ, "γeo", DYNEQ_f(11), DYNEQ_γe(11), "Right")
                グラフアノテーション(ChartDYNEQ, "fp", DYNEQ_f(1), 0, "Top")
                グラフアノテーション(ChartDYNEQ, "fe", DYNEQ_f(11), 0, "Top")
            ElseIf RB_DYNEQ_定数より_γ実数f実数.Checked = True Then
                グラフアノテーション(ChartDYNEQ, "γmax", DYNEQ_f(0), DYNEQ_γe(0), "Right")
                グラフアノテーション(ChartDYNEQ, "fp", DYNEQ_f(1), 0, "Top")
                グラフアノテーション(ChartDYNEQ, "fe", DYNEQ_f(11), 0, "Top")
            End If
        End If

    End Sub

#End Region

#Region "Subモジュール線の描画"

    ''' <summary>
    ''' Draws a vertical segment from (X, Y) down to y = 0 on a ChartDYNEQ series chosen by index;
    ''' an index beyond the series count is ignored.
    ''' </summary>
    Private Sub グラフXLine(Seriesi As Integer, ByVal X As Double, ByVal Y As Double)
        If ChartDYNEQ.Series.Count > Seriesi Then
            Dim xs(1) As Double
            Dim ys(1) As Double

            xs(0) = X : xs(1) = X
            ys(0) = Y : ys(1) = 0
            ChartDYNEQ.Series(Seriesi).Points.DataBindXY(xs, ys)
        End If
    End Sub

    ''' <summary>
    ''' Draws a horizontal segment from x = 0 to X at height Y on the named series of any chart; a
    ''' missing series is ignored.
    ''' </summary>
    Private Shared Sub グラフYLine(ByVal Chartx As DataVisualization.Charting.Chart, ByVal SeriesName As String, ByVal X As Double, ByVal Y As Double)
        Dim objSeries As DataVisualization.Charting.Series = Chartx.Series.FindByName(SeriesName)
        If objSeries IsNot Nothing Then
            Dim xs(1) As Double
            Dim ys(1) As Double

            xs(0) = 0 : xs(1) = X
            ys(0) = Y : ys(1) = Y
            objSeries.Points.DataBindXY(xs, ys)
        End If
    End Sub

    ''' <summary>
    ''' Places a blue text label at a data point by converting the point into the chart's percentage
    ''' coordinates, the unit that an annotation's X and Y use when it is not tied to axes.
    ''' </summary>
    Private Sub グラフアノテーション(ByVal Chartx As DataVisualization.Charting.Chart, ByVal TXTx As String, ByVal xVal As Double, ByVal yVal As Double, ByVal アンカー As String)
        '============================================================
        ' チャートのデータ座標(xVal, yVal)に対応する相対座標を計算し、
        ' その座標にテキストアノテーションを追加するサブルーチン
        ' ============================================================

        ' チャートの最初のチャートエリアを参照
        Dim ca As System.Windows.Forms.DataVisualization.Charting.ChartArea = Chartx.ChartAreas(0)

        ' データの軸範囲が有効かチェック
        If Not Double.IsNaN(ca.AxisX.Minimum) AndAlso
           Not Double.IsNaN(ca.AxisX.Maximum) AndAlso
           Not Double.IsNaN(ca.AxisY.Minimum) AndAlso
           Not Double.IsNaN(ca.AxisY.Maximum) Then

            ' Position is given in percent of the chart and InnerPlotPosition in percent of the
            ' chart area. For example, X 3, width 94, inner X 10 and inner width 85 put the plot's
            ' left edge at 3 + 94 × 10 / 100 = 12.4 with a width of 94 × 85 / 100 = 79.9.
            Dim position As System.Windows.Forms.DataVisualization.Charting.ElementPosition = ca.Position
            Dim innerPos As System.Windows.Forms.DataVisualization.Charting.ElementPosition = ca.InnerPlotPosition

            ' プロット領域の左上座標（相対座標）
            Dim caLeft As Double = position.X + (position.Width * innerPos.X / 100.0)
            Dim caTop As Double = position.Y + (position.Height * innerPos.Y / 100.0)
            Dim caWidth As Double = position.Width * innerPos.Width / 100.0
            Dim caHeight As Double = position.Height * innerPos.Height / 100.0

            Dim xMin As Double = ca.AxisX.Minimum
            Dim xMax As Double = ca.AxisX.Maximum
            Dim yMin As Double = ca.AxisY.Minimum
            Dim yMax As Double = ca.AxisY.Maximum

            ' データ範囲が 0 でないことを確認
            If (xMax - xMin) <> 0 AndAlso (yMax - yMin) <> 0 Then
                ' データ座標を相対座標に変換
                Dim xRatio As Double = (xVal - xMin) / (xMax - xMin)
                ' Y is flipped because relative coordinates grow downward while axis values grow
                ' upward, so a yVal equal to yMax gives ratio 0, the top of the plot.
                Dim yRatio As Double = 1.0 - (yVal - yMin) / (yMax - yMin)
                ' 上が0であることに注意

                Dim xPixel As Double = caLeft + caWidth * xRatio
                ' Continuing the example, xVal = 5 on a 0–10 axis gives 12.4 + 79.9 × 0.5 = 52.35;
                ' despite their names, these values are percentages, not pixels.
                Dim yPixel As Double = caTop + caHeight * yRatio

                ' テキストを描画するためのサイズを測定
                Dim textWidth As Double = 0
                Dim textHeight As Double = 0
                ' Text size is measured in pixels with the same 8-point font and then divided by
                ' the chart's pixel size to get percent; a zero-sized chart leaves the size at 0.
                Using font As New System.Drawing.Font("Meiryo", 8, System.Drawing.FontStyle.Regular)
                    Using g As System.Drawing.Graphics = Chartx.CreateGraphics()
                        Dim sizef As System.Drawing.SizeF = g.MeasureString(TXTx, font)
                        ' ピクセルサイズをチャート全体のサイズで割って相対座標に変換
                        If Chartx.Width > 0 Then
                            textWidth = sizef.Width / Chartx.Width * 100
                        End If

                        If Chartx.Height > 0 Then
                            textHeight = sizef.Height / Chartx.Height * 100
                        End If
                    End Using

                    ' アノテーションの表示位置を調整する
                    Dim AnchorPointXTEST As Double = 0
                    Dim AnchorPointYTEST As Double = 0
                    ' Right puts the text's right edge 2 units left of the point and raises it by
                    ' 0.6 of its height; Top centres it horizontally with its top at the point;
                    ' any other anchor string leaves the label at 0, 0.
                    Select Case アンカー
                        Case "Right"
                            AnchorPointXTEST = xPixel - textWidth - 2
                            AnchorPointYTEST = yPixel - textHeight * 0.6
                        Case "Top"
                            AnchorPointXTEST = xPixel - textWidth * 0.5
                            AnchorPointYTEST = yPixel
                    End Select

                    ' テキストアノテーションの生成
                    Dim annotation As New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
                    annotation.Text = TXTx
                    annotation.ForeColor = System.Drawing.Color.Blue
                    ' フォントのクローンを設定（Dispose 問題を避ける）
                    annotation.Font = CType(font.Clone(), System.Drawing.Font)
                    annotation.X = AnchorPointXTEST
                    annotation.Y = AnchorPointYTEST

                    Chartx.Annotations.Add(annotation)
                End Using
            End If
        End If
    End Sub

#End Region

End Class
