Partial Class 出力03応答スペクトル
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(出力03応答スペクトル))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.層番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UavdEF = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.減衰EF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UavdEE = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.減衰EE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_Item_切り取り = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM_Item_選択範囲全てをON = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_選択範囲全てをOFF = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT解析 = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_数値データ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_グラフの設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_Y軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_X軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.周波数f表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.周期T表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Y軸対数目盛ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X軸対数目盛ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BTマーカー表示 = New System.Windows.Forms.Button()
        Me.BT設定 = New System.Windows.Forms.Button()
        Me.CB_Uavd_表示層3 = New System.Windows.Forms.ComboBox()
        Me.CB_Uavd_表示層2 = New System.Windows.Forms.ComboBox()
        Me.CB_Uavd_表示層1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerUa = New System.Windows.Forms.SplitContainer()
        Me.Chart応答スペクトルUa = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView応答スペクトルUa = New System.Windows.Forms.DataGridView()
        Me.ケース = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.最大値 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Torf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerUv = New System.Windows.Forms.SplitContainer()
        Me.Chart応答スペクトルUv = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView応答スペクトルUv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainerUd = New System.Windows.Forms.SplitContainer()
        Me.Chart応答スペクトルUd = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView応答スペクトルUd = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_DGV最大値表_コピー = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainerUa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerUa.Panel1.SuspendLayout()
        Me.SplitContainerUa.Panel2.SuspendLayout()
        Me.SplitContainerUa.SuspendLayout()
        CType(Me.Chart応答スペクトルUa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView応答スペクトルUa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainerUv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerUv.Panel1.SuspendLayout()
        Me.SplitContainerUv.Panel2.SuspendLayout()
        Me.SplitContainerUv.SuspendLayout()
        CType(Me.Chart応答スペクトルUv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView応答スペクトルUv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerUd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerUd.Panel1.SuspendLayout()
        Me.SplitContainerUd.Panel2.SuspendLayout()
        Me.SplitContainerUd.SuspendLayout()
        CType(Me.Chart応答スペクトルUd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView応答スペクトルUd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeight = 65
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.層番号, Me.UavdEF, Me.減衰EF, Me.UavdEE, Me.減衰EE})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(352, 578)
        Me.DataGridView1.TabIndex = 10
        '
        '層番号
        '
        Me.層番号.HeaderText = "層番号"
        Me.層番号.Name = "層番号"
        Me.層番号.Width = 30
        '
        'UavdEF
        '
        Me.UavdEF.HeaderText = "UavdEF"
        Me.UavdEF.Name = "UavdEF"
        Me.UavdEF.Width = 40
        '
        '減衰EF
        '
        Me.減衰EF.HeaderText = "減衰率(%)"
        Me.減衰EF.Name = "減衰EF"
        Me.減衰EF.Width = 110
        '
        'UavdEE
        '
        Me.UavdEE.HeaderText = "UavdEE"
        Me.UavdEE.Name = "UavdEE"
        Me.UavdEE.Width = 40
        '
        '減衰EE
        '
        Me.減衰EE.HeaderText = "減衰率(%)"
        Me.減衰EE.Name = "減衰EE"
        Me.減衰EE.Width = 110
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 635)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1327, 22)
        Me.StatusStrip1.TabIndex = 200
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
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Item_切り取り, Me.TSM_Item_コピー, Me.TSM_Item_貼り付け, Me.TSM_Item_削除, Me.ToolStripSeparator1, Me.TSM_Item_選択範囲全てをON, Me.TSM_Item_選択範囲全てをOFF})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(174, 142)
        '
        'TSM_Item_切り取り
        '
        Me.TSM_Item_切り取り.Name = "TSM_Item_切り取り"
        Me.TSM_Item_切り取り.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.TSM_Item_切り取り.Size = New System.Drawing.Size(173, 22)
        Me.TSM_Item_切り取り.Text = "切り取り(&T)"
        '
        'TSM_Item_コピー
        '
        Me.TSM_Item_コピー.Name = "TSM_Item_コピー"
        Me.TSM_Item_コピー.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM_Item_コピー.Size = New System.Drawing.Size(173, 22)
        Me.TSM_Item_コピー.Text = "コピー(&C)"
        '
        'TSM_Item_貼り付け
        '
        Me.TSM_Item_貼り付け.Name = "TSM_Item_貼り付け"
        Me.TSM_Item_貼り付け.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.TSM_Item_貼り付け.Size = New System.Drawing.Size(173, 22)
        Me.TSM_Item_貼り付け.Text = "貼り付け(&P)"
        '
        'TSM_Item_削除
        '
        Me.TSM_Item_削除.Name = "TSM_Item_削除"
        Me.TSM_Item_削除.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TSM_Item_削除.Size = New System.Drawing.Size(173, 22)
        Me.TSM_Item_削除.Text = "削除(&D)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(170, 6)
        '
        'TSM_Item_選択範囲全てをON
        '
        Me.TSM_Item_選択範囲全てをON.Name = "TSM_Item_選択範囲全てをON"
        Me.TSM_Item_選択範囲全てをON.Size = New System.Drawing.Size(173, 22)
        Me.TSM_Item_選択範囲全てをON.Text = "選択範囲全てをON"
        '
        'TSM_Item_選択範囲全てをOFF
        '
        Me.TSM_Item_選択範囲全てをOFF.Name = "TSM_Item_選択範囲全てをOFF"
        Me.TSM_Item_選択範囲全てをOFF.Size = New System.Drawing.Size(173, 22)
        Me.TSM_Item_選択範囲全てをOFF.Text = "選択範囲全てをOFF"
        '
        'BT解析
        '
        Me.BT解析.Location = New System.Drawing.Point(370, 150)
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
        Me.戻るボタン.Location = New System.Drawing.Point(170, 596)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 180
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.戻るボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Image = CType(resources.GetObject("更新ボタン.Image"), System.Drawing.Image)
        Me.更新ボタン.Location = New System.Drawing.Point(271, 596)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 190
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.更新ボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_数値データ, Me.TSMI_グラフの設定, Me.ToolStripSeparator2, Me.TSMI_Y軸範囲自動, Me.TSMI_X軸範囲自動, Me.ToolStripSeparator3, Me.周波数f表示ToolStripMenuItem, Me.周期T表示ToolStripMenuItem, Me.ToolStripSeparator4, Me.Y軸対数目盛ToolStripMenuItem, Me.X軸対数目盛ToolStripMenuItem})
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(138, 6)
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(138, 6)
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
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(885, 594)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "加速度・速度・変位"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_Uavd_表示層3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_Uavd_表示層2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_Uavd_表示層1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(875, 584)
        Me.SplitContainer1.SplitterDistance = 31
        Me.SplitContainer1.TabIndex = 18
        '
        'BTマーカー表示
        '
        Me.BTマーカー表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTマーカー表示.Location = New System.Drawing.Point(768, 4)
        Me.BTマーカー表示.Name = "BTマーカー表示"
        Me.BTマーカー表示.Size = New System.Drawing.Size(75, 23)
        Me.BTマーカー表示.TabIndex = 100
        Me.BTマーカー表示.Text = "マーカー表示"
        Me.BTマーカー表示.UseVisualStyleBackColor = True
        '
        'BT設定
        '
        Me.BT設定.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT設定.Location = New System.Drawing.Point(849, 4)
        Me.BT設定.Name = "BT設定"
        Me.BT設定.Size = New System.Drawing.Size(23, 23)
        Me.BT設定.TabIndex = 110
        Me.BT設定.Text = "︙"
        Me.BT設定.UseVisualStyleBackColor = True
        '
        'CB_Uavd_表示層3
        '
        Me.CB_Uavd_表示層3.FormattingEnabled = True
        Me.CB_Uavd_表示層3.Location = New System.Drawing.Point(459, 6)
        Me.CB_Uavd_表示層3.Name = "CB_Uavd_表示層3"
        Me.CB_Uavd_表示層3.Size = New System.Drawing.Size(120, 20)
        Me.CB_Uavd_表示層3.TabIndex = 90
        '
        'CB_Uavd_表示層2
        '
        Me.CB_Uavd_表示層2.FormattingEnabled = True
        Me.CB_Uavd_表示層2.Location = New System.Drawing.Point(276, 6)
        Me.CB_Uavd_表示層2.Name = "CB_Uavd_表示層2"
        Me.CB_Uavd_表示層2.Size = New System.Drawing.Size(120, 20)
        Me.CB_Uavd_表示層2.TabIndex = 70
        '
        'CB_Uavd_表示層1
        '
        Me.CB_Uavd_表示層1.FormattingEnabled = True
        Me.CB_Uavd_表示層1.Location = New System.Drawing.Point(93, 6)
        Me.CB_Uavd_表示層1.Name = "CB_Uavd_表示層1"
        Me.CB_Uavd_表示層1.Size = New System.Drawing.Size(120, 20)
        Me.CB_Uavd_表示層1.TabIndex = 50
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "表示層1："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(224, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "表示層2："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(407, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "表示層3："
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainerUa)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(875, 549)
        Me.SplitContainer2.SplitterDistance = 180
        Me.SplitContainer2.TabIndex = 121
        Me.SplitContainer2.TabStop = False
        '
        'SplitContainerUa
        '
        Me.SplitContainerUa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerUa.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerUa.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerUa.Name = "SplitContainerUa"
        '
        'SplitContainerUa.Panel1
        '
        Me.SplitContainerUa.Panel1.Controls.Add(Me.Chart応答スペクトルUa)
        '
        'SplitContainerUa.Panel2
        '
        Me.SplitContainerUa.Panel2.Controls.Add(Me.DataGridView応答スペクトルUa)
        Me.SplitContainerUa.Size = New System.Drawing.Size(875, 180)
        Me.SplitContainerUa.SplitterDistance = 652
        Me.SplitContainerUa.TabIndex = 141
        Me.SplitContainerUa.TabStop = False
        '
        'Chart応答スペクトルUa
        '
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.Name = "ChartArea1"
        Me.Chart応答スペクトルUa.ChartAreas.Add(ChartArea1)
        Me.Chart応答スペクトルUa.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.Chart応答スペクトルUa.Legends.Add(Legend1)
        Me.Chart応答スペクトルUa.Location = New System.Drawing.Point(0, 0)
        Me.Chart応答スペクトルUa.Name = "Chart応答スペクトルUa"
        Me.Chart応答スペクトルUa.Size = New System.Drawing.Size(652, 180)
        Me.Chart応答スペクトルUa.TabIndex = 120
        Me.Chart応答スペクトルUa.TabStop = False
        Me.Chart応答スペクトルUa.Text = "加速度スペクトル"
        '
        'DataGridView応答スペクトルUa
        '
        Me.DataGridView応答スペクトルUa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView応答スペクトルUa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ケース, Me.h, Me.最大値, Me.Torf})
        Me.DataGridView応答スペクトルUa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView応答スペクトルUa.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView応答スペクトルUa.Name = "DataGridView応答スペクトルUa"
        Me.DataGridView応答スペクトルUa.RowTemplate.Height = 21
        Me.DataGridView応答スペクトルUa.Size = New System.Drawing.Size(219, 180)
        Me.DataGridView応答スペクトルUa.TabIndex = 150
        Me.DataGridView応答スペクトルUa.TabStop = False
        '
        'ケース
        '
        Me.ケース.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ケース.FillWeight = 30.0!
        Me.ケース.HeaderText = " "
        Me.ケース.Name = "ケース"
        '
        'h
        '
        Me.h.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.h.FillWeight = 20.0!
        Me.h.HeaderText = "h"
        Me.h.Name = "h"
        '
        '最大値
        '
        Me.最大値.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.最大値.FillWeight = 25.0!
        Me.最大値.HeaderText = "Max"
        Me.最大値.Name = "最大値"
        '
        'Torf
        '
        Me.Torf.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Torf.FillWeight = 25.0!
        Me.Torf.HeaderText = "Torf"
        Me.Torf.Name = "Torf"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainerUv)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainerUd)
        Me.SplitContainer3.Size = New System.Drawing.Size(875, 365)
        Me.SplitContainer3.SplitterDistance = 180
        Me.SplitContainer3.TabIndex = 131
        Me.SplitContainer3.TabStop = False
        '
        'SplitContainerUv
        '
        Me.SplitContainerUv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerUv.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerUv.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerUv.Name = "SplitContainerUv"
        '
        'SplitContainerUv.Panel1
        '
        Me.SplitContainerUv.Panel1.Controls.Add(Me.Chart応答スペクトルUv)
        '
        'SplitContainerUv.Panel2
        '
        Me.SplitContainerUv.Panel2.Controls.Add(Me.DataGridView応答スペクトルUv)
        Me.SplitContainerUv.Size = New System.Drawing.Size(875, 180)
        Me.SplitContainerUv.SplitterDistance = 652
        Me.SplitContainerUv.TabIndex = 151
        Me.SplitContainerUv.TabStop = False
        '
        'Chart応答スペクトルUv
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart応答スペクトルUv.ChartAreas.Add(ChartArea2)
        Me.Chart応答スペクトルUv.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.Chart応答スペクトルUv.Legends.Add(Legend2)
        Me.Chart応答スペクトルUv.Location = New System.Drawing.Point(0, 0)
        Me.Chart応答スペクトルUv.Name = "Chart応答スペクトルUv"
        Me.Chart応答スペクトルUv.Size = New System.Drawing.Size(652, 180)
        Me.Chart応答スペクトルUv.TabIndex = 130
        Me.Chart応答スペクトルUv.TabStop = False
        Me.Chart応答スペクトルUv.Text = "速度スペクトル"
        '
        'DataGridView応答スペクトルUv
        '
        Me.DataGridView応答スペクトルUv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView応答スペクトルUv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.DataGridView応答スペクトルUv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView応答スペクトルUv.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView応答スペクトルUv.Name = "DataGridView応答スペクトルUv"
        Me.DataGridView応答スペクトルUv.RowTemplate.Height = 21
        Me.DataGridView応答スペクトルUv.Size = New System.Drawing.Size(219, 180)
        Me.DataGridView応答スペクトルUv.TabIndex = 160
        Me.DataGridView応答スペクトルUv.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "h"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Torf"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'SplitContainerUd
        '
        Me.SplitContainerUd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerUd.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerUd.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerUd.Name = "SplitContainerUd"
        '
        'SplitContainerUd.Panel1
        '
        Me.SplitContainerUd.Panel1.Controls.Add(Me.Chart応答スペクトルUd)
        '
        'SplitContainerUd.Panel2
        '
        Me.SplitContainerUd.Panel2.Controls.Add(Me.DataGridView応答スペクトルUd)
        Me.SplitContainerUd.Size = New System.Drawing.Size(875, 181)
        Me.SplitContainerUd.SplitterDistance = 652
        Me.SplitContainerUd.TabIndex = 161
        Me.SplitContainerUd.TabStop = False
        '
        'Chart応答スペクトルUd
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart応答スペクトルUd.ChartAreas.Add(ChartArea3)
        Me.Chart応答スペクトルUd.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.Chart応答スペクトルUd.Legends.Add(Legend3)
        Me.Chart応答スペクトルUd.Location = New System.Drawing.Point(0, 0)
        Me.Chart応答スペクトルUd.Name = "Chart応答スペクトルUd"
        Me.Chart応答スペクトルUd.Size = New System.Drawing.Size(652, 181)
        Me.Chart応答スペクトルUd.TabIndex = 140
        Me.Chart応答スペクトルUd.TabStop = False
        Me.Chart応答スペクトルUd.Text = "変位スペクトル"
        '
        'DataGridView応答スペクトルUd
        '
        Me.DataGridView応答スペクトルUd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView応答スペクトルUd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.DataGridView応答スペクトルUd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView応答スペクトルUd.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView応答スペクトルUd.Name = "DataGridView応答スペクトルUd"
        Me.DataGridView応答スペクトルUd.RowTemplate.Height = 21
        Me.DataGridView応答スペクトルUd.Size = New System.Drawing.Size(219, 181)
        Me.DataGridView応答スペクトルUd.TabIndex = 170
        Me.DataGridView応答スペクトルUd.TabStop = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = " "
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "h"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Torf"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(434, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(893, 620)
        Me.TabControl1.TabIndex = 30
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(43, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 64)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(83, 46)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(111, 31)
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(64, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 12)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "加速度・速度・変位"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(109, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "減衰率h(%)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(80, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "(複合波E+F)"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(193, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(151, 64)
        Me.PictureBox3.TabIndex = 14
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(233, 46)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(111, 31)
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(260, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "減衰率h(%)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(238, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "(入射波E)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(216, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 12)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "加速度・速度・変位"
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(13, 13)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(31, 64)
        Me.PictureBox5.TabIndex = 14
        Me.PictureBox5.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "層"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 12)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "No"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label12.Location = New System.Drawing.Point(88, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 11)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "(コンマで複数指定可)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label13.Location = New System.Drawing.Point(239, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 11)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "(コンマで複数指定可)"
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
        '出力03応答スペクトル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1327, 657)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.更新ボタン)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.BT解析)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "出力03応答スペクトル"
        Me.Text = "応答スペクトルの出力"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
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
        Me.SplitContainerUa.Panel1.ResumeLayout(False)
        Me.SplitContainerUa.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerUa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUa.ResumeLayout(False)
        CType(Me.Chart応答スペクトルUa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView応答スペクトルUa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainerUv.Panel1.ResumeLayout(False)
        Me.SplitContainerUv.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerUv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUv.ResumeLayout(False)
        CType(Me.Chart応答スペクトルUv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView応答スペクトルUv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUd.Panel1.ResumeLayout(False)
        Me.SplitContainerUd.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerUd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUd.ResumeLayout(False)
        CType(Me.Chart応答スペクトルUd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView応答スペクトルUd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
