<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 出力04増幅比
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(出力04増幅比))
        Dim ChartArea19 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend19 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series37 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CaseNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.対象層 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.対象波 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.基準層 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.基準波 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_Item_切り取り = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT解析 = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BTマーカー表示 = New System.Windows.Forms.Button()
        Me.BT設定 = New System.Windows.Forms.Button()
        Me.CB_表示ケース3 = New System.Windows.Forms.ComboBox()
        Me.CB_表示ケース2 = New System.Windows.Forms.ComboBox()
        Me.CB_表示ケース1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer増幅比 = New System.Windows.Forms.SplitContainer()
        Me.Chart増幅比 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView増幅比 = New System.Windows.Forms.DataGridView()
        Me.ケースNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ケース名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ピークTorf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.増幅倍率 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_数値データ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_グラフの設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_Y軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_X軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.周波数f表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.周期T表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Y軸対数目盛ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X軸対数目盛ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_DGV最大値表_コピー = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer増幅比, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer増幅比.Panel1.SuspendLayout()
        Me.SplitContainer増幅比.Panel2.SuspendLayout()
        Me.SplitContainer増幅比.SuspendLayout()
        CType(Me.Chart増幅比, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView増幅比, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeight = 40
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CaseNo, Me.対象層, Me.対象波, Me.基準層, Me.基準波})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(342, 578)
        Me.DataGridView1.TabIndex = 10
        '
        'CaseNo
        '
        Me.CaseNo.HeaderText = "ケースNo"
        Me.CaseNo.Name = "CaseNo"
        Me.CaseNo.Width = 40
        '
        '対象層
        '
        Me.対象層.HeaderText = "対象層No"
        Me.対象層.Name = "対象層"
        Me.対象層.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.対象層.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.対象層.Width = 50
        '
        '対象波
        '
        Me.対象波.HeaderText = "対象層_波の種類"
        Me.対象波.Items.AddRange(New Object() {"複合波E+F", "入射波E"})
        Me.対象波.Name = "対象波"
        Me.対象波.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.対象波.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.対象波.Width = 90
        '
        '基準層
        '
        Me.基準層.HeaderText = "基準層No"
        Me.基準層.Name = "基準層"
        Me.基準層.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.基準層.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.基準層.Width = 50
        '
        '基準波
        '
        Me.基準波.HeaderText = "基準層_波の種類"
        Me.基準波.Items.AddRange(New Object() {"複合波E+F", "入射波E"})
        Me.基準波.Name = "基準波"
        Me.基準波.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.基準波.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.基準波.Width = 90
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 635)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1434, 22)
        Me.StatusStrip1.TabIndex = 160
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Item_切り取り, Me.TSM_Item_コピー, Me.TSM_Item_貼り付け, Me.TSM_Item_削除})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(171, 92)
        '
        'TSM_Item_切り取り
        '
        Me.TSM_Item_切り取り.Name = "TSM_Item_切り取り"
        Me.TSM_Item_切り取り.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.TSM_Item_切り取り.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_切り取り.Text = "切り取り(&T)"
        '
        'TSM_Item_コピー
        '
        Me.TSM_Item_コピー.Name = "TSM_Item_コピー"
        Me.TSM_Item_コピー.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM_Item_コピー.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_コピー.Text = "コピー(&C)"
        '
        'TSM_Item_貼り付け
        '
        Me.TSM_Item_貼り付け.Name = "TSM_Item_貼り付け"
        Me.TSM_Item_貼り付け.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.TSM_Item_貼り付け.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_貼り付け.Text = "貼り付け(&P)"
        '
        'TSM_Item_削除
        '
        Me.TSM_Item_削除.Name = "TSM_Item_削除"
        Me.TSM_Item_削除.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TSM_Item_削除.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_削除.Text = "削除(&D)"
        '
        'BT解析
        '
        Me.BT解析.Location = New System.Drawing.Point(360, 150)
        Me.BT解析.Name = "BT解析"
        Me.BT解析.Size = New System.Drawing.Size(58, 230)
        Me.BT解析.TabIndex = 20
        Me.BT解析.Text = "出力>>>"
        Me.BT解析.UseVisualStyleBackColor = True
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Image = CType(resources.GetObject("戻るボタン.Image"), System.Drawing.Image)
        Me.戻るボタン.Location = New System.Drawing.Point(158, 596)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 140
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.戻るボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Image = CType(resources.GetObject("更新ボタン.Image"), System.Drawing.Image)
        Me.更新ボタン.Location = New System.Drawing.Point(259, 596)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 150
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.更新ボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1002, 594)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "増幅倍率"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BTマーカー表示)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT設定)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_表示ケース3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_表示ケース2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_表示ケース1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(992, 584)
        Me.SplitContainer1.SplitterDistance = 31
        Me.SplitContainer1.TabIndex = 18
        '
        'BTマーカー表示
        '
        Me.BTマーカー表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTマーカー表示.Location = New System.Drawing.Point(885, 4)
        Me.BTマーカー表示.Name = "BTマーカー表示"
        Me.BTマーカー表示.Size = New System.Drawing.Size(75, 23)
        Me.BTマーカー表示.TabIndex = 100
        Me.BTマーカー表示.Text = "マーカー表示"
        Me.BTマーカー表示.UseVisualStyleBackColor = True
        '
        'BT設定
        '
        Me.BT設定.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT設定.Location = New System.Drawing.Point(966, 4)
        Me.BT設定.Name = "BT設定"
        Me.BT設定.Size = New System.Drawing.Size(23, 23)
        Me.BT設定.TabIndex = 110
        Me.BT設定.Text = "︙"
        Me.BT設定.UseVisualStyleBackColor = True
        '
        'CB_表示ケース3
        '
        Me.CB_表示ケース3.FormattingEnabled = True
        Me.CB_表示ケース3.Location = New System.Drawing.Point(485, 6)
        Me.CB_表示ケース3.Name = "CB_表示ケース3"
        Me.CB_表示ケース3.Size = New System.Drawing.Size(120, 20)
        Me.CB_表示ケース3.TabIndex = 90
        '
        'CB_表示ケース2
        '
        Me.CB_表示ケース2.FormattingEnabled = True
        Me.CB_表示ケース2.Location = New System.Drawing.Point(288, 6)
        Me.CB_表示ケース2.Name = "CB_表示ケース2"
        Me.CB_表示ケース2.Size = New System.Drawing.Size(120, 20)
        Me.CB_表示ケース2.TabIndex = 70
        '
        'CB_表示ケース1
        '
        Me.CB_表示ケース1.FormattingEnabled = True
        Me.CB_表示ケース1.Location = New System.Drawing.Point(93, 6)
        Me.CB_表示ケース1.Name = "CB_表示ケース1"
        Me.CB_表示ケース1.Size = New System.Drawing.Size(120, 20)
        Me.CB_表示ケース1.TabIndex = 50
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 12)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "表示ケース1："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 12)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "表示ケース2："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(417, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 12)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "表示ケース3："
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer増幅比)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(992, 549)
        Me.SplitContainer2.SplitterDistance = 181
        Me.SplitContainer2.TabIndex = 121
        Me.SplitContainer2.TabStop = False
        '
        'SplitContainer増幅比
        '
        Me.SplitContainer増幅比.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer増幅比.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer増幅比.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer増幅比.Name = "SplitContainer増幅比"
        '
        'SplitContainer増幅比.Panel1
        '
        Me.SplitContainer増幅比.Panel1.Controls.Add(Me.Chart増幅比)
        '
        'SplitContainer増幅比.Panel2
        '
        Me.SplitContainer増幅比.Panel2.Controls.Add(Me.DataGridView増幅比)
        Me.SplitContainer増幅比.Size = New System.Drawing.Size(992, 181)
        Me.SplitContainer増幅比.SplitterDistance = 662
        Me.SplitContainer増幅比.TabIndex = 123
        Me.SplitContainer増幅比.TabStop = False
        '
        'Chart増幅比
        '
        ChartArea19.Name = "ChartArea1"
        Me.Chart増幅比.ChartAreas.Add(ChartArea19)
        Me.Chart増幅比.Dock = System.Windows.Forms.DockStyle.Fill
        Legend19.Name = "Legend1"
        Me.Chart増幅比.Legends.Add(Legend19)
        Me.Chart増幅比.Location = New System.Drawing.Point(0, 0)
        Me.Chart増幅比.Name = "Chart増幅比"
        Series37.ChartArea = "ChartArea1"
        Series37.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series37.Legend = "Legend1"
        Series37.Name = "Series1"
        Series37.Points.Add(DataPoint1)
        Me.Chart増幅比.Series.Add(Series37)
        Me.Chart増幅比.Size = New System.Drawing.Size(662, 181)
        Me.Chart増幅比.TabIndex = 120
        Me.Chart増幅比.TabStop = False
        Me.Chart増幅比.Text = "増幅比"
        '
        'DataGridView増幅比
        '
        Me.DataGridView増幅比.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView増幅比.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ケースNo, Me.ケース名, Me.ピークTorf, Me.増幅倍率})
        Me.DataGridView増幅比.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView増幅比.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView増幅比.Name = "DataGridView増幅比"
        Me.DataGridView増幅比.RowTemplate.Height = 21
        Me.DataGridView増幅比.Size = New System.Drawing.Size(326, 181)
        Me.DataGridView増幅比.TabIndex = 130
        Me.DataGridView増幅比.TabStop = False
        '
        'ケースNo
        '
        Me.ケースNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ケースNo.HeaderText = "ケースNo"
        Me.ケースNo.Name = "ケースNo"
        Me.ケースNo.Width = 50
        '
        'ケース名
        '
        Me.ケース名.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ケース名.FillWeight = 50.0!
        Me.ケース名.HeaderText = "ケース名"
        Me.ケース名.Name = "ケース名"
        '
        'ピークTorf
        '
        Me.ピークTorf.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ピークTorf.FillWeight = 25.0!
        Me.ピークTorf.HeaderText = "ピークTorf"
        Me.ピークTorf.Name = "ピークTorf"
        '
        '増幅倍率
        '
        Me.増幅倍率.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.増幅倍率.FillWeight = 25.0!
        Me.増幅倍率.HeaderText = "増幅倍率"
        Me.増幅倍率.Name = "増幅倍率"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer3.Size = New System.Drawing.Size(992, 364)
        Me.SplitContainer3.SplitterDistance = 182
        Me.SplitContainer3.TabIndex = 122
        Me.SplitContainer3.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(424, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1010, 620)
        Me.TabControl1.TabIndex = 30
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_数値データ, Me.TSMI_グラフの設定, Me.ToolStripSeparator2, Me.TSMI_Y軸範囲自動, Me.TSMI_X軸範囲自動, Me.ToolStripSeparator1, Me.周波数f表示ToolStripMenuItem, Me.周期T表示ToolStripMenuItem, Me.ToolStripSeparator3, Me.Y軸対数目盛ToolStripMenuItem, Me.X軸対数目盛ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(142, 198)
        '
        'TSMI_数値データ
        '
        Me.TSMI_数値データ.Name = "TSMI_数値データ"
        Me.TSMI_数値データ.Size = New System.Drawing.Size(141, 22)
        Me.TSMI_数値データ.Text = "数値データ"
        '
        'TSMI_グラフの設定
        '
        Me.TSMI_グラフの設定.Name = "TSMI_グラフの設定"
        Me.TSMI_グラフの設定.Size = New System.Drawing.Size(141, 22)
        Me.TSMI_グラフの設定.Text = "グラフの設定"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(138, 6)
        '
        'TSMI_Y軸範囲自動
        '
        Me.TSMI_Y軸範囲自動.Name = "TSMI_Y軸範囲自動"
        Me.TSMI_Y軸範囲自動.Size = New System.Drawing.Size(141, 22)
        Me.TSMI_Y軸範囲自動.Text = "Y軸範囲自動"
        '
        'TSMI_X軸範囲自動
        '
        Me.TSMI_X軸範囲自動.Name = "TSMI_X軸範囲自動"
        Me.TSMI_X軸範囲自動.Size = New System.Drawing.Size(141, 22)
        Me.TSMI_X軸範囲自動.Text = "X軸範囲自動"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(138, 6)
        '
        '周波数f表示ToolStripMenuItem
        '
        Me.周波数f表示ToolStripMenuItem.Name = "周波数f表示ToolStripMenuItem"
        Me.周波数f表示ToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.周波数f表示ToolStripMenuItem.Text = "周波数f表示"
        '
        '周期T表示ToolStripMenuItem
        '
        Me.周期T表示ToolStripMenuItem.Name = "周期T表示ToolStripMenuItem"
        Me.周期T表示ToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.周期T表示ToolStripMenuItem.Text = "周期T表示"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(138, 6)
        '
        'Y軸対数目盛ToolStripMenuItem
        '
        Me.Y軸対数目盛ToolStripMenuItem.Name = "Y軸対数目盛ToolStripMenuItem"
        Me.Y軸対数目盛ToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.Y軸対数目盛ToolStripMenuItem.Text = "Y軸対数目盛"
        '
        'X軸対数目盛ToolStripMenuItem
        '
        Me.X軸対数目盛ToolStripMenuItem.Name = "X軸対数目盛ToolStripMenuItem"
        Me.X軸対数目盛ToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.X軸対数目盛ToolStripMenuItem.Text = "X軸対数目盛"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(53, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(140, 20)
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(193, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 20)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(53, 32)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 20)
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(103, 32)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(90, 20)
        Me.PictureBox4.TabIndex = 15
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(193, 32)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(50, 20)
        Me.PictureBox5.TabIndex = 15
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(243, 32)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(90, 20)
        Me.PictureBox6.TabIndex = 15
        Me.PictureBox6.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "対象層"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(241, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "基準層"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(64, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "層No"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(123, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "波の種類"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(205, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "層No"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(264, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "波の種類"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_DGV最大値表_コピー})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(155, 26)
        '
        'TSM_DGV最大値表_コピー
        '
        Me.TSM_DGV最大値表_コピー.Name = "TSM_DGV最大値表_コピー"
        Me.TSM_DGV最大値表_コピー.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM_DGV最大値表_コピー.Size = New System.Drawing.Size(154, 22)
        Me.TSM_DGV最大値表_コピー.Text = "コピー(&C)"
        '
        '出力04増幅比
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1434, 657)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.更新ボタン)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.BT解析)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "出力04増幅比"
        Me.Text = "増幅倍率の出力"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer増幅比.Panel1.ResumeLayout(False)
        Me.SplitContainer増幅比.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer増幅比, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer増幅比.ResumeLayout(False)
        CType(Me.Chart増幅比, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView増幅比, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSM_Item_切り取り As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_Item_コピー As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_Item_貼り付け As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSM_Item_削除 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT解析 As System.Windows.Forms.Button
    Friend WithEvents 戻るボタン As System.Windows.Forms.Button
    Friend WithEvents 更新ボタン As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CB_表示ケース3 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_表示ケース2 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_表示ケース1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer増幅比 As System.Windows.Forms.SplitContainer
    Friend WithEvents Chart増幅比 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMI_数値データ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_Y軸範囲自動 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_X軸範囲自動 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_グラフの設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView増幅比 As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CaseNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 対象層 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 対象波 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 基準層 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 基準波 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ケースNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ケース名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ピークTorf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 増幅倍率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 周波数f表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 周期T表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Y軸対数目盛ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X軸対数目盛ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT設定 As Button
    Friend WithEvents BTマーカー表示 As Button
    Friend WithEvents ContextMenuStrip3 As ContextMenuStrip
    Friend WithEvents TSM_DGV最大値表_コピー As ToolStripMenuItem
End Class
