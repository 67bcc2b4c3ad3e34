' Builds per-layer peak tables for a spectrum output form and manages a grid of circle marks that
' selects cases. 最大値抽出 empties the two peak tables and adds one row per case column. It then has
' 最大値抽出_共通 scan each result table within its chart's current X-axis range. For each table it
' writes the minimum, the maximum and the f at the largest magnitude into a three-column block.
' The _Choice variants redo this only for the layers picked in the combo boxes. 表Max, 表f and 表着色
' then fill and color the per-quantity grids from those tables, while DataGridView1 is edited
' through right-click selection, clipboard and bulk set/clear helpers and read by ケース有無 and ケース作成.
Partial Public Class 出力02スペクトル
    Inherits Form

    ''' <summary>
    ''' Recomputes peaks only for the layers picked in the Uavd combo boxes, writing into rows that
    ''' 最大値抽出 must already have added. A row or column outside DTスペクトル_最大値Uavd is skipped silently,
    ''' and nothing is cleared first, so rows not picked keep their earlier values.
    ''' </summary>
    Private Sub 最大値抽出avd_Choice()
        ' The loops below read the DT_Uavds, CB_Uavds and CHART_Uavds arrays, not these fields;
        ' this check only stops the whole pass when any of the listed fields is unset.
        If DT結果Ua Is Nothing OrElse
           DT結果Uv Is Nothing OrElse
           DT結果Ud Is Nothing OrElse
           ChartスペクトルUa Is Nothing OrElse
           ChartスペクトルUv Is Nothing OrElse
           ChartスペクトルUd Is Nothing OrElse
           CB_Uavd_表示層1 Is Nothing OrElse
           CB_Uavd_表示層2 Is Nothing OrElse
           CB_Uavd_表示層3 Is Nothing OrElse
           DTスペクトル_最大値Uavd Is Nothing Then Exit Sub

        Dim n As Integer

        ' Table index n selects both the chart CHART_Uavds(n) that supplies the X range and the
        ' output column block that starts at 3*n.
        For n = 0 To UBound(DT_Uavds, 1)
            Dim DT_One As DataTable = DT_Uavds(n)
            If DT_One Is Nothing OrElse DT_One.Rows.Count = 0 Then Continue For
            For ii = 0 To UBound(CB_Uavds, 1)
                If CB_Uavds(ii) Is Nothing Then Continue For           ' ★ ii で判定
                ' SI is SelectedIndex+1, so no selection (-1) and the first item (0) both give SI
                ' <= 1 and are skipped. For example, SelectedIndex 3 gives SI 4, source column
                ' "ケース3" and destination row 2.
                Dim SI As Integer = CB_Uavds(ii).SelectedIndex + 1
                If SI <= 1 Then Continue For

                Dim colName As String = "ケース" & CB_Uavds(ii).SelectedIndex.ToString()
                If DT_One.Columns.Contains(colName) AndAlso DT_One.Columns.Contains("f") Then
                    ' The first row alone decides whether the column is used: a DBNull or
                    ' non-numeric first cell skips it even if later rows hold numbers.
                    If IsDBNull(DT_One.Rows(0)(colName)) OrElse Not IsNumeric(DT_One.Rows(0)(colName)) Then Continue For
                    If CHART_Uavds(n) Is Nothing Then Continue For
                    If CHART_Uavds(n).ChartAreas.Count = 0 Then Continue For
                    ' The limits come from the chart's current X axis, so zooming or rescaling
                    ' that chart changes which rows are counted.
                    Dim xMin As Double = CHART_Uavds(n).ChartAreas(0).AxisX.Minimum
                    Dim xMax As Double = CHART_Uavds(n).ChartAreas(0).AxisX.Maximum
                    ' The extremes are seeded so the first valid sample replaces both; anyValid
                    ' keeps these seeds from ever being written out.
                    Dim yMin As Double = Double.MaxValue
                    Dim yMax As Double = Double.MinValue
                    Dim yAbsMax As Double = 0
                    Dim fAtAbsMax As Double = 0
                    Dim anyValid As Boolean = False
                    For Each row As DataRow In DT_One.Rows
                        Dim fv As Double = GetSafeDRtoDouble(row, "f", Double.NaN)
                        If Double.IsNaN(fv) OrElse Double.IsInfinity(fv) Then Continue For
                        ' The range is inclusive at both ends; rows outside it are ignored for
                        ' min, max and the location of the peak.
                        If fv < xMin OrElse fv > xMax Then Continue For
                        Dim yv As Double = GetSafeDRtoDouble(row, colName, Double.NaN)
                        If Double.IsNaN(yv) OrElse Double.IsInfinity(yv) Then Continue For
                        If yv < yMin Then yMin = yv
                        If yv > yMax Then yMax = yv
                        Dim absyv As Double = Math.Abs(yv)
                        ' The strict comparison keeps the first f on ties. If every valid y is 0,
                        ' fAtAbsMax stays 0.
                        If absyv > yAbsMax Then
                            yAbsMax = absyv
                            fAtAbsMax = fv
                        End If
                        anyValid = True
                    Next row
                    If Not anyValid Then Continue For
                    ' The destination row follows the combo-box position, not the table row: SI 2
                    ' (SelectedIndex 1) writes row 0.
                    Dim destR As Integer = SI - 2
                    If destR >= 0 AndAlso destR < DTスペクトル_最大値Uavd.Rows.Count Then
                        ' Table n owns columns 3n, 3n+1 and 3n+2; for example, n = 1 writes
                        ' columns 3, 4 and 5 (min, max, f at peak).
                        Dim col_min As Integer = 3 * n + 0
                        Dim col_max As Integer = 3 * n + 1
                        Dim col_abs As Integer = 3 * n + 2
                        If col_abs < DTスペクトル_最大値Uavd.Columns.Count Then
                            DTスペクトル_最大値Uavd.Rows(destR)(col_min) = yMin
                            DTスペクトル_最大値Uavd.Rows(destR)(col_max) = yMax
                            DTスペクトル_最大値Uavd.Rows(destR)(col_abs) = fAtAbsMax
                        End If
                    End If
                End If
            Next ii
        Next n
    End Sub

    ''' <summary>
    ''' Same selective recomputation as for Uavd, applied to the γτ tables. The source column index
    ''' is shifted past the Uavd cases, and the destination row still comes from the γτ combo-box
    ''' position.
    ''' </summary>
    Private Sub 最大値抽出γτ_Choice()
        If DT結果γ Is Nothing OrElse
           DT結果τ Is Nothing OrElse
           Chartスペクトルγ Is Nothing OrElse
           Chartスペクトルτ Is Nothing OrElse
           CB_γτ_表示層1 Is Nothing OrElse
           CB_γτ_表示層2 Is Nothing OrElse
           CB_γτ_表示層3 Is Nothing OrElse
           DTスペクトル_最大値γτ Is Nothing Then Exit Sub

        ' The offset is the item count of the first Uavd layer combo box, or 0 when that box is
        ' unset.
        Dim offset_γτ As Integer = If(CB_Uavd_表示層1 IsNot Nothing, CB_Uavd_表示層1.Items.Count, 0)    ' γτ は Uavd の後ろにKey重複で連結されている
        Dim n As Integer
        For n = 0 To UBound(DT_γτs, 1)
            Dim DT_One As DataTable = DT_γτs(n)
            If DT_One Is Nothing OrElse DT_One.Rows.Count = 0 Then Continue For
            For ii = 0 To UBound(CB_γτs, 1)                            ' ★ CB_γτs の方で判定
                If CB_γτs(ii) Is Nothing Then Continue For
                Dim SI As Integer = CB_γτs(ii).SelectedIndex + 1
                If SI <= 1 Then Continue For

                ' With offset 5 and SelectedIndex 2, this reads "ケース6", while destination row SI-2
                ' stays 1, so source column and output row use different numbering.
                Dim colName As String = "ケース" & (CB_γτs(ii).SelectedIndex + offset_γτ - 1).ToString()
                If DT_One.Columns.Contains(colName) AndAlso DT_One.Columns.Contains("f") Then
                    If IsDBNull(DT_One.Rows(0)(colName)) OrElse Not IsNumeric(DT_One.Rows(0)(colName)) Then Continue For
                    If CHART_γτs(n) Is Nothing Then Continue For
                    If CHART_γτs(n).ChartAreas.Count = 0 Then Continue For
                    Dim xMin As Double = CHART_γτs(n).ChartAreas(0).AxisX.Minimum
                    Dim xMax As Double = CHART_γτs(n).ChartAreas(0).AxisX.Maximum
                    Dim yMin As Double = Double.MaxValue
                    Dim yMax As Double = Double.MinValue
                    Dim yAbsMax As Double = 0
                    Dim fAtAbsMax As Double = 0
                    Dim anyValid As Boolean = False
                    For Each row As DataRow In DT_One.Rows
                        Dim fv As Double = GetSafeDRtoDouble(row, "f", Double.NaN)
                        If Double.IsNaN(fv) OrElse Double.IsInfinity(fv) Then Continue For
                        If fv < xMin OrElse fv > xMax Then Continue For
                        Dim yv As Double = GetSafeDRtoDouble(row, colName, Double.NaN)
                        If Double.IsNaN(yv) OrElse Double.IsInfinity(yv) Then Continue For
                        If yv < yMin Then yMin = yv
                        If yv > yMax Then yMax = yv
                        Dim absyv As Double = Math.Abs(yv)
                        If absyv > yAbsMax Then
                            yAbsMax = absyv
                            fAtAbsMax = fv
                        End If
                        anyValid = True
                    Next row
                    If Not anyValid Then Continue For
                    Dim destR As Integer = SI - 2
                    If destR >= 0 AndAlso destR < DTスペクトル_最大値γτ.Rows.Count Then
                        Dim col_min As Integer = 3 * n + 0
                        Dim col_max As Integer = 3 * n + 1
                        Dim col_abs As Integer = 3 * n + 2
                        If col_abs < DTスペクトル_最大値γτ.Columns.Count Then
                            DTスペクトル_最大値γτ.Rows(destR)(col_min) = yMin
                            DTスペクトル_最大値γτ.Rows(destR)(col_max) = yMax
                            DTスペクトル_最大値γτ.Rows(destR)(col_abs) = fAtAbsMax
                        End If
                    End If
                End If
            Next ii
        Next n
    End Sub

    ''' <summary>
    ''' Full rebuild of both peak tables. Rows are added empty, one per column of DT結果Ua (or DT結果γ)
    ''' from index 2 onward; for example, 6 columns give 4 rows. Then every table in DT_Uavds and
    ''' DT_γτs is scanned, and cells nothing writes stay DBNull.
    ''' </summary>
    Private Sub 最大値抽出()
        ' Clearing first ensures no value from an earlier pass survives in a row that this pass
        ' does not rewrite.
        If DTスペクトル_最大値Uavd IsNot Nothing Then DTスペクトル_最大値Uavd.Rows.Clear()
        If DTスペクトル_最大値γτ IsNot Nothing Then DTスペクトル_最大値γτ.Rows.Clear()
        If DT結果Ua IsNot Nothing AndAlso DTスペクトル_最大値Uavd IsNot Nothing Then
            For ii = 2 To DT結果Ua.Columns.Count - 1
                DTスペクトル_最大値Uavd.Rows.Add()
            Next
        End If
        If DT結果γ IsNot Nothing AndAlso DTスペクトル_最大値γτ IsNot Nothing Then
            For ii = 2 To DT結果γ.Columns.Count - 1
                DTスペクトル_最大値γτ.Rows.Add()
            Next
        End If
        ' Loop index ii picks the chart paired with the table and the output column block
        ' 3*ii..3*ii+2.
        For ii = 0 To UBound(DT_Uavds, 1)
            最大値抽出_共通(DT_Uavds(ii), CHART_Uavds(ii), DTスペクトル_最大値Uavd, ii)
        Next
        For ii = 0 To UBound(DT_γτs, 1)
            最大値抽出_共通(DT_γτs(ii), CHART_γτs(ii), DTスペクトル_最大値γτ, ii)
        Next
    End Sub

    ''' <summary>
    ''' For every case column from index 2 onward, this scans the rows whose f lies within the
    ''' chart's X-axis range. It writes min, max and the f at the largest |y| into row iCol-2,
    ''' columns 3*DTi..3*DTi+2. It returns without writing when the table is empty, has no "f"
    ''' column, or the chart has no area.
    ''' </summary>
    Private Shared Sub 最大値抽出_共通(ByVal DT As DataTable, ByVal CHARTx As DataVisualization.Charting.Chart, ByVal DT出力 As DataTable, ByVal DTi As Integer)
        If DT Is Nothing OrElse DT.Rows.Count = 0 OrElse
           CHARTx Is Nothing OrElse
           CHARTx.ChartAreas.Count = 0 OrElse
           DT出力 Is Nothing OrElse
           Not DT.Columns.Contains("f") Then Exit Sub

        Dim ca As DataVisualization.Charting.ChartArea = CHARTx.ChartAreas(0)
        Dim xMin As Double = ca.AxisX.Minimum
        Dim xMax As Double = ca.AxisX.Maximum

        For iCol As Integer = 2 To DT.Columns.Count - 1      ' ケース列は 2 始まり
            Dim colName As String = DT.Columns(iCol).ColumnName
            ' 既存の「すべてNG」除外: 先頭行が DBNull/非数なら除外扱い
            If IsDBNull(DT.Rows(0)(colName)) OrElse Not IsNumeric(DT.Rows(0)(colName)) Then Continue For

            Dim yMin As Double = Double.MaxValue
            Dim yMax As Double = Double.MinValue
            Dim yAbsMax As Double = 0
            Dim fAtAbsMax As Double = 0
            Dim anyValid As Boolean = False
            ' The flag becomes True only when some |y| exceeds 0, because yAbsMax starts at 0 and
            ' the test is strict.
            Dim hasNonZeroAbsMax As Boolean = False   ' fAtAbsMaxが非ゼロで更新されたかを記録

            For Each row As DataRow In DT.Rows
                Dim fv As Double = GetSafeDRtoDouble(row, "f", Double.NaN)
                If Double.IsNaN(fv) OrElse Double.IsInfinity(fv) Then Continue For
                If fv < xMin OrElse fv > xMax Then Continue For ' range外はスキップ

                Dim yv As Double = GetSafeDRtoDouble(row, colName, Double.NaN)
                If Double.IsNaN(yv) OrElse Double.IsInfinity(yv) Then Continue For

                If yv < yMin Then yMin = yv
                If yv > yMax Then yMax = yv
                Dim absyv As Double = Math.Abs(yv)
                If absyv > yAbsMax Then
                    yAbsMax = absyv
                    fAtAbsMax = fv
                    hasNonZeroAbsMax = True
                End If
                anyValid = True
            Next row

            If Not anyValid Then Continue For

            ' Case column 2 maps to row 0. Rows were sized from DT結果Ua or DT結果γ, so case columns
            ' beyond that count fail the bound check and are dropped.
            Dim destR As Integer = iCol - 2
            If destR >= 0 AndAlso destR < DT出力.Rows.Count Then
                Dim col_min As Integer = 3 * DTi + 0
                Dim col_max As Integer = 3 * DTi + 1
                Dim col_abs As Integer = 3 * DTi + 2
                If col_abs < DT出力.Columns.Count Then
                    DT出力.Rows(destR)(col_min) = yMin
                    DT出力.Rows(destR)(col_max) = yMax
                    ' 非ゼロ更新が無い場合はゼロ表示を .0 に
                    DT出力.Rows(destR)(col_abs) = If(hasNonZeroAbsMax, fAtAbsMax, 0.0)
                End If
            End If
        Next iCol
    End Sub

    ''' <summary>
    ''' Returns True as soon as any cell in grid columns 1 through 4 (capped at the last column)
    ''' holds the circle mark. Column 0 is never scanned, and an empty or missing grid returns
    ''' False.
    ''' </summary>
    Private Function ケース有無() As Boolean
        If DataGridView1 Is Nothing OrElse DataGridView1.RowCount = 0 Then Return False

        ' 列 1 ～ 4 （ケース列） を走査
        For iCol As Integer = 1 To Math.Min(4, DataGridView1.ColumnCount - 1)
            For rowIdx As Integer = 0 To DataGridView1.RowCount - 1
                Dim val = DataGridView1(iCol, rowIdx).Value
                If val IsNot Nothing AndAlso val.ToString() = "○" Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function
    Private Shared Sub データチェック()
        Return
    End Sub

    ''' <summary>
    ''' Numbers every marked cell in grid columns 1 to 3, column by column and then row by row. Each
    ''' cell's 1-based column and row are stored in 層ケース(0) and 層ケース(1) at its running index, and
    ''' that index is written into DTケース. For example, marks at grid (1, row 0) and (2, row 0) get
    ''' indices 0 and 1, so DTケース row 0 gets UavdEF = 0 and UavdEE = 1.
    ''' </summary>
    Private Sub ケース作成()
        ' グローバル配列を初期化
        ReDim 層ケース(1)
        Dim Uavdγτ名() As String = {"UavdEF", "UavdEE", "γτ"}

        ' Starting at -1 makes the first marked cell index 0; if no cell is marked, 層ケース keeps two
        ' unset entries.
        Dim ケース数 As Integer = -1
        If DTケース IsNot Nothing Then DTケース.Rows.Clear()

        If DataGridView1 Is Nothing OrElse DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        ' iCol 0 to 2 maps to grid columns 1 to 3 and to the DTケース column names in Uavdγτ名; a grid
        ' with fewer columns ends the scan early.
        For iCol As Integer = 0 To 2
            If (iCol + 1) >= DataGridView1.ColumnCount Then Exit For
            For jRow As Integer = 0 To DataGridView1.RowCount - 1
                ' DTケース rows are added only during the first column pass, one per grid row, so the
                ' later passes can write into row jRow.
                If DTケース IsNot Nothing AndAlso iCol = 0 Then DTケース.Rows.Add()
                Dim CellValue = DataGridView1(iCol + 1, jRow).Value
                If CellValue IsNot Nothing AndAlso CellValue.ToString() = "○" Then
                    ケース数 += 1
                    ' Both inner arrays grow together so that the same index always holds one
                    ' column/row pair.
                    ReDim Preserve 層ケース(0)(ケース数)
                    ReDim Preserve 層ケース(1)(ケース数)
                    層ケース(0)(ケース数) = iCol + 1    ' 列
                    層ケース(1)(ケース数) = jRow + 1    ' 行
                    If DTケース IsNot Nothing AndAlso jRow < DTケース.Rows.Count Then
                        DTケース.Rows(jRow)(Uavdγτ名(iCol)) = ケース数
                    End If
                End If
            Next jRow
        Next iCol
    End Sub
    ''' <summary>
    ''' A right-click on a column header (column 1 or later) selects that whole column, and one on
    ''' column 0 of a data row selects that whole row. On any other data cell, the selection changes
    ''' only if that cell is not already selected, so a right-click inside a multi-cell selection
    ''' keeps it. A right-click on column 0's header matches no case and changes nothing.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If DataGridView1 Is Nothing Then Exit Sub

        ' 右クリックのみ対象
        If e.Button <> MouseButtons.Right Then Exit Sub
        ' Row -1 passes this check on purpose, because it stands for the column header row handled
        ' below.
        If e.RowIndex < -1 OrElse e.RowIndex >= DataGridView1.RowCount Then Exit Sub
        If e.ColumnIndex < 0 OrElse e.ColumnIndex >= DataGridView1.ColumnCount Then Exit Sub

        Select Case True

            ' ------------------- 列ヘッダー右クリック
            Case e.RowIndex = -1 AndAlso e.ColumnIndex >= 1
                DataGridView1.ClearSelection()
                For i As Integer = 0 To DataGridView1.RowCount - 1
                    DataGridView1(e.ColumnIndex, i).Selected = True
                Next
                Exit Sub

            ' ------------------- 行ヘッダー右クリック
            Case e.ColumnIndex = 0 AndAlso e.RowIndex >= 0
                DataGridView1.ClearSelection()
                For i As Integer = 0 To DataGridView1.ColumnCount - 1
                    DataGridView1(i, e.RowIndex).Selected = True
                Next
                Exit Sub

            ' ------------------- 通常セル（1列目以降）
            Case e.ColumnIndex >= 1 AndAlso e.RowIndex >= 0
                If Not DataGridView1(e.ColumnIndex, e.RowIndex).Selected Then
                    DataGridView1.ClearSelection()
                    DataGridView1(e.ColumnIndex, e.RowIndex).Selected = True
                End If
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' KeyData must equal the key exactly, so Delete or Backspace pressed with Shift or Ctrl does
    ''' not clear cells.
    ''' </summary>
    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then
            選択セル全("")
        End If
    End Sub
    ''' <summary>
    ''' Copy runs before clearing; reversed, the clipboard would receive the emptied values.
    ''' </summary>
    Private Sub TSM_Item_切り取り_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        クリップボードコピー()
        選択セル全("")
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
    Private Sub TSM_Item_選択範囲全てをON_Click(sender As Object, e As EventArgs) Handles TSM_Item_選択範囲全てをON.Click
        選択セル全("○")
    End Sub
    Private Sub TSM_Item_選択範囲全てをOFF_Click(sender As Object, e As EventArgs) Handles TSM_Item_選択範囲全てをOFF.Click
        選択セル全("")
    End Sub
    ''' <summary>
    ''' Copying of the peak grid is handed to Mod_ツール制御, which gets the clicked menu item and this
    ''' form.
    ''' </summary>
    Private Sub TSM_DGV最大値表_コピー_Click(sender As Object, e As EventArgs) Handles TSM_DGV最大値表_コピー.Click
        Mod_ツール制御.ExecuteDataGridViewCopy(sender, Me)
    End Sub
    ''' <summary>
    ''' Writes the selected cells as tab-separated text, with rows separated by a carriage return
    ''' only. Cells are ordered by row and then by column. Example: selecting (row 0, col 1) and
    ''' (row 1, col 2) gives r0 = 0, r1 = 1, c0 = 1 and two columns per line, producing
    ''' "a&lt;Tab&gt;" then "&lt;Tab&gt;b".
    ''' </summary>
    Private Sub クリップボードコピー()
        If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Using DT As New DataTable()
            Dim SelectedCell As DataGridViewSelectedCellCollection = DataGridView1.SelectedCells
            DT.Columns.Add("col", GetType(Integer))
            DT.Columns.Add("row", GetType(Integer))
            DT.Columns.Add("val", GetType(Object))

            For jj = 0 To SelectedCell.Count - 1
                Dim DR As DataRow = DT.NewRow
                DR("col") = SelectedCell(jj).ColumnIndex
                DR("row") = SelectedCell(jj).RowIndex
                DR("val") = SelectedCell(jj).Value
                DT.Rows.Add(DR)
            Next
            ' Selection order in a DataGridView depends on how the cells were picked, so sorting
            ' is what lets the walk below move forward through one index.
            Dim SortedRow() As DataRow = DT.Select(Nothing, "row ASC , col ASC")
            If SortedRow.Length = 0 Then Exit Sub

            Dim sb As New System.Text.StringBuilder()
            Dim r0 As Integer = CType(SortedRow(0)("row"), Integer)
            Dim r1 As Integer = CType(SortedRow(SelectedCell.Count - 1)("row"), Integer)
            Dim rowCount As Integer = r1 - r0 + 1
            If rowCount <= 0 Then Exit Sub
            ' The text spans the selection's bounding rectangle; an unselected cell in it is left empty.
            Dim c0 As Integer = CInt(DT.Compute("MIN(col)", ""))
            Dim colsPerRow As Integer = CInt(DT.Compute("MAX(col)", "")) - c0 + 1

            Dim idx As Integer = 0
            For rr As Integer = r0 To r1
                For cc As Integer = 1 To colsPerRow
                    ' idx advances only when the next sorted cell matches the current position, so
                    ' each selected cell is emitted once, in grid order.
                    If idx < SortedRow.Length AndAlso CInt(SortedRow(idx)("row")) = rr AndAlso CInt(SortedRow(idx)("col")) = c0 + cc - 1 Then
                        Dim v As String = If(SortedRow(idx)("val") IsNot Nothing, SortedRow(idx)("val").ToString, "")
                        sb.Append(v)
                        idx += 1
                    End If
                    If cc < colsPerRow Then sb.Append(vbTab)
                Next
                If rr < r1 Then sb.Append(vbCr)
            Next

            ' Uses the WPF clipboard type. A single selected cell with an empty value yields no
            ' text, and the clipboard is left unchanged.
            If sb.Length > 0 Then System.Windows.Clipboard.SetText(sb.ToString())
        End Using
    End Sub
    ''' <summary>
    ''' Pastes clipboard text starting at the top-left corner of the selection. That corner combines
    ''' the smallest selected column and the smallest selected row, which may come from different
    ''' cells.
    ''' </summary>
    Private Sub クリップボード貼り付け()
        If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        If Not System.Windows.Clipboard.ContainsText() Then Exit Sub
        ' Trailing CR/LF characters are trimmed so a final newline does not add an empty line that
        ' would clear one more row.
        Dim stmp As String = System.Windows.Clipboard.GetText().TrimEnd(vbCrLf.ToCharArray)
        If String.IsNullOrEmpty(stmp) Then Exit Sub
        Dim linetmp() As String = stmp.Split({Environment.NewLine, vbCr, vbLf}, StringSplitOptions.None)
        If linetmp.Length = 0 Then Exit Sub

        Dim iCol As Integer = DataGridView1.SelectedCells(0).ColumnIndex
        Dim jRow As Integer = DataGridView1.SelectedCells(0).RowIndex
        For ii As Integer = 1 To DataGridView1.SelectedCells.Count - 1
            iCol = Math.Min(iCol, DataGridView1.SelectedCells(ii).ColumnIndex)
            jRow = Math.Min(jRow, DataGridView1.SelectedCells(ii).RowIndex)
        Next

        ' Pasted fields map onto consecutive visible columns, so hidden columns are skipped rather
        ' than overwritten.
        Dim visibleCols As New List(Of Integer)
        For ii As Integer = 0 To DataGridView1.ColumnCount - 1
            If DataGridView1.Columns(ii).Visible Then visibleCols.Add(ii)
        Next

        Dim startVisibleIdx As Integer = visibleCols.IndexOf(iCol)
        ' If the anchor column is hidden, it has no visible position, so nothing is pasted.
        If startVisibleIdx = -1 Then Return

        For ir As Integer = 0 To linetmp.Length - 1
            Dim targetRow As Integer = jRow + ir
            ' Pasting stops at the end of the grid or at the new-row placeholder; extra clipboard
            ' lines are dropped.
            If targetRow >= DataGridView1.RowCount OrElse DataGridView1.Rows(targetRow).IsNewRow Then Exit For
            Dim tmp2() As String = linetmp(ir).Split(Chr(Keys.Tab))

            For ic As Integer = 0 To tmp2.Length - 1
                Dim targetVisibleIdx As Integer = startVisibleIdx + ic
                If targetVisibleIdx >= visibleCols.Count Then Exit For
                Dim targetCol As Integer = visibleCols(targetVisibleIdx)

                Dim cell As DataGridViewCell = DataGridView1(targetCol, targetRow)

                ' Only editable, visible cells from column 1 onward change. A field equal to the
                ' circle mark after trimming sets the mark, and any other text sets DBNull, so a
                ' paste leaves each cell either marked or empty.
                If Not cell.ReadOnly AndAlso cell.Visible AndAlso targetCol >= 1 Then
                    If tmp2(ic).Trim() = "○" Then
                        cell.Value = "○"
                    Else
                        cell.Value = DBNull.Value
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Writes A into every selected cell that is not read-only; "" clears cells and the circle mark
    ''' sets them.
    ''' </summary>
    Private Sub 選択セル全(ByVal A As String)
        If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Dim SelectedCell As DataGridViewSelectedCellCollection = DataGridView1.SelectedCells
        For ii = 0 To SelectedCell.Count - 1
            If Not SelectedCell(ii).ReadOnly Then
                SelectedCell(ii).Value = A
            End If
        Next ii
    End Sub
    ''' <summary>
    ''' Redraws the three Uavd charts with the shared case names, layer combo boxes and axis
    ''' settings, then draws markers for the "Uavd" group.
    ''' </summary>
    Private Sub グラフ作図Uavd()
        グラフ作図共通(ChartスペクトルUa, DT結果Ua, DTケース名Uavd, CB_Uavds, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        グラフ作図共通(ChartスペクトルUv, DT結果Uv, DTケース名Uavd, CB_Uavds, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        グラフ作図共通(ChartスペクトルUd, DT結果Ud, DTケース名Uavd, CB_Uavds, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        グラフマーカー描画("Uavd")
    End Sub
    ''' <summary>
    ''' Redraws the γ and τ charts with the same axis settings, then draws markers for the "γτ"
    ''' group.
    ''' </summary>
    Private Sub グラフ作図γτ()
        グラフ作図共通(Chartスペクトルγ, DT結果γ, DTケース名γτ, CB_γτs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        グラフ作図共通(Chartスペクトルτ, DT結果τ, DTケース名γτ, CB_γτs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        グラフマーカー描画("γτ")
    End Sub
    ''' <summary>
    ''' Rebuilds each grid with one row per case, up to the smaller of the two tables' row counts.
    ''' Column 0 holds "層" plus the layer value plus an optional suffix, and column 1 holds the
    ''' DT最大値 value named by MAX列名(ii), with DBNull shown as an empty cell. Example: layer "3" with
    ''' EForE "EF" gives "層3:E+F".
    ''' </summary>
    Private Shared Sub 表Max(ByVal DGVs() As DataGridView, ByVal DT最大値 As DataTable, ByVal DTケース名 As DataTable, ByVal MAX列名() As String)
        If DGVs Is Nothing Then Exit Sub
        For Each D As DataGridView In DGVs
            ' Grids are emptied before the input check, so they are left empty when the inputs are
            ' missing.
            D?.Rows.Clear()
        Next
        If DTケース名 Is Nothing OrElse DTケース名.Rows.Count = 0 OrElse DT最大値 Is Nothing OrElse DT最大値.Rows.Count = 0 OrElse MAX列名 Is Nothing Then Exit Sub

        Dim hasEForEFlag As Boolean = DTケース名.Columns.Contains("EForE")
        Dim hasSoukeiColumn As Boolean = DTケース名.Columns.Contains("層")

        For ii As Integer = 0 To Math.Min(DGVs.Length - 1, MAX列名.Length - 1)
            Dim thisDGV As DataGridView = DGVs(ii)
            If thisDGV Is Nothing Then Continue For
            Dim 列 As String = MAX列名(ii)
            Dim hasTargetCol As Boolean = DT最大値.Columns.Contains(列)

            For jj As Integer = 0 To Math.Min(DTケース名.Rows.Count, DT最大値.Rows.Count) - 1
                Dim DRケース名 As DataRow = DTケース名.Rows(jj)
                Dim sEorEF_suffix As String = ""

                ' The suffix is added only when the first name is "Ua_Max"; EForE values other
                ' than "EF" and "E" add no suffix.
                If hasEForEFlag AndAlso MAX列名(0) = "Ua_Max" Then
                    Select Case If(Not IsDBNull(DRケース名("EForE")), DRケース名("EForE").ToString(), "")
                        Case "EF"
                            sEorEF_suffix = ":E+F"
                        Case "E"
                            sEorEF_suffix = ":E"
                    End Select
                End If

                Dim currentSoukei As String = ""
                If hasSoukeiColumn AndAlso Not IsDBNull(DRケース名("層")) Then currentSoukei = DRケース名("層").ToString()

                Dim newRowIndex As Integer = thisDGV.Rows.Add()
                thisDGV(0, newRowIndex).Value = "層" & currentSoukei & sEorEF_suffix

                If hasTargetCol Then
                    Dim DBmax As Object = DT最大値.Rows(jj)(列)
                    thisDGV(1, newRowIndex).Value = If(IsDBNull(DBmax), Nothing, DBmax)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Fills column 2 of each grid with the f value read from the DT最大値 column named by MAX_f列名, or
    ''' with 逆数 of it when X軸TorF表示 is not "f". Rows are indexed jj for jj, so 表Max must already
    ''' have added them.
    ''' </summary>
    Private Sub 表f(ByVal DGVs() As DataGridView,
                    ByVal DT最大値 As DataTable,
                    ByVal DTケース名 As DataTable,
                    ByVal MAX_f列名() As String)

        If DGVs Is Nothing OrElse DT最大値 Is Nothing OrElse DTケース名 Is Nothing OrElse DTケース名.Rows.Count < 1 Then Exit Sub

        ' ---- 列の値入れ ----
        Dim tf As String
        For ii As Integer = 0 To Math.Min(UBound(DGVs), MAX_f列名.Length - 1)
            If DGVs(ii) Is Nothing Then Continue For

            Dim row_Index As Integer = -1
            For jj As Integer = 0 To DTケース名.Rows.Count - 1
                If DT最大値.Rows.Count - 1 < jj Then Exit For
                row_Index += 1
                ' A missing or unreadable f becomes 0.0, and the zero branch below then keeps 逆数
                ' from being called with 0.
                Dim fRow As Double = GetSafeDRtoDouble(DT最大値.Rows(jj), MAX_f列名(ii), 0.0)
                If X軸TorF表示 = "f" Then
                    DGVs(ii)(2, row_Index).Value = fRow

                Else
                    If fRow <> 0 Then
                        DGVs(ii)(2, row_Index).Value = 逆数(fRow)
                    Else
                        DGVs(ii)(2, row_Index).Value = 0.0
                    End If
                End If
            Next jj

            ' Clearing CurrentCell removes the current-cell highlight that adding rows leaves on
            ' the grid.
            DGVs(ii).CurrentCell = Nothing
        Next ii

        ' ==== ヘッダーテキスト設定 ====
        tf = If(X軸TorF表示 = "f",
            "f" & Environment.NewLine & "(Hz)",
            "T" & Environment.NewLine & "(s)")
        ' The header is set on all five spectrum grids, not only on those passed in DGVs.
        Dim all_dgvs() As DataGridView =
        {DataGridViewスペクトルUa, DataGridViewスペクトルUv, DataGridViewスペクトルUd,
         DataGridViewスペクトルγ, DataGridViewスペクトルτ}

        For Each d As DataGridView In all_dgvs
            If d IsNot Nothing AndAlso d.Columns.Count >= 3 Then
                d.Columns(2).HeaderText = tf
            End If
        Next
    End Sub
    ''' <summary>
    ''' Resets the text color of columns 1 and 2 in every row. It then colors the row picked by each
    ''' layer combo box with the color of the matching series in the first chart. Example: layer 1
    ''' with SelectedIndex 3 colors row 2 with Series(1).Color.
    ''' </summary>
    Private Shared Sub 表着色(ByVal DGVs() As DataGridView,
                              ByVal CBs() As ComboBox,
                              ByVal CHARTs() As DataVisualization.Charting.Chart)

        If DGVs Is Nothing OrElse CBs Is Nothing OrElse CHARTs Is Nothing OrElse
           CHARTs.Length = 0 OrElse CHARTs(0) Is Nothing Then
            Return
        End If

        ' スタイルリセット
        For k As Integer = 0 To UBound(DGVs)
            If DGVs(k) Is Nothing Then Continue For
            For row As Integer = 0 To DGVs(k).Rows.Count - 1
                DGVs(k)(1, row).Style.ForeColor = Nothing
                DGVs(k)(2, row).Style.ForeColor = Nothing
            Next
        Next

        ' 後ろの level から順に上書き色付け
        For level As Integer = UBound(CBs) To 0 Step -1
            If CBs(level) Is Nothing Then Continue For
            Dim ind As Integer = CBs(level).SelectedIndex
            If ind < 1 OrElse CHARTs(0).Series.Count <= level Then Continue For
            Dim col As Color = CHARTs(0).Series(level).Color

            ' iRow walks the grids, not the rows; the same targetRow is colored in each grid that
            ' is long enough.
            For iRow As Integer = 0 To DGVs.Length - 1
                If DGVs(iRow) Is Nothing Then Continue For
                Dim targetRow As Integer = ind - 1
                If DGVs(iRow).Rows.Count - 1 < targetRow OrElse targetRow < 0 Then Continue For
                DGVs(iRow)(1, targetRow).Style.ForeColor = col
                DGVs(iRow)(2, targetRow).Style.ForeColor = col
            Next
        Next
    End Sub
    ''' <summary>
    ''' Chains smoothing, selective peak extraction, grid coloring, chart redraw and axis-range
    ''' reset for any of the three Uavd layer boxes.
    ''' </summary>
    Private Sub CB_Uavd_表示層_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_Uavd_表示層1.SelectedIndexChanged,
        CB_Uavd_表示層3.SelectedIndexChanged,
        CB_Uavd_表示層2.SelectedIndexChanged
        ' Changes made during resizing, selected-index updates or smoothing-control updates are
        ' ignored, so the chain runs only for other changes.
        If isResizing OrElse IsUpdatingSelectedIndex OrElse isProgrammaticChange_NUDスムージング Then Exit Sub
        ' Extraction reads each chart's X-axis limits before the redraw and range calls below run,
        ' so it uses the limits left by the previous draw.
        Smoothing_avd(NN, DirectionSetting, 平滑化周波数, dt)
        最大値抽出avd_Choice()
        表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
        グラフ作図Uavd()
        Y軸範囲セット_既存maxmin_全Uavdグラフ()
        X軸範囲セット_既存maxmin_全Uavdグラフ()
    End Sub

End Class
