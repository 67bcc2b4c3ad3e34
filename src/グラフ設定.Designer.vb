<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class グラフ設定
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_カラー3 = New System.Windows.Forms.ComboBox()
        Me.CB_カラー2 = New System.Windows.Forms.ComboBox()
        Me.CB_カラー1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NUD_Ymin = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Ymax = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Xmin = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Xmax = New System.Windows.Forms.NumericUpDown()
        Me.NUD_透過率 = New System.Windows.Forms.NumericUpDown()
        CType(Me.NUD_Ymin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Ymax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Xmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Xmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_透過率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(52, 344)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 23
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Location = New System.Drawing.Point(153, 344)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 24
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "最小値"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "最大値"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 12)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "X座標"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(46, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "最小値"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 12)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Y座標"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "最大値"
        '
        'CB_カラー3
        '
        Me.CB_カラー3.FormattingEnabled = True
        Me.CB_カラー3.Location = New System.Drawing.Point(94, 271)
        Me.CB_カラー3.Name = "CB_カラー3"
        Me.CB_カラー3.Size = New System.Drawing.Size(44, 20)
        Me.CB_カラー3.TabIndex = 20
        '
        'CB_カラー2
        '
        Me.CB_カラー2.FormattingEnabled = True
        Me.CB_カラー2.Location = New System.Drawing.Point(94, 245)
        Me.CB_カラー2.Name = "CB_カラー2"
        Me.CB_カラー2.Size = New System.Drawing.Size(44, 20)
        Me.CB_カラー2.TabIndex = 180
        '
        'CB_カラー1
        '
        Me.CB_カラー1.BackColor = System.Drawing.SystemColors.Window
        Me.CB_カラー1.FormattingEnabled = True
        Me.CB_カラー1.Location = New System.Drawing.Point(94, 219)
        Me.CB_カラー1.Name = "CB_カラー1"
        Me.CB_カラー1.Size = New System.Drawing.Size(44, 20)
        Me.CB_カラー1.TabIndex = 160
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(29, 274)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 190
        Me.Label9.Text = "表示層3"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 248)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 170
        Me.Label8.Text = "表示層2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 222)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 150
        Me.Label7.Text = "表示層1"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(130, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 2)
        Me.Label10.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 12)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "グラフの最小値最大値"
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(109, 203)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 2)
        Me.Label14.TabIndex = 140
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 198)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 12)
        Me.Label15.TabIndex = 130
        Me.Label15.Text = "ラインカラーの設定"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(29, 300)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "透過率"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(177, 300)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 12)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "%"
        '
        'NUD_Ymin
        '
        Me.NUD_Ymin.DecimalPlaces = 3
        Me.NUD_Ymin.Location = New System.Drawing.Point(109, 51)
        Me.NUD_Ymin.Name = "NUD_Ymin"
        Me.NUD_Ymin.Size = New System.Drawing.Size(77, 19)
        Me.NUD_Ymin.TabIndex = 50
        Me.NUD_Ymin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_Ymax
        '
        Me.NUD_Ymax.DecimalPlaces = 3
        Me.NUD_Ymax.Location = New System.Drawing.Point(109, 76)
        Me.NUD_Ymax.Name = "NUD_Ymax"
        Me.NUD_Ymax.Size = New System.Drawing.Size(77, 19)
        Me.NUD_Ymax.TabIndex = 70
        Me.NUD_Ymax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_Xmin
        '
        Me.NUD_Xmin.DecimalPlaces = 3
        Me.NUD_Xmin.Location = New System.Drawing.Point(109, 127)
        Me.NUD_Xmin.Name = "NUD_Xmin"
        Me.NUD_Xmin.Size = New System.Drawing.Size(77, 19)
        Me.NUD_Xmin.TabIndex = 100
        Me.NUD_Xmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_Xmax
        '
        Me.NUD_Xmax.DecimalPlaces = 3
        Me.NUD_Xmax.Location = New System.Drawing.Point(109, 152)
        Me.NUD_Xmax.Name = "NUD_Xmax"
        Me.NUD_Xmax.Size = New System.Drawing.Size(77, 19)
        Me.NUD_Xmax.TabIndex = 120
        Me.NUD_Xmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NUD_透過率
        '
        Me.NUD_透過率.Location = New System.Drawing.Point(94, 298)
        Me.NUD_透過率.Name = "NUD_透過率"
        Me.NUD_透過率.Size = New System.Drawing.Size(77, 19)
        Me.NUD_透過率.TabIndex = 22
        Me.NUD_透過率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'グラフ設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 392)
        Me.Controls.Add(Me.NUD_透過率)
        Me.Controls.Add(Me.NUD_Xmax)
        Me.Controls.Add(Me.NUD_Xmin)
        Me.Controls.Add(Me.NUD_Ymax)
        Me.Controls.Add(Me.NUD_Ymin)
        Me.Controls.Add(Me.CB_カラー3)
        Me.Controls.Add(Me.CB_カラー2)
        Me.Controls.Add(Me.CB_カラー1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.更新ボタン)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "グラフ設定"
        Me.ShowInTaskbar = False
        Me.Text = "グラフ設定"
        CType(Me.NUD_Ymin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Ymax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Xmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Xmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_透過率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents 更新ボタン As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents CB_カラー1 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents CB_カラー3 As ComboBox
    Friend WithEvents CB_カラー2 As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents NUD_Ymin As NumericUpDown
    Friend WithEvents NUD_Ymax As NumericUpDown
    Friend WithEvents NUD_Xmin As NumericUpDown
    Friend WithEvents NUD_Xmax As NumericUpDown
    Friend WithEvents NUD_透過率 As NumericUpDown
End Class
