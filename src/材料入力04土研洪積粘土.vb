''' <summary>
''' Edits the minimum damping value hmin for every layer of the parent ground-input form that uses
''' the nonlinear deposit-clay model, and previews the resulting G/Gmax and damping curves. On load
''' the form reads the owning 地盤入力, copies its material table, builds one grid row per layer, fills
''' hmin by each layer's material ID, and sets the checkbox and chart. isProgrammaticChange is
''' raised around every programmatic grid or checkbox change so that the CellClick, CellEnter and
''' CellMouseDown handlers ignore it. The update button fills blank cells and writes values and the
''' computed linear table back to the parent's grids and tables before closing.
''' </summary>
Public Class 材料入力04土研洪積粘土

    '=====================================================================================================================
    '
    'memo
    ' ClickとCellClick,EnterとCellEnter,EndEditとCellEndEditの違いは
    ' Clickはセルになんらかの変化を及ぼす、消す、入力をここにEnterするなどだが、セルでなくてもいいし、
    ' でもcellclickはセルに対するものだけ
    'つまりcellのValueは取れる。

    'また、EnterはFocusをもらったとき、LeaveはFocusを失った時
    'ちなみにLeave<Enterな順序
    '=====================================================================================================================


    '------------------------------------------------------------
    '   定数定義
    '------------------------------------------------------------

    Private ReadOnly 選択モデル As String = "非線形(土研式モデル,洪積粘土)"

    ''' <summary>
    ''' Both sizes come from TOP画面; the grid gets exactly 層メモリ数 rows, and the parent's grid must
    ''' have at least that many rows, because every loop here indexes it from 0 to 層メモリ数 - 1.
    ''' </summary>
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数

    ''' <summary>
    ''' Value written into any blank or non-numeric hmin cell of a target-model row by データ自動修正, so
    ''' after loading every such row holds a number.
    ''' </summary>
    Private ReadOnly hmin初期値 As Double = 0.0

    ''' <summary>
    ''' Holds hmin values while the checkbox is off. The unchecking branch stores them under
    ''' material ID minus one and the checking branch reads them back the same way; 初期設定_スイッチ fills
    ''' it by row index from the material table. Nothing means no value.
    ''' </summary>
    Private ReadOnly hmin_temp(0 To 層メモリ数 - 1) As Double?

    ''' <summary>
    ''' Number of valid rows in DTグラフ after Matモデル_土研洪積粘土 runs; both the chart loop and the
    ''' linear-table export read only this many rows.
    ''' </summary>
    Private 表指定リニア数 As Integer

    '------------------------------------------------------------
    '   変数定義
    '------------------------------------------------------------
    Private DTMat土研洪積粘土 As DataTable
    ''' <summary>
    ''' Curve table with columns γ, G/Gmax and h, shared by the chart and by データ登録. Whatever the
    ''' last model call left here is what gets exported.
    ''' </summary>
    Private DTグラフ As New DataTable

    '------------------------------------------------------------
    '   変数定義
    '------------------------------------------------------------
    Private isProgrammaticChange As Boolean = False     'OKパス
    ''' <summary>
    ''' Owning form, read in Load through Me.Owner; every layer loop reads its モデル and 材料ID columns.
    ''' </summary>
    Private 親フォーム As 地盤入力

    '------------------------------------------------------------
    '   フォント
    '------------------------------------------------------------
    Private ReadOnly chartFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

    ''' <summary>
    ''' Declared WithEvents so the KeyPress handler attaches to whichever editing TextBox the
    ''' EditingControlShowing helper returns.
    ''' </summary>
    Private WithEvents EditingTextBox As TextBox = Nothing

    ''' <summary>
    ''' Placeholder x value for an empty curve. It is positive, so it stays valid on the logarithmic
    ''' X axis, and at 1e-7 it sits below the axis minimum of 1e-6.
    ''' </summary>
    Private Const ダミーγ As Double = 0.0000001


    Private Sub 材料入力04土研洪積粘土_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '----------------------------
        '   親フォーム取得
        '----------------------------
        親フォーム = DirectCast(Me.Owner, 地盤入力)
        ' If DirectCast finds no owner it yields Nothing, and every later step needs the parent,
        ' so loading stops here.
        If 親フォーム Is Nothing Then
            MessageBox.Show(
        "親画面（地盤入力）の取得に失敗したため、画面を開けません。",
        "エラー",
        MessageBoxButtons.OK,
        MessageBoxIcon.Error
    )

            ' Close is queued with BeginInvoke, so it runs only after the Load handler has
            ' returned.
            BeginInvoke(Sub() Me.Close())
            Exit Sub
        End If

        '----------------------------
        '   初期化シーケンス開始
        '----------------------------
        isProgrammaticChange = True


        ダブルバッファ有効化(DataGridView1)

        ' Paired with ResumeLayout in Finally, so layout resumes even on the early Exit Sub below
        ' or after an exception.
        Me.SuspendLayout()                  'UI描画停止

        Try
            '----------------------------
            '   基本設定
            '----------------------------
            更新ボタン.Enabled = TOP画面.ライセンス状態

            '----------------------------
            '   Mat 取得・コピー
            '----------------------------
            If 親フォーム.DTMat土研洪積粘土 IsNot Nothing Then
                ' Load and the checkbox work on this copy. データ登録 writes straight to the parent's
                ' own table, so edits reach the parent only through the update button.
                DTMat土研洪積粘土 = 親フォーム.DTMat土研洪積粘土.Copy()
            Else
                DTMat土研洪積粘土 = New DataTable()
            End If

            '----------------------------
            '   DGV設定（初期状態全初期化）
            '----------------------------
            初期設定_DGV()

            '----------------------------
            '   DGVデータ取込
            '----------------------------
            データ取込_DGV()

            '----------------------------
            '   設定項目の初期化
            '----------------------------
            初期設定_スイッチ()

            '----------------------------
            '   チャート設定（この時点では折れ線無し）
            '----------------------------
            初期設定_Chart()

            ' Only the form's own menu is removed; the grid and its first column keep
            ' ContextMenuStrip1 from 初期設定_DGV.
            ContextMenuStrip = Nothing
            ToolStripStatusLabel1.Text = ""


            '初期位置セル
            If DataGridView1.RowCount > 0 AndAlso
            DataGridView1.Columns.Contains("hmin") Then

                ' Finds the first row with a numeric hmin, which after データ自動修正 means a
                ' target-model row, and selects its first visible editable cell. 層No is read-only,
                ' so this can only be hmin; if the hmin column is hidden, no cell is selected.
                For r = 0 To Math.Min(層メモリ数 - 1, DataGridView1.RowCount - 1)
                    Dim hmin = DataGridView1("hmin", r).Value
                    If hmin IsNot Nothing AndAlso IsNumeric(hmin) Then
                        ' この行で編集可能な最初のセル
                        For c = 0 To DataGridView1.ColumnCount - 1
                            Dim cell = DataGridView1(c, r)
                            If Not cell.ReadOnly AndAlso cell.Visible Then
                                ' The flag is still True here, so the CellEnter this triggers
                                ' draws no chart.
                                DataGridView1.CurrentCell = cell
                                ' Exit Sub inside Try still runs Finally, which resumes layout and
                                ' clears the flag.
                                Exit Sub
                            End If
                        Next
                    End If
                Next
            End If


        Catch ex As Exception
            MessageBox.Show(
        "初期化処理中にエラーが発生しました。",
        "エラー",
        MessageBoxButtons.OK,
        MessageBoxIcon.Error
    )
            ' Any failure during setup closes the form the same deferred way as a missing parent.
            BeginInvoke(Sub() Me.Close())
            Exit Sub
        Finally
            Me.ResumeLayout()
            isProgrammaticChange = False
        End Try

    End Sub


    ''' <summary>
    ''' Relies on the 層No and hmin columns already existing on the grid. Adds one row per layer and
    ''' makes hmin editable only where the parent's model text equals 選択モデル exactly; other rows get
    ''' the read-only Control back colour.
    ''' </summary>
    Private Sub 初期設定_DGV()

        With DataGridView1.Columns
            .Item("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Item("層No").Width = 30
            .Item("hmin").Width = 70

            .Item("層No").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("hmin").SortMode = DataGridViewColumnSortMode.NotSortable

            .Item("層No").ReadOnly = True
            .Item("層No").DefaultCellStyle.BackColor = SystemColors.Control
        End With

        With DataGridView1
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False

            '' データ型設定
            .Columns("層No").ValueType = GetType(Integer)
            ' Typed as Double so the grid parses edits numerically and the "0.0" format shown
            ' below can apply.
            .Columns("hmin").ValueType = GetType(Double)

            '' 表示書式
            .Columns("層No").DefaultCellStyle.Format = "N0"
            ' One decimal place, matching DecimalPlaces = 1 in GetColumnConfig.
            .Columns("hmin").DefaultCellStyle.Format = "0.0"

            Dim styleEditable As New DataGridViewCellStyle() With {.BackColor = Color.Empty}
            Dim styleReadOnly As New DataGridViewCellStyle() With {.BackColor = SystemColors.Control}

            For m = 0 To 層メモリ数 - 1

                DataGridView1.Rows.Add()

                Dim modelValue = 親フォーム.DGV地盤データ("モデル", m).Value
                Dim modelText = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)

                ' A missing model value becomes an empty string, which never matches, so such a
                ' row stays read-only.
                If modelText = 選択モデル Then
                    DataGridView1("hmin", m).ReadOnly = False
                    DataGridView1("hmin", m).Style = styleEditable
                Else
                    DataGridView1("hmin", m).ReadOnly = True
                    DataGridView1("hmin", m).Style = styleReadOnly
                End If
            Next

            'セル内コピペ用
            .Columns(0).ContextMenuStrip = ContextMenuStrip1

            'テーブル側
            .ContextMenuStrip = ContextMenuStrip1

        End With
    End Sub

    ''' <summary>
    ''' Fills each row's layer number and hmin. Example: a target layer with 材料ID 3 reads row index
    ''' 2 of the copied material table. A missing, non-numeric or out-of-range ID leaves the cell as
    ''' DBNull.
    ''' </summary>
    Private Sub データ取込_DGV()

        For m = 0 To 層メモリ数 - 1

            Dim modelValue = 親フォーム.DGV地盤データ("モデル", m).Value
            Dim modelText = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)

            If modelText = 選択モデル Then
                Dim idValue = 親フォーム.DGV地盤データ("材料ID", m).Value
                ' 材料ID is one-based; subtracting one gives the DataTable row index, and -1 marks
                ' no usable ID.
                Dim id As Integer =
        If(idValue IsNot Nothing AndAlso IsNumeric(idValue),
           CInt(idValue) - 1,
           -1)

                DataGridView1("層No", m).Value = m + 1

                If DTMat土研洪積粘土 IsNot Nothing AndAlso id >= 0 AndAlso id < DTMat土研洪積粘土.Rows.Count Then
                    DataGridView1("hmin", m).Value =
            DTMat土研洪積粘土.Rows(id)("hmin")

                Else
                    DataGridView1("hmin", m).Value = DBNull.Value
                End If
            Else
                DataGridView1("層No", m).Value = m + 1
                DataGridView1("hmin", m).Value = DBNull.Value
            End If
        Next

        '合わせて空欄負荷タイミング仮
        データ自動修正()


    End Sub

    ''' <summary>
    ''' Two passes. The first caches the material table's hmin values by row index. The second shows
    ''' the hmin column and ticks CB_hmin only if some grid value is strictly positive.
    ''' </summary>
    Private Sub 初期設定_スイッチ()
        For r = 0 To 層メモリ数 - 1
            ' Indexes the material table by layer number up to 層メモリ数 - 1, so that table needs at
            ' least that many rows.
            Dim v = DTMat土研洪積粘土.Rows(r)("hmin")
            If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v) Then
                hmin_temp(r) = CDbl(v)
            Else
                hmin_temp(r) = Nothing
            End If
        Next

        Dim hminExists As Boolean = False
        For r = 0 To 層メモリ数 - 1
            Dim v = DataGridView1("hmin", r).Value
            If v IsNot Nothing AndAlso
               Not IsDBNull(v) AndAlso
               IsNumeric(v) AndAlso
               CDbl(v) > 0 Then
                hminExists = True
                Exit For
            End If
        Next
        DataGridView1.Columns("hmin").Visible = hminExists
        CB_hmin.Checked = hminExists

    End Sub

    ''' <summary>
    ''' Can run again on the same chart. Columns are added only once, rows are cleared, and the
    ''' series are rebuilt.
    ''' </summary>
    Private Sub 初期設定_Chart()


        ' ① DataTable のスキーマだけ確保（初回のみ）
        If DTグラフ.Columns.Count = 0 Then
            DTグラフ.Columns.Add("γ", GetType(Double))
            DTグラフ.Columns.Add("G/Gmax", GetType(Double))
            DTグラフ.Columns.Add("h", GetType(Double))
        End If

        ' ② 行だけクリア（ここが重要）
        DTグラフ.Rows.Clear()

        For i = 0 To 10
            Dim row As DataRow = DTグラフ.NewRow()
            ' Half-decade strain steps: i = 0 gives 1e-6, i = 4 gives 1e-4 and i = 10 gives 10^-1.
            ' Only γ is set; G/Gmax and h stay empty until the model call fills them.
            row("γ") = 10 ^ (-6 + 0.5 * i)
            DTグラフ.Rows.Add(row)
        Next


        ' ④ シリーズ定義（Chart 再利用）
        Dim cols = Chart1.Series
        cols.Clear()
        cols.Add("G/Gmax")
        cols.Add("h")

        ' Damping h is in percent and uses the secondary axis, fixed from 0 to 30, while G/Gmax
        ' uses the primary axis from 0 to 1.
        cols("h").YAxisType = DataVisualization.Charting.AxisType.Secondary

        With cols("G/Gmax")
            .BorderWidth = 2
            .Color = SystemColors.Highlight
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
        End With

        With cols("h")
            .BorderWidth = 2
            .Color = Color.OrangeRed
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
        End With

        ' ⑤ 空データ追加（必要なら）
        cols("G/Gmax").Points.AddXY(ダミーγ, 0)
        ' Each series starts with one placeholder point, the same state グラフ作図 restores for layers
        ' that get no curve.
        cols("h").Points.AddXY(ダミーγ, 0)


        ' ② ChartArea
        With Chart1.ChartAreas(0)

            .AxisX.Title = "ひずみγ"
            .AxisY.Title = "G/Gmax"
            .AxisY2.Title = "減衰定数h(%)"

            ' Scientific labels such as 1.E-04 suit the logarithmic strain axis.
            .AxisX.LabelStyle.Format = "0.E+00"
            .AxisY.LabelStyle.Format = "0.0"
            .AxisY2.LabelStyle.Format = "0.0"

            .Position.X = 5
            .Position.Width = 95
            .Position.Y = 15
            .Position.Height = 75

            ' ③ 軸フォント
            .AxisX.LabelStyle.Font = chartFont
            .AxisY.LabelStyle.Font = chartFont
            .AxisY2.LabelStyle.Font = chartFont

            ' ④ 軸タイトルフォント
            .AxisX.TitleFont = chartFont
            .AxisY.TitleFont = chartFont
            .AxisY2.TitleFont = chartFont

            ' ⑤ 軸スケール
            .AxisX.IsLogarithmic = True
            ' The visible strain range runs from 1e-6 to 1e-2, so DTグラフ points above 0.01 fall
            ' outside the plot.
            .AxisX.Minimum = 0.000001
            .AxisX.Maximum = 0.01

            .AxisY.Minimum = 0.0
            .AxisY.Maximum = 1.0

            .AxisY2.Minimum = 0.0
            .AxisY2.Maximum = 30

        End With

        ' ⑦ 凡例
        With Chart1.Legends(0)
            .Position.Auto = True
            .Alignment = StringAlignment.Center
            .Docking = DataVisualization.Charting.Docking.Top
            .Enabled = True
        End With

    End Sub

    ''' <summary>
    ''' Order matters: blanks are filled first, so target layers export 0.0 rather than DBNull; then
    ''' values are written back; then the parent's モデル設定 cells are marked "設定" for target layers
    ''' only.
    ''' </summary>
    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        データ自動修正()

        データ登録()

        For m = 0 To 層メモリ数 - 1

            Dim modelValue = 親フォーム.DGV地盤データ("モデル", m).Value
            Dim modelText = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)

            If modelText = 選択モデル Then
                親フォーム.DGV地盤データ("モデル設定", m).Value = "設定"
                親フォーム.DGV地盤データ("モデル設定", m).Style.ForeColor = Color.Empty
            End If

        Next

        Me.Close()

    End Sub

    ''' <summary>
    ''' Releases the font and both DataTables this form owns; DTMat土研洪積粘土 here is the local copy,
    ''' not the parent's table.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        chartFont?.Dispose()

        DTグラフ?.Dispose()
        DTMat土研洪積粘土?.Dispose()
    End Sub

    ''' <summary>
    ''' Limits for the shared grid helpers: hmin accepts 0 to 100 with one decimal place and the
    ''' unit %. Any other column name yields Nothing.
    ''' </summary>
    Private Function GetColumnConfig(colName As String) As ColumnConfig?
        Select Case colName
            Case "hmin" : Return New ColumnConfig With {.MinValue = 0, .MaxValue = 100, .DecimalPlaces = 1, .Unit = "%"}
            Case Else : Return Nothing
        End Select
    End Function

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The returned TextBox is stored so its KeyPress reaches the handler below.
        EditingTextBox = HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Ignores clicks raised while code is changing the grid; otherwise it shows the input
        ' guide for the clicked cell in the status bar.
        If isProgrammaticChange Then Exit Sub
        セルクリック_入力ガイド表示(DataGridView1, e, ToolStripStatusLabel1, 選択モデル, AddressOf GetColumnConfig, -1)
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Delete and Backspace clear every selected cell, and Handled stops the grid's own key
        ' processing.
        If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
            セル内削除()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Raises the flag for the duration of the shared clear routine so the grid events it triggers
    ''' are ignored, and clears it again even if that routine throws.
    ''' </summary>
    Private Sub セル内削除()
        If DataGridView1.SelectedCells.Count <> 0 Then
            Try
                isProgrammaticChange = True      'イベントフラグON
                Mod_ツール制御.セル内削除(DataGridView1, Nothing)
            Finally
                isProgrammaticChange = False     'イベントフラグOFF
            End Try
        End If
    End Sub

    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        If isProgrammaticChange Then Exit Sub

        Dim r = e.RowIndex
        ' Only real data rows redraw the chart; a header's index of -1 is skipped.
        If r >= 0 AndAlso r < 層メモリ数 Then
            グラフ作図(r)
        End If

    End Sub

    ''' <summary>
    ''' Toggles hmin without losing values. Unchecking stores each row's value under its material ID
    ''' minus one, then blanks every row and hides the column. Checking restores target rows from
    ''' that store, with DBNull where nothing was stored. Example: a target row with 材料ID 2 and
    ''' value 3.5 is stored in hmin_temp(1) and comes back as 3.5.
    ''' </summary>
    Private Sub CB_hmin_CheckedChanged(sender As Object, e As EventArgs) Handles CB_hmin.CheckedChanged

        Try
            isProgrammaticChange = True

            If CB_hmin.Checked Then
                For v = 0 To 層メモリ数 - 1

                    Dim modelValue = 親フォーム.DGV地盤データ("モデル", v).Value
                    Dim modelText = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)

                    If modelText = 選択モデル Then
                        Dim idValue = 親フォーム.DGV地盤データ("材料ID", v).Value
                        Dim id As Integer =
                        If(idValue IsNot Nothing AndAlso IsNumeric(idValue),
                           CInt(idValue) - 1,
                           -1)

                        ' IDs at or above hmin_temp.Length, which is 層メモリ数, cannot be looked up
                        ' and give DBNull.
                        If id >= 0 AndAlso id < hmin_temp.Length AndAlso hmin_temp(id).HasValue Then
                            DataGridView1("hmin", v).Value = hmin_temp(id).Value
                        Else
                            DataGridView1("hmin", v).Value = DBNull.Value
                        End If
                    Else
                        DataGridView1("hmin", v).Value = DBNull.Value
                    End If

                Next

                DataGridView1.Columns("hmin").Visible = True
                Label設定項目はありません.Visible = False

            Else
                DataGridView1.Columns("hmin").Visible = False
                Label設定項目はありません.Visible = True

                For r = 0 To 層メモリ数 - 1

                    Dim idValue = 親フォーム.DGV地盤データ("材料ID", r).Value
                    Dim id As Integer =
                        If(idValue IsNot Nothing AndAlso IsNumeric(idValue),
                           CInt(idValue) - 1,
                           -1)

                    ' Rows without a usable ID are blanked below without storing anything.
                    If id >= 0 AndAlso id < hmin_temp.Length Then
                        Dim v = DataGridView1("hmin", r).Value

                        If v IsNot Nothing _
            AndAlso Not Convert.IsDBNull(v) _
            AndAlso IsNumeric(v) Then
                            hmin_temp(id) = Convert.ToDouble(v)
                        Else
                            hmin_temp(id) = Nothing
                        End If

                    End If

                    DataGridView1("hmin", r).Value = DBNull.Value

                Next
            End If

        Finally
            isProgrammaticChange = False
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the grid consistent with the parent's models: target rows with a missing or
    ''' non-numeric hmin get 0.0, and every other row is forced to DBNull.
    ''' </summary>
    Private Sub データ自動修正()
        Try
            '既存 DGV にある場合は初期値を表示
            isProgrammaticChange = True

            For m = 0 To 層メモリ数 - 1
                Dim modelValue = 親フォーム.DGV地盤データ("モデル", m).Value
                Dim modelText = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)

                If modelText = 選択モデル Then
                    Dim v = DataGridView1("hmin", m).Value
                    If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then
                        DataGridView1("hmin", m).Value = hmin初期値
                    End If
                Else
                    DataGridView1("hmin", m).Value = DBNull.Value
                End If

            Next
        Finally
            isProgrammaticChange = False
        End Try

    End Sub

    ''' <summary>
    ''' For each layer, copies hmin to the parent's grid, writes it or DBNull to the parent's
    ''' material table row, and for target layers recomputes the curve and fills the parent's linear
    ''' tables, whose columns are named "1" to the linear memory count.
    ''' </summary>
    Private Sub データ登録()

        If 親フォーム Is Nothing OrElse 親フォーム.DGV地盤データ Is Nothing Then Exit Sub


        Try
            isProgrammaticChange = True

            For r = 0 To 層メモリ数 - 1

                Dim modelText = GetSafeString(親フォーム.DGV地盤データ("モデル", r).Value, True)
                Dim isTarget As Boolean = (modelText = 選択モデル)

                Dim materialID As Integer = -1
                Dim idValue = 親フォーム.DGV地盤データ("材料ID", r).Value
                If idValue IsNot Nothing AndAlso IsNumeric(idValue) Then
                    materialID = CInt(idValue) - 1
                End If
                If isTarget Then
                    親フォーム.DGV地盤データ("hmin", r).Value = DataGridView1("hmin", r).Value
                End If

                ' GUI側の値を使って DataTable を更新（更新対象モデルの時のみ反映）
                If materialID >= 0 AndAlso materialID < 親フォーム.DTMat土研洪積粘土.Rows.Count Then
                    If isTarget Then
                        親フォーム.DTMat土研洪積粘土.Rows(materialID)("hmin") = DataGridView1("hmin", r).Value
                    Else
                        親フォーム.DTMat土研洪積粘土.Rows(materialID)("hmin") = DBNull.Value
                    End If


                    '-----  表指定リニア　物性値　計算  -----
                    If isTarget Then
                        ' Blank hmin reaches the model through GetSafeDouble; the resulting DTグラフ
                        ' and 表指定リニア数 feed the writes below.
                        Matモデル_土研洪積粘土(GetSafeDouble(DataGridView1("hmin", r).Value), 表指定リニア数, DTグラフ)

                        '表指定リニア数
                        親フォーム.DTGrand.Rows(materialID)("表指定リニア数") = 表指定リニア数
                        親フォーム.DGV地盤データ("表指定リニア数", r).Value = 表指定リニア数

                        '表指定リニア（表）
                        For iL = 0 To リニアメモリ数 - 1
                            Dim リニアNo = (iL + 1).ToString
                            ' Columns beyond the computed count are cleared. For example, with 11
                            ' points and 20 columns, columns 12 to 20 become DBNull in all three
                            ' tables.
                            If iL < 表指定リニア数 Then
                                親フォーム.DT表指定γ.Rows(materialID)(リニアNo) = DTグラフ.Rows(iL)("γ")
                                親フォーム.DT表指定G_Gmax.Rows(materialID)(リニアNo) = DTグラフ.Rows(iL)("G/Gmax")
                                親フォーム.DT表指定h.Rows(materialID)(リニアNo) = DTグラフ.Rows(iL)("h")

                            Else
                                親フォーム.DT表指定γ.Rows(materialID)(リニアNo) = DBNull.Value
                                親フォーム.DT表指定G_Gmax.Rows(materialID)(リニアNo) = DBNull.Value
                                親フォーム.DT表指定h.Rows(materialID)(リニアNo) = DBNull.Value
                            End If
                        Next
                    End If

                End If

            Next
        Finally
            isProgrammaticChange = False
        End Try

    End Sub

    ''' <summary>
    ''' Reads a grid cell as Double. value is changed only when the method returns True, so callers
    ''' choose their own fallback.
    ''' </summary>
    Private Function TryGetDouble(列名 As String, 層i As Integer, ByRef value As Double) As Boolean
        Dim v = DataGridView1(列名, 層i).Value
        If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v) Then
            value = CDbl(v)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Redraws the curves for one layer. If the checkbox is on and the layer's hmin cell is
    ''' read-only, only the placeholder point is drawn. Otherwise hmin, or 0.0 when blank, drives
    ''' the model and its first 表指定リニア数 rows are plotted.
    ''' </summary>
    Private Sub グラフ作図(層i As Integer)
        Dim hmin As Double

        '------------------------------------------------------------
        ' 共通ガード
        '------------------------------------------------------------
        If Chart1.Series.FindByName("G/Gmax") Is Nothing OrElse
           Chart1.Series.FindByName("h") Is Nothing Then
            ' Series may be missing if the chart was never initialised; nothing is drawn then.
            Exit Sub
        End If

        Try
            Chart1.Series("G/Gmax").Points.Clear()
            Chart1.Series("h").Points.Clear()

            '------------------------------------------------------------
            ' 設定項目なし 
            '   ※ 該当なし
            '------------------------------------------------------------

            ' デフォルトグラフ
            If Not (Not CB_hmin.Checked OrElse Not DataGridView1("hmin", 層i).ReadOnly) Then
                Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0)
                Chart1.Series("h").Points.AddXY(ダミーγ, 0)
                Exit Sub
            End If

            ' Falls back to 0.0 when the cell is blank, so the hidden-column state still plots a
            ' curve.
            If Not TryGetDouble("hmin", 層i, hmin) Then hmin = 0.0
            Matモデル_土研洪積粘土(hmin, 表指定リニア数, DTグラフ)
            For i = 0 To 表指定リニア数 - 1
                '-------------------- G/Gmax --------------------
                Chart1.Series("G/Gmax").Points.AddXY(DTグラフ.Rows(i)("γ"), DTグラフ.Rows(i)("G/Gmax"))

                '-------------------- 減衰定数 h --------------------
                Chart1.Series("h").Points.AddXY(DTグラフ.Rows(i)("γ"), DTグラフ.Rows(i)("h"))
            Next

            ' Keeps the damping axis at 0 to 30 % whatever values were plotted. Any exception in
            ' this block is swallowed, leaving the series as far as they were drawn.
            Chart1.ChartAreas(0).AxisY2.Maximum = 30 '最大値は30%に固定
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' Skipped during programmatic changes; otherwise the shared helper handles cell selection
        ' on right-click before ContextMenuStrip1 opens.
        If isProgrammaticChange Then Exit Sub
        右クリック選択(DataGridView1, e, ContextMenuStrip1)
    End Sub

    ''' <summary>
    ''' Cut is copy then the same clear as Delete, so the flag handling matches.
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
    ''' Pastes through the shared helper with the flag raised, checking pasted values against the
    ''' GetColumnConfig limits.
    ''' </summary>
    Private Sub クリップボード貼り付け()

        Try
            isProgrammaticChange = True      'イベントフラグON

            Mod_ツール制御.クリップボード貼り付け(DataGridView1, AddressOf GetColumnConfig)


        Finally
            isProgrammaticChange = False     'イベントフラグOFF
        End Try

    End Sub



End Class
