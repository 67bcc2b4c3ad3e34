<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 入力波選択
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(入力波選択))
        Me.DGV登録入力波一覧 = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label加速度MAX = New System.Windows.Forms.Label()
        Me.Label継続時間 = New System.Windows.Forms.Label()
        Me.Labelデータ数 = New System.Windows.Forms.Label()
        Me.キャンセルボタン = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.適用ボタン = New System.Windows.Forms.Button()
        Me.OKボタン = New System.Windows.Forms.Button()
        Me.DT登録データ追加 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BT入力波詳細 = New System.Windows.Forms.Button()
        Me.DT登録入力波一覧BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DS0 = New EVRATIX.DS0()
        Me.ファイル名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.登録名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.波の種類 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.データ間隔 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.データ数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.最大加速度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ユーザーメモ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGV登録入力波一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DT登録入力波一覧BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV登録入力波一覧
        '
        Me.DGV登録入力波一覧.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGV登録入力波一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV登録入力波一覧.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ファイル名, Me.登録名, Me.波の種類, Me.データ間隔, Me.データ数, Me.最大加速度, Me.ユーザーメモ})
        Me.DGV登録入力波一覧.Location = New System.Drawing.Point(12, 32)
        Me.DGV登録入力波一覧.Name = "DGV登録入力波一覧"
        Me.DGV登録入力波一覧.RowTemplate.Height = 21
        Me.DGV登録入力波一覧.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV登録入力波一覧.Size = New System.Drawing.Size(795, 244)
        Me.DGV登録入力波一覧.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 12)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "データベース登録済データ"
        '
        'Label加速度MAX
        '
        Me.Label加速度MAX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label加速度MAX.AutoSize = True
        Me.Label加速度MAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label加速度MAX.Location = New System.Drawing.Point(50, 146)
        Me.Label加速度MAX.Name = "Label加速度MAX"
        Me.Label加速度MAX.Size = New System.Drawing.Size(59, 11)
        Me.Label加速度MAX.TabIndex = 60
        Me.Label加速度MAX.Text = "加速度MAX"
        '
        'Label継続時間
        '
        Me.Label継続時間.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label継続時間.AutoSize = True
        Me.Label継続時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label継続時間.Location = New System.Drawing.Point(319, 146)
        Me.Label継続時間.Name = "Label継続時間"
        Me.Label継続時間.Size = New System.Drawing.Size(53, 11)
        Me.Label継続時間.TabIndex = 80
        Me.Label継続時間.Text = "継続時間"
        '
        'Labelデータ数
        '
        Me.Labelデータ数.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelデータ数.AutoSize = True
        Me.Labelデータ数.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Labelデータ数.Location = New System.Drawing.Point(202, 146)
        Me.Labelデータ数.Name = "Labelデータ数"
        Me.Labelデータ数.Size = New System.Drawing.Size(53, 11)
        Me.Labelデータ数.TabIndex = 70
        Me.Labelデータ数.Text = "データ数"
        '
        'キャンセルボタン
        '
        Me.キャンセルボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.キャンセルボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.キャンセルボタン.Location = New System.Drawing.Point(510, 165)
        Me.キャンセルボタン.Name = "キャンセルボタン"
        Me.キャンセルボタン.Size = New System.Drawing.Size(95, 36)
        Me.キャンセルボタン.TabIndex = 90
        Me.キャンセルボタン.Text = "キャンセル"
        Me.キャンセルボタン.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(12, 3)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.Points.Add(DataPoint1)
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(772, 140)
        Me.Chart1.TabIndex = 40
        Me.Chart1.TabStop = False
        Me.Chart1.Text = "Chart1"
        '
        '適用ボタン
        '
        Me.適用ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.適用ボタン.Location = New System.Drawing.Point(611, 165)
        Me.適用ボタン.Name = "適用ボタン"
        Me.適用ボタン.Size = New System.Drawing.Size(95, 35)
        Me.適用ボタン.TabIndex = 100
        Me.適用ボタン.Text = "適用"
        Me.適用ボタン.UseVisualStyleBackColor = True
        '
        'OKボタン
        '
        Me.OKボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKボタン.Location = New System.Drawing.Point(712, 164)
        Me.OKボタン.Name = "OKボタン"
        Me.OKボタン.Size = New System.Drawing.Size(95, 36)
        Me.OKボタン.TabIndex = 110
        Me.OKボタン.Text = "OK"
        Me.OKボタン.UseVisualStyleBackColor = True
        '
        'DT登録データ追加
        '
        Me.DT登録データ追加.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DT登録データ追加.Location = New System.Drawing.Point(664, 6)
        Me.DT登録データ追加.Name = "DT登録データ追加"
        Me.DT登録データ追加.Size = New System.Drawing.Size(144, 23)
        Me.DT登録データ追加.TabIndex = 20
        Me.DT登録データ追加.Text = "データベースを追加する"
        Me.DT登録データ追加.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DGV登録入力波一覧)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DT登録データ追加)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT入力波詳細)
        Me.SplitContainer1.Panel2.Controls.Add(Me.OKボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label継続時間)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Labelデータ数)
        Me.SplitContainer1.Panel2.Controls.Add(Me.適用ボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label加速度MAX)
        Me.SplitContainer1.Panel2.Controls.Add(Me.キャンセルボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer1.Size = New System.Drawing.Size(821, 499)
        Me.SplitContainer1.SplitterDistance = 281
        Me.SplitContainer1.TabIndex = 31
        Me.SplitContainer1.TabStop = False
        '
        'BT入力波詳細
        '
        Me.BT入力波詳細.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT入力波詳細.Location = New System.Drawing.Point(788, 3)
        Me.BT入力波詳細.Name = "BT入力波詳細"
        Me.BT入力波詳細.Size = New System.Drawing.Size(28, 23)
        Me.BT入力波詳細.TabIndex = 40
        Me.BT入力波詳細.Text = "︙"
        Me.BT入力波詳細.UseVisualStyleBackColor = True
        '
        'DT登録入力波一覧BindingSource
        '
        Me.DT登録入力波一覧BindingSource.DataMember = "DT登録入力波一覧"
        Me.DT登録入力波一覧BindingSource.DataSource = Me.DS0
        '
        'DS0
        '
        Me.DS0.DataSetName = "DS0"
        Me.DS0.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ファイル名
        '
        Me.ファイル名.DataPropertyName = "ファイル名"
        Me.ファイル名.HeaderText = "ファイル名"
        Me.ファイル名.Name = "ファイル名"
        Me.ファイル名.ReadOnly = True
        Me.ファイル名.Visible = False
        Me.ファイル名.Width = 170
        '
        '登録名
        '
        Me.登録名.DataPropertyName = "登録名"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.登録名.DefaultCellStyle = DataGridViewCellStyle1
        Me.登録名.HeaderText = "登録名"
        Me.登録名.Name = "登録名"
        Me.登録名.ReadOnly = True
        Me.登録名.Width = 250
        '
        '波の種類
        '
        Me.波の種類.DataPropertyName = "波の種類"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.波の種類.DefaultCellStyle = DataGridViewCellStyle2
        Me.波の種類.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.波の種類.HeaderText = "波の種類"
        Me.波の種類.Items.AddRange(New Object() {"解放基盤波（2E）", "複合波（E+F）", "入射波（E）"})
        Me.波の種類.Name = "波の種類"
        Me.波の種類.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.波の種類.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.波の種類.Width = 120
        '
        'データ間隔
        '
        Me.データ間隔.DataPropertyName = "データ間隔"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.データ間隔.DefaultCellStyle = DataGridViewCellStyle3
        Me.データ間隔.HeaderText = "データ間隔"
        Me.データ間隔.Name = "データ間隔"
        Me.データ間隔.Width = 85
        '
        'データ数
        '
        Me.データ数.DataPropertyName = "データ数"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.データ数.DefaultCellStyle = DataGridViewCellStyle4
        Me.データ数.HeaderText = "データ数"
        Me.データ数.Name = "データ数"
        Me.データ数.ReadOnly = True
        Me.データ数.Width = 85
        '
        '最大加速度
        '
        Me.最大加速度.DataPropertyName = "最大加速度"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.最大加速度.DefaultCellStyle = DataGridViewCellStyle5
        Me.最大加速度.HeaderText = "最大加速度"
        Me.最大加速度.Name = "最大加速度"
        Me.最大加速度.ReadOnly = True
        Me.最大加速度.Width = 90
        '
        'ユーザーメモ
        '
        Me.ユーザーメモ.DataPropertyName = "ユーザーメモ"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ユーザーメモ.DefaultCellStyle = DataGridViewCellStyle6
        Me.ユーザーメモ.HeaderText = "ユーザーメモ"
        Me.ユーザーメモ.Name = "ユーザーメモ"
        Me.ユーザーメモ.Width = 165
        '
        '入力波選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 499)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 400)
        Me.Name = "入力波選択"
        Me.Text = "入力波選択"
        CType(Me.DGV登録入力波一覧, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DT登録入力波一覧BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV登録入力波一覧 As DataGridView
    Friend WithEvents Label9 As Label
    Friend WithEvents Label加速度MAX As Label
    Friend WithEvents Label継続時間 As Label
    Friend WithEvents Labelデータ数 As Label
    Friend WithEvents キャンセルボタン As Button
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents 適用ボタン As Button
    Friend WithEvents OKボタン As Button
    Friend WithEvents DT登録データ追加 As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents DT登録入力波一覧BindingSource As BindingSource
    Friend WithEvents DS0 As DS0
    Friend WithEvents BT入力波詳細 As Button
    Friend WithEvents ファイル名 As DataGridViewTextBoxColumn
    Friend WithEvents 登録名 As DataGridViewTextBoxColumn
    Friend WithEvents 波の種類 As DataGridViewComboBoxColumn
    Friend WithEvents データ間隔 As DataGridViewTextBoxColumn
    Friend WithEvents データ数 As DataGridViewTextBoxColumn
    Friend WithEvents 最大加速度 As DataGridViewTextBoxColumn
    Friend WithEvents ユーザーメモ As DataGridViewTextBoxColumn
End Class
