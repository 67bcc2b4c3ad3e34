Partial Class 出力02スペクトル
    Inherits System.Windows.Forms.Form

    ' The window's controls, laid out like 出力01時刻歴's: the case grid on the left, two tabs of
    ' chart + peak-table rows on the right (acceleration/velocity/displacement, strain/stress).
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridView1 = New DataGridView()
        Me.層番号 = New DataGridViewTextBoxColumn()
        Me.UavdEF = New DataGridViewButtonColumn()
        Me.UavdEE = New DataGridViewButtonColumn()
        Me.γτ = New DataGridViewButtonColumn()
        Me.StatusStrip1 = New StatusStrip()
        Me.ToolStripStatusLabel1 = New ToolStripStatusLabel()
        Me.ContextMenuStrip1 = New ContextMenuStrip(Me.components)
        Me.TSM_Item_切り取り = New ToolStripMenuItem("切り取り(&T)", Nothing, Nothing, Keys.Control Or Keys.X)
        Me.TSM_Item_コピー = New ToolStripMenuItem("コピー(&C)", Nothing, Nothing, Keys.Control Or Keys.C)
        Me.TSM_Item_貼り付け = New ToolStripMenuItem("貼り付け(&P)", Nothing, Nothing, Keys.Control Or Keys.V)
        Me.TSM_Item_削除 = New ToolStripMenuItem("削除(&D)", Nothing, Nothing, Keys.Control Or Keys.D)
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.TSM_Item_選択範囲全てをON = New ToolStripMenuItem("選択範囲全てをON")
        Me.TSM_Item_選択範囲全てをOFF = New ToolStripMenuItem("選択範囲全てをOFF")
        Me.ContextMenuStrip2 = New ContextMenuStrip(Me.components)
        Me.TSMI_数値データ = New ToolStripMenuItem("数値データ")
        Me.TSMI_グラフの設定 = New ToolStripMenuItem("グラフの設定")
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.TSMI_Y軸範囲自動 = New ToolStripMenuItem("Y軸範囲自動")
        Me.TSMI_X軸範囲自動 = New ToolStripMenuItem("X軸範囲自動")
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.Y軸対数目盛ToolStripMenuItem = New ToolStripMenuItem("Y軸対数目盛")
        Me.X軸対数目盛ToolStripMenuItem = New ToolStripMenuItem("X軸対数目盛")
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.周波数f表示ToolStripMenuItem = New ToolStripMenuItem("周波数f表示")
        Me.周期T表示ToolStripMenuItem = New ToolStripMenuItem("周期T表示")
        Me.ContextMenuStrip3 = New ContextMenuStrip(Me.components)
        Me.TSM_DGV最大値表_コピー = New ToolStripMenuItem("コピー(&C)", Nothing, Nothing, Keys.Control Or Keys.C)
        Me.TabControl1 = New TabControl()
        Me.TabPage1 = New TabPage("加速度・速度・変位")
        Me.TabPage2 = New TabPage("せん断ひずみ・せん断応力")
        Me.SplitContainer1 = New SplitContainer()
        Me.SplitContainer2 = New SplitContainer()
        Me.SplitContainer3 = New SplitContainer()
        Me.SplitContainerUa = New SplitContainer()
        Me.SplitContainerUv = New SplitContainer()
        Me.SplitContainerUd = New SplitContainer()
        Me.SplitContainer7 = New SplitContainer()
        Me.SplitContainer8 = New SplitContainer()
        Me.SplitContainer9 = New SplitContainer()
        Me.SplitContainerγ = New SplitContainer()
        Me.SplitContainerτ = New SplitContainer()
        Me.ChartスペクトルUa = New DataVisualization.Charting.Chart()
        Me.ChartスペクトルUv = New DataVisualization.Charting.Chart()
        Me.ChartスペクトルUd = New DataVisualization.Charting.Chart()
        Me.Chartスペクトルγ = New DataVisualization.Charting.Chart()
        Me.Chartスペクトルτ = New DataVisualization.Charting.Chart()
        Me.DataGridViewスペクトルUa = New DataGridView()
        Me.DataGridViewスペクトルUv = New DataGridView()
        Me.DataGridViewスペクトルUd = New DataGridView()
        Me.DataGridViewスペクトルγ = New DataGridView()
        Me.DataGridViewスペクトルτ = New DataGridView()
        Me.ケース = New DataGridViewTextBoxColumn()
        Me.最大値 = New DataGridViewTextBoxColumn()
        Me.Torf = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        Me.CB_Uavd_表示層1 = New ComboBox()
        Me.CB_Uavd_表示層2 = New ComboBox()
        Me.CB_Uavd_表示層3 = New ComboBox()
        Me.CB_γτ_表示層1 = New ComboBox()
        Me.CB_γτ_表示層2 = New ComboBox()
        Me.CB_γτ_表示層3 = New ComboBox()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.Label3 = New Label()
        Me.Label4 = New Label()
        Me.Label5 = New Label()
        Me.Label6 = New Label()
        Me.Label7 = New Label()
        Me.Label8 = New Label()
        Me.Label9 = New Label()
        Me.Label10 = New Label()
        Me.PictureBox1 = New PictureBox()
        Me.PictureBox2 = New PictureBox()
        Me.PictureBox3 = New PictureBox()
        Me.PictureBox4 = New PictureBox()
        Me.Labelスムージングavd = New Label()
        Me.TrackBarスムージングavd = New MyTrackBar()
        Me.NUDスムージングavd = New NumericUpDown()
        Me.Label単位avd = New Label()
        Me.Labelスムージングγτ = New Label()
        Me.TrackBarスムージングγτ = New MyTrackBar()
        Me.NUDスムージングγτ = New NumericUpDown()
        Me.Label単位γτ = New Label()
        Me.BTマーカー表示Uavd = New Button()
        Me.BTマーカー表示γτ = New Button()
        Me.BT設定1 = New Button()
        Me.BT設定2 = New Button()
        Me.BT解析 = New Button()
        Me.戻るボタン = New Button()
        Me.更新ボタン = New Button()
        ' Layout waits until every size is set, as in a designer file, so docking does not shrink
        ' a split container below its splitter distance first.
        Dim 分割s As SplitContainer() = {Me.SplitContainer1, Me.SplitContainer2, Me.SplitContainer3, Me.SplitContainerUa, Me.SplitContainerUv, Me.SplitContainerUd,
                                         Me.SplitContainer7, Me.SplitContainer8, Me.SplitContainer9, Me.SplitContainerγ, Me.SplitContainerτ}
        For Each sc In 分割s
            CType(sc, System.ComponentModel.ISupportInitialize).BeginInit()
            sc.Panel1.SuspendLayout() : sc.Panel2.SuspendLayout() : sc.SuspendLayout()
        Next
        Me.TabControl1.SuspendLayout() : Me.TabPage1.SuspendLayout() : Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()

        '層選択の表
        With Me.DataGridView1
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
            .ColumnHeadersHeight = 40
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .Columns.AddRange(New DataGridViewColumn() {Me.層番号, Me.UavdEF, Me.UavdEE, Me.γτ})
            .Location = New Point(12, 12)
            .Name = "DataGridView1"
            .RowHeadersVisible = False
            .RowTemplate.Height = 21
            .Size = New Size(291, 578)
            .TabIndex = 10
        End With
        Me.層番号.HeaderText = "層No" : Me.層番号.Name = "層番号" : Me.層番号.Width = 30
        Me.UavdEF.HeaderText = "UavdEF" : Me.UavdEF.Name = "UavdEF" : Me.UavdEF.Width = 80
        Me.UavdEE.HeaderText = "UavdEE" : Me.UavdEE.Name = "UavdEE" : Me.UavdEE.Width = 80
        Me.γτ.HeaderText = "γτ" : Me.γτ.Name = "γτ" : Me.γτ.Width = 80

        '表の見出し (表の列見出しの上に重ねる)
        Me.PictureBox2.BorderStyle = BorderStyle.FixedSingle : Me.PictureBox2.Bounds = New Rectangle(44, 13, 160, 20) : Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox3.BorderStyle = BorderStyle.FixedSingle : Me.PictureBox3.Bounds = New Rectangle(44, 33, 80, 20) : Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox4.BorderStyle = BorderStyle.FixedSingle : Me.PictureBox4.Bounds = New Rectangle(124, 33, 80, 20) : Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox1.BorderStyle = BorderStyle.FixedSingle : Me.PictureBox1.Bounds = New Rectangle(204, 13, 80, 40) : Me.PictureBox1.Name = "PictureBox1"
        Me.Label7.AutoSize = True : Me.Label7.Location = New Point(73, 16) : Me.Label7.Name = "Label7" : Me.Label7.Text = "加速度・速度・変位"
        Me.Label9.AutoSize = True : Me.Label9.Location = New Point(54, 36) : Me.Label9.Name = "Label9" : Me.Label9.Text = "複合波E+F"
        Me.Label10.AutoSize = True : Me.Label10.Location = New Point(138, 37) : Me.Label10.Name = "Label10" : Me.Label10.Text = "入射波E"
        Me.Label8.AutoSize = True : Me.Label8.Location = New Point(210, 21) : Me.Label8.Name = "Label8" : Me.Label8.Text = "せん断ひずみ" & vbCrLf & "せん断応力"

        Me.StatusStrip1.Items.Add(Me.ToolStripStatusLabel1)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"

        Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Me.TSM_Item_切り取り, Me.TSM_Item_コピー, Me.TSM_Item_貼り付け, Me.TSM_Item_削除, Me.ToolStripSeparator1, Me.TSM_Item_選択範囲全てをON, Me.TSM_Item_選択範囲全てをOFF})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.TSM_Item_切り取り.Name = "TSM_Item_切り取り"
        Me.TSM_Item_コピー.Name = "TSM_Item_コピー"
        Me.TSM_Item_貼り付け.Name = "TSM_Item_貼り付け"
        Me.TSM_Item_削除.Name = "TSM_Item_削除"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.TSM_Item_選択範囲全てをON.Name = "TSM_Item_選択範囲全てをON"
        Me.TSM_Item_選択範囲全てをOFF.Name = "TSM_Item_選択範囲全てをOFF"
        Me.ContextMenuStrip2.Items.AddRange(New ToolStripItem() {Me.TSMI_数値データ, Me.TSMI_グラフの設定, Me.ToolStripSeparator2, Me.TSMI_Y軸範囲自動, Me.TSMI_X軸範囲自動, Me.ToolStripSeparator3, Me.Y軸対数目盛ToolStripMenuItem, Me.X軸対数目盛ToolStripMenuItem, Me.ToolStripSeparator4, Me.周波数f表示ToolStripMenuItem, Me.周期T表示ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.TSMI_数値データ.Name = "TSMI_数値データ"
        Me.TSMI_グラフの設定.Name = "TSMI_グラフの設定"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.TSMI_Y軸範囲自動.Name = "TSMI_Y軸範囲自動"
        Me.TSMI_X軸範囲自動.Name = "TSMI_X軸範囲自動"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.Y軸対数目盛ToolStripMenuItem.Name = "Y軸対数目盛ToolStripMenuItem"
        Me.X軸対数目盛ToolStripMenuItem.Name = "X軸対数目盛ToolStripMenuItem"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.周波数f表示ToolStripMenuItem.Name = "周波数f表示ToolStripMenuItem"
        Me.周期T表示ToolStripMenuItem.Name = "周期T表示ToolStripMenuItem"
        Me.ContextMenuStrip3.Items.Add(Me.TSM_DGV最大値表_コピー)
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.TSM_DGV最大値表_コピー.Name = "TSM_DGV最大値表_コピー"

        'タブ
        Me.TabControl1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New Point(373, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New Size(911, 620)
        Me.TabControl1.TabIndex = 30
        Me.TabPage1.Padding = New Padding(3)
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage2.Padding = New Padding(3)
        Me.TabPage2.Controls.Add(Me.SplitContainer7)
        Me.TabPage2.Name = "TabPage2"

        ' Each tab: a fixed top bar (layer combos, smoothing, marker and setting buttons) over rows of
        ' chart | peak table; the rows of one tab share their splitter position.
        For Each sc As SplitContainer In {Me.SplitContainer1, Me.SplitContainer2, Me.SplitContainer3, Me.SplitContainer7, Me.SplitContainer8, Me.SplitContainer9}
            sc.Dock = DockStyle.Fill
            sc.Orientation = Orientation.Horizontal
        Next
        Me.SplitContainer1.Name = "SplitContainer1" : Me.SplitContainer2.Name = "SplitContainer2" : Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer7.Name = "SplitContainer7" : Me.SplitContainer8.Name = "SplitContainer8" : Me.SplitContainer9.Name = "SplitContainer9"
        Me.SplitContainer1.FixedPanel = FixedPanel.Panel1
        Me.SplitContainer7.FixedPanel = FixedPanel.Panel1
        Me.SplitContainer7.IsSplitterFixed = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainerUa)
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainerUv)
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainerUd)
        Me.SplitContainer7.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer8.Panel1.Controls.Add(Me.SplitContainerγ)
        Me.SplitContainer8.Panel2.Controls.Add(Me.SplitContainer9)
        Me.SplitContainer9.Panel1.Controls.Add(Me.SplitContainerτ)
        Me.SplitContainer9.Panel2Collapsed = True

        Dim 行s = {(Me.SplitContainerUa, Me.ChartスペクトルUa, Me.DataGridViewスペクトルUa, Me.ケース, Me.最大値, Me.Torf, "加速度スペクトル"),
                   (Me.SplitContainerUv, Me.ChartスペクトルUv, Me.DataGridViewスペクトルUv, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, "速度スペクトル"),
                   (Me.SplitContainerUd, Me.ChartスペクトルUd, Me.DataGridViewスペクトルUd, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, "変位スペクトル"),
                   (Me.SplitContainerγ, Me.Chartスペクトルγ, Me.DataGridViewスペクトルγ, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, "せん断ひずみスペクトル"),
                   (Me.SplitContainerτ, Me.Chartスペクトルτ, Me.DataGridViewスペクトルτ, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, "せん断応力スペクトル")}
        For Each r In 行s
            r.Item1.Dock = DockStyle.Fill
            r.Item1.FixedPanel = FixedPanel.Panel2
            r.Item1.Size = New Size(893, 180)
            r.Item1.SplitterDistance = 631
            r.Item1.Panel1.Controls.Add(r.Item2)
            r.Item1.Panel2.Controls.Add(r.Item3)
            r.Item2.ChartAreas.Add(New DataVisualization.Charting.ChartArea("ChartArea1"))
            r.Item2.Legends.Add(New DataVisualization.Charting.Legend("Legend1"))
            r.Item2.Dock = DockStyle.Fill
            r.Item2.TabStop = False
            r.Item2.Text = r.Item7
            r.Item3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            r.Item3.Columns.AddRange(New DataGridViewColumn() {r.Item4, r.Item5, r.Item6})
            r.Item3.Dock = DockStyle.Fill
            r.Item3.RowTemplate.Height = 21
            r.Item3.TabStop = False
            r.Item4.HeaderText = " " : r.Item5.HeaderText = "Max" : r.Item6.HeaderText = "f"
            For Each c As DataGridViewColumn In {r.Item4, r.Item5, r.Item6}
                c.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                c.FillWeight = If(c Is r.Item4, 34.0!, 33.0!)
            Next
        Next
        Me.ChartスペクトルUa.Name = "ChartスペクトルUa" : Me.DataGridViewスペクトルUa.Name = "DataGridViewスペクトルUa"
        Me.ChartスペクトルUv.Name = "ChartスペクトルUv" : Me.DataGridViewスペクトルUv.Name = "DataGridViewスペクトルUv"
        Me.ChartスペクトルUd.Name = "ChartスペクトルUd" : Me.DataGridViewスペクトルUd.Name = "DataGridViewスペクトルUd"
        Me.Chartスペクトルγ.Name = "Chartスペクトルγ" : Me.DataGridViewスペクトルγ.Name = "DataGridViewスペクトルγ"
        Me.Chartスペクトルτ.Name = "Chartスペクトルτ" : Me.DataGridViewスペクトルτ.Name = "DataGridViewスペクトルτ"
        Me.SplitContainerUa.Name = "SplitContainerUa" : Me.ケース.Name = "ケース" : Me.最大値.Name = "最大値" : Me.Torf.Name = "Torf"
        Me.SplitContainerUv.Name = "SplitContainerUv" : Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4" : Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5" : Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.SplitContainerUd.Name = "SplitContainerUd" : Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7" : Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8" : Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.SplitContainerγ.Name = "SplitContainerγ" : Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10" : Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11" : Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.SplitContainerτ.Name = "SplitContainerτ" : Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1" : Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2" : Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"

        '上段の操作欄 (加速度・速度・変位 / せん断ひずみ・せん断応力)
        Dim 上段s = {(Me.SplitContainer1, Me.Label1, Me.Label2, Me.Label3, Me.CB_Uavd_表示層1, Me.CB_Uavd_表示層2, Me.CB_Uavd_表示層3, Me.Labelスムージングavd, Me.TrackBarスムージングavd, Me.NUDスムージングavd, Me.Label単位avd, Me.BTマーカー表示Uavd, Me.BT設定1),
                     (Me.SplitContainer7, Me.Label4, Me.Label5, Me.Label6, Me.CB_γτ_表示層1, Me.CB_γτ_表示層2, Me.CB_γτ_表示層3, Me.Labelスムージングγτ, Me.TrackBarスムージングγτ, Me.NUDスムージングγτ, Me.Label単位γτ, Me.BTマーカー表示γτ, Me.BT設定2)}
        For Each u In 上段s
            u.Item1.Panel1.Controls.AddRange(New Control() {u.Item2, u.Item3, u.Item4, u.Item5, u.Item6, u.Item7, u.Item8, u.Item9, u.Item10, u.Item11, u.Item12, u.Item13})
            u.Item1.Size = New Size(893, 584)
            u.Item1.SplitterDistance = 31
            u.Item2.AutoSize = True : u.Item2.Location = New Point(41, 9) : u.Item2.Text = "表示層1："
            u.Item3.AutoSize = True : u.Item3.Location = New Point(186, 9) : u.Item3.Text = "表示層2："
            u.Item4.AutoSize = True : u.Item4.Location = New Point(331, 9) : u.Item4.Text = "表示層3："
            u.Item5.Bounds = New Rectangle(93, 6, 80, 20)
            u.Item6.Bounds = New Rectangle(238, 6, 80, 20)
            u.Item7.Bounds = New Rectangle(383, 6, 80, 20)
            u.Item8.AutoSize = True : u.Item8.Location = New Point(478, 9) : u.Item8.Text = "平滑化："
            u.Item9.Bounds = New Rectangle(525, 4, 150, 23)
            u.Item10.Bounds = New Rectangle(680, 6, 60, 19)
            u.Item11.AutoSize = True : u.Item11.Location = New Point(743, 9) : u.Item11.Text = "Hz"
            u.Item12.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            u.Item12.Bounds = New Rectangle(786, 4, 75, 23)
            u.Item12.Text = "マーカー表示"
            u.Item12.UseVisualStyleBackColor = True
            u.Item13.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            u.Item13.Bounds = New Rectangle(867, 4, 23, 23)
            u.Item13.Text = "︙"
            u.Item13.UseVisualStyleBackColor = True
        Next
        Me.SplitContainer2.Size = New Size(893, 549) : Me.SplitContainer2.SplitterDistance = 180
        Me.SplitContainer3.Size = New Size(893, 365) : Me.SplitContainer3.SplitterDistance = 180
        Me.SplitContainer8.Size = New Size(893, 549) : Me.SplitContainer8.SplitterDistance = 270
        Me.CB_Uavd_表示層1.Name = "CB_Uavd_表示層1" : Me.CB_γτ_表示層1.Name = "CB_γτ_表示層1"
        Me.CB_Uavd_表示層2.Name = "CB_Uavd_表示層2" : Me.CB_γτ_表示層2.Name = "CB_γτ_表示層2"
        Me.CB_Uavd_表示層3.Name = "CB_Uavd_表示層3" : Me.CB_γτ_表示層3.Name = "CB_γτ_表示層3"
        Me.Label1.Name = "Label1" : Me.Label4.Name = "Label4"
        Me.Label2.Name = "Label2" : Me.Label5.Name = "Label5"
        Me.Label3.Name = "Label3" : Me.Label6.Name = "Label6"
        Me.Labelスムージングavd.Name = "Labelスムージングavd" : Me.Labelスムージングγτ.Name = "Labelスムージングγτ"
        Me.TrackBarスムージングavd.Name = "TrackBarスムージングavd" : Me.TrackBarスムージングγτ.Name = "TrackBarスムージングγτ"
        Me.NUDスムージングavd.Name = "NUDスムージングavd" : Me.NUDスムージングγτ.Name = "NUDスムージングγτ"
        Me.Label単位avd.Name = "Label単位avd" : Me.Label単位γτ.Name = "Label単位γτ"
        Me.BTマーカー表示Uavd.Name = "BTマーカー表示Uavd" : Me.BTマーカー表示γτ.Name = "BTマーカー表示γτ"
        Me.BT設定1.Name = "BT設定1" : Me.BT設定2.Name = "BT設定2"

        '解析・戻る・更新
        Me.BT解析.Bounds = New Rectangle(309, 150, 58, 230)
        Me.BT解析.Name = "BT解析"
        Me.BT解析.TabIndex = 20
        Me.BT解析.Text = "出力>>>"
        Me.BT解析.UseVisualStyleBackColor = True
        Me.戻るボタン.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.戻るボタン.DialogResult = DialogResult.Cancel
        Me.戻るボタン.Bounds = New Rectangle(88, 596, 95, 36)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        Me.更新ボタン.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.更新ボタン.Bounds = New Rectangle(189, 596, 95, 36)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True

        '出力02スペクトル
        Me.AutoScaleDimensions = New SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(1284, 657)
        Me.Controls.AddRange(New Control() {Me.Label8, Me.PictureBox1, Me.Label10, Me.Label9, Me.Label7, Me.PictureBox4, Me.PictureBox3, Me.PictureBox2,
                                            Me.戻るボタン, Me.更新ボタン, Me.TabControl1, Me.StatusStrip1, Me.DataGridView1, Me.BT解析})
        Me.MinimumSize = New Size(400, 300)
        Me.Name = "出力02スペクトル"
        Me.Text = "フーリエスペクトルの出力"
        Me.TabPage1.ResumeLayout(False) : Me.TabPage2.ResumeLayout(False) : Me.TabControl1.ResumeLayout(False)
        For Each sc In 分割s
            sc.Panel1.ResumeLayout(False) : sc.Panel2.ResumeLayout(False)
            CType(sc, System.ComponentModel.ISupportInitialize).EndInit()
            sc.ResumeLayout(False)
        Next
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
