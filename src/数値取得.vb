' A WinForms dialog that shows the data behind a chart as read-only numbers in a grid and lets the
' user copy cells to the clipboard as tab-separated text. The caller fills the public fields
' before showing the form. On Load, the form checks the chart, styles the grid, then loads the
' data. Loading copies DTx, drops one of a paired "T"/"f" column set, removes rows holding NaN or
' infinite values, optionally sorts by xColName, and binds the result with X/Y number formats and
' header names. Both copy handlers share one routine that builds text from the selected cells.
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting

Public Class 数値取得

    Private ReadOnly Torf As String

    ' Formから渡される情報
    Public CHARTx As Chart    ' Form2のChart Control
    Public DTx As DataTable                 'X軸座標及びY軸座標
    Public xColName As String
    Public ケース表示名() As String
    Public yColStartID As Integer
    Public 数値FormatX As String
    Public 数値FormatY As String
    ''' <summary>
    ''' When True, rows are passed through DTソート on xColName before display; False keeps the row
    ''' order of DTx.
    ''' </summary>
    Public ソートSW As Boolean = True

    Private Sub 数値取得_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the chart is checked here; a missing DTx or xColName makes 数値データ読込 do nothing,
        ' leaving the grid as 初期設定 styled it.
        If CHARTx Is Nothing Then
            MessageBox.Show("チャートデータが正しく設定されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        初期設定()

        数値データ読込()

    End Sub

    ''' <summary>
    ''' Styles whatever columns the grid already has; 数値データ読込 clears and regenerates the columns, so
    ''' these settings stay visible only when loading exits early.
    ''' </summary>
    Private Sub 初期設定()

        With Me.DGV波形数値データ
            .AutoSize = False
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False
            .ReadOnly = True
            .Visible = True
            .Focus()
            .RowHeadersVisible = False 'Trueにするとどの行が選択されているか表示される
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            '==========================================================================================================
            '2項目をY軸とする
            '==========================================================================================================
            For i = 0 To Math.Min(3, .Columns.Count - 1)
                ' Math.Min(3, Count - 1) limits this to the first four columns, and with no
                ' columns the loop 0 To -1 runs nothing; column 0 is then given the X format
                ' below.
                With .Columns(i)
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Width = 70
                    .SortMode = DataGridViewColumnSortMode.Automatic
                    '表示の数値Formatは数値FormatYとする
                    .DefaultCellStyle.Format = 数値FormatY
                End With
            Next
            '==========================================================================================================
            '1項目をX軸とする
            '==========================================================================================================
            If .Columns.Count > 0 Then
                With .Columns(0)
                    '表示の数値Formatは数値FormatXとする
                    .DefaultCellStyle.Format = 数値FormatX
                    ' The header takes the chart's X axis title only when a chart area exists,
                    ' otherwise it keeps its current text.
                    If Me.CHARTx.ChartAreas.Count > 0 AndAlso Me.CHARTx.ChartAreas(0).AxisX IsNot Nothing Then
                        .HeaderText = Me.CHARTx.ChartAreas(0).AxisX.Title
                    End If
                End With
            End If
        End With
    End Sub

    Private Sub 数値データ読込()

        If Not (Me.CHARTx Is Nothing) AndAlso Not (Me.DTx Is Nothing) _
            AndAlso Me.DTx.Columns.Count <> 0 _
                AndAlso Not String.IsNullOrWhiteSpace(xColName) AndAlso Me.DTx.Columns.Contains(xColName) Then

            ' Work on a copy so that removing columns and the primary key never alters the
            ' caller's DTx.
            Dim DTN As DataTable = Me.DTx.Copy
            '---------------------------------------------------------------------------------------------------------------------------------------
            'DTNに"T","f"が配列されていれば"T","f"を削除
            If DTN.Columns.Contains("T") AndAlso DTN.Columns.Contains("f") Then
                'DTのプライマリキーの制約を解除しないと列削除で例外発生
                If DTN.PrimaryKey.Length > 0 Then
                    ' Assigning an empty key array drops the constraint so either column can be
                    ' removed.
                    DTN.PrimaryKey = {}
                End If
                ' The comparison is ordinal and case-sensitive; if xColName is neither "T" nor
                ' "f", both columns stay.
                If String.Equals(xColName, "T", StringComparison.Ordinal) Then
                    DTN.Columns.Remove("f")
                ElseIf String.Equals(xColName, "f", StringComparison.Ordinal) Then
                    DTN.Columns.Remove("T")
                End If
            End If

            '---------------------------------------------------------------------------------------------------------------------------------------
            'フィルタ処理
            Dim DTF As DataTable = DTN.Clone
            For Each drA As DataRow In DTN.Rows
                Dim tfOK As Boolean = True
                ' Every column of a row must give a finite value; one bad cell, e.g. x=0.5 with
                ' y=NaN, drops the whole row.
                For Each colA As DataColumn In DTN.Columns
                    'DataGridView表示で問題になるNaN,Infinityの除外
                    Dim 値 As Double = GetSafeDRtoDouble(drA, colA.ColumnName, Double.NaN)
                    If Double.IsNaN(値) OrElse Double.IsInfinity(値) Then
                        tfOK = False
                        Exit For
                    End If
                Next
                ' DTF was cloned from DTN, so the imported row matches its schema.
                If tfOK = True Then DTF.ImportRow(drA)
            Next
            ' If no row survives, the grid keeps its earlier columns and contents.
            If DTF.Rows.Count = 0 Then
                Exit Sub
            End If

            '----------------------------------------------------------------------
            'xColName列でソート
            Dim DT As DataTable
            If ソートSW Then
                DT = DTソート(DTF, xColName)
            Else
                DT = DTF
            End If
            ' Guards against DTソート returning Nothing or an empty table.
            If DT Is Nothing OrElse DT.Rows.Count = 0 Then Exit Sub

            '----------------------------------------------------------------------
            '========================================================================================================
            '波形データをデータグリッドビューに表示
            '========================================================================================================
            With Me.DGV波形数値データ
                ' Unbinding and clearing columns first makes AutoGenerateColumns rebuild the
                ' columns from DT's schema.
                .DataSource = Nothing
                .Columns.Clear()
                .AutoGenerateColumns = True
                .AllowUserToAddRows = False
                .AllowUserToResizeColumns = True
                .AllowUserToResizeRows = False
                .ReadOnly = True
                .RowHeadersVisible = False 'Trueにするとどの行が選択されているか表示される
                .EnableHeadersVisualStyles = False
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                Me.DGV波形数値データ.DataSource = DT

                ' The X column is found by name rather than position, because column removal and
                ' generated order can move it.
                Dim idx As Integer = DT.Columns.IndexOf(xColName)
                For i As Integer = 0 To DGV波形数値データ.Columns.Count - 1
                    With DGV波形数値データ.Columns(i)
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .SortMode = DataGridViewColumnSortMode.Automatic
                        .Width = 100
                        '自動設定では列表示順が逆 　"x", "y", "y2", "y3" に対して "y3", "y2", "y", "x"
                        If i = idx Then
                            '表示の数値Formatは数値FormatXとする
                            .DefaultCellStyle.Format = 数値FormatX
                            If Me.CHARTx.ChartAreas.Count > 0 AndAlso Me.CHARTx.ChartAreas(0).AxisX IsNot Nothing Then
                                .HeaderText = Me.CHARTx.ChartAreas(0).AxisX.Title
                            End If
                        Else
                            '表示の数値FormatはY軸の数値FormatYとする
                            .DefaultCellStyle.Format = 数値FormatY
                        End If
                    End With
                Next

                If Me.ケース表示名 IsNot Nothing Then
                    Dim nameCnt As Integer = Me.ケース表示名.Length
                    Dim colCnt As Integer = DGV波形数値データ.Columns.Count
                    ' The bound Math.Min(nameCnt, colCnt - 1) - 1 keeps ColId below colCnt; with 3
                    ' names and 3 columns, i runs 0..1, columns 1 and 2 get names 0 and 1, and the
                    ' third name is unused.
                    For i As Integer = 0 To Math.Min(nameCnt, colCnt - 1) - 1
                        Dim ColId As Integer = i + 1
                        Dim nameA As String = ケース表示名(i)
                        If Not String.IsNullOrWhiteSpace(nameA) Then
                            DGV波形数値データ.Columns(ColId).HeaderText = nameA
                        End If
                    Next
                End If

                '========================================================================================================
            End With '(Me.DGV波形数値データ)
        End If

    End Sub

    Private Sub 戻るボタン_Click(sender As Object, e As EventArgs) Handles 戻るボタン.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' DataGridviewの選択を全てクリップボードにコピーする
    ''' </summary>
    Private Sub BTコピー_Click(sender As Object, e As EventArgs) Handles BTコピー.Click
        ' Selecting all first makes this button copy the whole grid, while the context-menu item
        ' copies only the current selection.
        Me.DGV波形数値データ.SelectAll()
        クリップボードコピー()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        クリップボードコピー()
    End Sub

    ''' <summary>
    ''' Copies the rectangle spanned by the lowest and highest selected row and column; unselected
    ''' cells inside it become empty fields, so columns stay aligned. Selecting (row 0, col 0) and
    ''' (row 2, col 1) yields 3 lines of 2 fields each.
    ''' </summary>
    Private Sub クリップボードコピー()
        With Me.DGV波形数値データ
            If .SelectedCells.Count = 0 Then Exit Sub '選択されたセルがない場合は何もしない
            Dim Lst選択データ As List(Of DataGridViewCell) = .SelectedCells.Cast(Of DataGridViewCell).ToList
            Dim rowA As Integer = Lst選択データ.Min(Function(c) c.RowIndex)
            Dim rowB As Integer = Lst選択データ.Max(Function(c) c.RowIndex)
            Dim colA As Integer = Lst選択データ.Min(Function(c) c.ColumnIndex)
            Dim colB As Integer = Lst選択データ.Max(Function(c) c.ColumnIndex)
            Dim values As New StringBuilder()

            For i As Integer = rowA To rowB
                For j As Integer = colA To colB
                    ' The grid indexer takes the column first, then the row.
                    Dim cell As DataGridViewCell = DGV波形数値データ(j, i)
                    ' FormattedValue applies the column's format string, so the copied text
                    ' matches what the grid shows.
                    If cell.Selected AndAlso cell.FormattedValue IsNot Nothing Then
                        values.Append(cell.FormattedValue.ToString())
                    End If
                    ' Tabs and line breaks go only between fields and rows, so the text has no
                    ' trailing separator.
                    If j < colB Then values.Append(ControlChars.Tab)
                Next
                If i < rowB Then values.Append(ControlChars.CrLf)
            Next

            If values.Length > 0 Then
                Try
                    ' copy=True keeps the text on the clipboard after the application exits; if
                    ' the clipboard is busy, the call retries 5 times at 100 ms intervals.
                    Clipboard.SetDataObject(values.ToString(), True, 5, 100)
                    MessageBox.Show("クリップボードに値をコピーしました。", "コピー", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    ' Any exception, including one after the retries run out, is reported only as
                    ' a generic failure message.
                    MessageBox.Show("クリップボードへのコピーに失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If

        End With

    End Sub

End Class
