<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 報告書設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(報告書設定))
        Me.BT戻る = New System.Windows.Forms.Button()
        Me.BT出力 = New System.Windows.Forms.Button()
        Me.CB入力波 = New System.Windows.Forms.CheckBox()
        Me.CB地盤条件 = New System.Windows.Forms.CheckBox()
        Me.CB解析方法 = New System.Windows.Forms.CheckBox()
        Me.CB一次元地盤応答解析 = New System.Windows.Forms.CheckBox()
        Me.CB応答スペクトル = New System.Windows.Forms.CheckBox()
        Me.CB時刻歴 = New System.Windows.Forms.CheckBox()
        Me.CBフーリエスペクトル = New System.Windows.Forms.CheckBox()
        Me.CB増幅比 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.すべて選択 = New System.Windows.Forms.Button()
        Me.BT更新 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BT戻る
        '
        Me.BT戻る.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT戻る.Location = New System.Drawing.Point(73, 320)
        Me.BT戻る.Name = "BT戻る"
        Me.BT戻る.Size = New System.Drawing.Size(56, 34)
        Me.BT戻る.TabIndex = 140
        Me.BT戻る.Text = "戻る"
        Me.BT戻る.UseVisualStyleBackColor = True
        '
        'BT出力
        '
        Me.BT出力.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT出力.Location = New System.Drawing.Point(198, 320)
        Me.BT出力.Name = "BT出力"
        Me.BT出力.Size = New System.Drawing.Size(53, 34)
        Me.BT出力.TabIndex = 160
        Me.BT出力.Text = "出力"
        Me.BT出力.UseVisualStyleBackColor = True
        '
        'CB入力波
        '
        Me.CB入力波.AutoSize = True
        Me.CB入力波.Location = New System.Drawing.Point(76, 68)
        Me.CB入力波.Name = "CB入力波"
        Me.CB入力波.Size = New System.Drawing.Size(60, 16)
        Me.CB入力波.TabIndex = 40
        Me.CB入力波.Text = "入力波"
        Me.CB入力波.UseVisualStyleBackColor = True
        '
        'CB地盤条件
        '
        Me.CB地盤条件.AutoSize = True
        Me.CB地盤条件.Location = New System.Drawing.Point(76, 90)
        Me.CB地盤条件.Name = "CB地盤条件"
        Me.CB地盤条件.Size = New System.Drawing.Size(72, 16)
        Me.CB地盤条件.TabIndex = 50
        Me.CB地盤条件.Text = "地盤条件"
        Me.CB地盤条件.UseVisualStyleBackColor = True
        '
        'CB解析方法
        '
        Me.CB解析方法.AutoSize = True
        Me.CB解析方法.Location = New System.Drawing.Point(76, 128)
        Me.CB解析方法.Name = "CB解析方法"
        Me.CB解析方法.Size = New System.Drawing.Size(72, 16)
        Me.CB解析方法.TabIndex = 70
        Me.CB解析方法.Text = "解析方法"
        Me.CB解析方法.UseVisualStyleBackColor = True
        '
        'CB一次元地盤応答解析
        '
        Me.CB一次元地盤応答解析.AutoSize = True
        Me.CB一次元地盤応答解析.Location = New System.Drawing.Point(76, 170)
        Me.CB一次元地盤応答解析.Name = "CB一次元地盤応答解析"
        Me.CB一次元地盤応答解析.Size = New System.Drawing.Size(132, 16)
        Me.CB一次元地盤応答解析.TabIndex = 90
        Me.CB一次元地盤応答解析.Text = "一次元地盤応答解析"
        Me.CB一次元地盤応答解析.UseVisualStyleBackColor = True
        '
        'CB応答スペクトル
        '
        Me.CB応答スペクトル.AutoSize = True
        Me.CB応答スペクトル.Location = New System.Drawing.Point(76, 192)
        Me.CB応答スペクトル.Name = "CB応答スペクトル"
        Me.CB応答スペクトル.Size = New System.Drawing.Size(93, 16)
        Me.CB応答スペクトル.TabIndex = 100
        Me.CB応答スペクトル.Text = "応答スペクトル"
        Me.CB応答スペクトル.UseVisualStyleBackColor = True
        '
        'CB時刻歴
        '
        Me.CB時刻歴.AutoSize = True
        Me.CB時刻歴.Location = New System.Drawing.Point(76, 214)
        Me.CB時刻歴.Name = "CB時刻歴"
        Me.CB時刻歴.Size = New System.Drawing.Size(60, 16)
        Me.CB時刻歴.TabIndex = 110
        Me.CB時刻歴.Text = "時刻歴"
        Me.CB時刻歴.UseVisualStyleBackColor = True
        '
        'CBフーリエスペクトル
        '
        Me.CBフーリエスペクトル.AutoSize = True
        Me.CBフーリエスペクトル.Location = New System.Drawing.Point(76, 236)
        Me.CBフーリエスペクトル.Name = "CBフーリエスペクトル"
        Me.CBフーリエスペクトル.Size = New System.Drawing.Size(103, 16)
        Me.CBフーリエスペクトル.TabIndex = 120
        Me.CBフーリエスペクトル.Text = "フーリエスペクトル"
        Me.CBフーリエスペクトル.UseVisualStyleBackColor = True
        '
        'CB増幅比
        '
        Me.CB増幅比.AutoSize = True
        Me.CB増幅比.Location = New System.Drawing.Point(76, 258)
        Me.CB増幅比.Name = "CB増幅比"
        Me.CB増幅比.Size = New System.Drawing.Size(60, 16)
        Me.CB増幅比.TabIndex = 130
        Me.CB増幅比.Text = "増幅比"
        Me.CB増幅比.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CB応答スペクトル)
        Me.GroupBox1.Controls.Add(Me.CB増幅比)
        Me.GroupBox1.Controls.Add(Me.すべて選択)
        Me.GroupBox1.Controls.Add(Me.CBフーリエスペクトル)
        Me.GroupBox1.Controls.Add(Me.CB入力波)
        Me.GroupBox1.Controls.Add(Me.CB時刻歴)
        Me.GroupBox1.Controls.Add(Me.CB地盤条件)
        Me.GroupBox1.Controls.Add(Me.CB解析方法)
        Me.GroupBox1.Controls.Add(Me.CB一次元地盤応答解析)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 302)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "報告書出力項目"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "解析結果"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "解析方法"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "解析条件"
        '
        'すべて選択
        '
        Me.すべて選択.Location = New System.Drawing.Point(14, 26)
        Me.すべて選択.Name = "すべて選択"
        Me.すべて選択.Size = New System.Drawing.Size(75, 23)
        Me.すべて選択.TabIndex = 20
        Me.すべて選択.Text = "すべて選択"
        Me.すべて選択.UseVisualStyleBackColor = True
        '
        'BT更新
        '
        Me.BT更新.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT更新.Location = New System.Drawing.Point(135, 320)
        Me.BT更新.Name = "BT更新"
        Me.BT更新.Size = New System.Drawing.Size(57, 34)
        Me.BT更新.TabIndex = 150
        Me.BT更新.Text = "更新"
        Me.BT更新.UseVisualStyleBackColor = True
        '
        '報告書設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(261, 357)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BT出力)
        Me.Controls.Add(Me.BT更新)
        Me.Controls.Add(Me.BT戻る)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "報告書設定"
        Me.Text = "報告書設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BT戻る As Button
    Friend WithEvents BT出力 As Button
    Friend WithEvents CB入力波 As CheckBox
    Friend WithEvents CB地盤条件 As CheckBox
    Friend WithEvents CB解析方法 As CheckBox
    Friend WithEvents CB一次元地盤応答解析 As CheckBox
    Friend WithEvents CB応答スペクトル As CheckBox
    Friend WithEvents CB時刻歴 As CheckBox
    Friend WithEvents CBフーリエスペクトル As CheckBox
    Friend WithEvents CB増幅比 As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BT更新 As Button
    Friend WithEvents すべて選択 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
