''' <summary>
''' Shows and edits the parameters of the layers whose ground model is "非線形(双曲線モデル)" in
''' DataGridView1, one grid row per layer. The grid is filled from the owner 地盤入力 form's layer grid
''' and from a copy of its material table. Editing a cell recomputes the dependent cells of that row
''' and redraws the G/Gmax and h curves for it. The radio buttons and check boxes decide which
''' columns are shown, typed in or derived. 更新 fills in any blank cells and writes values, switch
''' states and tabulated curve points back to the owner. isProgrammaticChange is shared by all
''' handlers and stops cell writes made by the code from starting more recalculation.
''' </summary>
Public Class 材料入力07双曲線モデル

    ''' <summary>
    ''' Compared with each layer's "モデル" cell in the owner grid. Only rows whose text matches
    ''' exactly are editable, recomputed and saved with values. Every other row is cleared.
    ''' </summary>
    Private ReadOnly 選択モデル As String = "非線形(双曲線モデル)"
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数                 '表示前の層メモリ数の値を格納しておく
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数         '表示前のリニアメモリ数の値を格納しておく
    ''' <summary>
    ''' Written into blank hmin cells of matching rows by データ自動修正.
    ''' </summary>
    Private ReadOnly hmin初期値 As Double = 0.0
    '設定状態の保持/復元用
    Private ReadOnly hmin_temp(層メモリ数 - 1) As Double?
    ''' <summary>
    ''' This class never assigns it directly. It is passed to each Mat_モデル_双曲線 call and afterwards
    ''' read as the number of DTグラフ rows to plot or store.
    ''' </summary>
    Private 表指定リニア数 As Integer

    ''' <summary>
    ''' A private copy of the owner's table, read by データ取込_DGV and 初期設定_スイッチ. データ登録 writes into the
    ''' owner's table instead, so this copy can be disposed on close without touching the owner's
    ''' data.
    ''' </summary>
    Dim DTMat双曲線モデル As DataTable                                          '計算用データテーブル
    ''' <summary>
    ''' Working table for the curve (columns γ, G/Gmax, h). Mat_モデル_双曲線 fills it for one layer at a
    ''' time.
    ''' </summary>
    Dim DTグラフ As New DataTable()
    ''' <summary>
    ''' A plain Boolean, not a counter. Any method that sets it and resets it in Finally also clears
    ''' it for a caller that had set it before.
    ''' </summary>
    Private isProgrammaticChange As Boolean = False                             ' プログラムによる値変更中を示すフラグ
    Private 親フォーム As 地盤入力
    Private ReadOnly chartFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)    ' Chart用Fontオブジェクトキャッシュ
    ''' <summary>
    ''' A positive x is needed because the X axis is logarithmic and cannot plot 0. The same value
    ''' is the lower limit for 基準ひずみ in GetColumnConfig.
    ''' </summary>
    Private Const ダミーγ As Double = 1.0E-07                                   ' lnγ=-16.118096, logγ=-7.0

#Region "初期処理"
    ''' <summary>
    ''' Builds the form in a fixed order: the owner check, a copy of the material table, grid
    ''' layout, grid values, switches, chart, and finally the initial cell focus.
    ''' </summary>
    Private Sub 材料入力07双曲線モデル_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'オーナー（地盤入力）を取得し、設定DTに反映
        親フォーム = TryCast(Me.Owner, 地盤入力)
        ' Without the owner nothing can be loaded. Close is posted through BeginInvoke so the form
        ' closes after Load has returned, not while Load is still running.
        If 親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New Action(Sub() Me.Close()))
            Return   ' Load処理を即中断
        End If

        ' The flag is set before any grid writes so that CellValueChanged, CellEnter and the
        ' switch handlers ignore the values filled in during loading.
        With Me
            '■ DataGridView初期化中は再計算を抑止（セル入力時の再帰変更を防ぐ）
            Me.isProgrammaticChange = True

            '初期設定
            ダブルバッファ有効化(.DataGridView1)

            .SuspendLayout()
            Try
                ' The license state from TOP画面 decides whether results can be sent back. The grid
                ' itself can still be edited without it.
                .更新ボタン.Enabled = TOP画面.ライセンス状態

                'データをコピー(文字列→数値変換テーブル)
                If 親フォーム.DTMat双曲線モデル IsNot Nothing Then
                    ' Works on a copy so that edits made here reach the owner only through データ登録
                    ' when 更新 is pressed.
                    Me.DTMat双曲線モデル = 親フォーム.DTMat双曲線モデル.Copy()
                Else
                    Me.DTMat双曲線モデル = New DataTable
                End If

                ' Order matters here. The rows must exist before データ取込_DGV writes into them, and
                ' the values must be present before 初期設定_スイッチ recomputes rows and checks hmin.
                Call 初期設定_DGV()             'DataGridView初期設定
                Call データ取込_DGV()           'DataGridView値反映
                Call 初期設定_スイッチ()        'チェック、ラジオボタン初期設定
                Call 初期設定_Chart()           'Chart初期設定

                .ContextMenuStrip = Nothing         '右クリックメニュー
                .ToolStripStatusLabel1.Text = String.Empty  'ステータスラベル初期化

                '■ 初回フォーカスは最初の編集可能セル(基準ひずみ列)へ
                If .DataGridView1.RowCount > 0 AndAlso .DataGridView1.Columns.Contains("基準ひずみ") Then
                    ' Finds the first row with a numeric 基準ひずみ and focuses the leftmost editable,
                    ' visible cell in it. If no row qualifies, CurrentCell is left as the grid set
                    ' it.
                    For i As Integer = 0 To Math.Min(層メモリ数 - 1, .DataGridView1.RowCount - 1)
                        Dim v = .DataGridView1("基準ひずみ", i).Value
                        If v IsNot Nothing AndAlso IsNumeric(v) Then
                            For c As Integer = 0 To .DataGridView1.ColumnCount - 1
                                Dim cell = .DataGridView1(c, i)
                                If Not cell.ReadOnly AndAlso cell.Visible Then
                                    .DataGridView1.CurrentCell = cell
                                    ' This Return leaves the Try block, but Finally still runs, so
                                    ' ResumeLayout and the reset of the flag happen on this path
                                    ' as well.
                                    Return
                                End If
                            Next
                        End If
                    Next
                End If
            Catch ex As Exception
                ' 初期化エラー（MessageBox で通知＋画面クローズ）
                MessageBox.Show("画面の初期化中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BeginInvoke(New Action(Sub() Me.Close()))
            Finally
                ' Runs on success, on the early Return and on failure, so layout is always resumed
                ' and the guard is released.
                .ResumeLayout()
                Me.isProgrammaticChange = False
            End Try
        End With
    End Sub

    ''' <summary>
    ''' DataGridViewの初期設定処理
    ''' </summary>
    Private Sub 初期設定_DGV()
        ' 列のデフォルトスタイル適用が複数回発生しないよう、参照をキャッシュ
        With Me.DataGridView1.Columns
            ' Column alignment, width and sort mode are set first. The loop below then adds
            ' exactly 層メモリ数 rows, so grid row i is layer i of the owner's grid.
            .Item("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("N値").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("c").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("φ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("σv").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("τmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("Gmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("基準ひずみ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Item("層No").Width = 30
            .Item("N値").Width = 70
            .Item("c").Width = 70
            .Item("φ").Width = 70
            .Item("σv").Width = 70
            .Item("τmax").Width = 70
            .Item("Gmax").Width = 70
            .Item("基準ひずみ").Width = 70
            .Item("hmin").Width = 70

            .Item("層No").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("N値").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("c").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("φ").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("σv").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("τmax").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("Gmax").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("基準ひずみ").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("hmin").SortMode = DataGridViewColumnSortMode.NotSortable

        End With

        With Me.DataGridView1
            '列ヘッダー非表示
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            '追加行(最終行に表示される"*"マーク)を非表示
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False

            '数値指定
            .Columns("層No").ValueType = GetType(Integer)
            ' Typed columns let the grid parse and format input as numbers. Cells that hold DBNull
            ' stay blank.
            .Columns("N値").ValueType = GetType(Double)
            .Columns("c").ValueType = GetType(Double)
            .Columns("φ").ValueType = GetType(Double)
            .Columns("σv").ValueType = GetType(Double)
            .Columns("τmax").ValueType = GetType(Double)
            .Columns("Gmax").ValueType = GetType(Double)
            .Columns("基準ひずみ").ValueType = GetType(Double)
            .Columns("hmin").ValueType = GetType(Double)

            .Columns("層No").DefaultCellStyle.Format = "N0"
            .Columns("N値").DefaultCellStyle.Format = "0.0"
            .Columns("c").DefaultCellStyle.Format = "0.0"
            .Columns("φ").DefaultCellStyle.Format = "0.0"
            .Columns("σv").DefaultCellStyle.Format = "0.0"
            .Columns("τmax").DefaultCellStyle.Format = "0.0"
            .Columns("Gmax").DefaultCellStyle.Format = "0.0"
            ' Seven decimals are needed because reference strains are small. For example,
            ' 0.0013540 would display as 0.0 under the 0.0 format used by the other columns.
            .Columns("基準ひずみ").DefaultCellStyle.Format = "0.0000000"
            .Columns("hmin").DefaultCellStyle.Format = "0.0"
        End With

        ' Color.Empty sets no colour in the cell style, so the inherited column style decides the
        ' background. Style_EditDisable forces the grey control colour.
        Dim Style_EditEnable As New DataGridViewCellStyle With {
            .BackColor = Color.Empty
        }
        Dim Style_EditDisable As New DataGridViewCellStyle With {
            .BackColor = SystemColors.Control
        }

        '行指定
        For i As Integer = 0 To 層メモリ数 - 1

            '行追加 
            DataGridView1.Rows.Add()

            '選択モデルか
            Dim teEvaluationModel As Object = 親フォーム.DGV地盤データ("モデル", i).Value
            ' Per-cell ReadOnly is set here for each row. スイッチによるDGV表示設定 later sets ReadOnly on
            ' whole columns, and for read-only purposes the grid treats a cell as read-only if
            ' either its row or its column is.
            If teEvaluationModel IsNot Nothing AndAlso teEvaluationModel.ToString = 選択モデル Then

                DataGridView1("c", i).ReadOnly = False
                DataGridView1("φ", i).ReadOnly = False
                DataGridView1("τmax", i).ReadOnly = False
                DataGridView1("基準ひずみ", i).ReadOnly = False
                DataGridView1("hmin", i).ReadOnly = False

                DataGridView1("c", i).Style = Style_EditEnable
                DataGridView1("φ", i).Style = Style_EditEnable
                DataGridView1("τmax", i).Style = Style_EditEnable
                DataGridView1("基準ひずみ", i).Style = Style_EditEnable
                DataGridView1("hmin", i).Style = Style_EditEnable

            Else

                ' Rows of other models are locked and greyed in every editable column, so their
                ' cleared values cannot be typed over.
                DataGridView1("c", i).ReadOnly = True
                DataGridView1("φ", i).ReadOnly = True
                DataGridView1("τmax", i).ReadOnly = True
                DataGridView1("基準ひずみ", i).ReadOnly = True
                DataGridView1("hmin", i).ReadOnly = True

                DataGridView1("c", i).Style = Style_EditDisable
                DataGridView1("φ", i).Style = Style_EditDisable
                DataGridView1("τmax", i).Style = Style_EditDisable
                DataGridView1("基準ひずみ", i).Style = Style_EditDisable
                DataGridView1("hmin", i).Style = Style_EditDisable

            End If
        Next

        '編集不可セル変更(同じColumnCollection参照)
        With Me.DataGridView1.Columns
            ' These three columns are always read-only. σv and Gmax are copied from the owner's
            ' grid, and 層No is the layer number.
            .Item("層No").ReadOnly = True
            .Item("σv").ReadOnly = True
            .Item("Gmax").ReadOnly = True
        End With

        '列の既定セル色
        For Each colName In {"層No", "σv", "τmax", "Gmax"}
            ' τmax is greyed by default here. スイッチによるDGV表示設定 clears or sets its colour again
            ' depending on the mode.
            With Me.DataGridView1.Columns(colName).DefaultCellStyle
                .BackColor = SystemColors.Control
                .ForeColor = SystemColors.ControlDark
            End With
        Next


        'N値がNone、または非表示(=改良地盤)ならDGV設定を更新
        If 親フォーム.DGV地盤データ.Columns.Contains("N値") AndAlso Not 親フォーム.DGV地盤データ.Columns("N値").Visible Then

            '行指定
            For i As Integer = 0 To 層メモリ数 - 1

                '対象モデルでないなら処理中断
                Dim teEvaluationModel As Object = 親フォーム.DGV地盤データ("モデル", i).Value
                ' N値 is opened for editing only when the owner's N値 column exists and is hidden.
                ' In that case it is editable only on rows of this model.
                If teEvaluationModel Is Nothing OrElse teEvaluationModel.ToString <> 選択モデル Then
                    DataGridView1("N値", i).ReadOnly = True
                    DataGridView1("N値", i).Style = Style_EditDisable
                    Continue For
                End If

                ' Matching rows get an editable N値 cell, so N値 can be entered here and is written
                ' back by データ登録.
                DataGridView1("N値", i).ReadOnly = False
                DataGridView1("N値", i).Style = Style_EditEnable

            Next

        End If

        '右クリックメニュー設定
        DataGridView1.Columns.Item(0).ContextMenuStrip = ContextMenuStrip1
        ' The same menu is attached to the grid and to its first column, so a right click on any
        ' cell reaches the cut, copy, paste and delete handlers.
        DataGridView1.ContextMenuStrip = ContextMenuStrip1

    End Sub

    ''' <summary>
    ''' データグリッドデータの取込み
    ''' </summary>
    Private Sub データ取込_DGV()

        ' For each layer, fills the row from the owner's grid and from the material row chosen by
        ' the layer's 材料ID. Rows of other models keep only their layer number.
        For i As Integer = 0 To 層メモリ数 - 1

            'チェック用変数
            Dim strModel As Object = 親フォーム.DGV地盤データ("モデル", i).Value

            '選択モデルの行設定
            If If(strModel IsNot Nothing, strModel.ToString(), "") = 選択モデル Then

                'No,N値,物性値設定
                Dim teMatID_obj As Object = 親フォーム.DGV地盤データ("材料ID", i).Value
                ' 材料ID is one-based in the owner grid and becomes a zero-based row index. For
                ' example, 材料ID 3 gives row 2. An empty or non-numeric ID gives -1, which turns
                ' hasMatRow off below.
                Dim tateMatID As Integer = If(teMatID_obj Is Nothing OrElse Not IsNumeric(teMatID_obj) = True, -1, CInt(teMatID_obj) - 1)
                DataGridView1("層No", i).Value = i + 1
                DataGridView1("N値", i).Value = 親フォーム.DGV地盤データ("N値", i).Value         'N値
                DataGridView1("σv", i).Value = 親フォーム.DGV地盤データ("σv", i).Value           'σv
                DataGridView1("Gmax", i).Value = 親フォーム.DGV地盤データ("Gmax", i).Value       'Gmax

                ' 行インデックス範囲チェック
                Dim hasMatRow As Boolean = (Me.DTMat双曲線モデル IsNot Nothing) AndAlso (tateMatID >= 0) AndAlso (tateMatID < Me.DTMat双曲線モデル.Rows.Count)
                ' c and φ prefer the saved material values and fall back to the owner's grid when
                ' the material row is missing or its value is not numeric.
                If hasMatRow AndAlso IsNumeric(Me.DTMat双曲線モデル.Rows(tateMatID).Item("c")) Then
                    DataGridView1("c", i).Value = Me.DTMat双曲線モデル.Rows(tateMatID).Item("c")
                Else
                    DataGridView1("c", i).Value = 親フォーム.DGV地盤データ("c", i).Value
                End If

                If hasMatRow AndAlso IsNumeric(Me.DTMat双曲線モデル.Rows(tateMatID).Item("φ")) Then
                    DataGridView1("φ", i).Value = Me.DTMat双曲線モデル.Rows(tateMatID).Item("φ")
                Else
                    DataGridView1("φ", i).Value = 親フォーム.DGV地盤データ("φ", i).Value
                End If

                ' τmax, 基準ひずみ and hmin come only from the material table. Without a material row
                ' they are left blank for データ自動修正 to derive.
                If hasMatRow Then
                    DataGridView1("τmax", i).Value = Me.DTMat双曲線モデル.Rows(tateMatID).Item("τmax")
                    DataGridView1("基準ひずみ", i).Value = Me.DTMat双曲線モデル.Rows(tateMatID).Item("基準ひずみ")
                    DataGridView1("hmin", i).Value = Me.DTMat双曲線モデル.Rows(tateMatID).Item("hmin")
                Else
                    DataGridView1("τmax", i).Value = DBNull.Value
                    DataGridView1("基準ひずみ", i).Value = DBNull.Value
                    DataGridView1("hmin", i).Value = DBNull.Value
                End If

            Else
                ' Rows of other models get only their layer number, so every row still shows which
                ' layer it is.
                DataGridView1("層No", i).Value = i + 1
                DataGridView1("N値", i).Value = DBNull.Value
                DataGridView1("c", i).Value = DBNull.Value
                DataGridView1("φ", i).Value = DBNull.Value
                DataGridView1("σv", i).Value = DBNull.Value
                DataGridView1("τmax", i).Value = DBNull.Value
                DataGridView1("Gmax", i).Value = DBNull.Value
                DataGridView1("基準ひずみ", i).Value = DBNull.Value
                DataGridView1("hmin", i).Value = DBNull.Value
            End If
        Next

        ' Blank cells of matching rows are filled straight away, so the grid shows derived values
        ' on first display.
        Call データ自動修正()

    End Sub

    ''' <summary>
    ''' チェックボックス類の初期設定
    ''' </summary>
    Private Sub 初期設定_スイッチ()

        '初期設定
        If GetSafeDTtoInt(Me.DTMat双曲線モデル, "RB_γr直接", 0, 0) = 0 Then
            ' The switch states are stored in row 0 of the material table, the same place データ登録
            ' writes them. A value of 0 in RB_γr直接 selects direct entry of the reference strain.
            Me.RB_基準ひずみ.Checked = True
        Else
            Me.RB_τf.Checked = True
        End If
        ' CB_cφ推定 is read from the column "CB_γr推定", the same column that データ登録 writes it to.
        If Me.DTMat双曲線モデル IsNot Nothing AndAlso Me.DTMat双曲線モデル.Rows.Count > 0 Then
            Me.CB_c推定.Checked = GetSafeDTtoBoolean(Me.DTMat双曲線モデル, "CB_c推定", 0, False)
            Me.CB_φ推定.Checked = GetSafeDTtoBoolean(Me.DTMat双曲線モデル, "CB_φ推定", 0, False)
            Me.CB_cφ推定.Checked = GetSafeDTtoBoolean(Me.DTMat双曲線モデル, "CB_γr推定", 0, False)
        End If

        'スイッチによるDataGridView表示設定
        Call スイッチによるDGV表示設定()

        '保持
        For i As Integer = 0 To 層メモリ数 - 1
            ' Rows of the material table are taken in order, so the saved hmin of material k lands
            ' in hmin_temp(k). CB_hmin_CheckedChanged relies on this by indexing hmin_temp with
            ' the zero-based material ID.
            If Me.DTMat双曲線モデル IsNot Nothing AndAlso i < Me.DTMat双曲線モデル.Rows.Count AndAlso IsNumeric(Me.DTMat双曲線モデル(i)("hmin")) Then
                Me.hmin_temp(i) = CDbl(Me.DTMat双曲線モデル(i)("hmin"))
            Else
                Me.hmin_temp(i) = Nothing
            End If
        Next

        '表指定 hminチェックボックス状態復元
        Dim hLoad As Boolean = False
        For i As Integer = 0 To 層メモリ数 - 1
            ' The hmin column starts visible only if some row has hmin greater than 0. A table
            ' where every hmin is 0 or blank starts with the column hidden.
            If IsNumeric(Me.DataGridView1("hmin", i).Value) AndAlso CDbl(Me.DataGridView1("hmin", i).Value) > 0 Then
                hLoad = True
                Exit For
            End If
        Next
        ' Changing CB_hmin.Checked raises CB_hmin_CheckedChanged, which does not consult
        ' isProgrammaticChange, so the restore or save logic there runs whenever the state
        ' actually changes.
        Me.DataGridView1.Columns("hmin").Visible = hLoad
        Me.CB_hmin.Checked = hLoad

    End Sub

    ''' <summary>
    ''' Chart表示設定
    ''' </summary>
    Private Sub 初期設定_Chart()
        'データテーブルに列追加(γと計算で得られる剛性比、減衰定数)
        If Me.DTグラフ.Columns.Count = 0 Then
            ' The columns are added only once, so the method can be called again without adding
            ' them twice. Rows are rebuilt on every call.
            Me.DTグラフ.Columns.Add("γ", GetType(Double))
            Me.DTグラフ.Columns.Add("G/Gmax", GetType(Double))
            Me.DTグラフ.Columns.Add("h", GetType(Double))
        End If

        '行追加
        Me.DTグラフ.Rows.Clear()
        ' Eleven strain points are spread half a decade apart across the chart's X range.
        For ii As Integer = 0 To 10
            Dim newRow As DataRow = Me.DTグラフ.NewRow()
            ' Each ii gives γ = 10^(-6 + 0.5·ii). For example, ii = 0 gives 1e-6, ii = 3 gives
            ' about 3.16e-5, and ii = 10 gives 0.1. These match AxisX.Minimum and AxisX.Maximum.
            newRow("γ") = 10 ^ (-6 + 0.5 * ii)
            Me.DTグラフ.Rows.Add(newRow)
        Next

        'シリーズ定義
        With Me.Chart1.Series
            .Clear()                '消去
            .Add("G/Gmax")          '追加
            .Add("h")

            ' h is in percent and uses the secondary axis, whose maximum グラフ作図 adjusts. G/Gmax
            ' stays on the primary axis, which runs from 0 to 1.
            .Item("h").YAxisType = DataVisualization.Charting.AxisType.Secondary

            '描画設定
            .Item("G/Gmax").BorderWidth = 2
            .Item("G/Gmax").Color = SystemColors.Highlight
            .Item("G/Gmax").ChartType = DataVisualization.Charting.SeriesChartType.Line

            .Item("h").BorderWidth = 2
            .Item("h").Color = Color.OrangeRed
            .Item("h").ChartType = DataVisualization.Charting.SeriesChartType.Line

            ' Each series starts with one point at ダミーγ. グラフ作図 puts the same point back whenever a
            ' row has no reference strain.
            .Item("G/Gmax").Points.AddXY(ダミーγ, 0)   'ダミーデータ
            .Item("h").Points.AddXY(ダミーγ, 0)
        End With

        With Chart1.ChartAreas.Item(0)

            'タイトル
            .AxisX.Title = "ひずみγ"
            .AxisY.Title = "G/Gmax"
            .AxisY2.Title = "減衰定数h(%)"

            ' The X labels use exponent format because the log axis spans five decades.
            .AxisX.LabelStyle.Format = "0.E+00"
            .AxisY.LabelStyle.Format = "0.0"
            .AxisY2.LabelStyle.Format = "0.0"

            .Position.X = 5.0
            .Position.Width = 95.0
            .Position.Y = 15.0
            .Position.Height = 75.0

            'スケール表示設定
            .AxisX.LabelStyle.Font = Me.chartFont
            .AxisY.LabelStyle.Font = Me.chartFont
            .AxisY2.LabelStyle.Font = Me.chartFont

            'タイトル表示設定
            .AxisX.TitleFont = Me.chartFont
            .AxisY.TitleFont = Me.chartFont
            .AxisY2.TitleFont = Me.chartFont

            'スケール設定
            .AxisX.IsLogarithmic = True  'X軸対数表示
            ' These limits are fixed for the X axis and the primary Y axis. Only AxisY2.Maximum is
            ' changed later, by グラフ作図.
            .AxisX.Minimum = 0.000001
            .AxisX.Maximum = 0.1
            .AxisY.Minimum = 0
            .AxisY.Maximum = 1
            .AxisY2.Minimum = 0
            .AxisY2.Maximum = 30

        End With

        With Chart1.Legends.Item(0)
            .Position.Auto = True            '自動位置
            .Alignment = StringAlignment.Center
            .Docking = DataVisualization.Charting.Docking.Top
            .Enabled = True
        End With

    End Sub

    ''' <summary>
    ''' c(セル範囲指定）
    ''' </summary>
    Private Function 自動設定_c(NRow As Integer) As Object

        ' Returns DBNull for a row index outside the grid or a non-numeric N値. A blank result
        ' makes later steps in the chain blank as well.
        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value

        Dim DGVValue_N値 As Object = DataGridView1("N値", NRow).Value

        If Not IsNumeric(DGVValue_N値) Then Return DBNull.Value

        Dim N値基準 As Double = Convert.ToDouble(DGVValue_N値)

        ' Uses c = 6.25·N, the comment's qu/2 with qu = 12.5N. For example, N = 10 gives 62.5. The
        ' raw value is returned through 範囲補正 for the "c" column.
        Return 範囲補正("c", 6.25 * N値基準, AddressOf GetColumnConfig)     'c=qu/2、qu=12.5N

    End Function

    ''' <summary>
    ''' φ(セル範囲指定）
    ''' </summary>
    Private Function 自動設定_φ(NRow As Integer) As Object

        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value

        Dim DGVValue_N値 As Object = DataGridView1("N値", NRow).Value

        If Not IsNumeric(DGVValue_N値) Then Return DBNull.Value

        Dim N値基準 As Double = Convert.ToDouble(DGVValue_N値)

        ' For example, N = 10 gives √200 + 15 ≈ 29.1 degrees, which is then passed through 範囲補正
        ' for the "φ" column.
        Return 範囲補正("φ", Math.Sqrt(20 * N値基準) + 15, AddressOf GetColumnConfig)   'φ=√(20N)+15

    End Function

    ''' <summary>
    ''' τmax(セル範囲指定）
    ''' </summary>
    Private Function 自動設定_τmax(NRow As Integer) As Object

        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value

        Dim DGVValue_c As Object = DataGridView1("c", NRow).Value
        Dim DGVValue_φ As Object = DataGridView1("φ", NRow).Value
        Dim DGVValue_σv As Object = DataGridView1("σv", NRow).Value

        ' All three inputs must be numeric. When c or φ has just been derived by 自動設定_c or 自動設定_φ,
        ' this reads those new values, because 自動セル更新 and データ自動修正 write them into the grid first.
        If Not IsNumeric(DGVValue_c) OrElse Not IsNumeric(DGVValue_φ) OrElse Not IsNumeric(DGVValue_σv) Then Return DBNull.Value

        Dim c基準 As Double = Convert.ToDouble(DGVValue_c)      '粘着力c[kN/m2]
        Dim φ基準 As Double = Convert.ToDouble(DGVValue_φ)      '内部摩擦角φ[度]
        Dim σv基準 As Double = Convert.ToDouble(DGVValue_σv)    '鉛直有効主応力σv[kN/m2]

        ' φ is converted from degrees to radians before Tan. For example, c = 10, σv = 100 and φ =
        ' 30 give 10 + 100·0.5774 ≈ 67.7.
        Return 範囲補正("τmax", c基準 + (σv基準 * Math.Tan((φ基準 / 180.0) * Math.PI)), AddressOf GetColumnConfig)  'τmax=c+σv*Tanφ

    End Function

    ''' <summary>
    ''' γr(セル範囲指定）
    ''' </summary>
    Private Function 自動設定_基準ひずみ(NRow As Integer) As Object

        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value

        Dim DGVValue_τmax As Object = DataGridView1("τmax", NRow).Value
        Dim DGVValue_Gmax As Object = DataGridView1("Gmax", NRow).Value

        If Not IsNumeric(DGVValue_τmax) OrElse Not IsNumeric(DGVValue_Gmax) Then Return DBNull.Value

        Dim τmax基準 As Double = Convert.ToDouble(DGVValue_τmax)
        Dim Gmax基準 As Double = Convert.ToDouble(DGVValue_Gmax)

        ' A zero or negative Gmax gives a blank result instead of a division by zero or a negative
        ' strain.
        If Gmax基準 <= 0 Then Return DBNull.Value

        ' For example, τmax = 67.7 and Gmax = 50000 give 0.001354. The result then passes through
        ' 範囲補正 with the 基準ひずみ limits from GetColumnConfig, whose lower limit is ダミーγ.
        Return 範囲補正("基準ひずみ", τmax基準 / Gmax基準, AddressOf GetColumnConfig)  '基準ひずみ=τmax/Gmax

    End Function

#End Region

#Region "更新ボタン押下処理"

    ''' <summary>
    ''' Check, complete, save, mark the owner's rows, then close. The order matters, because データ登録
    ''' computes curves from the completed 基準ひずみ and hmin cells.
    ''' </summary>
    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        'エラーチェック（基準ひずみが空白かどうか)
        If エラーチェック_セル空白() Then
            MessageBox.Show("未入力の箇所があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' Returning here leaves the form open with its edits, so the user can fill in the
            ' missing reference strains.
            Return      'モーダルレス表示だったときのため最後まで処理をさせないようにする
        End If

        '入力データを必要に応じて自動修正
        Call データ自動修正()

        'データグリッドデータの登録
        Call データ登録()

        '基礎データフラグ更新
        If 親フォーム IsNot Nothing Then
            ' Only rows of this model are marked "設定", and the cleared ForeColor lets the cell
            ' fall back to its inherited colour. Rows of other models keep their existing flag.
            For i As Integer = 0 To 層メモリ数 - 1

                '変数定義
                Dim tEvaluationModel As Object = 親フォーム.DGV地盤データ("モデル", i).Value

                If tEvaluationModel IsNot Nothing AndAlso tEvaluationModel.ToString = 選択モデル Then
                    親フォーム.DGV地盤データ("モデル設定", i).Value = "設定"      '基礎データフラグ
                    親フォーム.DGV地盤データ("モデル設定", i).Style.ForeColor = Nothing
                End If
            Next
        End If

        ' Closing raises FormClosed, which disposes the local tables after their values have been
        ' written to the owner.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Disposes the cached font and the two tables this form owns. The local DTMat双曲線モデル is a copy,
    ''' so the owner's table is not affected.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        chartFont?.Dispose()        'Chartフォント
        DTMat双曲線モデル?.Dispose()
        DTグラフ?.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Declared WithEvents so that each editing TextBox returned by HandleEditingControlShowing
    ''' gets the KeyPress handler below. Assigning a new control moves the handler from the old one
    ''' to the new one.
    ''' </summary>
    Private WithEvents EditingTextBox As TextBox = Nothing

    ''' <summary>
    ''' 列名から設定を返す
    ''' </summary>
    ''' <param name="colName">列名</param>
    ''' <returns>設定</returns>
    ''' <remarks></remarks>
    Private Function GetColumnConfig(colName As String) As ColumnConfig?

        ' Limits, decimal places and unit for each editable column. These are passed as a delegate
        ' to the input, validation, guide, paste and range helpers.
        Select Case colName
            Case "N値"
                Return New ColumnConfig() With {
                    .MinValue = 0,
                    .MaxValue = 300,
                    .DecimalPlaces = 1,
                    .Unit = ""
                }
            Case "c"
                Return New ColumnConfig() With {
                    .MinValue = 0,
                    .MaxValue = 9999.9,
                    .DecimalPlaces = 1,
                    .Unit = "kN/m2"
                }
            Case "φ"
                Return New ColumnConfig() With {
                    .MinValue = 0,
                    .MaxValue = 99.9,
                    .DecimalPlaces = 1,
                    .Unit = "度"
                }
            Case "τmax"
                Return New ColumnConfig() With {
                    .MinValue = 0,
                    .MaxValue = 999999.9,
                    .DecimalPlaces = 1,
                    .Unit = "kN/m2"
                }
            ' The lower limit is ダミーγ rather than 0, and the seven decimal places match the
            ' column's 0.0000000 format.
            Case "基準ひずみ"
                Return New ColumnConfig() With {
                    .MinValue = ダミーγ,
                    .MaxValue = 1.0,
                    .DecimalPlaces = 7,
                    .Unit = ""
                }
            ' hmin is a percentage, so its range is 0 to 100.
            Case "hmin"
                Return New ColumnConfig() With {
                    .MinValue = 0,
                    .MaxValue = 100,
                    .DecimalPlaces = 1,
                    .Unit = "%"
                }
            ' 層No, σv and Gmax, like any unlisted name, get no configuration. They are read-only
            ' here.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Keeps the current editing control in EditingTextBox, which ties the KeyPress handler below
    ''' to it.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing

        '編集コントロール表示時の処理
        Me.EditingTextBox = HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)

    End Sub

    ''' <summary>
    ''' Filters keystrokes in the active editor according to the column's configuration.
    ''' </summary>
    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress

        '文字入力時の処理
        HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)

    End Sub

    ''' <summary>
    ''' Validation uses the same configuration as key filtering, so pasted or typed text is checked
    ''' against the same range.
    ''' </summary>
    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

        '値の検証処理
        HandleCellValidating(sender, e, AddressOf GetColumnConfig)

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Shows an input guide for the clicked cell in the status label. Clicks made while the
        ' code is changing cells are ignored.
        If Me.isProgrammaticChange Then Return          'プログラムによる一括変更中は処理をスキップ
        セルクリック_入力ガイド表示(Me.DataGridView1, e, Me.ToolStripStatusLabel1, Me.選択モデル, AddressOf GetColumnConfig, -1)
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' プログラムによる一括変更中ならスキップ（セル自動設定などで使用）
        If Me.isProgrammaticChange Then Return
        ' The guard above ignores changes made by the code itself. Only user edits reach the
        ' recalculation.
        Dim col As Integer = e.ColumnIndex
        Dim i As Integer = e.RowIndex

        ' Header cells (index -1) and rows beyond the layer count are ignored.
        If i < 0 OrElse i >= 層メモリ数 OrElse col < 0 Then Return
        'セル変更履歴判断(相互関係)
        Try
            '再帰変更ガードをON
            Me.isProgrammaticChange = True
            ' The flag is raised first so that the writes made by 自動セル更新 do not call this handler
            ' again. The graph is drawn after the row has been updated, so it uses the new 基準ひずみ.
            Call 自動セル更新(i)
            Call グラフ作図(i)
        Finally
            Me.isProgrammaticChange = False
        End Try

    End Sub

    ''' <summary>
    ''' Delete and Backspace clear the selected cells instead of being passed to the grid.
    ''' </summary>
    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' プログラムによる一括変更中ならスキップ
        If Me.isProgrammaticChange Then Return
        ' KeyData includes modifier keys, so Shift+Delete or Ctrl+Back do not match and are
        ' handled by the grid as usual.
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then

            Call セル内削除()

            'イベントの伝達を終了
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by the Delete key and the cut and delete menu items. Nothing happens when no cell is
    ''' selected.
    ''' </summary>
    Private Sub セル内削除()
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub

        Try
            Me.isProgrammaticChange = True
            ' Passes 自動セル更新 as a callback so that the helper can recompute the affected rows while
            ' the guard is raised.
            Mod_ツール制御.セル内削除(Me.DataGridView1, AddressOf 自動セル更新)
        Finally
            Me.isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Moving to another row redraws the chart for that layer, so the chart always shows the row
    ''' that has focus.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' プログラムによる一括変更中ならスキップ（セル移動で自動設定が走るため）
        If Me.isProgrammaticChange Then Return
        Dim RNo As Integer = e.RowIndex                 'データグリッドビューの行指定
        If RNo < 0 OrElse RNo > 層メモリ数 - 1 Then Exit Sub  'セル範囲外は処理を中止

        ' Rows of other models have no 基準ひずみ, so they show only the dummy point.
        Call グラフ作図(RNo)          'グラフ作図

    End Sub

    ''' <summary>
    ''' 非線形モデルに関するスイッチ切替時にデータグリッドカラム表示指定(チェックボックス用）
    ''' </summary>
    Private Sub スイッチ_CheckedChanged(sender As Object, e As EventArgs) Handles RB_基準ひずみ.CheckedChanged, CB_cφ推定.CheckedChanged, RB_τf.CheckedChanged, CB_c推定.CheckedChanged, CB_φ推定.CheckedChanged
        ' プログラムによる一括変更中ならスキップ（初期設定時に連鎖処理が起動するため）
        If Me.isProgrammaticChange Then Return
        ' The five switch controls share one handler. During Load the guard stops these events,
        ' and 初期設定_スイッチ runs the same method once directly instead.
        Call スイッチによるDGV表示設定()
    End Sub

    ''' <summary>
    ''' 非線形モデルに関するスイッチ切替時にデータグリッドカラム表示指定(共通処理)
    ''' </summary>
    Private Sub スイッチによるDGV表示設定()

        ' DGV外観系一時停止（大規模な列/行一括変更のため）
        描画停止(Me.DataGridView1)
        ' Three modes are possible. With RB_基準ひずみ only the reference strain is typed in. With
        ' RB_τf alone, τmax and Gmax are shown, τmax is typed in and the strain is derived. With
        ' RB_τf and CB_cφ推定, c, φ and σv are shown, τmax is derived, and c and φ can in turn come
        ' from N値.
        Me.DataGridView1.SuspendLayout()
        Try
            '再帰変更ガードON
            Me.isProgrammaticChange = True
            ' 基準ひずみ直接設定
            If Me.RB_基準ひずみ.Checked Then

                '基準ひずみ入力を直接する場合コントロール設定
                Me.DataGridView1.Columns.Item("基準ひずみ").ReadOnly = False
                ' Nothing clears the column colours, so the column takes the grid's default
                ' colours again as an editable column.
                Me.DataGridView1.Columns.Item("基準ひずみ").DefaultCellStyle.BackColor = Nothing
                Me.DataGridView1.Columns.Item("基準ひずみ").DefaultCellStyle.ForeColor = Nothing

                Me.DataGridView1.Columns.Item("N値").Visible = False     'N値列を非表示にする
                Me.DataGridView1.Columns.Item("c").Visible = False       'c列を非表示にする
                Me.DataGridView1.Columns.Item("φ").Visible = False       'φ列を非表示にする
                Me.DataGridView1.Columns.Item("σv").Visible = False      'σv列を非表示にする
                Me.DataGridView1.Columns.Item("τmax").Visible = False    'τmax列を非表示にする
                Me.DataGridView1.Columns.Item("Gmax").Visible = False    'Gmax列を非表示にする

                Me.CB_cφ推定.Enabled = False       'c、φより推定チェックボックス使用不可
                Me.CB_c推定.Enabled = False        'cをN値から推定するチェックボックス使用不可
                Me.CB_φ推定.Enabled = False        'φをN値から推定するチェックボックス使用不可


            Else                'せん断強度による設定の場合コントロール設定
                ' In both shear-strength modes the reference strain is computed as τmax/Gmax, so
                ' it cannot be typed in.
                Me.DataGridView1.Columns("基準ひずみ").ReadOnly = True
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.BackColor = SystemColors.Control
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.ForeColor = SystemColors.ControlDark

                Me.DataGridView1.Columns("τmax").Visible = True
                Me.DataGridView1.Columns("Gmax").Visible = True

                Me.CB_cφ推定.Enabled = True        'c、φより推定チェックボックス使用可
                ' τmax is derived from c, φ and σv in this branch, so its column is locked.
                If Me.CB_cφ推定.Checked Then                '当該チェックボックスがTrueの場合

                    Me.DataGridView1.Columns("c").Visible = True         'c列を表示
                    Me.DataGridView1.Columns("φ").Visible = True         'φ列を表示
                    Me.DataGridView1.Columns("σv").Visible = True        'σv列を表示
                    Me.DataGridView1.Columns("τmax").ReadOnly = True
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.BackColor = SystemColors.Control
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.ForeColor = SystemColors.ControlDark

                    Me.CB_c推定.Enabled = True        'cをN値から推定するチェックボックス使用可
                    Me.CB_φ推定.Enabled = True        'φをN値から推定するチェックボックス使用可
                    ' N値 is shown only when it feeds at least one estimate.
                    If Me.CB_c推定.Checked Or Me.CB_φ推定.Checked Then      'cまたはφ推定がTrueの時にN値を表示

                        Me.DataGridView1.Columns("N値").Visible = True               'N値列を表示

                    Else

                        Me.DataGridView1.Columns("N値").Visible = False              'N値列を非表示にする

                    End If
                    If Me.CB_c推定.Checked Then

                        Me.DataGridView1.Columns("c").ReadOnly = True
                        Me.DataGridView1.Columns("c").DefaultCellStyle.BackColor = SystemColors.Control
                        Me.DataGridView1.Columns("c").DefaultCellStyle.ForeColor = SystemColors.ControlDark

                    Else

                        Me.DataGridView1.Columns("c").ReadOnly = False
                        Me.DataGridView1.Columns("c").DefaultCellStyle.BackColor = Nothing
                        Me.DataGridView1.Columns("c").DefaultCellStyle.ForeColor = Nothing

                    End If

                    If Me.CB_φ推定.Checked Then

                        Me.DataGridView1.Columns("φ").ReadOnly = True
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.BackColor = SystemColors.Control
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.ForeColor = SystemColors.ControlDark

                    Else

                        Me.DataGridView1.Columns("φ").ReadOnly = False
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.BackColor = Nothing
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.ForeColor = Nothing

                    End If

                Else                                        '当該チェックボックスがFalseの場合
                    ' Without c/φ estimation, τmax is the typed input, so the c, φ, σv and N値
                    ' columns are hidden and the N-value check boxes are disabled.
                    Me.DataGridView1.Columns("N値").Visible = False              'N値列を非表示にする
                    Me.DataGridView1.Columns("c").Visible = False                'c列を非表示にする
                    Me.DataGridView1.Columns("φ").Visible = False                'φ列を非表示にする
                    Me.DataGridView1.Columns("σv").Visible = False               'σv列を非表示にする

                    Me.DataGridView1.Columns("τmax").ReadOnly = False
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.BackColor = Nothing
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.ForeColor = Nothing

                    Me.CB_c推定.Enabled = False                   'cをN値から推定するチェックボックス使用不可
                    Me.CB_φ推定.Enabled = False                   'φをN値から推定するチェックボックス使用不可

                End If
            End If

            '自動設定
            For i As Integer = 0 To 層メモリ数 - 1
                ' Each row is recomputed so that derived cells match the new mode at once. In
                ' direct-strain mode 自動セル更新 changes matching rows no further, and it still clears
                ' other rows.
                Call 自動セル更新(i)
            Next
        Finally
            '再スタート
            Me.DataGridView1.ResumeLayout()
            描画再開(Me.DataGridView1)
            '再帰変更ガードOFF
            Me.isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' hminの設定状態を復元します
    ''' </summary>
    Private Sub CB_hmin_CheckedChanged(sender As Object, e As EventArgs) Handles CB_hmin.CheckedChanged
        ' Turning hmin on brings back the saved values. Turning it off saves the values and blanks
        ' the column.
        Try
            Me.isProgrammaticChange = True
            ' Restore looks up hmin_temp by each matching layer's zero-based material ID. For
            ' example, a layer with 材料ID 2 gets hmin_temp(1). A missing ID, an index out of range
            ' or a slot without a value leaves the cell blank.
            If Me.CB_hmin.Checked Then
                ' 復元
                For i As Integer = 0 To 層メモリ数 - 1
                    Dim teEvaluationModel As Object = 親フォーム.DGV地盤データ("モデル", i).Value
                    If teEvaluationModel IsNot Nothing AndAlso teEvaluationModel.ToString = 選択モデル Then
                        Dim teMatID_obj As Object = 親フォーム.DGV地盤データ("材料ID", i).Value
                        Dim teMatID As Integer = If(teMatID_obj Is Nothing OrElse Not IsNumeric(teMatID_obj), -1, CInt(teMatID_obj) - 1)
                        If teMatID >= 0 AndAlso teMatID < hmin_temp.Length AndAlso hmin_temp(teMatID).HasValue Then
                            Me.DataGridView1("hmin", i).Value = hmin_temp(teMatID).Value
                        Else
                            Me.DataGridView1("hmin", i).Value = DBNull.Value
                        End If
                    Else
                        Me.DataGridView1("hmin", i).Value = DBNull.Value
                    End If
                Next
                Me.DataGridView1.Columns("hmin").Visible = True
            Else
                ' 保持（非表示前に現在の値を保存）
                Me.DataGridView1.Columns("hmin").Visible = False
                ' Saving runs over every layer, whatever its model. When several layers share a
                ' material ID, the last layer in order decides what hmin_temp keeps for it.
                For i As Integer = 0 To 層メモリ数 - 1
                    Dim teMatID_obj As Object = 親フォーム.DGV地盤データ("材料ID", i).Value
                    Dim teMatID As Integer = If(teMatID_obj Is Nothing OrElse Not IsNumeric(teMatID_obj), -1, CInt(teMatID_obj) - 1)
                    ' Layers whose 材料ID is missing or out of range are not saved, but their cells
                    ' are still cleared below.
                    If teMatID >= 0 AndAlso teMatID < hmin_temp.Length Then
                        Dim hv = Me.DataGridView1("hmin", i).Value
                        If hv IsNot Nothing AndAlso Not Convert.IsDBNull(hv) AndAlso IsNumeric(hv) Then
                            hmin_temp(teMatID) = Convert.ToDouble(hv)
                        Else
                            hmin_temp(teMatID) = Nothing
                        End If
                    End If
                    ' Blank cells are later filled with hmin初期値 (0.0) by データ自動修正 when 更新 is
                    ' pressed, so hmin is saved as 0 while the option is off.
                    Me.DataGridView1("hmin", i).Value = DBNull.Value
                Next
            End If
        Finally
            Me.isProgrammaticChange = False
        End Try
    End Sub

#Region "動的計算に関するデータ処理"
    Private Function エラーチェック_セル空白() As Boolean

        ' Returns True as soon as one row of this model has no numeric reference strain. The
        ' derived values are not checked here.
        For i As Integer = 0 To 層メモリ数 - 1
            '選択モデルの行設定
            If 親フォーム.DGV地盤データ("モデル", i).Value.ToString = 選択モデル Then
                If Not IsNumeric(Me.DataGridView1("基準ひずみ", i).Value) Then
                    Return True
                End If
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' データグリッドデータを自動修正する
    ''' </summary>
    Private Sub データ自動修正()
        ' Fills only cells that are not numeric, so values typed in are kept. For other models,
        ' every cell except 層No is cleared.
        Try
            Me.isProgrammaticChange = True
            For i As Integer = 0 To 層メモリ数 - 1

                '選択モデルの行設定
                If 親フォーム.DGV地盤データ("モデル", i).Value.ToString = 選択モデル Then

                    ' The order c, φ, τmax, 基準ひずみ lets each step use values filled just before it.
                    ' For example, if N値 is blank, c stays DBNull, τmax stays DBNull and 基準ひずみ
                    ' stays DBNull, so the blank check then fails.
                    If Not IsNumeric(Me.DataGridView1("c", i).Value) Then
                        Me.DataGridView1("c", i).Value = 自動設定_c(i)
                    End If

                    If Not IsNumeric(Me.DataGridView1("φ", i).Value) Then
                        Me.DataGridView1("φ", i).Value = 自動設定_φ(i)
                    End If

                    ' τmax is derived only when blank. A typed τmax is kept even when c or φ
                    ' change later, unless 自動セル更新 rewrites it.
                    If Not IsNumeric(Me.DataGridView1("τmax", i).Value) Then
                        Me.DataGridView1("τmax", i).Value = 自動設定_τmax(i)
                    End If

                    ' A blank 基準ひずみ with a numeric τmax and a positive Gmax is filled as
                    ' τmax/Gmax.
                    If Not IsNumeric(Me.DataGridView1("基準ひずみ", i).Value) Then
                        Me.DataGridView1("基準ひずみ", i).Value = 自動設定_基準ひずみ(i)
                    End If

                    ' hmin falls back to 0 rather than staying blank, so データ登録 and the graph
                    ' always have a number for matching rows.
                    If Not IsNumeric(Me.DataGridView1("hmin", i).Value) Then
                        Me.DataGridView1("hmin", i).Value = Me.hmin初期値
                    End If

                Else
                    '選択モデル以外ならNull値
                    Me.DataGridView1("N値", i).Value = DBNull.Value
                    Me.DataGridView1("c", i).Value = DBNull.Value
                    Me.DataGridView1("φ", i).Value = DBNull.Value
                    Me.DataGridView1("σv", i).Value = DBNull.Value
                    Me.DataGridView1("τmax", i).Value = DBNull.Value
                    Me.DataGridView1("Gmax", i).Value = DBNull.Value
                    Me.DataGridView1("基準ひずみ", i).Value = DBNull.Value
                    Me.DataGridView1("hmin", i).Value = DBNull.Value
                End If
            Next
        Finally
            Me.isProgrammaticChange = False
        End Try

    End Sub

    ''' <summary>
    ''' データグリッドビューのデータを登録
    ''' </summary>
    Private Sub データ登録()

        ' Writes to the owner's grid, the owner's material table and the owner's tabulated curve
        ' tables. Switch states go to row 0 of the owner's material table, so that row must exist.
        Dim MatID As Integer
        Dim Eval As Boolean
        Dim 基準ひずみ As Double, hmin As Double

        If 親フォーム IsNot Nothing AndAlso 親フォーム.DGV地盤データ IsNot Nothing Then
            Try
                Me.isProgrammaticChange = True

                For i As Integer = 0 To 層メモリ数 - 1
                    '対象行ならEvalをTrue
                    Eval = GetSafeString(親フォーム.DGV地盤データ("モデル", i).Value, True) = 選択モデル
                    'DT物性用行番号(zero base)
                    Dim MatID_obj As Object = 親フォーム.DGV地盤データ("材料ID", i).Value
                    ' The same one-based-to-zero-based conversion as in データ取込_DGV. Layers without
                    ' a valid ID update only the owner's grid and are then skipped.
                    MatID = If(MatID_obj Is Nothing OrElse Not IsNumeric(MatID_obj), -1, CInt(MatID_obj) - 1)

                    ' hmin and N値 go back to the owner's layer grid only for rows of this model.
                    ' Other rows keep their values there.
                    If Eval Then
                        'hmin,N値
                        親フォーム.DGV地盤データ("hmin", i).Value = Me.DataGridView1("hmin", i).Value
                        親フォーム.DGV地盤データ("N値", i).Value = Me.DataGridView1("N値", i).Value
                    End If

                    '行番号が有効であれば処理
                    If MatID < 0 Then Continue For

                    'DT設定
                    If (Eval) Then
                        '基準ひずみ、hmin
                        親フォーム.DTMat双曲線モデル(MatID)("基準ひずみ") = Me.DataGridView1("基準ひずみ", i).Value
                        親フォーム.DTMat双曲線モデル(MatID)("hmin") = Me.DataGridView1("hmin", i).Value
                        'N値、c、φ、σv、τmax、Gmax
                        親フォーム.DTMat双曲線モデル(MatID)("N値") = Me.DataGridView1("N値", i).Value
                        親フォーム.DTMat双曲線モデル(MatID)("c") = Me.DataGridView1("c", i).Value
                        親フォーム.DTMat双曲線モデル(MatID)("φ") = Me.DataGridView1("φ", i).Value
                        親フォーム.DTMat双曲線モデル(MatID)("σv") = Me.DataGridView1("σv", i).Value
                        親フォーム.DTMat双曲線モデル(MatID)("τmax") = Me.DataGridView1("τmax", i).Value
                        親フォーム.DTMat双曲線モデル(MatID)("Gmax") = Me.DataGridView1("Gmax", i).Value
                    Else
                        '基準ひずみ、hmin
                        親フォーム.DTMat双曲線モデル(MatID)("基準ひずみ") = DBNull.Value
                        親フォーム.DTMat双曲線モデル(MatID)("hmin") = DBNull.Value
                        'N値、c、φ、σv、τmax、Gmax
                        親フォーム.DTMat双曲線モデル(MatID)("N値") = DBNull.Value
                        親フォーム.DTMat双曲線モデル(MatID)("c") = DBNull.Value
                        親フォーム.DTMat双曲線モデル(MatID)("φ") = DBNull.Value
                        親フォーム.DTMat双曲線モデル(MatID)("σv") = DBNull.Value
                        親フォーム.DTMat双曲線モデル(MatID)("τmax") = DBNull.Value
                        親フォーム.DTMat双曲線モデル(MatID)("Gmax") = DBNull.Value
                    End If

                    ' Material rows of other models are cleared above. When layers share a
                    ' material ID, the layer processed last decides what stays.
                    If (Eval) Then
                        基準ひずみ = GetSafeDouble(Me.DataGridView1("基準ひずみ", i).Value)
                        hmin = GetSafeDouble(Me.DataGridView1("hmin", i).Value)

                        ' Builds the curve for this layer into DTグラフ, after which 表指定リニア数 gives
                        ' the number of rows to store.
                        Mod_材料非線形モデル.Mat_モデル_双曲線(基準ひずみ, hmin, Me.表指定リニア数, Me.DTグラフ)

                        '指定データ処理(DTに下記の値を格納)
                        '   i)         リニア化の最大値(γ、G/Gmax、h)
                        '   1~n)      表指定(γ=1 ～ n)
                        親フォーム.DTGrand(MatID)("表指定リニア数") = Me.表指定リニア数

                        親フォーム.DGV地盤データ("表指定リニア数", i).Value = Me.表指定リニア数

                        '格納用列名
                        Dim strColumn As String
                        Dim NCount As Integer

                        ' Point ii is stored under the column named ii + 1. For example, with
                        ' 表指定リニア数 = 8, columns "1" to "8" of γ, G/Gmax and h get DTグラフ rows 0 to
                        ' 7.
                        For ii As Integer = 0 To Me.表指定リニア数 - 1
                            NCount = ii + 1
                            strColumn = NCount.ToString    'セル列名
                            親フォーム.DT表指定γ(MatID)(strColumn) = Me.DTグラフ(ii)("γ")
                            親フォーム.DT表指定G_Gmax(MatID)(strColumn) = Me.DTグラフ(ii)("G/Gmax")
                            親フォーム.DT表指定h(MatID)(strColumn) = Me.DTグラフ(ii)("h")
                        Next

                        '余白を表の右横に補完
                        For ii As Integer = Me.表指定リニア数 To リニアメモリ数 - 1
                            ' Columns from 表指定リニア数 + 1 up to リニアメモリ数 are blanked, so points left
                            ' from an earlier, longer table do not remain. With 8 points and 20
                            ' slots, columns "9" to "20" become DBNull.
                            strColumn = (ii + 1).ToString    'セル列名
                            親フォーム.DT表指定γ(MatID)(strColumn) = DBNull.Value
                            親フォーム.DT表指定G_Gmax(MatID)(strColumn) = DBNull.Value
                            親フォーム.DT表指定h(MatID)(strColumn) = DBNull.Value
                        Next

                    End If
                Next

                'スイッチ類
                親フォーム.DTMat双曲線モデル(0)("RB_γr直接") = If(Me.RB_基準ひずみ.Checked, 0, 1)
                親フォーム.DTMat双曲線モデル(0)("CB_γr推定") = Me.CB_cφ推定.Checked       'cとφによる基準ひずみの設定 Checkedの時True
                親フォーム.DTMat双曲線モデル(0)("CB_c推定") = Me.CB_c推定.Checked          'N値によるcの設定   Checkedの時True
                親フォーム.DTMat双曲線モデル(0)("CB_φ推定") = Me.CB_φ推定.Checked          'N値によるφの設定   Checkedの時True

            Finally
                Me.isProgrammaticChange = False
            End Try
        End If

    End Sub
#End Region

#Region "グラフ表示"

    ''' <summary>
    ''' Returns False for Nothing, DBNull and non-numeric values, and leaves value unchanged in that
    ''' case. Callers give their own default.
    ''' </summary>
    Private Function TryGetDouble(ByVal 列名 As String, ByVal 層i As Integer, ByRef value As Double) As Boolean
        ' 統一入口（将来的な値取得の方針切替が必要になっても、この関数で一括対応可能）
        Dim raw = Me.DataGridView1(列名, 層i).Value
        ' IsNumeric also accepts numeric strings, so CDbl converts text cells as well as typed
        ' Double cells.
        If raw IsNot Nothing AndAlso Not IsDBNull(raw) AndAlso IsNumeric(raw) Then
            value = CDbl(raw)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' グラフ作図
    ''' </summary>
    ''' <param name="層i">データグリッドビュー行番号</param>
    Private Sub グラフ作図(ByVal 層i As Integer)

        ' Both series are created in 初期設定_Chart. If either is missing, drawing is skipped.
        If Me.Chart1.Series.FindByName("G/Gmax") Is Nothing OrElse Me.Chart1.Series.FindByName("h") Is Nothing Then
            Exit Sub
        End If

        Dim 基準ひずみ As Double, hmin As Double

        ' Old points are removed first, so each call shows only the current layer.
        Try
            '初期化
            Me.Chart1.Series("G/Gmax").Points.Clear()
            Me.Chart1.Series("h").Points.Clear()

            'キー値取得
            If Not TryGetDouble("基準ひずみ", 層i, 基準ひずみ) Then
                '値未入力なら初期状態に戻して終了
                Me.Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0)
                Me.Chart1.Series("h").Points.AddXY(ダミーγ, 0)
                Exit Sub
            End If

            ' A blank hmin is drawn as 0, the same default データ自動修正 writes.
            If Not TryGetDouble("hmin", 層i, hmin) Then hmin = 0.0

            '計算
            Mod_材料非線形モデル.Mat_モデル_双曲線(基準ひずみ, hmin, Me.表指定リニア数, Me.DTグラフ)
            ' Tracks the largest h so that the secondary axis can be scaled after plotting.
            Dim h最大値 As Double = 0
            For ii As Integer = 0 To Me.表指定リニア数 - 1
                Dim hi As Double = CDbl(Me.DTグラフ(ii)("h"))
                Me.Chart1.Series("G/Gmax").Points.AddXY(Me.DTグラフ(ii)("γ"), Me.DTグラフ(ii)("G/Gmax"))
                Me.Chart1.Series("h").Points.AddXY(Me.DTグラフ(ii)("γ"), hi)

                If hi > h最大値 Then h最大値 = hi
            Next

            With Chart1.ChartAreas.Item(0)
                ' Rounds the maximum h up to a multiple of 10, with 10 as the floor. For example,
                ' h = 23.4 gives 30, h = 4 gives 10 and h = 0 gives 10. Any exception skips this
                ' and leaves the points plotted so far.
                .AxisY2.Maximum = Math.Max(10, Math.Ceiling(h最大値 / 10) * 10)
            End With
        Catch ex As Exception
            ' 何もしない
        End Try

    End Sub

#End Region

#Region "右クリックメニュー処理"
    ' DataGridViewCellMouseDown イベント: 右クリックでセル選択とコンテキストメニュー表示
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' Selects the cell under a right click before the menu opens, so cut, copy and delete act
        ' on that cell.
        If Me.isProgrammaticChange Then Return          'プログラムによる一括変更中は処理をスキップ
        右クリック選択(Me.DataGridView1, e, Me.ContextMenuStrip1)
    End Sub

    ''' <summary>
    ''' Copies first, then clears. Clearing also recomputes rows through 自動セル更新.
    ''' </summary>
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        選択セルをコピー(DataGridView1, False, True)
        セル内削除()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        選択セルをコピー(DataGridView1, False, True)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        クリップボード貼り付け()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        セル内削除()
    End Sub
    ''' <summary>
    ''' Pasting can change any row, so after the helper has written the cells every layer is
    ''' recomputed while the guard is still raised.
    ''' </summary>
    Private Sub クリップボード貼り付け()
        Try
            Me.isProgrammaticChange = True
            ' GetColumnConfig lets the paste helper apply each column's limits to the pasted text.
            Mod_ツール制御.クリップボード貼り付け(Me.DataGridView1, AddressOf GetColumnConfig)

            '貼り付け後の自動セル更新
            For i As Integer = 0 To 層メモリ数 - 1
                自動セル更新(i)
            Next
        Finally
            Me.isProgrammaticChange = False
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Recomputes the derived cells of one layer from the current switches. It overwrites derived
    ''' cells even when they hold values, unlike データ自動修正.
    ''' </summary>
    Private Sub 自動セル更新(ByVal 層i As Integer)
        If 親フォーム.DGV地盤データ("モデル", 層i).Value.ToString = 選択モデル Then
            ' In direct-strain mode nothing is derived, so the row keeps what the user typed.
            If Not Me.RB_基準ひずみ.Checked Then
                If Me.CB_cφ推定.Checked Then
                    If Me.CB_c推定.Checked Then
                        Me.DataGridView1("c", 層i).Value = 自動設定_c(層i)
                    End If
                    If Me.CB_φ推定.Checked Then
                        Me.DataGridView1("φ", 層i).Value = 自動設定_φ(層i)
                    End If
                    ' τmax is rewritten here whenever c/φ estimation is on, after c and φ have
                    ' been updated, so it reflects their new values.
                    Me.DataGridView1("τmax", 層i).Value = 自動設定_τmax(層i)
                End If
                ' Both shear-strength modes derive the strain from τmax/Gmax. With CB_cφ推定 off,
                ' the τmax used is the one the user typed.
                Me.DataGridView1("基準ひずみ", 層i).Value = 自動設定_基準ひずみ(層i)
            End If
        Else
            ' Rows of other models have every cell but 層No cleared.
            For Each cell As DataGridViewCell In Me.DataGridView1.Rows(層i).Cells
                If cell.OwningColumn.Name <> "層No" Then cell.Value = DBNull.Value
            Next
        End If
    End Sub

End Class
