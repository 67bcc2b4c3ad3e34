<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 材料入力09ROモデル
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(材料入力09ROモデル))
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxGmax = New System.Windows.Forms.GroupBox()
        Me.RB_基準ひずみ = New System.Windows.Forms.RadioButton()
        Me.RB_τf = New System.Windows.Forms.RadioButton()
        Me.CB_hmin = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.層No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.τf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gmax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.基準ひずみ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.α = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.β = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hmin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_Item_切り取り = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBoxGmax.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Location = New System.Drawing.Point(408, 541)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 90
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(307, 541)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 80
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 580)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.TabIndex = 100
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxGmax)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_hmin)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.戻るボタン)
        Me.SplitContainer1.Panel1.Controls.Add(Me.更新ボタン)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(800, 580)
        Me.SplitContainer1.SplitterDistance = 505
        Me.SplitContainer1.TabIndex = 71
        Me.SplitContainer1.TabStop = False
        '
        'GroupBoxGmax
        '
        Me.GroupBoxGmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxGmax.Controls.Add(Me.RB_基準ひずみ)
        Me.GroupBoxGmax.Controls.Add(Me.RB_τf)
        Me.GroupBoxGmax.Location = New System.Drawing.Point(12, 397)
        Me.GroupBoxGmax.Name = "GroupBoxGmax"
        Me.GroupBoxGmax.Size = New System.Drawing.Size(202, 68)
        Me.GroupBoxGmax.TabIndex = 73
        Me.GroupBoxGmax.TabStop = False
        '
        'RB_基準ひずみ
        '
        Me.RB_基準ひずみ.AutoSize = True
        Me.RB_基準ひずみ.Location = New System.Drawing.Point(6, 18)
        Me.RB_基準ひずみ.Name = "RB_基準ひずみ"
        Me.RB_基準ひずみ.Size = New System.Drawing.Size(162, 16)
        Me.RB_基準ひずみ.TabIndex = 30
        Me.RB_基準ひずみ.TabStop = True
        Me.RB_基準ひずみ.Text = "基準ひずみγrより設定する。"
        Me.RB_基準ひずみ.UseVisualStyleBackColor = True
        '
        'RB_τf
        '
        Me.RB_τf.AutoSize = True
        Me.RB_τf.Location = New System.Drawing.Point(6, 40)
        Me.RB_τf.Name = "RB_τf"
        Me.RB_τf.Size = New System.Drawing.Size(163, 16)
        Me.RB_τf.TabIndex = 40
        Me.RB_τf.TabStop = True
        Me.RB_τf.Text = "せん断強度τfより設定する。"
        Me.RB_τf.UseVisualStyleBackColor = True
        '
        'CB_hmin
        '
        Me.CB_hmin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_hmin.AutoSize = True
        Me.CB_hmin.Location = New System.Drawing.Point(12, 471)
        Me.CB_hmin.Name = "CB_hmin"
        Me.CB_hmin.Size = New System.Drawing.Size(202, 16)
        Me.CB_hmin.TabIndex = 72
        Me.CB_hmin.Text = "減衰定数の最低値hminを設定する。"
        Me.CB_hmin.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.層No, Me.τf, Me.Gmax, Me.基準ひずみ, Me.α, Me.β, Me.hmin})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(490, 379)
        Me.DataGridView1.TabIndex = 10
        '
        '層No
        '
        Me.層No.HeaderText = "層No"
        Me.層No.Name = "層No"
        Me.層No.ReadOnly = True
        Me.層No.Width = 30
        '
        'τf
        '
        Me.τf.HeaderText = "せん断強度 τf (kN/m2)"
        Me.τf.Name = "τf"
        Me.τf.ReadOnly = True
        Me.τf.Width = 70
        '
        'Gmax
        '
        Me.Gmax.HeaderText = "せん断剛性 Gmax (kN/m2)"
        Me.Gmax.Name = "Gmax"
        Me.Gmax.Width = 70
        '
        '基準ひずみ
        '
        Me.基準ひずみ.HeaderText = "基準ひずみγr  ( )"
        Me.基準ひずみ.Name = "基準ひずみ"
        Me.基準ひずみ.Width = 70
        '
        'α
        '
        Me.α.HeaderText = "係数α"
        Me.α.Name = "α"
        Me.α.Width = 70
        '
        'β
        '
        Me.β.HeaderText = "係数β"
        Me.β.Name = "β"
        Me.β.Width = 70
        '
        'hmin
        '
        Me.hmin.HeaderText = "減衰定数 hmin (%)"
        Me.hmin.Name = "hmin"
        Me.hmin.Width = 70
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer2.Size = New System.Drawing.Size(291, 580)
        Me.SplitContainer2.SplitterDistance = 269
        Me.SplitContainer2.TabIndex = 81
        Me.SplitContainer2.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(285, 263)
        Me.TextBox1.TabIndex = 80
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        Me.TextBox1.WordWrap = False
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.SystemColors.Control
        ChartArea3.BackColor = System.Drawing.SystemColors.Control
        ChartArea3.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea3)
        Legend3.BackColor = System.Drawing.SystemColors.Control
        Legend3.BorderColor = System.Drawing.SystemColors.Control
        Legend3.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend3)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Me.Chart1.Series.Add(Series6)
        Me.Chart1.Size = New System.Drawing.Size(285, 301)
        Me.Chart1.TabIndex = 90
        Me.Chart1.TabStop = False
        Me.Chart1.Text = "Chart1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Item_切り取り, Me.TSM_Item_コピー, Me.TSM_Item_貼り付け, Me.TSM_Item_削除})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 92)
        '
        'TSM_Item_切り取り
        '
        Me.TSM_Item_切り取り.Name = "TSM_Item_切り取り"
        Me.TSM_Item_切り取り.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.TSM_Item_切り取り.Size = New System.Drawing.Size(155, 22)
        Me.TSM_Item_切り取り.Text = "切り取り"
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
        'TSM_Item_削除
        '
        Me.TSM_Item_削除.Name = "TSM_Item_削除"
        Me.TSM_Item_削除.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TSM_Item_削除.Size = New System.Drawing.Size(155, 22)
        Me.TSM_Item_削除.Text = "削除"
        '
        '材料入力09ROモデル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 602)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "材料入力09ROモデル"
        Me.Text = "材料入力　R-Oモデル"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBoxGmax.ResumeLayout(False)
        Me.GroupBoxGmax.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 更新ボタン As Button
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TSM_Item_切り取り As ToolStripMenuItem
    Friend WithEvents TSM_Item_コピー As ToolStripMenuItem
    Friend WithEvents TSM_Item_貼り付け As ToolStripMenuItem
    Friend WithEvents TSM_Item_削除 As ToolStripMenuItem
    Friend WithEvents GroupBoxGmax As GroupBox
    Friend WithEvents RB_基準ひずみ As RadioButton
    Friend WithEvents RB_τf As RadioButton
    Friend WithEvents CB_hmin As CheckBox
    Friend WithEvents 層No As DataGridViewTextBoxColumn
    Friend WithEvents τf As DataGridViewTextBoxColumn
    Friend WithEvents Gmax As DataGridViewTextBoxColumn
    Friend WithEvents 基準ひずみ As DataGridViewTextBoxColumn
    Friend WithEvents α As DataGridViewTextBoxColumn
    Friend WithEvents β As DataGridViewTextBoxColumn
    Friend WithEvents hmin As DataGridViewTextBoxColumn
End Class
