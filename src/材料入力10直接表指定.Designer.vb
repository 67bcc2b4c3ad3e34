<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 材料入力10直接表指定
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(材料入力10直接表指定))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label層No = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BTソート = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_Item_切り取り = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM_Item_列を挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_列を削除 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(14, 24)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(783, 131)
        Me.DataGridView1.TabIndex = 10
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Location = New System.Drawing.Point(702, 161)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 40
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(601, 161)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 30
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 401)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(809, 22)
        Me.StatusStrip1.TabIndex = 60
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Label層No
        '
        Me.Label層No.AutoSize = True
        Me.Label層No.Location = New System.Drawing.Point(12, 9)
        Me.Label層No.Name = "Label層No"
        Me.Label層No.Size = New System.Drawing.Size(38, 12)
        Me.Label層No.TabIndex = 9
        Me.Label層No.Text = "Label1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BTソート)
        Me.SplitContainer1.Panel1.Controls.Add(Me.戻るボタン)
        Me.SplitContainer1.Panel1.Controls.Add(Me.更新ボタン)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label層No)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer1.Size = New System.Drawing.Size(809, 401)
        Me.SplitContainer1.SplitterDistance = 200
        Me.SplitContainer1.TabIndex = 41
        Me.SplitContainer1.TabStop = False
        '
        'BTソート
        '
        Me.BTソート.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BTソート.Location = New System.Drawing.Point(14, 161)
        Me.BTソート.Name = "BTソート"
        Me.BTソート.Size = New System.Drawing.Size(75, 23)
        Me.BTソート.TabIndex = 20
        Me.BTソート.Text = "ソート"
        Me.BTソート.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.BackColor = System.Drawing.SystemColors.Control
        Legend1.BorderColor = System.Drawing.SystemColors.Control
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(12, 3)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(785, 191)
        Me.Chart1.TabIndex = 50
        Me.Chart1.TabStop = False
        Me.Chart1.Text = "Chart1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Item_切り取り, Me.TSM_Item_コピー, Me.TSM_Item_貼り付け, Me.TSM_Item_削除, Me.ToolStripSeparator1, Me.TSM_Item_列を挿入, Me.TSM_Item_列を削除})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 142)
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'TSM_Item_列を挿入
        '
        Me.TSM_Item_列を挿入.Name = "TSM_Item_列を挿入"
        Me.TSM_Item_列を挿入.Size = New System.Drawing.Size(155, 22)
        Me.TSM_Item_列を挿入.Text = "列を挿入"
        '
        'TSM_Item_列を削除
        '
        Me.TSM_Item_列を削除.Name = "TSM_Item_列を削除"
        Me.TSM_Item_列を削除.Size = New System.Drawing.Size(155, 22)
        Me.TSM_Item_列を削除.Text = "列を削除"
        '
        '材料入力10直接表指定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 423)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "材料入力10直接表指定"
        Me.Text = "材料入力　表形式直接指定"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents 更新ボタン As Button
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents Label層No As Label
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents BTソート As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TSM_Item_切り取り As ToolStripMenuItem
    Friend WithEvents TSM_Item_コピー As ToolStripMenuItem
    Friend WithEvents TSM_Item_貼り付け As ToolStripMenuItem
    Friend WithEvents TSM_Item_削除 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TSM_Item_列を挿入 As ToolStripMenuItem
    Friend WithEvents TSM_Item_列を削除 As ToolStripMenuItem
End Class
