''' <summary>
''' 材料入力　建築基準法モデル（砂）. Opened by 地盤入力 for layers of 選択モデル; edits hmin of
''' those layers and writes it, with the model's G/Gmax–γ and h–γ table, back to 地盤入力.
''' 材料入力06建築粘土 inherits this form and overrides the three members under 「モデル別」.
''' </summary>
Public Class 材料入力05建築砂

    '------------------------------------------------------------
    '   モデル別（材料入力06建築粘土 が上書き）
    '------------------------------------------------------------
    Protected Overridable ReadOnly Property 選択モデル As String
        Get
            ' 対象層 compares this text with each layer's モデル cell in the parent grid, so it must
            ' match that cell text exactly. It is also passed to セルクリック_入力ガイド表示.
            Return "非線形(建築基準法モデル,砂)"
        End Get
    End Property

    ''' <summary>
    ''' The returned table's rows are indexed by 材料No. データ取込_DGV reads hmin from it, and データ登録
    ''' writes hmin back into it.
    ''' </summary>
    Protected Overridable Function 親Mat表(親 As 地盤入力) As DataTable
        Return 親.DTMat建築砂
    End Function

    ''' <summary>
    ''' Callers read リニア数 after the call and then take that many rows from DTグラフ, so an override
    ''' must set both.
    ''' </summary>
    Protected Overridable Sub 曲線作成(hmin As Double, ByRef リニア数 As Integer, DTグラフ As DataTable)
        Matモデル_旧建築基準砂(hmin, リニア数, DTグラフ)
    End Sub

    '------------------------------------------------------------
    '   定数・変数定義
    '------------------------------------------------------------
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数
    ''' <summary>
    ''' Bounds the loop in データ登録 that fills the table-point columns named "1" to this count.
    ''' </summary>
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数

    ''' <summary>
    ''' Shared by グラフ作図 and データ登録. Each 曲線作成 call overwrites it, so it only describes the layer
    ''' drawn or registered last.
    ''' </summary>
    Private 表指定リニア数 As Integer
    ''' <summary>
    ''' Reused for every curve. Its columns are added once in 初期設定_Chart.
    ''' </summary>
    Private ReadOnly DTグラフ As New DataTable

    ''' <summary>
    ''' While True, the CellEnter, CellValueChanged, CellClick, CellMouseDown and CheckedChanged
    ''' handlers return at once, so filling the grid during Load does not trigger redraws.
    ''' </summary>
    Private isProgrammaticChange As Boolean = False
    ''' <summary>
    ''' Taken from Owner in Load. Every later method uses it, so the form must be shown with a 地盤入力
    ''' as its owner.
    ''' </summary>
    Private 親フォーム As 地盤入力

    ''' <summary>
    ''' Disposed in Me_FormClosed.
    ''' </summary>
    Private ReadOnly chartFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
    ''' <summary>
    ''' Declared WithEvents so the KeyPress handler follows whichever TextBox
    ''' HandleEditingControlShowing returns for the current edit.
    ''' </summary>
    Private WithEvents EditingTextBox As TextBox = Nothing

    ''' <summary>
    ''' Below AxisX.Minimum, so a series keeps a point on the log axis without showing it.
    ''' </summary>
    Private Const ダミーγ As Double = 0.0000001

    Private Sub 材料入力05建築砂_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        親フォーム = TryCast(Me.Owner, 地盤入力)
        ' Without a 地盤入力 owner, nothing below can run.
        If 親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' BeginInvoke runs Close after Load has returned, and Exit Sub skips the setup.
            BeginInvoke(Sub() Me.Close())
            Exit Sub
        End If

        ' Set before any grid work so the event handlers stay silent until the Finally block
        ' clears it.
        isProgrammaticChange = True
        ダブルバッファ有効化(DataGridView1)
        ' Paired with ResumeLayout in the Finally block, so layout resumes even when setup fails.
        Me.SuspendLayout()

        Try
            更新ボタン.Enabled = TOP画面.ライセンス状態

            初期設定_DGV()
            データ取込_DGV()
            初期設定_Chart()
            ' The status label is cleared here and later filled by the input guide on cell clicks.
            ToolStripStatusLabel1.Text = ""

            ' The first layer of this model is selected and its curve drawn.
            For r = 0 To 層メモリ数 - 1
                ' Only the first layer of this model is selected. If no layer matches, the chart
                ' keeps the dummy points from 初期設定_Chart.
                If 対象層(r) Then
                    ' A hidden column cannot hold the current cell, so 層No is used when hmin is
                    ' hidden. CellEnter is suppressed here, which is why グラフ作図 is called
                    ' explicitly.
                    DataGridView1.CurrentCell = DataGridView1(If(CB_hmin.Checked, "hmin", "層No"), r)
                    グラフ作図(r)
                    Exit For
                End If
            Next

        Catch ex As Exception
            ' Any failure in the steps above closes the form after this message.
            MessageBox.Show("初期化処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            BeginInvoke(Sub() Me.Close())
        Finally
            ' This runs on both success and failure, so the handlers are always re-enabled.
            Me.ResumeLayout()
            isProgrammaticChange = False
        End Try

    End Sub

    Private Function 対象層(層i As Integer) As Boolean
        ' A layer counts as this model only when its parent モデル cell equals 選択モデル.
        Return GetSafeString(親フォーム.DGV地盤データ("モデル", 層i).Value, True) = 選択モデル
    End Function

    ''' <summary>
    ''' 材料ID is 1-based; a blank or non-numeric ID gives -1.
    ''' </summary>
    Private Function 材料No(層i As Integer) As Integer
        Dim idValue = 親フォーム.DGV地盤データ("材料ID", 層i).Value
        ' For example, 材料ID 3 gives row index 2. Callers treat negative values as having no
        ' material row.
        Return If(idValue IsNot Nothing AndAlso IsNumeric(idValue), CInt(idValue) - 1, -1)
    End Function

    Private Sub 初期設定_DGV()

        With DataGridView1
            .Columns("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("層No").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("hmin").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("層No").DefaultCellStyle.BackColor = SystemColors.Control

            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToResizeRows = False

            ' A Double ValueType makes typed hmin text parse as a number. The "0.0" format matches
            ' the one decimal place set in GetColumnConfig.
            .Columns("層No").ValueType = GetType(Integer)
            .Columns("hmin").ValueType = GetType(Double)
            .Columns("層No").DefaultCellStyle.Format = "N0"
            .Columns("hmin").DefaultCellStyle.Format = "0.0"

            ' Grid row m mirrors row m of the parent grid; only layers of this model are editable.
            For m = 0 To 層メモリ数 - 1
                ' One row is added per layer, so grid row m always corresponds to parent row m.
                .Rows.Add()
                Dim 対象 = 対象層(m)
                ' Layers of other models stay visible but are greyed out and cannot be edited.
                .Item("hmin", m).ReadOnly = Not 対象
                .Item("hmin", m).Style.BackColor = If(対象, Color.Empty, SystemColors.Control)
            Next

            .ContextMenuStrip = ContextMenuStrip1
        End With
    End Sub

    Private Sub データ取込_DGV()
        Dim dtMat = 親Mat表(親フォーム)
        Dim hminExists As Boolean = False

        For m = 0 To 層メモリ数 - 1
            DataGridView1("層No", m).Value = m + 1
            ' Each cell is blanked first, so layers of other models and layers with bad material
            ' IDs show nothing.
            DataGridView1("hmin", m).Value = DBNull.Value

            Dim id = 材料No(m)
            ' The index check keeps Rows(id) within the material table.
            If 対象層(m) AndAlso dtMat IsNot Nothing AndAlso id >= 0 AndAlso id < dtMat.Rows.Count Then
                Dim v = dtMat.Rows(id)("hmin")
                ' A DBNull or non-numeric hmin leaves the cell blank. A stored 0 is shown but does
                ' not set hminExists.
                If IsNumeric(v) Then
                    DataGridView1("hmin", m).Value = CDbl(v)
                    If CDbl(v) > 0 Then hminExists = True
                End If
            End If
        Next

        ' hmin is shown only when a layer already has one above 0, as on the other material forms.
        CB_hmin.Checked = hminExists
        ' Called directly because CB_hmin_CheckedChanged returns early while isProgrammaticChange
        ' is True during Load.
        hmin表示切替()
    End Sub

    Private Sub 初期設定_Chart()

        ' Columns are only added when the table is empty, which keeps a repeated call from adding
        ' duplicate columns.
        If DTグラフ.Columns.Count = 0 Then
            DTグラフ.Columns.Add("γ", GetType(Double))
            DTグラフ.Columns.Add("G/Gmax", GetType(Double))
            DTグラフ.Columns.Add("h", GetType(Double))
        End If

        Dim cols = Chart1.Series
        cols.Clear()
        cols.Add("G/Gmax")
        cols.Add("h")

        ' h is plotted on the second axis in percent (0 to 30) while G/Gmax uses 0 to 1.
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

        ' A logarithmic X axis cannot place x = 0, so the placeholder uses the small positive
        ' ダミーγ.
        cols("G/Gmax").Points.AddXY(ダミーγ, 0)
        cols("h").Points.AddXY(ダミーγ, 0)

        With Chart1.ChartAreas(0)
            .AxisX.Title = "ひずみγ"
            .AxisY.Title = "G/Gmax"
            .AxisY2.Title = "減衰定数h(%)"

            .AxisX.LabelStyle.Format = "0.E+00"
            .AxisY.LabelStyle.Format = "0.0"
            .AxisY2.LabelStyle.Format = "0.0"

            ' Position values are percentages of the chart, so the top 15% is left for the legend
            ' docked at the top.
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

            ' The model's table runs from γ = 1e-5 to 0.1.
            .AxisX.IsLogarithmic = True
            .AxisX.Minimum = 0.00001
            .AxisX.Maximum = 0.1

            .AxisY.Minimum = 0.0
            .AxisY.Maximum = 1.0

            .AxisY2.Minimum = 0.0
            .AxisY2.Maximum = 30
        End With

        With Chart1.Legends(0)
            .Position.Auto = True
            .Alignment = StringAlignment.Center
            .Docking = DataVisualization.Charting.Docking.Top
            .Enabled = True
        End With

    End Sub

    ''' <summary>
    ''' hmin of a layer: 0 while the box is unchecked or the cell is blank.
    ''' </summary>
    Private Function hmin値(層i As Integer) As Double
        ' When the box is unchecked, 0 is returned even if the cell holds a value, so データ登録 then
        ' writes 0.
        Return If(CB_hmin.Checked, GetSafeDouble(DataGridView1("hmin", 層i).Value), 0.0)
    End Function

    Private Sub グラフ作図(層i As Integer)

        ' Both series are emptied before every draw, so points from the previous layer never
        ' remain.
        Chart1.Series("G/Gmax").Points.Clear()
        Chart1.Series("h").Points.Clear()

        ' Layers of another model have no curve here.
        If Not 対象層(層i) Then
            Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0)
            Chart1.Series("h").Points.AddXY(ダミーγ, 0)
            Exit Sub
        End If

        曲線作成(hmin値(層i), 表指定リニア数, DTグラフ)
        ' Only the first 表指定リニア数 rows are plotted, because rows beyond that count may be left from
        ' an earlier, longer curve.
        For i = 0 To 表指定リニア数 - 1
            Chart1.Series("G/Gmax").Points.AddXY(DTグラフ(i)("γ"), DTグラフ(i)("G/Gmax"))
            Chart1.Series("h").Points.AddXY(DTグラフ(i)("γ"), DTグラフ(i)("h"))
        Next
    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        データ登録()
        ' Close raises FormClosed, which disposes DTグラフ, so データ登録 must finish first.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes hmin and the model's curve table of every layer of this model to 地盤入力. A material
    ''' of another model loses its hmin here, as on the other material forms.
    ''' </summary>
    Private Sub データ登録()

        Dim dtMat = 親Mat表(親フォーム)

        For r = 0 To 層メモリ数 - 1
            Dim isTarget = 対象層(r)
            Dim materialID = 材料No(r)
            ' Read before the ID check so that the parent grid gets the value even for a layer
            ' without a valid material row.
            Dim hmin = hmin値(r)

            ' The parent grid row is updated before the material ID is checked. A layer with a bad
            ' ID still gets hmin and the 設定 mark.
            If isTarget Then
                親フォーム.DGV地盤データ("hmin", r).Value = hmin
                親フォーム.DGV地盤データ("モデル設定", r).Value = "設定"
                親フォーム.DGV地盤データ("モデル設定", r).Style.ForeColor = Color.Empty
            End If

            ' Layers without a valid material row skip every table write below.
            If materialID < 0 OrElse materialID >= dtMat.Rows.Count Then Continue For

            If Not isTarget Then
                dtMat.Rows(materialID)("hmin") = DBNull.Value
                Continue For
            End If
            ' After this, the curve is rebuilt from the same hmin so the stored table matches it.
            dtMat.Rows(materialID)("hmin") = hmin

            '-----  表指定リニア　物性値　計算  -----
            曲線作成(hmin, 表指定リニア数, DTグラフ)
            親フォーム.DTGrand.Rows(materialID)("表指定リニア数") = 表指定リニア数
            親フォーム.DGV地盤データ("表指定リニア数", r).Value = 表指定リニア数

            ' Points past the count are cleared, so none of a longer earlier table remain.
            For iL = 0 To リニアメモリ数 - 1
                ' Column names are 1-based text, so iL 0 writes column "1".
                Dim リニアNo = (iL + 1).ToString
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
        Next

    End Sub

    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        chartFont.Dispose()
        DTグラフ.Dispose()
    End Sub

    Private Sub hmin表示切替()
        ' The label takes the place of the hidden hmin column so that the grid does not look empty
        ' of settings.
        DataGridView1.Columns("hmin").Visible = CB_hmin.Checked
        Label設定項目はありません.Visible = Not CB_hmin.Checked
    End Sub

    Private Sub CB_hmin_CheckedChanged(sender As Object, e As EventArgs) Handles CB_hmin.CheckedChanged
        ' After toggling, the current row is redrawn because hmin値 switches between the cell value
        ' and 0.
        If isProgrammaticChange Then Exit Sub
        hmin表示切替()
        If DataGridView1.CurrentCell IsNot Nothing Then グラフ作図(DataGridView1.CurrentCell.RowIndex)
    End Sub

    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' The upper bound keeps グラフ作図 within the layer rows.
        If isProgrammaticChange OrElse e.RowIndex < 0 OrElse e.RowIndex >= 層メモリ数 Then Exit Sub
        グラフ作図(e.RowIndex)
    End Sub

    ''' <summary>
    ''' An edited hmin redraws the curve of the row being edited.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Only changes on the current row redraw, so the chart always shows the selected layer.
        If isProgrammaticChange OrElse e.RowIndex < 0 OrElse e.RowIndex <> DataGridView1.CurrentCellAddress.Y Then Exit Sub
        グラフ作図(e.RowIndex)
    End Sub

    '------------------------------------------------------------
    '   入力制御・右クリックメニュー（Mod_ツール制御 の共通処理）
    '------------------------------------------------------------
    Private Function GetColumnConfig(colName As String) As ColumnConfig?
        ' Only hmin has limits (0 to 100 %, one decimal). Every other column returns Nothing.
        If colName = "hmin" Then Return New ColumnConfig With {.MinValue = 0, .MaxValue = 100, .DecimalPlaces = 1, .Unit = "%"}
        Return Nothing
    End Function

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        EditingTextBox = HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If isProgrammaticChange Then Exit Sub
        セルクリック_入力ガイド表示(DataGridView1, e, ToolStripStatusLabel1, 選択モデル, AddressOf GetColumnConfig, -1)
    End Sub

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If isProgrammaticChange Then Exit Sub
        右クリック選択(DataGridView1, e, ContextMenuStrip1)
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Setting Handled stops the grid's default processing of the Delete or Back key after the
        ' cells are cleared.
        If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
            Mod_ツール制御.セル内削除(DataGridView1, Nothing)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cut is a copy followed by the same cell clearing that the Delete key uses.
    ''' </summary>
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        選択セルをコピー(DataGridView1, False, True)
        Mod_ツール制御.セル内削除(DataGridView1, Nothing)
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        選択セルをコピー(DataGridView1, False, True)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        ' The pasted values are passed through GetColumnConfig, so hmin gets the same limits as
        ' typed input.
        Mod_ツール制御.クリップボード貼り付け(DataGridView1, AddressOf GetColumnConfig)
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        Mod_ツール制御.セル内削除(DataGridView1, Nothing)
    End Sub

End Class
