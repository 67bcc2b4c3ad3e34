<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ライセンス認証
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ライセンス認証))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.認証_Button = New System.Windows.Forms.Button()
        Me.後で_Button = New System.Windows.Forms.Button()
        Me.TBライセンスキー = New System.Windows.Forms.TextBox()
        Me.Labelライセンスキー = New System.Windows.Forms.Label()
        Me.TB登録者名 = New System.Windows.Forms.TextBox()
        Me.Label登録者名 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.認証_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.後で_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(139, 131)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        '認証_Button
        '
        Me.認証_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.認証_Button.Location = New System.Drawing.Point(3, 3)
        Me.認証_Button.Name = "認証_Button"
        Me.認証_Button.Size = New System.Drawing.Size(67, 21)
        Me.認証_Button.TabIndex = 50
        Me.認証_Button.Text = "認証"
        '
        '後で_Button
        '
        Me.後で_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.後で_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.後で_Button.Location = New System.Drawing.Point(76, 3)
        Me.後で_Button.Name = "後で_Button"
        Me.後で_Button.Size = New System.Drawing.Size(67, 21)
        Me.後で_Button.TabIndex = 60
        Me.後で_Button.Text = "後で"
        '
        'TBライセンスキー
        '
        Me.TBライセンスキー.Location = New System.Drawing.Point(110, 80)
        Me.TBライセンスキー.Name = "TBライセンスキー"
        Me.TBライセンスキー.Size = New System.Drawing.Size(131, 19)
        Me.TBライセンスキー.TabIndex = 40
        '
        'Labelライセンスキー
        '
        Me.Labelライセンスキー.AutoSize = True
        Me.Labelライセンスキー.Location = New System.Drawing.Point(34, 83)
        Me.Labelライセンスキー.Name = "Labelライセンスキー"
        Me.Labelライセンスキー.Size = New System.Drawing.Size(70, 12)
        Me.Labelライセンスキー.TabIndex = 30
        Me.Labelライセンスキー.Text = "ライセンスキー"
        '
        'TB登録者名
        '
        Me.TB登録者名.Location = New System.Drawing.Point(110, 42)
        Me.TB登録者名.Name = "TB登録者名"
        Me.TB登録者名.Size = New System.Drawing.Size(131, 19)
        Me.TB登録者名.TabIndex = 20
        '
        'Label登録者名
        '
        Me.Label登録者名.AutoSize = True
        Me.Label登録者名.Location = New System.Drawing.Point(34, 45)
        Me.Label登録者名.Name = "Label登録者名"
        Me.Label登録者名.Size = New System.Drawing.Size(53, 12)
        Me.Label登録者名.TabIndex = 10
        Me.Label登録者名.Text = "登録者名"
        '
        'ライセンス認証
        '
        Me.AcceptButton = Me.認証_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.後で_Button
        Me.ClientSize = New System.Drawing.Size(297, 169)
        Me.Controls.Add(Me.Label登録者名)
        Me.Controls.Add(Me.Labelライセンスキー)
        Me.Controls.Add(Me.TB登録者名)
        Me.Controls.Add(Me.TBライセンスキー)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ライセンス認証"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ライセンス認証"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents 認証_Button As Button
    Friend WithEvents 後で_Button As Button
    Friend WithEvents TBライセンスキー As TextBox
    Friend WithEvents Labelライセンスキー As Label
    Friend WithEvents TB登録者名 As TextBox
    Friend WithEvents Label登録者名 As Label
End Class
