<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 入力波データベース登録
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(入力波データベース登録))
        Me.Buttonインポート = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Chart入力波 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BT登録 = New System.Windows.Forms.Button()
        Me.TB入力波登録名 = New System.Windows.Forms.TextBox()
        Me.Label入力波登録名 = New System.Windows.Forms.Label()
        Me.Label入力波種類 = New System.Windows.Forms.Label()
        Me.Label周期単位 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.CB使用データ範囲 = New System.Windows.Forms.CheckBox()
        Me.RB周期 = New System.Windows.Forms.RadioButton()
        Me.RB周波数 = New System.Windows.Forms.RadioButton()
        Me.Label周波数単位 = New System.Windows.Forms.Label()
        Me.GroupBoxデータ間隔 = New System.Windows.Forms.GroupBox()
        Me.NUD周波数 = New EVRATIX.NumericUpDownNullable()
        Me.NUD周期 = New EVRATIX.NumericUpDownNullable()
        Me.GroupBox使用データ範囲 = New System.Windows.Forms.GroupBox()
        Me.NUD使用データ範囲End = New EVRATIX.NumericUpDownNullable()
        Me.Label使用データ範囲単位2 = New System.Windows.Forms.Label()
        Me.NUD使用データ範囲Start = New EVRATIX.NumericUpDownNullable()
        Me.Label使用データ範囲単位1 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DGV入力波 = New System.Windows.Forms.DataGridView()
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加速度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.BT入力波詳細 = New System.Windows.Forms.Button()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxInformation = New System.Windows.Forms.GroupBox()
        Me.Label加速度MAX = New System.Windows.Forms.Label()
        Me.Label加速度MIN = New System.Windows.Forms.Label()
        Me.Label継続時間 = New System.Windows.Forms.Label()
        Me.Labelデータ数 = New System.Windows.Forms.Label()
        Me.CB入力波種類 = New System.Windows.Forms.ComboBox()
        Me.Labelユーザーメモ = New System.Windows.Forms.Label()
        Me.TBユーザーメモ = New System.Windows.Forms.TextBox()
        Me.DGV登録入力波一覧 = New System.Windows.Forms.DataGridView()
        Me.ファイル名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.登録名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.波の種類 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.データ間隔 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.データ数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.最大加速度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ユーザーメモ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip登録入力波一覧 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.データ取得ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BindingSourceDT入力波 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DS1 = New EVRATIX.DS1()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.すべてコピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.行の挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行の削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTB説明 = New System.Windows.Forms.RichTextBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.Chart入力波, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxデータ間隔.SuspendLayout()
        CType(Me.NUD周波数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD周期, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox使用データ範囲.SuspendLayout()
        CType(Me.NUD使用データ範囲End, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD使用データ範囲Start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DGV入力波, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GroupBoxInformation.SuspendLayout()
        CType(Me.DGV登録入力波一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip登録入力波一覧.SuspendLayout()
        CType(Me.BindingSourceDT入力波, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Buttonインポート
        '
        Me.Buttonインポート.Location = New System.Drawing.Point(12, 12)
        Me.Buttonインポート.Name = "Buttonインポート"
        Me.Buttonインポート.Size = New System.Drawing.Size(98, 29)
        Me.Buttonインポート.TabIndex = 10
        Me.Buttonインポート.Text = "インポート"
        Me.Buttonインポート.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 782)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(903, 22)
        Me.StatusStrip1.TabIndex = 320
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Chart入力波
        '
        Me.Chart入力波.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.Chart入力波.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart入力波.Legends.Add(Legend1)
        Me.Chart入力波.Location = New System.Drawing.Point(5, 3)
        Me.Chart入力波.Name = "Chart入力波"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.Points.Add(DataPoint1)
        Me.Chart入力波.Series.Add(Series1)
        Me.Chart入力波.Size = New System.Drawing.Size(685, 137)
        Me.Chart入力波.TabIndex = 30
        Me.Chart入力波.TabStop = False
        Me.Chart入力波.Text = "Chart1"
        '
        'BT登録
        '
        Me.BT登録.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BT登録.Location = New System.Drawing.Point(328, 183)
        Me.BT登録.Name = "BT登録"
        Me.BT登録.Size = New System.Drawing.Size(267, 75)
        Me.BT登録.TabIndex = 270
        Me.BT登録.Text = "データベース登録"
        Me.BT登録.UseVisualStyleBackColor = True
        '
        'TB入力波登録名
        '
        Me.TB入力波登録名.Location = New System.Drawing.Point(118, 9)
        Me.TB入力波登録名.Name = "TB入力波登録名"
        Me.TB入力波登録名.Size = New System.Drawing.Size(266, 19)
        Me.TB入力波登録名.TabIndex = 60
        '
        'Label入力波登録名
        '
        Me.Label入力波登録名.AutoSize = True
        Me.Label入力波登録名.Location = New System.Drawing.Point(21, 12)
        Me.Label入力波登録名.Name = "Label入力波登録名"
        Me.Label入力波登録名.Size = New System.Drawing.Size(77, 12)
        Me.Label入力波登録名.TabIndex = 50
        Me.Label入力波登録名.Text = "入力波登録名"
        '
        'Label入力波種類
        '
        Me.Label入力波種類.AutoSize = True
        Me.Label入力波種類.Location = New System.Drawing.Point(21, 45)
        Me.Label入力波種類.Name = "Label入力波種類"
        Me.Label入力波種類.Size = New System.Drawing.Size(75, 12)
        Me.Label入力波種類.TabIndex = 90
        Me.Label入力波種類.Text = "入力波の種類"
        '
        'Label周期単位
        '
        Me.Label周期単位.AutoSize = True
        Me.Label周期単位.Location = New System.Drawing.Point(195, 20)
        Me.Label周期単位.Name = "Label周期単位"
        Me.Label周期単位.Size = New System.Drawing.Size(11, 12)
        Me.Label周期単位.TabIndex = 6
        Me.Label周期単位.Text = "s"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 12)
        Me.Label9.TabIndex = 280
        Me.Label9.Text = "データベース登録済データ"
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(796, 743)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 310
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'CB使用データ範囲
        '
        Me.CB使用データ範囲.AutoSize = True
        Me.CB使用データ範囲.Checked = True
        Me.CB使用データ範囲.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB使用データ範囲.Location = New System.Drawing.Point(6, 43)
        Me.CB使用データ範囲.Name = "CB使用データ範囲"
        Me.CB使用データ範囲.Size = New System.Drawing.Size(135, 16)
        Me.CB使用データ範囲.TabIndex = 210
        Me.CB使用データ範囲.Text = "全てのデータを使用する"
        Me.CB使用データ範囲.UseVisualStyleBackColor = True
        '
        'RB周期
        '
        Me.RB周期.AutoSize = True
        Me.RB周期.Checked = True
        Me.RB周期.Location = New System.Drawing.Point(6, 18)
        Me.RB周期.Name = "RB周期"
        Me.RB周期.Size = New System.Drawing.Size(95, 16)
        Me.RB周期.TabIndex = 120
        Me.RB周期.TabStop = True
        Me.RB周期.Text = "周期(s)で指定"
        Me.RB周期.UseVisualStyleBackColor = True
        '
        'RB周波数
        '
        Me.RB周波数.AutoSize = True
        Me.RB周波数.Location = New System.Drawing.Point(6, 40)
        Me.RB周波数.Name = "RB周波数"
        Me.RB周波数.Size = New System.Drawing.Size(114, 16)
        Me.RB周波数.TabIndex = 140
        Me.RB周波数.TabStop = True
        Me.RB周波数.Text = "周波数(Hz)で指定"
        Me.RB周波数.UseVisualStyleBackColor = True
        '
        'Label周波数単位
        '
        Me.Label周波数単位.AutoSize = True
        Me.Label周波数単位.Location = New System.Drawing.Point(195, 42)
        Me.Label周波数単位.Name = "Label周波数単位"
        Me.Label周波数単位.Size = New System.Drawing.Size(18, 12)
        Me.Label周波数単位.TabIndex = 6
        Me.Label周波数単位.Text = "Hz"
        '
        'GroupBoxデータ間隔
        '
        Me.GroupBoxデータ間隔.Controls.Add(Me.NUD周波数)
        Me.GroupBoxデータ間隔.Controls.Add(Me.NUD周期)
        Me.GroupBoxデータ間隔.Controls.Add(Me.RB周波数)
        Me.GroupBoxデータ間隔.Controls.Add(Me.RB周期)
        Me.GroupBoxデータ間隔.Controls.Add(Me.Label周期単位)
        Me.GroupBoxデータ間隔.Controls.Add(Me.Label周波数単位)
        Me.GroupBoxデータ間隔.Location = New System.Drawing.Point(23, 76)
        Me.GroupBoxデータ間隔.Name = "GroupBoxデータ間隔"
        Me.GroupBoxデータ間隔.Size = New System.Drawing.Size(231, 67)
        Me.GroupBoxデータ間隔.TabIndex = 110
        Me.GroupBoxデータ間隔.TabStop = False
        Me.GroupBoxデータ間隔.Text = "データの間隔"
        '
        'NUD周波数
        '
        Me.NUD周波数.DecimalPlaces = 1
        Me.NUD周波数.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUD周波数.Location = New System.Drawing.Point(126, 37)
        Me.NUD周波数.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD周波数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD周波数.Name = "NUD周波数"
        Me.NUD周波数.Size = New System.Drawing.Size(67, 19)
        Me.NUD周波数.TabIndex = 150
        Me.NUD周波数.Value = Nothing
        '
        'NUD周期
        '
        Me.NUD周期.DecimalPlaces = 3
        Me.NUD周期.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD周期.Location = New System.Drawing.Point(126, 15)
        Me.NUD周期.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD周期.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NUD周期.Name = "NUD周期"
        Me.NUD周期.Size = New System.Drawing.Size(67, 19)
        Me.NUD周期.TabIndex = 130
        Me.NUD周期.Value = Nothing
        '
        'GroupBox使用データ範囲
        '
        Me.GroupBox使用データ範囲.Controls.Add(Me.NUD使用データ範囲End)
        Me.GroupBox使用データ範囲.Controls.Add(Me.Label使用データ範囲単位2)
        Me.GroupBox使用データ範囲.Controls.Add(Me.NUD使用データ範囲Start)
        Me.GroupBox使用データ範囲.Controls.Add(Me.Label使用データ範囲単位1)
        Me.GroupBox使用データ範囲.Controls.Add(Me.CB使用データ範囲)
        Me.GroupBox使用データ範囲.Location = New System.Drawing.Point(276, 76)
        Me.GroupBox使用データ範囲.Name = "GroupBox使用データ範囲"
        Me.GroupBox使用データ範囲.Size = New System.Drawing.Size(251, 69)
        Me.GroupBox使用データ範囲.TabIndex = 160
        Me.GroupBox使用データ範囲.TabStop = False
        Me.GroupBox使用データ範囲.Text = "使用する周期範囲"
        '
        'NUD使用データ範囲End
        '
        Me.NUD使用データ範囲End.Location = New System.Drawing.Point(159, 18)
        Me.NUD使用データ範囲End.Name = "NUD使用データ範囲End"
        Me.NUD使用データ範囲End.Size = New System.Drawing.Size(67, 19)
        Me.NUD使用データ範囲End.TabIndex = 200
        Me.NUD使用データ範囲End.Value = Nothing
        '
        'Label使用データ範囲単位2
        '
        Me.Label使用データ範囲単位2.AutoSize = True
        Me.Label使用データ範囲単位2.Location = New System.Drawing.Point(6, 22)
        Me.Label使用データ範囲単位2.Name = "Label使用データ範囲単位2"
        Me.Label使用データ範囲単位2.Size = New System.Drawing.Size(47, 12)
        Me.Label使用データ範囲単位2.TabIndex = 170
        Me.Label使用データ範囲単位2.Text = "データNo"
        '
        'NUD使用データ範囲Start
        '
        Me.NUD使用データ範囲Start.Location = New System.Drawing.Point(59, 18)
        Me.NUD使用データ範囲Start.Name = "NUD使用データ範囲Start"
        Me.NUD使用データ範囲Start.Size = New System.Drawing.Size(67, 19)
        Me.NUD使用データ範囲Start.TabIndex = 180
        Me.NUD使用データ範囲Start.Value = Nothing
        '
        'Label使用データ範囲単位1
        '
        Me.Label使用データ範囲単位1.AutoSize = True
        Me.Label使用データ範囲単位1.Location = New System.Drawing.Point(132, 20)
        Me.Label使用データ範囲単位1.Name = "Label使用データ範囲単位1"
        Me.Label使用データ範囲単位1.Size = New System.Drawing.Size(21, 12)
        Me.Label使用データ範囲単位1.TabIndex = 190
        Me.Label使用データ範囲単位1.Text = " ～"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 51)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DGV入力波)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(879, 641)
        Me.SplitContainer1.SplitterDistance = 146
        Me.SplitContainer1.TabIndex = 20
        '
        'DGV入力波
        '
        Me.DGV入力波.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV入力波.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.加速度})
        Me.DGV入力波.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV入力波.Location = New System.Drawing.Point(0, 0)
        Me.DGV入力波.Name = "DGV入力波"
        Me.DGV入力波.RowTemplate.Height = 21
        Me.DGV入力波.Size = New System.Drawing.Size(144, 639)
        Me.DGV入力波.TabIndex = 20
        '
        'No
        '
        Me.No.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.No.DataPropertyName = "No"
        Me.No.FillWeight = 35.0!
        Me.No.HeaderText = "No"
        Me.No.Name = "No"
        '
        '加速度
        '
        Me.加速度.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.加速度.DataPropertyName = "加速度"
        Me.加速度.FillWeight = 65.0!
        Me.加速度.HeaderText = "加速度(m/s2)"
        Me.加速度.Name = "加速度"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT入力波詳細)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Chart入力波)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(729, 641)
        Me.SplitContainer2.SplitterDistance = 145
        Me.SplitContainer2.TabIndex = 31
        Me.SplitContainer2.TabStop = False
        '
        'BT入力波詳細
        '
        Me.BT入力波詳細.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT入力波詳細.Location = New System.Drawing.Point(696, 3)
        Me.BT入力波詳細.Name = "BT入力波詳細"
        Me.BT入力波詳細.Size = New System.Drawing.Size(28, 23)
        Me.BT入力波詳細.TabIndex = 40
        Me.BT入力波詳細.Text = "︙"
        Me.BT入力波詳細.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBoxInformation)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CB入力波種類)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Labelユーザーメモ)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label入力波登録名)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox使用データ範囲)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT登録)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TBユーザーメモ)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TB入力波登録名)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBoxデータ間隔)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label入力波種類)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DGV登録入力波一覧)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer3.Size = New System.Drawing.Size(729, 492)
        Me.SplitContainer3.SplitterDistance = 276
        Me.SplitContainer3.TabIndex = 271
        Me.SplitContainer3.TabStop = False
        '
        'GroupBoxInformation
        '
        Me.GroupBoxInformation.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBoxInformation.Controls.Add(Me.Label加速度MAX)
        Me.GroupBoxInformation.Controls.Add(Me.Label加速度MIN)
        Me.GroupBoxInformation.Controls.Add(Me.Label継続時間)
        Me.GroupBoxInformation.Controls.Add(Me.Labelデータ数)
        Me.GroupBoxInformation.Location = New System.Drawing.Point(104, 183)
        Me.GroupBoxInformation.Name = "GroupBoxInformation"
        Me.GroupBoxInformation.Size = New System.Drawing.Size(200, 77)
        Me.GroupBoxInformation.TabIndex = 220
        Me.GroupBoxInformation.TabStop = False
        Me.GroupBoxInformation.Text = "入力波情報"
        '
        'Label加速度MAX
        '
        Me.Label加速度MAX.AutoSize = True
        Me.Label加速度MAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label加速度MAX.Location = New System.Drawing.Point(6, 29)
        Me.Label加速度MAX.Name = "Label加速度MAX"
        Me.Label加速度MAX.Size = New System.Drawing.Size(83, 11)
        Me.Label加速度MAX.TabIndex = 240
        Me.Label加速度MAX.Text = "加速度MAX : -"
        '
        'Label加速度MIN
        '
        Me.Label加速度MIN.AutoSize = True
        Me.Label加速度MIN.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label加速度MIN.Location = New System.Drawing.Point(6, 43)
        Me.Label加速度MIN.Name = "Label加速度MIN"
        Me.Label加速度MIN.Size = New System.Drawing.Size(83, 11)
        Me.Label加速度MIN.TabIndex = 250
        Me.Label加速度MIN.Text = "加速度MIN : -"
        '
        'Label継続時間
        '
        Me.Label継続時間.AutoSize = True
        Me.Label継続時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label継続時間.Location = New System.Drawing.Point(6, 58)
        Me.Label継続時間.Name = "Label継続時間"
        Me.Label継続時間.Size = New System.Drawing.Size(83, 11)
        Me.Label継続時間.TabIndex = 260
        Me.Label継続時間.Text = "継続時間  : -"
        '
        'Labelデータ数
        '
        Me.Labelデータ数.AutoSize = True
        Me.Labelデータ数.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Labelデータ数.Location = New System.Drawing.Point(6, 15)
        Me.Labelデータ数.Name = "Labelデータ数"
        Me.Labelデータ数.Size = New System.Drawing.Size(83, 11)
        Me.Labelデータ数.TabIndex = 230
        Me.Labelデータ数.Text = "データ数  : -"
        '
        'CB入力波種類
        '
        Me.CB入力波種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB入力波種類.FormattingEnabled = True
        Me.CB入力波種類.Items.AddRange(New Object() {"解放基盤波（2E）", "複合波（E+F）", "入射波（E）"})
        Me.CB入力波種類.Location = New System.Drawing.Point(118, 42)
        Me.CB入力波種類.Name = "CB入力波種類"
        Me.CB入力波種類.Size = New System.Drawing.Size(121, 20)
        Me.CB入力波種類.TabIndex = 100
        '
        'Labelユーザーメモ
        '
        Me.Labelユーザーメモ.AutoSize = True
        Me.Labelユーザーメモ.Location = New System.Drawing.Point(404, 12)
        Me.Labelユーザーメモ.Name = "Labelユーザーメモ"
        Me.Labelユーザーメモ.Size = New System.Drawing.Size(62, 12)
        Me.Labelユーザーメモ.TabIndex = 70
        Me.Labelユーザーメモ.Text = "ユーザーメモ"
        '
        'TBユーザーメモ
        '
        Me.TBユーザーメモ.Location = New System.Drawing.Point(472, 9)
        Me.TBユーザーメモ.Name = "TBユーザーメモ"
        Me.TBユーザーメモ.Size = New System.Drawing.Size(246, 19)
        Me.TBユーザーメモ.TabIndex = 80
        '
        'DGV登録入力波一覧
        '
        Me.DGV登録入力波一覧.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV登録入力波一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV登録入力波一覧.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ファイル名, Me.登録名, Me.波の種類, Me.データ間隔, Me.データ数, Me.最大加速度, Me.ユーザーメモ})
        Me.DGV登録入力波一覧.Location = New System.Drawing.Point(5, 21)
        Me.DGV登録入力波一覧.Name = "DGV登録入力波一覧"
        Me.DGV登録入力波一覧.RowTemplate.Height = 21
        Me.DGV登録入力波一覧.Size = New System.Drawing.Size(719, 186)
        Me.DGV登録入力波一覧.TabIndex = 290
        '
        'ファイル名
        '
        Me.ファイル名.DataPropertyName = "ファイル名"
        Me.ファイル名.HeaderText = "ファイル名"
        Me.ファイル名.Name = "ファイル名"
        '
        '登録名
        '
        Me.登録名.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.登録名.DataPropertyName = "登録名"
        Me.登録名.FillWeight = 90.0!
        Me.登録名.HeaderText = "登録名"
        Me.登録名.Name = "登録名"
        '
        '波の種類
        '
        Me.波の種類.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.波の種類.DataPropertyName = "波の種類"
        Me.波の種類.FillWeight = 32.93241!
        Me.波の種類.HeaderText = "波の種類"
        Me.波の種類.Name = "波の種類"
        '
        'データ間隔
        '
        Me.データ間隔.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.データ間隔.DataPropertyName = "データ間隔"
        Me.データ間隔.FillWeight = 26.34593!
        Me.データ間隔.HeaderText = "データ間隔(s)"
        Me.データ間隔.Name = "データ間隔"
        '
        'データ数
        '
        Me.データ数.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.データ数.DataPropertyName = "データ数"
        Me.データ数.FillWeight = 26.34593!
        Me.データ数.HeaderText = "データ数"
        Me.データ数.Name = "データ数"
        '
        '最大加速度
        '
        Me.最大加速度.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.最大加速度.DataPropertyName = "最大加速度"
        Me.最大加速度.FillWeight = 26.34593!
        Me.最大加速度.HeaderText = "最大加速度(m/s2)"
        Me.最大加速度.Name = "最大加速度"
        '
        'ユーザーメモ
        '
        Me.ユーザーメモ.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ユーザーメモ.DataPropertyName = "ユーザーメモ"
        Me.ユーザーメモ.FillWeight = 45.0!
        Me.ユーザーメモ.HeaderText = "ユーザーメモ"
        Me.ユーザーメモ.Name = "ユーザーメモ"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuStrip登録入力波一覧
        '
        Me.ContextMenuStrip登録入力波一覧.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.データ取得ToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem削除})
        Me.ContextMenuStrip登録入力波一覧.Name = "ContextMenuStrip登録入力波一覧"
        Me.ContextMenuStrip登録入力波一覧.Size = New System.Drawing.Size(171, 92)
        '
        'データ取得ToolStripMenuItem
        '
        Me.データ取得ToolStripMenuItem.Name = "データ取得ToolStripMenuItem"
        Me.データ取得ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.データ取得ToolStripMenuItem.Text = "データ取得"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CopyToolStripMenuItem.Text = "コピー(&C)"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PasteToolStripMenuItem.Text = "貼り付け(&P)"
        '
        'ToolStripMenuItem削除
        '
        Me.ToolStripMenuItem削除.Name = "ToolStripMenuItem削除"
        Me.ToolStripMenuItem削除.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem削除.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem削除.Text = "削除(&D)"
        '
        'BindingSourceDT入力波
        '
        Me.BindingSourceDT入力波.DataMember = "DT入力波"
        Me.BindingSourceDT入力波.DataSource = Me.DS1
        '
        'DS1
        '
        Me.DS1.DataSetName = "DS1"
        Me.DS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.すべてコピーToolStripMenuItem, Me.TSM_Item_コピー, Me.TSM_Item_貼り付け, Me.ToolStripSeparator1, Me.行の挿入ToolStripMenuItem, Me.行の削除ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 120)
        '
        'すべてコピーToolStripMenuItem
        '
        Me.すべてコピーToolStripMenuItem.Name = "すべてコピーToolStripMenuItem"
        Me.すべてコピーToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.すべてコピーToolStripMenuItem.Text = "すべてコピー"
        '
        'TSM_Item_コピー
        '
        Me.TSM_Item_コピー.Name = "TSM_Item_コピー"
        Me.TSM_Item_コピー.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM_Item_コピー.Size = New System.Drawing.Size(155, 22)
        Me.TSM_Item_コピー.Text = "コピー"
        '
        'TSM_Item_貼り付け
        '
        Me.TSM_Item_貼り付け.Name = "TSM_Item_貼り付け"
        Me.TSM_Item_貼り付け.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.TSM_Item_貼り付け.Size = New System.Drawing.Size(155, 22)
        Me.TSM_Item_貼り付け.Text = "貼り付け"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        '行の挿入ToolStripMenuItem
        '
        Me.行の挿入ToolStripMenuItem.Name = "行の挿入ToolStripMenuItem"
        Me.行の挿入ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.行の挿入ToolStripMenuItem.Text = "行の挿入"
        '
        '行の削除ToolStripMenuItem
        '
        Me.行の削除ToolStripMenuItem.Name = "行の削除ToolStripMenuItem"
        Me.行の削除ToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.行の削除ToolStripMenuItem.Text = "行の削除"
        '
        'RTB説明
        '
        Me.RTB説明.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTB説明.BackColor = System.Drawing.SystemColors.Menu
        Me.RTB説明.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RTB説明.Location = New System.Drawing.Point(12, 698)
        Me.RTB説明.Name = "RTB説明"
        Me.RTB説明.Size = New System.Drawing.Size(765, 81)
        Me.RTB説明.TabIndex = 300
        Me.RTB説明.TabStop = False
        Me.RTB説明.Text = "■ファイルからの読み込み（インポート）" & Global.Microsoft.VisualBasic.ChrW(10) & "インポートよりKiK-net、K-netなどよりダウンロードしたファイルからの読み込みを試行" &
    "できます。" & Global.Microsoft.VisualBasic.ChrW(10) & "■クリップボードからの読み込み（貼り付け）" & Global.Microsoft.VisualBasic.ChrW(10) & "読み込みが" &
    "出来ない場合にはエクセルなどで入力波データを1列に並べ直し（多段データの場合）クリップボードにコピーし、数値データ表（左表）上で右クリック-貼り付け" &
    "で取り込むことが可能です。"
        '
        '入力波データベース登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(903, 804)
        Me.Controls.Add(Me.RTB説明)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Buttonインポート)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "入力波データベース登録"
        Me.Text = "入力波データベース登録"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.Chart入力波, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxデータ間隔.ResumeLayout(False)
        Me.GroupBoxデータ間隔.PerformLayout()
        CType(Me.NUD周波数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD周期, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox使用データ範囲.ResumeLayout(False)
        Me.GroupBox使用データ範囲.PerformLayout()
        CType(Me.NUD使用データ範囲End, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD使用データ範囲Start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DGV入力波, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.GroupBoxInformation.ResumeLayout(False)
        Me.GroupBoxInformation.PerformLayout()
        CType(Me.DGV登録入力波一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip登録入力波一覧.ResumeLayout(False)
        CType(Me.BindingSourceDT入力波, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Buttonインポート As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents Chart入力波 As DataVisualization.Charting.Chart
    Friend WithEvents BT登録 As Button
    Friend WithEvents TB入力波登録名 As TextBox
    Friend WithEvents Label入力波登録名 As Label
    Friend WithEvents Label入力波種類 As Label
    Friend WithEvents Label周期単位 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents CB使用データ範囲 As CheckBox
    Friend WithEvents RB周期 As RadioButton
    Friend WithEvents RB周波数 As RadioButton
    Friend WithEvents Label周波数単位 As Label
    Friend WithEvents GroupBoxデータ間隔 As GroupBox
    Friend WithEvents GroupBox使用データ範囲 As GroupBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents DGV登録入力波一覧 As DataGridView
    Friend WithEvents Labelユーザーメモ As Label
    Friend WithEvents TBユーザーメモ As TextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents DGV入力波 As DataGridView
    Friend WithEvents CB入力波種類 As ComboBox
    Friend WithEvents DS1 As DS1
    Public WithEvents BindingSourceDT入力波 As BindingSource
    Friend WithEvents Label使用データ範囲単位1 As Label
    Friend WithEvents Label使用データ範囲単位2 As Label
    Friend WithEvents Label加速度MAX As Label
    Friend WithEvents Label加速度MIN As Label
    Friend WithEvents Labelデータ数 As Label
    Friend WithEvents Label継続時間 As Label
    Friend WithEvents GroupBoxInformation As GroupBox
    Friend WithEvents BT入力波詳細 As Button
    Friend WithEvents ContextMenuStrip登録入力波一覧 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem削除 As ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents データ取得ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents No As DataGridViewTextBoxColumn
    Friend WithEvents 加速度 As DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TSM_Item_コピー As ToolStripMenuItem
    Friend WithEvents TSM_Item_貼り付け As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents すべてコピーToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RTB説明 As RichTextBox
    Friend WithEvents NUD使用データ範囲End As NumericUpDownNullable
    Friend WithEvents NUD使用データ範囲Start As NumericUpDownNullable
    Friend WithEvents NUD周波数 As NumericUpDownNullable
    Friend WithEvents NUD周期 As NumericUpDownNullable
    Friend WithEvents ファイル名 As DataGridViewTextBoxColumn
    Friend WithEvents 登録名 As DataGridViewTextBoxColumn
    Friend WithEvents 波の種類 As DataGridViewTextBoxColumn
    Friend WithEvents データ間隔 As DataGridViewTextBoxColumn
    Friend WithEvents データ数 As DataGridViewTextBoxColumn
    Friend WithEvents 最大加速度 As DataGridViewTextBoxColumn
    Friend WithEvents ユーザーメモ As DataGridViewTextBoxColumn
    Friend WithEvents 行の挿入ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 行の削除ToolStripMenuItem As ToolStripMenuItem
End Class
