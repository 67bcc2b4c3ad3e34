<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 数値取得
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(数値取得))
        Me.DGV波形数値データ = New System.Windows.Forms.DataGridView()
        Me.X軸 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y軸1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y軸2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y軸3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.BTコピー = New System.Windows.Forms.Button()
        CType(Me.DGV波形数値データ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV波形数値データ
        '
        Me.DGV波形数値データ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGV波形数値データ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV波形数値データ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.X軸, Me.Y軸1, Me.Y軸2, Me.Y軸3})
        Me.DGV波形数値データ.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DGV波形数値データ.Location = New System.Drawing.Point(12, 44)
        Me.DGV波形数値データ.Name = "DGV波形数値データ"
        Me.DGV波形数値データ.RowTemplate.Height = 21
        Me.DGV波形数値データ.Size = New System.Drawing.Size(258, 550)
        Me.DGV波形数値データ.TabIndex = 20
        '
        'X軸
        '
        Me.X軸.HeaderText = "X軸"
        Me.X軸.Name = "X軸"
        '
        'Y軸1
        '
        Me.Y軸1.HeaderText = "Y軸1"
        Me.Y軸1.Name = "Y軸1"
        '
        'Y軸2
        '
        Me.Y軸2.HeaderText = "Y軸2"
        Me.Y軸2.Name = "Y軸2"
        '
        'Y軸3
        '
        Me.Y軸3.HeaderText = "Y軸3"
        Me.Y軸3.Name = "Y軸3"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Item_コピー})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(155, 26)
        '
        'TSM_Item_コピー
        '
        Me.TSM_Item_コピー.Name = "TSM_Item_コピー"
        Me.TSM_Item_コピー.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM_Item_コピー.Size = New System.Drawing.Size(154, 22)
        Me.TSM_Item_コピー.Text = "コピー(&C)"
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(183, 600)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(87, 40)
        Me.戻るボタン.TabIndex = 30
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'BTコピー
        '
        Me.BTコピー.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTコピー.Location = New System.Drawing.Point(115, 12)
        Me.BTコピー.Name = "BTコピー"
        Me.BTコピー.Size = New System.Drawing.Size(155, 26)
        Me.BTコピー.TabIndex = 10
        Me.BTコピー.Text = "値をクリップボードにコピー"
        Me.BTコピー.UseVisualStyleBackColor = True
        '
        '数値取得
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(282, 643)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.BTコピー)
        Me.Controls.Add(Me.DGV波形数値データ)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "数値取得"
        Me.Text = "数値取得"
        CType(Me.DGV波形数値データ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DGV波形数値データ As DataGridView
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents X軸 As DataGridViewTextBoxColumn
    Friend WithEvents Y軸1 As DataGridViewTextBoxColumn
    Friend WithEvents Y軸2 As DataGridViewTextBoxColumn
    Friend WithEvents Y軸3 As DataGridViewTextBoxColumn
    Friend WithEvents BTコピー As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TSM_Item_コピー As ToolStripMenuItem
End Class
