Partial Class 地盤入力
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(地盤入力))
        Me.DGV地盤データ = New System.Windows.Forms.DataGridView()
        Me.層No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.深度 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.層厚 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.水位層 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.単重 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.N値 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.φ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.土質 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Vs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gmax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gmax拘束圧考慮 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.モデル = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.モデルID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.モデル設定 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.hmin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.地震波入力層 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.σv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.α = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hxω = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h_ω = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.拘束圧 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.拘束圧べき = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.表指定リニア数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.散乱減衰Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.f依存べき = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.材料ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM_Item_切り取り = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_貼り付け = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSM_Item_行を挿入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM_Item_行を削除 = New System.Windows.Forms.ToolStripMenuItem()
        Me.更新ボタン = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.GroupBoxVs = New System.Windows.Forms.GroupBox()
        Me.RB_Vs_水道指針 = New System.Windows.Forms.RadioButton()
        Me.RB_Vs_今井式 = New System.Windows.Forms.RadioButton()
        Me.RB_Vs_道示 = New System.Windows.Forms.RadioButton()
        Me.RB_Vs_直接入力 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxGmax = New System.Windows.Forms.GroupBox()
        Me.RB_Gmax_Vs推定 = New System.Windows.Forms.RadioButton()
        Me.RB_Gmax_直接入力 = New System.Windows.Forms.RadioButton()
        Me.LabelTip = New System.Windows.Forms.Label()
        Me.RTB説明 = New System.Windows.Forms.RichTextBox()
        Me.BT_ソート = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.DGV地盤データ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxVs.SuspendLayout()
        Me.GroupBoxGmax.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV地盤データ
        '
        Me.DGV地盤データ.AllowUserToAddRows = False
        Me.DGV地盤データ.AllowUserToDeleteRows = False
        Me.DGV地盤データ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV地盤データ.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV地盤データ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV地盤データ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.層No, Me.深度, Me.層厚, Me.水位層, Me.単重, Me.N値, Me.c, Me.φ, Me.土質, Me.Vs, Me.Gmax, Me.Gmax拘束圧考慮, Me.モデル, Me.モデルID, Me.モデル設定, Me.hmin, Me.地震波入力層, Me.σv, Me.α, Me.hxω, Me.h_ω, Me.拘束圧, Me.拘束圧べき, Me.表指定リニア数, Me.散乱減衰Type, Me.f依存べき, Me.材料ID})
        Me.DGV地盤データ.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV地盤データ.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV地盤データ.Location = New System.Drawing.Point(12, 3)
        Me.DGV地盤データ.Name = "DGV地盤データ"
        Me.DGV地盤データ.RowTemplate.Height = 21
        Me.DGV地盤データ.Size = New System.Drawing.Size(772, 252)
        Me.DGV地盤データ.TabIndex = 110
        '
        '層No
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        Me.層No.DefaultCellStyle = DataGridViewCellStyle10
        Me.層No.Frozen = True
        Me.層No.HeaderText = "層No"
        Me.層No.Name = "層No"
        Me.層No.ReadOnly = True
        Me.層No.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.層No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.層No.Width = 30
        '
        '深度
        '
        Me.深度.HeaderText = "深度 (m)"
        Me.深度.Name = "深度"
        Me.深度.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.深度.Width = 50
        '
        '層厚
        '
        Me.層厚.HeaderText = "層厚 (m)"
        Me.層厚.Name = "層厚"
        Me.層厚.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.層厚.Width = 50
        '
        '水位層
        '
        DataGridViewCellStyle3.NullValue = False
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.水位層.DefaultCellStyle = DataGridViewCellStyle3
        Me.水位層.HeaderText = "水位層"
        Me.水位層.Name = "水位層"
        Me.水位層.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.水位層.ToolTipText = "チェックした層の上面が地下水位高と設定されます"
        Me.水位層.Width = 50
        '
        '単重
        '
        Me.単重.HeaderText = "単位体積重量 (kN/m3)"
        Me.単重.Name = "単重"
        Me.単重.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.単重.Width = 50
        '
        'N値
        '
        Me.N値.HeaderText = "N値"
        Me.N値.Name = "N値"
        Me.N値.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.N値.Width = 50
        '
        'c
        '
        Me.c.HeaderText = "c (kN/m2)"
        Me.c.Name = "c"
        Me.c.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c.Visible = False
        Me.c.Width = 50
        '
        'φ
        '
        Me.φ.HeaderText = "φ (°)"
        Me.φ.Name = "φ"
        Me.φ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.φ.Visible = False
        Me.φ.Width = 50
        '
        '土質
        '
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.土質.DefaultCellStyle = DataGridViewCellStyle11
        Me.土質.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.土質.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.土質.HeaderText = "土質"
        Me.土質.Items.AddRange(New Object() {"沖積砂質土", "沖積粘性土", "洪積砂質土", "洪積粘性土"})
        Me.土質.Name = "土質"
        Me.土質.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.土質.Width = 90
        '
        'Vs
        '
        Me.Vs.HeaderText = "Vs (m/s)"
        Me.Vs.Name = "Vs"
        Me.Vs.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Vs.Width = 50
        '
        'Gmax
        '
        Me.Gmax.HeaderText = "Gmax (kN/m2)"
        Me.Gmax.Name = "Gmax"
        Me.Gmax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Gmax.Width = 70
        '
        'Gmax拘束圧考慮
        '
        Me.Gmax拘束圧考慮.HeaderText = "Gmax拘束圧考慮 (kN/m2)"
        Me.Gmax拘束圧考慮.Name = "Gmax拘束圧考慮"
        Me.Gmax拘束圧考慮.Visible = False
        Me.Gmax拘束圧考慮.Width = 70
        '
        'モデル
        '
        Me.モデル.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.モデル.HeaderText = "モデル"
        Me.モデル.Items.AddRange(New Object() {"", "弾性", "非線形(双曲線モデル)", "非線形(H-Dモデル)", "非線形(土研式モデル,砂質土)", "非線形(土研式モデル,沖積粘土)", "非線形(土研式モデル,洪積粘土)", "非線形(建築基準法モデル,砂)", "非線形(建築基準法モデル,粘土)", "非線形(R-Oモデル)", "非線形(直接表指定)"})
        Me.モデル.Name = "モデル"
        Me.モデル.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.モデル.Width = 200
        '
        'モデルID
        '
        Me.モデルID.HeaderText = "モデルID"
        Me.モデルID.Name = "モデルID"
        Me.モデルID.Visible = False
        '
        'モデル設定
        '
        Me.モデル設定.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.モデル設定.HeaderText = "モデル 詳細 設定"
        Me.モデル設定.Name = "モデル設定"
        Me.モデル設定.Width = 50
        '
        'hmin
        '
        Me.hmin.HeaderText = "hmin (%)"
        Me.hmin.Name = "hmin"
        Me.hmin.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.hmin.Width = 50
        '
        '地震波入力層
        '
        Me.地震波入力層.HeaderText = "地震波入力層"
        Me.地震波入力層.Name = "地震波入力層"
        Me.地震波入力層.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.地震波入力層.Width = 50
        '
        'σv
        '
        Me.σv.HeaderText = "σv(kN/m2)"
        Me.σv.Name = "σv"
        Me.σv.Visible = False
        '
        'α
        '
        Me.α.HeaderText = "α(γmax/γe)"
        Me.α.Name = "α"
        Me.α.Visible = False
        '
        'hxω
        '
        Me.hxω.HeaderText = "h・ω"
        Me.hxω.Name = "hxω"
        Me.hxω.Visible = False
        '
        'h_ω
        '
        Me.h_ω.HeaderText = "h／ω"
        Me.h_ω.Name = "h_ω"
        Me.h_ω.Visible = False
        '
        '拘束圧
        '
        Me.拘束圧.HeaderText = "拘束圧"
        Me.拘束圧.Name = "拘束圧"
        Me.拘束圧.Visible = False
        '
        '拘束圧べき
        '
        Me.拘束圧べき.HeaderText = "拘束圧べき"
        Me.拘束圧べき.Name = "拘束圧べき"
        Me.拘束圧べき.Visible = False
        '
        '表指定リニア数
        '
        Me.表指定リニア数.HeaderText = "表指定リニア数"
        Me.表指定リニア数.Name = "表指定リニア数"
        Me.表指定リニア数.Visible = False
        '
        '散乱減衰Type
        '
        Me.散乱減衰Type.HeaderText = "散乱減衰Type"
        Me.散乱減衰Type.Name = "散乱減衰Type"
        Me.散乱減衰Type.Visible = False
        '
        'f依存べき
        '
        Me.f依存べき.HeaderText = "f依存べき"
        Me.f依存べき.Name = "f依存べき"
        Me.f依存べき.Visible = False
        '
        '材料ID
        '
        Me.材料ID.HeaderText = "材料ID"
        Me.材料ID.Name = "材料ID"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM_Item_切り取り, Me.TSM_Item_コピー, Me.TSM_Item_貼り付け, Me.TSM_Item_削除, Me.ToolStripSeparator1, Me.TSM_Item_行を挿入, Me.TSM_Item_行を削除})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(171, 142)
        '
        'TSM_Item_切り取り
        '
        Me.TSM_Item_切り取り.Name = "TSM_Item_切り取り"
        Me.TSM_Item_切り取り.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.TSM_Item_切り取り.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_切り取り.Text = "切り取り(&T)"
        '
        'TSM_Item_コピー
        '
        Me.TSM_Item_コピー.Name = "TSM_Item_コピー"
        Me.TSM_Item_コピー.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TSM_Item_コピー.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_コピー.Text = "コピー(&C)"
        '
        'TSM_Item_貼り付け
        '
        Me.TSM_Item_貼り付け.Name = "TSM_Item_貼り付け"
        Me.TSM_Item_貼り付け.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.TSM_Item_貼り付け.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_貼り付け.Text = "貼り付け(&P)"
        '
        'TSM_Item_削除
        '
        Me.TSM_Item_削除.Name = "TSM_Item_削除"
        Me.TSM_Item_削除.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.TSM_Item_削除.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_削除.Text = "削除(&D)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'TSM_Item_行を挿入
        '
        Me.TSM_Item_行を挿入.Name = "TSM_Item_行を挿入"
        Me.TSM_Item_行を挿入.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_行を挿入.Text = "行を挿入"
        '
        'TSM_Item_行を削除
        '
        Me.TSM_Item_行を削除.Name = "TSM_Item_行を削除"
        Me.TSM_Item_行を削除.Size = New System.Drawing.Size(170, 22)
        Me.TSM_Item_行を削除.Text = "行を削除"
        '
        '更新ボタン
        '
        Me.更新ボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.更新ボタン.Location = New System.Drawing.Point(689, 261)
        Me.更新ボタン.Name = "更新ボタン"
        Me.更新ボタン.Size = New System.Drawing.Size(95, 36)
        Me.更新ボタン.TabIndex = 150
        Me.更新ボタン.Text = "更新"
        Me.更新ボタン.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 428)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(796, 22)
        Me.StatusStrip1.TabIndex = 160
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        '戻るボタン
        '
        Me.戻るボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.戻るボタン.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.戻るボタン.Location = New System.Drawing.Point(588, 261)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(95, 36)
        Me.戻るボタン.TabIndex = 140
        Me.戻るボタン.Text = "戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'GroupBoxVs
        '
        Me.GroupBoxVs.Controls.Add(Me.RB_Vs_水道指針)
        Me.GroupBoxVs.Controls.Add(Me.RB_Vs_今井式)
        Me.GroupBoxVs.Controls.Add(Me.RB_Vs_道示)
        Me.GroupBoxVs.Controls.Add(Me.RB_Vs_直接入力)
        Me.GroupBoxVs.Location = New System.Drawing.Point(22, 12)
        Me.GroupBoxVs.Name = "GroupBoxVs"
        Me.GroupBoxVs.Size = New System.Drawing.Size(199, 107)
        Me.GroupBoxVs.TabIndex = 10
        Me.GroupBoxVs.TabStop = False
        Me.GroupBoxVs.Text = "せん断波速度Vs"
        '
        'RB_Vs_水道指針
        '
        Me.RB_Vs_水道指針.AutoSize = True
        Me.RB_Vs_水道指針.Location = New System.Drawing.Point(6, 62)
        Me.RB_Vs_水道指針.Name = "RB_Vs_水道指針"
        Me.RB_Vs_水道指針.Size = New System.Drawing.Size(188, 16)
        Me.RB_Vs_水道指針.TabIndex = 40
        Me.RB_Vs_水道指針.TabStop = True
        Me.RB_Vs_水道指針.Text = "N値より推定(水道耐震工法指針)"
        Me.RB_Vs_水道指針.UseVisualStyleBackColor = True
        '
        'RB_Vs_今井式
        '
        Me.RB_Vs_今井式.AutoSize = True
        Me.RB_Vs_今井式.Location = New System.Drawing.Point(6, 40)
        Me.RB_Vs_今井式.Name = "RB_Vs_今井式"
        Me.RB_Vs_今井式.Size = New System.Drawing.Size(128, 16)
        Me.RB_Vs_今井式.TabIndex = 30
        Me.RB_Vs_今井式.TabStop = True
        Me.RB_Vs_今井式.Text = "N値より推定(今井式)"
        Me.RB_Vs_今井式.UseVisualStyleBackColor = True
        '
        'RB_Vs_道示
        '
        Me.RB_Vs_道示.AutoSize = True
        Me.RB_Vs_道示.Location = New System.Drawing.Point(6, 18)
        Me.RB_Vs_道示.Name = "RB_Vs_道示"
        Me.RB_Vs_道示.Size = New System.Drawing.Size(164, 16)
        Me.RB_Vs_道示.TabIndex = 20
        Me.RB_Vs_道示.TabStop = True
        Me.RB_Vs_道示.Text = "N値より推定(道路橋示方書)"
        Me.RB_Vs_道示.UseVisualStyleBackColor = True
        '
        'RB_Vs_直接入力
        '
        Me.RB_Vs_直接入力.AutoSize = True
        Me.RB_Vs_直接入力.Location = New System.Drawing.Point(6, 84)
        Me.RB_Vs_直接入力.Name = "RB_Vs_直接入力"
        Me.RB_Vs_直接入力.Size = New System.Drawing.Size(160, 16)
        Me.RB_Vs_直接入力.TabIndex = 50
        Me.RB_Vs_直接入力.TabStop = True
        Me.RB_Vs_直接入力.Text = "直接入力(PS検層結果など)"
        Me.RB_Vs_直接入力.UseVisualStyleBackColor = True
        '
        'GroupBoxGmax
        '
        Me.GroupBoxGmax.Controls.Add(Me.RB_Gmax_Vs推定)
        Me.GroupBoxGmax.Controls.Add(Me.RB_Gmax_直接入力)
        Me.GroupBoxGmax.Location = New System.Drawing.Point(227, 12)
        Me.GroupBoxGmax.Name = "GroupBoxGmax"
        Me.GroupBoxGmax.Size = New System.Drawing.Size(199, 63)
        Me.GroupBoxGmax.TabIndex = 60
        Me.GroupBoxGmax.TabStop = False
        Me.GroupBoxGmax.Text = "せん断弾性係数Gmax"
        '
        'RB_Gmax_Vs推定
        '
        Me.RB_Gmax_Vs推定.AutoSize = True
        Me.RB_Gmax_Vs推定.Location = New System.Drawing.Point(6, 18)
        Me.RB_Gmax_Vs推定.Name = "RB_Gmax_Vs推定"
        Me.RB_Gmax_Vs推定.Size = New System.Drawing.Size(141, 16)
        Me.RB_Gmax_Vs推定.TabIndex = 70
        Me.RB_Gmax_Vs推定.TabStop = True
        Me.RB_Gmax_Vs推定.Text = "Vsより計算(γ/g・Vs^2)"
        Me.RB_Gmax_Vs推定.UseVisualStyleBackColor = True
        '
        'RB_Gmax_直接入力
        '
        Me.RB_Gmax_直接入力.AutoSize = True
        Me.RB_Gmax_直接入力.Location = New System.Drawing.Point(6, 40)
        Me.RB_Gmax_直接入力.Name = "RB_Gmax_直接入力"
        Me.RB_Gmax_直接入力.Size = New System.Drawing.Size(71, 16)
        Me.RB_Gmax_直接入力.TabIndex = 80
        Me.RB_Gmax_直接入力.TabStop = True
        Me.RB_Gmax_直接入力.Text = "直接入力"
        Me.RB_Gmax_直接入力.UseVisualStyleBackColor = True
        '
        'LabelTip
        '
        Me.LabelTip.AutoSize = True
        Me.LabelTip.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTip.Location = New System.Drawing.Point(432, 9)
        Me.LabelTip.Name = "LabelTip"
        Me.LabelTip.Size = New System.Drawing.Size(27, 11)
        Me.LabelTip.TabIndex = 90
        Me.LabelTip.Text = "解説"
        '
        'RTB説明
        '
        Me.RTB説明.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTB説明.BackColor = System.Drawing.SystemColors.Menu
        Me.RTB説明.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RTB説明.Location = New System.Drawing.Point(434, 23)
        Me.RTB説明.Name = "RTB説明"
        Me.RTB説明.Size = New System.Drawing.Size(350, 98)
        Me.RTB説明.TabIndex = 100
        Me.RTB説明.TabStop = False
        Me.RTB説明.Text = ""
        '
        'BT_ソート
        '
        Me.BT_ソート.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BT_ソート.Location = New System.Drawing.Point(20, 261)
        Me.BT_ソート.Name = "BT_ソート"
        Me.BT_ソート.Size = New System.Drawing.Size(75, 23)
        Me.BT_ソート.TabIndex = 130
        Me.BT_ソート.Text = "ソート"
        Me.BT_ソート.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxVs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxGmax)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RTB説明)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelTip)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_ソート)
        Me.SplitContainer1.Panel2.Controls.Add(Me.戻るボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.更新ボタン)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DGV地盤データ)
        Me.SplitContainer1.Size = New System.Drawing.Size(796, 428)
        Me.SplitContainer1.SplitterDistance = 124
        Me.SplitContainer1.TabIndex = 101
        Me.SplitContainer1.TabStop = False
        '
        '地盤入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.戻るボタン
        Me.ClientSize = New System.Drawing.Size(796, 450)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "地盤入力"
        Me.Text = "地盤データ"
        CType(Me.DGV地盤データ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxVs.ResumeLayout(False)
        Me.GroupBoxVs.PerformLayout()
        Me.GroupBoxGmax.ResumeLayout(False)
        Me.GroupBoxGmax.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV地盤データ As DataGridView
    Friend WithEvents 更新ボタン As Button
    Friend WithEvents StatusStrip1 As StatusStrip
End Class
