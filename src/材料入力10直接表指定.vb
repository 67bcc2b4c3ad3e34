' Edits the directly specified nonlinear curve of one ground layer and plots it. Each data column
' holds one point: strain γ, G/Gmax and damping h(%), drawn as two series against a log-scaled γ
' axis. On load the form takes the layer from the owner 地盤入力's current grid row and fills the grid
' from copies of the owner's three tables, using the layer's 材料ID as the row. Typing, deleting,
' pasting, sorting and column insert/remove change the grid while isProgrammaticChange is set,
' then call グラフ作図 once to redraw. The update button runs five checks in order and stops at the
' first failure; only after all pass does データ登録 write the grid back into the owner's tables and
' grid before the form closes.
Imports System.Linq
Public Class 材料入力10直接表指定
    ''' <summary>
    ''' Compared with the owner's "モデル" cell for the layer; データ登録 writes the tables only when the
    ''' two match exactly.
    ''' </summary>
    Private ReadOnly 選択モデル As String = "非線形(直接表指定)"

    Private 層No As Integer
    ''' <summary>
    ''' Set by データ登録 to the count of numeric γ cells, and used there as the number of leading
    ''' columns to store.
    ''' </summary>
    Private 表指定リニア数 As Integer
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数
    ''' <summary>
    ''' Number of data columns in the grid and of numbered columns ("1".."N") in each table; every
    ''' loop in this form runs 0 to リニアメモリ数 - 1 and offsets by one past the title column.
    ''' </summary>
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数
    Private DT表指定γ As DataTable
    Private DT表指定G_Gmax As DataTable
    Private DT表指定h As DataTable
    ''' <summary>
    ''' One row per grid column, with γ, G/Gmax and h as columns, so that ソートγ can sort the points
    ''' with DataTable.Select; 999 marks an empty cell.
    ''' </summary>
    Private ReadOnly DT表指定_転置 As New DataTable
    Private ReadOnly DTグラフ As New DataTable
    ''' <summary>
    ''' While True, CellValueChanged, CellEnter and KeyDown return early, so bulk changes do not
    ''' redraw the chart once per cell; each bulk routine resets it in Finally and redraws once.
    ''' </summary>
    Private isProgrammaticChange As Boolean = False
    Private 親フォーム As 地盤入力
    Private ReadOnly chartFont As System.Drawing.Font = New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
    ''' <summary>
    ''' Smallest usable strain: minimum of the log X axis, x of the placeholder point, lower clamp
    ''' for plotted γ and lower input limit for row 0, because a log axis cannot show zero or
    ''' negative values.
    ''' </summary>
    Private Const ダミーγ As Double = 0.0000001

    Private Sub 材料入力10直接表指定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        親フォーム = CType(Me.Owner, 地盤入力)
        If 親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New Action(AddressOf Me.Close))
            Return
        End If

        ' Raised before the grid is built, so the CellEnter and CellValueChanged events fired
        ' during setup do not try to draw a chart whose series do not exist yet.
        isProgrammaticChange = True
        ' ダブルバッファを有効化
        ダブルバッファ有効化(DataGridView1)
        Me.SuspendLayout()
        Try
            更新ボタン.Enabled = TOP画面.ライセンス状態
            If 親フォーム.DGV地盤データ Is Nothing OrElse 親フォーム.DGV地盤データ.CurrentCell Is Nothing Then
                MessageBox.Show("地盤データの選択セルが無効です。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            層No = 親フォーム.DGV地盤データ.CurrentCell.RowIndex + 1
            Label層No.Text = "層No." & 層No

            DT表指定γ?.Dispose()
            DT表指定G_Gmax?.Dispose()
            DT表指定h?.Dispose()
            ' Copies only feed the initial grid values; saving in データ登録 writes to the owner's own
            ' tables, not to these copies.
            DT表指定γ = 親フォーム.DT表指定γ?.Copy()
            DT表指定G_Gmax = 親フォーム.DT表指定G_Gmax?.Copy()
            DT表指定h = 親フォーム.DT表指定h?.Copy()
            If DT表指定γ Is Nothing OrElse DT表指定G_Gmax Is Nothing OrElse DT表指定h Is Nothing Then
                MessageBox.Show("直接表指定のデータを読み込めませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            初期設定_DGV()
            初期設定_DT()
            初期設定_Chart()

            ContextMenuStrip = Nothing
            ToolStripStatusLabel1.Text = ""

            ' Selects the first γ cell; because the flag is still set, CellEnter returns early, so
            ' the chart is drawn explicitly afterwards.
            If DataGridView1.ColumnCount > 1 AndAlso DataGridView1.RowCount > 0 Then
                DataGridView1.CurrentCell = DataGridView1(1, 0)
            End If
            ' Drawn here because Mono raises no CellEnter when the grid takes the focus on showing.
            グラフ作図()
        Catch ex As Exception
            ' Any exception during setup closes the form after this message; ResumeLayout and the
            ' flag reset in Finally still run.
            MessageBox.Show("初期化処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New Action(AddressOf Me.Close))
        Finally
            Me.ResumeLayout()
            isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fixed 3-row grid whose column 0 holds read-only row titles; the per-row formats (7,
    ''' 3 and 2 decimals) match the DecimalPlaces returned by GetRowConfig.
    ''' </summary>
    Private Sub 初期設定_DGV()
        'カラム/列の追加
        DataGridView1.Columns.Add("", "")
        For i As Integer = 0 To リニアメモリ数 - 1
            DataGridView1.Columns.Add((i + 1).ToString(), (i + 1).ToString())
        Next i

        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1(0, 0).Value = "γ"
        DataGridView1(0, 1).Value = "G/Gmax"
        DataGridView1(0, 2).Value = "減衰定数h(%)"
        With DataGridView1.Rows
            .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Item(0).DefaultCellStyle.Format = "0.0000000"
            .Item(1).DefaultCellStyle.Format = "0.000"
            .Item(2).DefaultCellStyle.Format = "0.00"
        End With

        'タイトル列の設定
        With DataGridView1.Columns
            .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(0).Width = 80
            .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Item(0).ReadOnly = True
            .Item(0).DefaultCellStyle.BackColor = SystemColors.Control

            For i = 0 To リニアメモリ数 - 1
                .Item(i + 1).Width = 60
                .Item(i + 1).SortMode = DataGridViewColumnSortMode.NotSortable
            Next i
        End With

        With DataGridView1
            .RowHeadersVisible = False                                         'ヘッダなし
            .EnableHeadersVisualStyles = False                                 '色の変化 許可しない。
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter 'ヘッダーを中央寄せ
            .AllowUserToAddRows = False                                        '行の追加を禁止
            .AllowUserToResizeColumns = True                                   '幅調整をユーザー許可
            .AllowUserToResizeRows = False                                     '行の立幅調整を許可しない。
            .Visible = True
        End With

        ' データマッピング
        If 親フォーム.DGV地盤データ("材料ID", 層No - 1)?.Value IsNot Nothing Then
            ' 材料ID is 1-based, so ID 3 maps to table row 2 and its columns "1".."N" fill grid
            ' columns 1..N; an ID outside the table's rows leaves the grid empty.
            Dim rowIndex As Integer = CInt(親フォーム.DGV地盤データ("材料ID", 層No - 1).Value) - 1
            If rowIndex >= 0 AndAlso rowIndex < DT表指定γ.Rows.Count Then
                For i As Integer = 0 To リニアメモリ数 - 1
                    DataGridView1(i + 1, 0).Value = DT表指定γ.Rows(rowIndex).Item((i + 1).ToString())
                    DataGridView1(i + 1, 1).Value = DT表指定G_Gmax.Rows(rowIndex).Item((i + 1).ToString())
                    DataGridView1(i + 1, 2).Value = DT表指定h.Rows(rowIndex).Item((i + 1).ToString())
                Next i
            End If
        End If

        DataGridView1.ContextMenuStrip = ContextMenuStrip1
    End Sub

    ''' <summary>
    ''' Prepares the sort buffer with exactly リニアメモリ数 rows, so ソートγ can address row i for grid
    ''' column i + 1 without adding rows.
    ''' </summary>
    Private Sub 初期設定_DT()
        DT表指定_転置.Columns.Add("γ", GetType(Double))
        DT表指定_転置.Columns.Add("G/Gmax", GetType(Double))
        DT表指定_転置.Columns.Add("h", GetType(Double))
        For i As Integer = 0 To リニアメモリ数 - 1
            Dim row As DataRow = DT表指定_転置.NewRow()
            row("γ") = 999
            row("G/Gmax") = 999
            row("h") = 999
            DT表指定_転置.Rows.Add(row)
        Next i

        ' DTグラフ gets the same three Double columns as the sort buffer.
        DTグラフ.Columns.Add("γ", GetType(Double))
        DTグラフ.Columns.Add("G/Gmax", GetType(Double))
        DTグラフ.Columns.Add("h", GetType(Double))
    End Sub

    ''' <summary>
    ''' Plots h on the secondary Y axis (0–30 by default) so percentages and the 0–1 G/Gmax ratio
    ''' share one chart.
    ''' </summary>
    Private Sub 初期設定_Chart()
        With Me.Chart1.Series
            .Clear()
            .Add("G/Gmax")
            .Add("h")
            .Item("h").YAxisType = DataVisualization.Charting.AxisType.Secondary
            .Item("G/Gmax").Color = SystemColors.Highlight
            .Item("G/Gmax").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Item("G/Gmax").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
            .Item("G/Gmax").BorderWidth = 1
            .Item("G/Gmax").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("G/Gmax").MarkerSize = 7
            .Item("h").Color = Color.OrangeRed
            .Item("h").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Item("h").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
            .Item("h").BorderWidth = 1
            .Item("h").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .Item("h").MarkerSize = 7
            ' Each series starts with a placeholder point at the left edge, so it is never empty
            ' before グラフ作図 runs.
            .Item("G/Gmax").Points.AddXY(ダミーγ, 0)
            .Item("h").Points.AddXY(ダミーγ, 0)
        End With

        With Me.Chart1.ChartAreas(0)
            .AxisX.Title = "ひずみγ"
            .AxisY.Title = "G/Gmax"
            .AxisY2.Title = "減衰定数h(%)"
            .AxisX.LabelStyle.Format = "0.E+00"
            .AxisY.LabelStyle.Format = "0.0"
            .AxisY2.LabelStyle.Format = "0.0"
            .Position.X = 5
            .Position.Width = 95
            .Position.Y = 15
            .Position.Height = 75
            .AxisX.LabelStyle.Font = chartFont
            .AxisY.LabelStyle.Font = chartFont
            .AxisY2.LabelStyle.Font = chartFont
            .AxisX.TitleFont = chartFont
            .AxisY.TitleFont = chartFont
            .AxisY2.TitleFont = chartFont
            ' The log scale spans ダミーγ to 0.1; grid values above 0.1 are still accepted (row 0
            ' allows up to 1.0) but fall outside the fixed maximum.
            .AxisX.IsLogarithmic = True
            .AxisX.Minimum = ダミーγ
            .AxisX.Maximum = 0.1
            .AxisY.Minimum = 0
            .AxisY.Maximum = 1
            .AxisY2.Minimum = 0
            .AxisY2.Maximum = 30
        End With

        With Me.Chart1.Legends(0)
            .Position.Auto = True
            .Alignment = StringAlignment.Center
            .Docking = DataVisualization.Charting.Docking.Top
            .Enabled = True
        End With
    End Sub


    ''' <summary>
    ''' Each check writes its result into hantei; a True stops the save, so later checks only see
    ''' data that passed the earlier ones. The γ check may sort the grid before the G/Gmax and h
    ''' checks read it.
    ''' </summary>
    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        Dim hantei As Boolean = False

        エラーチェック_データ無(hantei)
        If hantei Then Exit Sub

        エラーチェック_セル空白(hantei)
        If hantei Then Exit Sub

        エラーチェック_順序γ(hantei)
        If hantei Then Exit Sub

        エラーチェック_順序G_Gmax(hantei)
        If hantei Then Exit Sub

        エラーチェック_順序h(hantei)
        If hantei Then Exit Sub

        データ登録()
        親フォーム.DGV地盤データ("モデル設定", 層No - 1).Value = "設定"
        親フォーム.DGV地盤データ("モデル設定", 層No - 1).Style.ForeColor = Color.Empty

        ' Reached only after all checks pass; the owner's cell is marked "設定", and Color.Empty
        ' makes its text colour inherit the default style again.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Releases the font and all five tables this form owns; the owner's tables were only copied
    ''' from and written to, so they are left alone.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        chartFont?.Dispose()

        DT表指定_転置?.Dispose()
        DTグラフ?.Dispose()

        DT表指定γ?.Dispose()
        DT表指定G_Gmax?.Dispose()
        DT表指定h?.Dispose()
    End Sub


    Private Sub BTソート_Click(sender As Object, e As EventArgs) Handles BTソート.Click
        ソートγ()
        グラフ作図()
    End Sub

    ''' <summary>
    ''' Sorts whole columns by γ: each grid column is read into the buffer, with 999 for any
    ''' non-numeric cell. Only columns with a γ survive, moved in ascending order to the left, and
    ''' the rest are cleared. Example: γ 0.01, empty, 0.001 in columns 1–3 gives 0.001 and 0.01 in
    ''' columns 1–2, and column 3 is emptied with any G/Gmax or h it held. The sentinel cannot clash
    ''' with entered data because GetRowConfig caps γ and G/Gmax at 1 and h at 100.
    ''' </summary>
    Private Sub ソートγ()
        isProgrammaticChange = True
        For i As Integer = 0 To リニアメモリ数 - 1
            Dim valueγ = DataGridView1(i + 1, 0).Value
            Dim valueG_Gmax = DataGridView1(i + 1, 1).Value
            Dim valueh = DataGridView1(i + 1, 2).Value
            If valueγ IsNot Nothing AndAlso IsNumeric(valueγ) Then
                DT表指定_転置.Rows(i)("γ") = CDbl(valueγ)
            Else
                DT表指定_転置.Rows(i)("γ") = 999
            End If
            If valueG_Gmax IsNot Nothing AndAlso IsNumeric(valueG_Gmax) Then
                DT表指定_転置.Rows(i)("G/Gmax") = CDbl(valueG_Gmax)
            Else
                DT表指定_転置.Rows(i)("G/Gmax") = 999
            End If
            If valueh IsNot Nothing AndAlso IsNumeric(valueh) Then
                DT表指定_転置.Rows(i)("h") = CDbl(valueh)
            Else
                DT表指定_転置.Rows(i)("h") = 999
            End If
        Next i

        ' When no column has a γ the Select returns nothing and the grid is left unchanged.
        Dim sortedRows() As DataRow = DT表指定_転置.Select("γ <> 999", "γ ASC")
        If sortedRows.Length > 0 Then
            For i As Integer = 0 To sortedRows.Length - 1
                DataGridView1(i + 1, 0).Value = CDbl(sortedRows(i)("γ"))
                If CDbl(sortedRows(i)("G/Gmax")) <> 999 Then
                    DataGridView1(i + 1, 1).Value = CDbl(sortedRows(i)("G/Gmax"))
                Else
                    DataGridView1(i + 1, 1).Value = DBNull.Value
                End If
                If CDbl(sortedRows(i)("h")) <> 999 Then
                    DataGridView1(i + 1, 2).Value = CDbl(sortedRows(i)("h"))
                Else
                    DataGridView1(i + 1, 2).Value = DBNull.Value
                End If
            Next i
            ' Clears the columns left over after the sorted points, so the count of filled columns
            ' drops to the number of γ values.
            For i As Integer = sortedRows.Length To リニアメモリ数 - 1
                DataGridView1(i + 1, 0).Value = DBNull.Value
                DataGridView1(i + 1, 1).Value = DBNull.Value
                DataGridView1(i + 1, 2).Value = DBNull.Value
            Next i
        End If
        isProgrammaticChange = False
    End Sub


    ''' <summary>
    ''' Per-row input rules shared by the editing, key-press and validation helpers and by the
    ''' status-bar hint; any row other than 0–2 returns Nothing, so those callers receive no range.
    ''' </summary>
    Private Function GetRowConfig(rowNo As Integer) As ColumnConfig?
        Select Case rowNo
            Case 0
                Return New ColumnConfig With {.MinValue = ダミーγ, .MaxValue = 1.0, .DecimalPlaces = 7, .Unit = ""}
            Case 1
                Return New ColumnConfig With {.MinValue = 0, .MaxValue = 1.0, .DecimalPlaces = 3, .Unit = ""}
            Case 2
                Return New ColumnConfig With {.MinValue = 0, .MaxValue = 100.0, .DecimalPlaces = 2, .Unit = "%"}
            Case Else
                Return Nothing
        End Select
    End Function

    Private Sub DataGridView1_EditingControlShowing(sender As Object,
                                                e As DataGridViewEditingControlShowingEventArgs) _
        Handles DataGridView1.EditingControlShowing
        Dim tb = HandleEditingControlShowingByRow(sender, e, AddressOf GetRowConfig)
        If tb IsNot Nothing Then
            ' Removing before adding keeps exactly one KeyPress handler on the editing TextBox,
            ' which DataGridView reuses each time a cell enters edit mode.
            RemoveHandler tb.KeyPress, AddressOf EditingControl_KeyPress
            AddHandler tb.KeyPress, AddressOf EditingControl_KeyPress
        End If
    End Sub

    Private Sub EditingControl_KeyPress(sender As Object, e As KeyPressEventArgs)
        HandleKeyPressByRow(sender, e, DataGridView1, AddressOf GetRowConfig)
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object,
                                         e As DataGridViewCellValidatingEventArgs) _
        Handles DataGridView1.CellValidating
        HandleCellValidatingByRow(sender, e, AddressOf GetRowConfig)
    End Sub

    ''' <summary>
    ''' Shows the allowed range for the clicked data cell; for example, row 2 gives "0～100%の数値を入力",
    ''' and row 0 prints its minimum in Double's default form, "1E-07～1の数値を入力".
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 OrElse e.ColumnIndex < 1 Then
            ToolStripStatusLabel1.Text = ""
            Return
        End If

        Dim config = GetRowConfig(e.RowIndex)
        If config.HasValue Then
            ToolStripStatusLabel1.Text =
            $"{config.Value.MinValue}～{config.Value.MaxValue}{config.Value.Unit}の数値を入力"
        Else
            ToolStripStatusLabel1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Redraws after each user edit of a data cell; title-column changes and programmatic bulk
    ''' updates are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If isProgrammaticChange Then
            Return
        End If
        If e.RowIndex < 0 OrElse e.ColumnIndex < 1 Then Exit Sub
        If e.RowIndex < 0 OrElse e.RowIndex > 2 OrElse e.ColumnIndex < 1 OrElse e.ColumnIndex > リニアメモリ数 Then Exit Sub
        グラフ作図()
    End Sub
    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If isProgrammaticChange Then
            Return
        End If
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then
            セル内削除()
        End If
    End Sub

    ''' <summary>
    ''' Clears every editable selected data cell to DBNull, skipping the title column and read-only
    ''' or hidden cells. The flag keeps CellValueChanged quiet, and the chart is redrawn once in
    ''' Finally even if a cell throws.
    ''' </summary>
    Private Sub セル内削除()
        If DataGridView1.SelectedCells.Count = 0 Then Return
        Dim columnIndex As Integer
        Dim rowIndex As Integer
        Try
            isProgrammaticChange = True
            For i = 0 To DataGridView1.SelectedCells.Count - 1
                Dim cell = DataGridView1.SelectedCells.Item(i)
                If cell Is Nothing Then
                    Continue For
                End If
                columnIndex = cell.ColumnIndex
                rowIndex = cell.RowIndex
                If rowIndex < 0 OrElse rowIndex > 2 Then
                    Continue For
                End If
                Select Case columnIndex
                    Case Is < 1
                        Continue For
                    Case Else
                        If columnIndex >= 1 AndAlso columnIndex <= リニアメモリ数 Then
                        If DataGridView1(columnIndex, rowIndex).ReadOnly = True OrElse DataGridView1(columnIndex, rowIndex).Visible = False Then
                            Continue For
                        Else
                            DataGridView1(columnIndex, rowIndex).Value = DBNull.Value
                        End If
                        End If
                End Select
            Next i
        Finally
            isProgrammaticChange = False
            グラフ作図()
        End Try
    End Sub

    ''' <summary>
    ''' Redraws the chart whenever focus lands on a data cell, unless a programmatic change is in
    ''' progress.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        If isProgrammaticChange Then
            Return
        End If
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        Dim col As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex

        If col < 1 OrElse col > リニアメモリ数 OrElse row < 0 OrElse row > 2 Then Exit Sub
        グラフ作図()
    End Sub

    ''' <summary>
    ''' Fails only when not one of the 3 × N cells holds a number.
    ''' </summary>
    Private Sub エラーチェック_データ無(ByRef エラー判定 As Boolean)
        エラー判定 = False

        Dim 入力数 As Integer = 0
        For i As Integer = 0 To リニアメモリ数 - 1
            If IsNumeric(DataGridView1(i + 1, 0).Value) Then 入力数 += 1
            If IsNumeric(DataGridView1(i + 1, 1).Value) Then 入力数 += 1
            If IsNumeric(DataGridView1(i + 1, 2).Value) Then 入力数 += 1
        Next i

        If 入力数 = 0 Then エラー判定 = True
        If エラー判定 = True Then
            MessageBox.Show("深度を入力してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' A column must be all empty or all filled; a count of 1 or 2 numeric cells fails. For
    ''' example, γ and G/Gmax without h gives 2, an error.
    ''' </summary>
    Private Sub エラーチェック_セル空白(ByRef エラー判定 As Boolean)
        エラー判定 = False

        For i As Integer = 0 To リニアメモリ数 - 1
            Dim 入力数 As Integer = 0
            If IsNumeric(DataGridView1(i + 1, 0).Value) Then 入力数 += 1
            If IsNumeric(DataGridView1(i + 1, 1).Value) Then 入力数 += 1
            If IsNumeric(DataGridView1(i + 1, 2).Value) Then 入力数 += 1
            If 入力数 = 1 OrElse 入力数 = 2 Then
                エラー判定 = True
                Exit For
            End If
        Next i

        If エラー判定 = True Then
            MessageBox.Show("未入力セルがあります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Requires γ to be non-decreasing from left to right. Empty cells count as 99999, so trailing
    ''' empty columns pass but a value after a gap fails: 0.001, empty, 0.01 fails because 0.01 &lt;
    ''' 99999. Equal neighbours pass. The flag is not cleared on entry, so it relies on the caller
    ''' passing False.
    ''' </summary>
    Private Sub エラーチェック_順序γ(ByRef エラー判定 As Boolean)
        Dim 判定値 As Double
        If IsNumeric(DataGridView1(1, 0).Value) Then
            判定値 = CDbl(DataGridView1(1, 0).Value)
        Else
            判定値 = 99999
        End If

        Dim 比較値 As Double
        For i As Integer = 1 To リニアメモリ数 - 1
            If IsNumeric(DataGridView1(i + 1, 0).Value) Then
                比較値 = CDbl(DataGridView1(i + 1, 0).Value)
            Else
                比較値 = 99999
            End If

            If 比較値 < 判定値 Then
                エラー判定 = True
                Exit For
            Else
                判定値 = 比較値
            End If
        Next i

        If エラー判定 = True Then
            ' Choosing OK sorts by γ and lets the save continue; Cancel, the default button, stops
            ' it.
            Dim ダイアログ結果 = MessageBox.Show("ひずみγは昇順としてください。" & vbCrLf & "ひずみγにてソートを行いますか？", "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)

            If ダイアログ結果 = DialogResult.OK Then
                ソートγ()
                グラフ作図()
                エラー判定 = False
            Else
                エラー判定 = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires G/Gmax to be non-increasing; empty cells count as -99999, so trailing empties pass
    ''' and a value after a gap triggers the warning. The user may answer Yes to save anyway. Like
    ''' the γ check, the flag is not cleared on entry.
    ''' </summary>
    Private Sub エラーチェック_順序G_Gmax(ByRef エラー判定 As Boolean)

        Dim 判定値 As Double
        If IsNumeric(DataGridView1(1, 1).Value) Then
            判定値 = CDbl(DataGridView1(1, 1).Value)
        Else
            判定値 = -99999
        End If

        Dim 比較値 As Double
        For i As Integer = 1 To リニアメモリ数 - 1
            If IsNumeric(DataGridView1(i + 1, 1).Value) Then
                比較値 = CDbl(DataGridView1(i + 1, 1).Value)
            Else
                比較値 = -99999
            End If

            If 比較値 > 判定値 Then
                エラー判定 = True
                Exit For
            Else
                判定値 = 比較値
            End If
        Next i

        If エラー判定 = True Then
            Dim ダイアログ結果 = MessageBox.Show("G/Gmaxが降順となっていません。" & vbCrLf & "このまま継続しますか？", "注意!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            If ダイアログ結果 = DialogResult.Yes Then
                エラー判定 = False
            Else
                エラー判定 = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Requires h to be non-decreasing, with empty cells as 99999 as in the γ check; a Yes answer
    ''' lets the save continue despite the order.
    ''' </summary>
    Private Sub エラーチェック_順序h(ByRef エラー判定 As Boolean)
        エラー判定 = False
        Dim 判定値 As Double
        If IsNumeric(DataGridView1(1, 2).Value) Then
            判定値 = CDbl(DataGridView1(1, 2).Value)
        Else
            判定値 = 99999
        End If

        Dim 比較値 As Double
        For i As Integer = 1 To リニアメモリ数 - 1
            If IsNumeric(DataGridView1(i + 1, 2).Value) Then
                比較値 = CDbl(DataGridView1(i + 1, 2).Value)
            Else
                比較値 = 99999
            End If

            If 比較値 < 判定値 Then
                エラー判定 = True
                Exit For
            Else
                判定値 = 比較値
            End If
        Next i

        If エラー判定 = True Then
            Dim ダイアログ結果 = MessageBox.Show("減衰定数hが昇順となっていません。" & vbCrLf & "このまま継続しますか？", "注意!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            If ダイアログ結果 = DialogResult.Yes Then
                エラー判定 = False
            Else
                エラー判定 = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts numeric γ cells anywhere in the row; after the earlier checks these are the leading
    ''' columns, so the count also marks where stored data ends.
    ''' </summary>
    Private Function 表指定リニア数カウント() As Integer
        Dim 表指定リニア数 = 0
        For i As Integer = 0 To リニアメモリ数 - 1
            If IsNumeric(DataGridView1(i + 1, 0).Value) Then
                表指定リニア数 += 1
            End If
        Next
        Return 表指定リニア数
    End Function

    ''' <summary>
    ''' Writes the grid into the owner's tables at the row given by the layer's 材料ID, and stores the
    ''' point count in both DTGrand and the owner grid.
    ''' </summary>
    Private Sub データ登録()
        If 親フォーム?.DGV地盤データ Is Nothing Then Exit Sub
        isProgrammaticChange = True
        Try
            Dim rowIndex As Integer = 層No - 1
            Dim モデル = Mod_func.GetSafeString(親フォーム.DGV地盤データ("モデル", rowIndex).Value, True)

            ' hmin is zeroed before the model test, so it changes only for the selected model; any
            ' other model leaves the tables untouched.
            If モデル = 選択モデル Then
                親フォーム.DGV地盤データ("hmin", rowIndex).Value = 0
            End If

            If モデル <> 選択モデル Then
                Exit Sub
            End If

            Dim 材料ID = 親フォーム.DGV地盤データ("材料ID", rowIndex).Value
            If 材料ID Is Nothing OrElse Not IsNumeric(材料ID) Then
                Exit Sub
            End If

            Dim matId As Integer = CInt(材料ID) - 1
            If matId < 0 Then Exit Sub

            If 親フォーム.DT表指定γ Is Nothing OrElse 親フォーム.DT表指定G_Gmax Is Nothing OrElse 親フォーム.DT表指定h Is Nothing Then Exit Sub

            表指定リニア数 = 表指定リニア数カウント()

            ' The first 表指定リニア数 table columns receive the raw cell values, and every later column
            ' is set to DBNull, so shrinking a table removes stale points. Example: 5 numeric γ
            ' with N = 10 stores columns "1".."5" and clears "6".."10".
            For i As Integer = 0 To リニアメモリ数 - 1
                Dim columnName = (i + 1).ToString()
                If i < 表指定リニア数 Then
                    親フォーム.DT表指定γ(matId)(columnName) = DataGridView1(i + 1, 0).Value
                    親フォーム.DT表指定G_Gmax(matId)(columnName) = DataGridView1(i + 1, 1).Value
                    親フォーム.DT表指定h(matId)(columnName) = DataGridView1(i + 1, 2).Value
                Else
                    親フォーム.DT表指定γ(matId)(columnName) = DBNull.Value
                    親フォーム.DT表指定G_Gmax(matId)(columnName) = DBNull.Value
                    親フォーム.DT表指定h(matId)(columnName) = DBNull.Value
                End If
            Next

            ' DTGrand is updated only if it exists and has a row for this material; the owner grid
            ' cell is set regardless.
            If 親フォーム.DTGrand IsNot Nothing AndAlso matId < 親フォーム.DTGrand.Rows.Count Then
                親フォーム.DTGrand(matId)("表指定リニア数") = 表指定リニア数
            End If

            親フォーム.DGV地盤データ("表指定リニア数", rowIndex).Value = 表指定リニア数

        Finally
            isProgrammaticChange = False
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both series from the grid: a point is added only where γ and the other row's value
    ''' are both numeric. γ is raised to at least ダミーγ for the log axis, and y to at least 0.01, so
    ''' γ = 0 with G/Gmax = 0 is drawn at (1E-07, 0.01).
    ''' </summary>
    Private Sub グラフ作図()
        Chart1.Series("G/Gmax").Points.Clear()
        Chart1.Series("h").Points.Clear()
        For i As Integer = 0 To リニアメモリ数 - 1
            Dim γVal = DataGridView1(i + 1, 0).Value
            Dim dampVal = DataGridView1(i + 1, 1).Value
            If IsNumeric(γVal) AndAlso IsNumeric(dampVal) Then
                Dim x As Double = CDbl(γVal)
                Dim y As Double = CDbl(dampVal)
                x = Math.Max(ダミーγ, x)
                y = Math.Max(0.01, y)
                Chart1.Series("G/Gmax").Points.AddXY(x, y)
            End If
        Next i

        For i As Integer = 0 To リニアメモリ数 - 1
            Dim γVal = DataGridView1(i + 1, 0).Value
            Dim stiffnessVal = DataGridView1(i + 1, 2).Value
            If IsNumeric(γVal) AndAlso IsNumeric(stiffnessVal) Then
                Dim x As Double = CDbl(γVal)
                Dim y As Double = CDbl(stiffnessVal)
                x = Math.Max(ダミーγ, x)
                y = Math.Max(0.01, y)
                Chart1.Series("h").Points.AddXY(x, y)
            End If
        Next i
        ' An empty series gets the placeholder point again, so the chart keeps its axes when the
        ' grid has no pairs.
        If Chart1.Series("G/Gmax").Points.Count = 0 Then
            Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0)
        End If
        If Chart1.Series("h").Points.Count = 0 Then
            Chart1.Series("h").Points.AddXY(ダミーγ, 0)
            Chart1.ChartAreas(0).AxisY2.Maximum = 30
        Else
            ' Rounds the secondary axis up to the next multiple of 10 above the largest h: 23.5
            ' gives 30, 40 gives 40, and anything up to 1 gives 10 because 最大h starts at 1.
            Chart1.ChartAreas(0).AxisY2.Maximum = Math.Ceiling(最大h() / 10) * 10
        End If
    End Sub

    ''' <summary>
    ''' Scans row 2 through Double.TryParse on each cell's string form, so empty or DBNull cells are
    ''' skipped; the result is never below 1.
    ''' </summary>
    Private Function 最大h() As Double
        Dim 最大値 As Double = 1
        Dim 座標 As Double
        For i As Integer = 0 To リニアメモリ数 - 1
            Dim 判定 As Boolean = Double.TryParse(Convert.ToString(DataGridView1(i + 1, 2).Value), 座標)
            If 判定 Then
                If 座標 > 最大値 Then
                    最大値 = 座標
                End If
            End If
        Next i
        Return 最大値
    End Function

    ''' <summary>
    ''' After a column is inserted or removed, headers are relabelled 1..N by position, so they
    ''' always count from the left whatever column was moved.
    ''' </summary>
    Private Sub リニアNoリナンバー()
        For i As Integer = 0 To リニアメモリ数 - 1
            Me.DataGridView1.Columns(i + 1).HeaderText = (i + 1).ToString()
        Next
    End Sub

    ''' <summary>
    ''' A click on empty grid area clears the selection; a right click there also removes the
    ''' context menu so none opens.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If DataGridView1.HitTest(e.X, e.Y).Type = DataGridViewHitTestType.None Then
            DataGridView1.ClearSelection()
            If e.Button = MouseButtons.Right Then
                DataGridView1.ContextMenuStrip = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' A left click on a column header selects every visible cell of that column. A right click on
    ''' a title cell shows no menu. A right click on a header selects the column and offers column
    ''' insert/delete. A right click on a data cell keeps an existing selection that already
    ''' contains it, otherwise selects that cell alone, and offers only cut/copy/paste/delete.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        Select Case e.Button
            Case MouseButtons.Left
                If e.RowIndex >= -1 AndAlso e.RowIndex < DataGridView1.RowCount AndAlso
                           e.ColumnIndex >= 0 AndAlso e.ColumnIndex < DataGridView1.ColumnCount Then
                    If e.RowIndex = -1 Then
                        DataGridView1.ClearSelection()
                        For i As Integer = 0 To DataGridView1.RowCount - 1
                            If DataGridView1.Item(e.ColumnIndex, i).Visible = True Then
                                DataGridView1.Item(e.ColumnIndex, i).Selected = True
                            End If
                        Next i
                    End If
                End If
            Case MouseButtons.Right
                If e.ColumnIndex >= 0 AndAlso e.ColumnIndex < DataGridView1.ColumnCount AndAlso
                           e.RowIndex >= -1 AndAlso e.RowIndex < DataGridView1.RowCount Then
                    If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
                        DataGridView1.ClearSelection()
                        DataGridView1.ContextMenuStrip = Nothing
                        Exit Sub
                    Else
                        DataGridView1.ContextMenuStrip = ContextMenuStrip1
                        If e.RowIndex = -1 Then
                            DataGridView1.ClearSelection()
                            For i As Integer = 0 To DataGridView1.RowCount - 1
                                If DataGridView1.Item(e.ColumnIndex, i).Visible = True Then
                                    DataGridView1.Item(e.ColumnIndex, i).Selected = True
                                End If
                            Next i
                            SetMenuItemsVisible(True, True)
                        Else
                            If DataGridView1.Item(e.ColumnIndex, e.RowIndex).Selected = False Then
                                DataGridView1.ClearSelection()
                                DataGridView1.Item(e.ColumnIndex, e.RowIndex).Selected = True
                            End If
                            SetMenuItemsVisible(True, False)
                        End If
                    End If
                Else
                    DataGridView1.ClearSelection()
                    DataGridView1.ContextMenuStrip = Nothing
                End If
        End Select
    End Sub

    ''' <summary>
    ''' showBase controls the four cell-editing items; showColumnOps controls the separator and the
    ''' column insert/delete items.
    ''' </summary>
    Private Sub SetMenuItemsVisible(showBase As Boolean, showColumnOps As Boolean)
        ContextMenuStrip1.Items("TSM_Item_切り取り").Visible = showBase
        ContextMenuStrip1.Items("TSM_Item_コピー").Visible = showBase
        ContextMenuStrip1.Items("TSM_Item_貼り付け").Visible = showBase
        ContextMenuStrip1.Items("TSM_Item_削除").Visible = showBase

        ContextMenuStrip1.Items("ToolStripSeparator1").Visible = showColumnOps
        ContextMenuStrip1.Items("TSM_Item_列を挿入").Visible = showColumnOps
        ContextMenuStrip1.Items("TSM_Item_列を削除").Visible = showColumnOps
    End Sub

    ''' <summary>
    ''' Copies first and then clears, so the clipboard holds the values before セル内削除 empties the
    ''' cells.
    ''' </summary>
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        選択セルをコピー(DataGridView1, False, True)
        セル内削除()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        選択セルをコピー(DataGridView1, False, True)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        クリップボード貼り付け()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        セル内削除()
    End Sub

    ''' <summary>
    ''' Removes the column of the first selected cell, then appends a clone of column 1 at index
    ''' リニアメモリ数, so the grid keeps N data columns. Example with N = 10: deleting column 4 shifts
    ''' 5..10 left to 4..9 and adds an empty column 10. Finally still redraws when the Return skips
    ''' the title column.
    ''' </summary>
    Private Sub ToolStripMenuItem列を削除_Click(sender As Object, e As EventArgs) Handles TSM_Item_列を削除.Click
        If DataGridView1.SelectedCells.Count = 0 Then Return
        Try
            isProgrammaticChange = True
            Dim selectedColumn As Integer = DataGridView1.SelectedCells.Item(0).ColumnIndex
            If selectedColumn < 1 Then Return
            DataGridView1.Columns.RemoveAt(selectedColumn)
            ' Cloning copies the column's settings such as width and sort mode, and the loop below
            ' empties its three cells.
            Dim 新列 As DataGridViewColumn = CType(DataGridView1.Columns(1).Clone(), DataGridViewColumn)
            DataGridView1.Columns.Insert(リニアメモリ数, 新列)

            For i As Integer = 0 To DataGridView1.RowCount - 1
                Select Case i
                    Case 0 To 2
                        DataGridView1(リニアメモリ数, i).Value = DBNull.Value
                    Case Else
                        Continue For
                End Select
            Next i
            リニアNoリナンバー()
        Finally
            isProgrammaticChange = False
            グラフ作図()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts an empty column at the first selected cell's column by first dropping the last data
    ''' column, so the count stays N. Example with N = 10: inserting at 3 discards column 10's
    ''' values and shifts 3..9 to 4..10.
    ''' </summary>
    Private Sub ToolStripMenuItem列を挿入_Click(sender As Object, e As EventArgs) Handles TSM_Item_列を挿入.Click
        If DataGridView1.SelectedCells.Count = 0 Then Return
        Try
            isProgrammaticChange = True
            Dim selectedColumn As Integer = DataGridView1.SelectedCells.Item(0).ColumnIndex
            DataGridView1.Columns.RemoveAt(リニアメモリ数)
            Dim 新列 As DataGridViewColumn = CType(DataGridView1.Columns(1).Clone(), DataGridViewColumn)
            DataGridView1.Columns.Insert(selectedColumn, 新列)

            For i As Integer = 0 To DataGridView1.RowCount - 1
                If Not (i >= 0 AndAlso i <= 2) Then
                    Continue For
                Else
                    DataGridView1(selectedColumn, i).Value = DBNull.Value
                End If
            Next i
            リニアNoリナンバー()
        Finally
            isProgrammaticChange = False
            グラフ作図()
        End Try
    End Sub

    ''' <summary>
    ''' Pastes tab-separated lines starting at the top-left of the selection, using the smallest
    ''' column and row among the selected cells. Fields go to successive visible columns and lines
    ''' to successive rows, and anything past the grid's edge is dropped.
    ''' </summary>
    Private Sub クリップボード貼り付け()
        If Not Clipboard.ContainsText Then Exit Sub
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Try
            isProgrammaticChange = True
            ' Each element of the returned array is handled as one grid row and split on tabs
            ' below.
            Dim 改行文字列() As String = Mod_func.GetLine(Clipboard.GetText())

            Dim selectLeft As Integer = DataGridView1.SelectedCells(0).ColumnIndex
            Dim selectTop As Integer = DataGridView1.SelectedCells(0).RowIndex
            For i As Integer = 1 To DataGridView1.SelectedCells.Count - 1
                selectLeft = Math.Min(selectLeft, DataGridView1.SelectedCells(i).ColumnIndex)
                selectTop = Math.Min(selectTop, DataGridView1.SelectedCells(i).RowIndex)
            Next

            ' Maps positions among visible columns to real column indices, so pasted fields skip
            ' hidden columns.
            Dim visibleCount As Integer = 0
            Dim visibleIndices(DataGridView1.ColumnCount - 1) As Integer
            For j As Integer = 0 To DataGridView1.ColumnCount - 1
                If DataGridView1.Columns(j).Visible Then
                    visibleCount += 1
                    visibleIndices(visibleCount - 1) = j
                End If
            Next
            ReDim Preserve visibleIndices(visibleCount - 1)

            ' Position of selectLeft among the visible columns, counted from 0; pasted field j
            ' lands in visibleIndices(visibleColumnIndex + j).
            Dim visibleColumnIndex As Integer = -1
            For j As Integer = 0 To selectLeft
                If DataGridView1.Columns(j).Visible Then
                    visibleColumnIndex += 1
                End If
            Next

            For i As Integer = 0 To 改行文字列.Length - 1
                If selectTop + i > DataGridView1.RowCount - 1 Then Exit For
                Dim dataArray() As String = 改行文字列(i).Split(vbTab)
                For j As Integer = 0 To dataArray.Length - 1
                    If visibleColumnIndex + j > visibleCount - 1 Then Exit For
                    Dim actualColumnIndex As Integer = visibleIndices(visibleColumnIndex + j)
                    Dim actualRowIndex As Integer = selectTop + i
                    ' The read-only title column and rows outside 0–2 are left unchanged even when
                    ' the pasted block covers them.
                    If Not DataGridView1(actualColumnIndex, actualRowIndex).ReadOnly _
                       AndAlso DataGridView1(actualColumnIndex, actualRowIndex).Visible _
                       AndAlso actualRowIndex >= 0 AndAlso actualRowIndex <= 2 Then
                        Dim val As Double
                        If Double.TryParse(dataArray(j), val) Then
                            DataGridView1(actualColumnIndex, actualRowIndex).Value = val
                        Else
                            ' A field that does not parse as a Double clears the cell. For
                            ' example, pasting "0.9\tx" at column 2 sets 0.9 in column 2 and
                            ' empties column 3.
                            DataGridView1(actualColumnIndex, actualRowIndex).Value = DBNull.Value
                        End If
                    End If
                Next j
            Next i
        Finally
            isProgrammaticChange = False
            グラフ作図()
        End Try
    End Sub
End Class
