<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 数値取得_最大値
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(数値取得_最大値))
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.BTコピー = New System.Windows.Forms.Button()
        Me.DGVピーク値データ = New System.Windows.Forms.DataGridView()
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.深度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.加速度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.速度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.変位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ひずみ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.応力 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DGVピーク値データ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(394, 600)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(87, 40)
        Me.戻るボタン.TabIndex = 30
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'BTコピー
        '
        Me.BTコピー.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTコピー.Location = New System.Drawing.Point(326, 12)
        Me.BTコピー.Name = "BTコピー"
        Me.BTコピー.Size = New System.Drawing.Size(155, 26)
        Me.BTコピー.TabIndex = 10
        Me.BTコピー.Text = "値をクリップボードにコピー"
        Me.BTコピー.UseVisualStyleBackColor = True
        '
        'DGVピーク値データ
        '
        Me.DGVピーク値データ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVピーク値データ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVピーク値データ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.深度, Me.加速度, Me.速度, Me.変位, Me.ひずみ, Me.応力})
        Me.DGVピーク値データ.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DGVピーク値データ.Location = New System.Drawing.Point(12, 44)
        Me.DGVピーク値データ.Name = "DGVピーク値データ"
        Me.DGVピーク値データ.RowTemplate.Height = 21
        Me.DGVピーク値データ.Size = New System.Drawing.Size(469, 550)
        Me.DGVピーク値データ.TabIndex = 20
        '
        'No
        '
        Me.No.HeaderText = "No"
        Me.No.Name = "No"
        Me.No.ReadOnly = True
        Me.No.Width = 40
        '
        '深度
        '
        Me.深度.HeaderText = "深度(m)"
        Me.深度.Name = "深度"
        Me.深度.Width = 70
        '
        '加速度
        '
        Me.加速度.HeaderText = "加速度(m/s2)"
        Me.加速度.Name = "加速度"
        Me.加速度.Width = 70
        '
        '速度
        '
        Me.速度.HeaderText = "速度(m/s)"
        Me.速度.Name = "速度"
        Me.速度.Width = 70
        '
        '変位
        '
        Me.変位.HeaderText = "変位(mm)"
        Me.変位.Name = "変位"
        Me.変位.Width = 70
        '
        'ひずみ
        '
        Me.ひずみ.HeaderText = "ひずみ( )"
        Me.ひずみ.Name = "ひずみ"
        Me.ひずみ.Width = 70
        '
        '応力
        '
        Me.応力.HeaderText = "応力(kN/m2)"
        Me.応力.Name = "応力"
        Me.応力.Width = 70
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
        '数値取得_最大値
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 643)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.BTコピー)
        Me.Controls.Add(Me.DGVピーク値データ)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "数値取得_最大値"
        Me.Text = "数値取得"
        CType(Me.DGVピーク値データ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 戻るボタン As Windows.Forms.Button
    Friend WithEvents BTコピー As Windows.Forms.Button
    Friend WithEvents DGVピーク値データ As Windows.Forms.DataGridView
    Friend WithEvents No As DataGridViewTextBoxColumn
    Friend WithEvents 深度 As DataGridViewTextBoxColumn
    Friend WithEvents 加速度 As DataGridViewTextBoxColumn
    Friend WithEvents 速度 As DataGridViewTextBoxColumn
    Friend WithEvents 変位 As DataGridViewTextBoxColumn
    Friend WithEvents ひずみ As DataGridViewTextBoxColumn
    Friend WithEvents 応力 As DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TSM_Item_コピー As ToolStripMenuItem
End Class
