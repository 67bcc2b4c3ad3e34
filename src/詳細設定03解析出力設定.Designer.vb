<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 詳細設定03解析出力設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(詳細設定03解析出力設定))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RB_絶対速度 = New System.Windows.Forms.RadioButton()
        Me.RB_相対速度 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RB_せん断応力_せん断弾性係数より = New System.Windows.Forms.RadioButton()
        Me.RB_せん断応力_複素剛性より = New System.Windows.Forms.RadioButton()
        Me.応答スペクトル解析 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NUD_応答スペクトル計算終了周期 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_応答スペクトル計算周期間隔 = New System.Windows.Forms.NumericUpDown()
        Me.NUD_応答スペクトル計算開始周期 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.増幅倍率解析 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.NUD_ピーク振動数出力個数 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.応答スペクトル解析.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NUD_応答スペクトル計算終了周期, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_応答スペクトル計算周期間隔, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_応答スペクトル計算開始周期, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.増幅倍率解析.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NUD_ピーク振動数出力個数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.応答スペクトル解析)
        Me.TabControl1.Controls.Add(Me.増幅倍率解析)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(511, 258)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(503, 232)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "時刻歴解析・フーリエスペクトル解析"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RB_絶対速度)
        Me.GroupBox5.Controls.Add(Me.RB_相対速度)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(491, 74)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "最大速度の出力設定"
        '
        'RB_絶対速度
        '
        Me.RB_絶対速度.AutoSize = True
        Me.RB_絶対速度.Checked = True
        Me.RB_絶対速度.Location = New System.Drawing.Point(16, 20)
        Me.RB_絶対速度.Name = "RB_絶対速度"
        Me.RB_絶対速度.Size = New System.Drawing.Size(81, 16)
        Me.RB_絶対速度.TabIndex = 30
        Me.RB_絶対速度.TabStop = True
        Me.RB_絶対速度.Text = "絶対で出力"
        Me.RB_絶対速度.UseVisualStyleBackColor = True
        '
        'RB_相対速度
        '
        Me.RB_相対速度.AutoSize = True
        Me.RB_相対速度.Location = New System.Drawing.Point(16, 42)
        Me.RB_相対速度.Name = "RB_相対速度"
        Me.RB_相対速度.Size = New System.Drawing.Size(81, 16)
        Me.RB_相対速度.TabIndex = 40
        Me.RB_相対速度.TabStop = True
        Me.RB_相対速度.Text = "相対で出力"
        Me.RB_相対速度.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.RB_せん断応力_せん断弾性係数より)
        Me.GroupBox6.Controls.Add(Me.RB_せん断応力_複素剛性より)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 111)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(491, 95)
        Me.GroupBox6.TabIndex = 60
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "せん断応力の算出方法"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(25, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(461, 18)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "（複素剛性G*：せん断弾性係数Gと減衰定数hを同時に表現するための複素数で表された剛性）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'RB_せん断応力_せん断弾性係数より
        '
        Me.RB_せん断応力_せん断弾性係数より.AutoSize = True
        Me.RB_せん断応力_せん断弾性係数より.Location = New System.Drawing.Point(16, 20)
        Me.RB_せん断応力_せん断弾性係数より.Name = "RB_せん断応力_せん断弾性係数より"
        Me.RB_せん断応力_せん断弾性係数より.Size = New System.Drawing.Size(291, 16)
        Me.RB_せん断応力_せん断弾性係数より.TabIndex = 70
        Me.RB_せん断応力_せん断弾性係数より.TabStop = True
        Me.RB_せん断応力_せん断弾性係数より.Text = "せん断弾性係数Gを用いてせん断応力を求めるτ=G・γ"
        Me.RB_せん断応力_せん断弾性係数より.UseVisualStyleBackColor = True
        '
        'RB_せん断応力_複素剛性より
        '
        Me.RB_せん断応力_複素剛性より.AutoSize = True
        Me.RB_せん断応力_複素剛性より.Checked = True
        Me.RB_せん断応力_複素剛性より.Location = New System.Drawing.Point(16, 42)
        Me.RB_せん断応力_複素剛性より.Name = "RB_せん断応力_複素剛性より"
        Me.RB_せん断応力_複素剛性より.Size = New System.Drawing.Size(271, 16)
        Me.RB_せん断応力_複素剛性より.TabIndex = 80
        Me.RB_せん断応力_複素剛性より.TabStop = True
        Me.RB_せん断応力_複素剛性より.Text = "複素剛性G*を用いてせん断応力を求めるτ=G*・γ"
        Me.RB_せん断応力_複素剛性より.UseVisualStyleBackColor = True
        '
        '応答スペクトル解析
        '
        Me.応答スペクトル解析.Controls.Add(Me.GroupBox1)
        Me.応答スペクトル解析.Location = New System.Drawing.Point(4, 22)
        Me.応答スペクトル解析.Name = "応答スペクトル解析"
        Me.応答スペクトル解析.Padding = New System.Windows.Forms.Padding(3)
        Me.応答スペクトル解析.Size = New System.Drawing.Size(503, 232)
        Me.応答スペクトル解析.TabIndex = 1
        Me.応答スペクトル解析.Text = "応答スペクトル解析"
        Me.応答スペクトル解析.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NUD_応答スペクトル計算終了周期)
        Me.GroupBox1.Controls.Add(Me.NUD_応答スペクトル計算周期間隔)
        Me.GroupBox1.Controls.Add(Me.NUD_応答スペクトル計算開始周期)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(491, 88)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "応答スペクトル-計算周期T"
        '
        'NUD_応答スペクトル計算終了周期
        '
        Me.NUD_応答スペクトル計算終了周期.DecimalPlaces = 2
        Me.NUD_応答スペクトル計算終了周期.Location = New System.Drawing.Point(226, 44)
        Me.NUD_応答スペクトル計算終了周期.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_応答スペクトル計算終了周期.Name = "NUD_応答スペクトル計算終了周期"
        Me.NUD_応答スペクトル計算終了周期.Size = New System.Drawing.Size(61, 19)
        Me.NUD_応答スペクトル計算終了周期.TabIndex = 160
        Me.NUD_応答スペクトル計算終了周期.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_応答スペクトル計算終了周期.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NUD_応答スペクトル計算周期間隔
        '
        Me.NUD_応答スペクトル計算周期間隔.DecimalPlaces = 2
        Me.NUD_応答スペクトル計算周期間隔.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_応答スペクトル計算周期間隔.Location = New System.Drawing.Point(121, 44)
        Me.NUD_応答スペクトル計算周期間隔.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_応答スペクトル計算周期間隔.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_応答スペクトル計算周期間隔.Name = "NUD_応答スペクトル計算周期間隔"
        Me.NUD_応答スペクトル計算周期間隔.Size = New System.Drawing.Size(61, 19)
        Me.NUD_応答スペクトル計算周期間隔.TabIndex = 140
        Me.NUD_応答スペクトル計算周期間隔.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NUD_応答スペクトル計算周期間隔.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'NUD_応答スペクトル計算開始周期
        '
        Me.NUD_応答スペクトル計算開始周期.DecimalPlaces = 2
        Me.NUD_応答スペクトル計算開始周期.Location = New System.Drawing.Point(14, 44)
        Me.NUD_応答スペクトル計算開始周期.Name = "NUD_応答スペクトル計算開始周期"
        Me.NUD_応答スペクトル計算開始周期.Size = New System.Drawing.Size(61, 19)
        Me.NUD_応答スペクトル計算開始周期.TabIndex = 120
        Me.NUD_応答スペクトル計算開始周期.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(289, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 12)
        Me.Label13.TabIndex = 161
        Me.Label13.Text = "(s)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(184, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 12)
        Me.Label12.TabIndex = 141
        Me.Label12.Text = "(s)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(224, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 150
        Me.Label10.Text = "終了周期"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(76, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 12)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "(s)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(119, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 130
        Me.Label8.Text = "間隔"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "開始周期"
        '
        '増幅倍率解析
        '
        Me.増幅倍率解析.Controls.Add(Me.GroupBox8)
        Me.増幅倍率解析.Location = New System.Drawing.Point(4, 22)
        Me.増幅倍率解析.Name = "増幅倍率解析"
        Me.増幅倍率解析.Size = New System.Drawing.Size(503, 232)
        Me.増幅倍率解析.TabIndex = 2
        Me.増幅倍率解析.Text = "増幅倍率解析"
        Me.増幅倍率解析.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.NUD_ピーク振動数出力個数)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(491, 86)
        Me.GroupBox8.TabIndex = 170
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "増幅倍率-ピークの出力個数"
        '
        'NUD_ピーク振動数出力個数
        '
        Me.NUD_ピーク振動数出力個数.Location = New System.Drawing.Point(144, 25)
        Me.NUD_ピーク振動数出力個数.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_ピーク振動数出力個数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_ピーク振動数出力個数.Name = "NUD_ピーク振動数出力個数"
        Me.NUD_ピーク振動数出力個数.Size = New System.Drawing.Size(53, 19)
        Me.NUD_ピーク振動数出力個数.TabIndex = 190
        Me.NUD_ピーク振動数出力個数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_ピーク振動数出力個数.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(320, 12)
        Me.Label7.TabIndex = 200
        Me.Label7.Text = "増幅スペクトルのピーク値で小さい方からの出力個数を設定します。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 12)
        Me.Label6.TabIndex = 180
        Me.Label6.Text = "ピークの出力個数"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.戻るボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.更新ボタン)
        Me.SplitContainer1.Size = New System.Drawing.Size(535, 325)
        Me.SplitContainer1.SplitterDistance = 275
        Me.SplitContainer1.TabIndex = 201
        Me.SplitContainer1.TabStop = False
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(327, 7)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 210
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Location = New System.Drawing.Point(428, 7)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 220
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        '詳細設定03解析出力設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 325)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "詳細設定03解析出力設定"
        Me.Text = "詳細設定（解析出力設定）"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.応答スペクトル解析.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NUD_応答スペクトル計算終了周期, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_応答スペクトル計算周期間隔, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_応答スペクトル計算開始周期, System.ComponentModel.ISupportInitialize).EndInit()
        Me.増幅倍率解析.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.NUD_ピーク振動数出力個数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents 応答スペクトル解析 As TabPage
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents 更新ボタン As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents RB_絶対速度 As RadioButton
    Friend WithEvents RB_相対速度 As RadioButton
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RB_せん断応力_せん断弾性係数より As RadioButton
    Friend WithEvents RB_せん断応力_複素剛性より As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents NUD_応答スペクトル計算終了周期 As NumericUpDown
    Friend WithEvents NUD_応答スペクトル計算周期間隔 As NumericUpDown
    Friend WithEvents NUD_応答スペクトル計算開始周期 As NumericUpDown
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents 増幅倍率解析 As TabPage
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents NUD_ピーク振動数出力個数 As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
End Class
