Imports DVC = System.Windows.Forms.DataVisualization.Charting
''' <summary>
''' Lets the user edit the parameters of every layer that uses the nonlinear H-D model, in a grid
''' with one row per layer, and plots each layer's G/Gmax and damping curves. On Load it copies the
''' parent's material table, builds and fills the grid from the parent's layer grid and that copy,
''' restores the switch states and prepares the chart, all with isProgrammaticChange set so the grid
''' and switch handlers return early. After that, a cell edit runs 自動セル更新 for its row, which
''' re-derives c, φ, τmax and γr according to the switches, and then redraws the chart. 更新 requires
''' γr on every model layer, fills the remaining blanks and writes values, switch states and
''' computed curve tables back into the parent's grid and tables. Grid row i always pairs with
''' parent grid row i, and material rows are addressed as 材料ID-1.
''' </summary>
Public Class 材料入力08HDモデル

    ' =========================================================================================
    ' 1. 定数・変数定義
    ' =========================================================================================
    Private ReadOnly 選択モデル As String = "非線形(H-Dモデル)"
    ''' <summary>
    ''' Read once from TOP画面 when the form is created. It sets the size of hmin_temp and the upper
    ''' bound of every layer loop, so the parent grid must have at least this many rows.
    ''' </summary>
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数
    ''' <summary>
    ''' Number of curve slots per material in the parent's table-specified tables. データ登録 clears the
    ''' slots from 表指定リニア数 up to this count.
    ''' </summary>
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数

    ''' <summary>
    ''' These defaults only apply through データ自動修正. Because データ取込_DGV ends with that call, a blank
    ''' hmin is already 0 when 初期設定_スイッチ checks for hmin &gt; 0, so the hmin column starts hidden
    ''' for such layers.
    ''' </summary>
    Private ReadOnly hmax初期値 As Double = 20
    Private ReadOnly hmin初期値 As Double = 0

    ''' <summary>
    ''' Indexed by material index (材料ID-1) when restoring or saving in CB_hmin_CheckedChanged, but
    ''' filled by material-table row number in 初期設定_スイッチ. A value of Nothing means no stored hmin.
    ''' </summary>
    Private ReadOnly hmin_temp(層メモリ数 - 1) As Double?
    ''' <summary>
    ''' Shared by グラフ作図 and データ登録. Each passes it to Mat_モデル_HD together with DTグラフ and then uses it
    ''' as the count of DTグラフ rows to read. It is 0 until the first such call.
    ''' </summary>
    Private 表指定リニア数 As Integer

    ''' <summary>
    ''' Working copy of the parent's material table, or an empty table. It is only read, during
    ''' Load, and its row 0 also carries the saved switch states.
    ''' </summary>
    Private DTMatHDモデル As DataTable
    ''' <summary>
    ''' Curve buffer with the columns γ, G/Gmax and h. 初期設定_Chart seeds eleven γ values, and
    ''' Mat_モデル_HD receives it for each layer that is drawn or saved.
    ''' </summary>
    Private DTグラフ As New DataTable
    ''' <summary>
    ''' This is a plain Boolean, not a counter. Any routine that sets it and clears it in Finally
    ''' leaves it False on return, even when a caller had set it True first.
    ''' </summary>
    Private isProgrammaticChange As Boolean = False

    ''' <summary>
    ''' Set from Owner in Load. Almost every method reads the parent's layer grid through it, so the
    ''' form closes if Owner is not a 地盤入力.
    ''' </summary>
    Private 親フォーム As 地盤入力
    ''' <summary>
    ''' One font object is shared by all axis labels and titles and is disposed in FormClosed.
    ''' </summary>
    Private ReadOnly chartFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
    ''' <summary>
    ''' Declared WithEvents so that EditingTextBox_KeyPress follows whichever TextBox is assigned.
    ''' It is replaced each time a cell enters edit mode.
    ''' </summary>
    Private WithEvents EditingTextBox As TextBox = Nothing

    ' ===== 定数 =====
    Private Const ダミーγ As Double = 0.0000001   ' グラフ描画用の微小値（0回避）

    ' =========================================================================================
    ' 2. フォームの初期化（データ取り込み、設定）
    ' =========================================================================================
    Private Sub 材料入力08HDモデル_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 親フォーム（地盤入力）の取得
        親フォーム = TryCast(Me.Owner, 地盤入力)
        ' Without the parent there are no model names, material IDs or layer values, so nothing
        ' after this point could run.
        If 親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Close is posted so that it runs after Load returns, rather than from inside Load.
            Me.BeginInvoke(New Action(AddressOf Me.Close))
            Exit Sub
        End If

        ' --- 初期設定開始 ---
        isProgrammaticChange = True
        ' Turned on before thousands of cell writes, so that the grid does not repaint between
        ' them.
        Mod_ツール制御.ダブルバッファ有効化(DataGridView1)   ' 高速化
        ' Paired with ResumeLayout in Finally, so layout resumes even if initialisation throws.
        Me.SuspendLayout()

        ' Order matters: 初期設定_DGV creates the rows, データ取込_DGV fills them, 初期設定_スイッチ reads the
        ' filled hmin cells and applies column visibility, and 初期設定_Chart creates the two series
        ' that グラフ作図 looks up.
        Try
            更新ボタン.Enabled = TOP画面.ライセンス状態

            ' データ準備
            If 親フォーム.DTMatHDモデル IsNot Nothing Then
                ' The copy is used only for loading. Updates are written to the parent's table in
                ' データ登録, and the copy is disposed on close.
                DTMatHDモデル = 親フォーム.DTMatHDモデル.Copy()
            Else
                ' An empty table has no rows, so every layer falls back to the parent grid values
                ' or to DBNull.
                DTMatHDモデル = New DataTable()
            End If

            ' --- 共通ツール関数の適用 ---
            初期設定_DGV()          ' 設定を一括ロード
            データ取込_DGV()        ' (データ取込はDGV独自のロジックなのでそのまま)

            初期設定_スイッチ()
            初期設定_Chart()

            ' メニュー初期化
            ContextMenuStrip = Nothing
            ' CellClick later writes input guidance into this label.
            ToolStripStatusLabel1.Text = ""

            ' 初期カーソル位置設定 (基準ひずみの入力可能セルへ)
            If DataGridView1.RowCount > 0 AndAlso DataGridView1.Columns.Contains("基準ひずみ") Then
                ' The cursor goes to the first editable, visible cell in the first row that has a
                ' numeric 基準ひずみ. Exit Sub still passes through Finally, so layout and the flag are
                ' restored.
                For i As Integer = 0 To Math.Min(層メモリ数 - 1, DataGridView1.RowCount - 1)
                    Dim v As Object = DataGridView1("基準ひずみ", i).Value
                    If v IsNot Nothing AndAlso IsNumeric(v) Then
                        ' Columns are scanned left to right, so the first visible editable column
                        ' wins. In direct γr mode the derivation columns are hidden and 層No is
                        ' read-only, so the cursor lands on 基準ひずみ.
                        For col As Integer = 0 To DataGridView1.ColumnCount - 1
                            Dim cell = DataGridView1(col, i)
                            If Not cell.ReadOnly AndAlso cell.Visible Then
                                DataGridView1.CurrentCell = cell
                                Exit Sub
                            End If
                        Next
                    End If
                Next
            End If
            ' --- 初期設定終了 ---


        Catch ex As Exception
            ' The exception text is not shown. The close is posted in the same way as when the
            ' parent is missing.
            MessageBox.Show("初期化処理中にエラーが発生しました。", "エラー",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.BeginInvoke(New Action(AddressOf Me.Close))
        Finally
            ' フラグ解除とレイアウト復帰
            Me.ResumeLayout()
            ' The flag is cleared after ResumeLayout, so any handler that runs during ResumeLayout
            ' still sees it set and returns early.
            isProgrammaticChange = False
        End Try

    End Sub


    ' ==== 初期設定・データ取込 ================================================

    ' 共通ツール関数を使った初期設定
    Private Sub 初期設定_DGV()
        ' Adds 層メモリ数 rows, so it must run only once and before データ取込_DGV.
        Dim cols = DataGridView1.Columns

        ' --- デザイン設定（列の幅、配置など） ---
        cols("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Numeric columns are right-aligned so that their decimal formats line up.
        cols("N値").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("c").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("φ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("σv").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("τmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("Gmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("基準ひずみ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("hmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        cols("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        cols("層No").Width = 30
        cols("N値").Width = 70
        cols("c").Width = 70
        cols("φ").Width = 70
        cols("σv").Width = 70
        cols("τmax").Width = 70
        cols("Gmax").Width = 70
        cols("基準ひずみ").Width = 70
        cols("hmax").Width = 70
        cols("hmin").Width = 70

        ' Sorting is disabled because every loop treats the grid row index as the layer index and
        ' pairs it with the same parent grid row. A sort would break that pairing.
        cols("層No").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("N値").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("c").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("φ").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("σv").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("τmax").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("Gmax").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("基準ひずみ").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("hmax").SortMode = DataGridViewColumnSortMode.NotSortable
        cols("hmin").SortMode = DataGridViewColumnSortMode.NotSortable

        With DataGridView1
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Without a user add row, RowCount stays at exactly 層メモリ数, which the index loops
            ' depend on.
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False

            ' Typed columns make the grid parse edited text into Integer or Double, and the
            ' formats below only apply to such values.
            .Columns("層No").ValueType = GetType(Integer)
            .Columns("N値").ValueType = GetType(Double)
            .Columns("c").ValueType = GetType(Double)
            .Columns("φ").ValueType = GetType(Double)
            .Columns("σv").ValueType = GetType(Double)
            .Columns("τmax").ValueType = GetType(Double)
            .Columns("Gmax").ValueType = GetType(Double)
            .Columns("基準ひずみ").ValueType = GetType(Double)
            .Columns("hmax").ValueType = GetType(Double)
            .Columns("hmin").ValueType = GetType(Double)

            .Columns("層No").DefaultCellStyle.Format = "N0"
            .Columns("N値").DefaultCellStyle.Format = "0.0"
            .Columns("c").DefaultCellStyle.Format = "0.0"
            .Columns("φ").DefaultCellStyle.Format = "0.0"
            .Columns("σv").DefaultCellStyle.Format = "0.0"
            .Columns("τmax").DefaultCellStyle.Format = "0.0"
            .Columns("Gmax").DefaultCellStyle.Format = "0.0"
            ' Seven decimals match DecimalPlaces 7 and the 1e-7 minimum in GetColumnConfig.
            .Columns("基準ひずみ").DefaultCellStyle.Format = "0.0000000"
            .Columns("hmax").DefaultCellStyle.Format = "0.0"
            .Columns("hmin").DefaultCellStyle.Format = "0.0"
        End With

        ' --- 行ごとの行ロック処理 ---
        Dim style入力可 As New DataGridViewCellStyle With {.BackColor = Color.Empty}
        ' The two style objects are shared by every cell they are assigned to.
        Dim style入力不可 As New DataGridViewCellStyle With {.BackColor = SystemColors.Control}

        ' One grid row per layer. The parent grid must have a row at the same index for every
        ' layer.
        For i As Integer = 0 To 層メモリ数 - 1
            ' The new row is empty. Its per-cell locks are set right away from the parent row at
            ' the same index.
            DataGridView1.Rows.Add()
            ' Null-conditional access turns a missing model into Nothing, which never equals
            ' 選択モデル, so such rows are locked.
            Dim modelName = 親フォーム.DGV地盤データ("モデル", i).Value
            If modelName?.ToString() = 選択モデル Then
                DataGridView1("c", i).ReadOnly = False
                DataGridView1("φ", i).ReadOnly = False
                DataGridView1("τmax", i).ReadOnly = False
                DataGridView1("基準ひずみ", i).ReadOnly = False
                DataGridView1("hmax", i).ReadOnly = False
                DataGridView1("hmin", i).ReadOnly = False

                DataGridView1("c", i).Style = style入力可
                DataGridView1("φ", i).Style = style入力可
                DataGridView1("τmax", i).Style = style入力可
                DataGridView1("基準ひずみ", i).Style = style入力可
                DataGridView1("hmax", i).Style = style入力可
                DataGridView1("hmin", i).Style = style入力可
            Else
                ' Rows of other models get read-only, gray parameter cells. Their values are
                ' cleared in データ取込_DGV and データ自動修正.
                DataGridView1("c", i).ReadOnly = True
                DataGridView1("φ", i).ReadOnly = True
                DataGridView1("τmax", i).ReadOnly = True
                DataGridView1("基準ひずみ", i).ReadOnly = True
                DataGridView1("hmax", i).ReadOnly = True
                DataGridView1("hmin", i).ReadOnly = True

                DataGridView1("c", i).Style = style入力不可
                DataGridView1("φ", i).Style = style入力不可
                DataGridView1("τmax", i).Style = style入力不可
                DataGridView1("基準ひずみ", i).Style = style入力不可
                DataGridView1("hmax", i).Style = style入力不可
                DataGridView1("hmin", i).Style = style入力不可
            End If
        Next

        ' --- 列ごとのグレーアウト処理 ---
        With DataGridView1.Columns
            ' These three columns are never edited here: 層No comes from the row index, and σv and
            ' Gmax are copied from the parent grid.
            .Item("層No").ReadOnly = True
            .Item("σv").ReadOnly = True
            .Item("Gmax").ReadOnly = True

            .Item("層No").DefaultCellStyle.BackColor = SystemColors.Control
            .Item("σv").DefaultCellStyle.BackColor = SystemColors.Control
            .Item("Gmax").DefaultCellStyle.BackColor = SystemColors.Control

            ' Gray text on a gray background marks these columns as display-only.
            .Item("層No").DefaultCellStyle.ForeColor = SystemColors.ControlDark
            .Item("σv").DefaultCellStyle.ForeColor = SystemColors.ControlDark
            .Item("Gmax").DefaultCellStyle.ForeColor = SystemColors.ControlDark
        End With

        ' Per-row N値 locking applies only when the parent hides its N値 column. Otherwise the N値
        ' column keeps its default, unlocked state.
        If 親フォーム.DGV地盤データ.Columns.Contains("N値") AndAlso
           Not 親フォーム.DGV地盤データ.Columns("N値").Visible Then

            For i As Integer = 0 To Me.層メモリ数 - 1
                Dim modelName = 親フォーム.DGV地盤データ("モデル", i).Value

                If modelName?.ToString() = Me.選択モデル Then
                    ' 選択モデルならN値は入力可能にする
                    DataGridView1("N値", i).ReadOnly = False
                    DataGridView1("N値", i).Style = style入力可
                Else
                    ' 選択モデル以外なら見た目だけグレーにする（クリック不可）
                    DataGridView1("N値", i).ReadOnly = True
                    DataGridView1("N値", i).Style = style入力不可
                End If
            Next
        End If

        ' The same menu serves the header column and the grid body, and CellMouseDown decides
        ' which cells it acts on.
        DataGridView1.Columns(0).ContextMenuStrip = ContextMenuStrip1
        DataGridView1.ContextMenuStrip = ContextMenuStrip1
    End Sub

    ''' <summary>
    ''' σv, Gmax and N値 come from the parent grid row. c, φ, τmax, γr, hmax and hmin come from the
    ''' material row. c and φ fall back to the parent grid when the table value is not numeric.
    ''' </summary>
    Private Sub データ取込_DGV()
        ' Must run after 初期設定_DGV has added the rows, because it writes to rows 0 to 層メモリ数-1 by
        ' index.
        For i As Integer = 0 To 層メモリ数 - 1
            Dim modelName = 親フォーム.DGV地盤データ("モデル", i).Value
            If modelName?.ToString() = 選択モデル Then
                ' Example: 材料ID 3 gives index 2. If the copied table has only 2 rows, hasIndex is
                ' False, so c and φ come from the parent grid and τmax, γr, hmax and hmin start as
                ' DBNull.
                Dim materialObj = 親フォーム.DGV地盤データ("材料ID", i).Value
                ' 材料ID is 1-based. A missing or non-numeric ID gives -1, which hasIndex rejects.
                Dim index = If(materialObj IsNot Nothing AndAlso IsNumeric(materialObj), CInt(materialObj) - 1, -1)

                DataGridView1("層No", i).Value = i + 1
                ' N値, σv and Gmax always come from the parent layer grid, even when the material
                ' row also stores them.
                DataGridView1("N値", i).Value = 親フォーム.DGV地盤データ("N値", i).Value

                DataGridView1("σv", i).Value = 親フォーム.DGV地盤データ("σv", i).Value
                DataGridView1("Gmax", i).Value = 親フォーム.DGV地盤データ("Gmax", i).Value

                ' False for an empty table, a missing ID or an ID beyond the table, so a bad ID
                ' never reads a material row.
                Dim hasIndex As Boolean = (DTMatHDモデル IsNot Nothing) AndAlso (index >= 0) AndAlso (index < DTMatHDモデル.Rows.Count)

                ' c
                If hasIndex AndAlso IsNumeric(DTMatHDモデル.Rows(index)("c")) Then
                    DataGridView1("c", i).Value = DTMatHDモデル.Rows(index)("c")
                Else
                    DataGridView1("c", i).Value = 親フォーム.DGV地盤データ("c", i).Value
                End If
                ' φ
                If hasIndex AndAlso IsNumeric(DTMatHDモデル.Rows(index)("φ")) Then
                    DataGridView1("φ", i).Value = DTMatHDモデル.Rows(index)("φ")
                Else
                    DataGridView1("φ", i).Value = 親フォーム.DGV地盤データ("φ", i).Value
                End If

                ' その他のモデル用パラメータは DTMatHDモデル から
                If hasIndex Then
                    ' The stored values are copied as they are and may be DBNull. The データ自動修正 call
                    ' at the end fills what is derivable.
                    DataGridView1("τmax", i).Value = DTMatHDモデル.Rows(index)("τmax")
                    DataGridView1("基準ひずみ", i).Value = DTMatHDモデル.Rows(index)("基準ひずみ")
                    DataGridView1("hmax", i).Value = DTMatHDモデル.Rows(index)("hmax")
                    DataGridView1("hmin", i).Value = DTMatHDモデル.Rows(index)("hmin")
                Else
                    DataGridView1("τmax", i).Value = DBNull.Value
                    DataGridView1("基準ひずみ", i).Value = DBNull.Value
                    DataGridView1("hmax", i).Value = DBNull.Value
                    DataGridView1("hmin", i).Value = DBNull.Value
                End If

            Else
                ' 選択モデル以外はクリア
                DataGridView1("層No", i).Value = i + 1
                ' Other-model rows keep only their layer number, so the derivation code finds
                ' nothing numeric in them.
                DataGridView1("N値", i).Value = DBNull.Value
                DataGridView1("c", i).Value = DBNull.Value
                DataGridView1("φ", i).Value = DBNull.Value
                DataGridView1("σv", i).Value = DBNull.Value
                DataGridView1("τmax", i).Value = DBNull.Value
                DataGridView1("Gmax", i).Value = DBNull.Value
                DataGridView1("基準ひずみ", i).Value = DBNull.Value
                DataGridView1("hmax", i).Value = DBNull.Value
                DataGridView1("hmin", i).Value = DBNull.Value
            End If
        Next
        データ自動修正()
    End Sub

    ''' <summary>
    ''' Runs inside Load with the flag set, so assigning the checkboxes below does not trigger
    ''' スイッチ_CheckedChanged. スイッチによるDGV表示設定 then applies visibility and re-derives every row.
    ''' </summary>
    Private Sub 初期設定_スイッチ()
        ' 0 or a missing value selects direct γr entry; any other value selects the τmax route.
        If GetSafeDTtoInt(DTMatHDモデル, "RB_γr直接", 0, 0) = 0 Then RB_基準ひずみ.Checked = True Else RB_τf.Checked = True
        If DTMatHDモデル IsNot Nothing AndAlso DTMatHDモデル.Rows.Count > 0 Then
            CB_c推定.Checked = GetSafeDTtoBoolean(DTMatHDモデル, "CB_c推定", 0, False)
            CB_φ推定.Checked = GetSafeDTtoBoolean(DTMatHDモデル, "CB_φ推定", 0, False)
            ' The c/φ estimate switch is stored under the key "CB_γr推定".
            CB_cφ推定.Checked = GetSafeDTtoBoolean(DTMatHDモデル, "CB_γr推定", 0, False)
        End If

        スイッチによるDGV表示設定()

        For i As Integer = 0 To 層メモリ数 - 1
            ' Rows past the table's end and non-numeric hmin entries are stored as Nothing, which
            ' CB_hmin_CheckedChanged later restores as DBNull.
            If DTMatHDモデル IsNot Nothing AndAlso i <= DTMatHDモデル.Rows.Count - 1 AndAlso IsNumeric(DTMatHDモデル.Rows(i)("hmin")) Then
                hmin_temp(i) = CType(DTMatHDモデル.Rows(i)("hmin"), Double)
            Else
                hmin_temp(i) = Nothing ' データがない場合は Nothing
            End If
        Next

        ' Reads the grid after データ取込_DGV and its データ自動修正 call, so the hmin values here are the
        ' ones already loaded or defaulted.
        Dim showHmin As Boolean = False
        For i As Integer = 0 To 層メモリ数 - 1
            Dim v = DataGridView1("hmin", i).Value
            ' The hmin column starts visible only if some layer has hmin > 0, so a stored 0 is
            ' treated the same as not set.
            If v IsNot Nothing AndAlso IsNumeric(v) AndAlso CDbl(v) > 0 Then
                showHmin = True
                Exit For
            End If
        Next
        DataGridView1.Columns("hmin").Visible = showHmin
        ' If this assignment changes the box, CB_hmin_CheckedChanged runs at once because it does
        ' not check the flag. It rewrites the hmin cells from hmin_temp, and its Finally clears
        ' isProgrammaticChange before Load has finished.
        CB_hmin.Checked = showHmin
    End Sub

    ''' <summary>
    ''' Called once from Load. It builds the curve buffer, the two series with placeholder points
    ''' and the axis ranges that グラフ作図 draws into.
    ''' </summary>
    Private Sub 初期設定_Chart()
        ' The column check lets a second call reuse the table without duplicate columns.
        If DTグラフ.Columns.Count = 0 Then
            DTグラフ.Columns.Add("γ", GetType(Double))
            DTグラフ.Columns.Add("G/Gmax", GetType(Double))
            DTグラフ.Columns.Add("h", GetType(Double))
        End If
        ' Rows are cleared before seeding, so a repeated call still leaves exactly eleven rows.
        DTグラフ.Rows.Clear()
        For k As Integer = 0 To 10
            Dim drTemp As DataRow = DTグラフ.NewRow
            ' Eleven points at half-decade steps: k = 0 gives 1e-6, k = 2 gives 1e-5, and k = 10
            ' gives 0.1. This matches the X axis limits set below.
            drTemp("γ") = 10 ^ (-6 + 0.5 * k)
            DTグラフ.Rows.Add(drTemp)
        Next k
        With Chart1.Series
            .Clear()
            .Add("G/Gmax")
            .Add("h")
            ' h is plotted in percent on the right axis (0 to 30), while G/Gmax uses the 0 to 1
            ' left axis.
            .Item("h").YAxisType = DVC.AxisType.Secondary
            .Item("G/Gmax").BorderWidth = 2
            .Item("G/Gmax").Color = SystemColors.Highlight
            .Item("G/Gmax").ChartType = DVC.SeriesChartType.Line
            .Item("h").BorderWidth = 2
            .Item("h").Color = Color.OrangeRed
            .Item("h").ChartType = DVC.SeriesChartType.Line

            ' A placeholder point keeps each series non-empty. Its x must be positive because the
            ' X axis is logarithmic.
            .Item("G/Gmax").Points.AddXY(ダミーγ, 0.0)
            .Item("h").Points.AddXY(ダミーγ, 0.0)
        End With

        With Chart1.ChartAreas(0)
            .AxisX.Title = "ひずみγ"
            .AxisY.Title = "G/Gmax"
            .AxisY2.Title = "減衰定数h(%)"
            ' Exponent labels such as 1.E-03 suit a logarithmic axis that spans five decades.
            .AxisX.LabelStyle.Format = "0.E+00"
            .AxisY.LabelStyle.Format = "0.0"
            .AxisY2.LabelStyle.Format = "0.0"
            ' ChartArea positions are percentages of the chart, which leaves the top 15 for the
            ' legend docked above.
            .Position.X = 5
            .Position.Width = 95
            .Position.Y = 15
            .Position.Height = 75
            .AxisX.LabelStyle.Font = chartFont
            .AxisY.LabelStyle.Font = chartFont
            .AxisY2.LabelStyle.Font = chartFont
            .AxisX.TitleFont = chartFont
            .AxisY.TitleFont = chartFont
            .AxisY2.TitleFont = chartFont
            ' Log scale requires every plotted x to be positive, which is why placeholders use
            ' ダミーγ rather than 0.
            .AxisX.IsLogarithmic = True
            .AxisX.Minimum = 0.000001
            .AxisX.Maximum = 0.1
            .AxisY.Minimum = 0.0
            .AxisY.Maximum = 1.0
            .AxisY2.Minimum = 0.0
            ' Starting value only. グラフ作図 rescales it to the layer's hmax.
            .AxisY2.Maximum = 30.0
        End With

        With Chart1.Legends(0)
            .Position.Auto = True
            .Alignment = StringAlignment.Center
            .Docking = DVC.Docking.Top
            .Enabled = True
        End With

    End Sub


    ' ==== 自動 セル値更新処理 =================================================

    ' c自動設定
    Private Function 自動設定_c(NRow As Integer) As Object
        ' An out-of-range row or a non-numeric N値 gives DBNull. データ自動修正 and 自動セル更新 store that
        ' result directly, leaving the cell blank.
        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value
        Dim N As Object = DataGridView1("N値", NRow).Value
        If Not IsNumeric(N) Then Return DBNull.Value

        ' c = qu/2 with qu = 12.5N, i.e. 6.25N. N = 10 gives 62.5 kN/m2, clamped to the c range.
        Dim val = Convert.ToDouble(N) * 6.25
        ' Within N値's 0 to 300 input range the formula gives c from 0 to 1875, well inside the
        ' 9999.9 limit.
        Return 範囲補正("c", val, AddressOf GetColumnConfig)
    End Function

    ' φ自動設定
    Private Function 自動設定_φ(NRow As Integer) As Object
        ' Same guards as 自動設定_c: a bad row or non-numeric N値 gives DBNull.
        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value
        Dim N As Object = DataGridView1("N値", NRow).Value
        If Not IsNumeric(N) Then Return DBNull.Value

        ' φ = √(20N) + 15. N = 10 gives √200 ≈ 14.1, so φ ≈ 29.1 degrees. N = 0 gives 15.
        Dim val = Math.Sqrt(20 * Convert.ToDouble(N)) + 15
        ' At the N値 maximum of 300, √6000 ≈ 77.5 gives φ ≈ 92.5, still under the 99.9 limit.
        Return 範囲補正("φ", val, AddressOf GetColumnConfig)
    End Function

    ' τmax自動設定
    Private Function 自動設定_τmax(NRow As Integer) As Object
        ' τmax needs c, φ and σv all numeric. If 自動設定_c or 自動設定_φ stored DBNull, this also yields
        ' DBNull, and so does the γr step after it.
        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value

        Dim cVal = DataGridView1("c", NRow).Value
        Dim φVal = DataGridView1("φ", NRow).Value
        Dim σvVal = DataGridView1("σv", NRow).Value
        If Not (IsNumeric(cVal) AndAlso IsNumeric(φVal) AndAlso IsNumeric(σvVal)) Then Return DBNull.Value

        Dim c = Convert.ToDouble(cVal)
        Dim φ = Convert.ToDouble(φVal)
        Dim σv = Convert.ToDouble(σvVal)
        ' φ is in degrees and is converted to radians for Tan. Example: c = 10, σv = 100, φ = 30
        ' gives 10 + 100 × 0.577 = 67.7.
        Dim val = c + σv * Math.Tan(φ / 180 * Math.PI)
        ' As φ approaches 90 degrees the tangent grows without bound. Such values are passed to
        ' 範囲補正 with the τmax limit of 999999.9.
        Return 範囲補正("τmax", val, AddressOf GetColumnConfig)
    End Function

    ' 基準ひずみ自動設定
    Private Function 自動設定_基準ひずみ(NRow As Integer) As Object
        ' Used both in τmax mode, where it always overwrites γr, and by データ自動修正, where it fills
        ' only a blank γr.
        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then Return DBNull.Value

        Dim τVal = DataGridView1("τmax", NRow).Value
        Dim gVal = DataGridView1("Gmax", NRow).Value
        ' Gmax is copied from the parent grid and cannot be edited here, so a layer whose parent
        ' Gmax is blank never gets a derived γr.
        If Not (IsNumeric(τVal) AndAlso IsNumeric(gVal)) Then Return DBNull.Value

        Dim τmax = Convert.ToDouble(τVal)
        Dim gmax = Convert.ToDouble(gVal)
        ' A non-positive Gmax returns DBNull instead of dividing, so no zero or negative strain is
        ' produced.
        If gmax <= 0 Then Return DBNull.Value

        ' Worked example: τmax = 67.7 and Gmax = 50000 give γr = 0.001354. The result is clamped
        ' to [ダミーγ, 1.0] by the column config.
        Dim val = τmax / gmax
        ' Returns whatever 範囲補正 gives for the 基準ひずみ column config.
        Return 範囲補正("基準ひずみ", val, AddressOf GetColumnConfig)
    End Function


    ' ==== フォームコントロール操作（更新、戻る、イベントと、その関連処理） ======================

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        ' The check runs before any write, so a blank γr leaves the parent unchanged.
        If エラーチェック_セル空白() Then
            ' Any model layer whose γr is not numeric stops the update before anything is filled
            ' or written.
            MessageBox.Show("未入力の個所があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' The form stays open with the user's edits intact.
            Exit Sub
        End If

        データ自動修正()
        データ登録()

        ' Every model layer is marked "設定" in the parent grid and its text color is reset to the
        ' default.
        If 親フォーム IsNot Nothing Then
            For i As Integer = 0 To 層メモリ数 - 1
                Dim modelName = 親フォーム.DGV地盤データ("モデル", i).Value
                If modelName IsNot Nothing AndAlso modelName.ToString() = 選択モデル Then
                    親フォーム.DGV地盤データ("モデル設定", i).Value = "設定"
                    親フォーム.DGV地盤データ("モデル設定", i).Style.ForeColor = Color.Empty
                End If
            Next
        End If

        ' Closing raises FormClosed, which disposes the copy, the curve buffer and the font after
        ' データ登録 has finished using them.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only this form's own objects are disposed. The parent's tables stay in use.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the copied table, never the parent's original, because DTMatHDモデル was only ever
        ' assigned a copy or a new table.
        chartFont?.Dispose()
        DTMatHDモデル?.Dispose()
        DTグラフ?.Dispose()
    End Sub


    ' ==== DataGridView1 のイベント処理群 ===========================================

    ' ===== 列設定（ColumnConfig）Getter =====
    Private Function GetColumnConfig(colName As String) As ColumnConfig?
        ' Ranges used for key filtering, validation, paste and the auto-derived values. Columns
        ' without a rule (層No, σv, Gmax) return Nothing.
        Select Case colName
            ' Each entry gives a column's minimum, maximum, decimal places and unit. The key,
            ' validation, paste, guide and auto-derivation paths all read the same entry, so
            ' changing a range here changes all of them.
            Case "N値" : Return New ColumnConfig With {.MinValue = 0.0, .MaxValue = 300.0, .DecimalPlaces = 1, .Unit = ""}
            Case "c" : Return New ColumnConfig With {.MinValue = 0.0, .MaxValue = 9999.9, .DecimalPlaces = 1, .Unit = "kN/m2"}
            Case "φ" : Return New ColumnConfig With {.MinValue = 0.0, .MaxValue = 99.9, .DecimalPlaces = 1, .Unit = "度"}
            Case "τmax" : Return New ColumnConfig With {.MinValue = 0.0, .MaxValue = 999999.9, .DecimalPlaces = 1, .Unit = "kN/m2"}
            ' The lower bound is ダミーγ rather than 0, which keeps γr positive for the logarithmic
            ' strain axis.
            Case "基準ひずみ" : Return New ColumnConfig With {.MinValue = ダミーγ, .MaxValue = 1.0, .DecimalPlaces = 7, .Unit = ""}
            Case "hmax" : Return New ColumnConfig With {.MinValue = 0.0, .MaxValue = 100.0, .DecimalPlaces = 1, .Unit = "%"}
            Case "hmin" : Return New ColumnConfig With {.MinValue = 0.0, .MaxValue = 100.0, .DecimalPlaces = 1, .Unit = "%"}
            Case Else : Return Nothing
        End Select
    End Function

    ' ===== セルの入力制御 (Delegate方式) =====
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object,
                                                      ByVal e As DataGridViewEditingControlShowingEventArgs
                            ) Handles DataGridView1.EditingControlShowing
        ' Keeps the current editing TextBox so that its KeyPress is routed to HandleKeyPress.
        EditingTextBox = HandleEditingControlShowing(sender, e, New GetConfigDelegate(AddressOf GetColumnConfig))
    End Sub
    ''' <summary>
    ''' Each key typed in a numeric cell's editor is checked against that column's config by the
    ''' shared handler.
    ''' </summary>
    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        HandleKeyPress(sender, e, DataGridView1, New GetConfigDelegate(AddressOf GetColumnConfig))
    End Sub

    ' --- 入力妥当性チェック ---
    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs
                                            ) Handles DataGridView1.CellValidating
        ' Validation uses the same column configs as key filtering, so typed and validated ranges
        ' stay consistent.
        HandleCellValidating(sender, e, New GetConfigDelegate(AddressOf GetColumnConfig))
    End Sub

    ' ===== セルクリック（共通処理呼び出し） =====
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) _
                                    Handles DataGridView1.CellClick
        ' Clicks made while the form is filling or updating cells show no guide.
        If isProgrammaticChange Then Return

        ' 共通処理に丸投げ
        セルクリック_入力ガイド表示(DataGridView1, e, ToolStripStatusLabel1,
                                    Me.選択モデル, AddressOf GetColumnConfig, -1)
    End Sub

    ''' <summary>
    ''' A user edit in any layer row re-derives that row and redraws its chart. If the parent shows
    ''' N値, N値 stays editable on other-model rows too, but an edit there makes 自動セル更新 clear the row
    ''' again.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
            Handles DataGridView1.CellValueChanged

        ' 無限ループ防止
        If Me.isProgrammaticChange Then Return

        ' Header cells report -1 for the row or column, and those are excluded below.
        Dim ColIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex

        ' 有効な行かチェック（0以上、かつ定数の最大数未満）
        If rowIndex >= 0 AndAlso rowIndex <= 層メモリ数 - 1 AndAlso
            ColIndex >= 0 Then

            ' Prevents the writes made by 自動セル更新 from re-entering this handler.
            Try
                ' 再帰呼び出し防止フラグをON
                Me.isProgrammaticChange = True

                自動セル更新(rowIndex)
                グラフ作図(rowIndex)

            Finally
                ' フラグをOFF
                Me.isProgrammaticChange = False
            End Try

        End If
    End Sub


    ' ===== セル編集操作 =====
    ' --- Deleteキーイベント ---
    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Keys pressed while cells are being filled programmatically are ignored.
        If Me.isProgrammaticChange Then Exit Sub

        ' Delete and Backspace with no modifier both clear the selected cells. Handled stops the
        ' grid's own key processing.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Then
            セル内削除()
            ' Without Handled, Backspace would still reach the grid's own processing.
            e.Handled = True
        End If
    End Sub
    ' --- セル内削除ロジック ---
    Private Sub セル内削除()
        ' Returns before the flag is touched when nothing is selected.
        If DataGridView1.SelectedCells.Count = 0 Then Return

        ' 自動セル更新 is passed to the shared clearing routine for re-deriving the affected rows, and
        ' the flag keeps CellValueChanged from running during those writes.
        Try
            ' 削除中はイベントを抑止
            Me.isProgrammaticChange = True

            ' 共通関数を呼び出してセルをクリア
            Mod_ツール制御.セル内削除(Me.DataGridView1, AddressOf 自動セル更新)

        Finally
            Me.isProgrammaticChange = False
        End Try
    End Sub


    ' ===== セルフォーカス操作 =====
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) _
                                Handles DataGridView1.CellEnter
        ' During Load the cursor is placed with the flag set, so the chart keeps its placeholder
        ' points until the user enters a cell.
        If isProgrammaticChange Then Return
        Dim row As Integer = e.RowIndex
        If row >= 0 AndAlso row <= 層メモリ数 - 1 Then
            グラフ作図(row)
        End If
    End Sub


    ' ==== スイッチ関連メニュー =================================================

    ' cφ簡易法・τf簡易法 のチェックボックス制御（共通スイッチイベント）
    Private Sub スイッチ_CheckedChanged(sender As Object, e As EventArgs) Handles RB_基準ひずみ.CheckedChanged, RB_τf.CheckedChanged, CB_cφ推定.CheckedChanged, CB_φ推定.CheckedChanged, CB_c推定.CheckedChanged
        ' Switching the radio pair raises CheckedChanged for both buttons, so the display update
        ' and the full re-derivation run twice.
        If isProgrammaticChange Then Return
        スイッチによるDGV表示設定()
    End Sub

    ' --- 表示更新ロジック ---
    Private Sub スイッチによるDGV表示設定()
        ' 1. 描画停止（共通関数を使用）
        Mod_ツール制御.描画停止(Me.DataGridView1)

        ' Paired with ResumeLayout in Finally, so the grid recovers even if a derivation throws.
        Me.DataGridView1.SuspendLayout()

        Try
            ' Set inside Try so that Finally clears it even on an exception. It also stops
            ' CellValueChanged from running during the row updates below.
            isProgrammaticChange = True

            ' Direct mode: γr is typed in, so every derivation input column is hidden and the
            ' estimate checkboxes are disabled.
            If RB_基準ひずみ.Checked Then
                ' ラジオボタン「基準ひずみを直接設定する」がオンの時
                Me.DataGridView1.Columns("基準ひずみ").ReadOnly = False
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.BackColor = Color.Empty
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.ForeColor = Color.Empty

                ' Hidden columns keep their values. データ登録 still saves N値, c, φ, σv, τmax and Gmax
                ' for model layers.
                Me.DataGridView1.Columns("N値").Visible = False
                Me.DataGridView1.Columns("c").Visible = False
                Me.DataGridView1.Columns("φ").Visible = False
                Me.DataGridView1.Columns("σv").Visible = False
                Me.DataGridView1.Columns("τmax").Visible = False
                Me.DataGridView1.Columns("Gmax").Visible = False

                ' The estimate boxes keep their Checked states while disabled, and those states
                ' are saved and reused when τmax mode returns.
                CB_cφ推定.Enabled = False
                CB_c推定.Enabled = False
                CB_φ推定.Enabled = False

            Else
                ' ラジオボタン「基準ひずみを直接設定する」がオフの時
                Me.DataGridView1.Columns("基準ひずみ").ReadOnly = True
                ' In τmax mode γr is always τmax/Gmax, so the column is locked and grayed.
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.BackColor = SystemColors.Control
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.ForeColor = SystemColors.ControlDark

                ' τmax and Gmax are the inputs to γr, so they are shown in both τmax sub-modes.
                Me.DataGridView1.Columns("τmax").Visible = True
                Me.DataGridView1.Columns("Gmax").Visible = True

                ' The c/φ route is only offered in τmax mode.
                CB_cφ推定.Enabled = True

                ' c/φ route: τmax is derived from c, φ and σv, so it is locked and its inputs are
                ' shown.
                If CB_cφ推定.Checked Then
                    ' チェックボックス「c、φより推定する」がオンの時
                    Me.DataGridView1.Columns("c").Visible = True
                    Me.DataGridView1.Columns("φ").Visible = True
                    Me.DataGridView1.Columns("σv").Visible = True
                    ' τmax is overwritten on every 自動セル更新 in this mode.
                    Me.DataGridView1.Columns("τmax").ReadOnly = True
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.BackColor = SystemColors.Control
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.ForeColor = SystemColors.ControlDark

                    ' Each of c and φ may be estimated from N値 separately.
                    CB_c推定.Enabled = True
                    CB_φ推定.Enabled = True

                    ' N値 is only needed when at least one estimate reads it.
                    If CB_c推定.Checked Or CB_φ推定.Checked Then
                        ' チェックボックス「cをN値から推定する。」・「φをN値から推定する。」のいずれかがオンの時
                        Me.DataGridView1.Columns("N値").Visible = True
                    Else
                        ' チェックボックス「cをN値から推定する。」・「φをN値から推定する。」のいずれもオフの時
                        Me.DataGridView1.Columns("N値").Visible = False
                    End If

                    ' An estimated c is overwritten from N値 on every update, so it is locked.
                    If CB_c推定.Checked Then
                        ' チェックボックス「cをN値から推定する。」がオンの時
                        Me.DataGridView1.Columns("c").ReadOnly = True
                        Me.DataGridView1.Columns("c").DefaultCellStyle.BackColor = SystemColors.Control
                        Me.DataGridView1.Columns("c").DefaultCellStyle.ForeColor = SystemColors.ControlDark

                    Else
                        ' チェックボックス「cをN値から推定する。」がオフの時
                        Me.DataGridView1.Columns("c").ReadOnly = False
                        Me.DataGridView1.Columns("c").DefaultCellStyle.BackColor = Color.Empty
                        Me.DataGridView1.Columns("c").DefaultCellStyle.ForeColor = Color.Empty
                    End If

                    ' φ follows the same rule as c, using the φ estimate.
                    If CB_φ推定.Checked Then
                        ' チェックボックス「φをN値から推定する。」がオンの時
                        Me.DataGridView1.Columns("φ").ReadOnly = True
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.BackColor = SystemColors.Control
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.ForeColor = SystemColors.ControlDark
                    Else
                        ' チェックボックス「φをN値から推定する。」がオフの時
                        Me.DataGridView1.Columns("φ").ReadOnly = False
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.BackColor = Color.Empty
                        Me.DataGridView1.Columns("φ").DefaultCellStyle.ForeColor = Color.Empty
                    End If
                Else
                    ' チェックボックス「c、φより推定する」がオフの時
                    Me.DataGridView1.Columns("N値").Visible = False
                    ' Manual τmax route: c, φ and σv play no part in γr, so they are hidden.
                    Me.DataGridView1.Columns("c").Visible = False
                    Me.DataGridView1.Columns("φ").Visible = False
                    Me.DataGridView1.Columns("σv").Visible = False

                    ' τmax is typed in, and γr is still derived from it.
                    Me.DataGridView1.Columns("τmax").ReadOnly = False
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.BackColor = Color.Empty
                    Me.DataGridView1.Columns("τmax").DefaultCellStyle.ForeColor = Color.Empty

                    ' The per-parameter estimates only apply when the c/φ route is on.
                    CB_c推定.Enabled = False
                    CB_φ推定.Enabled = False
                End If
            End If

            ' Reapplies the derivations to every row. In τmax mode this replaces every model
            ' layer's 基準ひずみ with τmax/Gmax.
            For i As Integer = 0 To 層メモリ数 - 1
                ' In direct mode 自動セル更新 leaves model rows untouched but still clears rows of other
                ' models.
                Me.自動セル更新(i)
            Next

        Finally
            ' 描画再開（共通関数を使用）
            ' このタイミングで画面が更新されるため、ちらつきが軽減される
            Me.DataGridView1.ResumeLayout()

            ' Redrawing resumes only after every row has been updated, so the grid repaints once.
            Mod_ツール制御.描画再開(Me.DataGridView1)

            Me.isProgrammaticChange = False
        End Try
    End Sub

    ' "減衰定数最小値 hmin を設定する。"チェックボックス
    Private Sub CB_hmin_CheckedChanged(sender As Object, e As EventArgs) Handles CB_hmin.CheckedChanged
        ' This handler has no early return on the flag, so it also runs when 初期設定_スイッチ sets
        ' CB_hmin.Checked.
        Try
            isProgrammaticChange = True

            ' Showing restores each model layer's hmin from its material's saved value. Layers of
            ' other models get DBNull.
            If CB_hmin.Checked Then
                ' --- 1. チェックがON (表示モード) ---
                ' (退避しておいた hmin_temp の値を表示する)
                For i As Integer = 0 To 層メモリ数 - 1
                    Dim modelName = 親フォーム.DGV地盤データ("モデル", i).Value
                    If modelName?.ToString() = 選択モデル Then
                        Dim materialObj = 親フォーム.DGV地盤データ("材料ID", i).Value
                        Dim index = If(materialObj IsNot Nothing AndAlso IsNumeric(materialObj), CInt(materialObj) - 1, -1)

                        ' The lookup goes by material, not by row. Example: layer 3 with 材料ID 5
                        ' reads hmin_temp(4), and an ID of 0 or one beyond the array gives DBNull.
                        If index >= 0 AndAlso index < hmin_temp.Length AndAlso hmin_temp(index).HasValue Then
                            DataGridView1("hmin", i).Value = hmin_temp(index).Value
                        Else
                            DataGridView1("hmin", i).Value = DBNull.Value
                        End If
                    Else
                        DataGridView1("hmin", i).Value = DBNull.Value
                    End If
                Next
                ' The column is shown after the values are written, so it appears already filled.
                DataGridView1.Columns("hmin").Visible = True
            Else
                ' The column is hidden first, then values are saved and cleared. On 更新, データ自動修正
                ' then fills the cleared hmin cells with hmin初期値.
                DataGridView1.Columns("hmin").Visible = False

                ' Values are saved per material. When two layers share a 材料ID, the later layer's
                ' value is the one kept, and an other-model row sharing the ID stores Nothing.
                For i As Integer = 0 To 層メモリ数 - 1
                    Dim materialObj = 親フォーム.DGV地盤データ("材料ID", i).Value
                    Dim index = If(materialObj IsNot Nothing AndAlso IsNumeric(materialObj), CInt(materialObj) - 1, -1)

                    If index >= 0 AndAlso index < hmin_temp.Length Then
                        Dim cellValue = DataGridView1("hmin", i).Value
                        If cellValue IsNot Nothing AndAlso Not Convert.IsDBNull(cellValue) AndAlso IsNumeric(cellValue) Then
                            hmin_temp(index) = Convert.ToDouble(cellValue)
                        Else
                            hmin_temp(index) = Nothing
                        End If
                    End If
                    ' Every row's hmin is cleared, including rows without a valid material ID,
                    ' whose values are not saved.
                    DataGridView1("hmin", i).Value = DBNull.Value
                Next
            End If
        Finally
            isProgrammaticChange = False
        End Try
    End Sub


    ' ==== データ更新 =========================================================

    ' 必須入力チェック
    Private Function エラーチェック_セル空白() As Boolean
        ' Only 基準ひずみ is required. Other blanks are filled by データ自動修正.
        For i As Integer = 0 To 層メモリ数 - 1
            ' Returns at the first model layer without a numeric γr. In τmax mode γr is derived,
            ' so a blank there means τmax or Gmax was missing or Gmax was not positive.
            If 親フォーム.DGV地盤データ("モデル", i).Value.ToString() = 選択モデル Then
                If Not IsNumeric(DataGridView1("基準ひずみ", i).Value) Then Return True
            End If
        Next
        Return False
    End Function


    ' --- 修正必要箇所の自動修正 ダイアログ無し
    Private Sub データ自動修正()
        ' Unlike 自動セル更新, this only fills cells that are not numeric and ignores the switches. It
        ' runs in the order c, φ, τmax, γr so each derived value can feed the next. Example with
        ' N値 = 10, σv = 100, Gmax = 50000 and every input blank: c = 62.5, φ ≈ 29.14, τmax ≈ 62.5
        ' + 100 × 0.5575 ≈ 118.3, and γr ≈ 0.00237.
        Try
            isProgrammaticChange = True 'サブルーチン内の自動入力に反応しないためフラグをON

            For i As Integer = 0 To 層メモリ数 - 1
                If 親フォーム.DGV地盤データ("モデル", i).Value.ToString() = 選択モデル Then
                    ' c自動設定
                    If Not IsNumeric(DataGridView1("c", i).Value) Then DataGridView1("c", i).Value = 自動設定_c(i)

                    ' φ自動設定
                    If Not IsNumeric(DataGridView1("φ", i).Value) Then DataGridView1("φ", i).Value = 自動設定_φ(i)

                    ' τmax自動設定
                    If Not IsNumeric(DataGridView1("τmax", i).Value) Then DataGridView1("τmax", i).Value = 自動設定_τmax(i)

                    ' 基準ひずみ自動設定
                    If Not IsNumeric(DataGridView1("基準ひずみ", i).Value) Then DataGridView1("基準ひずみ", i).Value = 自動設定_基準ひずみ(i)

                    ' Missing damping values default to hmax 20% and hmin 0%.
                    If Not IsNumeric(DataGridView1("hmax", i).Value) Then DataGridView1("hmax", i).Value = hmax初期値
                    If Not IsNumeric(DataGridView1("hmin", i).Value) Then DataGridView1("hmin", i).Value = hmin初期値

                Else
                    ' モデルが選択モデルでないセルへの対策（必要なし）
                    DataGridView1("N値", i).Value = DBNull.Value
                    ' Other-model rows lose every parameter, so a later データ登録 reads nothing from
                    ' them.
                    DataGridView1("c", i).Value = DBNull.Value
                    DataGridView1("φ", i).Value = DBNull.Value
                    DataGridView1("σv", i).Value = DBNull.Value
                    DataGridView1("τmax", i).Value = DBNull.Value
                    DataGridView1("Gmax", i).Value = DBNull.Value
                    DataGridView1("基準ひずみ", i).Value = DBNull.Value
                    DataGridView1("hmax", i).Value = DBNull.Value
                    DataGridView1("hmin", i).Value = DBNull.Value
                End If
            Next
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ' --- 「更新」ボタンが押されたときに呼び出し、データグリッドビューのデータを入力様式の項目に登録する ---
    Private Sub データ登録()
        ' Writes go straight into the parent's objects, not into the local copy.
        If 親フォーム Is Nothing OrElse 親フォーム.DGV地盤データ Is Nothing Then Exit Sub
        Try
            ' The flag keeps CellValueChanged quiet for the whole write-back.
            isProgrammaticChange = True '反応無効化

            For i As Integer = 0 To 層メモリ数 - 1
                ' --- 1. このループで使う変数を用意 ---
                Dim isTargetModel As Boolean = (GetSafeString(親フォーム.DGV地盤データ("モデル", i).Value, True) = 選択モデル)
                ' Same 1-based material ID rule as データ取込_DGV. A missing or non-numeric ID gives
                ' -1, which skips all material and curve writes for that layer.
                Dim materialObj = 親フォーム.DGV地盤データ("材料ID", i).Value
                Dim index As Integer = -1
                ' An ID of 0 also gives -1 and skips the material writes.
                If materialObj IsNot Nothing AndAlso IsNumeric(materialObj) Then
                    index = CInt(materialObj) - 1
                End If

                ' --- 2. UIグリッドから 'hmin' と 'N値' を親フォームのDGVへ反映 ---
                If isTargetModel Then
                    親フォーム.DGV地盤データ("hmin", i).Value = DataGridView1("hmin", i).Value
                    親フォーム.DGV地盤データ("N値", i).Value = DataGridView1("N値", i).Value
                End If

                ' --- 3. 'index >= 0' の場合のみ実行 ---
                If index >= 0 Then

                    ' --- 3a. 材料テーブルへの反映 ---
                    If isTargetModel Then
                        ' The whole parameter set is written to the parent's material row at
                        ' 材料ID-1, including values whose columns are hidden in the current mode.
                        Dim row = 親フォーム.DTMatHDモデル(index)
                        'DTMatHDモデルにDGV表示値を反映
                        row("基準ひずみ") = DataGridView1("基準ひずみ", i).Value
                        row("hmax") = DataGridView1("hmax", i).Value
                        row("hmin") = DataGridView1("hmin", i).Value
                        row("N値") = DataGridView1("N値", i).Value
                        row("c") = DataGridView1("c", i).Value
                        row("φ") = DataGridView1("φ", i).Value
                        row("σv") = DataGridView1("σv", i).Value
                        row("τmax") = DataGridView1("τmax", i).Value
                        row("Gmax") = DataGridView1("Gmax", i).Value
                    Else
                        ' ターゲットでない場合はクリア
                        Dim row = 親フォーム.DTMatHDモデル(index)
                        ' A layer of another model clears its material's H-D columns. When layers
                        ' share a material, the later layer's write is the one that remains.
                        row("基準ひずみ") = DBNull.Value
                        row("hmax") = DBNull.Value
                        row("hmin") = DBNull.Value
                        row("N値") = DBNull.Value
                        row("c") = DBNull.Value
                        row("φ") = DBNull.Value
                        row("σv") = DBNull.Value
                        row("τmax") = DBNull.Value
                        row("Gmax") = DBNull.Value
                    End If

                    ' -------------------------------------------------------
                    ' 3b. 表指定データの作成と反映
                    ' -------------------------------------------------------
                    If isTargetModel Then

                        ' Tableデータ作成
                        Dim 読取基準ひずみ As Double = GetSafeDouble(DataGridView1("基準ひずみ", i).Value)
                        ' The values read here were just completed by データ自動修正, so for model layers
                        ' they are numeric.
                        Dim 読取hmax As Double = GetSafeDouble(DataGridView1("hmax", i).Value)
                        Dim 読取hmin As Double = GetSafeDouble(DataGridView1("hmin", i).Value)
                        ' Fills DTグラフ with the curve. 表指定リニア数 is read after this call as the
                        ' number of rows to copy out.
                        Mat_モデル_HD(読取基準ひずみ, 読取hmax, 読取hmin, 表指定リニア数, DTグラフ)

                        ' 表指定リニア数の更新と表指定テーブルの更新
                        親フォーム.DTGrand(index)("表指定リニア数") = 表指定リニア数
                        親フォーム.DGV地盤データ("表指定リニア数", i).Value = 表指定リニア数

                        ' Curve table columns are keyed "1" to "n", matching slot j+1.
                        For j As Integer = 0 To 表指定リニア数 - 1
                            ' The slot number becomes the column name, so slot 1 comes from DTグラフ
                            ' row 0.
                            Dim key As String = (j + 1).ToString()
                            親フォーム.DT表指定γ(index)(key) = DTグラフ(j)("γ")
                            親フォーム.DT表指定G_Gmax(index)(key) = DTグラフ(j)("G/Gmax")
                            親フォーム.DT表指定h(index)(key) = DTグラフ(j)("h")
                        Next

                        '表指定リニア数<リニアメモリ数なら上書きしない箇所を空にする。
                        For j As Integer = 表指定リニア数 To リニアメモリ数 - 1
                            ' Slots from 表指定リニア数 up to リニアメモリ数-1 are cleared, so a shorter curve
                            ' leaves no values from an earlier, longer one.
                            Dim key As String = (j + 1).ToString()
                            親フォーム.DT表指定γ(index)(key) = DBNull.Value
                            親フォーム.DT表指定G_Gmax(index)(key) = DBNull.Value
                            親フォーム.DT表指定h(index)(key) = DBNull.Value
                        Next
                    End If
                End If
            Next

            ' ラジオボタンの値
            Me.親フォーム.DTMatHDモデル(0)("RB_γr直接") = If(RB_基準ひずみ.Checked, 0, 1)
            ' Switch states go to row 0 of the parent's table, the same row 初期設定_スイッチ reads.
            ' RB_γr直接, set just above, is 0 for direct entry and 1 for the τmax route.
            Me.親フォーム.DTMatHDモデル(0)("CB_γr推定") = CB_cφ推定.Checked
            Me.親フォーム.DTMatHDモデル(0)("CB_c推定") = CB_c推定.Checked
            Me.親フォーム.DTMatHDモデル(0)("CB_φ推定") = CB_φ推定.Checked
        Finally
            ' Cleared in Finally, so an exception during the write-back still leaves the grid
            ' handlers active.
            isProgrammaticChange = False '反応復帰
        End Try
    End Sub


    ' ==== グラフに関する処理 =================================================

    ' --- H-Dモデル 線形部近似モデル描画 ---
    Private Function TryGetDouble(ByVal 列名 As String, ByVal 層i As Integer, ByRef value As Double) As Boolean
        ' Reads a cell of the given layer row. On failure the ByRef value is left unchanged and
        ' False is returned.
        Dim v As Object = DataGridView1(列名, 層i).Value
        ' Only DBNull, Nothing or a value that IsNumeric rejects counts as missing. Any numeric
        ' value, including 0, is accepted.
        If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v) Then
            value = CDbl(v)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Redraws one layer's curves. γr is required, otherwise only placeholder points are drawn.
    ''' Without hmax, the damping inputs are passed as 0 and the h series is not plotted.
    ''' </summary>
    Private Sub グラフ作図(層i As Integer)

        ' Called on cell entry and after each edit, for the current layer only.
        Dim 読取基準ひずみ As Double
        Dim 読取hmax As Double

        ' Returns without drawing until 初期設定_Chart has created both series.
        If Chart1.Series.FindByName("G/Gmax") Is Nothing OrElse Chart1.Series.FindByName("h") Is Nothing Then Exit Sub

        Try
            ' Previous points are removed first, so each call shows only this layer's curves.
            Chart1.Series("G/Gmax").Points.Clear()
            Chart1.Series("h").Points.Clear()


            ' 基準ひずみは必須
            If Not TryGetDouble("基準ひずみ", 層i, 読取基準ひずみ) Then
                ' Placeholder points at the positive ダミーγ keep both series valid on the
                ' logarithmic axis.
                Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0.0)
                Chart1.Series("h").Points.AddXY(ダミーγ, 0.0)
                Exit Sub
            End If

            ' hmax hmin 
            Dim hasHmax As Boolean = TryGetDouble("hmax", 層i, 読取hmax)
            ' A missing hmin is treated as 0, but it is only used when hmax is present.
            Dim hmin As Double
            If Not TryGetDouble("hmin", 層i, hmin) Then hmin = 0.0

            ' 表データ取得（基準ひずみ、表指定リニア数のデータ）＋グラフ点列作成（表指定リニア数）
            Mat_モデル_HD(読取基準ひずみ, If(hasHmax, 読取hmax, 0.0), If(hasHmax, hmin, 0.0), 表指定リニア数, DTグラフ)

            ' グラフに値を書込む
            For i As Integer = 0 To 表指定リニア数 - 1
                ' Plots the first 表指定リニア数 rows of DTグラフ, which Mat_モデル_HD was just given for this
                ' layer.
                Chart1.Series("G/Gmax").Points.AddXY(DTグラフ(i)("γ"), DTグラフ(i)("G/Gmax"))
                If hasHmax Then
                    Chart1.Series("h").Points.AddXY(DTグラフ(i)("γ"), DTグラフ(i)("h"))
                End If
            Next

            ' The right axis rounds hmax up to a multiple of 10 with a floor of 10. For example,
            ' hmax 25 gives 30, and hmax 5 or 0 gives 10.
            If hasHmax Then
                ' 減衰定数 h の軸最大値を更新
                Chart1.ChartAreas(0).AxisY2.Maximum = Math.Max(10, Math.Ceiling(読取hmax / 10) * 10)
            Else
                ' Without hmax the h series holds only the placeholder, so the old damping curve
                ' is not left on screen.
                Chart1.Series("h").Points.AddXY(ダミーγ, 0.0)
            End If

        Catch ex As Exception
            ' 例外は無視
        End Try

    End Sub

    ' =========================================================================================
    ' 3. ContextMenuStrip1 処理（切り取り・コピー・貼り付け・削除）
    ' =========================================================================================
    ' --- 右クリック選択 ---
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        ' Right clicks during programmatic updates do not change the selection.
        If isProgrammaticChange Then Exit Sub

        ' The shared routine selects the clicked cell when needed before the menu opens.
        Mod_ツール制御.右クリック選択(Me.DataGridView1, e, Me.ContextMenuStrip1)
    End Sub

    ''' <summary>
    ''' Cut is a copy followed by the same clearing as Delete.
    ''' </summary>
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        ' 選択セルの値を取得
        Mod_ツール制御.選択セルをコピー(DataGridView1, False, True)
        セル内削除()
    End Sub
    ''' <summary>
    ''' Copies the selected cells without clearing anything or re-deriving.
    ''' </summary>
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        ' 選択セルの値を取得
        Mod_ツール制御.選択セルをコピー(Me.DataGridView1, False, True)
    End Sub
    ''' <summary>
    ''' Pasting goes through the shared routine with the column configs, followed by re-derivation
    ''' of every row.
    ''' </summary>
    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        ' 選択セル起点で値を貼り付け
        クリップボード貼り付け()
    End Sub
    ''' <summary>
    ''' Same path as the Delete key, including re-derivation through 自動セル更新.
    ''' </summary>
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        ' カレントセルの値をクリア
        セル内削除()
    End Sub

    ''' <summary>
    ''' Pasted cells do not raise the per-cell handlers, so the whole grid is re-derived afterwards
    ''' in one pass. The chart is not redrawn here.
    ''' </summary>
    Private Sub クリップボード貼り付け()
        Try
            ' 貼り付け中はイベントを抑止
            Me.isProgrammaticChange = True
            ' 貼り付け実処理
            Mod_ツール制御.クリップボード貼り付け(Me.DataGridView1, AddressOf GetColumnConfig)
            ' 貼り付け後の自動セル更新
            For row As Integer = 0 To Me.層メモリ数 - 1
                ' Re-derives every row, not only the pasted ones, and clears any other-model row
                ' that received values.
                Me.自動セル更新(row)
            Next

        Finally
            ' フラグを必ず解除する
            Me.isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Unlike データ自動修正, this overwrites existing values with derived ones according to the current
    ''' switches. For a layer of another model it clears every cell in the row but 層No.
    ''' </summary>
    Private Sub 自動セル更新(層i As Integer)
        ' In direct γr mode, model layers are left as entered and nothing is derived.
        If 親フォーム.DGV地盤データ("モデル", 層i).Value.ToString() = 選択モデル Then
            ' In τmax mode γr is always recomputed, even if the user typed a value earlier.
            If Not RB_基準ひずみ.Checked Then
                ' With the c/φ route off, τmax keeps its typed value and only γr is derived from
                ' it.
                If CB_cφ推定.Checked Then
                    ' c and φ must be set before τmax, and τmax before 基準ひずみ, because each formula
                    ' reads the cells written just before it.
                    If CB_c推定.Checked Then DataGridView1("c", 層i).Value = 自動設定_c(層i)
                    If CB_φ推定.Checked Then DataGridView1("φ", 層i).Value = 自動設定_φ(層i)
                    DataGridView1("τmax", 層i).Value = 自動設定_τmax(層i)
                End If
                DataGridView1("基準ひずみ", 層i).Value = 自動設定_基準ひずみ(層i)
            End If
        Else
            ' Clearing other-model rows undoes any values pasted or typed into them.
            For Each cell As DataGridViewCell In DataGridView1.Rows(層i).Cells
                ' 層No is kept, so the row still shows its layer number.
                If cell.OwningColumn.Name <> "層No" Then cell.Value = DBNull.Value
            Next
        End If
    End Sub

End Class
