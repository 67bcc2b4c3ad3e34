<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 詳細設定02有効ひずみ算定設定
    Inherits System.Windows.Forms.Form

    'Form でコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
    Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
    Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
    Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
    Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(詳細設定02有効ひずみ算定設定))
    Me.GroupBox7 = New System.Windows.Forms.GroupBox()
    Me.Label89 = New System.Windows.Forms.Label()
    Me.ChartFDEL_γe = New System.Windows.Forms.DataVisualization.Charting.Chart()
    Me.NUD_FDEL_バンド幅 = New System.Windows.Forms.NumericUpDown()
    Me.NUD_FDEL_α = New System.Windows.Forms.NumericUpDown()
    Me.ChartFDEL_F = New System.Windows.Forms.DataVisualization.Charting.Chart()
    Me.Label73 = New System.Windows.Forms.Label()
    Me.Label74 = New System.Windows.Forms.Label()
    Me.Label68 = New System.Windows.Forms.Label()
    Me.Label69 = New System.Windows.Forms.Label()
    Me.Label70 = New System.Windows.Forms.Label()
    Me.Label40 = New System.Windows.Forms.Label()
    Me.Label39 = New System.Windows.Forms.Label()
    Me.Label71 = New System.Windows.Forms.Label()
    Me.Label72 = New System.Windows.Forms.Label()
    Me.Label66 = New System.Windows.Forms.Label()
    Me.Label58 = New System.Windows.Forms.Label()
    Me.Label57 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.更新ボタン = New System.Windows.Forms.Button()
    Me.戻るボタン = New System.Windows.Forms.Button()
    Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.TabPage7 = New System.Windows.Forms.TabPage()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.Label88 = New System.Windows.Forms.Label()
    Me.ChartSHAKE = New System.Windows.Forms.DataVisualization.Charting.Chart()
    Me.NUD_SHAKE_α = New System.Windows.Forms.NumericUpDown()
    Me.Label87 = New System.Windows.Forms.Label()
    Me.Label81 = New System.Windows.Forms.Label()
    Me.Label82 = New System.Windows.Forms.Label()
    Me.Label83 = New System.Windows.Forms.Label()
    Me.Label84 = New System.Windows.Forms.Label()
    Me.Label80 = New System.Windows.Forms.Label()
    Me.Label67 = New System.Windows.Forms.Label()
    Me.TabPage4 = New System.Windows.Forms.TabPage()
    Me.TabPage5 = New System.Windows.Forms.TabPage()
    Me.GroupBox6 = New System.Windows.Forms.GroupBox()
    Me.Label85 = New System.Windows.Forms.Label()
    Me.Label86 = New System.Windows.Forms.Label()
    Me.ChartDYNEQ = New System.Windows.Forms.DataVisualization.Charting.Chart()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Label49 = New System.Windows.Forms.Label()
    Me.Label50 = New System.Windows.Forms.Label()
    Me.Label55 = New System.Windows.Forms.Label()
    Me.Label56 = New System.Windows.Forms.Label()
    Me.Label54 = New System.Windows.Forms.Label()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.RB_DYNEQ_γeo_0 = New System.Windows.Forms.RadioButton()
    Me.NUD_DYNEQ_γeo_対γmax倍率 = New System.Windows.Forms.NumericUpDown()
    Me.Label31 = New System.Windows.Forms.Label()
    Me.NUD_DYNEQ_γeo = New System.Windows.Forms.NumericUpDown()
    Me.Label78 = New System.Windows.Forms.Label()
    Me.RB_DYNEQ_γeo_γmax倍数 = New System.Windows.Forms.RadioButton()
    Me.RB_DYNEQ_γeo_直接指定 = New System.Windows.Forms.RadioButton()
    Me.Label62 = New System.Windows.Forms.Label()
    Me.RB_DYNEQ_定数より_γ実数f対数 = New System.Windows.Forms.RadioButton()
    Me.NUD_DYNEQ_γ低減べきb = New System.Windows.Forms.NumericUpDown()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.Label79 = New System.Windows.Forms.Label()
    Me.Label35 = New System.Windows.Forms.Label()
    Me.Label48 = New System.Windows.Forms.Label()
    Me.RB_DYNEQ_定数より_γ実数f実数 = New System.Windows.Forms.RadioButton()
    Me.Label29 = New System.Windows.Forms.Label()
    Me.Label34 = New System.Windows.Forms.Label()
    Me.Label51 = New System.Windows.Forms.Label()
    Me.Label47 = New System.Windows.Forms.Label()
    Me.Label53 = New System.Windows.Forms.Label()
    Me.Label38 = New System.Windows.Forms.Label()
    Me.Label52 = New System.Windows.Forms.Label()
    Me.Label32 = New System.Windows.Forms.Label()
    Me.NUD_DYNEQ_べき = New System.Windows.Forms.NumericUpDown()
    Me.NUD_DYNEQ_fe = New System.Windows.Forms.NumericUpDown()
    Me.Label42 = New System.Windows.Forms.Label()
    Me.Label37 = New System.Windows.Forms.Label()
    Me.Label33 = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Label36 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label41 = New System.Windows.Forms.Label()
    Me.Label30 = New System.Windows.Forms.Label()
    Me.GroupBox7.SuspendLayout()
    CType(Me.ChartFDEL_γe, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUD_FDEL_バンド幅, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUD_FDEL_α, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChartFDEL_F, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.TabPage7.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    CType(Me.ChartSHAKE, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUD_SHAKE_α, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage4.SuspendLayout()
    Me.TabPage5.SuspendLayout()
    Me.GroupBox6.SuspendLayout()
    CType(Me.ChartDYNEQ, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    CType(Me.NUD_DYNEQ_γeo_対γmax倍率, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUD_DYNEQ_γeo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUD_DYNEQ_γ低減べきb, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUD_DYNEQ_べき, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUD_DYNEQ_fe, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GroupBox7
    '
    Me.GroupBox7.Controls.Add(Me.Label89)
    Me.GroupBox7.Controls.Add(Me.ChartFDEL_γe)
    Me.GroupBox7.Controls.Add(Me.NUD_FDEL_バンド幅)
    Me.GroupBox7.Controls.Add(Me.NUD_FDEL_α)
    Me.GroupBox7.Controls.Add(Me.ChartFDEL_F)
    Me.GroupBox7.Controls.Add(Me.Label73)
    Me.GroupBox7.Controls.Add(Me.Label74)
    Me.GroupBox7.Controls.Add(Me.Label68)
    Me.GroupBox7.Controls.Add(Me.Label69)
    Me.GroupBox7.Controls.Add(Me.Label70)
    Me.GroupBox7.Controls.Add(Me.Label40)
    Me.GroupBox7.Controls.Add(Me.Label39)
    Me.GroupBox7.Controls.Add(Me.Label71)
    Me.GroupBox7.Controls.Add(Me.Label72)
    Me.GroupBox7.Controls.Add(Me.Label66)
    Me.GroupBox7.Controls.Add(Me.Label58)
    Me.GroupBox7.Controls.Add(Me.Label57)
    Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
    Me.GroupBox7.Name = "GroupBox7"
    Me.GroupBox7.Size = New System.Drawing.Size(491, 529)
    Me.GroupBox7.TabIndex = 130
    Me.GroupBox7.TabStop = False
    Me.GroupBox7.Text = "FDEL設定"
    '
    'Label89
    '
    Me.Label89.AutoSize = True
    Me.Label89.Location = New System.Drawing.Point(313, 66)
    Me.Label89.Name = "Label89"
    Me.Label89.Size = New System.Drawing.Size(73, 12)
    Me.Label89.TabIndex = 190
    Me.Label89.Text = "(一般値 0.65)"
    '
    'ChartFDEL_γe
    '
    Me.ChartFDEL_γe.BackColor = System.Drawing.Color.Transparent
    Me.ChartFDEL_γe.BorderlineColor = System.Drawing.Color.Empty
    ChartArea1.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea1.AxisX.MajorGrid.Enabled = False
    ChartArea1.AxisX.MajorTickMark.Enabled = False
    ChartArea1.AxisX.Title = "周波数f"
    ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea1.AxisY.MajorGrid.Enabled = False
    ChartArea1.AxisY.MajorTickMark.Enabled = False
    ChartArea1.AxisY.Title = "有効ひずみγe"
    ChartArea1.BackColor = System.Drawing.Color.Transparent
    ChartArea1.Name = "ChartArea1"
    Me.ChartFDEL_γe.ChartAreas.Add(ChartArea1)
    Me.ChartFDEL_γe.Location = New System.Drawing.Point(68, 360)
    Me.ChartFDEL_γe.Name = "ChartFDEL_γe"
    Series1.ChartArea = "ChartArea1"
    Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series1.Name = "有効ひずみ"
    Me.ChartFDEL_γe.Series.Add(Series1)
    Me.ChartFDEL_γe.Size = New System.Drawing.Size(353, 144)
    Me.ChartFDEL_γe.TabIndex = 300
    Me.ChartFDEL_γe.TabStop = False
    Me.ChartFDEL_γe.Text = "Chart2"
    '
    'NUD_FDEL_バンド幅
    '
    Me.NUD_FDEL_バンド幅.Location = New System.Drawing.Point(329, 125)
    Me.NUD_FDEL_バンド幅.Name = "NUD_FDEL_バンド幅"
    Me.NUD_FDEL_バンド幅.Size = New System.Drawing.Size(57, 19)
    Me.NUD_FDEL_バンド幅.TabIndex = 250
    Me.NUD_FDEL_バンド幅.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.NUD_FDEL_バンド幅.Value = New Decimal(New Integer() {40, 0, 0, 0})
    '
    'NUD_FDEL_α
    '
    Me.NUD_FDEL_α.DecimalPlaces = 3
    Me.NUD_FDEL_α.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
    Me.NUD_FDEL_α.Location = New System.Drawing.Point(255, 63)
    Me.NUD_FDEL_α.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NUD_FDEL_α.Name = "NUD_FDEL_α"
    Me.NUD_FDEL_α.Size = New System.Drawing.Size(52, 19)
    Me.NUD_FDEL_α.TabIndex = 180
    Me.NUD_FDEL_α.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.NUD_FDEL_α.Value = New Decimal(New Integer() {65, 0, 0, 131072})
    '
    'ChartFDEL_F
    '
    Me.ChartFDEL_F.BackColor = System.Drawing.Color.Transparent
    Me.ChartFDEL_F.BorderlineColor = System.Drawing.Color.Empty
    ChartArea2.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea2.AxisX.MajorGrid.Enabled = False
    ChartArea2.AxisX.MajorTickMark.Enabled = False
    ChartArea2.AxisX.Title = "周波数f"
    ChartArea2.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea2.AxisY.MajorGrid.Enabled = False
    ChartArea2.AxisY.MajorTickMark.Enabled = False
    ChartArea2.AxisY.Title = "F"
    ChartArea2.BackColor = System.Drawing.Color.Transparent
    ChartArea2.Name = "ChartArea1"
    Me.ChartFDEL_F.ChartAreas.Add(ChartArea2)
    Me.ChartFDEL_F.Location = New System.Drawing.Point(68, 194)
    Me.ChartFDEL_F.Name = "ChartFDEL_F"
    Series2.ChartArea = "ChartArea1"
    Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series2.Name = "調整前"
    Series3.ChartArea = "ChartArea1"
    Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series3.Name = "調整後"
    Me.ChartFDEL_F.Series.Add(Series2)
    Me.ChartFDEL_F.Series.Add(Series3)
    Me.ChartFDEL_F.Size = New System.Drawing.Size(353, 144)
    Me.ChartFDEL_F.TabIndex = 290
    Me.ChartFDEL_F.TabStop = False
    Me.ChartFDEL_F.Text = "Chart2"
    '
    'Label73
    '
    Me.Label73.AutoSize = True
    Me.Label73.Location = New System.Drawing.Point(89, 147)
    Me.Label73.Name = "Label73"
    Me.Label73.Size = New System.Drawing.Size(68, 12)
    Me.Label73.TabIndex = 280
    Me.Label73.Text = "： Fの最大値"
    '
    'Label74
    '
    Me.Label74.AutoSize = True
    Me.Label74.Location = New System.Drawing.Point(50, 147)
    Me.Label74.Name = "Label74"
    Me.Label74.Size = New System.Drawing.Size(33, 12)
    Me.Label74.TabIndex = 270
    Me.Label74.Text = "Fmax"
    '
    'Label68
    '
    Me.Label68.AutoSize = True
    Me.Label68.Location = New System.Drawing.Point(101, 128)
    Me.Label68.Name = "Label68"
    Me.Label68.Size = New System.Drawing.Size(223, 12)
    Me.Label68.TabIndex = 240
    Me.Label68.Text = "三角形ウインドウによる平滑化の片側バンド幅"
    '
    'Label69
    '
    Me.Label69.AutoSize = True
    Me.Label69.Location = New System.Drawing.Point(89, 107)
    Me.Label69.Name = "Label69"
    Me.Label69.Size = New System.Drawing.Size(297, 12)
    Me.Label69.TabIndex = 230
    Me.Label69.Text = "： 地盤各層のせん断ひずみ波形のフーリエスペクトル（平滑化）"
    '
    'Label70
    '
    Me.Label70.AutoSize = True
    Me.Label70.Location = New System.Drawing.Point(50, 107)
    Me.Label70.Name = "Label70"
    Me.Label70.Size = New System.Drawing.Size(12, 12)
    Me.Label70.TabIndex = 220
    Me.Label70.Text = "F"
    '
    'Label40
    '
    Me.Label40.AutoSize = True
    Me.Label40.Location = New System.Drawing.Point(89, 87)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New System.Drawing.Size(229, 12)
    Me.Label40.TabIndex = 210
    Me.Label40.Text = "： 最大ひずみ（ひずみの時刻歴波形の最大値）"
    '
    'Label39
    '
    Me.Label39.AutoSize = True
    Me.Label39.Location = New System.Drawing.Point(50, 87)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(38, 12)
    Me.Label39.TabIndex = 200
    Me.Label39.Text = "γmax"
    '
    'Label71
    '
    Me.Label71.AutoSize = True
    Me.Label71.Location = New System.Drawing.Point(89, 66)
    Me.Label71.Name = "Label71"
    Me.Label71.Size = New System.Drawing.Size(163, 12)
    Me.Label71.TabIndex = 170
    Me.Label71.Text = "： 等価ひずみを与える係数  α ="
    '
    'Label72
    '
    Me.Label72.AutoSize = True
    Me.Label72.Location = New System.Drawing.Point(50, 66)
    Me.Label72.Name = "Label72"
    Me.Label72.Size = New System.Drawing.Size(17, 12)
    Me.Label72.TabIndex = 160
    Me.Label72.Text = "α"
    '
    'Label66
    '
    Me.Label66.AutoSize = True
    Me.Label66.Location = New System.Drawing.Point(10, 20)
    Me.Label66.Name = "Label66"
    Me.Label66.Size = New System.Drawing.Size(136, 12)
    Me.Label66.TabIndex = 140
    Me.Label66.Text = "有効ひずみγeの算定方法"
    '
    'Label58
    '
    Me.Label58.AutoSize = True
    Me.Label58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label58.Location = New System.Drawing.Point(28, 42)
    Me.Label58.Name = "Label58"
    Me.Label58.Size = New System.Drawing.Size(173, 12)
    Me.Label58.TabIndex = 150
    Me.Label58.Text = "γe = α・γmax・(F ／ Fmax)"
    '
    'Label57
    '
    Me.Label57.AutoSize = True
    Me.Label57.Location = New System.Drawing.Point(392, 128)
    Me.Label57.Name = "Label57"
    Me.Label57.Size = New System.Drawing.Size(49, 12)
    Me.Label57.TabIndex = 260
    Me.Label57.Text = "(標準40)"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(27, 77)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(15, 12)
    Me.Label6.TabIndex = 370
    Me.Label6.Text = "fe"
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.Location = New System.Drawing.Point(345, 77)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(18, 12)
    Me.Label20.TabIndex = 400
    Me.Label20.Text = "Hz"
    '
    '更新ボタン
    '
    Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.更新ボタン.Location = New System.Drawing.Point(428, 7)
    Me.更新ボタン.Name = "更新ボタン"
    Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
    Me.更新ボタン.TabIndex = 720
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
    Me.戻るボタン.TabIndex = 710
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
    Me.SplitContainer1.TabIndex = 701
    Me.SplitContainer1.TabStop = False
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.TabPage7)
    Me.TabControl1.Controls.Add(Me.TabPage4)
    Me.TabControl1.Controls.Add(Me.TabPage5)
    Me.TabControl1.Location = New System.Drawing.Point(12, 12)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(511, 665)
    Me.TabControl1.TabIndex = 10
    '
    'TabPage7
    '
    Me.TabPage7.Controls.Add(Me.GroupBox3)
    Me.TabPage7.Location = New System.Drawing.Point(4, 22)
    Me.TabPage7.Name = "TabPage7"
    Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage7.Size = New System.Drawing.Size(503, 639)
    Me.TabPage7.TabIndex = 6
    Me.TabPage7.Text = "SHAKE"
    Me.TabPage7.UseVisualStyleBackColor = True
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.Label88)
    Me.GroupBox3.Controls.Add(Me.ChartSHAKE)
    Me.GroupBox3.Controls.Add(Me.NUD_SHAKE_α)
    Me.GroupBox3.Controls.Add(Me.Label87)
    Me.GroupBox3.Controls.Add(Me.Label81)
    Me.GroupBox3.Controls.Add(Me.Label82)
    Me.GroupBox3.Controls.Add(Me.Label83)
    Me.GroupBox3.Controls.Add(Me.Label84)
    Me.GroupBox3.Controls.Add(Me.Label80)
    Me.GroupBox3.Controls.Add(Me.Label67)
    Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(491, 323)
    Me.GroupBox3.TabIndex = 20
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "SHAKE設定"
    '
    'Label88
    '
    Me.Label88.AutoSize = True
    Me.Label88.Location = New System.Drawing.Point(313, 66)
    Me.Label88.Name = "Label88"
    Me.Label88.Size = New System.Drawing.Size(73, 12)
    Me.Label88.TabIndex = 80
    Me.Label88.Text = "(一般値 0.65)"
    '
    'ChartSHAKE
    '
    Me.ChartSHAKE.BackColor = System.Drawing.Color.Transparent
    Me.ChartSHAKE.BorderlineColor = System.Drawing.Color.Empty
    ChartArea3.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea3.AxisX.MajorGrid.Enabled = False
    ChartArea3.AxisX.MajorTickMark.Enabled = False
    ChartArea3.AxisX.Title = "周波数f"
    ChartArea3.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea3.AxisY.MajorGrid.Enabled = False
    ChartArea3.AxisY.MajorTickMark.Enabled = False
    ChartArea3.AxisY.Title = "有効ひずみγe"
    ChartArea3.BackColor = System.Drawing.Color.Transparent
    ChartArea3.Name = "ChartArea1"
    Me.ChartSHAKE.ChartAreas.Add(ChartArea3)
    Me.ChartSHAKE.Location = New System.Drawing.Point(75, 150)
    Me.ChartSHAKE.Name = "ChartSHAKE"
    Series4.ChartArea = "ChartArea1"
    Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series4.Name = "有効ひずみ"
    Me.ChartSHAKE.Series.Add(Series4)
    Me.ChartSHAKE.Size = New System.Drawing.Size(353, 144)
    Me.ChartSHAKE.TabIndex = 120
    Me.ChartSHAKE.TabStop = False
    Me.ChartSHAKE.Text = "Chart2"
    '
    'NUD_SHAKE_α
    '
    Me.NUD_SHAKE_α.DecimalPlaces = 3
    Me.NUD_SHAKE_α.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
    Me.NUD_SHAKE_α.Location = New System.Drawing.Point(255, 63)
    Me.NUD_SHAKE_α.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NUD_SHAKE_α.Name = "NUD_SHAKE_α"
    Me.NUD_SHAKE_α.Size = New System.Drawing.Size(52, 19)
    Me.NUD_SHAKE_α.TabIndex = 70
    Me.NUD_SHAKE_α.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.NUD_SHAKE_α.Value = New Decimal(New Integer() {65, 0, 0, 131072})
    '
    'Label87
    '
    Me.Label87.AutoSize = True
    Me.Label87.Location = New System.Drawing.Point(159, 135)
    Me.Label87.Name = "Label87"
    Me.Label87.Size = New System.Drawing.Size(233, 12)
    Me.Label87.TabIndex = 110
    Me.Label87.Text = "有効ひずみγeは周波数fに依存せず一定です。"
    '
    'Label81
    '
    Me.Label81.AutoSize = True
    Me.Label81.Location = New System.Drawing.Point(89, 87)
    Me.Label81.Name = "Label81"
    Me.Label81.Size = New System.Drawing.Size(229, 12)
    Me.Label81.TabIndex = 100
    Me.Label81.Text = "： 最大ひずみ（ひずみの時刻歴波形の最大値）"
    '
    'Label82
    '
    Me.Label82.AutoSize = True
    Me.Label82.Location = New System.Drawing.Point(50, 87)
    Me.Label82.Name = "Label82"
    Me.Label82.Size = New System.Drawing.Size(38, 12)
    Me.Label82.TabIndex = 90
    Me.Label82.Text = "γmax"
    '
    'Label83
    '
    Me.Label83.AutoSize = True
    Me.Label83.Location = New System.Drawing.Point(89, 66)
    Me.Label83.Name = "Label83"
    Me.Label83.Size = New System.Drawing.Size(163, 12)
    Me.Label83.TabIndex = 60
    Me.Label83.Text = "： 等価ひずみを与える係数  α ="
    '
    'Label84
    '
    Me.Label84.AutoSize = True
    Me.Label84.Location = New System.Drawing.Point(50, 66)
    Me.Label84.Name = "Label84"
    Me.Label84.Size = New System.Drawing.Size(17, 12)
    Me.Label84.TabIndex = 50
    Me.Label84.Text = "α"
    '
    'Label80
    '
    Me.Label80.AutoSize = True
    Me.Label80.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label80.Location = New System.Drawing.Point(28, 42)
    Me.Label80.Name = "Label80"
    Me.Label80.Size = New System.Drawing.Size(95, 12)
    Me.Label80.TabIndex = 40
    Me.Label80.Text = "γe = α・γmax"
    '
    'Label67
    '
    Me.Label67.AutoSize = True
    Me.Label67.Location = New System.Drawing.Point(10, 20)
    Me.Label67.Name = "Label67"
    Me.Label67.Size = New System.Drawing.Size(136, 12)
    Me.Label67.TabIndex = 30
    Me.Label67.Text = "有効ひずみγeの算定方法"
    '
    'TabPage4
    '
    Me.TabPage4.Controls.Add(Me.GroupBox7)
    Me.TabPage4.Location = New System.Drawing.Point(4, 22)
    Me.TabPage4.Name = "TabPage4"
    Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage4.Size = New System.Drawing.Size(503, 639)
    Me.TabPage4.TabIndex = 3
    Me.TabPage4.Text = "FDEL"
    Me.TabPage4.UseVisualStyleBackColor = True
    '
    'TabPage5
    '
    Me.TabPage5.AutoScroll = True
    Me.TabPage5.Controls.Add(Me.GroupBox6)
    Me.TabPage5.Location = New System.Drawing.Point(4, 22)
    Me.TabPage5.Name = "TabPage5"
    Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage5.Size = New System.Drawing.Size(503, 639)
    Me.TabPage5.TabIndex = 4
    Me.TabPage5.Text = "DYNEQ"
    Me.TabPage5.UseVisualStyleBackColor = True
    '
    'GroupBox6
    '
    Me.GroupBox6.Controls.Add(Me.Label85)
    Me.GroupBox6.Controls.Add(Me.Label86)
    Me.GroupBox6.Controls.Add(Me.ChartDYNEQ)
    Me.GroupBox6.Controls.Add(Me.Panel1)
    Me.GroupBox6.Controls.Add(Me.NUD_DYNEQ_べき)
    Me.GroupBox6.Controls.Add(Me.NUD_DYNEQ_fe)
    Me.GroupBox6.Controls.Add(Me.Label42)
    Me.GroupBox6.Controls.Add(Me.Label37)
    Me.GroupBox6.Controls.Add(Me.Label33)
    Me.GroupBox6.Controls.Add(Me.Label17)
    Me.GroupBox6.Controls.Add(Me.Label36)
    Me.GroupBox6.Controls.Add(Me.Label5)
    Me.GroupBox6.Controls.Add(Me.Label6)
    Me.GroupBox6.Controls.Add(Me.Label41)
    Me.GroupBox6.Controls.Add(Me.Label30)
    Me.GroupBox6.Controls.Add(Me.Label20)
    Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
    Me.GroupBox6.Name = "GroupBox6"
    Me.GroupBox6.Size = New System.Drawing.Size(491, 630)
    Me.GroupBox6.TabIndex = 310
    Me.GroupBox6.TabStop = False
    Me.GroupBox6.Text = "DYNEQ設定"
    '
    'Label85
    '
    Me.Label85.AutoSize = True
    Me.Label85.Location = New System.Drawing.Point(65, 39)
    Me.Label85.Name = "Label85"
    Me.Label85.Size = New System.Drawing.Size(229, 12)
    Me.Label85.TabIndex = 340
    Me.Label85.Text = "： 最大ひずみ（ひずみの時刻歴波形の最大値）"
    '
    'Label86
    '
    Me.Label86.AutoSize = True
    Me.Label86.Location = New System.Drawing.Point(26, 39)
    Me.Label86.Name = "Label86"
    Me.Label86.Size = New System.Drawing.Size(38, 12)
    Me.Label86.TabIndex = 330
    Me.Label86.Text = "γmax"
    '
    'ChartDYNEQ
    '
    Me.ChartDYNEQ.BackColor = System.Drawing.Color.Transparent
    Me.ChartDYNEQ.BorderlineColor = System.Drawing.Color.Empty
    ChartArea4.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea4.AxisX.MajorGrid.Enabled = False
    ChartArea4.AxisX.MajorTickMark.Enabled = False
    ChartArea4.AxisX.Title = "周波数f"
    ChartArea4.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
    ChartArea4.AxisY.MajorGrid.Enabled = False
    ChartArea4.AxisY.MajorTickMark.Enabled = False
    ChartArea4.AxisY.Title = "有効ひずみγe"
    ChartArea4.BackColor = System.Drawing.Color.Transparent
    ChartArea4.Name = "ChartArea1"
    Me.ChartDYNEQ.ChartAreas.Add(ChartArea4)
    Me.ChartDYNEQ.Location = New System.Drawing.Point(65, 480)
    Me.ChartDYNEQ.Name = "ChartDYNEQ"
    Series5.ChartArea = "ChartArea1"
    Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
    Series5.Name = "Series1"
    Me.ChartDYNEQ.Series.Add(Series5)
    Me.ChartDYNEQ.Size = New System.Drawing.Size(353, 144)
    Me.ChartDYNEQ.TabIndex = 700
    Me.ChartDYNEQ.TabStop = False
    Me.ChartDYNEQ.Text = "Chart1"
    '
    'Panel1
    '
    Me.Panel1.AutoScroll = True
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.Add(Me.Label49)
    Me.Panel1.Controls.Add(Me.Label50)
    Me.Panel1.Controls.Add(Me.Label55)
    Me.Panel1.Controls.Add(Me.Label56)
    Me.Panel1.Controls.Add(Me.Label54)
    Me.Panel1.Controls.Add(Me.Panel2)
    Me.Panel1.Controls.Add(Me.Label62)
    Me.Panel1.Controls.Add(Me.RB_DYNEQ_定数より_γ実数f対数)
    Me.Panel1.Controls.Add(Me.NUD_DYNEQ_γ低減べきb)
    Me.Panel1.Controls.Add(Me.Label28)
    Me.Panel1.Controls.Add(Me.Label79)
    Me.Panel1.Controls.Add(Me.Label35)
    Me.Panel1.Controls.Add(Me.Label48)
    Me.Panel1.Controls.Add(Me.RB_DYNEQ_定数より_γ実数f実数)
    Me.Panel1.Controls.Add(Me.Label29)
    Me.Panel1.Controls.Add(Me.Label34)
    Me.Panel1.Controls.Add(Me.Label51)
    Me.Panel1.Controls.Add(Me.Label47)
    Me.Panel1.Controls.Add(Me.Label53)
    Me.Panel1.Controls.Add(Me.Label38)
    Me.Panel1.Controls.Add(Me.Label52)
    Me.Panel1.Controls.Add(Me.Label32)
    Me.Panel1.Location = New System.Drawing.Point(19, 122)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(443, 352)
    Me.Panel1.TabIndex = 460
    '
    'Label49
    '
    Me.Label49.AutoSize = True
    Me.Label49.BackColor = System.Drawing.Color.Transparent
    Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label49.Location = New System.Drawing.Point(169, 52)
    Me.Label49.Name = "Label49"
    Me.Label49.Size = New System.Drawing.Size(35, 12)
    Me.Label49.TabIndex = 0
    Me.Label49.Text = "γmax"
    '
    'Label50
    '
    Me.Label50.AutoSize = True
    Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label50.Location = New System.Drawing.Point(169, 35)
    Me.Label50.Name = "Label50"
    Me.Label50.Size = New System.Drawing.Size(29, 12)
    Me.Label50.TabIndex = 0
    Me.Label50.Text = "γeo"
    '
    'Label55
    '
    Me.Label55.AutoSize = True
    Me.Label55.BackColor = System.Drawing.Color.Transparent
    Me.Label55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label55.Location = New System.Drawing.Point(235, 51)
    Me.Label55.Name = "Label55"
    Me.Label55.Size = New System.Drawing.Size(83, 12)
    Me.Label55.TabIndex = 0
    Me.Label55.Text = "logfe - logfp"
    '
    'Label56
    '
    Me.Label56.AutoSize = True
    Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label56.Location = New System.Drawing.Point(235, 34)
    Me.Label56.Name = "Label56"
    Me.Label56.Size = New System.Drawing.Size(83, 12)
    Me.Label56.TabIndex = 0
    Me.Label56.Text = "logf  - logfp"
    '
    'Label54
    '
    Me.Label54.AutoSize = True
    Me.Label54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label54.Location = New System.Drawing.Point(142, 316)
    Me.Label54.Name = "Label54"
    Me.Label54.Size = New System.Drawing.Size(47, 12)
    Me.Label54.TabIndex = 0
    Me.Label54.Text = "fe - fp"
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.RB_DYNEQ_γeo_0)
    Me.Panel2.Controls.Add(Me.NUD_DYNEQ_γeo_対γmax倍率)
    Me.Panel2.Controls.Add(Me.Label31)
    Me.Panel2.Controls.Add(Me.NUD_DYNEQ_γeo)
    Me.Panel2.Controls.Add(Me.Label78)
    Me.Panel2.Controls.Add(Me.RB_DYNEQ_γeo_γmax倍数)
    Me.Panel2.Controls.Add(Me.RB_DYNEQ_γeo_直接指定)
    Me.Panel2.Location = New System.Drawing.Point(67, 110)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(357, 72)
    Me.Panel2.TabIndex = 530
    '
    'RB_DYNEQ_γeo_0
    '
    Me.RB_DYNEQ_γeo_0.AutoSize = True
    Me.RB_DYNEQ_γeo_0.Checked = True
    Me.RB_DYNEQ_γeo_0.Location = New System.Drawing.Point(3, 3)
    Me.RB_DYNEQ_γeo_0.Name = "RB_DYNEQ_γeo_0"
    Me.RB_DYNEQ_γeo_0.Size = New System.Drawing.Size(185, 16)
    Me.RB_DYNEQ_γeo_0.TabIndex = 540
    Me.RB_DYNEQ_γeo_0.TabStop = True
    Me.RB_DYNEQ_γeo_0.Text = "移行後はひずみ0とする（γeo =0）"
    Me.RB_DYNEQ_γeo_0.UseVisualStyleBackColor = True
    '
    'NUD_DYNEQ_γeo_対γmax倍率
    '
    Me.NUD_DYNEQ_γeo_対γmax倍率.DecimalPlaces = 3
    Me.NUD_DYNEQ_γeo_対γmax倍率.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
    Me.NUD_DYNEQ_γeo_対γmax倍率.Location = New System.Drawing.Point(243, 46)
    Me.NUD_DYNEQ_γeo_対γmax倍率.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NUD_DYNEQ_γeo_対γmax倍率.Name = "NUD_DYNEQ_γeo_対γmax倍率"
    Me.NUD_DYNEQ_γeo_対γmax倍率.Size = New System.Drawing.Size(59, 19)
    Me.NUD_DYNEQ_γeo_対γmax倍率.TabIndex = 590
    Me.NUD_DYNEQ_γeo_対γmax倍率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label31
    '
    Me.Label31.AutoSize = True
    Me.Label31.Location = New System.Drawing.Point(220, 26)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(123, 12)
    Me.Label31.TabIndex = 570
    Me.Label31.Text = "(推奨値 0.0001～0.001)"
    '
    'NUD_DYNEQ_γeo
    '
    Me.NUD_DYNEQ_γeo.DecimalPlaces = 4
    Me.NUD_DYNEQ_γeo.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
    Me.NUD_DYNEQ_γeo.Location = New System.Drawing.Point(155, 23)
    Me.NUD_DYNEQ_γeo.Maximum = New Decimal(New Integer() {1, 0, 0, 131072})
    Me.NUD_DYNEQ_γeo.Name = "NUD_DYNEQ_γeo"
    Me.NUD_DYNEQ_γeo.Size = New System.Drawing.Size(59, 19)
    Me.NUD_DYNEQ_γeo.TabIndex = 560
    Me.NUD_DYNEQ_γeo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label78
    '
    Me.Label78.AutoSize = True
    Me.Label78.Location = New System.Drawing.Point(308, 48)
    Me.Label78.Name = "Label78"
    Me.Label78.Size = New System.Drawing.Size(37, 12)
    Me.Label78.TabIndex = 600
    Me.Label78.Text = "(0～1)"
    '
    'RB_DYNEQ_γeo_γmax倍数
    '
    Me.RB_DYNEQ_γeo_γmax倍数.AutoSize = True
    Me.RB_DYNEQ_γeo_γmax倍数.Location = New System.Drawing.Point(3, 46)
    Me.RB_DYNEQ_γeo_γmax倍数.Name = "RB_DYNEQ_γeo_γmax倍数"
    Me.RB_DYNEQ_γeo_γmax倍数.Size = New System.Drawing.Size(240, 16)
    Me.RB_DYNEQ_γeo_γmax倍数.TabIndex = 580
    Me.RB_DYNEQ_γeo_γmax倍数.TabStop = True
    Me.RB_DYNEQ_γeo_γmax倍数.Text = "最大ひずみγmaxの倍率で指定する  倍率 ="
    Me.RB_DYNEQ_γeo_γmax倍数.UseVisualStyleBackColor = True
    '
    'RB_DYNEQ_γeo_直接指定
    '
    Me.RB_DYNEQ_γeo_直接指定.AutoSize = True
    Me.RB_DYNEQ_γeo_直接指定.Location = New System.Drawing.Point(3, 24)
    Me.RB_DYNEQ_γeo_直接指定.Name = "RB_DYNEQ_γeo_直接指定"
    Me.RB_DYNEQ_γeo_直接指定.Size = New System.Drawing.Size(153, 16)
    Me.RB_DYNEQ_γeo_直接指定.TabIndex = 550
    Me.RB_DYNEQ_γeo_直接指定.TabStop = True
    Me.RB_DYNEQ_γeo_直接指定.Text = "直接値を指定する  γeo ="
    Me.RB_DYNEQ_γeo_直接指定.UseVisualStyleBackColor = True
    '
    'Label62
    '
    Me.Label62.AutoSize = True
    Me.Label62.Location = New System.Drawing.Point(215, 189)
    Me.Label62.Name = "Label62"
    Me.Label62.Size = New System.Drawing.Size(85, 12)
    Me.Label62.TabIndex = 640
    Me.Label62.Text = "(推奨値 0～0.5)"
    '
    'RB_DYNEQ_定数より_γ実数f対数
    '
    Me.RB_DYNEQ_定数より_γ実数f対数.AutoSize = True
    Me.RB_DYNEQ_定数より_γ実数f対数.Checked = True
    Me.RB_DYNEQ_定数より_γ実数f対数.Location = New System.Drawing.Point(7, 4)
    Me.RB_DYNEQ_定数より_γ実数f対数.Name = "RB_DYNEQ_定数より_γ実数f対数"
    Me.RB_DYNEQ_定数より_γ実数f対数.Size = New System.Drawing.Size(308, 16)
    Me.RB_DYNEQ_定数より_γ実数f対数.TabIndex = 470
    Me.RB_DYNEQ_定数より_γ実数f対数.TabStop = True
    Me.RB_DYNEQ_定数より_γ実数f対数.Text = "定数により高周波域を低減（γ実軸-f対数軸）   <<標準>>"
    Me.RB_DYNEQ_定数より_γ実数f対数.UseVisualStyleBackColor = True
    '
    'NUD_DYNEQ_γ低減べきb
    '
    Me.NUD_DYNEQ_γ低減べきb.DecimalPlaces = 3
    Me.NUD_DYNEQ_γ低減べきb.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
    Me.NUD_DYNEQ_γ低減べきb.Location = New System.Drawing.Point(153, 185)
    Me.NUD_DYNEQ_γ低減べきb.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
    Me.NUD_DYNEQ_γ低減べきb.Name = "NUD_DYNEQ_γ低減べきb"
    Me.NUD_DYNEQ_γ低減べきb.Size = New System.Drawing.Size(56, 19)
    Me.NUD_DYNEQ_γ低減べきb.TabIndex = 630
    Me.NUD_DYNEQ_γ低減べきb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label28
    '
    Me.Label28.AutoSize = True
    Me.Label28.Location = New System.Drawing.Point(28, 95)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(29, 12)
    Me.Label28.TabIndex = 510
    Me.Label28.Text = "γeo"
    '
    'Label79
    '
    Me.Label79.Location = New System.Drawing.Point(68, 207)
    Me.Label79.Name = "Label79"
    Me.Label79.Size = New System.Drawing.Size(356, 38)
    Me.Label79.TabIndex = 650
    Me.Label79.Text = "弾性域移行後を制御するべき。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bを大きく与えると周波数増加による有効ひずみの減少量が大きくなる。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0とすればγeo" &
    "がそのまま使用されることになる。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    '
    'Label35
    '
    Me.Label35.AutoSize = True
    Me.Label35.Location = New System.Drawing.Point(57, 95)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(158, 12)
    Me.Label35.TabIndex = 520
    Me.Label35.Text = "： 弾性域移行時有効ひずみ ( )"
    '
    'Label48
    '
    Me.Label48.AutoSize = True
    Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label48.Location = New System.Drawing.Point(23, 66)
    Me.Label48.Name = "Label48"
    Me.Label48.Size = New System.Drawing.Size(401, 12)
    Me.Label48.TabIndex = 500
    Me.Label48.Text = "γe = γeo・e^{-b・(f - fe)}                         【fe＜f    】"
    '
    'RB_DYNEQ_定数より_γ実数f実数
    '
    Me.RB_DYNEQ_定数より_γ実数f実数.AutoSize = True
    Me.RB_DYNEQ_定数より_γ実数f実数.Location = New System.Drawing.Point(7, 268)
    Me.RB_DYNEQ_定数より_γ実数f実数.Name = "RB_DYNEQ_定数より_γ実数f実数"
    Me.RB_DYNEQ_定数より_γ実数f実数.Size = New System.Drawing.Size(236, 16)
    Me.RB_DYNEQ_定数より_γ実数f実数.TabIndex = 660
    Me.RB_DYNEQ_定数より_γ実数f実数.TabStop = True
    Me.RB_DYNEQ_定数より_γ実数f実数.Text = "定数により高周波域を低減（γ実軸-f実軸）"
    Me.RB_DYNEQ_定数より_γ実数f実数.UseVisualStyleBackColor = True
    '
    'Label29
    '
    Me.Label29.AutoSize = True
    Me.Label29.Location = New System.Drawing.Point(59, 189)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(88, 12)
    Me.Label29.TabIndex = 620
    Me.Label29.Text = "： 式中のべき b ="
    '
    'Label34
    '
    Me.Label34.AutoSize = True
    Me.Label34.Location = New System.Drawing.Point(44, 189)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(11, 12)
    Me.Label34.TabIndex = 610
    Me.Label34.Text = "b"
    '
    'Label51
    '
    Me.Label51.AutoSize = True
    Me.Label51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label51.Location = New System.Drawing.Point(145, 298)
    Me.Label51.Name = "Label51"
    Me.Label51.Size = New System.Drawing.Size(41, 12)
    Me.Label51.TabIndex = 0
    Me.Label51.Text = "f - fp"
    '
    'Label47
    '
    Me.Label47.AutoSize = True
    Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label47.Location = New System.Drawing.Point(23, 44)
    Me.Label47.Name = "Label47"
    Me.Label47.Size = New System.Drawing.Size(401, 12)
    Me.Label47.TabIndex = 490
    Me.Label47.Text = "γe = γmax・{1 - (1 - ――――)・(―――――――)^a}【fp≦f≦fe】"
    '
    'Label53
    '
    Me.Label53.AutoSize = True
    Me.Label53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label53.Location = New System.Drawing.Point(24, 308)
    Me.Label53.Name = "Label53"
    Me.Label53.Size = New System.Drawing.Size(305, 12)
    Me.Label53.TabIndex = 680
    Me.Label53.Text = "γe = γmax・{1 - (――――)^a}      【fp≦f≦fe】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    '
    'Label38
    '
    Me.Label38.AutoSize = True
    Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label38.Location = New System.Drawing.Point(23, 23)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(401, 12)
    Me.Label38.TabIndex = 480
    Me.Label38.Text = "γe = γmax                                          【    f＜fp】"
    '
    'Label52
    '
    Me.Label52.AutoSize = True
    Me.Label52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label52.Location = New System.Drawing.Point(24, 328)
    Me.Label52.Name = "Label52"
    Me.Label52.Size = New System.Drawing.Size(305, 12)
    Me.Label52.TabIndex = 690
    Me.Label52.Text = "γe = 0                              【fe＜f    】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    '
    'Label32
    '
    Me.Label32.AutoSize = True
    Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label32.Location = New System.Drawing.Point(23, 288)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(305, 12)
    Me.Label32.TabIndex = 670
    Me.Label32.Text = "γe = γmax                          【    f＜fp】"
    '
    'NUD_DYNEQ_べき
    '
    Me.NUD_DYNEQ_べき.DecimalPlaces = 3
    Me.NUD_DYNEQ_べき.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
    Me.NUD_DYNEQ_べき.Location = New System.Drawing.Point(137, 93)
    Me.NUD_DYNEQ_べき.Name = "NUD_DYNEQ_べき"
    Me.NUD_DYNEQ_べき.Size = New System.Drawing.Size(56, 19)
    Me.NUD_DYNEQ_べき.TabIndex = 440
    Me.NUD_DYNEQ_べき.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.NUD_DYNEQ_べき.Value = New Decimal(New Integer() {2, 0, 0, 0})
    '
    'NUD_DYNEQ_fe
    '
    Me.NUD_DYNEQ_fe.DecimalPlaces = 3
    Me.NUD_DYNEQ_fe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
    Me.NUD_DYNEQ_fe.Location = New System.Drawing.Point(279, 74)
    Me.NUD_DYNEQ_fe.Name = "NUD_DYNEQ_fe"
    Me.NUD_DYNEQ_fe.Size = New System.Drawing.Size(64, 19)
    Me.NUD_DYNEQ_fe.TabIndex = 390
    Me.NUD_DYNEQ_fe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.NUD_DYNEQ_fe.Value = New Decimal(New Integer() {6, 0, 0, 0})
    '
    'Label42
    '
    Me.Label42.AutoSize = True
    Me.Label42.Location = New System.Drawing.Point(10, 20)
    Me.Label42.Name = "Label42"
    Me.Label42.Size = New System.Drawing.Size(136, 12)
    Me.Label42.TabIndex = 320
    Me.Label42.Text = "有効ひずみγeの算定方法"
    '
    'Label37
    '
    Me.Label37.AutoSize = True
    Me.Label37.Location = New System.Drawing.Point(43, 58)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(131, 12)
    Me.Label37.TabIndex = 360
    Me.Label37.Text = "： γmax時の周波数 (Hz)"
    '
    'Label33
    '
    Me.Label33.AutoSize = True
    Me.Label33.Location = New System.Drawing.Point(27, 58)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(15, 12)
    Me.Label33.TabIndex = 350
    Me.Label33.Text = "fp"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Location = New System.Drawing.Point(43, 96)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(88, 12)
    Me.Label17.TabIndex = 430
    Me.Label17.Text = "： 式中のべき a ="
    '
    'Label36
    '
    Me.Label36.AutoSize = True
    Me.Label36.Location = New System.Drawing.Point(43, 77)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New System.Drawing.Size(234, 12)
    Me.Label36.TabIndex = 380
    Me.Label36.Text = "： 高周波数弾性域移行時の周波数 (Hz)  fe ="
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(27, 96)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(11, 12)
    Me.Label5.TabIndex = 420
    Me.Label5.Text = "a"
    '
    'Label41
    '
    Me.Label41.AutoSize = True
    Me.Label41.Location = New System.Drawing.Point(198, 96)
    Me.Label41.Name = "Label41"
    Me.Label41.Size = New System.Drawing.Size(59, 12)
    Me.Label41.TabIndex = 450
    Me.Label41.Text = "(初期値 2)"
    '
    'Label30
    '
    Me.Label30.AutoSize = True
    Me.Label30.Location = New System.Drawing.Point(369, 78)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(72, 12)
    Me.Label30.TabIndex = 410
    Me.Label30.Text = "(初期値 6Hz)"
    '
    '詳細設定02有効ひずみ算定設定
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(535, 730)
    Me.Controls.Add(Me.SplitContainer1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "詳細設定02有効ひずみ算定設定"
    Me.Text = "詳細設定（有効ひずみ算定設定）"
    Me.GroupBox7.ResumeLayout(False)
    Me.GroupBox7.PerformLayout()
    CType(Me.ChartFDEL_γe, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUD_FDEL_バンド幅, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUD_FDEL_α, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChartFDEL_F, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer1.ResumeLayout(False)
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage7.ResumeLayout(False)
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    CType(Me.ChartSHAKE, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUD_SHAKE_α, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPage4.ResumeLayout(False)
    Me.TabPage5.ResumeLayout(False)
    Me.GroupBox6.ResumeLayout(False)
    Me.GroupBox6.PerformLayout()
    CType(Me.ChartDYNEQ, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    CType(Me.NUD_DYNEQ_γeo_対γmax倍率, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUD_DYNEQ_γeo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUD_DYNEQ_γ低減べきb, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUD_DYNEQ_べき, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUD_DYNEQ_fe, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents 更新ボタン As Button
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Label20 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RB_DYNEQ_定数より_γ実数f実数 As RadioButton
    Friend WithEvents RB_DYNEQ_定数より_γ実数f対数 As RadioButton
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents NUD_DYNEQ_γ低減べきb As NumericUpDown
    Friend WithEvents NUD_DYNEQ_べき As NumericUpDown
    Friend WithEvents NUD_DYNEQ_γeo As NumericUpDown
    Friend WithEvents NUD_DYNEQ_fe As NumericUpDown
    Friend WithEvents Label62 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RB_DYNEQ_γeo_γmax倍数 As RadioButton
    Friend WithEvents RB_DYNEQ_γeo_直接指定 As RadioButton
    Friend WithEvents RB_DYNEQ_γeo_0 As RadioButton
    Friend WithEvents NUD_DYNEQ_γeo_対γmax倍率 As NumericUpDown
    Friend WithEvents Label78 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label79 As Label
    Friend WithEvents ChartDYNEQ As DataVisualization.Charting.Chart
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents ChartFDEL_F As DataVisualization.Charting.Chart
    Friend WithEvents NUD_FDEL_バンド幅 As NumericUpDown
    Friend WithEvents NUD_FDEL_α As NumericUpDown
    Friend WithEvents ChartFDEL_γe As DataVisualization.Charting.Chart
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ChartSHAKE As DataVisualization.Charting.Chart
    Friend WithEvents NUD_SHAKE_α As NumericUpDown
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label89 As Label
End Class
