' Loads the response-spectrum inputs held by TOP画面 into this form and prepares a per-layer case
' grid. The Load handler first checks that DTVarious has rows and a positive 層数, closing the form
' if either check fails. It then takes copies of the complex arrays and response-spectrum
' DataTables, reads the chart axis settings, and hands the remaining work to a Shown handler.
' 初期設定_DGV1 reads 層数 and the two case tables that Load sets, so it gives a meaningful grid only
' after Load has run.
Imports System.Numerics
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class 出力03応答スペクトル
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents ケース As DataGridViewTextBoxColumn
    Friend WithEvents h As DataGridViewTextBoxColumn
    Friend WithEvents 最大値 As DataGridViewTextBoxColumn
    Friend WithEvents Torf As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents SplitContainerUa As SplitContainer
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents SplitContainerUv As SplitContainer
    Friend WithEvents SplitContainerUd As SplitContainer
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents 周波数f表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 周期T表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Y軸対数目盛ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents X軸対数目盛ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BT設定 As Button
    Friend WithEvents BTマーカー表示 As Button
    Friend WithEvents ContextMenuStrip3 As ContextMenuStrip
    Friend WithEvents TSM_DGV最大値表_コピー As ToolStripMenuItem

#Region "変数定義"
    ''' <summary>
    ''' Set in Load from DTVarious; 初期設定_DGV1 adds one grid row per layer from this count.
    ''' </summary>
    Private 層数 As Integer
    ' コンボボックス設定
    ' 加速度Ua の DGV, CHART と combo boxes
    ' 変位Ud の DGV, CHART と combo boxes
    ' 速度Uv の DGV, CHART と combo boxes
    Private ReadOnly DT_CB表示層アイテム_Uavd As New DataTable
    ''' <summary>
    ''' Filled in the constructor in the order Ua, Uv, Ud, so the same index in CBs, DGVs and CHARTs
    ''' refers to the same quantity.
    ''' </summary>
    Private ReadOnly CBs As ComboBox()
    Private ReadOnly DGVs As DataGridView()
    Private ReadOnly CHARTs As DataVisualization.Charting.Chart()
    Private DT応答スペクトル_ケース As DataTable '必要条件を判別する際のデータテーブル
    Private DT応答スペクトル_減衰ケース As DataTable
    Private DT結果Ua As DataTable  '応答スペクトルの解析結果：構造物への入力（最大入力）加速度
    Private DT結果Uv As DataTable  '応答スペクトルの解析結果：構造物への入力（最大入力）速度
    Private DT結果Ud As DataTable  '応答スペクトルの解析結果：構造物への入力（最大入力）変位
    Private DTケース名 As DataTable
    Private DT応答スペクトル_最大値 As DataTable
    Private DTChartSetting As DataTable
    Private DTグラフマーカー As DataTable
    ''' <summary>
    ''' Built in Load in the same Ua, Uv, Ud order as DGVs and CHARTs, so one index selects a
    ''' matching table, grid and chart.
    ''' </summary>
    Private DTs As DataTable()
    ''' <summary>
    ''' The outer array has two slots, indices 0 and 1, and both inner arrays stay Nothing until
    ''' assigned.
    ''' </summary>
    Private 層ケース As Integer()() = New Integer(1)() {}
    Private Y軸対数表示 As Boolean = False
    Private X軸対数表示 As Boolean = False
    ''' <summary>
    ''' Defaults to "T" here and again in Load when the chart setting table gives no value.
    ''' </summary>
    Private X軸TorF表示 As String = "T"
    Private isResizing As Boolean = True
    Private IsUpdatingSelectedIndex As Boolean = False

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because the three arrays capture control references that
    ''' exist only after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' DGVsアレイの初期化
        Me.DGVs = New DataGridView() {Me.DataGridView応答スペクトルUa, Me.DataGridView応答スペクトルUv, Me.DataGridView応答スペクトルUd}
        ' CHARTsアレイの初期化
        Me.CHARTs = New DataVisualization.Charting.Chart() {Me.Chart応答スペクトルUa, Me.Chart応答スペクトルUv, Me.Chart応答スペクトルUd}
        ' CBsアレイの初期化
        Me.CBs = New ComboBox() {Me.CB_Uavd_表示層1, Me.CB_Uavd_表示層2, Me.CB_Uavd_表示層3}
    End Sub

    ''' <summary>
    ''' The form is hidden and layout is suspended while the data is copied, then it is made visible
    ''' again at the end; the heavier drawing is deferred to the Shown handler.
    ''' </summary>
    Private Sub 出力03応答スペクトル_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 一時的に描画を止めて設定
        Me.SuspendLayout()
        ' フォームの不透明度を0に設定（完全に透明）
        Me.Opacity = 0


        ' 最初にすべての設定完了までResizeイベントをOFFにする
        Me.isResizing = True

        'データを確認してDTに格納する
        If TOP画面?.DS1?.DTVarious Is Nothing OrElse TOP画面.DS1.DTVarious.Rows.Count = 0 Then
            ' The null-conditional chain makes a missing TOP画面, DS1 or DTVarious take this branch
            ' as well as an empty table, and Return stops the rest of Load from running on a
            ' closing form.
            MessageBox.Show("条件が不足しています。条件の再設定を行ってください。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Return
        End If

        ' A missing value yields 0, which the check below rejects, so 層数 is at least 1 past this
        ' point.
        Dim layerCountValue = Mod_func.GetSafeDTtoInt(TOP画面.DS1.DTVarious, "層数", 0, 0)
        層数 = layerCountValue
        If layerCountValue <= 0 Then
            MessageBox.Show("層数のデータが正しく設定されていないか、0以下です。", "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Return
        End If

        ' 入力波名を設定
        Dim 入力波 As String = Mod_func.GetSafeDTtoString(TOP画面.DS1.DTVarious, "入力波登録名", 0, "未登録")
        ' Appends the wave name to the designer caption, or "未登録" when none is registered.
        Me.Text = $"{Me.Text}    |    {入力波}"

        ' 以下のClone処理をLoad_Form後に実施
        Me.TOP画面cE = Mod_func.DeepCopy3DComplexArray(TOP画面.cE)
        Me.TOP画面cF = Mod_func.DeepCopy3DComplexArray(TOP画面.cF)
        Me.TOP画面c入力波Ca_EF_基準層 = Mod_func.DeepCopy2DArray(Of Complex)(TOP画面.c入力波Ca_EF_基準層)

        ' DataTable.Copy copies both schema and rows, so edits here do not reach TOP画面.DS1; ?.
        ' leaves the field Nothing when the source table is absent, and later code checks for
        ' Nothing.
        Me.DT応答スペクトル_ケース = TOP画面.DS1.DT応答スペクトル_ケース?.Copy()
        Me.DT応答スペクトル_減衰ケース = TOP画面.DS1.DT応答スペクトル_減衰ケース?.Copy()

        Me.DT結果Ua = TOP画面.DS1.DT応答スペクトル_結果Ua?.Copy()
        Me.DT結果Uv = TOP画面.DS1.DT応答スペクトル_結果Uv?.Copy()
        Me.DT結果Ud = TOP画面.DS1.DT応答スペクトル_結果Ud?.Copy()

        Me.DTケース名 = TOP画面.DS1.DT応答スペクトル_ケース名?.Copy()
        Me.DT応答スペクトル_最大値 = TOP画面.DS1.DT応答スペクトル_最大値?.Copy()

        Me.DTChartSetting = TOP画面.DS1.DT応答スペクトル_ChartSetting?.Copy()
        Me.DTグラフマーカー = TOP画面.DS1.DT応答スペクトル_グラフマーカーUavd?.Copy()

        ' Must come after the copies above, because the array captures the table references
        ' current at this moment.
        DTs = {DT結果Ua, DT結果Uv, DT結果Ud}
        ' Fallbacks are False, False and "T" when the setting cannot be read.
        Y軸対数表示 = Mod_func.GetSafeDTtoBoolean(Me.DTChartSetting, "Y軸対数表示", 0, False)
        X軸対数表示 = Mod_func.GetSafeDTtoBoolean(Me.DTChartSetting, "X軸対数表示", 0, False)
        X軸TorF表示 = Mod_func.GetSafeDTtoString(Me.DTChartSetting, "X軸TorF表示", 0, "T")

        ' The handler is attached here rather than declared with Handles, so it is reached only
        ' when Load passes its validation checks.
        AddHandler Me.Shown, AddressOf 出力03応答スペクトル_ShownAsync

        ' True forces the pending layout to be applied immediately.
        Me.ResumeLayout(True)
        ' フォームの不透明度を1に設定（完全に不透明）次の描画セット
        Me.Opacity = 1  ' 必要に応じて、フェードイン効果を実装
    End Sub

    ''' <summary>
    ''' Configures DataGridView1 with one row per layer, marks the layers that have a case, and
    ''' copies damping values from the damping case table.
    ''' </summary>
    Private Sub 初期設定_DGV1()
        With DataGridView1
            ' 行ヘッダーの非表示
            .RowHeadersVisible = False
            ' ヘッダーのスタイル変更を許可しない
            .EnableHeadersVisualStyles = False
            ' ヘッダーの文字を中央揃えにする
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToAddRows = False
            ' すべての列のユーザー幅変更を無効にする
            .AllowUserToResizeColumns = False
            ' すべての行のユーザー高さ変更を無効にする
            .AllowUserToResizeRows = False
            Dim columns As String() = {"層番号", "UavdEF", "減衰EF", "UavdEE", "減衰EE"}

            ' If any expected column is missing, the whole method exits before changing headers or
            ' rows, leaving the grid as it was.
            For Each colNamed In columns
                If Not .Columns.Contains(colNamed) Then
                    Exit Sub
                End If
            Next

            ' ヘッダー列名の設定
            .Columns("層番号").HeaderText = "層No"
            ' Header text spans four lines, one per quantity and one for the wave kind.
            .Columns("UavdEF").HeaderText = "加速度" & Environment.NewLine &
                                        "速度" & Environment.NewLine &
                                        "変位" & Environment.NewLine &
                                         "(複合波E+F)"
            .Columns("減衰EF").HeaderText = "減衰比" & Environment.NewLine & "(EF)"
            .Columns("UavdEE").HeaderText = "加速度" & Environment.NewLine &
                                        "速度" & Environment.NewLine &
                                        "変位" & Environment.NewLine &
                                       "(入射波E)"
            .Columns("減衰EE").HeaderText = "減衰比" & Environment.NewLine & "(EE)"

            ' オートソート無効
            For Each colName In columns
                .Columns(colName).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' 層番号の修正を禁止
            .Columns("層番号").ReadOnly = True
            ' 背景色をシステムのコントロール背景色に設定
            .Columns("層番号").DefaultCellStyle.BackColor = SystemColors.Control
            .Columns("層番号").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            ' 先にすべての行をクリア（行がある場合にのみ実行）
            .Rows.Clear()
            ' 各層ごとに行を追加
            For i As Integer = 0 To 層数 - 1
                ' Rows.Add returns the index of the new row, which is used to fill the layer
                ' number.
                Dim rowI As Integer = .Rows.Add()
                ' 層番号列に "1", "2", ... と設定（1始まりの番号）
                .Item("層番号", rowI).Value = (i + 1).ToString()
            Next 'layerIndex

            Dim selectColumns As String() = {"UavdEF", "UavdEE"}

            'データが存在している場合は、データセットに合致するように更新
            If DT応答スペクトル_ケース IsNot Nothing AndAlso DT応答スペクトル_ケース.Rows.Count > 0 Then
                ' Limits the loop to the smaller of the two target columns and the table's
                ' columns; with a one-column table maxCaseCount is 0, so only UavdEF is filled.
                Dim maxCaseCount As Integer = Math.Min(selectColumns.Length - 1, DT応答スペクトル_ケース.Columns.Count - 1)
                For caseIndex As Integer = 0 To maxCaseCount
                    Dim colName As String = selectColumns(caseIndex)
                    ' Rows are bounded the same way; with 層数 = 5 and a 3-row table, only layers 0
                    ' to 2 are updated.
                    Dim maxRowCount = Math.Min(DT応答スペクトル_ケース.Rows.Count - 1, .RowCount - 1)
                    For layerIndex As Integer = 0 To maxRowCount
                        Dim checkVal As Object = DT応答スペクトル_ケース.Rows(layerIndex)(caseIndex)
                        ' Only numeric cells are marked "○"; blank or text values leave the grid
                        ' cell empty.
                        If IsNumeric(checkVal) Then
                            .Item(colName, layerIndex).Value = "○"
                        End If
                    Next 'layerIndex
                Next 'caseIndex
            End If

            Dim colNamesKoubou As String() = {"減衰EF", "減衰EE"}
            If DT応答スペクトル_減衰ケース IsNot Nothing AndAlso DT応答スペクトル_減衰ケース.Rows.Count > 0 Then
                Dim maxCaseCount As Integer = Math.Min(colNamesKoubou.Length - 1, DT応答スペクトル_減衰ケース.Columns.Count - 1)
                For caseIndex As Integer = 0 To maxCaseCount
                    Dim colName As String = colNamesKoubou(caseIndex)
                    Dim maxRowCount = Math.Min(DT応答スペクトル_減衰ケース.Rows.Count - 1, .RowCount - 1)
                    For layerIndex As Integer = 0 To maxRowCount
                        Dim checkValObj As Object = DT応答スペクトル_減衰ケース.Rows(layerIndex)(caseIndex)
                        ' Unlike the case table, any non-empty value is copied as it is rather
                        ' than being turned into a mark.
                        If checkValObj IsNot Nothing AndAlso Not IsDBNull(checkValObj) AndAlso checkValObj.ToString() <> "" Then
                            Dim val = checkValObj
                            .Item(colName, layerIndex).Value = val
                        End If
                    Next 'layerIndex
                Next 'caseIndex
            End If


            .Visible = True
            .Focus()

            ' 何らかの理由でcurrentCellが無く、ここで読み取りModeに入っていないバグがあったよう
            ' この行が抜けている６ヶ月くらい前からの更新のバグの可能性あり
            If .RowCount > 0 AndAlso .ColumnCount > 0 Then
                ' セルが存在することを確認
                .CurrentCell = .Item(0, 0)

                ' 必要であれば編集モードに入る
                If Not .CurrentCell.ReadOnly Then
                    ' BeginEdit(True) selects the whole cell content when editing starts.
                    .BeginEdit(True)
                End If
            End If

            ' Attached last, once the rows and values are in place.
            .ContextMenuStrip = Me.ContextMenuStrip1
        End With
    End Sub


End Class
