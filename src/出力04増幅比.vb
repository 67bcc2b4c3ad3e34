' Computes and shows amplification ratios between pairs of layers. The user enters up to 30 cases
' in DataGridView1, each a target layer and wave type plus a reference layer and wave type. 解析実行
' turns the complete rows into DTケース, WaveRatioCalculation divides the chosen complex spectra from
' cE/cF frequency by frequency into DT結果, and ピーク値抽出 finds local maxima inside the current X-axis
' limits. Three combo boxes pick which cases are drawn as line series 0–2, with marker points in
' series 3–5 and a peak table in DataGridView増幅比. The DataTables are working copies taken at Load
' and written back to TOP画面.DS1 only by データ登録. The Shown handler runs setup in a fixed order and
' clears isResizing last, which unlocks the grid and combo handlers.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Numerics
Public Class 出力04増幅比
    ''' <summary>
    ''' Layer count read from DTVarious at Load; it is the upper bound for every layer No check
    ''' (cell edits, paste, GetColumnConfig, ケースエラーチェック), and Load closes the form when it is 0 or
    ''' less.
    ''' </summary>
    Private 層数 As Integer
    ''' <summary>
    ''' Fixed number of input rows created in DataGridView1; saved DTケース rows beyond this count are
    ''' not shown.
    ''' </summary>
    Private ReadOnly ケース数 As Integer = 30
    ''' <summary>
    ''' Backing table for the three combo lists; row 0 is always a blank entry, so combo index n
    ''' refers to the n-th complete grid row and SelectedIndex − 1 can index DTケース名 and DTグラフマーカー.
    ''' </summary>
    Private ReadOnly DT_CB表示層アイテム As New DataTable
    ''' <summary>
    ''' The three display combos in fixed order; position i selects line series i and marker series
    ''' i + 3.
    ''' </summary>
    Private ReadOnly CBs As ComboBox()
    '計算入力
    Private DTケース As DataTable '層Noリスト
    '解析 Output
    Private DT結果 As DataTable 'f,T,増幅比
    ''' <summary>
    ''' One row per analysed case (ケース1, ケース2, … with layer numbers and E/EF flags), rebuilt by
    ''' WaveRatioCalculation in DTケース order.
    ''' </summary>
    Private DTケース名 As DataTable
    ''' <summary>
    ''' Peak output laid out as ピーク出力個数 consecutive rows per case (row = case × count + peak); slots
    ''' with no detected peak keep empty values.
    ''' </summary>
    Private DT増幅比_ピーク値 As DataTable
    'グラフ設定
    Private DTChartSetting As DataTable
    ''' <summary>
    ''' Marker table keyed by ケース名, with its row order following the combo items from index 1.
    ''' </summary>
    Private DTグラフマーカー As DataTable
    '解析入力 (複素数)
    Private cE()()() As Complex
    ''' <summary>
    ''' cE and cF are indexed as (direction)(layer No − 1)(frequency index); WaveRatioCalculation
    ''' reads directions from 1 upward, so slot 0 is not read there.
    ''' </summary>
    Private cF()()() As Complex
    'グラフ表示用
    Public Ymin As Double
    Public Ymax As Double
    Public Xmin As Double
    Public Xmax As Double
    Public Y軸対数表示 As Boolean
    Public X軸対数表示 As Boolean
    Public X軸TorF表示 As String
    Public カラー1 As Integer
    Public カラー2 As Integer
    Public カラー3 As Integer
    Public カラー透過率 As Byte
    ''' <summary>
    ''' True from construction until the Shown handler finishes. While it is set, the grid and combo
    ''' handlers return at once, so filling the controls during setup triggers no validation,
    ''' default values or redraws.
    ''' </summary>
    Private isResizing As Boolean = True
    ''' <summary>
    ''' Set while code assigns combo SelectedIndex itself, so CB_表示層_SelectedIndexChanged skips the
    ''' redraw that each assignment would otherwise raise.
    ''' </summary>
    Private IsUpdatingSelectedIndex As Boolean = False


    ''' <summary>
    ''' CBs is filled after InitializeComponent because the combo fields are still Nothing until the
    ''' designer code has run.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        CBs = {CB_表示ケース1, CB_表示ケース2, CB_表示ケース3}
    End Sub

#Region "フォームロード関係"
    ''' <summary>
    ''' Checks the shared data, reads the layer count and axis flags, and takes copies of the DS1
    ''' tables; control setup and the first analysis are left to the Shown handler attached at the
    ''' end.
    ''' </summary>
    Private Sub 出力04増幅比_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SuspendLayout()      'Load時は再描画を抑止
        Me.Opacity = 0       'フォームを透明化
        isResizing = True           'ロード時に不必要なイベント処理をしないよう対応
        'TOP画面.DS1の検証
        If TOP画面?.DS1?.DTVarious Is Nothing OrElse TOP画面.DS1.DTVarious.Rows.Count = 0 Then
            MessageBox.Show("条件が不足しています。条件の再設定を行ってください。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Closing and exiting here keeps the rest of Load from reading an empty DTVarious.
            Me.Close()
            Exit Sub
        End If

        '条件設定
        層数 = GetSafeDTtoInt(TOP画面.DS1.DTVarious, "層数", 0, 0)
        ' The non-positive test also covers the default 0 passed for the case where the value
        ' cannot be read.
        If 層数 <= 0 Then
            MessageBox.Show("層数のデータが正しく設定されていないか、0以下です。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If
        'フォームタイトル（入力波登録名表示）
        Dim InName As String = GetSafeDTtoString(TOP画面.DS1.DTVarious, "入力波登録名", 0, "未登録")
        Me.Text = $"{Me.Text}    |    {InName}"
        '入力波
        cE = DeepCopy3DComplexArray(TOP画面.cE)
        cF = DeepCopy3DComplexArray(TOP画面.cF)
        '解析入力
        DTケース = TOP画面.DS1.DT増幅比_ケース?.Copy
        '解析 Output
        DT結果 = TOP画面.DS1.DT増幅比_結果?.Copy()
        ' With ?.Copy, a field stays Nothing when DS1 has no such table; several methods below
        ' test these fields for Nothing before use.
        DTケース名 = TOP画面.DS1.DT増幅比_ケース名?.Copy()
        DT増幅比_ピーク値 = TOP画面.DS1.DT増幅比_ピーク値?.Copy()

        'グラフ設定データ
        DTChartSetting = TOP画面.DS1.DT増幅比_ChartSetting?.Copy()
        DTグラフマーカー = TOP画面.DS1.DT増幅比_グラフマーカー?.Copy()

        'グラフ作図用パラメータ
        Y軸対数表示 = GetSafeDTtoBoolean(DTChartSetting, "Y軸対数表示", 0, False)
        X軸対数表示 = GetSafeDTtoBoolean(DTChartSetting, "X軸対数表示", 0, False)
        X軸TorF表示 = GetSafeDTtoString(DTChartSetting, "X軸TorF表示", 0, "f")
        ' Drawing and the first analysis run from Shown, so the window is already visible while
        ' they work; the handler detaches itself on its first call.
        AddHandler Me.Shown, AddressOf 出力04増幅比_ShownAsync

        Me.ResumeLayout(True)   '再描画を再開
        Me.Opacity = 1          'フォームを再度、可視化       
    End Sub
#End Region '-----------------------------------------------------------------------------------------
#Region "データ初期設定系"
    ''' <summary>
    ''' Styles the case grid, creates ケース数 numbered rows and fills them from DTケース by column
    ''' position: DTケース column 0 goes to 対象層, 1 to 対象波, 2 to 基準層 and 3 to 基準波.
    ''' </summary>
    Private Sub 初期設定_DGV1()
        With DataGridView1
            'データグリッド
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            'ヘッダー名セット
            Dim DGVColNames = {"CaseNo", "対象層", "対象波", "基準層", "基準波"}
            For Each ColName In DGVColNames
                ' If any expected column is absent, the method stops before headers, rows,
                ' visibility or the context menu are set.
                If Not .Columns.Contains(ColName) Then
                    Exit Sub
                End If
            Next
            .Columns("CaseNo").HeaderText = "ケース" & vbCrLf & "No"
            .Columns("対象層").HeaderText = "対象層" & vbCrLf & "No"
            .Columns("対象波").HeaderText = "対象波" & vbCrLf & "波の種類"
            .Columns("基準層").HeaderText = "基準層" & vbCrLf & "No"
            .Columns("基準波").HeaderText = "基準波" & vbCrLf & "波の種類"
            'ソート禁止
            For Each ColName In DGVColNames
                .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            'ケースNoは編集禁止し、色をコントロールカラーにセット
            .Columns("CaseNo").ReadOnly = True
            .Columns("CaseNo").DefaultCellStyle.BackColor = SystemColors.Control
            'ケースNoは中央揃え
            .Columns("CaseNo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            '層Noは中央、波の種類は左寄せ
            .Columns("対象層").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("対象波").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("基準層").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("基準波").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' 所定数の行追加
            .Rows.Clear()
            ' Rows are cleared just before, so the grid ends with exactly ケース数 rows even when this
            ' runs again.
            For i As Integer = 0 To ケース数 - 1
                Dim idx As Integer = .Rows.Add()
                .Item("CaseNo", idx).Value = (i + 1).ToString
            Next

            ' 値で行セット (DTケース、GridViewのどちらかの行数が尽きるまで)
            Dim dt_gridCols = {"対象層", "対象波", "基準層", "基準波"}
            If DTケース IsNot Nothing AndAlso DTケース.Rows.Count > 0 Then
                ' Both loops are bounded: at most 4 columns and at most min(DTケース rows, grid rows)
                ' rows; e.g. 35 saved cases fill only the 30 grid rows.
                For ii As Integer = 0 To Math.Min(dt_gridCols.Length - 1, DTケース.Columns.Count - 1) '列数側停止
                    Dim gridCol As String = dt_gridCols(ii)
                    For iii As Integer = 0 To Math.Min(DTケース.Rows.Count - 1, .RowCount - 1) '行数側停止
                        Dim 値 As Object = DTケース.Rows(iii)(ii)
                        ' Null or DBNull values leave the cell empty instead of being written.
                        If 値 IsNot Nothing AndAlso Not IsDBNull(値) Then
                            .Item(gridCol, iii).Value = 値
                        End If
                    Next
                Next
            End If

            .Visible = True
            .Focus()

            '選択・編集状態の設定
            If .RowCount > 0 AndAlso .ColumnCount > 0 Then
                ' CurrentCell is set first because BeginEdit acts on the current cell, and edit
                ' mode is entered only when that cell is writable.
                .CurrentCell = .Item(0, 0)
                If Not .CurrentCell.ReadOnly Then .BeginEdit(True) ' 編集モードに入る
            End If

            .ContextMenuStrip = ContextMenuStrip1
        End With
    End Sub
    ''' <summary>
    ''' Sets up axes, limits, titles, six series and colours from DTChartSetting; it returns before
    ''' touching the chart when the settings table is missing or empty.
    ''' </summary>
    Private Sub 初期設定_CHART()
        'フォント事前作成
        Dim legendFont As New System.Drawing.Font("MS UI Gothic", 9)
        Dim ptFont As New System.Drawing.Font("MS UI Gothic", 8)
        If DTChartSetting Is Nothing OrElse DTChartSetting.Rows.Count <= 0 Then
            Exit Sub
        End If
        With Chart増幅比
            'ChartAreaの設定
            If .ChartAreas.Count > 0 Then
                With .ChartAreas(0)
                    'グラフ枠をNone
                    .BorderDashStyle = ChartDashStyle.NotSet
                    .BorderColor = Color.White
                    'タイトルフォントセット
                    If .AxisY.TitleFont IsNot Nothing Then .AxisY.TitleFont.Dispose()
                    If .AxisX.TitleFont IsNot Nothing Then .AxisX.TitleFont.Dispose()
                    .AxisY.TitleFont = legendFont
                    .AxisX.TitleFont = legendFont
                    'マイナーグリッド目盛り表示
                    .AxisY.MinorGrid.Enabled = True
                    .AxisX.MinorGrid.Enabled = True
                    ' 小目盛間隔の設定
                    .AxisY.MinorGrid.Interval = 1 ' 小目盛の間隔を1に設定
                    .AxisX.MinorGrid.Interval = 1 ' 小目盛の間隔を1に設定
                    ' 小目盛線のスタイル設定
                    .AxisY.MinorGrid.LineColor = Color.LightGray
                    .AxisX.MinorGrid.LineColor = Color.LightGray

                    '軸上下限値と対数軸セット            
                    Dim strYmin As String = If(Y軸対数表示, "Ymin対数軸用", "Ymin線形軸用")
                    Dim strYmax As String = If(Y軸対数表示, "Ymax対数軸用", "Ymax線形軸用")
                    Dim strXmin As String = If(X軸対数表示, "Xmin対数軸用", "Xmin線形軸用")
                    Dim strXmax As String = If(X軸対数表示, "Xmax対数軸用", "Xmax線形軸用")

                    .AxisY.Minimum = GetSafeDTtoDouble(DTChartSetting, strYmin, 0, If(Y軸対数表示, 0.1, 0))
                    .AxisY.Maximum = GetSafeDTtoDouble(DTChartSetting, strYmax, 0, If(Y軸対数表示, 100, 10))
                    .AxisX.Minimum = GetSafeDTtoDouble(DTChartSetting, strXmin, 0, If(X軸対数表示, 0.1, 0))
                    .AxisX.Maximum = GetSafeDTtoDouble(DTChartSetting, strXmax, 0, If(X軸対数表示, 100, 10))
                    ' Log scaling is switched off here in every case; only the choice of limit
                    ' columns depends on the flags.
                    .AxisY.IsLogarithmic = False
                    .AxisX.IsLogarithmic = False

                    '軸タイトル
                    If X軸TorF表示 = "T" Then .AxisX.Title = "周期T（s）" Else .AxisX.Title = "周波数f（Hz）"
                    .AxisY.Title = "増幅比（ ）"
                End With
            End If

            ' すべてのSeriesを削除（初期化）
            .Series.Clear()

            ' 新しいシリーズを作成（Series0-2）
            For i As Integer = 0 To 2
                ' Series "0"–"2" are the case lines; their X values bind to the T or f column of
                ' DT結果 according to X軸TorF表示.
                With .Series.Add(i.ToString())
                    .ChartType = DataVisualization.Charting.SeriesChartType.FastLine ' 折れ線グラフ
                    .IsVisibleInLegend = True
                    .BorderWidth = 1
                    .LegendText = " "
                    If X軸TorF表示 = "T" Then .XValueMember = "T" Else .XValueMember = "f"
                End With
            Next
            ' 新しいシリーズを作成（Series3-5）
            For i As Integer = 3 To 5
                ' Series "3"–"5" hold one marker point per displayed case, label it with both
                ' coordinates to two decimals, and stay out of the legend.
                With .Series.Add(i.ToString())
                    .ChartType = DataVisualization.Charting.SeriesChartType.Point   'ポイント
                    .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle    '図形指定
                    .MarkerSize = 8                                                 '大きさ
                    .MarkerBorderColor = Color.Empty                                '枠色（Empty＝描かない)
                    .MarkerBorderWidth = 1                                          '枠幅
                    .IsVisibleInLegend = False                                      '凡例の表示
                    .Font = ptFont                               'フォントセット
                    .IsValueShownAsLabel = True
                    .Label = "(#VALX{N2}, #VALY{N2})" 'ラベル表示
                End With
            Next

            ' カラーパレットの設定    チャートセット
            Dim colorTransparent As Byte = CByte(GetSafeDTtoInt(DTChartSetting, "カラー透過率", 0, 255))
            For ii As Integer = 0 To 2
                Dim colorTransparentcode As Integer = GetSafeDTtoInt(DTChartSetting, "カラー" & ii + 1, 0, 0)
                Dim colorTransparentcode2 As Color = ColorTranslator.FromWin32(colorTransparentcode)
                .Series(ii).Color = Color.FromArgb(colorTransparent, colorTransparentcode2)
                .Series(ii + 3).MarkerColor = Color.FromArgb(colorTransparent, colorTransparentcode2)
                .Series(ii + 3).LabelForeColor = System.Drawing.Color.FromArgb(255, colorTransparentcode2)
            Next
            .ContextMenuStrip = ContextMenuStrip2

        End With
    End Sub
    ''' <summary>
    ''' Prepares the four-column peak table (case No, case label, peak X, peak value) as unbound and
    ''' read-only, with 3 placeholder rows that 表Row確保 later clears.
    ''' </summary>
    Private Sub 初期設定_DGV最大表()
        If DataGridView増幅比 IsNot Nothing AndAlso Not DataGridView増幅比.IsDisposed Then
            Dim Font As New Font("MS UI Gothic", 8)
            Dim G As DataGridView = DataGridView増幅比
            G.DataSource = Nothing
            G.Rows.Clear()
            G.Rows.Add(3)
            G.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            G.RowHeadersVisible = False
            G.EnableHeadersVisualStyles = False
            G.AllowUserToAddRows = False
            G.AllowUserToResizeColumns = True
            G.AllowUserToResizeRows = False
            G.CurrentCell = Nothing
            G.Font = Font
            G.ContextMenuStrip = ContextMenuStrip3
            'ソート禁止
            For i As Integer = 0 To Math.Min(3, G.ColumnCount - 1)
                G.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                G.Columns(i).ReadOnly = True
            Next
            If G.ColumnCount >= 4 Then
                '配置・色・書式設定
                G.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                G.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                G.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                G.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                G.Columns(0).DefaultCellStyle.BackColor = SystemColors.Control
                G.Columns(1).DefaultCellStyle.BackColor = SystemColors.Control
                G.Columns(2).DefaultCellStyle.Format = "0.000"
                G.Columns(3).DefaultCellStyle.Format = "0.000"
                G.Columns(0).HeaderText = "ケース" & vbCrLf & "No"
                ' The peak-X header follows the current X mode: period in seconds for T, frequency
                ' in hertz otherwise.
                If X軸TorF表示 = "T" Then
                    G.Columns(2).HeaderText = "ピーク" & vbCrLf & "T" & vbCrLf & "(s)"
                Else
                    G.Columns(2).HeaderText = "ピーク" & vbCrLf & "f" & vbCrLf & "(Hz)"
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Syncs the menu check marks with the flags read at Load and makes the combos selection-only.
    ''' The combo item table's schema is created on the first call; later calls only clear its rows.
    ''' </summary>
    Private Sub 初期設定_OTHER()
        'その他設定
        Y軸対数目盛ToolStripMenuItem.Checked = Y軸対数表示
        X軸対数目盛ToolStripMenuItem.Checked = X軸対数表示
        周波数f表示ToolStripMenuItem.Checked = Not X軸TorF表示 = "T"
        周期T表示ToolStripMenuItem.Checked = X軸TorF表示 = "T"
        'CB
        CB_表示ケース1.DropDownStyle = ComboBoxStyle.DropDownList
        CB_表示ケース2.DropDownStyle = ComboBoxStyle.DropDownList
        CB_表示ケース3.DropDownStyle = ComboBoxStyle.DropDownList
        'その他
        If DT_CB表示層アイテム.Columns.Count = 0 Then
            With DT_CB表示層アイテム.Columns
                .Add("対象層No", GetType(Integer))
                .Add("基準層No", GetType(Integer))
                .Add("対象波Type", GetType(String))   '  E or E+F   
                .Add("基準波Type", GetType(String))   '  E or E+F   
                .Add("リスト名", GetType(String))
            End With
        Else
            DT_CB表示層アイテム.Clear()
        End If

        ToolStripStatusLabel1.Text = "対象とする層Noと基準とする層Noを入力してください。"
    End Sub
#End Region '-----------------------------------------------------------------------------------------

#Region "解析用サブルーチン"
    ''' <summary>
    ''' Runs one full analysis: rebuilds DTケース from the grid, validates the grid, computes ratios
    ''' and extracts peaks. Problems are reported only by throwing InputCheckException or
    ''' OperationCanceledException. DT結果 is emptied first, so a failed check leaves no rows from the
    ''' previous run.
    ''' </summary>
    Private Sub 解析実行(fProgress As ProgressForm, DS1 As DS1)
        DT結果.Rows.Clear()

        '入力チェックと補正、変換            
        データチェック()
        'ケース作成
        ケース作成()
        'ケースエラーチェック
        Dim エラー As Integer = 0
        ケースエラーチェック(エラー)
        ' Codes from ケースエラーチェック: 1 means a partly filled row, 2 no complete row, 3 a layer No
        ' above 層数; 0 continues. ケース作成 has already run, but it silently drops partial rows, which
        ' is why the grid itself is checked.
        Select Case エラー
            Case 1
                Throw New InputCheckException("未入力箇所があります。")
            Case 2
                Throw New InputCheckException("")
            Case 3
                Throw New InputCheckException("層Noは" & 層数 & "以下としてください。")
            Case Else
                'その他の判定・データ作成
        End Select

        ' If either detail-settings table has no rows, the method returns with DT結果 empty and no
        ' peaks extracted.
        If DS1.DT詳細設定_基本設定.Rows.Count > 0 AndAlso DS1.DT詳細設定_解析出力設定.Rows.Count > 0 Then
            '基本設定
            Dim DirectionSetting As Integer = GetSafeDTtoInt(DS1.DT詳細設定_基本設定, "解析方向数", 0, 1)
            '共通データ
            Dim DTVarious As DataTable = DS1.DTVarious.Copy()
            '増幅比計算
            WaveRatioCalculation(fProgress, DTVarious, DTケース, DirectionSetting, cE, cF)
            ' Cancellation inside the parallel loop only stops it; the exception is raised here
            ' after the loop, so peak extraction is skipped for a partial result.
            If fProgress.CancelRequested Then
                Throw New OperationCanceledException
            End If
            '解析出力設定
            Dim ピーク出力個数 As Integer = GetSafeDTtoInt(DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)
            ピーク値抽出(ピーク出力個数)
        End If
    End Sub
    ''' <summary>
    ''' X軸の上下限内で、ピーク値（極大値）+その周波数(f or T)を抽出する
    ''' </summary>
    ''' <param name="ピーク値出力個数"></param>
    Private Sub ピーク値抽出(ピーク値出力個数 As Integer)
        ' Needs DT結果, the peak table and a chart area, because the search window is the chart's
        ' current X-axis Minimum..Maximum; callers must set the axes before calling this.
        If DT結果 Is Nothing OrElse DT増幅比_ピーク値 Is Nothing OrElse Chart増幅比?.ChartAreas.Count = 0 Then Exit Sub
        DT増幅比_ピーク値.Rows.Clear()

        'DT結果の列数-２がケース数になります
        Dim CaseNum As Integer = DT結果.Columns.Count - 2
        If CaseNum <= 0 Then Exit Sub

        ' 「ケース数 * ピーク値出力個数」個の空の行をあらかじめ追加しておく
        For ii As Integer = 0 To ピーク値出力個数 * CaseNum - 1
            DT増幅比_ピーク値.Rows.Add()
        Next

        ' X軸範囲の取得
        Dim axisXmin As Double = Chart増幅比.ChartAreas(0).AxisX.Minimum
        Dim axisXmax As Double = Chart増幅比.ChartAreas(0).AxisX.Maximum

        '昇順にしないと極値検出がおかしくなる
        Dim DV As DataView = DT結果.DefaultView
        ' Sorting the DefaultView ascending by the displayed X column puts neighbours in order. In
        ' T mode, the row with f = 0 has T = +Infinity, sorts last, and is then dropped by the
        ' infinity filter.
        DV.Sort = X軸TorF表示 & " ASC"

        Dim lastRowCount As Integer = DV.Count
        ' データポイントが3点未満の場合は極値を検出できないのでスキップ
        If lastRowCount < 3 Then Exit Sub

        ' 第3列以降（列index=2～）は抽出したい各ケース列
        For iCol As Integer = 2 To DT結果.Columns.Count - 1
            ' ケース列名を取得（例："ケース1"）
            Dim caseName As String = DT結果.Columns(iCol).ColumnName
            ' 出力先のcase番号
            Dim currentCase As Integer = iCol - 2
            ' ピーク検出処理：少なくとも一行あれば処理を進める
            If lastRowCount > 0 AndAlso IsNumeric(DV(0)(caseName)) Then
                ' 周波数とケース列の値を格納するリストを生成
                Dim freqList As New List(Of Double)(lastRowCount) ' X 軸値 (周波数, 周期)
                Dim valueList As New List(Of Double)(lastRowCount) 'ケース列

                For ii As Integer = 0 To lastRowCount - 1
                    ' DT結果からx軸(T,f)の値とケース列(ケース1、ケース2・・・)の値を取得
                    Dim rowView As DataRowView = DV(ii)
                    ' Rows with DBNull, NaN or infinite values are skipped together, so freqList
                    ' and valueList stay aligned index for index but may be shorter than the view.
                    If IsDBNull(rowView(X軸TorF表示)) OrElse IsDBNull(rowView(caseName)) Then Continue For

                    Dim xValue As Double = Convert.ToDouble(rowView(X軸TorF表示))
                    Dim yValue As Double = Convert.ToDouble(rowView(caseName))

                    ' NaN や Infinity の値はスキップ
                    If Double.IsNaN(xValue) OrElse Double.IsInfinity(xValue) OrElse
                       Double.IsNaN(yValue) OrElse Double.IsInfinity(yValue) Then Continue For
                    '数値が取得できればリストに追加
                    freqList.Add(xValue)
                    valueList.Add(yValue)
                Next

                ' ----X軸範囲内の最小値の算出------------------------------
                Dim actualCount As Integer = freqList.Count
                Dim minValue As Double = Double.MaxValue
                Dim minValueFound As Boolean = False

                For jj As Integer = 0 To actualCount - 1
                    If freqList(jj) >= axisXmin AndAlso freqList(jj) <= axisXmax Then
                        If valueList(jj) < minValue Then
                            minValue = valueList(jj)
                        End If
                        minValueFound = True
                    End If
                Next

                ' minValue is 0 when no point lies in the window. A peak count below 1 then skips
                ' detection, leaving the case's rows empty.
                If Not minValueFound Then minValue = 0

                ' ピーク値（極大値）の算出：ピーク値出力個数が1以上なら実施
                If ピーク値出力個数 < 1 Then Continue For

                ' フラットピーク（等しい値が連続して現れる場合）を考慮した極値検出
                '   ・前の点より大きく、等しい値の区間の次の点よりも大きい場合にピークとする
                '   ・ピークの位置はフラット区間の中心とし、Xmin~Xmaxの範囲内のもののみ候補とする
                Dim 検出ピーク候補値周期s3 As New List(Of (Double, Double))  '検出されたピーク:0)周波数 or 周期、1)値
                ' Plateau-aware local-maximum search. A point is a candidate when it rises from
                ' its left neighbour and, after any run of equal values, the next value is lower.
                ' Example with values 1,3,3,3,2: at jj = 1 the run moves nextIndex to 3; since 2 <
                ' 3 it is a peak. CenterIndex = (3 − 1) \ 2 = 1, so X is taken from index 2, the
                ' middle of the plateau.
                If actualCount >= 3 Then
                    Dim jj As Integer = 1
                    While jj <= actualCount - 2
                        Dim ValueMae As Double = valueList(jj - 1)
                        Dim ValueNow As Double = valueList(jj)
                        ' 前の値より大きい場合
                        If ValueMae < ValueNow Then
                            ' 等しい値が連続している区間をスキップする
                            Dim nextIndex As Integer = jj
                            ' This extends over equal values. A plateau running to the last point
                            ' has no right neighbour and is not reported. Scanning then resumes
                            ' after the plateau, so each plateau is examined once.
                            While nextIndex + 1 <= actualCount - 1 AndAlso valueList(nextIndex + 1) = ValueNow
                                nextIndex += 1
                            End While
                            ' 区間の次の点と比較
                            If nextIndex + 1 <= actualCount - 1 Then
                                Dim ValueAto As Double = valueList(nextIndex + 1)
                                'ピークの場合
                                If ValueNow > ValueAto Then
                                    'プロットはflat区間の中心で行う
                                    Dim CenterIndex As Integer = (nextIndex - jj + 1 - 1) \ 2 '中心Index
                                    Dim PointIndex As Integer = jj + CenterIndex          '中心index
                                    Dim PointX As Double = freqList(PointIndex)           '中心index周波数 or 周期
                                    ' Only the centre X is tested against the window; points
                                    ' outside it still act as neighbours, so a peak at the window
                                    ' edge can be found from slopes that lie outside.
                                    If PointX >= axisXmin AndAlso PointX <= axisXmax Then
                                        '  x軸上のピーク候補
                                        検出ピーク候補値周期s3.Add((PointX, ValueNow))
                                    End If
                                End If
                            End If
                            ' flat 区間の終端の次の探索位置にセット
                            jj = nextIndex + 1
                        Else
                            jj += 1
                        End If
                    End While
                End If
                'ピーク候補から出力個数分を採用
                Dim 採用数 = Math.Min(ピーク値出力個数, 検出ピーク候補値周期s3.Count)
                For peakNum As Integer = 0 To 採用数 - 1
                    ' ピーク出力先は必ず計算してから判断する
                    Dim outputRowIndex As Integer = currentCase * ピーク値出力個数 + peakNum
                    If outputRowIndex >= 0 AndAlso outputRowIndex < DT増幅比_ピーク値.Rows.Count Then
                        Dim outRow As DataRow = DT増幅比_ピーク値.Rows(outputRowIndex)
                        ' ケースNo stores the 0-based offset currentCase, while ピークNo is stored
                        ' 1-based.
                        outRow("ケースNo") = currentCase
                        outRow("ピークNo") = peakNum + 1
                        outRow("ピーク値") = 検出ピーク候補値周期s3(peakNum).Item2
                        outRow("ピークTorf") = 検出ピーク候補値周期s3(peakNum).Item1
                        outRow("最小値") = minValue
                    End If
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Scans grid columns 1–4 of every row and sets エラー for the first problem found. Code 3 is set
    ''' as soon as a parsable layer No exceeds 層数, code 1 for a row with one to three of the four
    ''' cells filled, and code 2 when no row has all four. Fully empty rows are ignored.
    ''' </summary>
    Private Sub ケースエラーチェック(ByRef エラー As Integer)
        'エラー（未開始）
        エラー = 0
        Dim 有効行 As Integer = 0

        For Row As Integer = 0 To DataGridView1.RowCount - 1
            Dim Count As Integer = 0

            Dim val1 As Object = DataGridView1.Item(1, Row).Value
            If val1 IsNot Nothing AndAlso Not IsDBNull(val1) AndAlso Integer.TryParse(val1.ToString(), Nothing) Then
                Count += 1
                ' The range test runs before the row's fill count, so a row with layer 9 (層数 = 5)
                ' and empty wave cells reports 3, not 1.
                If CInt(val1) > 層数 Then
                    エラー = 3
                    Exit Sub
                End If
            End If

            Dim val2 As Object = DataGridView1.Item(2, Row).Value
            If val2 IsNot Nothing AndAlso Not IsDBNull(val2) AndAlso Not String.IsNullOrEmpty(val2.ToString()) Then
                Count += 1
            End If

            Dim val3 As Object = DataGridView1.Item(3, Row).Value
            If val3 IsNot Nothing AndAlso Not IsDBNull(val3) AndAlso Integer.TryParse(val3.ToString(), Nothing) Then
                Count += 1
                If CInt(val3) > 層数 Then
                    エラー = 3
                    Exit Sub
                End If
            End If

            Dim val4 As Object = DataGridView1.Item(4, Row).Value
            If val4 IsNot Nothing AndAlso Not IsDBNull(val4) AndAlso Not String.IsNullOrEmpty(val4.ToString()) Then
                Count += 1
            End If

            ' A non-integer layer text does not count as filled, so such a row is reported as
            ' partial (1) whenever another of its cells has a value.
            If Count >= 1 AndAlso Count <= 3 Then
                エラー = 1
                Exit Sub
            ElseIf Count = 4 Then
                有効行 += 1
            End If
        Next

        ' 有効行が無いときはエラー2
        If 有効行 = 0 Then
            エラー = 2
            Exit Sub
        End If
    End Sub
    Private Shared Sub データチェック()
        ' 入力チェックと補正や、入力を変換するプログラム
    End Sub
    ''' <summary>
    ''' Replaces the DTケース rows with one row per grid row whose four cells are all non-null and
    ''' whose two layer cells parse as integers, in grid order; a row's position in DTケース is the
    ''' case number used by all later steps.
    ''' </summary>
    Private Sub ケース作成()
        '最初にケース初期化
        DTケース.Rows.Clear()
        '表を上から見て、入力がすべて行われている行のみ追加する
        For Row As Integer = 0 To DataGridView1.RowCount - 1
            Dim val1 As Object = DataGridView1.Item(1, Row).Value
            Dim val2 As Object = DataGridView1.Item(2, Row).Value
            Dim val3 As Object = DataGridView1.Item(3, Row).Value
            Dim val4 As Object = DataGridView1.Item(4, Row).Value
            Dim R1 As Integer
            Dim R2 As Integer
            ' 全てが非 null かつ層Noが整数変換可能な場合のみ
            If val1 IsNot Nothing AndAlso Not IsDBNull(val1) AndAlso
               val2 IsNot Nothing AndAlso Not IsDBNull(val2) AndAlso
               val3 IsNot Nothing AndAlso Not IsDBNull(val3) AndAlso
               val4 IsNot Nothing AndAlso Not IsDBNull(val4) AndAlso
               Integer.TryParse(val1.ToString(), R1) AndAlso
               Integer.TryParse(val3.ToString(), R2) Then
                ' The column order (0 対象層, 1 対象波, 2 基準層, 3 基準波) is read back by index in
                ' WaveRatioCalculation, 表Row確保 and 初期設定_DGV1.
                Dim newRow As DataRow = DTケース.NewRow()
                newRow(0) = R1
                newRow(1) = val2.ToString()
                newRow(2) = R2
                newRow(3) = val4.ToString()
                DTケース.Rows.Add(newRow)
            End If
        Next
    End Sub
    ''' <summary>
    ''' GridViewの入力補正用Config
    ''' </summary>
    ''' <param name="colName"></param>
    ''' <returns></returns>
    Private Function GetColumnConfig(colName As String) As ColumnConfig?
        ' Gives the shared editing helpers the integer range 1..層数, with no decimals and no unit,
        ' for the two layer columns; every other column gets Nothing.
        Select Case colName
            Case "対象層", "基準層"
                Return New ColumnConfig With {
                    .MinValue = 1,
                    .MaxValue = 層数,
                    .DecimalPlaces = 0,
                    .Unit = ""
                }
            Case Else
                Return Nothing
        End Select
    End Function
#End Region
#Region "DataGridView関係"
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Dim txt As TextBox = HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
        If txt IsNot Nothing Then
            ' DataGridView reuses its editing TextBox between cells, so the handler is removed
            ' before being added again, keeping exactly one subscription.
            RemoveHandler txt.KeyPress, AddressOf EditingControl_KeyPress
            AddHandler txt.KeyPress, AddressOf EditingControl_KeyPress
        End If
    End Sub
    Private Sub EditingControl_KeyPress(sender As Object, e As KeyPressEventArgs)
        HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)
    End Sub
    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub
    ''' <summary>
    ''' Normalises layer cells after an edit or paste. Values outside 1..層数 and non-integer text are
    ''' reset to DBNull, and a valid layer fills an empty wave cell to its right with 複合波E+F. E.g.
    ''' with 層数 = 5, typing 7 clears the cell, while typing 2 beside an empty wave cell sets that
    ''' cell.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If isResizing Then Exit Sub
        Dim ROW As Integer = e.RowIndex
        Dim COL As Integer = e.ColumnIndex
        If ROW >= 0 Then
            ' 「対象層」または「基準層」の場合、値入力後に既定の処理を実行
            If COL = 1 OrElse COL = 3 Then
                ' Only columns 1 and 3 (the layer columns) get here; COL + 1 is the matching wave
                ' column.
                Dim value As Object = DataGridView1(COL, ROW).Value
                If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Not String.IsNullOrEmpty(value.ToString()) Then
                    Dim intValue As Integer
                    If Integer.TryParse(value.ToString(), intValue) Then
                        If Not (1 <= intValue AndAlso intValue <= 層数) Then
                            ' Assigning DBNull raises this event again, and that second pass stops
                            ' at the empty-value test.
                            DataGridView1(COL, ROW).Value = DBNull.Value
                            Exit Sub
                        End If
                        '隣の波の種類に値が無ければ"複合波E+F"を挿入
                        Dim mapValue As Object = DataGridView1(COL + 1, ROW).Value
                        If mapValue Is Nothing OrElse IsDBNull(mapValue) OrElse String.IsNullOrEmpty(mapValue.ToString()) Then
                            DataGridView1(COL + 1, ROW).Value = "複合波E+F"
                        End If
                    Else
                        DataGridView1(COL, ROW).Value = DBNull.Value
                        Exit Sub
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' 右クリックカーソルがセル内選択なら無視、外なら一旦セル選択クリア後、セル選択
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' Makes a right-click act on what is under the cursor before the context menu opens. A
        ' header in column 1 or beyond selects the whole column; column 0 (the case No column,
        ' standing in for the hidden row headers) selects the row. An unselected cell replaces the
        ' selection, while a click on an already selected cell keeps a multi-cell selection for
        ' copy or delete.
        If isResizing Then Exit Sub
        If e.Button = MouseButtons.Right Then
            Dim rowCount As Integer = DataGridView1.RowCount
            Dim colCount As Integer = DataGridView1.ColumnCount

            ' 範囲チェック
            If e.RowIndex >= -1 AndAlso e.RowIndex < rowCount AndAlso
               e.ColumnIndex >= 0 AndAlso e.ColumnIndex < colCount Then

                Dim isColumnHeader As Boolean = (e.RowIndex = -1 AndAlso e.ColumnIndex >= 1)      '※Index=0は、行ヘッダーの為
                Dim isRowHeader As Boolean = (e.ColumnIndex = 0 AndAlso e.RowIndex >= 0)
                Dim isCell As Boolean = (e.ColumnIndex >= 1 AndAlso e.RowIndex >= 0)

                Select Case True
                    '列ヘッダー右クリック：列全体を選択
                    Case isColumnHeader
                        DataGridView1.ClearSelection()
                        For ii As Integer = 0 To rowCount - 1
                            DataGridView1(e.ColumnIndex, ii).Selected = True
                        Next

                    '行ヘッダー右クリック：行全体を選択
                    Case isRowHeader
                        DataGridView1.ClearSelection()
                        For ii As Integer = 0 To colCount - 1
                            DataGridView1(ii, e.RowIndex).Selected = True
                        Next

                    'セル右クリック／未選択セルの場合、セレクトし直し
                    Case isCell
                        If Not DataGridView1(e.ColumnIndex, e.RowIndex).Selected Then
                            DataGridView1.ClearSelection()
                            DataGridView1(e.ColumnIndex, e.RowIndex).Selected = True
                        End If
                End Select

            End If
        End If
    End Sub
    ''' <summary>
    ''' DataGridViewでComboBoxColumnをセルクリックだけでドロップダウンさせるため
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        '基本的なチェック
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        ' Opens a combo dropdown with one click, but only when the click lands in a strip at the
        ' cell's right edge as wide as a vertical scrollbar, which is treated as the button area;
        ' clicks elsewhere behave normally.
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        Dim colName As String = dgv.Columns(e.ColumnIndex).Name
        Select Case colName
            Case "対象波", "基準波"
                'クリック位置（クライアント座標）を取得
                Dim oPt As Point = dgv.PointToClient(System.Windows.Forms.Cursor.Position)
                'セル領域の取得、ドロップダウンボタンの座標の作成と判定
                Dim rect As Rectangle = dgv.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
                Dim buttonW As Integer = System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
                Dim buttonRect As New Rectangle(rect.Right - buttonW, rect.Top, buttonW, rect.Height)
                If Not buttonRect.Contains(oPt) Then Exit Sub

                ' BeginEdit creates the editing control; the cast yields Nothing for a non-combo
                ' editor, and then nothing is opened.
                If Not dgv.IsCurrentCellInEditMode Then
                    dgv.BeginEdit(True) ' 編集モードに入る
                End If

                Dim tmp As DataGridViewComboBoxEditingControl = TryCast(dgv.EditingControl, DataGridViewComboBoxEditingControl)
                If tmp IsNot Nothing Then
                    tmp.DroppedDown = True   ' プルダウンを開く
                End If
        End Select
    End Sub
    Private Sub イベント_セル内削除(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If isResizing Then Exit Sub
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then
            Call 選択セル削除()
        End If
    End Sub
    ''' <summary>
    ''' Cut copies first and then clears; read-only cells such as the case numbers survive the
    ''' clearing.
    ''' </summary>
    Private Sub TSM_Item_切り取り_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        クリップボードコピー()
        選択セル削除()
    End Sub
    Private Sub TSM_Item_コピー_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        クリップボードコピー()
    End Sub
    Private Sub TSM_Item_貼り付け_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        クリップボード貼り付け()
    End Sub
    Private Sub TSM_Item_削除_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        選択セル削除()
    End Sub
    Private Sub TSM_DGV最大値表_コピー_Click(sender As Object, e As EventArgs) Handles TSM_DGV最大値表_コピー.Click
        ExecuteDataGridViewCopy(sender, Me)
    End Sub
    ''' <summary>
    ''' GetClipboardContent builds the text from the selected cells in grid order; nothing is
    ''' sorted.
    ''' </summary>
    Private Sub クリップボードコピー() 'ソートはされない
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub '選択セルがない場合
        Dim dataObj As DataObject = DataGridView1.GetClipboardContent
        If dataObj IsNot Nothing Then Clipboard.SetDataObject(dataObj)
    End Sub
    ''' <summary>
    ''' Pastes tab- and newline-separated text starting at the top-left selected cell and walks
    ''' across the visible columns. Values beyond the grid are dropped and read-only or case No
    ''' cells are skipped. Layer cells are range-checked, and wave cells must match a combo item.
    ''' </summary>
    Private Sub クリップボード貼り付け()
        If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then Exit Sub '選択セルがない場合
        If Not Clipboard.ContainsText() Then Exit Sub '貼付データが文字列でない場合
        ' Trailing CR/LF are trimmed, so a final newline appended by spreadsheets does not produce
        ' an empty last row. In the split below, Environment.NewLine is listed first so CRLF
        ' counts as one break, while a lone CR or LF also splits.
        Dim clipboardText As String = Clipboard.GetText().TrimEnd(ControlChars.Cr, ControlChars.Lf) 'クリップボードから文字列形式でデータ取得

        If String.IsNullOrEmpty(clipboardText) Then Exit Sub
        '改行ごとに配列に分割
        Dim rows As String() = clipboardText.Split(New String() {Environment.NewLine, vbCr, vbLf}, StringSplitOptions.None)
        If rows.Length = 0 Then Exit Sub

        ' 開始セル（現在は先頭の選択セル）の列・行インデックスを取得
        Dim startColIndex As Integer = DataGridView1.SelectedCells(0).ColumnIndex
        Dim startRowIndex As Integer = DataGridView1.SelectedCells(0).RowIndex

        ' すべての選択セルの中で最小のインデックスを開始セルとする（複数セル選択時の対応）
        For i As Integer = 1 To DataGridView1.SelectedCells.Count - 1
            startColIndex = Math.Min(startColIndex, DataGridView1.SelectedCells(i).ColumnIndex)
            startRowIndex = Math.Min(startRowIndex, DataGridView1.SelectedCells(i).RowIndex)
        Next

        '表示列の一覧
        Dim visibleColumnIndices As New List(Of Integer)
        For c As Integer = 0 To DataGridView1.ColumnCount - 1
            If DataGridView1.Columns(c).Visible Then visibleColumnIndices.Add(c)
        Next

        ' Pasted columns map to visible columns counted from the anchor, so a hidden column is
        ' passed over rather than filled.
        Dim colDataIndex As Integer = visibleColumnIndices.IndexOf(startColIndex)
        If colDataIndex = -1 Then Exit Sub

        Dim rowVal As Integer
        For i As Integer = 0 To rows.Length - 1

            Dim rowIndex As Integer = startRowIndex + i
            ' No rows are created: clipboard lines beyond the last grid row are ignored.
            If rowIndex >= DataGridView1.RowCount OrElse DataGridView1.Rows(rowIndex).IsNewRow Then Exit For

            'セル（タブ区切り）ごとに配列に分割
            Dim cells As String() = rows(i).Split(ControlChars.Tab)
            For j As Integer = 0 To cells.Length - 1

                Dim targetColDataIndex As Integer = colDataIndex + j
                If targetColDataIndex >= visibleColumnIndices.Count Then Exit For

                Dim actualColIndex As Integer = visibleColumnIndices(targetColDataIndex)
                '貼付先セルのプロパティを取得
                Dim cell As DataGridViewCell = DataGridView1(actualColIndex, rowIndex)

                If cell.ReadOnly OrElse Not cell.Visible Then Continue For        '貼付先ReadOnlyの場合、貼付処理を無視
                ' "ケースNo"列（列index=0）の場合は自動採番のため、ユーザーからの入力は無視
                If actualColIndex = 0 Then Continue For

                ' それ以外の列
                '  ※対象層/基準層（index=1または3）の場合、1～層数の範囲チェックを入れる
                Select Case actualColIndex
                    Case 1, 3
                        ' E.g. with 層数 = 4, "3" is stored as the integer 3, while "6" or "abc"
                        ' clears the cell.
                        If Integer.TryParse(cells(j).Trim(), rowVal) AndAlso (rowVal >= 1 AndAlso rowVal <= 層数) Then
                            cell.Value = rowVal
                        Else
                            cell.Value = DBNull.Value
                        End If

                    '  ※対象波/基準波(列index=2,4) の場合、入力値が空ならDBNull、値があれば許容範囲判定
                    Case 2, 4
                        Dim newValue As String = cells(j).Trim()
                        SetComboBoxCellValue(cell, newValue)

                    Case Else
                        Continue For
                End Select
            Next
        Next
    End Sub
    ''' <summary>
    ''' Empty text clears the cell. For a combo cell, only text equal to an existing item is
    ''' accepted and anything else clears it, so pasting cannot put a value outside the item list
    ''' into a combo cell; non-combo cells take the text as is.
    ''' </summary>
    Private Shared Sub SetComboBoxCellValue(cell As DataGridViewCell, valueStr As String)
        If String.IsNullOrEmpty(valueStr) Then
            cell.Value = DBNull.Value
            Exit Sub
        End If
        Dim comboCell As DataGridViewComboBoxCell = TryCast(cell, DataGridViewComboBoxCell)
        If comboCell IsNot Nothing Then
            If comboCell.Items.Contains(valueStr) Then
                cell.Value = valueStr
            Else
                cell.Value = DBNull.Value
            End If
        Else
            cell.Value = valueStr
        End If
    End Sub
    ''' <summary>
    ''' Read-only cells are left untouched, so the case No column keeps its numbers.
    ''' </summary>
    Private Sub 選択セル削除()
        If DataGridView1.SelectedCells.Count > 0 Then
            For Each oCell As DataGridViewCell In DataGridView1.SelectedCells
                If oCell.ReadOnly = False Then oCell.Value = DBNull.Value
            Next
        End If
    End Sub
#End Region
    ''' <summary>
    ''' A change in any of the three combos recolours the peak table, redraws the chosen cases,
    ''' re-places markers and re-applies the stored axis limits; this is skipped during setup and
    ''' during programmatic selection.
    ''' </summary>
    Private Sub CB_表示層_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_表示ケース1.SelectedIndexChanged,
                                                                                         CB_表示ケース2.SelectedIndexChanged,
                                                                                         CB_表示ケース3.SelectedIndexChanged
        If isResizing Then Exit Sub
        If IsUpdatingSelectedIndex Then Exit Sub
        表着色()
        'グラフ作図
        グラフ作図共通(Chart増幅比, DT結果, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        'Marker描画
        グラフマーカー描画()
        Y軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        X軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
    End Sub
#Region "Chart増幅比（CB,ピーク値最大表,数値データ）関係"
    ''' <summary>
    ''' CBを作成　（ケーステーブルが空で無ければ）
    ''' </summary>
    Private Sub CB表示層アイテムセット(CB_表示ケース() As ComboBox, ByVal DT_CB表示層アイテム As DataTable)
        ' Rebuilds the combo item table from complete grid rows (both layers numeric, both waves
        ' present) and refills all three combos from its list names, blank first. The parameter
        ' shares the field's name, so the method writes to whichever table is passed in.
        If DT_CB表示層アイテム Is Nothing Then Exit Sub

        ' DT_CB表示層アイテムへの格納（表から層の組み合わせで作成)
        With DT_CB表示層アイテム
            .Rows.Clear()
            '最初に空の行
            Dim r0 As DataRow = .NewRow
            r0("対象層No") = 0
            r0("基準層No") = 0
            r0("対象波Type") = ""   '  E or E+F   
            r0("基準波Type") = ""   '  E or E+F   
            r0("リスト名") = ""
            .Rows.Add(r0)

            For ii As Integer = 0 To DataGridView1.Rows.Count - 1
                Dim 対象層 As Object = DataGridView1.Item("対象層", ii).Value
                Dim 基準層 As Object = DataGridView1.Item("基準層", ii).Value
                Dim 対象波 As Object = DataGridView1.Item("対象波", ii).Value
                Dim 基準波 As Object = DataGridView1.Item("基準波", ii).Value

                ' 必須項目が全て入力されているか確認
                If 対象層 IsNot Nothing AndAlso Not IsDBNull(対象層) AndAlso IsNumeric(対象層) AndAlso
                   (基準層) IsNot Nothing AndAlso Not IsDBNull(基準層) AndAlso IsNumeric(基準層) AndAlso
                   (対象波) IsNot Nothing AndAlso Not IsDBNull(対象波) AndAlso
                   (基準波) IsNot Nothing AndAlso Not IsDBNull(基準波) Then

                    '対象波_基準波の種類セット
                    Dim 対象波_String As String = 対象波.ToString
                    Dim 基準波_String As String = 基準波.ToString
                    Dim r1 As DataRow = .NewRow
                    r1("対象層No") = 対象層
                    r1("基準層No") = 基準層
                    ' Any wave text containing "F" counts as E+F, otherwise E; e.g. target layer 3
                    ' with 複合波E+F and reference layer 1 with a wave without F gives "層3:E+F／層1:E".
                    If 対象波_String.Contains("F") Then r1("対象波Type") = "E+F" Else r1("対象波Type") = "E"
                    If 基準波_String.Contains("F") Then r1("基準波Type") = "E+F" Else r1("基準波Type") = "E"
                    Dim 対象層no As String = r1("対象層No").ToString
                    Dim 対象波Type As String = r1("対象波Type").ToString
                    Dim 基準層no As String = r1("基準層No").ToString
                    Dim 基準波Type As String = r1("基準波Type").ToString
                    r1("リスト名") = "層" & 対象層no & ":" & 対象波Type & "／" & "層" & 基準層no & ":" & 基準波Type
                    .Rows.Add(r1)
                End If
            Next

            '最後に表示層ドロップダウンメニューに追加
            If CB_表示ケース IsNot Nothing Then
                For Each CB As ComboBox In CB_表示ケース
                    If CB IsNot Nothing Then
                        ' Clearing Items resets the combo's selection to -1, so callers restore
                        ' selections afterwards.
                        CB.Items.Clear()
                        For ip1 As Integer = 0 To .Rows.Count - 1
                            Dim リスト名 As String = GetSafeDTtoString(DT_CB表示層アイテム, "リスト名", ip1, "")
                            CB.Items.Add(リスト名)
                        Next
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Restores the three saved selections from DTChartSetting by index. A saved index past the end
    ''' of the list becomes -1, and when all three end up unselected, combo 1 gets index 1 (the
    ''' first real case) if it exists.
    ''' </summary>
    Private Sub CB表示層セレクトセット_初期(CB_表示層() As ComboBox)
        If CB_表示層 Is Nothing OrElse CB_表示層.Length < 3 OrElse
            CB_表示層(0) Is Nothing OrElse
            CB_表示層(1) Is Nothing OrElse
            CB_表示層(2) Is Nothing OrElse
            DTChartSetting Is Nothing Then
            Exit Sub
        End If

        '保存された選択項目をセット
        Dim CB_SelectedIndex(2) As Integer
        CB_SelectedIndex(0) = GetSafeDTtoInt(DTChartSetting, "表示層1SelectedIndex", 0, -1)
        CB_SelectedIndex(1) = GetSafeDTtoInt(DTChartSetting, "表示層2SelectedIndex", 0, -1)
        CB_SelectedIndex(2) = GetSafeDTtoInt(DTChartSetting, "表示層3SelectedIndex", 0, -1)
        ' The flag makes the change handler ignore these assignments; Finally clears it even if an
        ' assignment throws.
        IsUpdatingSelectedIndex = True
        Try
            For ii As Integer = 0 To 2
                If CB_表示層(ii) IsNot Nothing Then
                    If CB_表示層(ii).Items.Count - 1 >= CB_SelectedIndex(ii) Then
                        CB_表示層(ii).SelectedIndex = CB_SelectedIndex(ii)
                    Else
                        CB_表示層(ii).SelectedIndex = -1
                    End If
                End If
            Next
            'すべて未選択ならケース1を選択
            If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 Then
                If CB_表示層(0).Items.Count - 1 >= 1 Then CB_表示層(0).SelectedIndex = 1
            End If
        Finally
            IsUpdatingSelectedIndex = False
        End Try
    End Sub
    ''' <summary>
    ''' Reselects by exact item text instead of by index, so a displayed case follows its label
    ''' after the list is rebuilt. E.g. "層2:E／層1:E" moving from index 1 to 3 stays selected, while a
    ''' label that no longer exists becomes -1.
    ''' </summary>
    Private Sub CB表示層セレクトセット_既存保持(CB_表示層() As ComboBox, 既存ケース名() As String)
        If CB_表示層 Is Nothing OrElse 既存ケース名 Is Nothing Then Exit Sub

        IsUpdatingSelectedIndex = True
        Try
            For ii As Integer = 0 To 2
                If CB_表示層(ii) IsNot Nothing Then
                    If 既存ケース名(ii) Is Nothing Then
                        CB_表示層(ii).SelectedIndex = -1
                    Else
                        Dim idx As Integer = CB_表示層(ii).FindStringExact(既存ケース名(ii))
                        If idx >= 0 Then
                            CB_表示層(ii).SelectedIndex = idx
                        Else
                            CB_表示層(ii).SelectedIndex = -1
                        End If
                    End If
                End If
            Next

            ' いずれも未選択なら、インデックス1が存在する場合にそれを選択
            If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 Then
                If CB_表示層(0).Items.Count - 1 >= 1 Then CB_表示層(0).SelectedIndex = 1
            End If
        Finally
            IsUpdatingSelectedIndex = False
        End Try
    End Sub
    Private Sub ContextMenuStrip2_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        ' Records the control the chart menu was opened on into TOP画面.親コントロール as the menu opens.
        Dim cms As ContextMenuStrip = TryCast(sender, ContextMenuStrip)
        If cms IsNot Nothing Then
            TOP画面.親コントロール = cms.SourceControl
        End If

    End Sub

    ''' <summary>
    ''' グラフ数値データクリック時
    ''' </summary>
    Private Sub TSMI_数値データ_Click(sender As Object, e As EventArgs) Handles TSMI_数値データ.Click
        ' Row 0 of the item table is the blank entry; 1 is passed as the start argument.
        Dim ケース表示名() As String = ケース表示名fromDT(DT_CB表示層アイテム, "リスト名", 1, -1)

        Using p1 As New 数値取得
            p1.StartPosition = FormStartPosition.CenterParent
            p1.CHARTx = Chart増幅比
            ' The dialog gets a copy of DT結果; its case columns start at index 2, after the two X
            ' columns.
            p1.DTx = DT結果.Copy
            p1.xColName = X軸TorF表示
            p1.ケース表示名 = ケース表示名
            p1.yColStartID = 2
            p1.数値FormatX = "0.000"
            p1.数値FormatY = "0.000"
            p1.ShowDialog(Me)
        End Using
    End Sub
    ''' <summary>
    ''' [Y軸範囲自動]クリック時　ピーク値と最小値からY軸範囲をセット
    ''' </summary>
    Private Sub TSMI_Y軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_Y軸範囲自動.Click
        ' Uses the ピーク値 and 最小値 columns, so the result depends on the last peak extraction and the
        ' X window it used.
        Y軸範囲セット_新規maxmin(Chart増幅比, 0, DTChartSetting, DT増幅比_ピーク値, "ピーク値", "最小値")
    End Sub
    ''' <summary>
    ''' [X軸範囲自動]クリック時　X軸範囲をPoint範囲にセット
    ''' </summary>
    Private Sub TSMI_X軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_X軸範囲自動.Click
        X軸範囲セット_新規maxmin()
    End Sub
    ''' <summary>
    ''' Point範囲でX軸範囲セット
    ''' </summary>
    Private Sub X軸範囲セット_新規maxmin()
        'Pointの取得
        Dim XRange As (min As Double, max As Double) = X軸範囲設定_fromPoint範囲(Chart増幅比)
        'Point範囲をX軸範囲としてセット
        X軸範囲セット_指定maxmin(Chart増幅比, 0, DTChartSetting, CeilingMath5(XRange.min, 0.5), 0, XRange.min, XRange.max)
    End Sub
    ''' <summary>
    ''' グラフ設定クリック時
    ''' </summary>
    Private Sub TSMI_グラフの設定_Click(sender As Object, e As EventArgs) Handles TSMI_グラフの設定.Click
        '対象の取得
        Dim MI = TryCast(sender, ToolStripMenuItem)
        ' Works on the chart the menu was opened on and requires at least three series. Its limits
        ' and colours are read, edited in the dialog, written into the first DTChartSetting row
        ' and applied back.
        Dim CM = TryCast(MI?.Owner, ContextMenuStrip)
        If CM Is Nothing Then Exit Sub

        '対象コントロールの取得
        Dim TargetChart = TryCast(CM.SourceControl, Chart)
        If TargetChart Is Nothing OrElse TargetChart.ChartAreas.Count = 0 OrElse TargetChart.Series.Count < 3 Then Exit Sub

        Dim Ymin As Double = TargetChart.ChartAreas(0).AxisY.Minimum
        Dim Ymax As Double = TargetChart.ChartAreas(0).AxisY.Maximum
        Dim Xmin As Double = TargetChart.ChartAreas(0).AxisX.Minimum
        Dim Xmax As Double = TargetChart.ChartAreas(0).AxisX.Maximum
        Dim Center1Color As Integer = 0
        Dim Center2Color As Integer = 0
        Dim Center3Color As Integer = 0
        Dim 透過率 As Byte = 255

        With TargetChart
            '現在のシリーズ色
            If .Series.Count >= 1 Then Center1Color = RGB(.Series(0).Color.R, .Series(0).Color.G, .Series(0).Color.B) : 透過率 = .Series(0).Color.A
            If .Series.Count >= 2 Then Center2Color = RGB(.Series(1).Color.R, .Series(1).Color.G, .Series(1).Color.B)
            If .Series.Count >= 3 Then Center3Color = RGB(.Series(2).Color.R, .Series(2).Color.G, .Series(2).Color.B)
        End With

        'ダイアログ開始-----------------------------------------------------------
        Using p1 As New グラフ設定
            p1.StartPosition = FormStartPosition.CenterParent
            p1.Ymin = Ymin
            p1.Ymax = Ymax
            p1.Xmin = Xmin
            p1.Xmax = Xmax
            ' The dialog gets 0–1000 as allowed bounds, 3 decimals and step 1 for both axes.
            p1.Yminimum = 0
            p1.Ymaximum = 1000
            p1.Xminimum = 0
            p1.Xmaximum = 1000
            p1.少数桁Y = 3
            p1.少数桁X = 3
            p1.クリック増分Y = 1
            p1.クリック増分X = 1
            p1.カラー1 = Center1Color
            p1.カラー2 = Center2Color
            p1.カラー3 = Center3Color
            p1.カラー透過率 = 透過率
            ' Cancel leaves both the settings and the chart unchanged.
            If p1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

            Ymin = p1.Ymin
            Ymax = p1.Ymax
            Xmin = p1.Xmin
            Xmax = p1.Xmax
            Center1Color = p1.カラー1
            Center2Color = p1.カラー2
            Center3Color = p1.カラー3
            透過率 = p1.カラー透過率
        End Using

        'DTChartSettingデータ更新---------------------------------------------------
        If DTChartSetting IsNot Nothing AndAlso DTChartSetting.Rows.Count > 0 Then
            With DTChartSetting.Rows(0)
                ' Only the column pair for the current scale mode is overwritten; the other mode
                ' keeps its stored range.
                If Not Y軸対数表示 Then
                    .Item("Ymin線形軸用") = Ymin
                    .Item("Ymax線形軸用") = Ymax
                Else
                    .Item("Ymin対数軸用") = Ymin
                    .Item("Ymax対数軸用") = Ymax
                End If
                'Y軸範囲の再セット
                If TargetChart.Name = Chart増幅比?.Name Then Y軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)

                If Not X軸対数表示 Then
                    .Item("Xmin線形軸用") = Xmin
                    .Item("Xmax線形軸用") = Xmax
                Else
                    .Item("Xmin対数軸用") = Xmin
                    .Item("Xmax対数軸用") = Xmax
                End If
                .Item("カラー1") = Center1Color
                .Item("カラー2") = Center2Color
                .Item("カラー3") = Center3Color
                .Item("カラー透過率") = 透過率

                '色更新-----------------------------------------------------------
                'win32の色整数をColorに変換
                Dim ColorW1 As Color = ColorTranslator.FromWin32(Center1Color)
                Dim ColorW2 As Color = ColorTranslator.FromWin32(Center2Color)
                Dim ColorW3 As Color = ColorTranslator.FromWin32(Center3Color)
                Dim ColorT1 As Color = Color.FromArgb(透過率, ColorW1)
                Dim ColorT2 As Color = Color.FromArgb(透過率, ColorW2)
                Dim ColorT3 As Color = Color.FromArgb(透過率, ColorW3)
                ' Label colours are built with alpha 255, matching 初期設定_CHART, so labels stay
                ' opaque whatever transparency is chosen.
                Dim MColorT1 As Color = Color.FromArgb(255, ColorW1)
                Dim MColorT2 As Color = Color.FromArgb(255, ColorW2)
                Dim MColorT3 As Color = Color.FromArgb(255, ColorW3)

                'シリーズ、マーカーの色設定
                With TargetChart
                    If .Series.Count >= 1 Then .Series(0).Color = ColorT1
                    If .Series.Count >= 2 Then .Series(1).Color = ColorT2
                    If .Series.Count >= 3 Then .Series(2).Color = ColorT3
                    If .Series.Count >= 6 Then
                        .Series(3).MarkerColor = ColorT1
                        .Series(4).MarkerColor = ColorT2
                        .Series(5).MarkerColor = ColorT3
                        .Series(3).LabelForeColor = MColorT1
                        .Series(4).LabelForeColor = MColorT2
                        .Series(5).LabelForeColor = MColorT3
                    End If
                End With
            End With
        End If
        'X軸範囲の再セット
        X軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        '表着色
        表着色()
    End Sub
#End Region
#Region "解析前データ登録"
    ''' <summary>
    ''' 解析データ登録
    ''' </summary>
    Private Sub データ登録()
        ' Writes the working copies back into TOP画面.DS1: cases and case names, combo selections
        ' and axis modes, results, peaks, chart settings and markers. The 増幅比 done flag is set
        ' last and is true only when DTケース has at least one row.
        If My.Forms.m_TOP画面 IsNot Nothing AndAlso TOP画面.DS1 IsNot Nothing Then
            'データコピー
            '解析入力
            DTコピー_列固定(DTケース, TOP画面.DS1.DT増幅比_ケース)
            DTコピー_列固定(DTケース名, TOP画面.DS1.DT増幅比_ケース名)
            'グラフ描画設定データ
            If DTChartSetting IsNot Nothing Then
                ' Only row 0 of DTChartSetting is written.
                For i = 0 To 0
                    If DTChartSetting.Rows.Count > i Then
                        DTChartSetting(i).Item("表示層1SelectedIndex") = If(CB_表示ケース1 IsNot Nothing, CB_表示ケース1.SelectedIndex, -1)
                        DTChartSetting(i).Item("表示層2SelectedIndex") = If(CB_表示ケース2 IsNot Nothing, CB_表示ケース2.SelectedIndex, -1)
                        DTChartSetting(i).Item("表示層3SelectedIndex") = If(CB_表示ケース3 IsNot Nothing, CB_表示ケース3.SelectedIndex, -1)
                        DTChartSetting(i).Item("Y軸対数表示") = Y軸対数表示
                        DTChartSetting(i).Item("X軸対数表示") = X軸対数表示
                        DTChartSetting(i).Item("X軸TorF表示") = X軸TorF表示
                    End If
                Next
            End If
            '解析後データコピー       
            DTコピー_列変化(DT結果, TOP画面.DS1.DT増幅比_結果, 2)
            DTコピー_列固定(DT増幅比_ピーク値, TOP画面.DS1.DT増幅比_ピーク値)

            'グラフ設定データコピー
            DTコピー_列固定(DTChartSetting, TOP画面.DS1.DT増幅比_ChartSetting)
            DTコピー_列固定(DTグラフマーカー, TOP画面.DS1.DT増幅比_グラフマーカー)
            ' Reading with default 3 and writing the value back stores 3 when the field held no
            ' readable value.
            Dim Num As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)
            TOP画面.DS1.DT詳細設定_解析出力設定(0).Item("ピーク出力個数") = Num
            'データ済（最後に入れれば安全）
            Dim 入力があれば入出力グラフデータを済とする As Boolean = Not (DTケース Is Nothing) AndAlso Not (DTケース.Rows.Count < 1)
            If TOP画面.DS1.DTデータ済 IsNot Nothing AndAlso TOP画面.DS1.DTデータ済.Rows.Count > 0 Then
                TOP画面.DS1.DTデータ済.Rows(0).Item("増幅比") = 入力があれば入出力グラフデータを済とする
            End If
        End If

    End Sub

    ''' <summary>
    ''' Disposes this form's working tables and the combo item table; cE and cF are not touched
    ''' here.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'データテーブルのメモリ解放
        DTケース?.Dispose()

        DT結果?.Dispose()
        DTケース名?.Dispose()
        DT増幅比_ピーク値?.Dispose()

        DTChartSetting?.Dispose()
        DTグラフマーカー?.Dispose()

        DT_CB表示層アイテム?.Dispose()
    End Sub

#End Region
#Region "グラフマーカー関連"
    ''' <summary>
    ''' グラフマーカーテーブル作成 CBのケース名と同じケース名を並べる
    ''' </summary>
    Private Shared Sub DTグラフマーカー生成(ByRef DT As DataTable, CB_表示層 As ComboBox)
        ' Builds a table with the same schema holding one row per combo item from index 1, in
        ' combo order. For each name, the existing row with the same ケース名 supplies columns 1
        ' onward, so marker values follow a case by its label when cases are reordered; new names
        ' get empty values.
        If DT IsNot Nothing AndAlso CB_表示層 IsNot Nothing Then
            '表の作成 ※必要なときその都度作成
            Dim DT2 As DataTable = DT.Clone
            ' ケース数の登録
            For i As Integer = 1 To CB_表示層.Items.Count - 1
                Dim item = CB_表示層.Items(i)
                If item IsNot Nothing Then
                    Dim row2 = DT2.NewRow()
                    Dim ケース表示名 As String = item.ToString
                    row2("ケース名") = ケース表示名
                    '同じケース名のデータを探してセットする（新規の場合はすべて空白）
                    Dim index As Integer

                    index = DT検索(DT, "ケース名", ケース表示名)
                    If 0 <= index AndAlso index < DT.Rows.Count Then
                        For ii As Integer = 1 To DT.Columns.Count - 1
                            row2(ii) = DT.Rows(index)(ii)
                        Next
                    End If
                    DT2.Rows.Add(row2)
                End If
            Next
            ' The old ByRef table is disposed before the reference is replaced, and DT2.Copy is
            ' taken before DT2 itself is disposed.
            DT?.Dispose()
            DT = DT2.Copy
            DT2.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Receives edits from the marker dialog while it is open, keeps its own copy of the dialog's
    ''' table, and redraws the markers at once.
    ''' </summary>
    Private Sub グラフマーカー表示FormDataChanged(sender As Object, DT2 As DataTable)
        'データ更新
        If DT2 IsNot Nothing Then
            '表データ更新
            DTグラフマーカー?.Dispose()
            DTグラフマーカー = DT2.Copy
            'グラフへのマーカー表示               
            グラフマーカー描画()
        End If
    End Sub
    Private Sub グラフマーカー描画()
        ' Places one marker per selected combo. SelectedIndex − 1 skips the blank item and indexes
        ' both DTケース名 and DTグラフマーカー. X comes from the marker row's T or f column, and Y comes from
        ' マーカーY値取得, which is called with the row's f value against DT結果 in both modes. Combo i
        ' draws into series i + 3.
        If Chart増幅比 Is Nothing OrElse CBs Is Nothing OrElse DT結果 Is Nothing OrElse DTグラフマーカー Is Nothing OrElse DTケース名 Is Nothing Then Exit Sub

        ' Clearing first leaves only markers for the current selections.
        Call グラフマーカー消去()

        For i = 0 To Math.Min(2, CBs.Length - 1)
            If CBs(i) IsNot Nothing Then
                Dim idx As Integer = CBs(i).SelectedIndex - 1
                If idx >= 0 AndAlso idx < DTグラフマーカー.Rows.Count AndAlso idx < DTケース名.Rows.Count Then
                    Dim rowKS As DataRow = DTケース名.Rows(idx)
                    Dim rowGM As DataRow = DTグラフマーカー.Rows(idx)
                    Dim ケース表示名 As String = GetSafeDRtoString(rowKS, "ケース名", "")
                    '描画
                    If DTグラフマーカー.Columns.Contains(X軸TorF表示) AndAlso DTグラフマーカー.Columns.Contains("f") Then
                        If Not rowGM.IsNull(X軸TorF表示) AndAlso Not rowGM.IsNull("f") Then
                            Dim X1 As Double = GetSafeDRtoDouble(rowGM, X軸TorF表示, 0)
                            Dim f As Double = GetSafeDRtoDouble(rowGM, "f", 0)
                            Dim Y1 As Double = マーカーY値取得(DT結果, f, "f", ケース表示名, False, False)
                            'マーカー追加処理
                            '実グラフの追加マーカー用のシリーズはindex=3~なので0~2にi+3という index指定を行っている
                            Dim ca As Integer = 3 + i
                            If ca < Chart増幅比.Series.Count Then Chart増幅比.Series(ca).Points.AddXY(X1, Y1)
                        End If
                    End If
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Same rebuild as the shared overload, but on the DTグラフマーカー field; the row count is bounded by
    ''' both the item table and the combo's item count. After analysis it is called with combo 1,
    ''' whose items are the same as those of the other two.
    ''' </summary>
    Private Sub DTグラフマーカー生成(CB_表示層 As ComboBox)    '形式:String
        If DTグラフマーカー IsNot Nothing AndAlso DT_CB表示層アイテム IsNot Nothing AndAlso CB_表示層 IsNot Nothing Then
            '表の作成 ※必要なときその都度作成
            Dim DT2 As DataTable = DTグラフマーカー.Clone
            ' ケース数の登録
            For i As Integer = 1 To DT_CB表示層アイテム.Rows.Count - 1
                If i >= CB_表示層.Items.Count Then Exit For

                Dim item = CB_表示層.Items(i)
                If item IsNot Nothing Then
                    Dim row2 = DT2.NewRow()
                    Dim ケース表示名 As String = item.ToString()
                    row2("ケース名") = ケース表示名

                    Dim index As Integer = DT検索(DTグラフマーカー, "ケース名", ケース表示名)
                    If 0 <= index AndAlso index < DTグラフマーカー.Rows.Count Then
                        For ii As Integer = 1 To DTグラフマーカー.Columns.Count - 1
                            row2(ii) = DTグラフマーカー.Rows(index)(ii)
                        Next
                    End If
                    DT2.Rows.Add(row2)
                End If
            Next
            DTグラフマーカー?.Dispose()
            DTグラフマーカー = DT2.Copy
            DT2.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Each marker series is cleared only if it exists, so this is harmless before 初期設定_CHART has
    ''' created six series.
    ''' </summary>
    Private Sub グラフマーカー消去()
        If Chart増幅比 IsNot Nothing Then
            If Chart増幅比.Series.Count > 3 Then Chart増幅比.Series(3).Points.Clear()
            If Chart増幅比.Series.Count > 4 Then Chart増幅比.Series(4).Points.Clear()
            If Chart増幅比.Series.Count > 5 Then Chart増幅比.Series(5).Points.Clear()
        End If
    End Sub
#End Region
#Region "解析結果表系"
    ''' <summary>
    ''' 各ケースの増幅比を計算し、結果テーブルを作成する
    ''' </summary>
    Private Sub WaveRatioCalculation(fProgress As ProgressForm, DTVarious As DataTable, ケース As DataTable, ByVal DirectionSetting As Integer, cE()()() As Complex, cF()()() As Complex)
        ' For each case and direction, computes |numerator / denominator| at frequency indexes
        ' kmin..K. The numerator is the target layer's E spectrum, or E+F when its wave is 複合波E+F;
        ' the denominator is the reference layer's, chosen the same way. The result becomes DT結果
        ' with T and f columns plus one column per case.
        If fProgress Is Nothing OrElse DTVarious Is Nothing OrElse DTVarious.Rows.Count = 0 Then Exit Sub
        If ケース Is Nothing Then Exit Sub

        'パラメータセット
        Dim NN As Integer = GetSafeDTtoInt(DTVarious, "NN", 0, 0)    'NN
        Dim dT As Double = GetSafeDTtoDouble(DTVarious, "dT", 0, 0)     'T間隔
        ' df = 1/dT is passed with the band limits to バンドパスフィルターk設定; kmin and K, as they stand
        ' after that call, bound the frequency loop and size every per-frequency array below.
        Dim df As Double = If(dT = 0, 0, 1 / dT)
        Dim HanteiikiFS = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始", 0, 0)
        Dim HanteiikiFE = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了", 0, 0)
        Dim HanteiikiHanS = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_開始遷移帯幅", 0, 0)
        Dim HanteiikiHanE = GetSafeDTtoDouble(DTVarious, "入力波考慮範囲f_終了遷移帯幅", 0, 0)
        'バンドパスフィルター係数kセット
        Dim kmin As Integer
        Dim k1 As Integer
        Dim k2 As Integer
        Dim K As Integer
        Mod_func.バンドパスフィルターk設定(NN, df, HanteiikiFS, HanteiikiFE, HanteiikiHanS, HanteiikiHanE, kmin, k1, k2, K)
        '最大ケース=30程度
        Dim CASENN As Integer = ケース.Rows.Count
        If CASENN = 0 Then Exit Sub
        '配列初期化
        Dim Output増幅比(,)() As Double = New Double(DirectionSetting, CASENN - 1)() {}
        For ia = 1 To DirectionSetting
            For iCASE As Integer = 0 To CASENN - 1
                ReDim Output増幅比(ia, iCASE)(K)
            Next
        Next

        'プログレスダイアログの初期処理-------------------------------------------------------------------------
        If Not fProgress.IsDisposed Then
            fProgress.Invoke(Sub()
                                 fProgress.lblCount.Text = $"解析ケース数： {CASENN}"
                                 fProgress.lblError.Text = $"計算を開始します..."
                             End Sub)
        End If
        'メイン処理----------------------------------------------
        '増幅比計算（ケースごとに並列計算）
        Dim dCount As Integer = 0
        ' Progress is posted every nInterval cases. With 30 cases, 30 \ 100 = 0 and Max makes it
        ' 1, so every case reports; with 250 cases, every 2nd case reports.
        Dim nInterval As Integer = Math.Max(1, CASENN \ 100)
        ' Each iteration writes only Output増幅比(ia, CASEi) for its own case and shares nothing else
        ' except the Interlocked counter, so the cases may finish in any order.
        Parallel.For(0, CASENN, Sub(CASEi As Integer, state As ParallelLoopState)
                                    ' state.Stop ends the loop early; 解析実行 raises the cancellation
                                    ' exception after the loop returns.
                                    If fProgress.CancelRequested Then
                                        state.Stop()
                                        Exit Sub
                                    End If

                                    Dim caseDataRow = ケース.Rows(CASEi)
                                    ' Columns 0 and 2 of the case row hold 1-based layer Nos and
                                    ' become array indexes; e.g. target layer 3 reads cE(ia)(2).
                                    Dim indexE = GetSafeDRtoInt(caseDataRow, 0, 0) - 1
                                    Dim indexF = GetSafeDRtoInt(caseDataRow, 2, 0) - 1
                                    Dim flagRatioE As String = GetSafeDRtoString(caseDataRow, 1, "")
                                    Dim flagRatioF As String = GetSafeDRtoString(caseDataRow, 3, "")
                                    Dim ratioOutE As Boolean = (flagRatioE = "複合波E+F")
                                    Dim ratioOutF As Boolean = (flagRatioF = "複合波E+F")

                                    For ia As Integer = 1 To DirectionSetting
                                        ' Every jagged level and index is checked first; a case
                                        ' and direction that fails keeps the all-zero array of
                                        ' length K + 1 allocated above.
                                        If cE IsNot Nothing AndAlso cF IsNot Nothing AndAlso
                                            ia < cE.Length AndAlso ia < cF.Length AndAlso
                                            cE(ia) IsNot Nothing AndAlso cF(ia) IsNot Nothing AndAlso
                                            indexE >= 0 AndAlso indexE < cE(ia).Length AndAlso
                                            indexE < cF(ia).Length AndAlso
                                            indexF >= 0 AndAlso indexF < cE(ia).Length AndAlso
                                            indexF < cF(ia).Length AndAlso
                                            cE(ia)(indexE) IsNot Nothing AndAlso cF(ia)(indexE) IsNot Nothing AndAlso
                                            cE(ia)(indexF) IsNot Nothing AndAlso cF(ia)(indexF) IsNot Nothing Then

                                            Dim cESum(K) As Complex
                                            Dim hantei(K) As Complex
                                            Dim ratioTemp(K) As Double

                                            Dim cEia As Complex()() = cE(ia)
                                            Dim cFia As Complex()() = cF(ia)
                                            Dim cEmae As Complex() = cEia(indexE)
                                            Dim cFmae As Complex() = cFia(indexE)
                                            Dim cEato As Complex() = cEia(indexF)
                                            Dim cFato As Complex() = cFia(indexF)

                                            ' j_max stops at the smaller of K and the target E
                                            ' spectrum's last index.
                                            Dim j_max As Integer = Math.Min(K, cEmae.Length - 1)
                                            If ratioOutE Then
                                                For j As Integer = kmin To j_max
                                                    cESum(j) = cEmae(j) + cFmae(j)
                                                Next
                                            Else
                                                For j As Integer = kmin To j_max
                                                    cESum(j) = cEmae(j)
                                                Next
                                            End If

                                            If ratioOutF Then
                                                For j As Integer = kmin To j_max
                                                    hantei(j) = cEato(j) + cFato(j)
                                                Next
                                            Else
                                                For j As Integer = kmin To j_max
                                                    hantei(j) = cEato(j)
                                                Next
                                            End If

                                            ' A zero denominator gives 1e-6 instead of a division,
                                            ' and every ratio is floored at 1e-6, so computed
                                            ' values stay positive and can be drawn on a
                                            ' logarithmic Y axis; indexes below kmin stay 0.
                                            For j As Integer = kmin To j_max
                                                Dim num2 As Complex = hantei(j)
                                                If num2.Real = 0.0# AndAlso num2.Imaginary = 0.0# Then
                                                    ratioTemp(j) = 0.000001
                                                Else
                                                    ratioTemp(j) = Math.Max(0.000001, Complex.Abs(cESum(j) / num2))
                                                End If
                                            Next

                                            Array.Copy(ratioTemp, Output増幅比(ia, CASEi),
                                                       Math.Min(K + 1, ratioTemp.Length))
                                        End If
                                    Next

                                    '進捗表示は間引いて実施
                                    Dim currentCount As Integer = Threading.Interlocked.Increment(dCount)
                                    ' Interlocked.Increment hands each case a distinct count, so
                                    ' exactly one case sees currentCount = CASENN; BeginInvoke
                                    ' posts the label update to the UI thread without waiting.
                                    If currentCount Mod nInterval = 0 OrElse currentCount = CASENN Then
                                        fProgress.BeginInvoke(Sub()
                                                                  If Not fProgress.IsDisposed Then
                                                                      fProgress.lblCount.Text = $"解析ケース： {currentCount} / {CASENN}"
                                                                      fProgress.lblError.Text = $"計算中... ({CSng(currentCount) / CASENN:P0})"
                                                                  End If
                                                              End Sub)
                                    End If
                                End Sub)

        '周波数・周期の配列作成
        Dim Tall As Double = NN * dT
        ' f_k = k / (NN·dT) and T_k = NN·dT / k; e.g. NN = 4096 and dT = 0.01 give Tall = 40.96 s,
        ' f_1 ≈ 0.0244 Hz and T_1 = 40.96 s. Index 0 holds f = 0 with T = +Infinity.
        Dim dfk As Double = If(Tall = 0, 0, 1 / Tall)
        Dim fArray(K) As Double
        Dim TArray(K) As Double
        fArray(0) = 0
        TArray(0) = Double.PositiveInfinity
        For kk As Integer = 1 To K
            fArray(kk) = dfk * kk
            TArray(kk) = Tall / kk
        Next

        'DTケース名の作成　GridViewと対応するように
        Dim kara(CASENN - 1) As String
        ' Case names are numbered from 1 in DTケース order, which is the order of complete grid rows;
        ' the wave flags are reduced to "EF" or "E".
        If DTケース名 IsNot Nothing Then
            DTケース名.Rows.Clear()
            'ケース名(1スタート)+層No+波の種類
            For iCASE As Integer = 0 To CASENN - 1
                kara(iCASE) = "ケース" & (iCASE + 1).ToString
                Dim row = DTケース名.NewRow()
                Dim CaseRow = ケース.Rows(iCASE)
                row("ケース名") = kara(iCASE)
                row("対象層") = GetSafeDRtoInt(CaseRow, 0, 0)
                row("対象EForE") = If(GetSafeDRtoString(CaseRow, 1, "") = "複合波E+F", "EF", "E")   '  E or E+F   
                row("基準層") = GetSafeDRtoInt(CaseRow, 2, 0)
                row("基準EForE") = If(GetSafeDRtoString(CaseRow, 3, "") = "複合波E+F", "EF", "E")   '  E or E+F   
                DTケース名.Rows.Add(row)
            Next
        End If

        '結果テーブルの作成
        DT結果?.Dispose()
        ' The previous result table is disposed and replaced; kara supplies the case column names.
        DT結果 = CDataTable増幅倍率用("DT増幅比_結果", kara, TArray, fArray, Output増幅比, 1)

    End Sub
#End Region
#Region "チャート表示系（Y軸上下限、Title等）"
    ''' <summary>
    ''' Y軸対数目盛の切替
    ''' </summary>
    Private Sub Y軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y軸対数目盛ToolStripMenuItem.Click
        ' Flips the menu's Checked state and lets the flag follow it, then redraws with the new
        ' flag and applies the stored limits for that scale mode.
        If Y軸対数目盛ToolStripMenuItem Is Nothing Then Exit Sub

        Y軸対数表示 = Not Y軸対数目盛ToolStripMenuItem.Checked
        Y軸対数目盛ToolStripMenuItem.Checked = Y軸対数表示
        'グラフ作図
        グラフ作図共通(Chart増幅比, DT結果, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        'Marker再描画
        グラフマーカー描画()
        Y軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        X軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
    End Sub
    Private Sub X軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X軸対数目盛ToolStripMenuItem.Click
        If X軸対数目盛ToolStripMenuItem Is Nothing Then Exit Sub

        X軸対数表示 = Not X軸対数目盛ToolStripMenuItem.Checked
        X軸対数目盛ToolStripMenuItem.Checked = X軸対数表示
        'グラフ作図
        グラフ作図共通(Chart増幅比, DT結果, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        'Marker再描画
        グラフマーカー描画()
        Y軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        X軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
    End Sub
    ''' <summary>
    ''' Does nothing if f is already shown. Changing the X column changes the sort order and the
    ''' axis window, so peaks are re-extracted before the chart and the peak table are rebuilt.
    ''' </summary>
    Private Sub 周波数f表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周波数f表示ToolStripMenuItem.Click
        If 周波数f表示ToolStripMenuItem Is Nothing OrElse 周期T表示ToolStripMenuItem Is Nothing OrElse 周波数f表示ToolStripMenuItem.Checked Then Exit Sub

        周波数f表示ToolStripMenuItem.Checked = True
        周期T表示ToolStripMenuItem.Checked = False
        X軸TorF表示 = "f"
        'ピーク値取得
        Dim ピーク値出力個数 As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)
        ピーク値抽出(ピーク値出力個数)
        'グラフ作図
        グラフ作図共通(Chart増幅比, DT結果, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        'Marker再描画
        グラフマーカー描画()
        Y軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        X軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        '表の行と数値を更新（ピーク数はTとfで変わる）
        表Row確保()
        表数値代入()
        表着色()
    End Sub
    ''' <summary>
    ''' Mirror of the f handler for period display, with the same re-extraction and rebuild
    ''' sequence.
    ''' </summary>
    Private Sub 周期T表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周期T表示ToolStripMenuItem.Click
        If 周波数f表示ToolStripMenuItem Is Nothing OrElse 周期T表示ToolStripMenuItem Is Nothing OrElse 周期T表示ToolStripMenuItem.Checked Then Exit Sub

        周波数f表示ToolStripMenuItem.Checked = False
        周期T表示ToolStripMenuItem.Checked = True
        X軸TorF表示 = "T"
        'ピーク値取得
        Dim ピーク値出力個数 As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)
        ピーク値抽出(ピーク値出力個数)
        'グラフ作図
        グラフ作図共通(Chart増幅比, DT結果, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        'Marker再描画
        グラフマーカー描画()
        Y軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        X軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
        '表の行と数値を更新（ピーク数はTとfで変わる）
        表Row確保()
        表数値代入()
        表着色()
    End Sub
    ''' <summary>
    ''' Opens the output-settings dialog. Only when ピーク出力個数 has changed are peaks re-extracted with
    ''' the new count and the table rebuilt; the chart is not redrawn here.
    ''' </summary>
    Private Sub BT設定_Click(sender As Object, e As EventArgs) Handles BT設定.Click
        If TOP画面?.DS1?.DT詳細設定_解析出力設定 Is Nothing OrElse TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim Before As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)

        '詳細設定実行
        Using p1 As New 詳細設定03解析出力設定("増幅比")
            p1.StartPosition = FormStartPosition.CenterParent
            p1.ShowDialog(Me)
        End Using
        '出力個数が変化していれば更新
        Dim After As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)
        If Not Before = After Then
            'ピーク値の抽出
            ピーク値抽出(After)
            '表の作成
            表Row確保()
            表数値代入()
            表着色()
        End If
    End Sub
    ''' <summary>
    ''' Column visibility follows the X mode: case name plus period in T mode, case name plus
    ''' frequency in f mode; any other mode value opens nothing.
    ''' </summary>
    Private Sub BTマーカー表示_Click(sender As Object, e As EventArgs) Handles BTマーカー表示.Click
        'f or T で用途を区分
        Dim ColNames = {"ケース名", "周期" & Environment.NewLine & "(s)", "周波数" & Environment.NewLine & "(Hz)"}
        Dim Selection As Boolean()
        Select Case X軸TorF表示
            Case "T" : Selection = {True, True, False}
            Case "f" : Selection = {True, False, True}
            Case Else
                Exit Sub
        End Select
        Using p1 As New グラフマーカー表示(DTグラフマーカー, Selection, ColNames)
            ' The DataChanged handler is attached for the dialog's lifetime and removed in
            ' Finally, so no subscription remains after the dialog closes.
            Try
                'マーカー表示フォームのイベントを受け取る
                AddHandler p1.DataChanged, AddressOf グラフマーカー表示FormDataChanged

                p1.ShowDialog(Me)
            Finally
                'イベント解除
                RemoveHandler p1.DataChanged, AddressOf グラフマーカー表示FormDataChanged
            End Try
        End Using
    End Sub
#End Region
#Region "数値レイアウト（DGV最大値表&数値データ)関係"
    ''' <summary>
    ''' 最大値表の行を確保
    ''' </summary>
    Private Sub 表Row確保()
        ' Rebuilds the peak table's rows: one row per case, labelled with case No and "層a:X／層b:Y",
        ' plus one extra row for each further peak slot whose ピークTorf is 0 or more (-1 is the
        ' default when the slot is empty). E.g. with 3 peaks per case and case 1 having two peaks,
        ' case 1 takes two rows. The values are filled in by 表数値代入.
        If TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count = 0 Then Exit Sub

        ' ピーク値抽出処理で作成された DT増幅比_ピーク値 の内容から、
        ' 実際に検出されたピーク数に対して結果表のRowを生成する
        Dim ピーク値出力個数 As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)

        'フォーム準備
        DataGridView増幅比.Rows.Clear()

        'ピーク値抽出が未完の可能性があるため
        If DT増幅比_ピーク値 Is Nothing OrElse DT増幅比_ピーク値.Rows.Count < 1 OrElse DTケース Is Nothing Then Exit Sub
        Dim iRow As Integer = -1
        For Case番号 As Integer = 0 To DTケース.Rows.Count - 1
            'Rowの追加
            DataGridView増幅比.Rows.Add()
            iRow += 1
            'ケースNo
            DataGridView増幅比(0, iRow).Value = Case番号 + 1

            Dim 層1 As String = GetSafeDTtoString(DTケース, 0, Case番号, "")
            Dim 比1 As String = If(GetSafeDTtoString(DTケース, 1, Case番号, "") = "複合波E+F", "E+F", "E")
            Dim 層2 As String = GetSafeDTtoString(DTケース, 2, Case番号, "")
            Dim 比2 As String = If(GetSafeDTtoString(DTケース, 3, Case番号, "") = "複合波E+F", "E+F", "E")
            DataGridView増幅比(1, iRow).Value = "層" & 層1 & ":" & 比1 & "／" &
                                                "層" & 層2 & ":" & 比2

            '最初のピーク値
            Dim PeakRow As Integer = Case番号 * ピーク値出力個数
            If PeakRow < DT増幅比_ピーク値.Rows.Count Then
                ' The first peak value is written here as well; 表数値代入 clears columns 2 and 3 and
                ' writes them again.
                DataGridView増幅比(3, iRow).Value = GetSafeDTtoDouble(DT増幅比_ピーク値, "ピーク値", PeakRow, 0)
            End If

            For iPeakNum As Integer = 1 To ピーク値出力個数 - 1
                PeakRow = Case番号 * ピーク値出力個数 + iPeakNum
                If PeakRow < DT増幅比_ピーク値.Rows.Count Then
                    Dim ピーク値 As Double = GetSafeDTtoDouble(DT増幅比_ピーク値, "ピークTorf", PeakRow, -1)
                    If ピーク値 >= 0 Then
                        DataGridView増幅比.Rows.Add()
                        iRow += 1
                    End If
                End If
            Next

        Next

    End Sub
    ''' <summary>
    ''' なるべく軽く。Row追加処理は無し（表Row確保で行う）
    ''' </summary>
    Private Sub 表数値代入()
        ' Walks the same layout as 表Row確保: each found peak advances one row, and a case with no
        ' peak still uses its single row. ピーク値抽出 fills slots from peak 0 upward, so a case has
        ' either its first slot filled or none, which keeps both walks in step.
        If DTChartSetting.Rows.Count = 0 OrElse
            TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim ピーク値出力個数 As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3)

        '表の数値クリア
        For i As Integer = 0 To DataGridView増幅比.Rows.Count - 1
            ' Clearing first removes values from rows that received no peak in this pass.
            DataGridView増幅比(2, i).Value = Nothing
            DataGridView増幅比(3, i).Value = Nothing
        Next
        Dim iRow As Integer = -1
        If DT増幅比_ピーク値 IsNot Nothing AndAlso DT増幅比_ピーク値.Rows.Count >= 1 AndAlso DTケース IsNot Nothing Then

            For Case番号 As Integer = 0 To DTケース.Rows.Count - 1
                Dim newRowf As Boolean = True
                For iPeakNum As Integer = 0 To ピーク値出力個数 - 1
                    Dim PeakRow As Integer = Case番号 * ピーク値出力個数 + iPeakNum
                    If PeakRow < DT増幅比_ピーク値.Rows.Count Then
                        Dim value As Double = GetSafeDTtoDouble(DT増幅比_ピーク値, "ピークTorf", PeakRow, -1)
                        If value >= 0 Then
                            iRow += 1
                            If iRow <= DataGridView増幅比.Rows.Count - 1 Then
                                DataGridView増幅比(2, iRow).Value = value
                                DataGridView増幅比(3, iRow).Value = GetSafeDTtoDouble(DT増幅比_ピーク値, "ピーク値", PeakRow, 0)
                            End If
                            newRowf = False
                        End If
                    End If
                Next
                'ピークが無い場合も行を1つ進める
                If newRowf Then
                    iRow += 1
                End If
            Next
        End If

        DataGridView増幅比.CurrentCell = Nothing        'データ更新時、セルが選択状態になる時があるため念のため
        'データグリッドビュータイトル表示変更
        Dim 項目String As String
        If X軸TorF表示 = "f" Then 項目String = "f" & vbCrLf & "(Hz)" Else 項目String = "T" & vbCrLf & "(s)"
        DataGridView増幅比.Columns(2).HeaderText = 項目String
    End Sub
    ''' <summary>
    ''' Colours columns 2 and 3 with the line colour of the combo showing that case. Continuation
    ''' rows have no case No, so the last number seen is carried forward. The case No is compared
    ''' directly with each SelectedIndex, which relies on item 0 being the blank entry, so item n
    ''' corresponds to the n-th case.
    ''' </summary>
    Private Sub 表着色()
        Dim CaseWordColor As Color
        Dim iCase As Integer = 0
        For iRow As Integer = 0 To DataGridView増幅比.Rows.Count - 1
            Dim caseNoValue As Object = DataGridView増幅比.Item(0, iRow).Value
            Dim intvar As Integer = 0
            If caseNoValue IsNot Nothing AndAlso Not IsDBNull(caseNoValue) AndAlso caseNoValue.ToString.Trim <> "" AndAlso Integer.TryParse(caseNoValue.ToString, intvar) Then
                iCase = intvar
            Else
                intvar = iCase
            End If

            If CBs Is Nothing OrElse CBs.Length < 3 OrElse Chart増幅比.Series Is Nothing OrElse Chart増幅比.Series.Count < 3 Then
                CaseWordColor = Color.Empty
            Else
                ' Case 0 is listed first so a blank match never colours a row; when two combos
                ' show the same case, the first matching combo's colour wins.
                Select Case intvar
                    Case 0 : CaseWordColor = Color.Empty
                    Case CBs(0).SelectedIndex : CaseWordColor = Chart増幅比.Series(0).Color
                    Case CBs(1).SelectedIndex : CaseWordColor = Chart増幅比.Series(1).Color
                    Case CBs(2).SelectedIndex : CaseWordColor = Chart増幅比.Series(2).Color
                    Case Else : CaseWordColor = Color.Empty
                End Select
            End If

            DataGridView増幅比.Item(2, iRow).Style.ForeColor = CaseWordColor
            DataGridView増幅比.Item(3, iRow).Style.ForeColor = CaseWordColor
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Re-runs the analysis from the current grid. The combo texts are saved first because
    ''' rebuilding the item lists drops the selection. The saved indexes in DTChartSetting are then
    ''' reset and the selection restored by text; markers, chart, auto-scaled axes and the peak
    ''' table are rebuilt in that order.
    ''' </summary>
    Private Async Sub BT解析_Click(sender As Object, e As EventArgs) Handles BT解析.Click
        Me.BT解析.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Try
            '一旦選択項目を取得
            Dim Before(2) As String
            For ii = 0 To 2
                If Me.CBs(ii).SelectedIndex >= 0 Then
                    Before(ii) = Me.CBs(ii).Text
                Else
                    Before(ii) = Nothing
                End If
            Next

            Dim DS1 As DS1 = TOP画面.DS1
            ' Only a true result leads to the rebuild below; the Finally block runs either way.
            Dim result As Boolean = Await RunAsync(Me, Sub(p) Me.解析実行(p, DS1), "エラー", "解析中にエラーが発生しました")
            If result Then
                'CB更新のみ
                Me.CB表示層アイテムセット(CBs, DT_CB表示層アイテム)
                If DTChartSetting IsNot Nothing AndAlso DTChartSetting.Rows.Count >= 1 Then
                    DTChartSetting.Rows(0).Item("表示層1SelectedIndex") = -1
                    DTChartSetting.Rows(0).Item("表示層2SelectedIndex") = -1
                    DTChartSetting.Rows(0).Item("表示層3SelectedIndex") = -1
                End If
                Call Me.CB表示層セレクトセット_既存保持(CBs, Before)
                'グラフマーカー（新規ケースに合わせテーブル更新）＆表示
                Me.DTグラフマーカー生成(Me.CB_表示ケース1)
                グラフ作図共通(Me.Chart増幅比, Me.DT結果, Me.DTケース名, Me.CBs, Me.X軸TorF表示, Me.X軸対数表示, Me.Y軸対数表示, True, True)
                Me.グラフマーカー描画()
                'Y軸範囲の自動セット
                Y軸範囲セット_新規maxmin(Chart増幅比, 0, DTChartSetting, DT増幅比_ピーク値, "ピーク値", "最小値")
                'X軸範囲の自動セット
                X軸範囲セット_新規maxmin()
                '表の作成
                Call Me.表Row確保()
                Call Me.表数値代入()
                Call Me.表着色()
            End If

        Finally
            対数軸安全化(Me.Chart増幅比)
            ' The button and cursor are restored in Finally, so a failed or cancelled run does not
            ' leave the form locked.
            Me.BT解析.Enabled = True
            Me.Cursor = Cursors.Default
            Me.Refresh()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the analysis again on the current grid and, on success, writes everything back with
    ''' データ登録 and closes. The button is re-enabled only if the form still exists, since Close may
    ''' have disposed it.
    ''' </summary>
    Private Async Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        Dim DS1 As DS1 = TOP画面?.DS1
        If DS1 Is Nothing Then Exit Sub
        Me.更新ボタン.Enabled = False
        Try
            Dim result As Boolean = Await RunAsync(Me, Sub(p) Me.解析実行(p, DS1), "エラー", "更新中にエラーが発生しました。")
            If result Then
                Call データ登録()
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("更新中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not Me.IsDisposed Then Me.更新ボタン.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Runs once: it detaches itself, sets up the grid, chart, peak table and other controls,
    ''' builds DTケース from the filled grid, fills and restores the combos, and runs the first
    ''' analysis. The order matters: ケース作成 and the combo lists read the grid that 初期設定_DGV1 fills,
    ''' and ピーク値抽出 reads the axis limits set by 初期設定_CHART.
    ''' </summary>
    Private Async Sub 出力04増幅比_ShownAsync(sender As Object, e As EventArgs)
        RemoveHandler Me.Shown, AddressOf 出力04増幅比_ShownAsync
        Try
            Me.Cursor = Cursors.WaitCursor
            Call Me.初期設定_DGV1()
            Call Me.初期設定_CHART()
            Call Me.初期設定_DGV最大表()
            Call Me.初期設定_OTHER()
            Call Me.ケース作成()
            Call Me.CB表示層アイテムセット(CBs, DT_CB表示層アイテム)
            Call Me.CB表示層セレクトセット_初期(CBs)

            Me.Refresh()
            ' The short delay lets the window paint after Refresh before the analysis starts.
            Await Task.Delay(100)

            Dim DS1 As DS1 = TOP画面.DS1
            Dim goukakuf As Boolean = Await RunAsync(Me, Sub(p) Me.解析実行(p, DS1), "エラー", "初期解析中にエラーが発生しました。")
            If goukakuf Then
                グラフ作図共通(Me.Chart増幅比, Me.DT結果, Me.DTケース名, Me.CBs, Me.X軸TorF表示, Me.X軸対数表示, Me.Y軸対数表示, True, True)
                Me.グラフマーカー描画()
                ' Unlike BT解析, the first run applies the stored axis limits instead of
                ' auto-scaling from peaks and points.
                Y軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
                X軸範囲セット_既存maxmin(Chart増幅比, 0, DTChartSetting)
                Me.表Row確保()
                Me.表数値代入()
                Me.表着色()
            End If
        Catch ex As Exception
            MessageBox.Show("初期解析中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            ' Cleared in Finally, so the event handlers become active even if setup or the first
            ' analysis failed.
            Me.isResizing = False
        End Try
    End Sub

    Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        TryDrawButtonSelection(DataGridView1, e, Nothing, Nothing)
    End Sub
End Class
