<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 詳細設定01基本設定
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(詳細設定01基本設定))
        Me.GB_複素剛性の計算方法 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RB_YAS = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RB_Maxwell = New System.Windows.Forms.RadioButton()
        Me.RB_Lysmer = New System.Windows.Forms.RadioButton()
        Me.RB_Sorokin = New System.Windows.Forms.RadioButton()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.基本1 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.NUD_入力地震波_倍率指定 = New System.Windows.Forms.NumericUpDown()
        Me.RB_入力地震波_倍率指定 = New System.Windows.Forms.RadioButton()
        Me.RB_入力地震波_最大値フィット = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RB_2方向合成_ベクトル = New System.Windows.Forms.RadioButton()
        Me.RB_2方向合成_γを二乗平均してmax = New System.Windows.Forms.RadioButton()
        Me.NUD_解析方向数 = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.RB_2方向合成_γmaxを二乗平均 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NUD_水の単位体積重量 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_重力加速度 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.NUD_収束最大回数 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NUD_収束誤差判定率 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.基本2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB_表_自然軸補間 = New System.Windows.Forms.RadioButton()
        Me.RB_表_対数軸補間 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Chart材料剛性_応力 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart材料剛性 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.RB_材料超過_双曲線延長 = New System.Windows.Forms.RadioButton()
        Me.RB_材料超過_最終値スライド = New System.Windows.Forms.RadioButton()
        Me.RB_材料超過_完全塑性 = New System.Windows.Forms.RadioButton()
        Me.RB_材料超過_接線接続双曲線延長 = New System.Windows.Forms.RadioButton()
        Me.GB_複素剛性の計算方法.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.基本1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NUD_入力地震波_倍率指定, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NUD_解析方向数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NUD_水の単位体積重量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_重力加速度, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUD_収束最大回数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_収束誤差判定率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.基本2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.Chart材料剛性_応力, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart材料剛性, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB_複素剛性の計算方法
        '
        Me.GB_複素剛性の計算方法.Controls.Add(Me.Label11)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.Label10)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.Label9)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.Label6)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.Label8)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.RB_YAS)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.Label7)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.RB_Maxwell)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.RB_Lysmer)
        Me.GB_複素剛性の計算方法.Controls.Add(Me.RB_Sorokin)
        Me.GB_複素剛性の計算方法.Location = New System.Drawing.Point(6, 10)
        Me.GB_複素剛性の計算方法.Name = "GB_複素剛性の計算方法"
        Me.GB_複素剛性の計算方法.Size = New System.Drawing.Size(491, 155)
        Me.GB_複素剛性の計算方法.TabIndex = 20
        Me.GB_複素剛性の計算方法.TabStop = False
        Me.GB_複素剛性の計算方法.Text = "複素剛性の計算方法"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(461, 18)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "複素剛性G*：せん断弾性係数Gと減衰定数hを同時に表現するための複素数で表された剛性" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(153, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 11)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "*は複素数であることを表す。"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(153, 111)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(265, 11)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "G*=G(√(1-4h²)-2ih)  [Yoshida-Adachi-Sorokin]"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(153, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 14)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "G*=G(1+2ih)  [SHAKEモデル] "
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(153, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(197, 14)
        Me.Label8.TabIndex = 90
        Me.Label8.Text = "G*=G/(1-2ih)=(1+2ih)/(1+4h²)・G "
        '
        'RB_YAS
        '
        Me.RB_YAS.AutoSize = True
        Me.RB_YAS.Location = New System.Drawing.Point(16, 109)
        Me.RB_YAS.Name = "RB_YAS"
        Me.RB_YAS.Size = New System.Drawing.Size(74, 16)
        Me.RB_YAS.TabIndex = 100
        Me.RB_YAS.TabStop = True
        Me.RB_YAS.Text = "YASモデル"
        Me.RB_YAS.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(153, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(248, 14)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "G*=G(1-2h²+2ih√(1-h²))  [SHAKE91モデル]"
        '
        'RB_Maxwell
        '
        Me.RB_Maxwell.AutoSize = True
        Me.RB_Maxwell.Location = New System.Drawing.Point(16, 87)
        Me.RB_Maxwell.Name = "RB_Maxwell"
        Me.RB_Maxwell.Size = New System.Drawing.Size(93, 16)
        Me.RB_Maxwell.TabIndex = 80
        Me.RB_Maxwell.TabStop = True
        Me.RB_Maxwell.Text = "Maxwellモデル"
        Me.RB_Maxwell.UseVisualStyleBackColor = True
        '
        'RB_Lysmer
        '
        Me.RB_Lysmer.AutoSize = True
        Me.RB_Lysmer.Location = New System.Drawing.Point(16, 65)
        Me.RB_Lysmer.Name = "RB_Lysmer"
        Me.RB_Lysmer.Size = New System.Drawing.Size(113, 16)
        Me.RB_Lysmer.TabIndex = 60
        Me.RB_Lysmer.TabStop = True
        Me.RB_Lysmer.Text = "Lysmer修正モデル"
        Me.RB_Lysmer.UseVisualStyleBackColor = True
        '
        'RB_Sorokin
        '
        Me.RB_Sorokin.AutoSize = True
        Me.RB_Sorokin.Checked = True
        Me.RB_Sorokin.Location = New System.Drawing.Point(16, 43)
        Me.RB_Sorokin.Name = "RB_Sorokin"
        Me.RB_Sorokin.Size = New System.Drawing.Size(138, 16)
        Me.RB_Sorokin.TabIndex = 40
        Me.RB_Sorokin.TabStop = True
        Me.RB_Sorokin.Text = "Sorokinモデル（初期値）"
        Me.RB_Sorokin.UseVisualStyleBackColor = True
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Location = New System.Drawing.Point(428, 7)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 550
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(327, 7)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 540
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.戻るボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.更新ボタン)
        Me.SplitContainer1.Size = New System.Drawing.Size(535, 730)
        Me.SplitContainer1.SplitterDistance = 680
        Me.SplitContainer1.TabIndex = 531
        Me.SplitContainer1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.基本1)
        Me.TabControl1.Controls.Add(Me.基本2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(511, 665)
        Me.TabControl1.TabIndex = 10
        '
        '基本1
        '
        Me.基本1.Controls.Add(Me.GroupBox11)
        Me.基本1.Controls.Add(Me.GroupBox9)
        Me.基本1.Controls.Add(Me.GroupBox3)
        Me.基本1.Controls.Add(Me.GB_複素剛性の計算方法)
        Me.基本1.Controls.Add(Me.GroupBox2)
        Me.基本1.Location = New System.Drawing.Point(4, 22)
        Me.基本1.Name = "基本1"
        Me.基本1.Padding = New System.Windows.Forms.Padding(3)
        Me.基本1.Size = New System.Drawing.Size(503, 639)
        Me.基本1.TabIndex = 0
        Me.基本1.Text = "基本1"
        Me.基本1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.NUD_入力地震波_倍率指定)
        Me.GroupBox11.Controls.Add(Me.RB_入力地震波_倍率指定)
        Me.GroupBox11.Controls.Add(Me.RB_入力地震波_最大値フィット)
        Me.GroupBox11.Enabled = False
        Me.GroupBox11.Location = New System.Drawing.Point(6, 394)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(491, 80)
        Me.GroupBox11.TabIndex = 290
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "入力地震波の調整"
        '
        'NUD_入力地震波_倍率指定
        '
        Me.NUD_入力地震波_倍率指定.DecimalPlaces = 3
        Me.NUD_入力地震波_倍率指定.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_入力地震波_倍率指定.Location = New System.Drawing.Point(93, 22)
        Me.NUD_入力地震波_倍率指定.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD_入力地震波_倍率指定.Name = "NUD_入力地震波_倍率指定"
        Me.NUD_入力地震波_倍率指定.Size = New System.Drawing.Size(59, 19)
        Me.NUD_入力地震波_倍率指定.TabIndex = 310
        Me.NUD_入力地震波_倍率指定.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_入力地震波_倍率指定.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RB_入力地震波_倍率指定
        '
        Me.RB_入力地震波_倍率指定.AutoSize = True
        Me.RB_入力地震波_倍率指定.Checked = True
        Me.RB_入力地震波_倍率指定.Location = New System.Drawing.Point(16, 23)
        Me.RB_入力地震波_倍率指定.Name = "RB_入力地震波_倍率指定"
        Me.RB_入力地震波_倍率指定.Size = New System.Drawing.Size(71, 16)
        Me.RB_入力地震波_倍率指定.TabIndex = 300
        Me.RB_入力地震波_倍率指定.TabStop = True
        Me.RB_入力地震波_倍率指定.Text = "倍率指定"
        Me.RB_入力地震波_倍率指定.UseVisualStyleBackColor = True
        '
        'RB_入力地震波_最大値フィット
        '
        Me.RB_入力地震波_最大値フィット.AutoSize = True
        Me.RB_入力地震波_最大値フィット.Enabled = False
        Me.RB_入力地震波_最大値フィット.Location = New System.Drawing.Point(16, 49)
        Me.RB_入力地震波_最大値フィット.Name = "RB_入力地震波_最大値フィット"
        Me.RB_入力地震波_最大値フィット.Size = New System.Drawing.Size(89, 16)
        Me.RB_入力地震波_最大値フィット.TabIndex = 320
        Me.RB_入力地震波_最大値フィット.TabStop = True
        Me.RB_入力地震波_最大値フィット.Text = "最大値フィット"
        Me.RB_入力地震波_最大値フィット.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.RB_2方向合成_ベクトル)
        Me.GroupBox9.Controls.Add(Me.RB_2方向合成_γを二乗平均してmax)
        Me.GroupBox9.Controls.Add(Me.NUD_解析方向数)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.RB_2方向合成_γmaxを二乗平均)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Enabled = False
        Me.GroupBox9.Location = New System.Drawing.Point(6, 480)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(491, 145)
        Me.GroupBox9.TabIndex = 330
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "2方向解析"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 12)
        Me.Label17.TabIndex = 370
        Me.Label17.Text = "2方向合成方法"
        '
        'RB_2方向合成_ベクトル
        '
        Me.RB_2方向合成_ベクトル.AutoSize = True
        Me.RB_2方向合成_ベクトル.Enabled = False
        Me.RB_2方向合成_ベクトル.Location = New System.Drawing.Point(18, 120)
        Me.RB_2方向合成_ベクトル.Name = "RB_2方向合成_ベクトル"
        Me.RB_2方向合成_ベクトル.Size = New System.Drawing.Size(29, 16)
        Me.RB_2方向合成_ベクトル.TabIndex = 420
        Me.RB_2方向合成_ベクトル.TabStop = True
        Me.RB_2方向合成_ベクトル.Text = "3"
        Me.RB_2方向合成_ベクトル.UseVisualStyleBackColor = True
        '
        'RB_2方向合成_γを二乗平均してmax
        '
        Me.RB_2方向合成_γを二乗平均してmax.AutoSize = True
        Me.RB_2方向合成_γを二乗平均してmax.Enabled = False
        Me.RB_2方向合成_γを二乗平均してmax.Location = New System.Drawing.Point(18, 98)
        Me.RB_2方向合成_γを二乗平均してmax.Name = "RB_2方向合成_γを二乗平均してmax"
        Me.RB_2方向合成_γを二乗平均してmax.Size = New System.Drawing.Size(29, 16)
        Me.RB_2方向合成_γを二乗平均してmax.TabIndex = 400
        Me.RB_2方向合成_γを二乗平均してmax.TabStop = True
        Me.RB_2方向合成_γを二乗平均してmax.Text = "2"
        Me.RB_2方向合成_γを二乗平均してmax.UseVisualStyleBackColor = True
        '
        'NUD_解析方向数
        '
        Me.NUD_解析方向数.BackColor = System.Drawing.SystemColors.Control
        Me.NUD_解析方向数.Enabled = False
        Me.NUD_解析方向数.Location = New System.Drawing.Point(85, 22)
        Me.NUD_解析方向数.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUD_解析方向数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_解析方向数.Name = "NUD_解析方向数"
        Me.NUD_解析方向数.Size = New System.Drawing.Size(59, 19)
        Me.NUD_解析方向数.TabIndex = 350
        Me.NUD_解析方向数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_解析方向数.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Enabled = False
        Me.Label46.Location = New System.Drawing.Point(53, 122)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(86, 12)
        Me.Label46.TabIndex = 430
        Me.Label46.Text = "ベクトルスペクトル"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Enabled = False
        Me.Label45.Location = New System.Drawing.Point(53, 100)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(126, 12)
        Me.Label45.TabIndex = 410
        Me.Label45.Text = "(√(γx^2 + γy^2))max"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Enabled = False
        Me.Label44.Location = New System.Drawing.Point(53, 78)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(139, 12)
        Me.Label44.TabIndex = 390
        Me.Label44.Text = "√(γxmax^2 + γymax^2)"
        '
        'RB_2方向合成_γmaxを二乗平均
        '
        Me.RB_2方向合成_γmaxを二乗平均.AutoSize = True
        Me.RB_2方向合成_γmaxを二乗平均.Checked = True
        Me.RB_2方向合成_γmaxを二乗平均.Enabled = False
        Me.RB_2方向合成_γmaxを二乗平均.Location = New System.Drawing.Point(18, 76)
        Me.RB_2方向合成_γmaxを二乗平均.Name = "RB_2方向合成_γmaxを二乗平均"
        Me.RB_2方向合成_γmaxを二乗平均.Size = New System.Drawing.Size(29, 16)
        Me.RB_2方向合成_γmaxを二乗平均.TabIndex = 380
        Me.RB_2方向合成_γmaxを二乗平均.TabStop = True
        Me.RB_2方向合成_γmaxを二乗平均.Text = "1"
        Me.RB_2方向合成_γmaxを二乗平均.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(147, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 360
        Me.Label18.Text = "方向"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 340
        Me.Label19.Text = "解析方向数"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NUD_水の単位体積重量)
        Me.GroupBox3.Controls.Add(Me.NUD_重力加速度)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 303)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(491, 85)
        Me.GroupBox3.TabIndex = 220
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "定数"
        '
        'NUD_水の単位体積重量
        '
        Me.NUD_水の単位体積重量.DecimalPlaces = 2
        Me.NUD_水の単位体積重量.Location = New System.Drawing.Point(118, 53)
        Me.NUD_水の単位体積重量.Name = "NUD_水の単位体積重量"
        Me.NUD_水の単位体積重量.Size = New System.Drawing.Size(76, 19)
        Me.NUD_水の単位体積重量.TabIndex = 270
        Me.NUD_水の単位体積重量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_水の単位体積重量.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NUD_重力加速度
        '
        Me.NUD_重力加速度.DecimalPlaces = 5
        Me.NUD_重力加速度.Location = New System.Drawing.Point(118, 19)
        Me.NUD_重力加速度.Name = "NUD_重力加速度"
        Me.NUD_重力加速度.Size = New System.Drawing.Size(76, 19)
        Me.NUD_重力加速度.TabIndex = 240
        Me.NUD_重力加速度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_重力加速度.Value = New Decimal(New Integer() {980665, 0, 0, 327680})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(197, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 12)
        Me.Label5.TabIndex = 280
        Me.Label5.Text = "kN/m3"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(197, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 12)
        Me.Label14.TabIndex = 250
        Me.Label14.Text = "m/s2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 12)
        Me.Label15.TabIndex = 260
        Me.Label15.Text = "水の単位体積重量"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 230
        Me.Label16.Text = "重力加速度"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.NUD_収束最大回数)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.NUD_収束誤差判定率)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 171)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(489, 126)
        Me.GroupBox2.TabIndex = 130
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "収束計算"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(211, 91)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 12)
        Me.Label41.TabIndex = 210
        Me.Label41.Text = "(初期値 5%)"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(12, 23)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(454, 18)
        Me.Label79.TabIndex = 140
        Me.Label79.Text = "各層の時刻歴内の最大ひずみを繰り返し計算により収斂させます。"
        '
        'NUD_収束最大回数
        '
        Me.NUD_収束最大回数.Location = New System.Drawing.Point(107, 51)
        Me.NUD_収束最大回数.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD_収束最大回数.Name = "NUD_収束最大回数"
        Me.NUD_収束最大回数.Size = New System.Drawing.Size(73, 19)
        Me.NUD_収束最大回数.TabIndex = 160
        Me.NUD_収束最大回数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_収束最大回数.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(186, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "回"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 150
        Me.Label4.Text = "収束最大回数"
        '
        'NUD_収束誤差判定率
        '
        Me.NUD_収束誤差判定率.DecimalPlaces = 3
        Me.NUD_収束誤差判定率.Location = New System.Drawing.Point(107, 87)
        Me.NUD_収束誤差判定率.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NUD_収束誤差判定率.Name = "NUD_収束誤差判定率"
        Me.NUD_収束誤差判定率.Size = New System.Drawing.Size(73, 19)
        Me.NUD_収束誤差判定率.TabIndex = 190
        Me.NUD_収束誤差判定率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_収束誤差判定率.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(186, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 12)
        Me.Label2.TabIndex = 200
        Me.Label2.Text = "(%)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "収束誤差判定率"
        '
        '基本2
        '
        Me.基本2.Controls.Add(Me.GroupBox4)
        Me.基本2.Controls.Add(Me.GroupBox7)
        Me.基本2.Location = New System.Drawing.Point(4, 22)
        Me.基本2.Name = "基本2"
        Me.基本2.Size = New System.Drawing.Size(503, 639)
        Me.基本2.TabIndex = 4
        Me.基本2.Text = "基本2"
        Me.基本2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_表_自然軸補間)
        Me.GroupBox4.Controls.Add(Me.RB_表_対数軸補間)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(491, 67)
        Me.GroupBox4.TabIndex = 440
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "表指定時-中間補間方法"
        '
        'RB_表_自然軸補間
        '
        Me.RB_表_自然軸補間.AutoSize = True
        Me.RB_表_自然軸補間.Location = New System.Drawing.Point(16, 42)
        Me.RB_表_自然軸補間.Name = "RB_表_自然軸補間"
        Me.RB_表_自然軸補間.Size = New System.Drawing.Size(97, 16)
        Me.RB_表_自然軸補間.TabIndex = 460
        Me.RB_表_自然軸補間.TabStop = True
        Me.RB_表_自然軸補間.Text = "実軸として補間"
        Me.RB_表_自然軸補間.UseVisualStyleBackColor = True
        '
        'RB_表_対数軸補間
        '
        Me.RB_表_対数軸補間.AutoSize = True
        Me.RB_表_対数軸補間.Checked = True
        Me.RB_表_対数軸補間.Location = New System.Drawing.Point(16, 20)
        Me.RB_表_対数軸補間.Name = "RB_表_対数軸補間"
        Me.RB_表_対数軸補間.Size = New System.Drawing.Size(109, 16)
        Me.RB_表_対数軸補間.TabIndex = 450
        Me.RB_表_対数軸補間.TabStop = True
        Me.RB_表_対数軸補間.Text = "対数軸として補間"
        Me.RB_表_対数軸補間.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Chart材料剛性_応力)
        Me.GroupBox7.Controls.Add(Me.Chart材料剛性)
        Me.GroupBox7.Controls.Add(Me.RB_材料超過_双曲線延長)
        Me.GroupBox7.Controls.Add(Me.RB_材料超過_最終値スライド)
        Me.GroupBox7.Controls.Add(Me.RB_材料超過_完全塑性)
        Me.GroupBox7.Controls.Add(Me.RB_材料超過_接線接続双曲線延長)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 83)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(491, 327)
        Me.GroupBox7.TabIndex = 470
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "表指定時-材料剛性で定義したひずみを超過した場合"
        '
        'Chart材料剛性_応力
        '
        Me.Chart材料剛性_応力.BackColor = System.Drawing.Color.Transparent
        Me.Chart材料剛性_応力.BorderlineColor = System.Drawing.Color.Empty
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.Title = "ひずみγ"
        ChartArea1.AxisX2.LabelStyle.Enabled = False
        ChartArea1.AxisY.LabelStyle.Enabled = False
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY.Title = "応力τ（＝G・γ）"
        ChartArea1.AxisY2.LabelStyle.Enabled = False
        ChartArea1.AxisY2.MajorGrid.Enabled = False
        ChartArea1.AxisY2.MajorTickMark.Enabled = False
        ChartArea1.AxisY2.Title = "減衰定数h"
        ChartArea1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "ChartArea1"
        Me.Chart材料剛性_応力.ChartAreas.Add(ChartArea1)
        Me.Chart材料剛性_応力.Location = New System.Drawing.Point(252, 122)
        Me.Chart材料剛性_応力.Name = "Chart材料剛性_応力"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "τ"
        Me.Chart材料剛性_応力.Series.Add(Series1)
        Me.Chart材料剛性_応力.Size = New System.Drawing.Size(225, 179)
        Me.Chart材料剛性_応力.TabIndex = 530
        Me.Chart材料剛性_応力.TabStop = False
        Me.Chart材料剛性_応力.Text = "Chart2"
        '
        'Chart材料剛性
        '
        Me.Chart材料剛性.BackColor = System.Drawing.Color.Transparent
        Me.Chart材料剛性.BorderlineColor = System.Drawing.Color.Empty
        ChartArea2.AxisX.LabelStyle.Enabled = False
        ChartArea2.AxisX.MajorGrid.Enabled = False
        ChartArea2.AxisX.MajorTickMark.Enabled = False
        ChartArea2.AxisX.Title = "ひずみγ"
        ChartArea2.AxisX2.LabelStyle.Enabled = False
        ChartArea2.AxisY.LabelStyle.Enabled = False
        ChartArea2.AxisY.MajorGrid.Enabled = False
        ChartArea2.AxisY.MajorTickMark.Enabled = False
        ChartArea2.AxisY.Title = "G/Gmax"
        ChartArea2.AxisY2.LabelStyle.Enabled = False
        ChartArea2.AxisY2.MajorGrid.Enabled = False
        ChartArea2.AxisY2.MajorTickMark.Enabled = False
        ChartArea2.AxisY2.Title = "減衰定数h"
        ChartArea2.BackColor = System.Drawing.Color.Transparent
        ChartArea2.Name = "ChartArea1"
        Me.Chart材料剛性.ChartAreas.Add(ChartArea2)
        Me.Chart材料剛性.Location = New System.Drawing.Point(16, 122)
        Me.Chart材料剛性.Name = "Chart材料剛性"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "G_Gmax"
        Me.Chart材料剛性.Series.Add(Series2)
        Me.Chart材料剛性.Size = New System.Drawing.Size(225, 179)
        Me.Chart材料剛性.TabIndex = 520
        Me.Chart材料剛性.TabStop = False
        Me.Chart材料剛性.Text = "Chart2"
        '
        'RB_材料超過_双曲線延長
        '
        Me.RB_材料超過_双曲線延長.AutoSize = True
        Me.RB_材料超過_双曲線延長.Location = New System.Drawing.Point(16, 64)
        Me.RB_材料超過_双曲線延長.Name = "RB_材料超過_双曲線延長"
        Me.RB_材料超過_双曲線延長.Size = New System.Drawing.Size(83, 16)
        Me.RB_材料超過_双曲線延長.TabIndex = 500
        Me.RB_材料超過_双曲線延長.TabStop = True
        Me.RB_材料超過_双曲線延長.Text = "双曲線延長"
        Me.RB_材料超過_双曲線延長.UseVisualStyleBackColor = True
        '
        'RB_材料超過_最終値スライド
        '
        Me.RB_材料超過_最終値スライド.AutoSize = True
        Me.RB_材料超過_最終値スライド.Location = New System.Drawing.Point(16, 20)
        Me.RB_材料超過_最終値スライド.Name = "RB_材料超過_最終値スライド"
        Me.RB_材料超過_最終値スライド.Size = New System.Drawing.Size(94, 16)
        Me.RB_材料超過_最終値スライド.TabIndex = 480
        Me.RB_材料超過_最終値スライド.TabStop = True
        Me.RB_材料超過_最終値スライド.Text = "最終値スライド"
        Me.RB_材料超過_最終値スライド.UseVisualStyleBackColor = True
        '
        'RB_材料超過_完全塑性
        '
        Me.RB_材料超過_完全塑性.AutoSize = True
        Me.RB_材料超過_完全塑性.Location = New System.Drawing.Point(16, 42)
        Me.RB_材料超過_完全塑性.Name = "RB_材料超過_完全塑性"
        Me.RB_材料超過_完全塑性.Size = New System.Drawing.Size(127, 16)
        Me.RB_材料超過_完全塑性.TabIndex = 490
        Me.RB_材料超過_完全塑性.TabStop = True
        Me.RB_材料超過_完全塑性.Text = "完全塑性(応力領域)"
        Me.RB_材料超過_完全塑性.UseVisualStyleBackColor = True
        '
        'RB_材料超過_接線接続双曲線延長
        '
        Me.RB_材料超過_接線接続双曲線延長.AutoSize = True
        Me.RB_材料超過_接線接続双曲線延長.Checked = True
        Me.RB_材料超過_接線接続双曲線延長.Location = New System.Drawing.Point(16, 86)
        Me.RB_材料超過_接線接続双曲線延長.Name = "RB_材料超過_接線接続双曲線延長"
        Me.RB_材料超過_接線接続双曲線延長.Size = New System.Drawing.Size(143, 16)
        Me.RB_材料超過_接線接続双曲線延長.TabIndex = 510
        Me.RB_材料超過_接線接続双曲線延長.TabStop = True
        Me.RB_材料超過_接線接続双曲線延長.Text = "接線接続＋双曲線延長"
        Me.RB_材料超過_接線接続双曲線延長.UseVisualStyleBackColor = True
        '
        '詳細設定01基本設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 730)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "詳細設定01基本設定"
        Me.Text = "詳細設定（基本設定）"
        Me.GB_複素剛性の計算方法.ResumeLayout(False)
        Me.GB_複素剛性の計算方法.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.基本1.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.NUD_入力地震波_倍率指定, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NUD_解析方向数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NUD_水の単位体積重量, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_重力加速度, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NUD_収束最大回数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_収束誤差判定率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.基本2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.Chart材料剛性_応力, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart材料剛性, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB_複素剛性の計算方法 As GroupBox
    Friend WithEvents RB_YAS As RadioButton
    Friend WithEvents RB_Maxwell As RadioButton
    Friend WithEvents RB_Lysmer As RadioButton
    Friend WithEvents RB_Sorokin As RadioButton
    Friend WithEvents 更新ボタン As Button
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents NUD_収束誤差判定率 As NumericUpDown
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents 基本1 As TabPage
    Friend WithEvents NUD_収束最大回数 As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents NUD_水の単位体積重量 As NumericUpDown
    Friend WithEvents NUD_重力加速度 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents NUD_入力地震波_倍率指定 As NumericUpDown
    Friend WithEvents RB_入力地震波_倍率指定 As RadioButton
    Friend WithEvents RB_入力地震波_最大値フィット As RadioButton
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label17 As Label
    Friend WithEvents RB_2方向合成_ベクトル As RadioButton
    Friend WithEvents RB_2方向合成_γを二乗平均してmax As RadioButton
    Friend WithEvents NUD_解析方向数 As NumericUpDown
    Friend WithEvents Label46 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents RB_2方向合成_γmaxを二乗平均 As RadioButton
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents 基本2 As TabPage
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RB_表_自然軸補間 As RadioButton
    Friend WithEvents RB_表_対数軸補間 As RadioButton
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Chart材料剛性_応力 As DataVisualization.Charting.Chart
    Friend WithEvents Chart材料剛性 As DataVisualization.Charting.Chart
    Friend WithEvents RB_材料超過_双曲線延長 As RadioButton
    Friend WithEvents RB_材料超過_最終値スライド As RadioButton
    Friend WithEvents RB_材料超過_完全塑性 As RadioButton
    Friend WithEvents RB_材料超過_接線接続双曲線延長 As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
End Class
