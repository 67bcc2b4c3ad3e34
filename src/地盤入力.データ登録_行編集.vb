' Writes the ground-layer grid and the form's working tables into the DS1 data set of TOP画面. It
' also handles the grid's editing commands: sorting, right-click menu visibility, cut, copy,
' paste, clear, and inserting or deleting a layer row. データ登録 takes a text snapshot of the compared
' DS1 tables before and after copying. First- and second-order results are cleared only when that
' snapshot differs. Every handler that edits rows sets isEventEnabled to False while it runs and
' restores it in Finally. Row insert and delete pair each removal with an insertion, and each ends
' by calling 層Noリナンバー.
Imports System.ComponentModel
Imports System.Text
Partial Public Class 地盤入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DGV地盤データの内容を TOP画面のDataTable（地盤データ）に登録する
    ''' </summary>
    Private Sub データ登録()

        ' Nothing is written when TOP画面 or its DS1 data set is missing; these exits come before
        ' isEventEnabled is touched, so the flag keeps its current value.
        If TOP画面 Is Nothing Then
            Exit Sub
        End If
        If TOP画面.DS1 Is Nothing Then
            Exit Sub
        End If

        ' Handlers check isEventEnabled, so clearing it stops grid and control events from
        ' reacting to the writes below; Finally restores it even when a write throws.
        isEventEnabled = False
        Try

            ' Only these fifteen tables feed the change check, so writes to DT散乱減衰Parameter or
            ' DTデータ済 alone never trigger the result clearing at the end.
            Dim 比較対象DT As DataTable() = New DataTable() {
                TOP画面.DS1.DTGrand,
                TOP画面.DS1.DTVarious,
                TOP画面.DS1.DTGrand設定,
                TOP画面.DS1.DTMat弾性,
                TOP画面.DS1.DTMat土研砂質土,
                TOP画面.DS1.DTMat土研沖積粘土,
                TOP画面.DS1.DTMat土研洪積粘土,
                TOP画面.DS1.DTMat建築砂,
                TOP画面.DS1.DTMat建築粘土,
                TOP画面.DS1.DTMat双曲線モデル,
                TOP画面.DS1.DTMatHDモデル,
                TOP画面.DS1.DTMatROモデル,
                TOP画面.DS1.DT表指定γ,
                TOP画面.DS1.DT表指定G_Gmax,
                TOP画面.DS1.DT表指定h
            }

            '前回内容との比較用 文字列
            Dim beforeStr = Function() As String
                                ' Each row becomes its ItemArray joined by tabs on its own line,
                                ' table after table, so a changed value or an added or removed row
                                ' changes the text; DBNull and an empty string both render as
                                ' nothing, so swapping one for the other is not seen as a change.
                                Dim sb As New StringBuilder()
                                For Each tbl In 比較対象DT
                                    For Each row As DataRow In tbl.Rows
                                        sb.AppendLine(String.Join(vbTab, row.ItemArray))
                                    Next
                                Next
                                Return sb.ToString()
                            End Function
            ' Taken before any write, so it reflects DS1 as last stored.
            Dim strBefore As String = beforeStr.Invoke()

            ' Grid row i goes to DTGrand row i by position; the loop stops at the smaller of 層メモリ数
            ' and DTGrand's row count, so surplus DTGrand rows keep their old values.
            For i = 0 To 層メモリ数 - 1

                If i >= TOP画面.DS1.DTGrand.Rows.Count Then
                    Exit For
                End If

                ''画面表示データ → メモリ
                TOP画面.DS1.DTGrand.Item(i).Item("層No") = DGV地盤データ.Item("層No", i).Value
                ' Cell values go in exactly as the grid holds them, with no conversion or
                ' validation here, so each DTGrand column's DataType decides whether a value is
                ' accepted.
                TOP画面.DS1.DTGrand.Item(i).Item("深度") = DGV地盤データ.Item("深度", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("層厚") = DGV地盤データ.Item("層厚", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("水位層") = DGV地盤データ.Item("水位層", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("単重") = DGV地盤データ.Item("単重", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("N値") = DGV地盤データ.Item("N値", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("c") = DGV地盤データ.Item("c", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("φ") = DGV地盤データ.Item("φ", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("土質") = DGV地盤データ.Item("土質", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("Vs") = DGV地盤データ.Item("Vs", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("Gmax") = DGV地盤データ.Item("Gmax", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("Gmax拘束圧考慮") = DGV地盤データ.Item("Gmax拘束圧考慮", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("モデル") = DGV地盤データ.Item("モデル", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("モデルID") = DGV地盤データ.Item("モデルID", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("hmin") = DGV地盤データ.Item("hmin", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("地震波入力層") = DGV地盤データ.Item("地震波入力層", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("σv") = DGV地盤データ.Item("σv", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("α") = DGV地盤データ.Item("α", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("hxω") = DGV地盤データ.Item("hxω", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("h_ω") = DGV地盤データ.Item("h_ω", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("拘束圧") = DGV地盤データ.Item("拘束圧", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("拘束圧べき") = DGV地盤データ.Item("拘束圧べき", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("表指定リニア数") = DGV地盤データ.Item("表指定リニア数", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("散乱減衰Type") = DGV地盤データ.Item("散乱減衰Type", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("f依存べき") = DGV地盤データ.Item("f依存べき", i).Value
                TOP画面.DS1.DTGrand.Item(i).Item("材料ID") = DGV地盤データ.Item("材料ID", i).Value

            Next

            ' 層数 comes from the form's own DTVarious, while the seismic input layer and water
            ' level layer come from the fields 地震波入力層No and 水位層No; nothing is written when DS1's
            ' DTVarious has no rows.
            If TOP画面.DS1.DTVarious.Rows.Count > 0 Then
                TOP画面.DS1.DTVarious(0).Item("層数") = DTVarious(0).Item("層数")
                TOP画面.DS1.DTVarious(0).Item("地震波入力層") = 地震波入力層No        '内部格納
                TOP画面.DS1.DTVarious(0).Item("水位層") = 水位層No                  '内部格納
            End If

            If TOP画面.DS1.DTGrand設定.Rows.Count > 0 Then
                ' The first checked button sets the code: 道示 1, 今井式 2, 水道指針 3, 直接入力 4; when none
                ' is checked, RB_Vs keeps its stored value.
                Select Case True
                    Case RB_Vs_道示.Checked
                        TOP画面.DS1.DTGrand設定(0).Item("RB_Vs") = 1
                    Case RB_Vs_今井式.Checked
                        TOP画面.DS1.DTGrand設定(0).Item("RB_Vs") = 2
                    Case RB_Vs_水道指針.Checked
                        TOP画面.DS1.DTGrand設定(0).Item("RB_Vs") = 3
                    Case RB_Vs_直接入力.Checked
                        TOP画面.DS1.DTGrand設定(0).Item("RB_Vs") = 4
                End Select

                ' Same scheme for Gmax: Vs推定 gives 1, 直接入力 gives 2, and otherwise the stored value
                ' stays.
                Select Case True
                    Case RB_Gmax_Vs推定.Checked
                        TOP画面.DS1.DTGrand設定(0).Item("RB_Gmax") = 1
                    Case RB_Gmax_直接入力.Checked
                        TOP画面.DS1.DTGrand設定(0).Item("RB_Gmax") = 2
                End Select
            End If

            '地盤材料・履歴特性・履歴モデルパラメーター
            DTコピー_列固定(DTMat弾性, TOP画面.DS1.DTMat弾性)
            ' Each call passes the form's working table first and the matching DS1 table second;
            ' the three table-specified curve tables follow the same pattern after the scattering
            ' step.
            DTコピー_列固定(DTMat土研砂質土, TOP画面.DS1.DTMat土研砂質土)
            DTコピー_列固定(DTMat土研沖積粘土, TOP画面.DS1.DTMat土研沖積粘土)
            DTコピー_列固定(DTMat土研洪積粘土, TOP画面.DS1.DTMat土研洪積粘土)
            DTコピー_列固定(DTMat建築砂, TOP画面.DS1.DTMat建築砂)
            DTコピー_列固定(DTMat建築粘土, TOP画面.DS1.DTMat建築粘土)
            DTコピー_列固定(DTMat双曲線モデル, TOP画面.DS1.DTMat双曲線モデル)
            DTコピー_列固定(DTMatHDモデル, TOP画面.DS1.DTMatHDモデル)
            DTコピー_列固定(DTMatROモデル, TOP画面.DS1.DTMatROモデル)

            '散乱減衰Parameter
            For i = 0 To 層メモリ数 - 1
                ' Called for every index up to 層メモリ数 - 1 without the row-count check used for
                ' DTGrand, so DT散乱減衰Parameter needs at least 層メモリ数 rows.
                DT散乱減衰Parameter格納(i)
            Next i

            DTコピー_列固定(DT表指定γ, TOP画面.DS1.DT表指定γ)
            DTコピー_列固定(DT表指定G_Gmax, TOP画面.DS1.DT表指定G_Gmax)
            DTコピー_列固定(DT表指定h, TOP画面.DS1.DT表指定h)

            If TOP画面.DS1.DTデータ済.Rows.Count > 0 Then
                ' 地盤条件 is True only when the form's 層数, read through GetSafeInteger, is 1 or more.
                Dim intLayer As Integer = GetSafeInteger(DTVarious(0).Item("層数"))
                TOP画面.DS1.DTデータ済(0).Item("地盤条件") = CBool(intLayer >= 1)
            End If

            Dim strAfter As String = beforeStr.Invoke()
            ' Plain string comparison: any difference in a compared table clears both result sets,
            ' and an unchanged snapshot leaves earlier results in place.
            If strBefore <> strAfter Then
                '一次応答系の結果消去
                計算結果消去_一次結果()
                '二次応答系の結果消去
                計算結果消去_二次結果()
            End If
        Finally
            isEventEnabled = True
        End Try
    End Sub

    ''' <summary>
    ''' DT散乱減衰Parameterのデータを一次減衰定数法と二次減衰定数法のパラメーター格納
    ''' </summary>
    Private Sub DT散乱減衰Parameter格納(ByVal 層i As Integer)

        ' The table is reached through Me.Owner, so the form must be owned by a TOP画面; an owner of
        ' another type makes DirectCast throw.
        With DirectCast(Me.Owner, TOP画面).DS1

            ' Columns 0 to 9 of the row are all zeroed first, so the formulas below run on zeros.
            .DT散乱減衰Parameter(層i).Item("0") = 0
            .DT散乱減衰Parameter(層i).Item("1") = 0
            .DT散乱減衰Parameter(層i).Item("2") = 0
            .DT散乱減衰Parameter(層i).Item("3") = 0
            .DT散乱減衰Parameter(層i).Item("4") = 0
            .DT散乱減衰Parameter(層i).Item("5") = 0
            .DT散乱減衰Parameter(層i).Item("6") = 0
            .DT散乱減衰Parameter(層i).Item("7") = 0
            .DT散乱減衰Parameter(層i).Item("8") = 0
            .DT散乱減衰Parameter(層i).Item("9") = 0

            ' Traced with those zeros: column 0 becomes 0 / (2π)^0 = 0 / 1 = 0, columns 2 to 4
            ' become 0 × 2π = 0, and columns 7 and 8 become 0 × 0^0 = 0 × 1 = 0, since VB's ^
            ' gives 1 for 0^0; columns 5, 6 and 9 are only zeroed.
            Dim π_ As Double = Math.PI
            '一次
            .DT散乱減衰Parameter(層i).Item("0") = CDbl(.DT散乱減衰Parameter(層i).Item("0")) / Math.Pow((2 * π_), CDbl(.DT散乱減衰Parameter(層i).Item("1")))
            '二次
            .DT散乱減衰Parameter(層i).Item("2") = CDbl(.DT散乱減衰Parameter(層i).Item("2")) * (2 * π_)
            .DT散乱減衰Parameter(層i).Item("3") = CDbl(.DT散乱減衰Parameter(層i).Item("3")) * (2 * π_)
            .DT散乱減衰Parameter(層i).Item("4") = CDbl(.DT散乱減衰Parameter(層i).Item("4")) * (2 * π_)
            '一次と二次
            .DT散乱減衰Parameter(層i).Item("7") = CDbl(.DT散乱減衰Parameter(層i).Item("0")) * (CDbl(.DT散乱減衰Parameter(層i).Item("4")) ^ CDbl(.DT散乱減衰Parameter(層i).Item("1")))
            ' Column 8 matches column 7 but uses column 3 as the base instead of column 4; both
            ' take column 0 as factor and column 1 as exponent, so they must follow the updates to
            ' columns 0, 3 and 4.
            .DT散乱減衰Parameter(層i).Item("8") = CDbl(.DT散乱減衰Parameter(層i).Item("0")) * (CDbl(.DT散乱減衰Parameter(層i).Item("3")) ^ CDbl(.DT散乱減衰Parameter(層i).Item("1")))

        End With

    End Sub

    Private Sub BT_ソート_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ソート.Click
        ' A click while isEventEnabled is False, during another update, does nothing.
        If isEventEnabled Then
        Else
            Exit Sub
        End If

        isEventEnabled = False
        Try
            'データソート
            ' Sorts on the grid's column index 1, ascending, using DGV地盤データ_SortCompare for the
            ' comparison.
            DGV地盤データ.Sort(New 深度比較(Me))
            ' Row order comes from the 深度比較 comparer built with this form; DataGridView.Sort with
            ' a comparer needs a grid that is not data-bound, and 層Noリナンバー then runs on the
            ' reordered rows.
            DGV地盤データ.Refresh()

            'DTにRead
            層Noリナンバー()

        Finally
            isEventEnabled = True
        End Try
    End Sub

    Private Sub DGV地盤データ_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DGV地盤データ.CellMouseDown

        ' Only right clicks count; the row range starts at -1 so a column-header click passes,
        ' while the column test rejects the row header at column -1.
        If e.Button = MouseButtons.Right _
            AndAlso (e.RowIndex >= -1 And e.RowIndex <= DGV地盤データ.RowCount - 1 _
            And e.ColumnIndex >= 0 And e.ColumnIndex <= DGV地盤データ.ColumnCount - 1) Then
        Else
            Exit Sub
        End If

        Select Case True
            ' A column-header click hides every menu item, the separator included.
            Case e.RowIndex < 0
                ContextMenuStrip1.Items("TSM_Item_切り取り").Visible = False
                ContextMenuStrip1.Items("TSM_Item_コピー").Visible = False
                ContextMenuStrip1.Items("TSM_Item_貼り付け").Visible = False
                ContextMenuStrip1.Items("TSM_Item_削除").Visible = False
                ContextMenuStrip1.Items("ToolStripSeparator1").Visible = False
                ContextMenuStrip1.Items("TSM_Item_行を挿入").Visible = False
                ContextMenuStrip1.Items("TSM_Item_行を削除").Visible = False

            ' A click in column 0 selects every visible cell of that row, and only this case
            ' offers row insert and delete, which act on the row of SelectedCells(0).
            Case e.ColumnIndex = 0
                '行選択
                DGV地盤データ.ClearSelection()
                For i = 0 To DGV地盤データ.ColumnCount - 1
                    If (DGV地盤データ.Columns(i).Visible) Then
                        DGV地盤データ.Item(i, e.RowIndex).Selected = True
                    End If
                Next
                ContextMenuStrip1.Items("TSM_Item_切り取り").Visible = True
                ContextMenuStrip1.Items("TSM_Item_コピー").Visible = True
                ContextMenuStrip1.Items("TSM_Item_貼り付け").Visible = True
                ContextMenuStrip1.Items("TSM_Item_削除").Visible = True
                ContextMenuStrip1.Items("ToolStripSeparator1").Visible = True
                ContextMenuStrip1.Items("TSM_Item_行を挿入").Visible = True
                ContextMenuStrip1.Items("TSM_Item_行を削除").Visible = True

            Case Else
                '選択されていないセル選択時は、そのセルのみを選択状態とする。
                If DGV地盤データ.Item(e.ColumnIndex, e.RowIndex).Selected Then
                Else
                    DGV地盤データ.ClearSelection()
                    DGV地盤データ.Item(e.ColumnIndex, e.RowIndex).Selected = True
                End If

                ContextMenuStrip1.Items("TSM_Item_切り取り").Visible = True
                ContextMenuStrip1.Items("TSM_Item_コピー").Visible = True
                ContextMenuStrip1.Items("TSM_Item_貼り付け").Visible = True
                ContextMenuStrip1.Items("TSM_Item_削除").Visible = True
                ContextMenuStrip1.Items("ToolStripSeparator1").Visible = False
                ContextMenuStrip1.Items("TSM_Item_行を挿入").Visible = False
                ContextMenuStrip1.Items("TSM_Item_行を削除").Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' Copy runs before セル内削除, so the clipboard gets the cells' contents from before that call.
    ''' </summary>
    Private Sub 切り取りToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSM_Item_切り取り.Click
        クリップボードコピー()
        セル内削除()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSM_Item_コピー.Click
        クリップボードコピー()
    End Sub
    Private Sub 貼り付けToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSM_Item_貼り付け.Click
        クリップボード貼り付け()
    End Sub
    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSM_Item_削除.Click
        セル内削除()
    End Sub
    Private Sub ToolStripMenuItem行を削除_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSM_Item_行を削除.Click

        ' At least one cell must be selected; the row used is that of SelectedCells(0).
        If isEventEnabled AndAlso DGV地盤データ.SelectedCells.Count <> 0 Then
        Else
            Exit Sub
        End If

        isEventEnabled = False
        Try
            Dim SelRowIndex2 As Integer = DGV地盤データ.SelectedCells(0).RowIndex
            Dim MatID As Integer = 0
            ' The removed row's 材料ID, or 0 when empty, is carried to the replacement row so the ID
            ' stays in the grid.
            Dim objMatID = DGV地盤データ.Item("材料ID", SelRowIndex2).Value
            If objMatID IsNot Nothing AndAlso Not IsDBNull(objMatID) Then
                MatID = CInt(objMatID)
            End If

            DGV地盤データ.Rows.RemoveAt(SelRowIndex2)
            ' Inserting at 層メモリ数 - 1 right after the removal keeps the row count unchanged; with
            ' 層メモリ数 = 20, deleting row 5 shifts rows 6 to 19 up one and adds a blank row 19 that
            ' holds row 5's 材料ID.
            DGV地盤データ.Rows.Insert(層メモリ数 - 1)

            ' Blank defaults by column: both checkbox columns get False, the three text columns
            ' get an empty string, 材料ID gets the carried ID and every other column gets DBNull.
            For i = 0 To DGV地盤データ.ColumnCount - 1
                Select Case DGV地盤データ.Columns(i).Name
                    Case "水位層", "地震波入力層"
                        DGV地盤データ.Item(i, 層メモリ数 - 1).Value = False

                    Case "土質", "モデル", "モデル設定"
                        DGV地盤データ.Item(i, 層メモリ数 - 1).Value = ""

                    Case "材料ID"
                        DGV地盤データ.Item(i, 層メモリ数 - 1).Value = MatID

                    Case Else
                        DGV地盤データ.Item(i, 層メモリ数 - 1).Value = DBNull.Value

                End Select
            Next

            'DTにRead
            層Noリナンバー()

        Finally
            isEventEnabled = True
        End Try
    End Sub

    Private Sub ToolStripMenuItem行を挿入_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSM_Item_行を挿入.Click
        If isEventEnabled AndAlso DGV地盤データ.SelectedCells.Count <> 0 Then
        Else
            Exit Sub
        End If

        isEventEnabled = False
        Try

            Dim SelRowIndex2 As Integer = DGV地盤データ.SelectedCells(0).RowIndex
            Dim MatID As Integer = 0
            ' Here the ID comes from the last row, which is about to be dropped; its other data is
            ' discarded and only its 材料ID survives, on the new row.
            Dim objMatID = DGV地盤データ.Item("材料ID", 層メモリ数 - 1).Value
            If objMatID IsNot Nothing AndAlso Not IsDBNull(objMatID) Then
                MatID = CInt(objMatID)
            End If

            DGV地盤データ.Rows.RemoveAt(層メモリ数 - 1)
            ' Removing first means the new row lands at the selected index and the rows from there
            ' shift down; with 層メモリ数 = 20 and row 3 selected, old rows 3 to 18 become 4 to 19 and
            ' old row 19 is gone.
            DGV地盤データ.Rows.Insert(SelRowIndex2)

            ' Same defaults as in row deletion, applied to the inserted row.
            For i = 0 To DGV地盤データ.ColumnCount - 1
                Select Case DGV地盤データ.Columns(i).Name
                    Case "水位層", "地震波入力層"
                        DGV地盤データ.Item(i, SelRowIndex2).Value = False

                    Case "土質", "モデル", "モデル設定"
                        DGV地盤データ.Item(i, SelRowIndex2).Value = ""

                    Case "材料ID"
                        DGV地盤データ.Item(i, SelRowIndex2).Value = MatID

                    Case Else
                        DGV地盤データ.Item(i, SelRowIndex2).Value = DBNull.Value

                End Select

            Next

            'DTにRead
            層Noリナンバー()

        Finally
            isEventEnabled = True
        End Try
    End Sub


    Private Sub クリップボードコピー()
        If DGV地盤データ.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        ' Each selected cell is recorded as column, row and value, with a Nothing value stored as
        ' an empty string; the table is disposed when the Using block ends, early exits included.
        Using dtSel As New DataTable()
            dtSel.Columns.Add("col", GetType(Integer))
            dtSel.Columns.Add("row", GetType(Integer))
            dtSel.Columns.Add("val", GetType(Object))

            Dim SelCells As DataGridViewSelectedCellCollection = DGV地盤データ.SelectedCells

            For i = 0 To SelCells.Count - 1
                Dim dr As DataRow = dtSel.NewRow()
                dr("col") = SelCells(i).ColumnIndex
                dr("row") = SelCells(i).RowIndex
                dr("val") = If(SelCells(i).Value, "")
                dtSel.Rows.Add(dr)
            Next

            Dim ordered() As DataRow = dtSel.Select(Nothing, "row ASC , col ASC")

            If ordered.Length = 0 Then
                Exit Sub
            End If

            ' These bounds form the smallest rectangle holding every selected cell, and the text
            ' below covers that whole rectangle.
            Dim r1 As Integer = Integer.MaxValue
            Dim r2 As Integer = Integer.MinValue
            Dim c1 As Integer = Integer.MaxValue
            Dim c2 As Integer = Integer.MinValue
            For Each dt As DataRow In ordered
                Dim r As Integer = CInt(dt("row"))
                Dim c As Integer = CInt(dt("col"))

                If r < r1 Then
                    r1 = r
                End If
                If r > r2 Then
                    r2 = r
                End If

                If c < c1 Then
                    c1 = c
                End If
                If c > c2 Then
                    c2 = c
                End If
            Next

            Dim PasteStr As New StringBuilder()
            ' Example: cells (row 1, col 2) and (row 2, col 4) of visible columns 2 to 4 give 2 rows by 3 columns,
            ' "v<TAB><TAB>" CR "<TAB><TAB>v".
            For r As Integer = r1 To r2
                For c As Integer = c1 To c2
                    ' The paste fills visible columns only, so hidden columns give no field.
                    If Not DGV地盤データ.Columns(c).Visible Then Continue For
                    ' Finds this position's recorded value; a position inside the rectangle that
                    ' was not selected matches no row and leaves an empty field.
                    Dim rows() As DataRow = dtSel.Select($"row = {r} AND col = {c}")
                    If rows.Length > 0 Then
                        PasteStr.Append(rows(0)("val").ToString())
                    End If

                    If c < c2 Then
                        PasteStr.Append(Chr(9))
                    End If
                Next
                If r < r2 Then
                    ' Rows are separated by a lone carriage return, and no separator follows the
                    ' last row or the last column.
                    PasteStr.Append(Chr(13))
                End If
            Next

            ''クリップボードに格納
            If PasteStr.Length > 0 Then
                ' Clipboard.SetText rejects an empty string, so text is set only when something
                ' was built; the clipboard is cleared and the thread paused 100 ms before setting
                ' it.
                Clipboard.Clear()
                Threading.Thread.Sleep(100)
                Clipboard.SetText(PasteStr.ToString)
            End If
        End Using

    End Sub

End Class
