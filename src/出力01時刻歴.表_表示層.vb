' Supports the time-history result form's tables and charts. It copies and pastes DataGridView1
' cells as tab-separated clipboard text, fills the per-layer maximum-value and time tables, and
' colours table rows to match the chart series picked in three layer combo boxes. It also fills
' and restores those combo boxes and picks a numeric label format. The combo-box handlers run a
' fixed chain: colour the tables, redraw the charts, then reapply axis ranges. The shared flag
' IsUpdatingSelectedIndex is set while selections are changed in code, so that chain is skipped
' during those changes; isResizing skips it the same way.
Imports Microsoft.VisualBasic.ApplicationServices


Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing


Partial Public Class 出力01時刻歴
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the clicked menu item and this form to ExecuteDataGridViewCopy.
    ''' </summary>
    Private Sub TSM_DGV最大値表_コピー_Click(sender As Object, e As EventArgs) Handles TSM_DGV最大値表_コピー.Click
        ExecuteDataGridViewCopy(sender, Me)
    End Sub

    ''' <summary>
    ''' Copies DataGridView1's selection as text: fields are separated by tabs and rows by CR+LF,
    ''' with no trailing line break. Cells are first put into a DataTable so they can be sorted by
    ''' row, then column, whatever order the user selected them in.
    ''' </summary>
    Private Sub クリップボードコピー()

        ' With no grid or no selected cells the clipboard is left untouched.
        If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        Dim cbvalue As DataGridViewSelectedCellCollection = DataGridView1.SelectedCells

        Using dtCBvalue As New DataTable

            Dim drTemp As DataRow

            dtCBvalue.Columns.Add("col", GetType(Integer))
            dtCBvalue.Columns.Add("row", GetType(Integer))
            dtCBvalue.Columns.Add("val", GetType(Object))

            For i As Integer = 0 To cbvalue.Count - 1
                drTemp = dtCBvalue.NewRow()
                drTemp("col") = cbvalue.Item(i).ColumnIndex
                drTemp("row") = cbvalue.Item(i).RowIndex
                ' A Nothing cell value is stored as an empty string, so the output gets an empty
                ' field between tabs.
                drTemp("val") = If(cbvalue.Item(i).Value, "")
                dtCBvalue.Rows.Add(drTemp)
            Next

            ' The sorted reading order lets the fill loop below walk the selection with a single
            ' cursor.
            Dim drSorted As DataRow() = dtCBvalue.Select(Nothing, "row ASC , col ASC")

            If drSorted.Length = 0 Then
                Exit Sub
            End If

            Dim sb As New System.Text.StringBuilder()

            ' 改行/列数の計算を「選択セル数」ではなく「選択する全DataRowに含まれる要素数」を行数・列数として計算しないと、クリップボードに入れた後「空セル数」分だけずれる
            Dim minRow As Integer = CInt(drSorted(0)("row"))
            ' Rows and columns span the whole range of the selection. A position inside that range
            ' that is not selected is left empty.
            Dim maxRow As Integer = CInt(drSorted(cbvalue.Count - 1)("row"))
            Dim RowCount As Integer = maxRow - minRow + 1
            ' Column bounds come from all selected cells, not from the first sorted row, because
            ' the top row of a selection need not hold the leftmost column. Example: cells (row 2,
            ' col 3) and (row 3, col 1) give minCol 1 and colsPerRow 3.
            Dim minCol As Integer = CInt(dtCBvalue.Compute("MIN(col)", ""))
            Dim colsPerRow As Integer = CInt(dtCBvalue.Compute("MAX(col)", "")) - minCol + 1

            ' index points into drSorted and advances only when the next sorted cell sits exactly
            ' at (r, c), so unselected positions become empty fields. Example: with A at (0,0) and
            ' B at (1,1), the output is "A", tab, CR+LF, tab, "B".
            Dim index As Integer = 0
            For r As Integer = minRow To maxRow
                For c As Integer = 1 To colsPerRow
                    If index < drSorted.Length AndAlso CInt(drSorted(index)("row")) = r AndAlso CInt(drSorted(index)("col")) = minCol + c - 1 Then
                        Dim vSorted As Object = drSorted(index)("val")
                        sb.Append(If(vSorted, "").ToString())
                        index += 1
                    End If
                    If c < colsPerRow Then
                        sb.Append(ControlChars.Tab)
                    End If
                Next
                If r < maxRow Then
                    sb.Append(ControlChars.Cr & ControlChars.Lf)
                End If
            Next

            ' sb can only be empty when the span is a single cell with an empty value;
            ' Clipboard.SetText rejects an empty string.
            If sb.Length > 0 Then
                Clipboard.SetText(sb.ToString())
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Pastes clipboard text into DataGridView1, anchored at the top-left of the selection and
    ''' walking visible columns only. A cell is set to "○" only when the pasted text is exactly "○"
    ''' after trimming; any other text, including blanks, clears the cell to DBNull.
    ''' </summary>
    Private Sub クリップボード貼り付け()
        ' --- 1. 基本チェック ---
        If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then
            Exit Sub
        End If
        If Not Clipboard.ContainsText() Then
            Exit Sub
        End If
        ' Trailing CR/LF is trimmed so the final line break added by spreadsheet copies does not
        ' become an extra blank row, which would clear the first cell of the next grid row.
        Dim clipText As String = Clipboard.GetText().TrimEnd(ControlChars.Cr, ControlChars.Lf)
        If String.IsNullOrEmpty(clipText) Then
            Exit Sub
        End If

        ' --- 2. クリップボードを解析 (タブ=列, 改行=行) ---
        Dim clipboardRows As String() = clipText.Split(New String() {Environment.NewLine, vbCr, vbLf}, StringSplitOptions.None)
        If clipboardRows.Length = 0 Then
            Exit Sub
        End If

        ' --- 3. 貼り付け開始セル(左上)を特定 ---
        ' 選択範囲の左上を基準とする
        Dim startCol As Integer = DataGridView1.SelectedCells(0).ColumnIndex
        Dim startRow As Integer = DataGridView1.SelectedCells(0).RowIndex
        For i As Integer = 1 To DataGridView1.SelectedCells.Count - 1
            startCol = Math.Min(startCol, DataGridView1.SelectedCells(i).ColumnIndex)
            startRow = Math.Min(startRow, DataGridView1.SelectedCells(i).RowIndex)
        Next

        ' --- 4. 貼り付け開始列(出力元)のインデックスを取得 ---
        ' (貼り付ける対象の「表示されている列」のリストを作る)
        Dim visibleColumnIndices As New List(Of Integer)()
        For colIndex As Integer = 0 To DataGridView1.ColumnCount - 1
            If DataGridView1.Columns(colIndex).Visible Then
                visibleColumnIndices.Add(colIndex)
            End If
        Next

        ' (貼り付け開始列(startCol)が、「表示列リスト」の何番目かを探す)
        Dim pasteStartCellGridIndex As Integer = visibleColumnIndices.IndexOf(startCol)

        If pasteStartCellGridIndex = -1 Then
            Exit Sub ' 開始列が表示されていない場合は中止
        End If

        ' --- 5. 貼り付け開始 ---
        For i As Integer = 0 To clipboardRows.Length - 1

            Dim targetRowIndex As Integer = startRow + i

            ' 貼り付け先の行数を超えたら中止
            If targetRowIndex >= DataGridView1.RowCount OrElse DataGridView1.Rows(targetRowIndex).IsNewRow Then
                Exit For
            End If

            ' (クリップボードの行をタブで分割 = 列)
            Dim clipboardCells As String() = clipboardRows(i).Split(ControlChars.Tab)

            ' --- 6. 列ループ (横) ---
            For j As Integer = 0 To clipboardCells.Length - 1

                ' (貼り付け先の「表示列」のインデックスを計算)
                Dim targetVisibleCellIndex As Integer = pasteStartCellGridIndex + j

                ' 貼り付け先の列数(表示列)を超えたら中止
                If targetVisibleCellIndex >= visibleColumnIndices.Count Then
                    Exit For
                End If

                Dim targetColIndex As Integer = visibleColumnIndices(targetVisibleCellIndex)
                Dim targetCell As DataGridViewCell = DataGridView1.Item(targetColIndex, targetRowIndex)
                ' Trimming lets " ○ " with surrounding spaces still count as a mark.
                Dim targetValues As String = clipboardCells(j).Trim


                ' 1. 書き込み対象のセルが読み取り専用か、または表示されていないかを判定
                '    また、編集対象は1列目以降とする
                If Not targetCell.ReadOnly AndAlso targetCell.Visible AndAlso targetColIndex >= 1 Then
                    ' --- 3. クリップボードの値に応じてセルを編集 ---
                    If targetValues = "○" Then
                        ' クリップボードの値が "○" なら、セルも "○" にする
                        targetCell.Value = "○"
                    Else
                        ' それ以外（空欄やその他の文字）の場合、セルを空白にする 
                        targetCell.Value = DBNull.Value
                    End If
                End If

            Next
        Next

    End Sub
    ''' <summary>
    ''' DataGridView1の選択セルに、指定された1つの文字列を貼り付ける
    ''' </summary>
    ''' <param name="A">貼り付ける文字列</param>
    Private Sub 選択セル全(A As String)
        ' --- 1. 基本チェック ---
        If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then
            ' With no selection nothing changes. Unlike the paste above, this writes any text and
            ' does not exclude column 0 or check visibility.
            Exit Sub ' 選択セルがなければ終了
        End If

        ' --- 2. 選択されているすべてのセルに同じ文字 (A) を設定 ---
        Dim cbvalue As DataGridViewSelectedCellCollection = DataGridView1.SelectedCells

        For i As Integer = 0 To cbvalue.Count - 1
            ' セルが読み取り専用でない場合のみ値を設定
            If Not cbvalue.Item(i).ReadOnly Then
                ' Read-only selected cells are skipped silently.
                cbvalue.Item(i).Value = A
            End If
        Next

    End Sub
    ''' <summary>
    ''' Redraws the three Uavd charts from their result tables, sharing one case-name table and
    ''' combo-box set, then draws the markers for "Uavd".
    ''' </summary>
    Private Sub グラフ作図Uavd()
        グラフ作図共通(Chart時刻歴Ua, DT結果Ua, DTケース名Uavd, CB_Uavds, "Time", False, False, True, True)
        グラフ作図共通(Chart時刻歴Uv, DT結果Uv, DTケース名Uavd, CB_Uavds, "Time", False, False, True, True)
        グラフ作図共通(Chart時刻歴Ud, DT結果Ud, DTケース名Uavd, CB_Uavds, "Time", False, False, True, True)
        グラフマーカー描画("Uavd")
    End Sub
    ''' <summary>
    ''' Redraws the γ and τ charts from the shared γτ case table and combo boxes, then draws the
    ''' markers for "γτ".
    ''' </summary>
    Private Sub グラフ作図γτ()
        グラフ作図共通(Chart時刻歴γ, DT結果γ, DTケース名γτ, CB_γτs, "Time", False, False, True, True)
        グラフ作図共通(Chart時刻歴τ, DT結果τ, DTケース名γτ, CB_γτs, "Time", False, False, True, True)
        グラフマーカー描画("γτ")
    End Sub

    ''' <summary>
    ''' Rebuilds each grid with one row per case. Column 0 holds "層" plus the layer and an optional
    ''' suffix, and column 1 holds the value from column MAX列名(k). Grids and column names pair by
    ''' index, and any extra entries on either side are ignored. The row count is the smaller of the
    ''' two tables' row counts.
    ''' </summary>
    Private Shared Sub 表Max(DGVs() As DataGridView, DT最大値 As DataTable, DTケース名 As DataTable, MAX列名() As String)

        ' If any argument is Nothing, not even the clearing step runs.
        If DGVs IsNot Nothing AndAlso DT最大値 IsNot Nothing AndAlso DTケース名 IsNot Nothing AndAlso MAX列名 IsNot Nothing Then
            For Each dgv In DGVs
                If dgv IsNot Nothing Then
                    dgv.Rows.Clear()
                End If
            Next

            ' 必要な行がなくても、クリアは実行する

            If DTケース名.Rows.Count = 0 Then
                Exit Sub ' 描画するケースがない場合のみ終了
            End If
            If DT最大値.Rows.Count = 0 Then
                Exit Sub ' 最大値データがない場合のみ終了
            End If

            ' 必須の事前チェック
            Dim HasEForE As Boolean = DTケース名.Columns.Contains("EForE")
            Dim HasSoForSi As Boolean = DTケース名.Columns.Contains("層")

            For k As Integer = 0 To Math.Min(DGVs.Length - 1, MAX列名.Length - 1)
                Dim DGV As DataGridView = DGVs(k)
                If DGV Is Nothing Then
                    Continue For
                End If
                Dim MAX列名_Key As String = MAX列名(k)
                Dim HasMAX列名 As Boolean = DT最大値.Columns.Contains(MAX列名_Key)

                For i As Integer = 0 To Math.Min(DTケース名.Rows.Count, DT最大値.Rows.Count) - 1

                    Dim DRケース名 As DataRow = DTケース名.Rows(i)
                    Dim DREForE_Str As String = ""
                    Dim DRSoForSi_Str As String = ""

                    ' EForE処理 (最初の列が Ua_Max の場合のみ適用)
                    If HasEForE AndAlso MAX列名(0) = "Ua_Max" Then
                        Dim DREForE = DRケース名("EForE")
                        If DREForE IsNot Nothing AndAlso Not IsDBNull(DREForE) Then
                            Dim strEForE = DREForE.ToString()
                            Select Case strEForE
                                Case "EF" : DREForE_Str = ":E+F"
                                Case "E" : DREForE_Str = ":E"
                            End Select
                        End If
                    End If

                    ' 層番号処理
                    If HasSoForSi Then
                        Dim DRSoForSi = DRケース名("層")
                        If DRSoForSi IsNot Nothing AndAlso Not IsDBNull(DRSoForSi) Then
                            DRSoForSi_Str = DRSoForSi.ToString()
                        End If
                    End If

                    ' 行追加と値設定
                    Dim NewRowIndex As Integer = DGV.Rows.Add()
                    DGV(0, NewRowIndex).Value = "層" + DRSoForSi_Str + DREForE_Str

                    If HasMAX列名 Then
                        Dim DRMax = DT最大値.Rows(i)(MAX列名_Key)
                        ' DBNull becomes Nothing so the cell shows blank.
                        DGV(1, NewRowIndex).Value = If(IsDBNull(DRMax), Nothing, DRMax)
                    End If
                Next
            Next

        End If

    End Sub
    ''' <summary>
    ''' Writes the time of each maximum into column 2 of rows that already exist; it adds no rows.
    ''' Each grid therefore needs enough rows with at least three columns, such as those built by
    ''' 表Max. A null, DBNull or non-numeric time is written as 0.0.
    ''' </summary>
    Private Shared Sub 表Time(DGVs() As DataGridView, DT最大値 As DataTable, DTケース名 As DataTable, MAX_Time列名() As String)

        If DGVs IsNot Nothing AndAlso DT最大値 IsNot Nothing AndAlso DTケース名 IsNot Nothing AndAlso MAX_Time列名 IsNot Nothing Then
            If DTケース名.Rows.Count < 1 Then
                Exit Sub
            End If

            For k As Integer = 0 To UBound(DGVs)
                Dim DGV As DataGridView = DGVs(k)
                If DGV Is Nothing Then
                    Continue For
                End If

                If k > UBound(MAX_Time列名) Then
                    Exit For
                End If

                ' Rx is incremented once per pass before use, so it always equals i.
                Dim Rx As Integer = -1
                For i As Integer = 0 To DTケース名.Rows.Count - 1
                    If DT最大値.Rows.Count - 1 < i Then
                        Exit For
                    End If
                    Rx = Rx + 1
                    Dim MAX_Time列名_Key = MAX_Time列名(k)
                    If DT最大値.Columns.Contains(MAX_Time列名_Key) Then
                        Dim DRMAX_Time = DT最大値.Rows(i)(MAX_Time列名_Key)

                        Dim TimeValue As Double
                        TimeValue = 0.0
                        If DRMAX_Time IsNot Nothing AndAlso Not IsDBNull(DRMAX_Time) AndAlso IsNumeric(DRMAX_Time) Then
                            TimeValue = CType(DRMAX_Time, Double)
                        End If

                        DGV(2, Rx).Value = TimeValue
                    End If

                    ' Clearing CurrentCell leaves no grid cell shown as current after the update.
                    DGV.CurrentCell = Nothing
                Next
            Next

        End If
    End Sub
    ''' <summary>
    ''' Resets the fore colour of columns 1 and 2 in every grid, then colours rows by combo-box
    ''' choice. For each combo k with a chosen item, row SelectedIndex−1 in every grid takes the
    ''' colour of series k in the first chart. The −1 accounts for the blank first item added by
    ''' CB表示層アイテムセット.
    ''' </summary>
    Private Shared Sub 表着色(DGVs() As DataGridView, CBs() As ComboBox, CHARTs() As Chart)
        If DGVs IsNot Nothing AndAlso CBs IsNot Nothing AndAlso CHARTs IsNot Nothing AndAlso CHARTs.Length <> 0 AndAlso CHARTs(0) IsNot Nothing Then
            Dim CHART As Chart = CHARTs(0)

            ' 1. すべての最大値セルの色をデフォルトにリセット
            For k As Integer = 0 To UBound(DGVs)
                Dim DGV = DGVs(k)
                If DGV Is Nothing Then
                    Continue For
                End If
                For i As Integer = 0 To DGV.Rows.Count - 1
                    ' Nothing gives Color.Empty, so the cell inherits the grid's default colour.
                    DGV(1, i).Style.ForeColor = Nothing
                    DGV(2, i).Style.ForeColor = Nothing
                Next
            Next

            ' 2. ComboBoxの選択に基づいてセルに色を適用
            For k As Integer = UBound(CBs) To 0 Step -1
                ' k runs downward, so a lower combo is applied last and wins when two combos pick
                ' the same row. Example: combos 0 and 2 both on item 2 colour row 1 with
                ' Series(0)'s colour.
                Dim cb = CBs(k)
                If cb Is Nothing Then Continue For

                Dim rowIndex = cb.SelectedIndex
                If rowIndex >= 1 Then ' 実際の行は0始まり
                    rowIndex = rowIndex - 1
                    ' A combo with no series at the same index leaves its row uncoloured.
                    If CHART.Series.Count - 1 < k Then
                        Continue For
                    End If
                    Dim Color1 = CHART.Series.Item(k).Color

                    For j As Integer = 0 To DGVs.Length - 1
                        Dim dgv = DGVs(j)
                        If dgv Is Nothing Then
                            Continue For
                        End If

                        If dgv.Rows.Count - 1 >= rowIndex Then

                            ' 色を適用
                            dgv(1, rowIndex).Style.ForeColor = Color1
                            dgv(2, rowIndex).Style.ForeColor = Color1
                        End If
                    Next
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Shared by the three Uavd combos. It colours the tables, redraws, and only then reapplies the
    ''' stored Y and X ranges to every Uavd chart.
    ''' </summary>
    Private Sub CB_Uavd_表示層_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Uavd_表示層1.SelectedIndexChanged, CB_Uavd_表示層3.SelectedIndexChanged, CB_Uavd_表示層2.SelectedIndexChanged
        If isResizing OrElse IsUpdatingSelectedIndex Then
            Exit Sub
        End If

        表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
        グラフ作図Uavd()

        Y軸範囲セット_既存maxmin_全Uavdグラフ()
        X軸範囲セット_既存maxmin_全Uavdグラフ()
    End Sub

    ''' <summary>
    ''' Like the Uavd handler, and it also redraws the τ-γ relation chart tied to this combo and
    ''' sets that chart's axes after the general γτ ranges.
    ''' </summary>
    Private Sub CB_γτ_表示層1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_γτ_表示層1.SelectedIndexChanged
        If isResizing OrElse IsUpdatingSelectedIndex Then
            Exit Sub
        End If
        表着色(DGV_γτs, CB_γτs, CHART_γτs)
        グラフ作図γτ()
        グラフ作図相関共通(Chart_τ_γ1, DT結果γ, DT結果τ, DTケース名γτ, CB_γτ_表示層1)

        Y軸範囲セット_既存maxmin_全γτグラフ()
        X軸範囲セット_既存maxmin_全γτグラフ()

        Y軸範囲セット_τγ関係グラフ(Chart_τ_γ1)
        X軸範囲セット_τγ関係グラフ(Chart_τ_γ1)
    End Sub

    Private Sub CB_γτ_表示層2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_γτ_表示層2.SelectedIndexChanged
        If isResizing OrElse IsUpdatingSelectedIndex Then
            Exit Sub
        End If
        表着色(DGV_γτs, CB_γτs, CHART_γτs)
        グラフ作図γτ()
        グラフ作図相関共通(Chart_τ_γ2, DT結果γ, DT結果τ, DTケース名γτ, CB_γτ_表示層2)

        Y軸範囲セット_既存maxmin_全γτグラフ()
        X軸範囲セット_既存maxmin_全γτグラフ()

        Y軸範囲セット_τγ関係グラフ(Chart_τ_γ2)
        X軸範囲セット_τγ関係グラフ(Chart_τ_γ2)
    End Sub

    Private Sub CB_γτ_表示層3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_γτ_表示層3.SelectedIndexChanged
        If isResizing OrElse IsUpdatingSelectedIndex Then
            Exit Sub
        End If
        表着色(DGV_γτs, CB_γτs, CHART_γτs)
        グラフ作図γτ()

        グラフ作図相関共通(Chart_τ_γ3, DT結果γ, DT結果τ, DTケース名γτ, CB_γτ_表示層3)

        Y軸範囲セット_既存maxmin_全γτグラフ()
        X軸範囲セット_既存maxmin_全γτグラフ()

        Y軸範囲セット_τγ関係グラフ(Chart_τ_γ3)
        X軸範囲セット_τγ関係グラフ(Chart_τ_γ3)
    End Sub

    ''' <summary>
    ''' Rebuilds the item table: a blank row (層No 0) first, then one row per "○" mark in the listed
    ''' DataGridView1 columns for layers 1 to 層数. It then fills all three combos with the リスト名
    ''' texts. The first combo's name chooses Uavd or γτ mode. Example: UavdEF marked in rows 0 and
    ''' 2 and UavdEE in row 0 give "", "1:E+F", "3:E+F", "1:E".
    ''' </summary>
    Private Sub CB表示層アイテムセット(CB_表示層() As ComboBox, DT_CB表示層アイテム As DataTable)
        If CB_表示層 Is Nothing OrElse CB_表示層.Length < 3 OrElse DT_CB表示層アイテム Is Nothing Then Exit Sub
        Dim DT As DataTable = DT_CB表示層アイテム

        If Not DT.Columns.Contains("層No") OrElse Not DT.Columns.Contains("項目") OrElse Not DT.Columns.Contains("リスト名") Then
            Exit Sub
        End If

        ' The table is cleared even when DataGridView1 has no rows, but in that case the combos
        ' are not refilled and keep their old items.
        DT.Rows.Clear()
        Dim DR空 As DataRow = DT.NewRow
        DR空("層No") = 0
        DR空("項目") = ""
        DR空("リスト名") = ""
        DT.Rows.Add(DR空)

        Dim T_array As String()

        If CB_表示層(0) IsNot Nothing AndAlso CB_表示層(0).Name = CB_Uavd_表示層1.Name Then
            T_array = {"UavdEF", "UavdEE"}
        Else
            T_array = {"γτ"}
        End If

        ' DataGridView1 の ButtonColumn の値から項目をサーチ
        If DataGridView1 IsNot Nothing AndAlso DataGridView1.RowCount <> 0 Then

            Dim CheckItems As Integer = 0

            For i As Integer = 0 To UBound(T_array)
                For j As Integer = 0 To 層数 - 1
                    ' 行インデックスの安全性をチェック 
                    If DataGridView1.Rows.Count > j AndAlso DataGridView1.Columns.Contains(T_array(i)) Then
                        Dim Jou = DataGridView1.Item(T_array(i), j).Value

                        If Jou IsNot Nothing AndAlso Jou.ToString = "○" Then
                            Dim DR As DataRow

                            Dim EorF As String = ""

                            Select Case T_array(i)
                                Case "UavdEF"
                                    EorF = ":E+F"
                                Case "UavdEE"
                                    EorF = ":E"
                                Case "γτ"
                                    EorF = ""
                            End Select

                            DR = DT.NewRow
                            DR("層No") = j + 1
                            DR("項目") = T_array(i)

                            DR("リスト名") = (j + 1).ToString & EorF
                            DT.Rows.Add(DR)
                            CheckItems = CheckItems + 1
                        End If
                    End If
                Next
            Next

            ' Set while items are replaced so that any SelectedIndexChanged raised meanwhile is
            ' ignored by the handlers. Finally guarantees the flag is cleared even on an
            ' exception.
            IsUpdatingSelectedIndex = True
            Try
                For i As Integer = 0 To 2
                    If CB_表示層(i) IsNot Nothing Then
                        CB_表示層(i).Items.Clear()
                        For k As Integer = 0 To DT.Rows.Count - 1
                            Dim itemName As String = GetSafeDRtoString(DT.Rows(k), "リスト名", "")
                            CB_表示層(i).Items.Add(itemName)
                        Next
                    End If
                Next
            Finally
                IsUpdatingSelectedIndex = False
            End Try

            DT = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Restores the saved selected index of each of the three combos from DTChartSetting, passing
    ''' −1 as the fallback. An index beyond the item count becomes −1. Requires all three combos and
    ''' at least RowNo0+1 setting rows.
    ''' </summary>
    Private Sub CB表示層セレクトセット_初期(CB_表示層() As ComboBox)
        If CB_表示層 Is Nothing OrElse CB_表示層.Length < 3 OrElse CB_表示層(0) Is Nothing OrElse CB_表示層(1) Is Nothing OrElse CB_表示層(2) Is Nothing OrElse DTChartSetting Is Nothing Then
            Exit Sub
        End If
        Dim RowNo0 As Integer
        If CB_表示層(0).Name = CB_Uavd_表示層1.Name Then
            RowNo0 = 0       ' UavdのComboBox (グラフなら、0～2行目にある設定を読む)
        Else
            RowNo0 = 3       ' γτのComboBox  (グラフなら、3～5行目にある設定を読む)
        End If

        If RowNo0 >= DTChartSetting.Rows.Count Then Exit Sub

        Dim 表示層SelectedIndexs(2) As Integer
        表示層SelectedIndexs(0) = GetSafeDTtoInt(DTChartSetting, "表示層1SelectedIndex", RowNo0, -1)
        表示層SelectedIndexs(1) = GetSafeDTtoInt(DTChartSetting, "表示層2SelectedIndex", RowNo0, -1)
        表示層SelectedIndexs(2) = GetSafeDTtoInt(DTChartSetting, "表示層3SelectedIndex", RowNo0, -1)
        IsUpdatingSelectedIndex = True
        Try
            For i As Integer = 0 To 2
                If CB_表示層(i) IsNot Nothing Then
                    If 表示層SelectedIndexs(i) <= CB_表示層(i).Items.Count - 1 Then
                        CB_表示層(i).SelectedIndex = 表示層SelectedIndexs(i)
                    Else
                        CB_表示層(i).SelectedIndex = -1
                    End If
                End If
            Next

            ' 1層目だけ存在⇒2層目をデフォルト選択
            If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 AndAlso CB_表示層(0).Items.Count - 1 >= 1 Then
                CB_表示層(0).SelectedIndex = 1
            End If
        Finally
            IsUpdatingSelectedIndex = False
        End Try

    End Sub
    ''' <summary>
    ''' Keeps selections across an item rebuild by matching each previous display text exactly; a
    ''' missing or absent text gives −1. Both arrays are indexed 0 to 2, so each needs at least
    ''' three elements.
    ''' </summary>
    Private Sub CB表示層セレクトセット_既存保持(CB_表示層() As ComboBox, 既存ケース名() As String)
        If CB_表示層 IsNot Nothing AndAlso 既存ケース名 IsNot Nothing Then
            IsUpdatingSelectedIndex = True
            Try
                For i As Integer = 0 To 2
                    If CB_表示層(i) IsNot Nothing Then
                        If 既存ケース名(i) Is Nothing Then
                            CB_表示層(i).SelectedIndex = -1
                        Else
                            Dim Index As Integer = CB_表示層(i).FindStringExact(既存ケース名(i))
                            If Index >= 0 Then
                                CB_表示層(i).SelectedIndex = Index
                            Else
                                CB_表示層(i).SelectedIndex = -1
                            End If
                        End If
                    End If
                Next

                ' 1層目だけ存在⇒2層目をデフォルト選択
                If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 AndAlso CB_表示層(0).Items.Count - 1 >= 1 Then
                    ' The same fallback as in the initial setup: with nothing matched, the first
                    ' entry after the blank one is selected.
                    CB_表示層(0).SelectedIndex = 1
                End If
            Finally
                IsUpdatingSelectedIndex = False
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Chooses a number format from the decimal exponent of ValueMax/5. Example: 0.0123/5 formats
    ''' as "2.5e-003"; the last four characters "-003" parse to −3, giving "0.000". Likewise 3/5
    ''' gives "6.0e-001" and "0.0", exactly 5 gives exponent 0 and "0.0", and any positive exponent
    ''' gives "0".
    ''' </summary>
    Public Shared Function ラベル表示桁(ValueMax As Double) As String
        Dim Max_Value_Size_STR As String = (ValueMax / 5).ToString("0.0e+000")

        ' Texts shorter than four characters, such as "NaN", have no exponent to read and get "0".
        If Max_Value_Size_STR.Length < 4 Then
            Return "0"
        End If

        Dim LabelSize As Integer
        If Integer.TryParse(Max_Value_Size_STR.Substring(Max_Value_Size_STR.Length() - 4), LabelSize) Then
            Select Case LabelSize
                Case Is < 0
                    Return "0." & New String("0"c, 0 - LabelSize)
                Case 0
                    Return "0.0"
                Case Else
                    Return "0"
            End Select
        End If

        ' Reached when the last four characters do not parse as an integer.
        Return "0"
    End Function

End Class
