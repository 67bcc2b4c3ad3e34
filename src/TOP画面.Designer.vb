Partial Class TOP画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOP画面))
        Dim ChartArea30 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend17 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series33 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint50 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim ChartArea31 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series34 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint51 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim ChartArea32 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series35 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint52 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim ChartArea33 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series36 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint53 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim ChartArea34 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series37 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint54 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim ChartArea35 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series38 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint55 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.サンプルを開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.入力波登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.地盤データ入力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入力波選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析周波数範囲ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI一次元地盤応答解析 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI応答スペクトル = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI時刻歴 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIフーリエスペクトル = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI増幅倍率 = New System.Windows.Forms.ToolStripMenuItem()
        Me.報告書作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI報告書作成 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.グラフの設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入力波グラフToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析結果加速度グラフToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析結果速度グラフToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析結果変位グラフToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析結果せん断ひずみグラフToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析結果せん断応力グラフToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y軸範囲自動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X軸範囲自動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.数値データToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入力波ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.解析結果ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI基本設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI有効ひずみ算定設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI解析出力設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.マニュアルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ライセンス登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.BT地盤データ = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox解析考慮範囲 = New System.Windows.Forms.GroupBox()
        Me.NUD終了時刻 = New System.Windows.Forms.NumericUpDown()
        Me.Label開始時刻 = New System.Windows.Forms.Label()
        Me.NUD開始時刻 = New System.Windows.Forms.NumericUpDown()
        Me.Label終了時刻 = New System.Windows.Forms.Label()
        Me.BT周波数範囲 = New System.Windows.Forms.Button()
        Me.Label単位1 = New System.Windows.Forms.Label()
        Me.Label単位2 = New System.Windows.Forms.Label()
        Me.RangeSlider1 = New EVRATIX.RangeSlider()
        Me.Label継続時間 = New System.Windows.Forms.Label()
        Me.Labelデータ間隔 = New System.Windows.Forms.Label()
        Me.Label加速度MAX = New System.Windows.Forms.Label()
        Me.BT入力波選択 = New System.Windows.Forms.Button()
        Me.CB入力層 = New System.Windows.Forms.ComboBox()
        Me.Label入力層No = New System.Windows.Forms.Label()
        Me.Chart入力波 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BT解析方法設定 = New System.Windows.Forms.Button()
        Me.Label解析手法 = New System.Windows.Forms.Label()
        Me.CB解析手法 = New System.Windows.Forms.ComboBox()
        Me.BT増幅倍率 = New System.Windows.Forms.Button()
        Me.BTフーリエスペクトル = New System.Windows.Forms.Button()
        Me.BT時刻歴 = New System.Windows.Forms.Button()
        Me.BT応答スペクトル = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Chart応答加速度 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart応答速度 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart応答せん断応力 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart応答変位 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart応答せん断ひずみ = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BT一次元地盤応答解析 = New System.Windows.Forms.Button()
        Me.BT報告書作成 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_数値データ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_グラフの設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_Y軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_X軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox解析考慮範囲.SuspendLayout()
        CType(Me.NUD終了時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD開始時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart入力波, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Chart応答加速度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart応答速度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart応答せん断応力, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart応答変位, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart応答せん断ひずみ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1020, 25)
        Me.ToolStrip.TabIndex = 2
        Me.ToolStrip.TabStop = True
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "新規"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "開く"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "上書き保存"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.Text = "印刷プレビュー"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "ヘルプ"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.解析ToolStripMenuItem, Me.報告書作成ToolStripMenuItem, Me.ViewMenu, Me.ToolsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip.TabIndex = 1
        Me.MenuStrip.TabStop = True
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.サンプルを開くOToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator5, Me.入力波登録ToolStripMenuItem, Me.ToolStripSeparator11, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(67, 20)
        Me.FileMenu.Text = "ファイル(&F)"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.NewToolStripMenuItem.Text = "新規作成(&N)"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.OpenToolStripMenuItem.Text = "開く(&O)"
        '
        'サンプルを開くOToolStripMenuItem
        '
        Me.サンプルを開くOToolStripMenuItem.Image = CType(resources.GetObject("サンプルを開くOToolStripMenuItem.Image"), System.Drawing.Image)
        Me.サンプルを開くOToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.サンプルを開くOToolStripMenuItem.Name = "サンプルを開くOToolStripMenuItem"
        Me.サンプルを開くOToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.サンプルを開くOToolStripMenuItem.Text = "サンプルを開く(&M)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(200, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.SaveToolStripMenuItem.Text = "保存(&S)"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.SaveAsToolStripMenuItem.Text = "名前を付けて保存(&A)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(200, 6)
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "報告書の作成(&R)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(200, 6)
        '
        '入力波登録ToolStripMenuItem
        '
        Me.入力波登録ToolStripMenuItem.Name = "入力波登録ToolStripMenuItem"
        Me.入力波登録ToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.入力波登録ToolStripMenuItem.Text = "入力波データベース登録(&D)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(200, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ExitToolStripMenuItem.Text = "アプリケーションの終了(&X)"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.地盤データ入力ToolStripMenuItem, Me.入力波選択ToolStripMenuItem, Me.解析周波数範囲ToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(57, 20)
        Me.EditMenu.Text = "編集(&E)"
        '
        '地盤データ入力ToolStripMenuItem
        '
        Me.地盤データ入力ToolStripMenuItem.Name = "地盤データ入力ToolStripMenuItem"
        Me.地盤データ入力ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.地盤データ入力ToolStripMenuItem.Text = "地盤データ入力(&G)"
        '
        '入力波選択ToolStripMenuItem
        '
        Me.入力波選択ToolStripMenuItem.Name = "入力波選択ToolStripMenuItem"
        Me.入力波選択ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.入力波選択ToolStripMenuItem.Text = "入力波選択(&W)"
        '
        '解析周波数範囲ToolStripMenuItem
        '
        Me.解析周波数範囲ToolStripMenuItem.Name = "解析周波数範囲ToolStripMenuItem"
        Me.解析周波数範囲ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.解析周波数範囲ToolStripMenuItem.Text = "解析周波数範囲(&F)"
        '
        '解析ToolStripMenuItem
        '
        Me.解析ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI一次元地盤応答解析, Me.TSMI応答スペクトル, Me.ToolStripSeparator9, Me.TSMI時刻歴, Me.TSMIフーリエスペクトル, Me.TSMI増幅倍率})
        Me.解析ToolStripMenuItem.Name = "解析ToolStripMenuItem"
        Me.解析ToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.解析ToolStripMenuItem.Text = "解析(&C)"
        '
        'TSMI一次元地盤応答解析
        '
        Me.TSMI一次元地盤応答解析.Name = "TSMI一次元地盤応答解析"
        Me.TSMI一次元地盤応答解析.Size = New System.Drawing.Size(197, 22)
        Me.TSMI一次元地盤応答解析.Text = "一次元地盤応答解析(&R)"
        '
        'TSMI応答スペクトル
        '
        Me.TSMI応答スペクトル.Name = "TSMI応答スペクトル"
        Me.TSMI応答スペクトル.Size = New System.Drawing.Size(197, 22)
        Me.TSMI応答スペクトル.Text = "応答スペクトル(&S)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(194, 6)
        '
        'TSMI時刻歴
        '
        Me.TSMI時刻歴.Name = "TSMI時刻歴"
        Me.TSMI時刻歴.Size = New System.Drawing.Size(197, 22)
        Me.TSMI時刻歴.Text = "時刻歴(&T)"
        '
        'TSMIフーリエスペクトル
        '
        Me.TSMIフーリエスペクトル.Name = "TSMIフーリエスペクトル"
        Me.TSMIフーリエスペクトル.Size = New System.Drawing.Size(197, 22)
        Me.TSMIフーリエスペクトル.Text = "フーリエスペクトル(&F)"
        '
        'TSMI増幅倍率
        '
        Me.TSMI増幅倍率.Name = "TSMI増幅倍率"
        Me.TSMI増幅倍率.Size = New System.Drawing.Size(197, 22)
        Me.TSMI増幅倍率.Text = "増幅倍率(&A)"
        '
        '報告書作成ToolStripMenuItem
        '
        Me.報告書作成ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI報告書作成})
        Me.報告書作成ToolStripMenuItem.Name = "報告書作成ToolStripMenuItem"
        Me.報告書作成ToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.報告書作成ToolStripMenuItem.Text = "報告書(&R)"
        '
        'TSMI報告書作成
        '
        Me.TSMI報告書作成.Name = "TSMI報告書作成"
        Me.TSMI報告書作成.Size = New System.Drawing.Size(180, 22)
        Me.TSMI報告書作成.Text = "報告書の作成(&O)"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.グラフの設定ToolStripMenuItem, Me.Y軸範囲自動ToolStripMenuItem, Me.X軸範囲自動ToolStripMenuItem, Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(58, 20)
        Me.ViewMenu.Text = "表示(&V)"
        '
        'グラフの設定ToolStripMenuItem
        '
        Me.グラフの設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.入力波グラフToolStripMenuItem, Me.解析結果加速度グラフToolStripMenuItem, Me.解析結果速度グラフToolStripMenuItem, Me.解析結果変位グラフToolStripMenuItem, Me.解析結果せん断ひずみグラフToolStripMenuItem, Me.解析結果せん断応力グラフToolStripMenuItem})
        Me.グラフの設定ToolStripMenuItem.Name = "グラフの設定ToolStripMenuItem"
        Me.グラフの設定ToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.グラフの設定ToolStripMenuItem.Text = "グラフの設定(&C)"
        '
        '入力波グラフToolStripMenuItem
        '
        Me.入力波グラフToolStripMenuItem.Name = "入力波グラフToolStripMenuItem"
        Me.入力波グラフToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.入力波グラフToolStripMenuItem.Text = "入力波グラフ(&W)"
        '
        '解析結果加速度グラフToolStripMenuItem
        '
        Me.解析結果加速度グラフToolStripMenuItem.Name = "解析結果加速度グラフToolStripMenuItem"
        Me.解析結果加速度グラフToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.解析結果加速度グラフToolStripMenuItem.Text = "解析結果 加速度グラフ(&A)"
        '
        '解析結果速度グラフToolStripMenuItem
        '
        Me.解析結果速度グラフToolStripMenuItem.Name = "解析結果速度グラフToolStripMenuItem"
        Me.解析結果速度グラフToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.解析結果速度グラフToolStripMenuItem.Text = "解析結果 速度グラフ(&V)"
        '
        '解析結果変位グラフToolStripMenuItem
        '
        Me.解析結果変位グラフToolStripMenuItem.Name = "解析結果変位グラフToolStripMenuItem"
        Me.解析結果変位グラフToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.解析結果変位グラフToolStripMenuItem.Text = "解析結果 変位グラフ(&D)"
        '
        '解析結果せん断ひずみグラフToolStripMenuItem
        '
        Me.解析結果せん断ひずみグラフToolStripMenuItem.Name = "解析結果せん断ひずみグラフToolStripMenuItem"
        Me.解析結果せん断ひずみグラフToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.解析結果せん断ひずみグラフToolStripMenuItem.Text = "解析結果 せん断ひずみグラフ(&N)"
        '
        '解析結果せん断応力グラフToolStripMenuItem
        '
        Me.解析結果せん断応力グラフToolStripMenuItem.Name = "解析結果せん断応力グラフToolStripMenuItem"
        Me.解析結果せん断応力グラフToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.解析結果せん断応力グラフToolStripMenuItem.Text = "解析結果 せん断応力グラフ(&S)"
        '
        'Y軸範囲自動ToolStripMenuItem
        '
        Me.Y軸範囲自動ToolStripMenuItem.Name = "Y軸範囲自動ToolStripMenuItem"
        Me.Y軸範囲自動ToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.Y軸範囲自動ToolStripMenuItem.Text = "Y軸範囲自動(&Y)"
        '
        'X軸範囲自動ToolStripMenuItem
        '
        Me.X軸範囲自動ToolStripMenuItem.Name = "X軸範囲自動ToolStripMenuItem"
        Me.X軸範囲自動ToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.X軸範囲自動ToolStripMenuItem.Text = "X軸範囲自動(&X)"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ToolBarToolStripMenuItem.Text = "ツール バー(&T)"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.StatusBarToolStripMenuItem.Text = "ステータス バー(&S)"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.数値データToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(60, 20)
        Me.ToolsMenu.Text = "ツール(&T)"
        '
        '数値データToolStripMenuItem
        '
        Me.数値データToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.入力波ToolStripMenuItem, Me.解析結果ToolStripMenuItem})
        Me.数値データToolStripMenuItem.Name = "数値データToolStripMenuItem"
        Me.数値データToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.数値データToolStripMenuItem.Text = "数値データ(&N)"
        '
        '入力波ToolStripMenuItem
        '
        Me.入力波ToolStripMenuItem.Name = "入力波ToolStripMenuItem"
        Me.入力波ToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.入力波ToolStripMenuItem.Text = "入力波(&W)"
        '
        '解析結果ToolStripMenuItem
        '
        Me.解析結果ToolStripMenuItem.Name = "解析結果ToolStripMenuItem"
        Me.解析結果ToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.解析結果ToolStripMenuItem.Text = "解析結果(&R)"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI基本設定, Me.TSMI有効ひずみ算定設定, Me.TSMI解析出力設定})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.OptionsToolStripMenuItem.Text = "オプション(&O)"
        '
        'TSMI基本設定
        '
        Me.TSMI基本設定.Name = "TSMI基本設定"
        Me.TSMI基本設定.Size = New System.Drawing.Size(190, 22)
        Me.TSMI基本設定.Text = "基本設定(&B)"
        '
        'TSMI有効ひずみ算定設定
        '
        Me.TSMI有効ひずみ算定設定.Name = "TSMI有効ひずみ算定設定"
        Me.TSMI有効ひずみ算定設定.Size = New System.Drawing.Size(190, 22)
        Me.TSMI有効ひずみ算定設定.Text = "有効ひずみ算定設定(&S)"
        '
        'TSMI解析出力設定
        '
        Me.TSMI解析出力設定.Name = "TSMI解析出力設定"
        Me.TSMI解析出力設定.Size = New System.Drawing.Size(190, 22)
        Me.TSMI解析出力設定.Text = "解析出力設定(&O)"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.マニュアルToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem, Me.ライセンス登録ToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(65, 20)
        Me.HelpMenu.Text = "ヘルプ(&H)"
        '
        'マニュアルToolStripMenuItem
        '
        Me.マニュアルToolStripMenuItem.Name = "マニュアルToolStripMenuItem"
        Me.マニュアルToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.マニュアルToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.マニュアルToolStripMenuItem.Text = "マニュアル(&M)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.AboutToolStripMenuItem.Text = "バージョン情報(&A)"
        '
        'ライセンス登録ToolStripMenuItem
        '
        Me.ライセンス登録ToolStripMenuItem.Name = "ライセンス登録ToolStripMenuItem"
        Me.ライセンス登録ToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ライセンス登録ToolStripMenuItem.Text = "ライセンス登録(&L)"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 644)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1020, 22)
        Me.StatusStrip.TabIndex = 150
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel.Text = "状態"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 49)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT解析方法設定)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label解析手法)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB解析手法)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT増幅倍率)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTフーリエスペクトル)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT時刻歴)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT応答スペクトル)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT一次元地盤応答解析)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT報告書作成)
        Me.SplitContainer1.Size = New System.Drawing.Size(1020, 595)
        Me.SplitContainer1.SplitterDistance = 232
        Me.SplitContainer1.TabIndex = 61
        Me.SplitContainer1.TabStop = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT地盤データ)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox解析考慮範囲)
        Me.SplitContainer2.Panel2.Controls.Add(Me.RangeSlider1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label継続時間)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Labelデータ間隔)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label加速度MAX)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT入力波選択)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CB入力層)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label入力層No)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Chart入力波)
        Me.SplitContainer2.Size = New System.Drawing.Size(1020, 232)
        Me.SplitContainer2.SplitterDistance = 264
        Me.SplitContainer2.TabIndex = 11
        Me.SplitContainer2.TabStop = False
        '
        'BT地盤データ
        '
        Me.BT地盤データ.Location = New System.Drawing.Point(8, 3)
        Me.BT地盤データ.Name = "BT地盤データ"
        Me.BT地盤データ.Size = New System.Drawing.Size(75, 23)
        Me.BT地盤データ.TabIndex = 3
        Me.BT地盤データ.Text = "地盤データ"
        Me.BT地盤データ.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 32)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 188)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'GroupBox解析考慮範囲
        '
        Me.GroupBox解析考慮範囲.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.NUD終了時刻)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label開始時刻)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.NUD開始時刻)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label終了時刻)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.BT周波数範囲)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label単位1)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label単位2)
        Me.GroupBox解析考慮範囲.Location = New System.Drawing.Point(608, 34)
        Me.GroupBox解析考慮範囲.Name = "GroupBox解析考慮範囲"
        Me.GroupBox解析考慮範囲.Size = New System.Drawing.Size(135, 100)
        Me.GroupBox解析考慮範囲.TabIndex = 34
        Me.GroupBox解析考慮範囲.TabStop = False
        Me.GroupBox解析考慮範囲.Text = "解析考慮範囲"
        '
        'NUD終了時刻
        '
        Me.NUD終了時刻.DecimalPlaces = 2
        Me.NUD終了時刻.Location = New System.Drawing.Point(56, 47)
        Me.NUD終了時刻.Name = "NUD終了時刻"
        Me.NUD終了時刻.Size = New System.Drawing.Size(62, 19)
        Me.NUD終了時刻.TabIndex = 7
        Me.NUD終了時刻.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label開始時刻
        '
        Me.Label開始時刻.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label開始時刻.AutoSize = True
        Me.Label開始時刻.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label開始時刻.Location = New System.Drawing.Point(6, 25)
        Me.Label開始時刻.Name = "Label開始時刻"
        Me.Label開始時刻.Size = New System.Drawing.Size(49, 11)
        Me.Label開始時刻.TabIndex = 35
        Me.Label開始時刻.Text = "開始時刻"
        '
        'NUD開始時刻
        '
        Me.NUD開始時刻.DecimalPlaces = 2
        Me.NUD開始時刻.Location = New System.Drawing.Point(56, 22)
        Me.NUD開始時刻.Name = "NUD開始時刻"
        Me.NUD開始時刻.Size = New System.Drawing.Size(62, 19)
        Me.NUD開始時刻.TabIndex = 6
        Me.NUD開始時刻.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label終了時刻
        '
        Me.Label終了時刻.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label終了時刻.AutoSize = True
        Me.Label終了時刻.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label終了時刻.Location = New System.Drawing.Point(6, 50)
        Me.Label終了時刻.Name = "Label終了時刻"
        Me.Label終了時刻.Size = New System.Drawing.Size(49, 11)
        Me.Label終了時刻.TabIndex = 41
        Me.Label終了時刻.Text = "終了時刻"
        '
        'BT周波数範囲
        '
        Me.BT周波数範囲.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT周波数範囲.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.BT周波数範囲.Location = New System.Drawing.Point(26, 71)
        Me.BT周波数範囲.Name = "BT周波数範囲"
        Me.BT周波数範囲.Size = New System.Drawing.Size(85, 23)
        Me.BT周波数範囲.TabIndex = 8
        Me.BT周波数範囲.Text = "周波数範囲"
        Me.BT周波数範囲.UseVisualStyleBackColor = True
        '
        'Label単位1
        '
        Me.Label単位1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label単位1.AutoSize = True
        Me.Label単位1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label単位1.Location = New System.Drawing.Point(120, 28)
        Me.Label単位1.Name = "Label単位1"
        Me.Label単位1.Size = New System.Drawing.Size(10, 11)
        Me.Label単位1.TabIndex = 11
        Me.Label単位1.Text = "s"
        '
        'Label単位2
        '
        Me.Label単位2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label単位2.AutoSize = True
        Me.Label単位2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label単位2.Location = New System.Drawing.Point(120, 53)
        Me.Label単位2.Name = "Label単位2"
        Me.Label単位2.Size = New System.Drawing.Size(10, 11)
        Me.Label単位2.TabIndex = 11
        Me.Label単位2.Text = "s"
        '
        'RangeSlider1
        '
        Me.RangeSlider1.BackColor = System.Drawing.Color.White
        Me.RangeSlider1.EndValue = 100.0!
        Me.RangeSlider1.Location = New System.Drawing.Point(49, 32)
        Me.RangeSlider1.Maximum = 10000.0!
        Me.RangeSlider1.Minimum = 0.0!
        Me.RangeSlider1.MinimumSize = New System.Drawing.Size(50, 20)
        Me.RangeSlider1.Name = "RangeSlider1"
        Me.RangeSlider1.Size = New System.Drawing.Size(553, 20)
        Me.RangeSlider1.StartValue = 0.0!
        Me.RangeSlider1.TabIndex = 24
        Me.RangeSlider1.TabStop = False
        '
        'Label継続時間
        '
        Me.Label継続時間.AutoSize = True
        Me.Label継続時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label継続時間.Location = New System.Drawing.Point(548, 15)
        Me.Label継続時間.Name = "Label継続時間"
        Me.Label継続時間.Size = New System.Drawing.Size(71, 11)
        Me.Label継続時間.TabIndex = 33
        Me.Label継続時間.Text = "継続時間: -"
        '
        'Labelデータ間隔
        '
        Me.Labelデータ間隔.AutoSize = True
        Me.Labelデータ間隔.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Labelデータ間隔.Location = New System.Drawing.Point(408, 15)
        Me.Labelデータ間隔.Name = "Labelデータ間隔"
        Me.Labelデータ間隔.Size = New System.Drawing.Size(83, 11)
        Me.Labelデータ間隔.TabIndex = 32
        Me.Labelデータ間隔.Text = "データ間隔: -"
        '
        'Label加速度MAX
        '
        Me.Label加速度MAX.AutoSize = True
        Me.Label加速度MAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label加速度MAX.Location = New System.Drawing.Point(264, 15)
        Me.Label加速度MAX.Name = "Label加速度MAX"
        Me.Label加速度MAX.Size = New System.Drawing.Size(77, 11)
        Me.Label加速度MAX.TabIndex = 31
        Me.Label加速度MAX.Text = "加速度MAX: -"
        '
        'BT入力波選択
        '
        Me.BT入力波選択.Location = New System.Drawing.Point(3, 3)
        Me.BT入力波選択.Name = "BT入力波選択"
        Me.BT入力波選択.Size = New System.Drawing.Size(75, 23)
        Me.BT入力波選択.TabIndex = 4
        Me.BT入力波選択.Text = "入力波選択"
        Me.BT入力波選択.UseVisualStyleBackColor = True
        '
        'CB入力層
        '
        Me.CB入力層.FormattingEnabled = True
        Me.CB入力層.Location = New System.Drawing.Point(162, 5)
        Me.CB入力層.Name = "CB入力層"
        Me.CB入力層.Size = New System.Drawing.Size(49, 20)
        Me.CB入力層.TabIndex = 5
        '
        'Label入力層No
        '
        Me.Label入力層No.AutoSize = True
        Me.Label入力層No.Location = New System.Drawing.Point(101, 8)
        Me.Label入力層No.Name = "Label入力層No"
        Me.Label入力層No.Size = New System.Drawing.Size(55, 12)
        Me.Label入力層No.TabIndex = 25
        Me.Label入力層No.Text = "入力層No"
        '
        'Chart入力波
        '
        Me.Chart入力波.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea30.Name = "ChartArea1"
        ChartArea30.Position.Auto = False
        ChartArea30.Position.Height = 80.0!
        ChartArea30.Position.Width = 95.0!
        ChartArea30.Position.X = 5.0!
        ChartArea30.Position.Y = 10.0!
        Me.Chart入力波.ChartAreas.Add(ChartArea30)
        Legend17.Name = "Legend1"
        Me.Chart入力波.Legends.Add(Legend17)
        Me.Chart入力波.Location = New System.Drawing.Point(13, 34)
        Me.Chart入力波.Name = "Chart入力波"
        Series33.ChartArea = "ChartArea1"
        Series33.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series33.Legend = "Legend1"
        Series33.Name = "Series1"
        Series33.Points.Add(DataPoint50)
        Me.Chart入力波.Series.Add(Series33)
        Me.Chart入力波.Size = New System.Drawing.Size(589, 188)
        Me.Chart入力波.TabIndex = 23
        Me.Chart入力波.TabStop = False
        Me.Chart入力波.Text = "Chart1"
        '
        'BT解析方法設定
        '
        Me.BT解析方法設定.Location = New System.Drawing.Point(186, 18)
        Me.BT解析方法設定.Name = "BT解析方法設定"
        Me.BT解析方法設定.Size = New System.Drawing.Size(43, 23)
        Me.BT解析方法設定.TabIndex = 10
        Me.BT解析方法設定.Text = "設定"
        Me.BT解析方法設定.UseVisualStyleBackColor = True
        '
        'Label解析手法
        '
        Me.Label解析手法.AutoSize = True
        Me.Label解析手法.Location = New System.Drawing.Point(12, 23)
        Me.Label解析手法.Name = "Label解析手法"
        Me.Label解析手法.Size = New System.Drawing.Size(53, 12)
        Me.Label解析手法.TabIndex = 61
        Me.Label解析手法.Text = "解析手法"
        '
        'CB解析手法
        '
        Me.CB解析手法.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB解析手法.FormattingEnabled = True
        Me.CB解析手法.Items.AddRange(New Object() {"SHAKE", "FDEL", "DYNEQ"})
        Me.CB解析手法.Location = New System.Drawing.Point(71, 20)
        Me.CB解析手法.Name = "CB解析手法"
        Me.CB解析手法.Size = New System.Drawing.Size(109, 20)
        Me.CB解析手法.TabIndex = 9
        '
        'BT増幅倍率
        '
        Me.BT増幅倍率.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BT増幅倍率.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT増幅倍率.Location = New System.Drawing.Point(688, 30)
        Me.BT増幅倍率.Margin = New System.Windows.Forms.Padding(1)
        Me.BT増幅倍率.Name = "BT増幅倍率"
        Me.BT増幅倍率.Size = New System.Drawing.Size(59, 20)
        Me.BT増幅倍率.TabIndex = 15
        Me.BT増幅倍率.Text = "増幅倍率"
        Me.BT増幅倍率.UseVisualStyleBackColor = True
        '
        'BTフーリエスペクトル
        '
        Me.BTフーリエスペクトル.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BTフーリエスペクトル.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTフーリエスペクトル.Location = New System.Drawing.Point(599, 30)
        Me.BTフーリエスペクトル.Margin = New System.Windows.Forms.Padding(1)
        Me.BTフーリエスペクトル.Name = "BTフーリエスペクトル"
        Me.BTフーリエスペクトル.Size = New System.Drawing.Size(87, 20)
        Me.BTフーリエスペクトル.TabIndex = 14
        Me.BTフーリエスペクトル.Text = "フーリエスペクトル"
        Me.BTフーリエスペクトル.UseVisualStyleBackColor = True
        '
        'BT時刻歴
        '
        Me.BT時刻歴.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BT時刻歴.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT時刻歴.Location = New System.Drawing.Point(540, 30)
        Me.BT時刻歴.Margin = New System.Windows.Forms.Padding(1)
        Me.BT時刻歴.Name = "BT時刻歴"
        Me.BT時刻歴.Size = New System.Drawing.Size(57, 20)
        Me.BT時刻歴.TabIndex = 13
        Me.BT時刻歴.Text = "時刻歴"
        Me.BT時刻歴.UseVisualStyleBackColor = True
        '
        'BT応答スペクトル
        '
        Me.BT応答スペクトル.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BT応答スペクトル.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT応答スペクトル.Location = New System.Drawing.Point(540, 8)
        Me.BT応答スペクトル.Margin = New System.Windows.Forms.Padding(1)
        Me.BT応答スペクトル.Name = "BT応答スペクトル"
        Me.BT応答スペクトル.Size = New System.Drawing.Size(207, 20)
        Me.BT応答スペクトル.TabIndex = 12
        Me.BT応答スペクトル.Text = "応答スペクトル"
        Me.BT応答スペクトル.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Chart応答加速度, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart応答速度, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart応答せん断応力, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart応答変位, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart応答せん断ひずみ, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(11, 62)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(995, 290)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'Chart応答加速度
        '
        Me.Chart応答加速度.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea31.Name = "ChartArea1"
        Me.Chart応答加速度.ChartAreas.Add(ChartArea31)
        Me.Chart応答加速度.Location = New System.Drawing.Point(3, 3)
        Me.Chart応答加速度.Name = "Chart応答加速度"
        Series34.ChartArea = "ChartArea1"
        Series34.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series34.Name = "Series1"
        Series34.Points.Add(DataPoint51)
        Me.Chart応答加速度.Series.Add(Series34)
        Me.Chart応答加速度.Size = New System.Drawing.Size(193, 284)
        Me.Chart応答加速度.TabIndex = 141
        Me.Chart応答加速度.TabStop = False
        Me.Chart応答加速度.Text = "最大応答加速度"
        '
        'Chart応答速度
        '
        Me.Chart応答速度.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea32.Name = "ChartArea1"
        Me.Chart応答速度.ChartAreas.Add(ChartArea32)
        Me.Chart応答速度.Location = New System.Drawing.Point(202, 3)
        Me.Chart応答速度.Name = "Chart応答速度"
        Series35.ChartArea = "ChartArea1"
        Series35.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series35.Name = "Series1"
        Series35.Points.Add(DataPoint52)
        Me.Chart応答速度.Series.Add(Series35)
        Me.Chart応答速度.Size = New System.Drawing.Size(193, 284)
        Me.Chart応答速度.TabIndex = 142
        Me.Chart応答速度.TabStop = False
        Me.Chart応答速度.Text = "最大応答速度"
        '
        'Chart応答せん断応力
        '
        Me.Chart応答せん断応力.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea33.Name = "ChartArea1"
        Me.Chart応答せん断応力.ChartAreas.Add(ChartArea33)
        Me.Chart応答せん断応力.Location = New System.Drawing.Point(799, 3)
        Me.Chart応答せん断応力.Name = "Chart応答せん断応力"
        Series36.ChartArea = "ChartArea1"
        Series36.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series36.Name = "Series1"
        Series36.Points.Add(DataPoint53)
        Me.Chart応答せん断応力.Series.Add(Series36)
        Me.Chart応答せん断応力.Size = New System.Drawing.Size(193, 284)
        Me.Chart応答せん断応力.TabIndex = 145
        Me.Chart応答せん断応力.TabStop = False
        Me.Chart応答せん断応力.Text = "最大応答せん断応力"
        '
        'Chart応答変位
        '
        Me.Chart応答変位.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea34.Name = "ChartArea1"
        Me.Chart応答変位.ChartAreas.Add(ChartArea34)
        Me.Chart応答変位.Location = New System.Drawing.Point(401, 3)
        Me.Chart応答変位.Name = "Chart応答変位"
        Series37.ChartArea = "ChartArea1"
        Series37.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series37.Name = "Series1"
        Series37.Points.Add(DataPoint54)
        Me.Chart応答変位.Series.Add(Series37)
        Me.Chart応答変位.Size = New System.Drawing.Size(193, 284)
        Me.Chart応答変位.TabIndex = 143
        Me.Chart応答変位.TabStop = False
        Me.Chart応答変位.Text = "最大応答変位"
        '
        'Chart応答せん断ひずみ
        '
        Me.Chart応答せん断ひずみ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea35.AxisX.IsLabelAutoFit = False
        ChartArea35.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea35.AxisX2.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea35.AxisY.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea35.AxisY2.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea35.Name = "ChartArea1"
        Me.Chart応答せん断ひずみ.ChartAreas.Add(ChartArea35)
        Me.Chart応答せん断ひずみ.Location = New System.Drawing.Point(600, 3)
        Me.Chart応答せん断ひずみ.Name = "Chart応答せん断ひずみ"
        Series38.ChartArea = "ChartArea1"
        Series38.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series38.Name = "Series1"
        Series38.Points.Add(DataPoint55)
        Me.Chart応答せん断ひずみ.Series.Add(Series38)
        Me.Chart応答せん断ひずみ.Size = New System.Drawing.Size(193, 284)
        Me.Chart応答せん断ひずみ.TabIndex = 144
        Me.Chart応答せん断ひずみ.TabStop = False
        Me.Chart応答せん断ひずみ.Text = "最大応答せん断ひずみ"
        '
        'BT一次元地盤応答解析
        '
        Me.BT一次元地盤応答解析.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BT一次元地盤応答解析.Location = New System.Drawing.Point(395, 3)
        Me.BT一次元地盤応答解析.Name = "BT一次元地盤応答解析"
        Me.BT一次元地盤応答解析.Size = New System.Drawing.Size(141, 53)
        Me.BT一次元地盤応答解析.TabIndex = 11
        Me.BT一次元地盤応答解析.Text = "一次元地盤応答解析"
        Me.BT一次元地盤応答解析.UseVisualStyleBackColor = True
        '
        'BT報告書作成
        '
        Me.BT報告書作成.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT報告書作成.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT報告書作成.Location = New System.Drawing.Point(947, 3)
        Me.BT報告書作成.Margin = New System.Windows.Forms.Padding(1)
        Me.BT報告書作成.Name = "BT報告書作成"
        Me.BT報告書作成.Size = New System.Drawing.Size(59, 53)
        Me.BT報告書作成.TabIndex = 16
        Me.BT報告書作成.Text = "報告書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "作成"
        Me.BT報告書作成.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_数値データ, Me.TSMI_グラフの設定, Me.ToolStripSeparator10, Me.TSMI_Y軸範囲自動, Me.TSMI_X軸範囲自動})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(157, 98)
        '
        'TSMI_数値データ
        '
        Me.TSMI_数値データ.Name = "TSMI_数値データ"
        Me.TSMI_数値データ.Size = New System.Drawing.Size(156, 22)
        Me.TSMI_数値データ.Text = "数値データ(&N)"
        '
        'TSMI_グラフの設定
        '
        Me.TSMI_グラフの設定.Name = "TSMI_グラフの設定"
        Me.TSMI_グラフの設定.Size = New System.Drawing.Size(156, 22)
        Me.TSMI_グラフの設定.Text = "グラフの設定(&C)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(153, 6)
        '
        'TSMI_Y軸範囲自動
        '
        Me.TSMI_Y軸範囲自動.Name = "TSMI_Y軸範囲自動"
        Me.TSMI_Y軸範囲自動.Size = New System.Drawing.Size(156, 22)
        Me.TSMI_Y軸範囲自動.Text = "Y軸範囲自動(&Y)"
        '
        'TSMI_X軸範囲自動
        '
        Me.TSMI_X軸範囲自動.Name = "TSMI_X軸範囲自動"
        Me.TSMI_X軸範囲自動.Size = New System.Drawing.Size(156, 22)
        Me.TSMI_X軸範囲自動.Text = "X軸範囲自動(&X)"
        '
        'TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 666)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "TOP画面"
        Me.Text = "一次元地盤応答解析"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox解析考慮範囲.ResumeLayout(False)
        Me.GroupBox解析考慮範囲.PerformLayout()
        CType(Me.NUD終了時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD開始時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart入力波, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Chart応答加速度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart応答速度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart応答せん断応力, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart応答変位, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart応答せん断ひずみ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
