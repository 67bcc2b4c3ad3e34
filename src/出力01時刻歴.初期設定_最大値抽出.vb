' Configures the time-history output form's charts, maximum-value grids and layer combo boxes, and
' runs an analysis built from the cells marked "○" in DataGridView1. 解析実行 calls ケース作成, which turns
' those marks into the parallel arrays 層ケース and the index table DTケース. It then passes layer and
' settings data to TimeHistoryCalculation and finally calls 最大値抽出, which writes per-column
' minimum, maximum and time of peak into DT時刻歴_最大値Uavd and DT時刻歴_最大値γτ. The remaining handlers let
' the user toggle, select, copy, paste and clear the "○" marks that drive this flow.
Option Explicit On
Imports FastColoredTextBoxNS
Imports NPOI
Imports NPOI.HSSF.Extractor
Imports NPOI.SS.UserModel
Imports Microsoft
Imports System.Math
Imports System.Linq

Partial Public Class 出力01時刻歴


    ''' <summary>
    ''' グラフの初期設定
    ''' </summary>
    Private Sub 初期設定_CHART()
        ' The displacement-family charts and the strain/stress charts get identical styling in one
        ' pass, so chart index I_chart runs over both arrays in order.
        Dim CHART_Us As Windows.Forms.DataVisualization.Charting.Chart() = CHART_Uavds.Concat(CHART_γτs).ToArray
        ' One Font object per size is shared by every chart axis and label set below, not created
        ' per chart.
        Dim font_axis As New Font("MS UI Gothic", 9)
        Dim font_lab As New Font("MS UI Gothic", 8)
        Dim I_data As Integer
        For I_chart = 0 To CHART_Us.Length - 1
            ' Charts beyond the number of setting rows reuse the last row; for example, with 2
            ' rows, charts 2, 3 and 4 all read row 1. An empty settings table gives -1, and the
            ' chart is skipped.
            I_data = Min(I_chart, DTChartSetting.Rows.Count - 1)
            If I_data < 0 Then Continue For
            With CHART_Us(I_chart)
                .SuspendLayout()
                If .ChartAreas.Count > 0 Then
                    With .ChartAreas(0)
                        .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
                        .BorderColor = Color.White
                        ' The old axis title fonts are disposed before being replaced by the
                        ' shared font.
                        If .AxisY.TitleFont IsNot Nothing Then .AxisY.TitleFont.Dispose()
                        If .AxisX.TitleFont IsNot Nothing Then .AxisX.TitleFont.Dispose()

                        .AxisY.TitleFont = font_axis : .AxisX.TitleFont = font_axis

                        .AxisY.MinorGrid.Enabled = False : .AxisX.MinorGrid.Enabled = False
                        .AxisY.MinorGrid.LineColor = Color.LightGray : .AxisX.MinorGrid.LineColor = Color.LightGray

                        ' Fixed starting ranges; -100..100 on Y and 0..300 s on X stay in effect
                        ' until other code changes them.
                        .AxisY.Minimum = -100.0 : .AxisY.Maximum = 100.0
                        .AxisX.Minimum = 0.0 : .AxisX.Maximum = 300.0
                        .AxisY.IsLogarithmic = False : .AxisX.IsLogarithmic = False
                        .AxisX.Title = "時間（s）"
                        .AxisY.LabelAutoFitMaxFontSize = 8 : .AxisY.LabelAutoFitMinFontSize = 8
                        .AxisX.LabelAutoFitMaxFontSize = 8 : .AxisX.LabelAutoFitMinFontSize = 8
                    End With
                End If
                ' Six series are rebuilt each time: 0–2 are lines, and 3–5 are single-point
                ' markers that pair with them by index (line n ↔ marker n+3).
                .Series.Clear()
                For I_s = 0 To 2
                    With .Series.Add(I_s.ToString)
                        .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                        .LegendText = " " : .IsVisibleInLegend = True
                        .BorderWidth = 1
                    End With
                Next

                For I_s = 3 To 5
                    With .Series.Add(I_s.ToString)
                        .ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
                        .MarkerSize = 8 : .MarkerBorderColor = Color.Empty
                        .MarkerBorderWidth = 1
                        .IsVisibleInLegend = False
                        .Font = font_lab
                        .IsValueShownAsLabel = True
                        ' Each marker shows its own X and Y to two decimals, for example "(12.35,
                        ' -0.04)".
                        .Label = "(#VALX{N2}, #VALY{N2})"
                    End With
                Next

                ' Alpha comes from "カラー透過率" and defaults to 255 (opaque); a value outside 0–255
                ' makes CByte throw an OverflowException.
                Dim k As Byte = CByte(GetSafeDTtoInt(DTChartSetting, "カラー透過率", I_data, 255))
                For I_s = 0 To 2
                    ' The colour columns hold Win32 COLORREF integers, which FromWin32 converts; a
                    ' missing value gives 0, which is black.
                    Dim rgb As Color = ColorTranslator.FromWin32(GetSafeDTtoInt(DTChartSetting, "カラー" & (I_s + 1).ToString, I_data, 0))
                    .Series(I_s).Color = Color.FromArgb(CInt(k), rgb)
                    .Series(I_s + 3).MarkerColor = Color.FromArgb(CInt(k), rgb)
                    ' Marker labels ignore the transparency setting and are always drawn fully
                    ' opaque in the series colour.
                    .Series(I_s + 3).LabelForeColor = Color.FromArgb(255, rgb)
                Next
                .ContextMenuStrip = ContextMenuStrip2

                .ResumeLayout()
            End With

        Next

        ' Per-quantity formats and titles are applied after the shared loop, so they override its
        ' generic settings.
        Chart時刻歴Ua.ChartAreas(0).AxisY.LabelStyle.Format = "0.000"
        Chart時刻歴Uv.ChartAreas(0).AxisY.LabelStyle.Format = "0.000"
        Chart時刻歴Ud.ChartAreas(0).AxisY.LabelStyle.Format = "0.000"
        Chart時刻歴γ.ChartAreas(0).AxisY.LabelStyle.Format = "0.00e+0"
        Chart時刻歴τ.ChartAreas(0).AxisY.LabelStyle.Format = "0.0"
        Chart時刻歴Ua.ChartAreas(0).AxisY.Title = "絶対加速度（m/s2）" : 速度グラフY軸タイトルセット()
        Chart時刻歴Ud.ChartAreas(0).AxisY.Title = "相対変位（m）"
        Chart時刻歴γ.ChartAreas(0).AxisY.Title = "ひずみ（ ）"
        Chart時刻歴τ.ChartAreas(0).AxisY.Title = "応力（kN/m2）"

        For I_chart = 0 To CHART_γτ相関s.Length - 1

            ' Each correlation chart takes its colour from column "カラー<I_chart+1>" of the clamped
            ' settings row, so chart 0 uses カラー1, chart 1 uses カラー2, and so on.
            I_data = Min(I_chart, DTChartSetting.Rows.Count - 1)
            With CHART_γτ相関s(I_chart)
                If .ChartAreas.Count > 0 Then
                    With .ChartAreas(0)
                        If .AxisY.TitleFont IsNot Nothing Then .AxisY.TitleFont.Dispose()
                        If .AxisX.TitleFont IsNot Nothing Then .AxisX.TitleFont.Dispose()

                        .AxisY.TitleFont = font_axis : .AxisX.TitleFont = font_axis

                        .AxisY.MinorGrid.Enabled = False : .AxisX.MinorGrid.Enabled = False
                        .AxisY.MinorGrid.LineColor = Color.LightGray : .AxisX.MinorGrid.LineColor = Color.LightGray

                        .AxisY.IsLogarithmic = False : .AxisX.IsLogarithmic = False
                        .AxisX.LabelStyle.Format = "0.00e+0"
                        .AxisY.LabelStyle.Format = "0.0"

                        .AxisX.Title = "ひずみ（ ）"
                        .AxisY.Title = "応力（kN/m2）"
                    End With
                End If

                .Series.Clear()

                With .Series.Add("0")
                    .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                    .IsVisibleInLegend = True
                    .BorderWidth = 1
                    .LegendText = "応力（kN/m2）"
                    Dim k As Byte = CByte(GetSafeDTtoInt(DTChartSetting, "カラー透過率", I_data, 255))
                    Dim rgb As Integer = GetSafeDTtoInt(DTChartSetting, "カラー" & (I_chart + 1).ToString, I_data, 0)
                    .Color = Color.FromArgb(CInt(k), ColorTranslator.FromWin32(rgb))
                End With

                .ContextMenuStrip = ContextMenuStrip2
            End With
        Next
    End Sub

    ''' <summary>
    ''' Resets every maximum-value grid to three empty rows with three read-only, unsortable
    ''' columns. It then applies the unit-specific number format and headers for each quantity.
    ''' </summary>
    Private Sub 初期設定_DGV最大表()
        Dim DGVs As DataGridView() = DGV_Uavds.Concat(DGV_γτs).ToArray
        Dim font_12 As New Font("MS UI Gothic", 8)
        For i = 0 To DGVs.Length - 1
            Dim dgv As DataGridView = DGVs(i)
            If dgv Is Nothing Then Continue For
            If dgv.IsDisposed Then Continue For
            With dgv
                .DataSource = Nothing
                .Rows.Clear()
                ' Three rows are added because the table shows three entries.
                .Rows.Add(3)
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .RowHeadersVisible = False
                .EnableHeadersVisualStyles = False
                .AllowUserToAddRows = False
                .AllowUserToResizeColumns = True
                .AllowUserToResizeRows = False
                .CurrentCell = Nothing
                .Font = font_12

                .ContextMenuStrip = ContextMenuStrip3
                ' Min guards grids with fewer than three columns so that the column indexes stay
                ' valid.
                For K = 0 To Min(2, .ColumnCount - 1)
                    .Columns(K).SortMode = DataGridViewColumnSortMode.NotSortable
                    .Columns(K).ReadOnly = True
                Next
                If .ColumnCount >= 3 Then
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(0).DefaultCellStyle.BackColor = SystemColors.Control
                    ' Column 2 holds the time of the peak, so it always gets three decimals
                    ' whatever the quantity.
                    .Columns(2).DefaultCellStyle.Format = "0.000"

                End If
            End With
        Next

        ' 最大値表の桁数・タイトルを各DGVに対して設定
        Dim DGVTitleInfos As Tuple(Of DataGridView, String, String)() = {
    Tuple.Create(DataGridView時刻歴Ua, "0.000", "Max" & Environment.NewLine & "(m/s2)"),
    Tuple.Create(DataGridView時刻歴Uv, "0.000", "Max" & Environment.NewLine & "(m/s)"),
    Tuple.Create(DataGridView時刻歴Ud, "0.000", "Max" & Environment.NewLine & "(m)"),
    Tuple.Create(DataGridView時刻歴γ, "0.000e+00", "Max" & Environment.NewLine & "( )"),
    Tuple.Create(DataGridView時刻歴τ, "0.000", "Max" & Environment.NewLine & "(kN/m2)")
}
        ' A second pass sets column 1's format and the headers per grid; strain uses exponent
        ' notation because its values are small.
        For Each DGVInfo In DGVTitleInfos
            Dim dgv As DataGridView = DGVInfo.Item1
            If dgv Is Nothing Then Continue For
            If dgv.IsDisposed Then Continue For
            With dgv
                If .ColumnCount >= 3 Then
                    .Columns(1).DefaultCellStyle.Format = DGVInfo.Item2
                    .Columns(1).HeaderText = DGVInfo.Item3
                    .Columns(2).HeaderText = "Time" & Environment.NewLine & "(s)"
                End If
            End With
        Next

    End Sub

    Private Sub 初期設定_OTHER()
        CB_Uavd_表示層1.DropDownStyle = ComboBoxStyle.DropDownList
        CB_Uavd_表示層2.DropDownStyle = ComboBoxStyle.DropDownList
        CB_Uavd_表示層3.DropDownStyle = ComboBoxStyle.DropDownList
        CB_γτ_表示層1.DropDownStyle = ComboBoxStyle.DropDownList
        CB_γτ_表示層2.DropDownStyle = ComboBoxStyle.DropDownList
        CB_γτ_表示層3.DropDownStyle = ComboBoxStyle.DropDownList

        ' The schema is created only on the first call; later calls just empty the rows, so the
        ' columns are never added twice.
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

        TabControl1.SelectedIndex = 0
        ToolStripStatusLabel1.Text = "出力する項目を選択してください。 選択された項目は○と表示されます。"
    End Sub


    ''' <summary>
    ''' クリックしたセルの○の有無を切り替える
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Columns 1 and 2 can be toggled on rows 0..層数-1, but column 3 only on rows 0..層数-2, one
        ' row fewer.
        Dim I_cel As Integer = e.ColumnIndex
        Dim I_row As Integer = e.RowIndex 'クリックのセル情報を取得
        If I_row < 0 OrElse I_cel < 0 Then Exit Sub
        If 1 <= I_cel AndAlso I_cel <= 2 AndAlso I_row <= 層数 - 1 Then

            Dim obj As Object = DataGridView1(I_cel, I_row).Value
            ' Any value other than "○", including Nothing, DBNull or "", becomes "○"; "○" goes
            ' back to DBNull.
            If obj Is Nothing OrElse IsDBNull(obj) OrElse obj.ToString <> "○" Then
                DataGridView1(I_cel, I_row).Value = "○"
            Else
                DataGridView1(I_cel, I_row).Value = System.DBNull.Value
            End If

        End If
        '３つに分けるならば
        If I_cel = 3 AndAlso I_row <= 層数 - 2 Then
            Dim obj As Object = DataGridView1(I_cel, I_row).Value
            If obj Is Nothing OrElse IsDBNull(obj) OrElse obj.ToString <> "○" Then
                DataGridView1(I_cel, I_row).Value = "○"
            Else
                DataGridView1(I_cel, I_row).Value = System.DBNull.Value
            End If

        End If

    End Sub
    ''' <summary>
    ''' メインの実行
    ''' </summary>
    Private Sub 解析実行(fProgress As ProgressForm, DS1 As DS1, top As TOP画面)

        データチェック()
        ケース作成()
        ' Results from a previous run are cleared before the early exit below, so a run with no
        ' cases leaves empty tables.
        If DT結果Ua IsNot Nothing Then DT結果Ua.Rows.Clear()
        If DT結果Uv IsNot Nothing Then DT結果Uv.Rows.Clear()
        If DT結果Ud IsNot Nothing Then DT結果Ud.Rows.Clear()
        If DT結果γ IsNot Nothing Then DT結果γ.Rows.Clear()
        If DT結果τ IsNot Nothing Then DT結果τ.Rows.Clear()
        If DTケース名Uavd IsNot Nothing Then DTケース名Uavd.Rows.Clear()
        If DTケース名γτ IsNot Nothing Then DTケース名γτ.Rows.Clear()
        ' Continues only when ケース作成 found at least one "○"; 層ケース(1) stays Nothing otherwise.
        If 層ケース Is Nothing OrElse 層ケース.Length <= 1 OrElse 層ケース(1) Is Nothing Then Exit Sub

        '層厚、初期Gmax、各種設定値を取得
        Dim 層厚 As Double() = New Double(層数 - 1) {}
        Dim 初期Gmax As Double() = New Double(層数 - 1) {}
        ' Each missing cell falls back to 0.0 through the GetSafe helpers.
        For i = 0 To 層数 - 1 - 1
            層厚(i) = GetSafeDTtoDouble(DS1.DTGrand, "層厚", i, 0.0)
            初期Gmax(i) = GetSafeDTtoDouble(DS1.DT解析結果_ピーク値, "G_γmax時", i, 0.0)
        Next
        Dim 解析方向数 As Integer = GetSafeDTtoInt(DS1.DT詳細設定_基本設定, "解析方向数", 0, 1)
        Dim 速度相対絶対 As String = GetSafeDTtoString(DS1.DT詳細設定_解析出力設定, "速度相対絶対", 0, "絶対")
        ' A missing setting falls back to "絶対" for velocity and "せん断弾性係数" for the stress method.
        Dim せん断応力の算出方法 As String = GetSafeDTtoString(DS1.DT詳細設定_解析出力設定, "せん断応力の算出方法", 0, "せん断弾性係数") 'せん断弾性係数 or 特性型

        If DS1.DTVarious IsNot Nothing Then
            ' DataTable.Copy duplicates schema and rows, so the calculation receives its own table
            ' instead of DS1.DTVarious.
            Dim DT本システム用種々変数 As DataTable = DS1.DTVarious.Copy
            TimeHistoryCalculation(fProgress, DT本システム用種々変数, 層数, 層厚, 初期Gmax, 解析方向数, 速度相対絶対, せん断応力の算出方法,
                top.cE, top.cF, top.cK, top.cG, top.c入力波Ca_EF_基準層, top.c入力波Cd_EF_基準層)
            ' Cancellation is checked after the calculation and raised as an exception, so 最大値抽出
            ' never runs on a cancelled run.
            If fProgress.CancelRequested = True Then Throw New OperationCanceledException

            最大値抽出()
        End If

    End Sub


    ''' <summary>
    ''' Writes one summary row per result column (excluding column 0). Source table i fills summary
    ''' columns 3i, 3i+1 and 3i+2 with the minimum, the maximum and the Time at the larger absolute
    ''' value.
    ''' </summary>
    Private Sub 最大値抽出()
        If DT時刻歴_最大値Uavd Is Nothing OrElse DT時刻歴_最大値γτ Is Nothing Then Exit Sub
        DT時刻歴_最大値Uavd.Rows.Clear() : DT時刻歴_最大値γτ.Rows.Clear()
        ' The summary row count comes from DT結果Ua and DT結果γ; source columns beyond that count are
        ' skipped by the bound checks further down.
        If DT結果Ua IsNot Nothing AndAlso DT結果Ua.Columns.Count > 1 Then
            For i = 1 To DT結果Ua.Columns.Count - 1
                DT時刻歴_最大値Uavd.Rows.Add()
            Next
        End If
        If DT結果γ IsNot Nothing AndAlso DT結果γ.Columns.Count > 1 Then
            For i = 1 To DT結果γ.Columns.Count - 1
                DT時刻歴_最大値γτ.Rows.Add()
            Next
        End If

        For i = 0 To UBound(DT_Uavds)

            Dim dt As DataTable = DT_Uavds(i)
            If dt Is Nothing Then Continue For
            Dim r As DataRow() = dt.AsEnumerable.ToArray
            If r.Length = 0 Then Continue For
            For j = 1 To dt.Columns.Count - 1
                '各列に対して最大値・最小値を取得。
                Dim COLTITLE As String = dt.Columns(j).ColumnName
                ' A column is processed only if its first row is numeric; DBNull or text there
                ' skips the whole column.
                If r(0)(COLTITLE) Is Nothing OrElse Not IsNumeric(r(0)(COLTITLE)) Then Continue For

                Dim minV As Double = Double.MaxValue
                Dim maxV As Double = Double.MinValue
                Dim minR As DataRow = Nothing
                Dim maxR As DataRow = Nothing
                For Each rr In r
                    Dim v As Object = rr(COLTITLE)
                    ' DBNull cells in later rows are skipped; if the column has no usable value,
                    ' minR stays Nothing and the column is skipped.
                    If v Is Nothing OrElse IsDBNull(v) Then Continue For
                    Dim d As Double = CDbl(v)
                    ' Strict comparisons keep the earliest row when several rows share the extreme
                    ' value.
                    If d < minV Then minV = d : minR = rr
                    If d > maxV Then maxV = d : maxR = rr
                Next
                If minR Is Nothing OrElse maxR Is Nothing Then Continue For
                ' The time comes from whichever extreme has the larger magnitude, and a tie goes
                ' to the maximum. Example: min -0.5 and max 0.3 take the Time of the min row.
                Dim TimeAtMaxAbs As Double = GetSafeDRtoDouble(If(Math.Abs(minV) > Math.Abs(maxV), minR, maxR), "Time", 0.0)
                If j - 1 < DT時刻歴_最大値Uavd.Rows.Count Then
                    ' Example: table i=1, column j=2 writes row 1, columns 3, 4 and 5.
                    DT時刻歴_最大値Uavd(j - 1)(3 * i + 0) = minV
                    DT時刻歴_最大値Uavd(j - 1)(3 * i + 1) = maxV
                    DT時刻歴_最大値Uavd(j - 1)(3 * i + 2) = TimeAtMaxAbs
                End If
            Next
        Next

        For i = 0 To UBound(DT_γτs)

            Dim dt As DataTable = DT_γτs(i)
            If dt Is Nothing Then Continue For
            Dim r As DataRow() = dt.AsEnumerable.ToArray
            If r.Length = 0 Then Continue For

            For j = 1 To dt.Columns.Count - 1

                '各列に対して最大値・最小値を取得。
                Dim COLTITLE As String = dt.Columns(j).ColumnName
                If r(0)(COLTITLE) Is Nothing OrElse Not IsNumeric(r(0)(COLTITLE)) Then Continue For

                ' Here every row is converted with CDbl, so each value in the column must be
                ' numeric. OrderBy is stable, so ties again resolve to the earliest row.
                Dim minR As DataRow = r.OrderBy(Function(x) CDbl(x(COLTITLE))).First()
                Dim maxR As DataRow = r.OrderByDescending(Function(x) CDbl(x(COLTITLE))).First()
                Dim minVa As Double = CDbl(minR(COLTITLE))
                Dim maxVa As Double = CDbl(maxR(COLTITLE))
                Dim TimeAtMaxAbs As Double = GetSafeDRtoDouble(If(Math.Abs(minVa) > Math.Abs(maxVa), minR, maxR), "Time", 0.0)

                If j - 1 < DT時刻歴_最大値γτ.Rows.Count Then
                    DT時刻歴_最大値γτ(j - 1)(3 * i + 0) = minVa
                    DT時刻歴_最大値γτ(j - 1)(3 * i + 1) = maxVa
                    DT時刻歴_最大値γτ(j - 1)(3 * i + 2) = TimeAtMaxAbs
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' Returns True as soon as any cell in columns 1..4 holds "○"; Exit For leaves only the row
    ''' loop, but the flag, once set, stays True.
    ''' </summary>
    Private Function ケース有無() As Boolean
        If DataGridView1 Is Nothing OrElse DataGridView1.RowCount = 0 Then Return False
        Dim フラグ As Boolean = False
        For i = 1 To Min(4, DataGridView1.ColumnCount - 1)
            For j = 0 To DataGridView1.RowCount - 1
                If DataGridView1(i, j).Value Is Nothing Then Continue For
                If DataGridView1(i, j).Value.ToString = "○" Then フラグ = True : Exit For
            Next
        Next
        Return フラグ

    End Function

    Private Shared Sub データチェック()

    End Sub


    ''' <summary>
    ''' Scans DataGridView1 column by column (1, 2, 3) and row by row. For each "○" it appends the
    ''' column number to 層ケース(0) and the 1-based row number to 層ケース(1), and stores the running index
    ''' in DTケース.
    ''' </summary>
    Private Sub ケース作成()
        If DataGridView1 Is Nothing OrElse DTケース Is Nothing Then Exit Sub

        ' This leaves both inner arrays Nothing, so a run with no marks makes 解析実行 stop early.
        ReDim 層ケース(1)
        ' DTname(i) is the DTケース column that receives the index for grid column i+1.
        Dim DTname As String() = {"UavdEF", "UavdEE", "γτ"}

        'チェックの入っているケースに該当する層の番号を追加する
        Dim I_goukei As Integer = -1
        ' DTケース gets exactly one row per grid row, so DTケース(j) lines up with grid row j.
        DTケース.Rows.Clear()
        For j = 0 To DataGridView1.RowCount - 1
            DTケース.Rows.Add()
        Next
        For i = 0 To 2
            If i + 1 >= DataGridView1.ColumnCount Then Exit For
            For j = 0 To DataGridView1.RowCount - 1
                If DataGridView1(i + 1, j).Value IsNot Nothing AndAlso DataGridView1(i + 1, j).Value.ToString = "○" Then
                    I_goukei = I_goukei + 1
                    ' The first hit creates one-element arrays; later hits grow both arrays
                    ' together with Preserve, keeping them the same length.
                    If 層ケース(0) Is Nothing Then
                        ReDim 層ケース(0)(0)
                        ReDim 層ケース(1)(0)
                    Else
                        ReDim Preserve 層ケース(0)(I_goukei)
                        ReDim Preserve 層ケース(1)(I_goukei)
                    End If
                    層ケース(0)(I_goukei) = i + 1 '該当層の番号
                    層ケース(1)(I_goukei) = j + 1 '該当する行の番号
                    ' Example: marks at (col1,row0) and (col2,row3) give 層ケース(0)={1,2} and
                    ' 層ケース(1)={1,4}, with DTケース(0)("UavdEF")=0 and DTケース(3)("UavdEE")=1.
                    DTケース(j)(DTname(i)) = I_goukei
                End If
            Next
        Next


    End Sub

    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' KeyData includes modifier keys, so only a plain Delete or Backspace clears cells;
        ' Shift+Delete, for example, does nothing.
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then 選択セル全("")
    End Sub
    ''' <summary>
    ''' 右クリック時の設定
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' Reacts to right clicks only; RowIndex -1 is the column header row, which is accepted.
        If Not (DataGridView1 IsNot Nothing AndAlso e.Button = System.Windows.Forms.MouseButtons.Right AndAlso
            e.RowIndex >= -1 AndAlso e.RowIndex <= DataGridView1.RowCount - 1 AndAlso
                e.ColumnIndex >= 0 AndAlso e.ColumnIndex <= DataGridView1.ColumnCount - 1) Then Exit Sub

        Dim Tnum As New Boolean
        ' Tnum is always True, so each branch tests its bracketed condition directly.
        Tnum = True
        ' A right click on the header of column 1 or later selects that whole column.
        If Tnum = (e.RowIndex = -1 AndAlso Not e.ColumnIndex < 1) Then
            DataGridView1.ClearSelection()
            For i = 0 To DataGridView1.RowCount - 1
                DataGridView1(e.ColumnIndex, i).Selected = True
            Next
        ElseIf Tnum = (e.ColumnIndex = 0 AndAlso Not e.RowIndex < 0) Then
            DataGridView1.ClearSelection()
            For i = 0 To DataGridView1.ColumnCount - 1
                DataGridView1(i, e.RowIndex).Selected = True
            Next
        ElseIf Tnum = (e.ColumnIndex >= 1 AndAlso Not e.RowIndex < 0) AndAlso
            Not DataGridView1(e.ColumnIndex, e.RowIndex).Selected Then
            DataGridView1.ClearSelection()
            DataGridView1(e.ColumnIndex, e.RowIndex).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Cut is a copy followed by clearing the selection, in that order, so the values reach the
    ''' clipboard before they are erased.
    ''' </summary>
    Private Sub TSM_Item_切り取り_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        クリップボードコピー() : 選択セル全("")
    End Sub
    Private Sub TSM_Item_コピー_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        クリップボードコピー()
    End Sub
    Private Sub TSM_Item_貼り付け_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        クリップボード貼り付け()
    End Sub
    Private Sub TSM_Item_削除_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        選択セル全("")
    End Sub

    ''' <summary>
    ''' These set the selection to "○" or ""; CellContentClick treats "" as unmarked, so the next
    ''' click marks it again.
    ''' </summary>
    Private Sub TSM_Item_選択範囲全てをON_Click(sender As Object, e As EventArgs) Handles TSM_Item_選択範囲全てをON.Click
        選択セル全("○")
    End Sub

    Private Sub TSM_Item_選択範囲全てをOFF_Click(sender As Object, e As EventArgs) Handles TSM_Item_選択範囲全てをOFF.Click
        選択セル全("")
    End Sub


End Class
