' Copies the caller's DataTable and binds it to a DataGridView whose column 0 is a read-only label
' column and whose other columns hold numbers. Typing is filtered to digits and one decimal point,
' and validation accepts only numbers or blanks. A blank or a lone "." is stored as DBNull. Copy,
' cut, paste and delete work from the keyboard and from a context menu, and paste spreads
' tab-separated text over the visible columns. On Apply or Back, the pending edit is committed,
' the paired T and f columns are recomputed as reciprocals, and DataChanged hands the copied table
' to listeners.
Imports System.ComponentModel

Public Class グラフマーカー表示

    ''' <summary>
    ''' Raised by both buttons with the form's own copy of the table, after the T and f columns have
    ''' been reconciled.
    ''' </summary>
    Public Event DataChanged(ByVal sender As Object,
                             ByVal dt2 As DataTable)
    ''' <summary>
    ''' Private copy of the caller's table; edits reach the caller only through DataChanged, and the
    ''' copy is disposed when the form closes.
    ''' </summary>
    Private ReadOnly _DT As DataTable
    ''' <summary>
    ''' Visibility per column by index; its length also fixes the number of T/f column pairs used in
    ''' Tとf整合.
    ''' </summary>
    Private ReadOnly _列表示 As Boolean()
    ''' <summary>
    ''' Optional header captions by column index; Nothing or a shorter array leaves the remaining
    ''' headers at their defaults.
    ''' </summary>
    Private ReadOnly _列名 As String()

    ''' <summary>
    ''' Copies DT, so closing the window without pressing a button leaves the caller's table
    ''' unchanged; the two arrays are kept as given.
    ''' </summary>
    Public Sub New(DT As DataTable, 列表示 As Boolean(), 列名 As String())
        Call MyBase.New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()
        ' InitializeComponent() の呼び出しの後で初期化を追加します。
        _DT = DT.Copy()
        _列表示 = 列表示
        _列名 = 列名
    End Sub

    ''' <summary>
    ''' バインド
    ''' </summary>
    Private Sub グラフマーカー表示_Load(sender As Object, e As EventArgs) _
    Handles MyBase.Load

        With Me.DataGridView1
            .DataSource = _DT

            'プロパティをひとつずつ設定
            For i As Integer = 0 To Math.Min(_DT.Columns.Count, _列表示.Length) - 1
                ' Only columns that have both a table column and a visibility flag are configured
                ' here; any extra table columns keep the grid defaults apart from the settings
                ' below.
                .Columns(i).Visible = _列表示(i)
                If _列名 IsNot Nothing AndAlso i < _列名.Length Then .Columns(i).HeaderText = _列名(i)
                .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None

                .Columns(i).Width = 90
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' Column 0 is the read-only label column, shown wider and greyed; every edit, paste
            ' and delete handler below skips it.
            .Columns(0).Width = 150
            .Columns(0).ReadOnly = True
            .Columns(0).DefaultCellStyle.BackColor = SystemColors.Control

            For i As Integer = 1 To _DT.Columns.Count - 1
                ' N3 is display formatting only, so 0.5 shows as 0.500 while the stored Double
                ' keeps full precision.
                .Columns(i).DefaultCellStyle.Format = "N3"
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next

            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            .RowHeadersVisible = False                                  '行ヘッダを非表示にする
            .EnableHeadersVisualStyles = False                          'ヘッダのスタイルを変更
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToAddRows = False                                 '行の追加を無効にする
            .AllowUserToResizeColumns = True                            '列のサイズを変更可能にする
            .AllowUserToResizeRows = False                              '行のサイズを変更を不可にする

            .Visible = True
            .ContextMenuStrip = ContextMenuStrip1

            .Focus()

            ' Starts editing at the first cell only when rows exist, because Item(0, 0) needs a
            ' row.
            If 0 < .RowCount Then
                .CurrentCell = DataGridView1.Item(0, 0)
                .BeginEdit(True)
            End If
        End With
    End Sub
    ''' <summary>
    ''' T a列を編集したら f aを更新 (T b列を編集したら f bを更新) 
    ''' </summary>
    Private Sub BT適用_Click(sender As Object, e As EventArgs) _
        Handles BT適用.Click
        ' Ending the cell edit first runs CellValidating and CellParsing, so the typed text
        ' reaches the row before it is committed.
        If DataGridView1.IsCurrentCellInEditMode Then
            DataGridView1.EndEdit()
        End If
        ' The row stays in edit after its cell edit ends; committed here, a copy of _DT holds the typed value.
        Me.BindingContext(_DT).EndCurrentEdit()
        ' Reconciliation happens only here and in BT戻る, so typed or pasted values update their
        ' paired column only when a button is pressed.
        Tとf整合()
        RaiseEvent DataChanged(Me, _DT)
    End Sub
    Private Sub BT戻る_Click(sender As Object, e As EventArgs) Handles BT戻る.Click
        If DataGridView1.IsCurrentCellInEditMode Then
            DataGridView1.EndEdit()
        End If
        ' The row stays in edit after its cell edit ends; committed here, a copy of _DT holds the typed value.
        Me.BindingContext(_DT).EndCurrentEdit()
        Tとf整合()
        RaiseEvent DataChanged(Me, _DT)
        ' Listeners run synchronously, before the form closes.
        Me.Close()
    End Sub

    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) _
    Handles Me.FormClosed
        ' Unbinds first so the grid no longer refers to the table that is about to be disposed.
        DataGridView1.DataSource = Nothing
        For Each item In {_DT}
            item?.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' T a列を編集したら f aを更新 (T b列を編集したら f bを更新) 
    ''' </summary>
    Private Sub Tとf整合()
        ' Runs only when column 1's name contains the letter T; any other table is left unchanged.
        If _DT Is Nothing OrElse _DT.Columns.Count < 2 Then
            Return
        ElseIf Not _DT.Columns(1).ColumnName.Contains("T") Then
            Return
        End If

        If _列表示 Is Nothing OrElse _列表示.Length = 0 Then Return
        ' Column 0 is the label, the next n columns hold T and the last n hold f, so 7 flags give
        ' n = 3: T in columns 1–3 and f in columns 4–6.
        Dim n As Integer = CInt((_列表示.Length - 1) / 2)  'points数

        ' Whether column 1 is shown picks the source: if it is visible, the T columns are read and
        ' f is written; otherwise the f columns are read and T is written.
        If DataGridView1.Columns.Count > 1 AndAlso DataGridView1.Columns(1).Visible = True Then
            For j As Integer = 1 To n
                For i As Integer = 0 To DataGridView1.Rows.Count - 1
                    Dim Tの値 As Double = 0.0
                    If Double.TryParse(DataGridView1.Rows(i).Cells(j).Value?.ToString(), Tの値) Then
                        ' f = 1 / T, so T = 0.25 gives f = 4; zero, negative or unparseable input
                        ' writes DBNull instead of dividing.
                        If 0 < Tの値 Then
                            Dim f As Double = 1 / Tの値
                            DataGridView1.Rows(i).Cells(j + n).Value = f
                        Else
                            DataGridView1.Rows(i).Cells(j + n).Value = DBNull.Value
                        End If
                    Else
                        DataGridView1.Rows(i).Cells(j + n).Value = DBNull.Value
                    End If
                Next
            Next
        Else
            ' Same reciprocal rule in reverse: f in column j feeds T in column j − n, so f = 2
            ' gives T = 0.5.
            For j As Integer = 1 + n To n + n
                For i As Integer = 0 To DataGridView1.Rows.Count - 1
                    Dim Tの値 As Double = 0.0
                    If Double.TryParse(DataGridView1.Rows(i).Cells(j).Value?.ToString(), Tの値) Then
                        If 0 < Tの値 Then
                            Dim f As Double = 1 / Tの値
                            DataGridView1.Rows(i).Cells(j - n).Value = f
                        Else
                            DataGridView1.Rows(i).Cells(j - n).Value = DBNull.Value
                        End If
                    Else
                        DataGridView1.Rows(i).Cells(j - n).Value = DBNull.Value
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object,
                                            e As DataGridViewEditingControlShowingEventArgs) _
    Handles DataGridView1.EditingControlShowing

        ' The editing TextBox is reused from cell to cell, so the handler is removed before it is
        ' added to keep exactly one subscription, and it is only removed for column 0.
        Dim textBox As TextBox = TryCast(e.Control, TextBox)
        If textBox IsNot Nothing Then
            If DataGridView1.CurrentCell.ColumnIndex <> 0 Then
                RemoveHandler textBox.KeyPress, AddressOf TextBox_KeyPress
                AddHandler textBox.KeyPress, AddressOf TextBox_KeyPress
            Else
                RemoveHandler textBox.KeyPress, AddressOf TextBox_KeyPress
            End If
        End If

    End Sub

    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim currentText = CType(sender, TextBox)

        ' 許可する文字（数字、バックスペース、小数点）
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c Then
            ' Control characters pass, so Backspace and Ctrl shortcuts still work; a minus sign is
            ' rejected, so negative values cannot be typed.
            e.Handled = True
        End If

        ' すでに小数点が含まれている場合、2回目の入力を無効化
        If e.KeyChar = "."c AndAlso currentText.Text.Contains(".") Then
            e.Handled = True
        End If
    End Sub
    Private Sub DataGridView1_CellValidating(sender As Object,
                                     e As DataGridViewCellValidatingEventArgs) _
    Handles DataGridView1.CellValidating
        If e.ColumnIndex = 0 Then Return
        Dim strValue As String = e.FormattedValue.ToString().Trim()
        Dim outValue As Double

        ' A lone "." or a blank passes validation here and is turned into DBNull by CellParsing,
        ' which runs after validation.
        If strValue = "." OrElse String.IsNullOrWhiteSpace(strValue) Then Return

        ' Any other text must parse as a Double; otherwise the edit is cancelled and the cell
        ' stays in edit mode.
        If Not Double.TryParse(strValue, outValue) Then
            MessageBox.Show("数値または空白を入力してください。")
            e.Cancel = True
        End If

    End Sub
    Private Sub DataGridView1_CellParsing(sender As Object,
                             e As DataGridViewCellParsingEventArgs) _
    Handles DataGridView1.CellParsing
        If e.ColumnIndex = 0 Then Return

        If e.Value Is Nothing Then Return

        Dim strValue As String = e.Value.ToString().Trim()

        ' Setting ParsingApplied keeps the grid from converting the text itself, which would fail
        ' for ".".
        If strValue = "." OrElse strValue = "" Then
            e.Value = DBNull.Value
            e.ParsingApplied = True
        End If

    End Sub

    Private Sub DataGridView1_DataError(sender As Object,
                                        e As DataGridViewDataErrorEventArgs) _
    Handles DataGridView1.DataError
        ' 例外を無視する（何もしない）
        e.ThrowException = False
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Used by paste: "." or "" becomes DBNull, parseable text becomes a Double, and anything else
    ''' is assigned as text; an exception from the assignment is swallowed, so one bad item does not
    ''' stop the paste.
    ''' </summary>
    Private Shared Sub SetCellValue(cell As DataGridViewCell, ByVal value As String)
        Try
            If value = "." OrElse value = "" Then
                cell.Value = DBNull.Value
            Else
                Dim d As Double
                If Double.TryParse(value, d) Then
                    cell.Value = d
                Else
                    cell.Value = value
                End If
            End If
        Catch ex As Exception
            'Nop
        End Try

    End Sub
    Private Sub CopyCells()
        'How to copy what currently shows
        If DataGridView1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' Relies on the ClipboardCopyMode set in Load, so the clipboard gets tab-separated
            ' cell text without headers, the format PasteCells splits on.
            Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
        End If
    End Sub

    Private Sub PasteCells()
        If DataGridView1.CurrentCell Is Nothing Then Return

        Dim dataObj As IDataObject = Clipboard.GetDataObject()
        If dataObj Is Nothing OrElse Not dataObj.GetDataPresent(DataFormats.Text) Then Return

        ' CRLF is normalised to LF, trailing line breaks are dropped and empty lines removed, so
        ' "1\t2\r\n3\r\n" gives two rows.
        Dim rows = CStr(dataObj.GetData(DataFormats.Text)) _
            .Replace(vbCrLf, vbLf) _
            .TrimEnd(CChar(vbLf)).Split(New Char() {CChar(vbLf)}, StringSplitOptions.RemoveEmptyEntries)

        If rows Is Nothing OrElse rows.Length = 0 Then Return

        ' A single value without tabs, pasted over several selected cells, is filled into each of
        ' them.
        Dim isVerticalColumn As Boolean = rows.Length = 1 AndAlso Not rows(0).Contains(vbTab)

        DataGridView1.SuspendLayout()
        Try
            ' 縦貼り付け
            If isVerticalColumn AndAlso DataGridView1.SelectedCells.Count > 1 Then
                Dim cellValue As String = rows(0).Trim()

                For Each selectedCell As DataGridViewCell In DataGridView1.SelectedCells
                    If selectedCell.ColumnIndex = 0 OrElse
                   Not selectedCell.Visible OrElse
                   selectedCell.ReadOnly Then Continue For

                    SetCellValue(selectedCell, cellValue)
                Next
                ' Return still runs the Finally block, so layout resumes.
                Return
            End If

            Dim currentRowIndex As Integer = DataGridView1.CurrentCell.RowIndex
            Dim currentColIndex As Integer = DataGridView1.CurrentCell.ColumnIndex

            For i As Integer = 0 To rows.Length - 1
                Dim r = currentRowIndex + i
                ' Rows past the last grid row are dropped; no rows are added.
                If r >= DataGridView1.RowCount Then Exit For

                Dim items() As String = rows(i).Split(CChar(vbTab))

                Dim offset As Integer = 0
                For j As Integer = 0 To items.Length - 1
                    Dim targetColIndex As Integer = -1
                    ' offset carries on from the last column used, so each item goes to the next
                    ' visible non-label column: with the current cell in column 1 and column 2
                    ' hidden, "1.5\t2" puts 1.5 in column 1 (offset 1) and 2 in column 3 (offset
                    ' 3).
                    For k As Integer = currentColIndex + offset To DataGridView1.ColumnCount - 1
                        If DataGridView1.Columns(k).Visible AndAlso k <> 0 Then
                            targetColIndex = k
                            offset = (k - currentColIndex) + 1
                            Exit For
                        End If
                    Next
                    ' Items beyond the last usable column are discarded.
                    If targetColIndex = -1 Then Exit For

                    Dim cell As DataGridViewCell = DataGridView1(targetColIndex, r)
                    ' A read-only target still uses up its item, so later items are not shifted
                    ' left.
                    If cell.ReadOnly Then Continue For
                    SetCellValue(cell, items(j).Trim())
                Next
            Next
        Finally
            DataGridView1.ResumeLayout()
        End Try

    End Sub

    Private Sub DeleteSelectedCells()

        If DataGridView1.SelectedCells.Count = 0 Then Return
        DataGridView1.SuspendLayout()
        Try
            For Each selectedCell As DataGridViewCell In DataGridView1.SelectedCells
                If selectedCell.ColumnIndex = 0 OrElse
               Not selectedCell.OwningColumn.Visible OrElse
               selectedCell.ReadOnly Then Continue For

                ' Clears to DBNull, the same empty value that typing a blank produces.
                selectedCell.Value = DBNull.Value
            Next
        Finally
            DataGridView1.ResumeLayout()
        End Try
    End Sub


    Private Sub DataGridView1_KeyDown(sender As Object,
                                          e As KeyEventArgs) _
    Handles DataGridView1.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.V Then
            PasteCells()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.X Then
            切り取りToolStripMenuItem_Click(Nothing, Nothing)
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.C Then
            CopyCells()
            e.Handled = True
        ElseIf e.Control AndAlso e.KeyCode = Keys.D OrElse e.KeyCode = Keys.Delete Then
            DeleteSelectedCells()
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' メニュー利用可否
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) _
    Handles ContextMenuStrip1.Opening
        ' Hit-tests the mouse position, not the current cell: cut, paste and delete need a data
        ' cell outside column 0, while copy needs only a row; over a header the row index is −1,
        ' which disables all four.
        Dim clientP As Point = DataGridView1.PointToClient(MousePosition)
        Dim hti As DataGridView.HitTestInfo = DataGridView1.HitTest(clientP.X, clientP.Y)

        Dim enableCut As Boolean = (hti.ColumnIndex > 0 AndAlso hti.RowIndex >= 0)

        切り取りToolStripMenuItem.Enabled = enableCut
        コピーToolStripMenuItem.Enabled = (hti.RowIndex >= 0)
        貼り付けToolStripMenuItem.Enabled = enableCut
        削除ToolStripMenuItem.Enabled = enableCut
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 切り取りToolStripMenuItem.Click
        ' Copies before clearing, so the clipboard holds the old values.
        CopyCells()
        DeleteSelectedCells()
    End Sub
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles コピーToolStripMenuItem.Click
        CopyCells()
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 貼り付けToolStripMenuItem.Click
        PasteCells()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles 削除ToolStripMenuItem.Click
        DeleteSelectedCells()
    End Sub
End Class
