' Pastes tab-separated clipboard text into the ground-data grid, anchored at the top-left of the
' current selection. Each entry from GetLine is taken as one row and split on tabs, and the
' resulting fields are laid across visible columns only, so hidden columns are skipped rather than
' overwritten. Read-only or hidden cells are left alone, and each value is converted by column
' name. Setting a flag column also writes the chosen row number into DTVarious(0).
Imports FastColoredTextBoxNS
Imports System.Numerics

Partial Public Class 地盤入力
    Inherits System.Windows.Forms.Form

    Private Sub クリップボード貼り付け()
        Dim strData As String()
        ' クリップボードからデータを取得
        If Clipboard.ContainsText = False Then
            Exit Sub
        End If
        strData = GetLine(Clipboard.GetText)
        If strData Is Nothing OrElse strData.Length = 0 Then
            Exit Sub
        End If
        If DGV地盤データ.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        ' 選択された範囲の先頭位置を取得
        Dim 左上列位置 As Integer = DGV地盤データ.SelectedCells(0).ColumnIndex
        Dim 左上行位置 As Integer = DGV地盤データ.SelectedCells(0).RowIndex

        ' The selection may be non-contiguous, so the anchor is the minimum row and the minimum
        ' column taken separately; that cell need not itself be selected.
        For ii = 1 To DGV地盤データ.SelectedCells.Count - 1
            左上列位置 = Math.Min(左上列位置, DGV地盤データ.SelectedCells(ii).ColumnIndex)
            左上行位置 = Math.Min(左上行位置, DGV地盤データ.SelectedCells(ii).RowIndex)
        Next

        '表示列のみの数を取得
        Dim mmc As Integer = 0
        ' mc maps a visible-column ordinal to the real column index, e.g. with column 1 hidden
        ' among 0..2, mc becomes {0, 2} and mmc is 2.
        Dim mc(DGV地盤データ.ColumnCount - 1) As Integer
        For ii = 0 To DGV地盤データ.ColumnCount - 1
            If DGV地盤データ.Columns(ii).Visible = True Then
                mmc = mmc + 1
                mc(mmc - 1) = ii
            End If
        Next
        ReDim Preserve mc(mmc - 1)

        ' mve is the anchor column's position within mc, so clipboard field jj lands in mc(mve +
        ' jj).
        Dim mve As Integer = -1
        For jj = 0 To 左上列位置
            If DGV地盤データ.Columns(jj).Visible = True Then
                mve = mve + 1
            End If
        Next

        ' クリップボードの内容を全て貼り付け
        For ii = 0 To strData.Length - 1
            ' Rows past the grid's end are dropped; no rows are added.
            If 左上行位置 + ii > DGV地盤データ.RowCount - 1 Then
                Exit For
            End If
            Dim buff As String() = strData(ii).Split(vbTab)
            For jj = 0 To buff.Length - 1
                If mve + jj > mmc - 1 Then
                    Exit For
                End If
                Dim c As Integer = mc(mve + jj)
                Dim r As Integer = 左上行位置 + ii
                If DGV地盤データ(c, r).ReadOnly = False And DGV地盤データ(c, r).Visible Then
                    Select Case DGV地盤データ.Columns(c).Name
                        Case "深度", "単重", "N値", "Vs", "Gmax", "hmin"
                            Dim d As Double
                            ' Text that fails to parse clears the cell to DBNull instead of
                            ' keeping the old value.
                            If Double.TryParse(buff(jj), d) Then
                                DGV地盤データ(c, r).Value = d
                            Else
                                DGV地盤データ(c, r).Value = System.DBNull.Value
                            End If
                        Case "水位層", "地震波入力層"
                            Dim f As Boolean
                            If Boolean.TryParse(buff(jj), f) Then
                                If f = True Then
                                    ' Only one row may hold True, so rows 0 to 層メモリ数 - 1 are
                                    ' cleared first; the stored number is 1-based, so True pasted
                                    ' at row 4 records 5.
                                    For kk = 0 To 層メモリ数 - 1
                                        DGV地盤データ(c, kk).Value = False
                                    Next
                                    DGV地盤データ(c, r).Value = True
                                    DTVarious(0)(DGV地盤データ.Columns(c).Name) = r + 1
                                Else
                                    DGV地盤データ(c, r).Value = False
                                End If
                            Else
                                DGV地盤データ(c, r).Value = False
                            End If
                        Case "土質", "モデル"
                            Dim mia As DataGridViewComboBoxCell.ObjectCollection = DirectCast(DGV地盤データ.Columns(c), DataGridViewComboBoxColumn).Items
                            ' The cell stays empty unless the text exactly matches an item's
                            ' ToString.
                            DGV地盤データ(c, r).Value = ""
                            For kk = 0 To mia.Count - 1
                                If mia(kk).ToString = buff(jj) Then
                                    DGV地盤データ(c, r).Value = mia.Item(kk)
                                    Exit For
                                End If
                            Next
                    End Select
                End If
            Next
        Next

    End Sub

End Class
