<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 入力波Import
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(入力波Import))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.FastColoredTextBox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CBサンプリング周波数 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GB加速度値データ = New System.Windows.Forms.GroupBox()
        Me.GB加速度値方位 = New System.Windows.Forms.GroupBox()
        Me.CB読込列 = New System.Windows.Forms.ComboBox()
        Me.Label読込列 = New System.Windows.Forms.Label()
        Me.GB加速度値行 = New System.Windows.Forms.GroupBox()
        Me.Label加速度値データ終了行 = New System.Windows.Forms.Label()
        Me.Label加速度値データ開始行 = New System.Windows.Forms.Label()
        Me.NUD加速度値データ終了行 = New NumericUpDownNullable()
        Me.NUD加速度値データ開始行 = New NumericUpDownNullable()
        Me.GB加速度値データカラム数 = New System.Windows.Forms.GroupBox()
        Me.NUD1データのカラム数 = New NumericUpDownNullable()
        Me.Label1データのカラム数 = New System.Windows.Forms.Label()
        Me.NUD1行のデータ数 = New NumericUpDownNullable()
        Me.Label1行のデータ数 = New System.Windows.Forms.Label()
        Me.GB加速度倍率 = New System.Windows.Forms.GroupBox()
        Me.NUD加速度直接指定 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelScaleFactor = New System.Windows.Forms.Label()
        Me.RBgal指定 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RBScaleFactor指定 = New System.Windows.Forms.RadioButton()
        Me.RB直接指定 = New System.Windows.Forms.RadioButton()
        Me.TBScaleFactor = New System.Windows.Forms.TextBox()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.インポートボタン = New System.Windows.Forms.Button()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DS1 = New EVRATIX.DS1()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GB加速度値データ.SuspendLayout()
        Me.GB加速度値方位.SuspendLayout()
        Me.GB加速度値行.SuspendLayout()
        CType(Me.NUD加速度値データ終了行, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD加速度値データ開始行, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB加速度値データカラム数.SuspendLayout()
        CType(Me.NUD1データのカラム数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD1行のデータ数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB加速度倍率.SuspendLayout()
        CType(Me.NUD加速度直接指定, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.FastColoredTextBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1055, 615)
        Me.SplitContainer1.SplitterDistance = 620
        Me.SplitContainer1.TabIndex = 11
        Me.SplitContainer1.TabStop = False
        '
        'FastColoredTextBox1
        '
        Me.FastColoredTextBox1.AutoCompleteBracketsList = New Char() {Global.Microsoft.VisualBasic.ChrW(40), Global.Microsoft.VisualBasic.ChrW(41), Global.Microsoft.VisualBasic.ChrW(123), Global.Microsoft.VisualBasic.ChrW(125), Global.Microsoft.VisualBasic.ChrW(91), Global.Microsoft.VisualBasic.ChrW(93), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(34), Global.Microsoft.VisualBasic.ChrW(39), Global.Microsoft.VisualBasic.ChrW(39)}
        Me.FastColoredTextBox1.AutoScrollMinSize = New System.Drawing.Size(137, 11)
        Me.FastColoredTextBox1.BackBrush = Nothing
        Me.FastColoredTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.FastColoredTextBox1.CharHeight = 11
        Me.FastColoredTextBox1.CharWidth = 6
        Me.FastColoredTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FastColoredTextBox1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FastColoredTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FastColoredTextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.FastColoredTextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.FastColoredTextBox1.IndentBackColor = System.Drawing.SystemColors.Control
        Me.FastColoredTextBox1.IsReplaceMode = False
        Me.FastColoredTextBox1.LineNumberColor = System.Drawing.Color.SteelBlue
        Me.FastColoredTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.FastColoredTextBox1.Name = "FastColoredTextBox1"
        Me.FastColoredTextBox1.Paddings = New System.Windows.Forms.Padding(0)
        Me.FastColoredTextBox1.ReadOnly = True
        Me.FastColoredTextBox1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastColoredTextBox1.ServiceColors = CType(resources.GetObject("FastColoredTextBox1.ServiceColors"), FastColoredTextBoxNS.ServiceColors)
        Me.FastColoredTextBox1.Size = New System.Drawing.Size(620, 615)
        Me.FastColoredTextBox1.TabIndex = 12
        Me.FastColoredTextBox1.TabStop = False
        Me.FastColoredTextBox1.Text = "FastColoredTextBox1"
        Me.FastColoredTextBox1.Zoom = 100
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GB加速度値データ)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GB加速度倍率)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.戻るボタン)
        Me.SplitContainer2.Panel2.Controls.Add(Me.インポートボタン)
        Me.SplitContainer2.Size = New System.Drawing.Size(431, 615)
        Me.SplitContainer2.SplitterDistance = 555
        Me.SplitContainer2.TabIndex = 271
        Me.SplitContainer2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CBサンプリング周波数)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(148, 61)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "サンプリング周波数"
        '
        'CBサンプリング周波数
        '
        Me.CBサンプリング周波数.FormattingEnabled = True
        Me.CBサンプリング周波数.Items.AddRange(New Object() {"50", "100"})
        Me.CBサンプリング周波数.Location = New System.Drawing.Point(22, 25)
        Me.CBサンプリング周波数.Name = "CBサンプリング周波数"
        Me.CBサンプリング周波数.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBサンプリング周波数.Size = New System.Drawing.Size(67, 20)
        Me.CBサンプリング周波数.TabIndex = 30
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(95, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 12)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Hz"
        '
        'GB加速度値データ
        '
        Me.GB加速度値データ.Controls.Add(Me.GB加速度値方位)
        Me.GB加速度値データ.Controls.Add(Me.GB加速度値行)
        Me.GB加速度値データ.Controls.Add(Me.GB加速度値データカラム数)
        Me.GB加速度値データ.Location = New System.Drawing.Point(14, 278)
        Me.GB加速度値データ.Name = "GB加速度値データ"
        Me.GB加速度値データ.Size = New System.Drawing.Size(250, 219)
        Me.GB加速度値データ.TabIndex = 140
        Me.GB加速度値データ.TabStop = False
        Me.GB加速度値データ.Text = "加速度値データ"
        '
        'GB加速度値方位
        '
        Me.GB加速度値方位.Controls.Add(Me.CB読込列)
        Me.GB加速度値方位.Controls.Add(Me.Label読込列)
        Me.GB加速度値方位.Location = New System.Drawing.Point(22, 160)
        Me.GB加速度値方位.Name = "GB加速度値方位"
        Me.GB加速度値方位.Size = New System.Drawing.Size(196, 40)
        Me.GB加速度値方位.TabIndex = 250
        Me.GB加速度値方位.TabStop = False
        '
        'CB読込列
        '
        Me.CB読込列.BackColor = System.Drawing.SystemColors.Window
        Me.CB読込列.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB読込列.Enabled = False
        Me.CB読込列.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CB読込列.FormattingEnabled = True
        Me.CB読込列.Location = New System.Drawing.Point(117, 12)
        Me.CB読込列.Name = "CB読込列"
        Me.CB読込列.Size = New System.Drawing.Size(71, 20)
        Me.CB読込列.TabIndex = 270
        '
        'Label読込列
        '
        Me.Label読込列.AutoSize = True
        Me.Label読込列.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label読込列.Location = New System.Drawing.Point(6, 15)
        Me.Label読込列.Name = "Label読込列"
        Me.Label読込列.Size = New System.Drawing.Size(77, 12)
        Me.Label読込列.TabIndex = 260
        Me.Label読込列.Text = "加速度読込列"
        '
        'GB加速度値行
        '
        Me.GB加速度値行.Controls.Add(Me.Label加速度値データ終了行)
        Me.GB加速度値行.Controls.Add(Me.Label加速度値データ開始行)
        Me.GB加速度値行.Controls.Add(Me.NUD加速度値データ終了行)
        Me.GB加速度値行.Controls.Add(Me.NUD加速度値データ開始行)
        Me.GB加速度値行.Location = New System.Drawing.Point(22, 18)
        Me.GB加速度値行.Name = "GB加速度値行"
        Me.GB加速度値行.Size = New System.Drawing.Size(196, 65)
        Me.GB加速度値行.TabIndex = 150
        Me.GB加速度値行.TabStop = False
        '
        'Label加速度値データ終了行
        '
        Me.Label加速度値データ終了行.AutoSize = True
        Me.Label加速度値データ終了行.Location = New System.Drawing.Point(6, 40)
        Me.Label加速度値データ終了行.Name = "Label加速度値データ終了行"
        Me.Label加速度値データ終了行.Size = New System.Drawing.Size(41, 12)
        Me.Label加速度値データ終了行.TabIndex = 180
        Me.Label加速度値データ終了行.Text = "終了行"
        '
        'Label加速度値データ開始行
        '
        Me.Label加速度値データ開始行.AutoSize = True
        Me.Label加速度値データ開始行.Location = New System.Drawing.Point(6, 15)
        Me.Label加速度値データ開始行.Name = "Label加速度値データ開始行"
        Me.Label加速度値データ開始行.Size = New System.Drawing.Size(41, 12)
        Me.Label加速度値データ開始行.TabIndex = 160
        Me.Label加速度値データ開始行.Text = "開始行"
        '
        'NUD加速度値データ終了行
        '
        Me.NUD加速度値データ終了行.Location = New System.Drawing.Point(117, 38)
        Me.NUD加速度値データ終了行.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD加速度値データ終了行.Name = "NUD加速度値データ終了行"
        Me.NUD加速度値データ終了行.Size = New System.Drawing.Size(71, 19)
        Me.NUD加速度値データ終了行.TabIndex = 190
        Me.NUD加速度値データ終了行.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD加速度値データ終了行.Value = Nothing
        '
        'NUD加速度値データ開始行
        '
        Me.NUD加速度値データ開始行.Location = New System.Drawing.Point(117, 13)
        Me.NUD加速度値データ開始行.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD加速度値データ開始行.Name = "NUD加速度値データ開始行"
        Me.NUD加速度値データ開始行.Size = New System.Drawing.Size(70, 19)
        Me.NUD加速度値データ開始行.TabIndex = 170
        Me.NUD加速度値データ開始行.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD加速度値データ開始行.Value = Nothing
        '
        'GB加速度値データカラム数
        '
        Me.GB加速度値データカラム数.Controls.Add(Me.NUD1データのカラム数)
        Me.GB加速度値データカラム数.Controls.Add(Me.Label1データのカラム数)
        Me.GB加速度値データカラム数.Controls.Add(Me.NUD1行のデータ数)
        Me.GB加速度値データカラム数.Controls.Add(Me.Label1行のデータ数)
        Me.GB加速度値データカラム数.Location = New System.Drawing.Point(22, 89)
        Me.GB加速度値データカラム数.Name = "GB加速度値データカラム数"
        Me.GB加速度値データカラム数.Size = New System.Drawing.Size(196, 65)
        Me.GB加速度値データカラム数.TabIndex = 200
        Me.GB加速度値データカラム数.TabStop = False
        '
        'NUD1データのカラム数
        '
        Me.NUD1データのカラム数.Location = New System.Drawing.Point(117, 38)
        Me.NUD1データのカラム数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD1データのカラム数.Name = "NUD1データのカラム数"
        Me.NUD1データのカラム数.Size = New System.Drawing.Size(71, 19)
        Me.NUD1データのカラム数.TabIndex = 240
        Me.NUD1データのカラム数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD1データのカラム数.Value = Nothing
        '
        'Label1データのカラム数
        '
        Me.Label1データのカラム数.AutoSize = True
        Me.Label1データのカラム数.Location = New System.Drawing.Point(6, 40)
        Me.Label1データのカラム数.Name = "Label1データのカラム数"
        Me.Label1データのカラム数.Size = New System.Drawing.Size(88, 12)
        Me.Label1データのカラム数.TabIndex = 230
        Me.Label1データのカラム数.Text = "1データのカラム数"
        '
        'NUD1行のデータ数
        '
        Me.NUD1行のデータ数.Location = New System.Drawing.Point(117, 13)
        Me.NUD1行のデータ数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD1行のデータ数.Name = "NUD1行のデータ数"
        Me.NUD1行のデータ数.Size = New System.Drawing.Size(71, 19)
        Me.NUD1行のデータ数.TabIndex = 220
        Me.NUD1行のデータ数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD1行のデータ数.Value = Nothing
        '
        'Label1行のデータ数
        '
        Me.Label1行のデータ数.AutoSize = True
        Me.Label1行のデータ数.Location = New System.Drawing.Point(6, 15)
        Me.Label1行のデータ数.Name = "Label1行のデータ数"
        Me.Label1行のデータ数.Size = New System.Drawing.Size(73, 12)
        Me.Label1行のデータ数.TabIndex = 210
        Me.Label1行のデータ数.Text = "1行のデータ数"
        '
        'GB加速度倍率
        '
        Me.GB加速度倍率.Controls.Add(Me.NUD加速度直接指定)
        Me.GB加速度倍率.Controls.Add(Me.Label3)
        Me.GB加速度倍率.Controls.Add(Me.LabelScaleFactor)
        Me.GB加速度倍率.Controls.Add(Me.RBgal指定)
        Me.GB加速度倍率.Controls.Add(Me.Label11)
        Me.GB加速度倍率.Controls.Add(Me.RBScaleFactor指定)
        Me.GB加速度倍率.Controls.Add(Me.RB直接指定)
        Me.GB加速度倍率.Controls.Add(Me.TBScaleFactor)
        Me.GB加速度倍率.Location = New System.Drawing.Point(14, 114)
        Me.GB加速度倍率.Name = "GB加速度倍率"
        Me.GB加速度倍率.Size = New System.Drawing.Size(366, 133)
        Me.GB加速度倍率.TabIndex = 50
        Me.GB加速度倍率.TabStop = False
        Me.GB加速度倍率.Text = "加速度倍率"
        '
        'NUD加速度直接指定
        '
        Me.NUD加速度直接指定.DecimalPlaces = 4
        Me.NUD加速度直接指定.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD加速度直接指定.Location = New System.Drawing.Point(187, 102)
        Me.NUD加速度直接指定.Name = "NUD加速度直接指定"
        Me.NUD加速度直接指定.Size = New System.Drawing.Size(83, 19)
        Me.NUD加速度直接指定.TabIndex = 120
        Me.NUD加速度直接指定.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 12)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "単位はm/s2として取り込みます。"
        '
        'LabelScaleFactor
        '
        Me.LabelScaleFactor.AutoSize = True
        Me.LabelScaleFactor.Location = New System.Drawing.Point(192, 83)
        Me.LabelScaleFactor.Name = "LabelScaleFactor"
        Me.LabelScaleFactor.Size = New System.Drawing.Size(155, 12)
        Me.LabelScaleFactor.TabIndex = 100
        Me.LabelScaleFactor.Text = "⇒　gal　⇒　0.01倍　⇒　m/s2"
        '
        'RBgal指定
        '
        Me.RBgal指定.AutoSize = True
        Me.RBgal指定.Checked = True
        Me.RBgal指定.Location = New System.Drawing.Point(16, 39)
        Me.RBgal指定.Name = "RBgal指定"
        Me.RBgal指定.Size = New System.Drawing.Size(194, 16)
        Me.RBgal指定.TabIndex = 70
        Me.RBgal指定.TabStop = True
        Me.RBgal指定.Text = "gal、cm/s2　⇒　0.01倍　⇒　m/s2"
        Me.RBgal指定.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(271, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 12)
        Me.Label11.TabIndex = 130
        Me.Label11.Text = "倍　⇒　m/s2"
        '
        'RBScaleFactor指定
        '
        Me.RBScaleFactor指定.AutoSize = True
        Me.RBScaleFactor指定.Location = New System.Drawing.Point(16, 61)
        Me.RBScaleFactor指定.Name = "RBScaleFactor指定"
        Me.RBScaleFactor指定.Size = New System.Drawing.Size(172, 16)
        Me.RBScaleFactor指定.TabIndex = 80
        Me.RBScaleFactor指定.TabStop = True
        Me.RBScaleFactor指定.Text = "KiK-net、K-net スケールファクタ"
        Me.RBScaleFactor指定.UseVisualStyleBackColor = True
        '
        'RB直接指定
        '
        Me.RB直接指定.AutoSize = True
        Me.RB直接指定.Location = New System.Drawing.Point(16, 102)
        Me.RB直接指定.Name = "RB直接指定"
        Me.RB直接指定.Size = New System.Drawing.Size(163, 16)
        Me.RB直接指定.TabIndex = 110
        Me.RB直接指定.TabStop = True
        Me.RB直接指定.Text = "倍率直接指定　元データ　⇒"
        Me.RB直接指定.UseVisualStyleBackColor = True
        '
        'TBScaleFactor
        '
        Me.TBScaleFactor.BackColor = System.Drawing.SystemColors.Window
        Me.TBScaleFactor.Location = New System.Drawing.Point(194, 61)
        Me.TBScaleFactor.Name = "TBScaleFactor"
        Me.TBScaleFactor.ReadOnly = True
        Me.TBScaleFactor.Size = New System.Drawing.Size(113, 19)
        Me.TBScaleFactor.TabIndex = 90
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(223, 10)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 280
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'インポートボタン
        '
        Me.インポートボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.インポートボタン.Location = New System.Drawing.Point(324, 10)
        Me.インポートボタン.Name = "インポートボタン"
        Me.インポートボタン.Size = New System.Drawing.Size(95, 36)
        Me.インポートボタン.TabIndex = 290
        Me.インポートボタン.Text = "インポート"
        Me.インポートボタン.UseVisualStyleBackColor = True
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "DT入力波"
        Me.BindingSource1.DataSource = Me.DS1
        '
        'DS1
        '
        Me.DS1.DataSetName = "DS1"
        Me.DS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '入力波Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.戻るボタン
        Me.ClientSize = New System.Drawing.Size(1055, 615)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "入力波Import"
        Me.Text = "インポート"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GB加速度値データ.ResumeLayout(False)
        Me.GB加速度値方位.ResumeLayout(False)
        Me.GB加速度値方位.PerformLayout()
        Me.GB加速度値行.ResumeLayout(False)
        Me.GB加速度値行.PerformLayout()
        CType(Me.NUD加速度値データ終了行, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD加速度値データ開始行, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB加速度値データカラム数.ResumeLayout(False)
        Me.GB加速度値データカラム数.PerformLayout()
        CType(Me.NUD1データのカラム数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD1行のデータ数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB加速度倍率.ResumeLayout(False)
        Me.GB加速度倍率.PerformLayout()
        CType(Me.NUD加速度直接指定, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents TBScaleFactor As TextBox
    Friend WithEvents Label1データのカラム数 As Label
    Friend WithEvents Label1行のデータ数 As Label
    Friend WithEvents GB加速度値データカラム数 As GroupBox
    Friend WithEvents GB加速度値行 As GroupBox
    Friend WithEvents Label加速度値データ終了行 As Label
    Friend WithEvents Label加速度値データ開始行 As Label
    Friend WithEvents GB加速度値データ As GroupBox
    Friend WithEvents インポートボタン As Button
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents GB加速度倍率 As GroupBox
    Friend WithEvents RBScaleFactor指定 As RadioButton
    Friend WithEvents RB直接指定 As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents RBgal指定 As RadioButton
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents DS1 As EVRATIX.DS1
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GB加速度値方位 As GroupBox
    Friend WithEvents Label読込列 As Label
    Friend WithEvents CB読込列 As ComboBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents CBサンプリング周波数 As ComboBox
    Friend WithEvents NUD加速度直接指定 As NumericUpDown
    Friend WithEvents NUD1データのカラム数 As NumericUpDownNullable
    Friend WithEvents NUD1行のデータ数 As NumericUpDownNullable
    Friend WithEvents NUD加速度値データ終了行 As NumericUpDownNullable
    Friend WithEvents NUD加速度値データ開始行 As NumericUpDownNullable
    Friend WithEvents LabelScaleFactor As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents FastColoredTextBox1 As FastColoredTextBoxNS.FastColoredTextBox
End Class
