<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 解析考慮周波数範囲の設定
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
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(解析考慮周波数範囲の設定))
        Me.Chart時刻歴a = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chartフーリエa = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label単位2 = New System.Windows.Forms.Label()
        Me.Label単位1 = New System.Windows.Forms.Label()
        Me.Label終了 = New System.Windows.Forms.Label()
        Me.Label開始 = New System.Windows.Forms.Label()
        Me.Label加速度MAX調整前 = New System.Windows.Forms.Label()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.BT時刻歴計算 = New System.Windows.Forms.Button()
        Me.Label加速度MAX調整後 = New System.Windows.Forms.Label()
        Me.Label遷移幅 = New System.Windows.Forms.Label()
        Me.Label単位3 = New System.Windows.Forms.Label()
        Me.Label単位4 = New System.Windows.Forms.Label()
        Me.Label周波数 = New System.Windows.Forms.Label()
        Me.GroupBox解析考慮範囲 = New System.Windows.Forms.GroupBox()
        Me.NUD終了遷移幅 = New System.Windows.Forms.NumericUpDown()
        Me.NUD終了 = New System.Windows.Forms.NumericUpDown()
        Me.NUD開始遷移幅 = New System.Windows.Forms.NumericUpDown()
        Me.NUD開始 = New System.Windows.Forms.NumericUpDown()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.RangeSlider1 = New EVRATIX.RangeSlider()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TrackBarスムージング = New EVRATIX.MyTrackBar()
        Me.NUDスムージング = New System.Windows.Forms.NumericUpDown()
        Me.Labelスムージング = New System.Windows.Forms.Label()
        Me.Label単位5 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI2_数値データ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI2_グラフの設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI2_Y軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI2_X軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.周波数f表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.周期T表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Y軸対数目盛ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X軸対数目盛ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI1_数値データ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI1_グラフの設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI1_Y軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI1_X軸範囲自動 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.Chart時刻歴a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chartフーリエa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox解析考慮範囲.SuspendLayout()
        CType(Me.NUD終了遷移幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD終了, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD開始遷移幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD開始, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.NUDスムージング, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart時刻歴a
        '
        Me.Chart時刻歴a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea6.Name = "ChartArea1"
        ChartArea6.Position.Auto = False
        ChartArea6.Position.Height = 80.0!
        ChartArea6.Position.Width = 95.0!
        ChartArea6.Position.X = 5.0!
        ChartArea6.Position.Y = 10.0!
        Me.Chart時刻歴a.ChartAreas.Add(ChartArea6)
        Legend6.Name = "Legend1"
        Me.Chart時刻歴a.Legends.Add(Legend6)
        Me.Chart時刻歴a.Location = New System.Drawing.Point(12, 29)
        Me.Chart時刻歴a.Name = "Chart時刻歴a"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Series6.Points.Add(DataPoint4)
        Me.Chart時刻歴a.Series.Add(Series6)
        Me.Chart時刻歴a.Size = New System.Drawing.Size(600, 230)
        Me.Chart時刻歴a.TabIndex = 230
        Me.Chart時刻歴a.TabStop = False
        Me.Chart時刻歴a.Text = "Chart2"
        Title2.Name = "フーリエ逆変換"
        Me.Chart時刻歴a.Titles.Add(Title2)
        '
        'Chartフーリエa
        '
        Me.Chartフーリエa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea5.Name = "ChartArea1"
        ChartArea5.Position.Auto = False
        ChartArea5.Position.Height = 80.0!
        ChartArea5.Position.Width = 95.0!
        ChartArea5.Position.X = 5.0!
        ChartArea5.Position.Y = 10.0!
        Me.Chartフーリエa.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.Chartフーリエa.Legends.Add(Legend5)
        Me.Chartフーリエa.Location = New System.Drawing.Point(12, 12)
        Me.Chartフーリエa.Name = "Chartフーリエa"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Legend = "Legend1"
        Series7.Name = "調整前"
        DataPoint5.IsEmpty = True
        Series7.Points.Add(DataPoint5)
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Legend = "Legend1"
        Series8.Name = "調整後"
        DataPoint6.IsEmpty = True
        Series8.Points.Add(DataPoint6)
        Me.Chartフーリエa.Series.Add(Series7)
        Me.Chartフーリエa.Series.Add(Series8)
        Me.Chartフーリエa.Size = New System.Drawing.Size(600, 230)
        Me.Chartフーリエa.TabIndex = 20
        Me.Chartフーリエa.TabStop = False
        Me.Chartフーリエa.Text = "Chart2"
        Title1.Name = "フーリエ変換"
        Me.Chartフーリエa.Titles.Add(Title1)
        '
        'Label単位2
        '
        Me.Label単位2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label単位2.AutoSize = True
        Me.Label単位2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label単位2.Location = New System.Drawing.Point(178, 44)
        Me.Label単位2.Name = "Label単位2"
        Me.Label単位2.Size = New System.Drawing.Size(17, 11)
        Me.Label単位2.TabIndex = 140
        Me.Label単位2.Text = "Hz"
        '
        'Label単位1
        '
        Me.Label単位1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label単位1.AutoSize = True
        Me.Label単位1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label単位1.Location = New System.Drawing.Point(102, 44)
        Me.Label単位1.Name = "Label単位1"
        Me.Label単位1.Size = New System.Drawing.Size(17, 11)
        Me.Label単位1.TabIndex = 120
        Me.Label単位1.Text = "Hz"
        '
        'Label終了
        '
        Me.Label終了.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label終了.AutoSize = True
        Me.Label終了.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label終了.Location = New System.Drawing.Point(140, 22)
        Me.Label終了.Name = "Label終了"
        Me.Label終了.Size = New System.Drawing.Size(27, 11)
        Me.Label終了.TabIndex = 90
        Me.Label終了.Text = "終了"
        '
        'Label開始
        '
        Me.Label開始.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label開始.AutoSize = True
        Me.Label開始.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label開始.Location = New System.Drawing.Point(65, 22)
        Me.Label開始.Name = "Label開始"
        Me.Label開始.Size = New System.Drawing.Size(27, 11)
        Me.Label開始.TabIndex = 80
        Me.Label開始.Text = "開始"
        '
        'Label加速度MAX調整前
        '
        Me.Label加速度MAX調整前.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label加速度MAX調整前.AutoSize = True
        Me.Label加速度MAX調整前.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label加速度MAX調整前.ForeColor = System.Drawing.Color.Blue
        Me.Label加速度MAX調整前.Location = New System.Drawing.Point(64, 15)
        Me.Label加速度MAX調整前.Name = "Label加速度MAX調整前"
        Me.Label加速度MAX調整前.Size = New System.Drawing.Size(125, 11)
        Me.Label加速度MAX調整前.TabIndex = 210
        Me.Label加速度MAX調整前.Text = "加速度MAX(調整前): -"
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(663, 233)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(76, 36)
        Me.戻るボタン.TabIndex = 240
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Location = New System.Drawing.Point(745, 233)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(76, 36)
        Me.更新ボタン.TabIndex = 250
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        'BT時刻歴計算
        '
        Me.BT時刻歴計算.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT時刻歴計算.Location = New System.Drawing.Point(674, 185)
        Me.BT時刻歴計算.Name = "BT時刻歴計算"
        Me.BT時刻歴計算.Size = New System.Drawing.Size(101, 57)
        Me.BT時刻歴計算.TabIndex = 200
        Me.BT時刻歴計算.Text = "適用"
        Me.BT時刻歴計算.UseVisualStyleBackColor = True
        '
        'Label加速度MAX調整後
        '
        Me.Label加速度MAX調整後.AutoSize = True
        Me.Label加速度MAX調整後.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label加速度MAX調整後.ForeColor = System.Drawing.Color.Red
        Me.Label加速度MAX調整後.Location = New System.Drawing.Point(329, 15)
        Me.Label加速度MAX調整後.Name = "Label加速度MAX調整後"
        Me.Label加速度MAX調整後.Size = New System.Drawing.Size(125, 11)
        Me.Label加速度MAX調整後.TabIndex = 220
        Me.Label加速度MAX調整後.Text = "加速度MAX(調整後): -"
        '
        'Label遷移幅
        '
        Me.Label遷移幅.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label遷移幅.AutoSize = True
        Me.Label遷移幅.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label遷移幅.Location = New System.Drawing.Point(9, 65)
        Me.Label遷移幅.Name = "Label遷移幅"
        Me.Label遷移幅.Size = New System.Drawing.Size(38, 11)
        Me.Label遷移幅.TabIndex = 150
        Me.Label遷移幅.Text = "遷移幅"
        '
        'Label単位3
        '
        Me.Label単位3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label単位3.AutoSize = True
        Me.Label単位3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label単位3.Location = New System.Drawing.Point(102, 69)
        Me.Label単位3.Name = "Label単位3"
        Me.Label単位3.Size = New System.Drawing.Size(17, 11)
        Me.Label単位3.TabIndex = 170
        Me.Label単位3.Text = "Hz"
        '
        'Label単位4
        '
        Me.Label単位4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label単位4.AutoSize = True
        Me.Label単位4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label単位4.Location = New System.Drawing.Point(178, 69)
        Me.Label単位4.Name = "Label単位4"
        Me.Label単位4.Size = New System.Drawing.Size(17, 11)
        Me.Label単位4.TabIndex = 190
        Me.Label単位4.Text = "Hz"
        '
        'Label周波数
        '
        Me.Label周波数.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label周波数.AutoSize = True
        Me.Label周波数.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label周波数.Location = New System.Drawing.Point(9, 40)
        Me.Label周波数.Name = "Label周波数"
        Me.Label周波数.Size = New System.Drawing.Size(38, 11)
        Me.Label周波数.TabIndex = 100
        Me.Label周波数.Text = "周波数"
        '
        'GroupBox解析考慮範囲
        '
        Me.GroupBox解析考慮範囲.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.NUD終了遷移幅)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label周波数)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.NUD終了)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.NUD開始遷移幅)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label遷移幅)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label開始)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.NUD開始)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label終了)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label単位1)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label単位2)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label単位3)
        Me.GroupBox解析考慮範囲.Controls.Add(Me.Label単位4)
        Me.GroupBox解析考慮範囲.Location = New System.Drawing.Point(621, 16)
        Me.GroupBox解析考慮範囲.Name = "GroupBox解析考慮範囲"
        Me.GroupBox解析考慮範囲.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox解析考慮範囲.TabIndex = 70
        Me.GroupBox解析考慮範囲.TabStop = False
        Me.GroupBox解析考慮範囲.Text = "解析考慮範囲"
        '
        'NUD終了遷移幅
        '
        Me.NUD終了遷移幅.DecimalPlaces = 2
        Me.NUD終了遷移幅.Location = New System.Drawing.Point(128, 62)
        Me.NUD終了遷移幅.Name = "NUD終了遷移幅"
        Me.NUD終了遷移幅.Size = New System.Drawing.Size(48, 19)
        Me.NUD終了遷移幅.TabIndex = 180
        Me.NUD終了遷移幅.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD終了
        '
        Me.NUD終了.DecimalPlaces = 2
        Me.NUD終了.Location = New System.Drawing.Point(128, 37)
        Me.NUD終了.Name = "NUD終了"
        Me.NUD終了.Size = New System.Drawing.Size(48, 19)
        Me.NUD終了.TabIndex = 130
        Me.NUD終了.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD終了.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NUD開始遷移幅
        '
        Me.NUD開始遷移幅.DecimalPlaces = 2
        Me.NUD開始遷移幅.Location = New System.Drawing.Point(53, 62)
        Me.NUD開始遷移幅.Name = "NUD開始遷移幅"
        Me.NUD開始遷移幅.Size = New System.Drawing.Size(48, 19)
        Me.NUD開始遷移幅.TabIndex = 160
        Me.NUD開始遷移幅.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD開始
        '
        Me.NUD開始.DecimalPlaces = 2
        Me.NUD開始.Location = New System.Drawing.Point(53, 37)
        Me.NUD開始.Name = "NUD開始"
        Me.NUD開始.Size = New System.Drawing.Size(48, 19)
        Me.NUD開始.TabIndex = 110
        Me.NUD開始.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT時刻歴計算)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RangeSlider1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Chartフーリエa)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox解析考慮範囲)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TrackBarスムージング)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NUDスムージング)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Labelスムージング)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label単位5)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.戻るボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.更新ボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart時刻歴a)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label加速度MAX調整前)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label加速度MAX調整後)
        Me.SplitContainer1.Size = New System.Drawing.Size(837, 569)
        Me.SplitContainer1.SplitterDistance = 280
        Me.SplitContainer1.TabIndex = 201
        Me.SplitContainer1.TabStop = False
        '
        'RangeSlider1
        '
        Me.RangeSlider1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RangeSlider1.BackColor = System.Drawing.Color.White
        Me.RangeSlider1.EndValue = 100.0!
        Me.RangeSlider1.Location = New System.Drawing.Point(226, 25)
        Me.RangeSlider1.Maximum = 10000.0!
        Me.RangeSlider1.Minimum = 0.0!
        Me.RangeSlider1.MinimumSize = New System.Drawing.Size(50, 24)
        Me.RangeSlider1.Name = "RangeSlider1"
        Me.RangeSlider1.Size = New System.Drawing.Size(207, 24)
        Me.RangeSlider1.StartValue = 0.0!
        Me.RangeSlider1.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(291, 257)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(390, 12)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "※スムージングはスペクトルの視覚的効果のみで地震波への反映は行われません。"
        '
        'TrackBarスムージング
        '
        Me.TrackBarスムージング.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrackBarスムージング.Increment = 1.0R
        Me.TrackBarスムージング.Location = New System.Drawing.Point(95, 253)
        Me.TrackBarスムージング.Maximum = 100.0R
        Me.TrackBarスムージング.Minimum = 0.0R
        Me.TrackBarスムージング.Name = "TrackBarスムージング"
        Me.TrackBarスムージング.Size = New System.Drawing.Size(115, 19)
        Me.TrackBarスムージング.TabIndex = 40
        Me.TrackBarスムージング.Value = 0.0R
        '
        'NUDスムージング
        '
        Me.NUDスムージング.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NUDスムージング.DecimalPlaces = 2
        Me.NUDスムージング.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDスムージング.Location = New System.Drawing.Point(210, 253)
        Me.NUDスムージング.Name = "NUDスムージング"
        Me.NUDスムージング.Size = New System.Drawing.Size(54, 19)
        Me.NUDスムージング.TabIndex = 50
        Me.NUDスムージング.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Labelスムージング
        '
        Me.Labelスムージング.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelスムージング.AutoSize = True
        Me.Labelスムージング.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Labelスムージング.Location = New System.Drawing.Point(42, 257)
        Me.Labelスムージング.Name = "Labelスムージング"
        Me.Labelスムージング.Size = New System.Drawing.Size(56, 11)
        Me.Labelスムージング.TabIndex = 30
        Me.Labelスムージング.Text = "スムージング"
        '
        'Label単位5
        '
        Me.Label単位5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label単位5.AutoSize = True
        Me.Label単位5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label単位5.Location = New System.Drawing.Point(267, 257)
        Me.Label単位5.Name = "Label単位5"
        Me.Label単位5.Size = New System.Drawing.Size(17, 11)
        Me.Label単位5.TabIndex = 29
        Me.Label単位5.Text = "Hz"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI2_数値データ, Me.TSMI2_グラフの設定, Me.ToolStripSeparator2, Me.TSMI2_Y軸範囲自動, Me.TSMI2_X軸範囲自動, Me.ToolStripSeparator3, Me.周波数f表示ToolStripMenuItem, Me.周期T表示ToolStripMenuItem, Me.ToolStripSeparator4, Me.Y軸対数目盛ToolStripMenuItem, Me.X軸対数目盛ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(142, 198)
        '
        'TSMI2_数値データ
        '
        Me.TSMI2_数値データ.Name = "TSMI2_数値データ"
        Me.TSMI2_数値データ.Size = New System.Drawing.Size(141, 22)
        Me.TSMI2_数値データ.Text = "数値データ"
        '
        'TSMI2_グラフの設定
        '
        Me.TSMI2_グラフの設定.Name = "TSMI2_グラフの設定"
        Me.TSMI2_グラフの設定.Size = New System.Drawing.Size(141, 22)
        Me.TSMI2_グラフの設定.Text = "グラフの設定"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(138, 6)
        '
        'TSMI2_Y軸範囲自動
        '
        Me.TSMI2_Y軸範囲自動.Name = "TSMI2_Y軸範囲自動"
        Me.TSMI2_Y軸範囲自動.Size = New System.Drawing.Size(141, 22)
        Me.TSMI2_Y軸範囲自動.Text = "Y軸範囲自動"
        '
        'TSMI2_X軸範囲自動
        '
        Me.TSMI2_X軸範囲自動.Name = "TSMI2_X軸範囲自動"
        Me.TSMI2_X軸範囲自動.Size = New System.Drawing.Size(141, 22)
        Me.TSMI2_X軸範囲自動.Text = "X軸範囲自動"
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
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI1_数値データ, Me.TSMI1_グラフの設定, Me.ToolStripSeparator1, Me.TSMI1_Y軸範囲自動, Me.TSMI1_X軸範囲自動})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(142, 98)
        '
        'TSMI1_数値データ
        '
        Me.TSMI1_数値データ.Name = "TSMI1_数値データ"
        Me.TSMI1_数値データ.Size = New System.Drawing.Size(141, 22)
        Me.TSMI1_数値データ.Text = "数値データ"
        '
        'TSMI1_グラフの設定
        '
        Me.TSMI1_グラフの設定.Name = "TSMI1_グラフの設定"
        Me.TSMI1_グラフの設定.Size = New System.Drawing.Size(141, 22)
        Me.TSMI1_グラフの設定.Text = "グラフの設定"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(138, 6)
        '
        'TSMI1_Y軸範囲自動
        '
        Me.TSMI1_Y軸範囲自動.Name = "TSMI1_Y軸範囲自動"
        Me.TSMI1_Y軸範囲自動.Size = New System.Drawing.Size(141, 22)
        Me.TSMI1_Y軸範囲自動.Text = "Y軸範囲自動"
        '
        'TSMI1_X軸範囲自動
        '
        Me.TSMI1_X軸範囲自動.Name = "TSMI1_X軸範囲自動"
        Me.TSMI1_X軸範囲自動.Size = New System.Drawing.Size(141, 22)
        Me.TSMI1_X軸範囲自動.Text = "X軸範囲自動"
        '
        '解析考慮周波数範囲の設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(837, 569)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 460)
        Me.Name = "解析考慮周波数範囲の設定"
        Me.Text = "解析考慮周波数範囲の設定"
        CType(Me.Chart時刻歴a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chartフーリエa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox解析考慮範囲.ResumeLayout(False)
        Me.GroupBox解析考慮範囲.PerformLayout()
        CType(Me.NUD終了遷移幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD終了, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD開始遷移幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD開始, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.NUDスムージング, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Chart時刻歴a As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chartフーリエa As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RangeSlider1 As EVRATIX.RangeSlider
    Friend WithEvents Label単位2 As Label
    Friend WithEvents Label単位1 As Label
    Friend WithEvents Label終了 As Label
    Friend WithEvents Label開始 As Label
    Friend WithEvents Label加速度MAX調整前 As Label
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents 更新ボタン As Button
    Friend WithEvents BT時刻歴計算 As Button
    Friend WithEvents Label加速度MAX調整後 As Label
    Friend WithEvents Label遷移幅 As Label
    Friend WithEvents Label単位3 As Label
    Friend WithEvents Label単位4 As Label
    Friend WithEvents Label周波数 As Label
    Friend WithEvents GroupBox解析考慮範囲 As GroupBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents TSMI2_数値データ As ToolStripMenuItem
    Friend WithEvents TSMI2_グラフの設定 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents TSMI2_Y軸範囲自動 As ToolStripMenuItem
    Friend WithEvents TSMI2_X軸範囲自動 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents 周波数f表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 周期T表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Y軸対数目盛ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents X軸対数目盛ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TSMI1_数値データ As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TSMI1_Y軸範囲自動 As ToolStripMenuItem
    Friend WithEvents TSMI1_X軸範囲自動 As ToolStripMenuItem
    Friend WithEvents TSMI1_グラフの設定 As ToolStripMenuItem
    Friend WithEvents Labelスムージング As Label
    Friend WithEvents Label単位5 As Label
    Friend WithEvents NUDスムージング As NumericUpDown
    Friend WithEvents TrackBarスムージング As MyTrackBar
    Friend WithEvents NUD終了遷移幅 As NumericUpDown
    Friend WithEvents NUD開始遷移幅 As NumericUpDown
    Friend WithEvents NUD終了 As NumericUpDown
    Friend WithEvents NUD開始 As NumericUpDown
    Friend WithEvents Label1 As Label
End Class
