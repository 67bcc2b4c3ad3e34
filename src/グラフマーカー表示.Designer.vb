<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class グラフマーカー表示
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
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(グラフマーカー表示))
        DataGridView1 = New DataGridView()
        BT戻る = New Button()
        BT適用 = New Button()
        Label説明 = New Label()
        ContextMenuStrip1 = New ContextMenuStrip(components)
        切り取りToolStripMenuItem = New ToolStripMenuItem()
        コピーToolStripMenuItem = New ToolStripMenuItem()
        貼り付けToolStripMenuItem = New ToolStripMenuItem()
        削除ToolStripMenuItem = New ToolStripMenuItem()
        CType(DataGridView1, ComponentModel.ISupportInitialize).BeginInit()
        ContextMenuStrip1.SuspendLayout()
        SuspendLayout()
        ' 
        ' DataGridView1
        ' 
        DataGridView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Location = New Point(12, 53)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.RowTemplate.Height = 21
        DataGridView1.Size = New Size(420, 390)
        DataGridView1.TabIndex = 10
        ' 
        ' BT戻る
        ' 
        BT戻る.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BT戻る.Location = New Point(361, 449)
        BT戻る.Name = "BT戻る"
        BT戻る.Size = New Size(75, 23)
        BT戻る.TabIndex = 30
        BT戻る.Text = "戻る"
        BT戻る.UseVisualStyleBackColor = True
        ' 
        ' BT適用
        ' 
        BT適用.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BT適用.Location = New Point(280, 449)
        BT適用.Name = "BT適用"
        BT適用.Size = New Size(75, 23)
        BT適用.TabIndex = 20
        BT適用.Text = "適用"
        BT適用.UseVisualStyleBackColor = True
        ' 
        ' Label説明
        ' 
        Label説明.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Label説明.Location = New Point(10, 9)
        Label説明.Name = "Label説明"
        Label説明.Size = New Size(422, 41)
        Label説明.TabIndex = 2
        Label説明.Text = "入力値に対応する値をプロット（1点のみ）します。" & vbCrLf & "空白の場合ポイントは表示されません。"
        ' 
        ' ContextMenuStrip1
        ' 
        ContextMenuStrip1.Items.AddRange(New ToolStripItem() {切り取りToolStripMenuItem, コピーToolStripMenuItem, 貼り付けToolStripMenuItem, 削除ToolStripMenuItem})
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New Size(170, 92)
        ' 
        ' 切り取りToolStripMenuItem
        ' 
        切り取りToolStripMenuItem.Name = "切り取りToolStripMenuItem"
        切り取りToolStripMenuItem.ShortcutKeys = CType(Keys.Control Or Keys.X, Keys)
        切り取りToolStripMenuItem.Size = New Size(169, 22)
        切り取りToolStripMenuItem.Text = "切り取り(&T)"
        ' 
        ' コピーToolStripMenuItem
        ' 
        コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        コピーToolStripMenuItem.ShortcutKeys = CType(Keys.Control Or Keys.C, Keys)
        コピーToolStripMenuItem.Size = New Size(169, 22)
        コピーToolStripMenuItem.Text = "コピー(&C)"
        ' 
        ' 貼り付けToolStripMenuItem
        ' 
        貼り付けToolStripMenuItem.Name = "貼り付けToolStripMenuItem"
        貼り付けToolStripMenuItem.ShortcutKeys = CType(Keys.Control Or Keys.V, Keys)
        貼り付けToolStripMenuItem.Size = New Size(169, 22)
        貼り付けToolStripMenuItem.Text = "貼り付け(&P)"
        ' 
        ' 削除ToolStripMenuItem
        ' 
        削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        削除ToolStripMenuItem.ShortcutKeys = CType(Keys.Control Or Keys.D, Keys)
        削除ToolStripMenuItem.Size = New Size(169, 22)
        削除ToolStripMenuItem.Text = "削除(&D)"
        ' 
        ' グラフマーカー表示
        ' 
        AutoScaleDimensions = New SizeF(6F, 12F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(448, 484)
        Controls.Add(Label説明)
        Controls.Add(BT適用)
        Controls.Add(BT戻る)
        Controls.Add(DataGridView1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "グラフマーカー表示"
        Text = "グラフマーカー表示"
        CType(DataGridView1, ComponentModel.ISupportInitialize).EndInit()
        ContextMenuStrip1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents BT戻る As Button
    Friend WithEvents BT適用 As Button
    Friend WithEvents Label説明 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents コピーToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 貼り付けToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 切り取りToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As ToolStripMenuItem
End Class
