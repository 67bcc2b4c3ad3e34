Partial Class 出力01時刻歴
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(出力01時刻歴))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.層番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UavdEF = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.UavdEE = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.γτ = New System.Windows.Forms.DataGridViewButtonColumn()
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BTマーカー表示Uavd = New System.Windows.Forms.Button()
        Me.BT設定1 = New System.Windows.Forms.Button()
        Me.CB_Uavd_表示層3 = New System.Windows.Forms.ComboBox()
        Me.CB_Uavd_表示層2 = New System.Windows.Forms.ComboBox()
        Me.CB_Uavd_表示層1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerUa = New System.Windows.Forms.SplitContainer()
        Me.Chart時刻歴Ua = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView時刻歴Ua = New System.Windows.Forms.DataGridView()
        Me.ケース = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.最大値 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振動数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerUv = New System.Windows.Forms.SplitContainer()
        Me.Chart時刻歴Uv = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView時刻歴Uv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainerUd = New System.Windows.Forms.SplitContainer()
        Me.Chart時刻歴Ud = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView時刻歴Ud = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.BTマーカー表示γτ = New System.Windows.Forms.Button()
        Me.BT設定2 = New System.Windows.Forms.Button()
        Me.CB_γτ_表示層3 = New System.Windows.Forms.ComboBox()
        Me.CB_γτ_表示層2 = New System.Windows.Forms.ComboBox()
        Me.CB_γτ_表示層1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerγ = New System.Windows.Forms.SplitContainer()
        Me.Chart時刻歴γ = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView時刻歴γ = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerτ = New System.Windows.Forms.SplitContainer()
        Me.Chart時刻歴τ = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.DataGridView時刻歴τ = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Chart_τ_γ1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_τ_γ2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_τ_γ3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BT解析 = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_数値データ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_グラフの設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_Y軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_X軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BS_DT時刻歴_結果Ua = New System.Windows.Forms.BindingSource(Me.components)
        Me.DS1 = New EVRATIX.DS1()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_DGV最大値表_コピー = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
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
        CType(Me.Chart時刻歴Ua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView時刻歴Ua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainerUv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerUv.Panel1.SuspendLayout()
        Me.SplitContainerUv.Panel2.SuspendLayout()
        Me.SplitContainerUv.SuspendLayout()
        CType(Me.Chart時刻歴Uv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView時刻歴Uv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerUd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerUd.Panel1.SuspendLayout()
        Me.SplitContainerUd.Panel2.SuspendLayout()
        Me.SplitContainerUd.SuspendLayout()
        CType(Me.Chart時刻歴Ud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView時刻歴Ud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.SplitContainer8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        CType(Me.SplitContainerγ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerγ.Panel1.SuspendLayout()
        Me.SplitContainerγ.Panel2.SuspendLayout()
        Me.SplitContainerγ.SuspendLayout()
        CType(Me.Chart時刻歴γ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView時刻歴γ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer9.Panel1.SuspendLayout()
        Me.SplitContainer9.Panel2.SuspendLayout()
        Me.SplitContainer9.SuspendLayout()
        CType(Me.SplitContainerτ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerτ.Panel1.SuspendLayout()
        Me.SplitContainerτ.Panel2.SuspendLayout()
        Me.SplitContainerτ.SuspendLayout()
        CType(Me.Chart時刻歴τ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView時刻歴τ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Chart_τ_γ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_τ_γ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_τ_γ3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.BS_DT時刻歴_結果Ua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeight = 40
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.層番号, Me.UavdEF, Me.UavdEE, Me.γτ})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(291, 578)
        Me.DataGridView1.TabIndex = 10
        '
        '層番号
        '
        Me.層番号.HeaderText = "層No"
        Me.層番号.Name = "層番号"
        Me.層番号.Width = 30
        '
        'UavdEF
        '
        Me.UavdEF.HeaderText = "UavdEF"
        Me.UavdEF.Name = "UavdEF"
        Me.UavdEF.Width = 80
        '
        'UavdEE
        '
        Me.UavdEE.HeaderText = "UavdEE"
        Me.UavdEE.Name = "UavdEE"
        Me.UavdEE.Width = 80
        '
        'γτ
        '
        Me.γτ.HeaderText = "γτ"
        Me.γτ.Name = "γτ"
        Me.γτ.Width = 80
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 635)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1284, 22)
        Me.StatusStrip1.TabIndex = 350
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
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(373, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(911, 620)
        Me.TabControl1.TabIndex = 30
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(903, 594)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "加速度・速度・変位"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BTマーカー表示Uavd)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT設定1)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(893, 584)
        Me.SplitContainer1.SplitterDistance = 31
        Me.SplitContainer1.TabIndex = 111
        Me.SplitContainer1.TabStop = False
        '
        'BTマーカー表示Uavd
        '
        Me.BTマーカー表示Uavd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTマーカー表示Uavd.Location = New System.Drawing.Point(786, 4)
        Me.BTマーカー表示Uavd.Name = "BTマーカー表示Uavd"
        Me.BTマーカー表示Uavd.Size = New System.Drawing.Size(75, 23)
        Me.BTマーカー表示Uavd.TabIndex = 100
        Me.BTマーカー表示Uavd.Text = "マーカー表示"
        Me.BTマーカー表示Uavd.UseVisualStyleBackColor = True
        '
        'BT設定1
        '
        Me.BT設定1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT設定1.Location = New System.Drawing.Point(867, 4)
        Me.BT設定1.Name = "BT設定1"
        Me.BT設定1.Size = New System.Drawing.Size(23, 23)
        Me.BT設定1.TabIndex = 110
        Me.BT設定1.Text = "︙"
        Me.BT設定1.UseVisualStyleBackColor = True
        '
        'CB_Uavd_表示層3
        '
        Me.CB_Uavd_表示層3.FormattingEnabled = True
        Me.CB_Uavd_表示層3.Location = New System.Drawing.Point(383, 6)
        Me.CB_Uavd_表示層3.Name = "CB_Uavd_表示層3"
        Me.CB_Uavd_表示層3.Size = New System.Drawing.Size(80, 20)
        Me.CB_Uavd_表示層3.TabIndex = 90
        '
        'CB_Uavd_表示層2
        '
        Me.CB_Uavd_表示層2.FormattingEnabled = True
        Me.CB_Uavd_表示層2.Location = New System.Drawing.Point(238, 6)
        Me.CB_Uavd_表示層2.Name = "CB_Uavd_表示層2"
        Me.CB_Uavd_表示層2.Size = New System.Drawing.Size(80, 20)
        Me.CB_Uavd_表示層2.TabIndex = 70
        '
        'CB_Uavd_表示層1
        '
        Me.CB_Uavd_表示層1.FormattingEnabled = True
        Me.CB_Uavd_表示層1.Location = New System.Drawing.Point(93, 6)
        Me.CB_Uavd_表示層1.Name = "CB_Uavd_表示層1"
        Me.CB_Uavd_表示層1.Size = New System.Drawing.Size(80, 20)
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
        Me.Label2.Location = New System.Drawing.Point(186, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "表示層2："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(331, 9)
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
        Me.SplitContainer2.Size = New System.Drawing.Size(893, 549)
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
        Me.SplitContainerUa.Panel1.Controls.Add(Me.Chart時刻歴Ua)
        '
        'SplitContainerUa.Panel2
        '
        Me.SplitContainerUa.Panel2.Controls.Add(Me.DataGridView時刻歴Ua)
        Me.SplitContainerUa.Size = New System.Drawing.Size(893, 180)
        Me.SplitContainerUa.SplitterDistance = 631
        Me.SplitContainerUa.TabIndex = 141
        Me.SplitContainerUa.TabStop = False
        '
        'Chart時刻歴Ua
        '
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.Name = "ChartArea1"
        Me.Chart時刻歴Ua.ChartAreas.Add(ChartArea1)
        Me.Chart時刻歴Ua.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.Chart時刻歴Ua.Legends.Add(Legend1)
        Me.Chart時刻歴Ua.Location = New System.Drawing.Point(0, 0)
        Me.Chart時刻歴Ua.Name = "Chart時刻歴Ua"
        Me.Chart時刻歴Ua.Size = New System.Drawing.Size(631, 180)
        Me.Chart時刻歴Ua.TabIndex = 120
        Me.Chart時刻歴Ua.TabStop = False
        Me.Chart時刻歴Ua.Text = "加速度時刻歴"
        '
        'DataGridView時刻歴Ua
        '
        Me.DataGridView時刻歴Ua.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView時刻歴Ua.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ケース, Me.最大値, Me.振動数})
        Me.DataGridView時刻歴Ua.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView時刻歴Ua.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView時刻歴Ua.Name = "DataGridView時刻歴Ua"
        Me.DataGridView時刻歴Ua.RowTemplate.Height = 21
        Me.DataGridView時刻歴Ua.Size = New System.Drawing.Size(258, 180)
        Me.DataGridView時刻歴Ua.TabIndex = 150
        Me.DataGridView時刻歴Ua.TabStop = False
        '
        'ケース
        '
        Me.ケース.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ケース.FillWeight = 34.0!
        Me.ケース.HeaderText = " "
        Me.ケース.Name = "ケース"
        '
        '最大値
        '
        Me.最大値.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.最大値.FillWeight = 33.0!
        Me.最大値.HeaderText = "Max"
        Me.最大値.Name = "最大値"
        '
        '振動数
        '
        Me.振動数.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.振動数.FillWeight = 33.0!
        Me.振動数.HeaderText = "Time"
        Me.振動数.Name = "振動数"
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
        Me.SplitContainer3.Size = New System.Drawing.Size(893, 365)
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
        Me.SplitContainerUv.Panel1.Controls.Add(Me.Chart時刻歴Uv)
        '
        'SplitContainerUv.Panel2
        '
        Me.SplitContainerUv.Panel2.Controls.Add(Me.DataGridView時刻歴Uv)
        Me.SplitContainerUv.Size = New System.Drawing.Size(893, 180)
        Me.SplitContainerUv.SplitterDistance = 631
        Me.SplitContainerUv.TabIndex = 151
        Me.SplitContainerUv.TabStop = False
        '
        'Chart時刻歴Uv
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart時刻歴Uv.ChartAreas.Add(ChartArea2)
        Me.Chart時刻歴Uv.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.Chart時刻歴Uv.Legends.Add(Legend2)
        Me.Chart時刻歴Uv.Location = New System.Drawing.Point(0, 0)
        Me.Chart時刻歴Uv.Name = "Chart時刻歴Uv"
        Me.Chart時刻歴Uv.Size = New System.Drawing.Size(631, 180)
        Me.Chart時刻歴Uv.TabIndex = 130
        Me.Chart時刻歴Uv.TabStop = False
        Me.Chart時刻歴Uv.Text = "速度時刻歴"
        '
        'DataGridView時刻歴Uv
        '
        Me.DataGridView時刻歴Uv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView時刻歴Uv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DataGridView時刻歴Uv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView時刻歴Uv.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView時刻歴Uv.Name = "DataGridView時刻歴Uv"
        Me.DataGridView時刻歴Uv.RowTemplate.Height = 21
        Me.DataGridView時刻歴Uv.Size = New System.Drawing.Size(258, 180)
        Me.DataGridView時刻歴Uv.TabIndex = 160
        Me.DataGridView時刻歴Uv.TabStop = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.FillWeight = 34.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = " "
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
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
        Me.SplitContainerUd.Panel1.Controls.Add(Me.Chart時刻歴Ud)
        '
        'SplitContainerUd.Panel2
        '
        Me.SplitContainerUd.Panel2.Controls.Add(Me.DataGridView時刻歴Ud)
        Me.SplitContainerUd.Size = New System.Drawing.Size(893, 181)
        Me.SplitContainerUd.SplitterDistance = 631
        Me.SplitContainerUd.TabIndex = 161
        Me.SplitContainerUd.TabStop = False
        '
        'Chart時刻歴Ud
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart時刻歴Ud.ChartAreas.Add(ChartArea3)
        Me.Chart時刻歴Ud.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.Chart時刻歴Ud.Legends.Add(Legend3)
        Me.Chart時刻歴Ud.Location = New System.Drawing.Point(0, 0)
        Me.Chart時刻歴Ud.Name = "Chart時刻歴Ud"
        Me.Chart時刻歴Ud.Size = New System.Drawing.Size(631, 181)
        Me.Chart時刻歴Ud.TabIndex = 140
        Me.Chart時刻歴Ud.TabStop = False
        Me.Chart時刻歴Ud.Text = "変位時刻歴"
        '
        'DataGridView時刻歴Ud
        '
        Me.DataGridView時刻歴Ud.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView時刻歴Ud.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.DataGridView時刻歴Ud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView時刻歴Ud.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView時刻歴Ud.Name = "DataGridView時刻歴Ud"
        Me.DataGridView時刻歴Ud.RowTemplate.Height = 21
        Me.DataGridView時刻歴Ud.Size = New System.Drawing.Size(258, 181)
        Me.DataGridView時刻歴Ud.TabIndex = 170
        Me.DataGridView時刻歴Ud.TabStop = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.FillWeight = 34.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = " "
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.SplitContainer7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(903, 594)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "せん断ひずみ・せん断応力"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.IsSplitterFixed = True
        Me.SplitContainer7.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.BTマーカー表示γτ)
        Me.SplitContainer7.Panel1.Controls.Add(Me.BT設定2)
        Me.SplitContainer7.Panel1.Controls.Add(Me.CB_γτ_表示層3)
        Me.SplitContainer7.Panel1.Controls.Add(Me.CB_γτ_表示層2)
        Me.SplitContainer7.Panel1.Controls.Add(Me.CB_γτ_表示層1)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label6)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer7.Size = New System.Drawing.Size(893, 584)
        Me.SplitContainer7.SplitterDistance = 31
        Me.SplitContainer7.TabIndex = 19
        '
        'BTマーカー表示γτ
        '
        Me.BTマーカー表示γτ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTマーカー表示γτ.Location = New System.Drawing.Point(786, 4)
        Me.BTマーカー表示γτ.Name = "BTマーカー表示γτ"
        Me.BTマーカー表示γτ.Size = New System.Drawing.Size(75, 23)
        Me.BTマーカー表示γτ.TabIndex = 240
        Me.BTマーカー表示γτ.Text = "マーカー表示"
        Me.BTマーカー表示γτ.UseVisualStyleBackColor = True
        '
        'BT設定2
        '
        Me.BT設定2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT設定2.Location = New System.Drawing.Point(867, 4)
        Me.BT設定2.Name = "BT設定2"
        Me.BT設定2.Size = New System.Drawing.Size(23, 23)
        Me.BT設定2.TabIndex = 250
        Me.BT設定2.Text = "︙"
        Me.BT設定2.UseVisualStyleBackColor = True
        '
        'CB_γτ_表示層3
        '
        Me.CB_γτ_表示層3.FormattingEnabled = True
        Me.CB_γτ_表示層3.Location = New System.Drawing.Point(383, 6)
        Me.CB_γτ_表示層3.Name = "CB_γτ_表示層3"
        Me.CB_γτ_表示層3.Size = New System.Drawing.Size(80, 20)
        Me.CB_γτ_表示層3.TabIndex = 230
        '
        'CB_γτ_表示層2
        '
        Me.CB_γτ_表示層2.FormattingEnabled = True
        Me.CB_γτ_表示層2.Location = New System.Drawing.Point(238, 6)
        Me.CB_γτ_表示層2.Name = "CB_γτ_表示層2"
        Me.CB_γτ_表示層2.Size = New System.Drawing.Size(80, 20)
        Me.CB_γτ_表示層2.TabIndex = 210
        '
        'CB_γτ_表示層1
        '
        Me.CB_γτ_表示層1.FormattingEnabled = True
        Me.CB_γτ_表示層1.Location = New System.Drawing.Point(93, 6)
        Me.CB_γτ_表示層1.Name = "CB_γτ_表示層1"
        Me.CB_γτ_表示層1.Size = New System.Drawing.Size(80, 20)
        Me.CB_γτ_表示層1.TabIndex = 190
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(41, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 180
        Me.Label4.Text = "表示層1："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(186, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 200
        Me.Label5.Text = "表示層2："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(331, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 220
        Me.Label6.Text = "表示層3："
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.SplitContainerγ)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.SplitContainer9)
        Me.SplitContainer8.Size = New System.Drawing.Size(893, 549)
        Me.SplitContainer8.SplitterDistance = 180
        Me.SplitContainer8.TabIndex = 261
        Me.SplitContainer8.TabStop = False
        '
        'SplitContainerγ
        '
        Me.SplitContainerγ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerγ.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerγ.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerγ.Name = "SplitContainerγ"
        '
        'SplitContainerγ.Panel1
        '
        Me.SplitContainerγ.Panel1.Controls.Add(Me.Chart時刻歴γ)
        '
        'SplitContainerγ.Panel2
        '
        Me.SplitContainerγ.Panel2.Controls.Add(Me.DataGridView時刻歴γ)
        Me.SplitContainerγ.Size = New System.Drawing.Size(893, 180)
        Me.SplitContainerγ.SplitterDistance = 631
        Me.SplitContainerγ.TabIndex = 271
        Me.SplitContainerγ.TabStop = False
        '
        'Chart時刻歴γ
        '
        ChartArea4.Name = "ChartArea1"
        Me.Chart時刻歴γ.ChartAreas.Add(ChartArea4)
        Me.Chart時刻歴γ.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Name = "Legend1"
        Me.Chart時刻歴γ.Legends.Add(Legend4)
        Me.Chart時刻歴γ.Location = New System.Drawing.Point(0, 0)
        Me.Chart時刻歴γ.Name = "Chart時刻歴γ"
        Me.Chart時刻歴γ.Size = New System.Drawing.Size(631, 180)
        Me.Chart時刻歴γ.TabIndex = 260
        Me.Chart時刻歴γ.TabStop = False
        Me.Chart時刻歴γ.Text = "せん断ひずみスペクトル"
        '
        'DataGridView時刻歴γ
        '
        Me.DataGridView時刻歴γ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView時刻歴γ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.DataGridView時刻歴γ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView時刻歴γ.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView時刻歴γ.Name = "DataGridView時刻歴γ"
        Me.DataGridView時刻歴γ.RowTemplate.Height = 21
        Me.DataGridView時刻歴γ.Size = New System.Drawing.Size(258, 180)
        Me.DataGridView時刻歴γ.TabIndex = 280
        Me.DataGridView時刻歴γ.TabStop = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.FillWeight = 34.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = " "
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'SplitContainer9
        '
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer9.Name = "SplitContainer9"
        Me.SplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.Controls.Add(Me.SplitContainerτ)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer9.Size = New System.Drawing.Size(893, 365)
        Me.SplitContainer9.SplitterDistance = 180
        Me.SplitContainer9.TabIndex = 291
        Me.SplitContainer9.TabStop = False
        '
        'SplitContainerτ
        '
        Me.SplitContainerτ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerτ.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerτ.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerτ.Name = "SplitContainerτ"
        '
        'SplitContainerτ.Panel1
        '
        Me.SplitContainerτ.Panel1.Controls.Add(Me.Chart時刻歴τ)
        '
        'SplitContainerτ.Panel2
        '
        Me.SplitContainerτ.Panel2.Controls.Add(Me.DataGridView時刻歴τ)
        Me.SplitContainerτ.Size = New System.Drawing.Size(893, 180)
        Me.SplitContainerτ.SplitterDistance = 631
        Me.SplitContainerτ.TabIndex = 281
        Me.SplitContainerτ.TabStop = False
        '
        'Chart時刻歴τ
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart時刻歴τ.ChartAreas.Add(ChartArea5)
        Me.Chart時刻歴τ.Dock = System.Windows.Forms.DockStyle.Fill
        Legend5.Name = "Legend1"
        Me.Chart時刻歴τ.Legends.Add(Legend5)
        Me.Chart時刻歴τ.Location = New System.Drawing.Point(0, 0)
        Me.Chart時刻歴τ.Name = "Chart時刻歴τ"
        Me.Chart時刻歴τ.Size = New System.Drawing.Size(631, 180)
        Me.Chart時刻歴τ.TabIndex = 270
        Me.Chart時刻歴τ.TabStop = False
        Me.Chart時刻歴τ.Text = "せん断応力スペクトル"
        '
        'DataGridView時刻歴τ
        '
        Me.DataGridView時刻歴τ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView時刻歴τ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.DataGridView時刻歴τ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView時刻歴τ.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView時刻歴τ.Name = "DataGridView時刻歴τ"
        Me.DataGridView時刻歴τ.RowTemplate.Height = 21
        Me.DataGridView時刻歴τ.Size = New System.Drawing.Size(258, 180)
        Me.DataGridView時刻歴τ.TabIndex = 290
        Me.DataGridView時刻歴τ.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.FillWeight = 34.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Max"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Chart_τ_γ1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart_τ_γ2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart_τ_γ3, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(893, 181)
        Me.TableLayoutPanel1.TabIndex = 311
        '
        'Chart_τ_γ1
        '
        Me.Chart_τ_γ1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea6.Name = "ChartArea1"
        Me.Chart_τ_γ1.ChartAreas.Add(ChartArea6)
        Me.Chart_τ_γ1.Location = New System.Drawing.Point(3, 3)
        Me.Chart_τ_γ1.Name = "Chart_τ_γ1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Series1.Points.Add(DataPoint1)
        Me.Chart_τ_γ1.Series.Add(Series1)
        Me.Chart_τ_γ1.Size = New System.Drawing.Size(291, 175)
        Me.Chart_τ_γ1.TabIndex = 300
        Me.Chart_τ_γ1.TabStop = False
        Me.Chart_τ_γ1.Text = "最大応答加速度"
        '
        'Chart_τ_γ2
        '
        Me.Chart_τ_γ2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea7.Name = "ChartArea1"
        Me.Chart_τ_γ2.ChartAreas.Add(ChartArea7)
        Me.Chart_τ_γ2.Location = New System.Drawing.Point(300, 3)
        Me.Chart_τ_γ2.Name = "Chart_τ_γ2"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Series1"
        Series2.Points.Add(DataPoint2)
        Me.Chart_τ_γ2.Series.Add(Series2)
        Me.Chart_τ_γ2.Size = New System.Drawing.Size(291, 175)
        Me.Chart_τ_γ2.TabIndex = 310
        Me.Chart_τ_γ2.TabStop = False
        Me.Chart_τ_γ2.Text = "最大応答速度"
        '
        'Chart_τ_γ3
        '
        Me.Chart_τ_γ3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea8.Name = "ChartArea1"
        Me.Chart_τ_γ3.ChartAreas.Add(ChartArea8)
        Me.Chart_τ_γ3.Location = New System.Drawing.Point(597, 3)
        Me.Chart_τ_γ3.Name = "Chart_τ_γ3"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Name = "Series1"
        Series3.Points.Add(DataPoint3)
        Me.Chart_τ_γ3.Series.Add(Series3)
        Me.Chart_τ_γ3.Size = New System.Drawing.Size(293, 175)
        Me.Chart_τ_γ3.TabIndex = 320
        Me.Chart_τ_γ3.TabStop = False
        Me.Chart_τ_γ3.Text = "最大応答変位"
        '
        'BT解析
        '
        Me.BT解析.Location = New System.Drawing.Point(309, 150)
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
        Me.戻るボタン.Location = New System.Drawing.Point(88, 596)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 330
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.戻るボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Image = CType(resources.GetObject("更新ボタン.Image"), System.Drawing.Image)
        Me.更新ボタン.Location = New System.Drawing.Point(189, 596)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 340
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.更新ボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_数値データ, Me.TSMI_グラフの設定, Me.ToolStripSeparator2, Me.TSMI_Y軸範囲自動, Me.TSMI_X軸範囲自動})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(142, 98)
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
        'BS_DT時刻歴_結果Ua
        '
        Me.BS_DT時刻歴_結果Ua.DataMember = "DT時刻歴_結果Ua"
        Me.BS_DT時刻歴_結果Ua.DataSource = Me.DS1
        '
        'DS1
        '
        Me.DS1.DataSetName = "DS1"
        Me.DS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(44, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(160, 20)
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 12)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "加速度・速度・変位"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(44, 33)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(80, 20)
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(124, 33)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(80, 20)
        Me.PictureBox4.TabIndex = 16
        Me.PictureBox4.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(54, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "複合波E+F"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(138, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "入射波E"
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(204, 13)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox7.TabIndex = 19
        Me.PictureBox7.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(210, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 24)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "せん断ひずみ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "せん断応力"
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
        '出力01時刻歴
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 657)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox4)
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
        Me.Name = "出力01時刻歴"
        Me.Text = "時刻歴の出力"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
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
        CType(Me.Chart時刻歴Ua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView時刻歴Ua, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainerUv.Panel1.ResumeLayout(False)
        Me.SplitContainerUv.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerUv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUv.ResumeLayout(False)
        CType(Me.Chart時刻歴Uv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView時刻歴Uv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUd.Panel1.ResumeLayout(False)
        Me.SplitContainerUd.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerUd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUd.ResumeLayout(False)
        CType(Me.Chart時刻歴Ud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView時刻歴Ud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.PerformLayout()
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer8.ResumeLayout(False)
        Me.SplitContainerγ.Panel1.ResumeLayout(False)
        Me.SplitContainerγ.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerγ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerγ.ResumeLayout(False)
        CType(Me.Chart時刻歴γ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView時刻歴γ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer9.ResumeLayout(False)
        Me.SplitContainerτ.Panel1.ResumeLayout(False)
        Me.SplitContainerτ.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerτ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerτ.ResumeLayout(False)
        CType(Me.Chart時刻歴τ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView時刻歴τ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Chart_τ_γ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_τ_γ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_τ_γ3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.BS_DT時刻歴_結果Ua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
