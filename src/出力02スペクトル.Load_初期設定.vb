' Sets up a form that shows Fourier spectrum results for acceleration, velocity and displacement
' (Ua/Uv/Ud) and for shear strain and stress (γ/τ), and reruns that analysis. The constructor
' gathers the grids, charts and layer combo boxes into arrays. Load then checks the layer count in
' TOP画面.DS1 and copies the result, case, maximum, marker and chart-setting tables from that
' DataSet, so later edits stay on the copies. It also reads the axis flags and attaches the Shown
' handler. The 初期設定_ routines configure controls from those copies and flags, so they need Load to
' have finished. 解析実行 clears the copied result tables, then runs spectrum calculation, smoothing
' and maximum extraction, checking for cancellation between stages.
Partial Public Class 出力02スペクトル
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These three values are read from row 0 of TOP画面's tables when the form is constructed,
    ''' before Load checks that DTVarious exists, and they are not re-read later. The last argument
    ''' (1024, 0.01, 1) is the default passed to the reader.
    ''' </summary>
    Private NN As Integer = GetSafeDTtoInt(TOP画面.DS1.DTVarious, "NN", 0, 1024)
    Private dt As Double = GetSafeDTtoDouble(TOP画面.DS1.DTVarious, "dT", 0, 0.01)
    Private DirectionSetting As Integer = GetSafeDTtoInt(TOP画面.DS1.DT詳細設定_基本設定, "解析方向数", 0, 1)
    ''' <summary>
    ''' Schema for the layer combo box item tables (層No, 項目, リスト名) is added on the first call to
    ''' 初期設定_OTHER; later calls only clear the rows.
    ''' </summary>
    Public ReadOnly DT_CB表示層アイテム_Uavd As DataTable = New DataTable()
    Public ReadOnly DT_CB表示層アイテム_γτ As DataTable = New DataTable()
    Public ReadOnly DT周波数 As DataTable = New DataTable()
    Private Y軸対数表示 As Boolean = False
    Private X軸対数表示 As Boolean = False
    Private X軸TorF表示 As String = "f"
    Private isResizing As Boolean = True
    Private isProgrammaticChange_NUDスムージング As Boolean = True
    Private 連動_NUDスムージング As Boolean = False
    Private 連動_TrackBarスムージング As Boolean = False
    Private IsUpdatingSelectedIndex As Boolean = False

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Fixed order in every group: index 0/1/2 is Ua/Uv/Ud and 0/1 is γ/τ. 初期設定_CHART
        ' concatenates the chart arrays, so charts 0–4 line up with chart-setting rows 0–4.
        DGV_Uavds = {DataGridViewスペクトルUa, DataGridViewスペクトルUv, DataGridViewスペクトルUd}
        DGV_γτs = {DataGridViewスペクトルγ, DataGridViewスペクトルτ}
        CHART_Uavds = {ChartスペクトルUa, ChartスペクトルUv, ChartスペクトルUd}
        CHART_γτs = {Chartスペクトルγ, Chartスペクトルτ}
        CB_Uavds = {CB_Uavd_表示層1, CB_Uavd_表示層2, CB_Uavd_表示層3}
        CB_γτs = {CB_γτ_表示層1, CB_γτ_表示層2, CB_γτ_表示層3}
    End Sub

    Private Sub 出力02スペクトル_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is hidden and layout is suspended while the tables are copied, so a half-built
        ' form is never drawn. Both are restored at the end, but not on the early-return paths,
        ' which close the form instead.
        Me.SuspendLayout()
        Me.Opacity = 0
        Me.isResizing = True

        ' A missing or empty DTVarious leaves nothing to show, so the form closes before any table
        ' is copied.
        If TOP画面?.DS1?.DTVarious Is Nothing OrElse TOP画面.DS1.DTVarious.Rows.Count = 0 Then
            MessageBox.Show("条件が不足しています。条件の再設定を行ってください。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Return
        End If

        層数 = GetSafeDTtoInt(TOP画面.DS1.DTVarious, "層数", 0, 0)
        If 層数 <= 0 Then
            MessageBox.Show("層数のデータが正しく設定されていないか、0以下です。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Return
        End If

        Dim str入力波 As String = GetSafeDTtoString(TOP画面.DS1.DTVarious, "入力波登録名", 0, "未登録")
        Me.Text = $"{Me.Text}    |    {str入力波}"

        ' ?.Copy() gives a private DataTable copy, or Nothing when the source table is Nothing.
        ' Code that follows must tolerate Nothing for any of these tables.
        DTケース = TOP画面.DS1.DTスペクトル_ケース?.Copy()

        DT結果Ua = TOP画面.DS1.DTスペクトル_結果Ua?.Copy()
        DT結果Uv = TOP画面.DS1.DTスペクトル_結果Uv?.Copy()
        DT結果Ud = TOP画面.DS1.DTスペクトル_結果Ud?.Copy()
        DT結果γ = TOP画面.DS1.DTスペクトル_結果γ?.Copy()
        DT結果τ = TOP画面.DS1.DTスペクトル_結果τ?.Copy()

        DTケース名Uavd = TOP画面.DS1.DTスペクトル_ケース名Uavd?.Copy()
        DTケース名γτ = TOP画面.DS1.DTスペクトル_ケース名γτ?.Copy()

        DTスペクトル_最大値Uavd = TOP画面.DS1.DTスペクトル_最大値Uavd?.Copy()
        DTスペクトル_最大値γτ = TOP画面.DS1.DTスペクトル_最大値γτ?.Copy()

        DTChartSetting = TOP画面.DS1.DTスペクトル_ChartSetting?.Copy()

        DTグラフマーカーUavd = TOP画面.DS1.DTスペクトル_グラフマーカーUavd?.Copy()
        DTグラフマーカーγτ = TOP画面.DS1.DTスペクトル_グラフマーカーγτ?.Copy()

        ' The arrays hold the copies made above. If one of these fields is reassigned later, the
        ' array still points at the old table.
        DT_Uavds = {DT結果Ua, DT結果Uv, DT結果Ud}
        DT_γτs = {DT結果γ, DT結果τ}

        _iω = TOP画面._iω
        _negω2 = TOP画面._negω2

        ' Axis flags come from row 0 of the copied chart settings. They are used when building the
        ' charts, max grids and menu check marks.
        Y軸対数表示 = GetSafeDTtoBoolean(DTChartSetting, "Y軸対数表示", 0, False)
        X軸対数表示 = GetSafeDTtoBoolean(DTChartSetting, "X軸対数表示", 0, False)
        X軸TorF表示 = GetSafeDTtoString(DTChartSetting, "X軸TorF表示", 0, "f")

        ' The Shown handler is attached only after both checks pass and the tables are in place,
        ' so it can rely on the copied tables and axis flags.
        AddHandler Me.Shown, AddressOf 出力02スペクトル_ShownAsync

        Me.ResumeLayout(True)
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Builds the output-selection grid: one row per layer, with "○" marking the outputs to
    ''' produce.
    ''' </summary>
    Private Sub 初期設定_DGV1()
        With DataGridView1
            .RowHeadersVisible = False                                                          '行ヘッダーを表示するかどうか
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .AllowUserToAddRows = False             ' ユーザーによる行追加を禁止する
            .AllowUserToResizeColumns = False       ' ユーザーによる列幅の変更を禁止する
            .AllowUserToResizeRows = False          ' ユーザーによる行の高さの変更を禁止する

            ' If any expected column is missing, the whole setup is skipped, including the row
            ' fill and the context menu.
            Dim colNames As String() = {"層番号", "UavdEF", "UavdEE", "γτ"}
            For Each colName As String In colNames
                If Not .Columns.Contains(colName) Then
                    Return
                End If
            Next

            .Columns("層番号").HeaderText = "層No"
            .Columns("UavdEF").HeaderText = "加速度" & Environment.NewLine & "速度" & Environment.NewLine & "変位" & Environment.NewLine & "(複合波E+F)"
            .Columns("UavdEE").HeaderText = "加速度" & Environment.NewLine & "速度" & Environment.NewLine & "変位" & Environment.NewLine & "(入射波E)"
            .Columns("γτ").HeaderText = "せん断ひずみ" & Environment.NewLine & "せん断応力"

            For Each colName As String In colNames
                .Columns(colName).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            .Columns("層番号").ReadOnly = True
            .Columns("層番号").DefaultCellStyle.BackColor = SystemColors.Control
            .Columns("層番号").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Rows are rebuilt from scratch. Layer numbers are 1-based text, so with 層数 = 4 the
            ' rows read 1 to 4.
            .Rows.Clear()
            For i As Integer = 0 To 層数 - 1
                Dim rowIndex As Integer = .Rows.Add
                .Item("層番号", rowIndex).Value = (i + 1).ToString
            Next

            If 層数 > 0 Then
                ' The deepest layer has no γτ output, so its cell shows "－". The click handler
                ' never toggles this row in the γτ column.
                .Item("γτ", 層数 - 1).Value = "－"
            End If

            Dim targetColumns As String() = {"UavdEF", "UavdEE", "γτ"}
            Dim tblケース = DTケース

            If tblケース IsNot Nothing AndAlso tblケース.Rows.Count > 0 Then
                ' Column i of DTケース maps to targetColumns(i), and the row index maps to the layer.
                ' Example: a 2-column, 5-row table on a 3-layer grid marks UavdEF and UavdEE for
                ' rows 0–2 only.
                For i = 0 To Math.Min(targetColumns.Length - 1, tblケース.Columns.Count - 1)
                    Dim targetColumnName As String = targetColumns(i)
                    For rowIdx As Integer = 0 To Math.Min(tblケース.Rows.Count - 1, .RowCount - 1)
                        Dim cellValue = tblケース.Rows(rowIdx)(i)

                        If cellValue IsNot Nothing AndAlso Not IsDBNull(cellValue) Then
                            ' Only numeric values become "○". Blank or non-numeric cells leave the
                            ' grid cell as it was.
                            If IsNumeric(cellValue) Then
                                .Item(targetColumnName, rowIdx).Value = "○"
                            End If
                        End If
                    Next rowIdx
                Next i
            End If

            .Visible = True
            .Focus()
            If .RowCount > 0 AndAlso .ColumnCount > 0 Then
                .CurrentCell = .Item(0, 0)
                ' When cell (0,0) is in the read-only 層番号 column, no edit is started and the cell
                ' is only selected.
                If Not .CurrentCell.ReadOnly Then
                    .BeginEdit(True)
                End If
            End If

            .ContextMenuStrip = ContextMenuStrip1

        End With

    End Sub

    ''' <summary>
    ''' Applies the axis ranges, titles, series layout and colours to all five charts, using one
    ''' chart-setting row per chart.
    ''' </summary>
    Private Sub 初期設定_CHART()
        Dim chartsAll() As DataVisualization.Charting.Chart = CHART_Uavds.Concat(CHART_γτs).ToArray
        Dim fontTitle As New Font("MS UI Gothic", 9)
        Dim fontMarker As New Font("MS UI Gothic", 8)

        For j As Integer = 0 To chartsAll.Length - 1
            ' Chart j uses row j, clamped to the last row. With 2 rows, charts 2–4 reuse row 1. A
            ' table that is Nothing or has no rows gives -1, and that chart is left untouched.
            Dim iDT_ChartSetting As Integer = If(DTChartSetting Is Nothing, -1, Math.Min(j, DTChartSetting.Rows.Count - 1))

            If iDT_ChartSetting >= 0 Then
                With chartsAll(j)
                    If .ChartAreas.Count > 0 Then
                        With .ChartAreas(0)
                            .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
                            .BorderColor = Color.White
                            ' The old axis title fonts are disposed before being replaced. The
                            ' single fontTitle object is then shared by both axes of every chart.
                            If .AxisY.TitleFont IsNot Nothing Then .AxisY.TitleFont.Dispose()
                            If .AxisX.TitleFont IsNot Nothing Then .AxisX.TitleFont.Dispose()
                            .AxisY.TitleFont = fontTitle       ' y軸タイトルフォントの設定
                            .AxisX.TitleFont = fontTitle       ' x軸タイトルフォントの設定

                            .AxisY.MinorGrid.Enabled = True         ' 補助線の表示
                            .AxisX.MinorGrid.Enabled = True
                            .AxisY.MinorGrid.Interval = 1           '補助線間隔
                            .AxisX.MinorGrid.Interval = 1
                            .AxisY.MinorGrid.LineColor = Color.LightGray   '補助線の色
                            .AxisX.MinorGrid.LineColor = Color.LightGray

                            ' The log flags only choose which min/max columns are read and which
                            ' defaults apply (0.001 and 0.01 for log axes, 0 otherwise, with a
                            ' maximum of 10). IsLogarithmic itself is set to False just below.
                            Dim minY_ As String = If(Y軸対数表示, "Ymin対数軸用", "Ymin線形軸用")
                            Dim maxY_ As String = If(Y軸対数表示, "Ymax対数軸用", "Ymax線形軸用")
                            Dim minX_ As String = If(X軸対数表示, "Xmin対数軸用", "Xmin線形軸用")
                            Dim maxX_ As String = If(X軸対数表示, "Xmax対数軸用", "Xmax線形軸用")

                            .AxisY.Minimum = GetSafeDTtoDouble(DTChartSetting, minY_, iDT_ChartSetting, If(Y軸対数表示, 0.001, 0.0))
                            .AxisY.Maximum = GetSafeDTtoDouble(DTChartSetting, maxY_, iDT_ChartSetting, 10.0)
                            .AxisX.Minimum = GetSafeDTtoDouble(DTChartSetting, minX_, iDT_ChartSetting, If(X軸対数表示, 0.01, 0.0))
                            .AxisX.Maximum = GetSafeDTtoDouble(DTChartSetting, maxX_, iDT_ChartSetting, 10.0)

                            .AxisY.IsLogarithmic = False
                            .AxisX.IsLogarithmic = False

                            If X軸TorF表示 = "T" Then
                                .AxisX.Title = "周期T（s）"
                            Else
                                .AxisX.Title = "周波数f（Hz）"
                            End If

                        End With
                    End If
                    ' Series are recreated in a fixed layout: 0–2 are line series bound to the "T"
                    ' or "f" column, and 3–5 are point markers. Marker i+3 belongs with line i.
                    .Series.Clear()

                    For i As Integer = 0 To 2
                        Dim s As DataVisualization.Charting.Series = .Series.Add(i.ToString)
                        s.ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                        s.IsVisibleInLegend = True
                        s.BorderWidth = 1
                        s.LegendText = " "
                        If X軸TorF表示 = "T" Then
                            s.XValueMember = "T"
                        Else
                            s.XValueMember = "f"
                        End If
                    Next

                    For i As Integer = 3 To 5
                        Dim s As DataVisualization.Charting.Series = .Series.Add(i.ToString)
                        s.ChartType = DataVisualization.Charting.SeriesChartType.Point
                        s.MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                        s.MarkerSize = 8
                        s.MarkerBorderColor = Color.Empty
                        s.MarkerBorderWidth = 1
                        s.IsVisibleInLegend = False
                        s.Font = fontMarker

                        s.IsValueShownAsLabel = True
                        ' Each marker label shows its X and Y values to two decimals, for example
                        ' "(1.25, 0.34)".
                        s.Label = "(#VALX{N2}, #VALY{N2})"
                    Next

                    Dim transOpacity As Byte = GetSafeDTtoInt(DTChartSetting, "カラー透過率", iDT_ChartSetting, 255)

                    For i As Integer = 0 To 2
                        Dim sIndex As Integer = i
                        Dim spIndex As Integer = i + 3

                        ' カラー1–3 hold Win32 colour integers. The transparency value becomes the
                        ' alpha of the line and marker, while marker labels are always drawn fully
                        ' opaque.
                        Dim colorDesign As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(GetSafeDTtoInt(DTChartSetting, "カラー" & CStr(i + 1), iDT_ChartSetting, 0))

                        .Series(sIndex).Color = System.Drawing.Color.FromArgb(transOpacity, colorDesign)

                        .Series(spIndex).MarkerColor = Color.FromArgb(transOpacity, colorDesign)

                        .Series(spIndex).LabelForeColor = Color.FromArgb(255, colorDesign)

                    Next

                    .ContextMenuStrip = ContextMenuStrip2
                End With
            End If
        Next

        ' Y-axis titles are set per chart after the loop. The velocity title is set by its own
        ' routine instead.
        ChartスペクトルUa.ChartAreas(0).AxisY.Title = "絶対加速度" & Environment.NewLine & "フーリエスペクトル" & Environment.NewLine & "（m/s）"
        速度グラフY軸タイトルセット()
        ChartスペクトルUd.ChartAreas(0).AxisY.Title = "相対変位" & Environment.NewLine & "フーリエスペクトル" & Environment.NewLine & "（m・s）"

        Chartスペクトルγ.ChartAreas(0).AxisY.Title = "ひずみ" & Environment.NewLine & "フーリエスペクトル" & Environment.NewLine & "（s）"
        Chartスペクトルτ.ChartAreas(0).AxisY.Title = "応力" & Environment.NewLine & "フーリエスペクトル" & Environment.NewLine & "（kN/m2・s）"

        Return
    End Sub

    ''' <summary>
    ''' Prepares the five maximum-value grids, each with three unbound rows (the same count as the
    ''' three line series). Column 0 is a read-only label, column 1 the maximum, and column 2 the X
    ''' value at that maximum.
    ''' </summary>
    Private Sub 初期設定_DGV最大表()
        Dim FontDGV As New Font("MS UI Gothic", 8)
        Dim DGVs() As DataGridView = DGV_Uavds.Concat(DGV_γτs).ToArray
        ' The header for column 2 follows the same "T"/"f" choice as the chart X axes.
        Dim XSInput As String = If(X軸TorF表示 = "T", "T" & Environment.NewLine & "(s)", "f" & Environment.NewLine & "(Hz)")

        For Each DGV In DGVs
            If DGV IsNot Nothing AndAlso Not DGV.IsDisposed Then
                With DGV
                    .DataSource = Nothing
                    .Rows.Clear()
                    .Rows.Add(3)

                    .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .RowHeadersVisible = False
                    .EnableHeadersVisualStyles = False
                    .AllowUserToAddRows = False
                    .AllowUserToResizeColumns = True
                    .AllowUserToResizeRows = False
                    .CurrentCell = Nothing
                    .Font = FontDGV
                    .ContextMenuStrip = ContextMenuStrip3

                    ' The loop is capped at the real column count, so a grid with fewer than 3
                    ' columns is still configured without indexing past its columns.
                    For j As Integer = 0 To Math.Min(2, .ColumnCount - 1)
                        .Columns(j).SortMode = DataGridViewColumnSortMode.NotSortable
                        .Columns(j).ReadOnly = True
                    Next
                    If .ColumnCount >= 3 Then
                        .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(0).DefaultCellStyle.BackColor = SystemColors.Control

                        .Columns(2).DefaultCellStyle.Format = "0.000"
                    End If
                End With
            End If
        Next

        ' 個々の設定（書式、ヘッダーテキスト）
        Dim settings_ As Tuple(Of DataGridView, String, String)() = {
            Tuple.Create(DataGridViewスペクトルUa, "0.000", "Max" & Environment.NewLine & "(m/s)"),
            Tuple.Create(DataGridViewスペクトルUv, "0.000", "Max" & Environment.NewLine & "(m)"),
            Tuple.Create(DataGridViewスペクトルUd, "0.000", "Max" & Environment.NewLine & "(m・s)"),
            Tuple.Create(DataGridViewスペクトルγ, "0.000e+00", "Max" & Environment.NewLine & "(s)"),
            Tuple.Create(DataGridViewスペクトルτ, "0.000", "Max" & Environment.NewLine & "(kN/m2・s)")
        }

        ' Per-grid unit header and value format for column 1. γ uses an exponent format because
        ' its values are small; for example 0.0001234 shows as 1.234e-04.
        For Each setting As Tuple(Of DataGridView, String, String) In settings_
            If setting.Item1 IsNot Nothing AndAlso Not setting.Item1.IsDisposed Then
                With setting.Item1
                    If .ColumnCount >= 3 Then
                        .Columns(1).DefaultCellStyle.Format = setting.Item2
                        .Columns(1).HeaderText = setting.Item3
                        .Columns(2).HeaderText = XSInput
                    End If
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Syncs the menu check marks with the axis flags, resets the combo box tables, and sets up the
    ''' smoothing-frequency controls.
    ''' </summary>
    Private Sub 初期設定_OTHER()
        Y軸対数目盛ToolStripMenuItem.Checked = Y軸対数表示
        X軸対数目盛ToolStripMenuItem.Checked = X軸対数表示

        周波数f表示ToolStripMenuItem.Checked = (X軸TorF表示 <> "T")
        周期T表示ToolStripMenuItem.Checked = (X軸TorF表示 = "T")

        ' DropDownList stops free typing, so a layer can only be picked from the bound items.
        CB_Uavd_表示層1.DropDownStyle = ComboBoxStyle.DropDownList
        CB_Uavd_表示層2.DropDownStyle = ComboBoxStyle.DropDownList
        CB_Uavd_表示層3.DropDownStyle = ComboBoxStyle.DropDownList

        CB_γτ_表示層1.DropDownStyle = ComboBoxStyle.DropDownList
        CB_γτ_表示層2.DropDownStyle = ComboBoxStyle.DropDownList
        CB_γτ_表示層3.DropDownStyle = ComboBoxStyle.DropDownList

        If DT_CB表示層アイテム_Uavd.Columns.Count = 0 Then
            With DT_CB表示層アイテム_Uavd.Columns
                .Add("層No", GetType(Integer))
                .Add("項目", GetType(String))
                .Add("リスト名", GetType(String))
            End With
        Else
            DT_CB表示層アイテム_Uavd.Clear()
        End If

        If DT_CB表示層アイテム_γτ.Columns.Count = 0 Then
            With DT_CB表示層アイテム_γτ.Columns
                .Add("層No", GetType(Integer))
                .Add("項目", GetType(String))
                .Add("リスト名", GetType(String))
            End With
        Else
            DT_CB表示層アイテム_γτ.Clear()
        End If

        ' The record length is NN·dt, and the frequency step is its inverse. Example: NN = 1024
        ' and dt = 0.01 give 10.24 s and df ≈ 0.09766 Hz, so Low ≈ 0.362 and High ≈ 9.145. A
        ' non-positive length falls back to df = 0.001.
        Dim 基本_dT As Double = NN * dt
        Dim 基本_df As Double = If(基本_dT > 0, 1.0 / 基本_dT, 0.001)
        Dim 基本_Fc_c_粗Low As Double = 3.7086092715231787 * 基本_df
        Dim 基本_Fc_c_粗High As Double = 1.8543046357615893 * 基本_df * 50.5

        If 基本_Fc_c_粗Low > 基本_Fc_c_粗High Then
            Dim temp As Double = 基本_Fc_c_粗Low : 基本_Fc_c_粗Low = 基本_Fc_c_粗High : 基本_Fc_c_粗High = temp
        End If

        ' The saved smoothing frequency (row 0 of DTSetting, defaulting to the midpoint) is
        ' clamped into [Low, High]. With the example above, a saved value of 12 becomes about
        ' 9.145.
        Dim 前回設定時 As Double = GetSafeDTtoDouble(TOP画面.DS1.DTSetting, "平滑化周波数", 0, (基本_Fc_c_粗Low + 基本_Fc_c_粗High) / 2.0)
        平滑化周波数 = Math.Min(Math.Max(前回設定時, 基本_Fc_c_粗Low), 基本_Fc_c_粗High)

        連動_NUDスムージング = False

        ' The step is one thirtieth of the range, rounded to 2 decimals: (9.145 − 0.362) / 30 ≈
        ' 0.29. A range too narrow to round above zero uses 0.1 instead.
        Dim newIncrement As Decimal = Math.Round((基本_Fc_c_粗High - 基本_Fc_c_粗Low) / 30, 2, MidpointRounding.AwayFromZero)
        If newIncrement <= 0 Then
            newIncrement = 0.1D
        End If

        ' Minimum and Maximum are set before Value so the clamped frequency is inside the range
        ' when it is assigned.
        With NUDスムージングavd
            .DecimalPlaces = 2
            .Increment = newIncrement
            .Minimum = CDec(基本_Fc_c_粗Low)
            .Maximum = CDec(基本_Fc_c_粗High)
            .Value = CDec(平滑化周波数)
        End With
        With NUDスムージングγτ
            .DecimalPlaces = 2
            .Increment = newIncrement
            .Minimum = CDec(基本_Fc_c_粗Low)
            .Maximum = CDec(基本_Fc_c_粗High)
            .Value = CDec(平滑化周波数)
        End With

        連動_NUDスムージング = True
        連動_NUDスムージング = False

        ' The track bars get the same range and starting value as the numeric boxes.
        With TrackBarスムージングavd
            .Increment = 0.01
            .Minimum = 基本_Fc_c_粗Low
            .Maximum = 基本_Fc_c_粗High
            .Value = 平滑化周波数
        End With
        With TrackBarスムージングγτ
            .Increment = 0.01
            .Minimum = 基本_Fc_c_粗Low
            .Maximum = 基本_Fc_c_粗High
            .Value = 平滑化周波数
        End With

        連動_NUDスムージング = True

        ' Opens on the first tab with the selection hint shown.
        TabControl1.SelectedIndex = 0
        ToolStripStatusLabel1.Text = "出力する項目を選択してください。 選択された項目は○と表示されます。"

    End Sub

    ''' <summary>
    ''' Toggles "○" in the selection grid when a cell's content is clicked.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim colIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex

        ' Header clicks arrive with index -1 and are ignored here.
        If rowIndex < 0 OrElse rowIndex >= DataGridView1.RowCount OrElse
            colIndex < 0 OrElse colIndex >= DataGridView1.ColumnCount Then
            Return
        End If

        ' Works by column position, so it assumes the order 層番号, UavdEF, UavdEE, γτ. Columns 1–2
        ' toggle for every layer; with 層数 = 4 that is rows 0–3.
        If colIndex >= 1 AndAlso colIndex <= 2 AndAlso rowIndex >= 0 AndAlso rowIndex <= 層数 - 1 Then
            If DataGridView1.Item(colIndex, rowIndex).Value Is Nothing OrElse
                String.IsNullOrEmpty(DataGridView1.Item(colIndex, rowIndex).Value.ToString) Then
                DataGridView1.Item(colIndex, rowIndex).Value = "○"
            Else
                DataGridView1.Item(colIndex, rowIndex).Value = Nothing
            End If
        End If

        ' The γτ column toggles only up to 層数 − 2, so with 層数 = 4 only rows 0–2 respond and the
        ' deepest layer keeps its "－".
        If colIndex = 3 AndAlso rowIndex >= 0 AndAlso rowIndex <= 層数 - 2 Then
            If (DataGridView1.Item(colIndex, rowIndex).Value Is Nothing OrElse
                String.IsNullOrEmpty(DataGridView1.Item(colIndex, rowIndex).Value.ToString)) Then
                DataGridView1.Item(colIndex, rowIndex).Value = "○"
            Else
                DataGridView1.Item(colIndex, rowIndex).Value = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reruns the spectrum analysis into the copied result tables; this is the only step that
    ''' refills them.
    ''' </summary>
    Private Sub 解析実行(fProgress As ProgressForm, DS1 As DS1, top As TOP画面)
        データチェック()
        ケース作成()

        ' Rows are cleared but the columns are kept, so the calculation refills the existing
        ' schemas. Tables that are Nothing are skipped.
        If DT結果Ua IsNot Nothing Then DT結果Ua.Rows.Clear()
        If DT結果Uv IsNot Nothing Then DT結果Uv.Rows.Clear()
        If DT結果Ud IsNot Nothing Then DT結果Ud.Rows.Clear()
        If DT結果γ IsNot Nothing Then DT結果γ.Rows.Clear()
        If DT結果τ IsNot Nothing Then DT結果τ.Rows.Clear()

        If DTケース名Uavd IsNot Nothing Then DTケース名Uavd.Rows.Clear()
        If DTケース名γτ IsNot Nothing Then DTケース名γτ.Rows.Clear()

        ' 層ケース, built by the preceding calls, must have at least two entries with a non-null
        ' element 1, or no calculation runs and the result tables stay empty.
        If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing Then
            Dim iDT_
            ' The layer count is re-read from the DS1 argument, defaulting to 1, rather than taken
            ' from the form's 層数 field.
            Dim iEnd As Integer = GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 1)

            Dim Hs(iEnd - 1) As Double
            Dim dr(iEnd - 1) As Double

            ' Only entries 0 to iEnd − 2 are filled, so the last entry of Hs and dr stays 0. With
            ' iEnd = 5, indices 0–3 come from DTGrand and the peak table, and index 4 is 0.
            For iL As Integer = 0 To iEnd - 2
                iDT_ = iL
                Hs(iL) = GetSafeDTtoDouble(DS1.DTGrand, "層厚", iDT_, 0)
                dr(iL) = GetSafeDTtoDouble(DS1.DT解析結果_ピーク値, "G_γmax時", iDT_, 0)
            Next iL

            Dim velorA As String = GetSafeDTtoString(DS1.DT詳細設定_解析出力設定, "速度相対絶対", 0, "")      '解析条件 速度 相対(0) or 絶対(1)
            Dim strτ As String = GetSafeDTtoString(DS1.DT詳細設定_解析出力設定, "せん断応力の算出方法", 0, "せん断弾性係数")
            ' The smoothing frequency falls back to the midpoint of the avd numeric box range set
            ' up in 初期設定_OTHER.
            Dim ポイント = GetSafeDTtoDouble(DS1.DTSetting, "平滑化周波数", 0, Convert.ToDouble(NUDスムージングavd.Minimum + NUDスムージングavd.Maximum) / 2.0)

            ' This local dt shadows the field and is re-read from the DS1 argument. NN and
            ' DirectionSetting are still the construction-time field values.
            Dim dt As Double
            dt = GetSafeDTtoDouble(DS1.DTVarious, "dT", 0, 0.01)

            ' The calculation gets a throwaway copy of DTVarious, which Using disposes once the
            ' call returns.
            Using DTVarious = DS1.DTVarious.Copy
                SpectrumCalculation(fProgress, DTVarious, NN, iEnd, Hs, dr, DirectionSetting, velorA, strτ, top.cE, top.cF, top.cK, top.cG, top.c入力波Ca_EF_基準層, top.c入力波Cd_EF_基準層, dt)
            End Using

            ' Cancellation is checked after the spectrum stage and again after smoothing. It
            ' throws OperationCanceledException to the caller, so 最大値抽出 runs only when neither
            ' check sees a cancel request.
            If fProgress.CancelRequested Then
                Throw New OperationCanceledException()
            End If

            Smoothing_avd(NN, DirectionSetting, ポイント, dt)
            Smoothing_γτ(NN, DirectionSetting, ポイント, dt)
            If fProgress.CancelRequested Then Throw New OperationCanceledException()

            最大値抽出()

        End If

    End Sub

End Class
