' Edits the per-layer parameters of the "非線形(R-Oモデル)" model for the owning 地盤入力 form and previews
' the G/Gmax and h curves for one layer at a time. On Load it copies the owner's DTMatROモデル and
' builds one grid row per layer. Rows whose モデル equals 選択モデル are filled from material row 材料ID -
' 1, and all other rows are left blank and read-only. τf and 基準ひずみ are linked by τf = Gmax ×
' 基準ひずみ: the radio buttons choose which one is typed, and the other is recomputed, while edits
' redraw the chart through Mat_モデル_RO. The shared flag isProgrammaticChange is raised around
' code-driven grid writes so the change, enter, click and key handlers ignore them. 更新ボタン checks
' for blanks, fills defaults, writes everything back into the owner's tables and closes the form.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Public Class 材料入力09ROモデル

    'データテーブル（親フォームから受け取る）
    Private ReadOnly 選択モデル As String = "非線形(R-Oモデル)"
    ''' <summary>
    ''' Read once from TOP画面 when the form is constructed; the grid row count, every per-layer loop
    ''' and the size of hmin_temp all depend on it.
    ''' </summary>
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数
    ''' <summary>
    ''' Written by データ自動修正 into any model layer whose hmin cell is not numeric, so a saved hmin is
    ''' never blank for those layers.
    ''' </summary>
    Private ReadOnly hmin初期値 As Double = 0.0
    ''' <summary>
    ''' Field initializers run in declaration order, so this array must stay below 層メモリ数, which
    ''' sizes it. A Nothing entry means no stored hmin. CB_hmin_CheckedChanged stashes values here
    ''' and restores them, keyed by 材料ID - 1.
    ''' </summary>
    Private ReadOnly hmin_temp(層メモリ数 - 1) As Double? '減衰定数入力欄の状態を記憶しておく変数
    ''' <summary>
    ''' Passed to Mat_モデル_RO together with DTグラフ. Afterwards it is used as the number of DTグラフ rows
    ''' that are plotted and copied into the owner's table-point tables.
    ''' </summary>
    Private 表指定リニア数 As Integer
    ''' <summary>
    ''' A private copy of the owner's table, read only while loading. データ登録 writes through
    ''' 親フォーム.DTMatROモデル instead, and FormClosed disposes this copy.
    ''' </summary>
    Private DTMatROモデル As DataTable  'DTGmax：非線形モデルの場合：せん断剛性の骨格曲線
    ''' <summary>
    ''' Curve table with columns γ, G/Gmax and h. It is created in 初期設定_Chart and refilled by
    ''' Mat_モデル_RO both for the preview and when saving.
    ''' </summary>
    Private DTグラフ As New DataTable

    ''' <summary>
    ''' Every routine that writes grid cells from code sets this flag and clears it in Finally.
    ''' CellValueChanged, CellEnter, CellClick, KeyDown and the radio handler then return early,
    ''' which prevents recursive recomputation.
    ''' </summary>
    Private isProgrammaticChange As Boolean = False ' 自動更新中かを示すフラグ
    ''' <summary>
    ''' Taken from Owner in Load; almost every routine reads DGV地盤データ through it.
    ''' </summary>
    Private 親フォーム As 地盤入力

    ' Chartのフォントを指定
    Private ReadOnly chartFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

    ' グラフ・入力範囲の下限に使うダミーのひずみ
    Private Const ダミーγ As Double = 0.0000001

    '================================================================================
    Private Sub 材料入力09ROモデル_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' --- 1. 親フォーム(地盤入力)を直接参照 ---
        Me.親フォーム = TryCast(Me.Owner, 地盤入力)

        ' The caller must show this form with a 地盤入力 as Owner. Without one, every later step that
        ' reads DGV地盤データ would fail.
        If Me.親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' The close is queued with BeginInvoke, so it runs only after the Load handler has
            ' returned.
            Me.BeginInvoke(New Action(Sub() Me.Close()))
            Return
        End If
        '===============================

        isProgrammaticChange = True
        Mod_ツール制御.ダブルバッファ有効化(DataGridView1)

        ' 描画を一時停止（UIのちらつき防止）
        Me.SuspendLayout()


        ' The order matters. The grid needs its rows from 初期設定_DGV before data is copied in, and
        ' the copied data must be in place before the switch state and hmin visibility are derived
        ' from it.
        Try
            ' --- 2. 更新ボタンの状態を設定 ---
            更新ボタン.Enabled = TOP画面.ライセンス状態

            ' --- 3. 親のデータ(DTMatROモデル)をコピーして受け取る ---
            If 親フォーム.DTMatROモデル IsNot Nothing Then
                ' 安定化のため、親のデータテーブルをコピーして使用
                DTMatROモデル = 親フォーム.DTMatROモデル.Copy()
            Else
                ' 親にデータがない場合は新規作成
                DTMatROモデル = New DataTable()
            End If
            '=========================================================================================

            ' グリッドの設定と構築
            初期設定_DGV()
            ' 初期データの取り込み（親フォームから受け取ったテーブルを使用）
            データ取込_DGV()
            ' スイッチの設定（スイッチによる変更はしない）
            初期設定_スイッチ()
            ' グラフエリアの設定
            初期設定_Chart()

            ' 右クリックメニューは削除
            Me.ContextMenuStrip = Nothing
            ToolStripStatusLabel1.Text = ""

            ' 初期セル選択を「最初の有効セル（基準ひずみ列）」に変更
            If DataGridView1.RowCount > 0 AndAlso DataGridView1.Columns.Contains("基準ひずみ") Then
                ' 最上部の行（層index = 0）から入力対象を探す
                For i_Layer As Integer = 0 To Math.Min(層メモリ数 - 1, DataGridView1.RowCount - 1)
                    ' Despite the name, this reads 基準ひずみ. The first layer with a numeric value
                    ' becomes the start. For example, with layer 1 blank and layer 2 filled, the
                    ' cursor lands on the first writable, visible cell of layer 2.
                    Dim val_gmax = DataGridView1("基準ひずみ", i_Layer).Value
                    If val_gmax IsNot Nothing AndAlso IsNumeric(val_gmax) Then
                        For col As Integer = 0 To DataGridView1.ColumnCount - 1
                            Dim cell As DataGridViewCell = DataGridView1(col, i_Layer)
                            If cell.ReadOnly = False AndAlso cell.Visible = True Then
                                DataGridView1.CurrentCell = cell
                                ' Leaving through Exit Sub still runs the Finally block, so layout
                                ' resumes and the flag is cleared.
                                Exit Sub
                            End If
                        Next
                    End If
                Next
            End If

        Catch ex As Exception
            ' 初期化中に例外が発生した場合はユーザーにフィードバックしフォームを閉じる
            MessageBox.Show("初期化処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure during setup shows a generic message and closes the form with the same
            ' deferred close.
            Me.BeginInvoke(New Action(Sub() Me.Close()))
        Finally
            ' 描画を再開
            Me.ResumeLayout()
            ' Clearing the flag here re-enables the event handlers for user edits.
            isProgrammaticChange = False
        End Try

    End Sub

    ' --- FUNC: 初期設定_DGV ---
    Private Sub 初期設定_DGV()
        ' Columns are looked up by name, so the grid must already define 層No, Gmax, τf, 基準ひずみ, α,
        ' β and hmin. A missing name throws, and Load's Catch then closes the form.
        With DataGridView1.Columns

            ' --- Alignment ---
            .Item("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("Gmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("τf").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("基準ひずみ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("α").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("β").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' --- Width ---
            .Item("層No").Width = 30
            .Item("Gmax").Width = 70
            .Item("τf").Width = 70
            .Item("基準ひずみ").Width = 70
            .Item("α").Width = 70
            .Item("β").Width = 70
            .Item("hmin").Width = 70

            ' --- SortMode ---
            .Item("層No").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("Gmax").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("τf").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("基準ひずみ").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("α").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("β").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("hmin").SortMode = DataGridViewColumnSortMode.NotSortable

        End With

        With DataGridView1

            ' 行見出しの非表示設定
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' 行の追加を不可にする
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False

            ' --- 型の設定 ---
            .Columns.Item("層No").ValueType = GetType(Integer)
            .Columns.Item("Gmax").ValueType = GetType(Double)
            .Columns.Item("τf").ValueType = GetType(Double)
            .Columns.Item("基準ひずみ").ValueType = GetType(Double)
            .Columns.Item("α").ValueType = GetType(Double)
            .Columns.Item("β").ValueType = GetType(Double)
            .Columns.Item("hmin").ValueType = GetType(Double)

            ' --- セルの書式設定 ---
            .Columns.Item("層No").DefaultCellStyle.Format = "N0"
            .Columns.Item("Gmax").DefaultCellStyle.Format = "0.0"
            .Columns.Item("τf").DefaultCellStyle.Format = "0.0"
            ' Seven decimals match the 基準ひずみ entry of GetColumnConfig and are enough to show
            ' values as small as ダミーγ.
            .Columns.Item("基準ひずみ").DefaultCellStyle.Format = "0.0000000"
            .Columns.Item("α").DefaultCellStyle.Format = "0.0"
            .Columns.Item("β").DefaultCellStyle.Format = "0.0"
            .Columns.Item("hmin").DefaultCellStyle.Format = "0.0"

            ' --- 行データの設定 ---
            Dim cellStylePar As New DataGridViewCellStyle With {.BackColor = Color.Empty}
            Dim cellStyleCol As New DataGridViewCellStyle With {.BackColor = SystemColors.Control}

            ' Row index equals layer index. ReadOnly and colour are set per cell, so only layers
            ' whose モデル is 選択モデル accept input in the parameter columns.
            For i_row As Integer = 0 To 層メモリ数 - 1
                .Rows.Add()

                ' DGV地盤データが変換されているため親フォームをそのまま参照
                Dim str_Model As String =
            Me.親フォーム.DGV地盤データ.Item("モデル", i_row).Value?.ToString() & ""

                If str_Model = 選択モデル Then
                    .Item("τf", i_row).ReadOnly = False
                    .Item("基準ひずみ", i_row).ReadOnly = False
                    .Item("α", i_row).ReadOnly = False
                    .Item("β", i_row).ReadOnly = False
                    .Item("hmin", i_row).ReadOnly = False
                    .Item("τf", i_row).Style = cellStylePar
                    .Item("基準ひずみ", i_row).Style = cellStylePar
                    .Item("α", i_row).Style = cellStylePar
                    .Item("β", i_row).Style = cellStylePar
                    .Item("hmin", i_row).Style = cellStylePar
                Else
                    .Item("τf", i_row).ReadOnly = True
                    .Item("基準ひずみ", i_row).ReadOnly = True
                    .Item("α", i_row).ReadOnly = True
                    .Item("β", i_row).ReadOnly = True
                    .Item("hmin", i_row).ReadOnly = True
                    .Item("τf", i_row).Style = cellStyleCol
                    .Item("基準ひずみ", i_row).Style = cellStyleCol
                    .Item("α", i_row).Style = cellStyleCol
                    .Item("β", i_row).Style = cellStyleCol
                    .Item("hmin", i_row).Style = cellStyleCol

                End If
            Next
        End With

        With DataGridView1.Columns

            ' 層No and Gmax are never editable here. Gmax comes from the owner's grid and only
            ' serves as input to the τf/基準ひずみ conversion.
            .Item("層No").ReadOnly = True
            .Item("Gmax").ReadOnly = True

            .Item("層No").DefaultCellStyle.BackColor = SystemColors.Control
            .Item("Gmax").DefaultCellStyle.BackColor = SystemColors.Control
            .Item("Gmax").DefaultCellStyle.ForeColor = SystemColors.ControlDark

            ' Both the first column and the whole grid get ContextMenuStrip1, which carries the
            ' cut, copy, paste and delete items handled below.
            DataGridView1.Columns(0).ContextMenuStrip = ContextMenuStrip1
            DataGridView1.ContextMenuStrip = ContextMenuStrip1

        End With
    End Sub
    ' --- END FUNC: 初期設定_DGV ---

    Private Sub データ取込_DGV()
        ' 地盤データから(DGV地盤データ)からDataGridView1に転記
        For i_Layer As Integer = 0 To 層メモリ数 - 1
            ' 地盤データから(DGV地盤データ)からDataGridView1に転記
            Dim str_Model As String =
                Me.親フォーム.DGV地盤データ.Item("モデル", i_Layer).Value?.ToString() & ""
            ' Layers of another model stay blank apart from 層No. Layers of this model take Gmax
            ' from the owner's grid and the other parameters from the copied material table.
            If str_Model = 選択モデル Then
                ' 使用地盤であれば地盤データから(DGV地盤データ)から転記

                ' 'DTMatROモデル'から指定行の"τf"、"基準ひずみ"、"α"、"β"を取得
                Dim matIndex = 親フォーム.DGV地盤データ.Item("材料ID", i_Layer).Value
                ' 配列番号へ変換してから使う（ID - 1）
                Dim metIndex As Integer = If(matIndex IsNot Nothing AndAlso IsNumeric(matIndex), CInt(matIndex) - 1, -1)

                DataGridView1.Item("層No", i_Layer).Value = i_Layer + 1
                ' Gmax comes from the owner's layer grid, not from the material table, so the
                ' conversion always uses the layer's current Gmax.
                DataGridView1.Item("Gmax", i_Layer).Value = Me.親フォーム.DGV地盤データ.Item("Gmax", i_Layer).Value

                ' 配列番号で参照
                If DTMatROモデル IsNot Nothing AndAlso metIndex >= 0 AndAlso metIndex < DTMatROモデル.Rows.Count Then
                    ' Values are copied as stored, including DBNull, so an incomplete material row
                    ' shows up as blank cells.
                    DataGridView1.Item("τf", i_Layer).Value = DTMatROモデル.Rows(metIndex).Item("τf")
                    DataGridView1.Item("基準ひずみ", i_Layer).Value = DTMatROモデル.Rows(metIndex).Item("基準ひずみ")
                    DataGridView1.Item("α", i_Layer).Value = DTMatROモデル.Rows(metIndex).Item("α")
                    DataGridView1.Item("β", i_Layer).Value = DTMatROモデル.Rows(metIndex).Item("β")
                    DataGridView1.Item("hmin", i_Layer).Value = DTMatROモデル.Rows(metIndex).Item("hmin")
                Else
                    ' 取得できない場合はDBNull
                    DataGridView1.Item("τf", i_Layer).Value = DBNull.Value
                    DataGridView1.Item("基準ひずみ", i_Layer).Value = DBNull.Value
                    DataGridView1.Item("α", i_Layer).Value = DBNull.Value
                    DataGridView1.Item("β", i_Layer).Value = DBNull.Value
                    DataGridView1.Item("hmin", i_Layer).Value = DBNull.Value
                End If
            Else
                ' 不使用地盤であれば空欄
                DataGridView1.Item("層No", i_Layer).Value = i_Layer + 1
                DataGridView1.Item("Gmax", i_Layer).Value = DBNull.Value
                DataGridView1.Item("τf", i_Layer).Value = DBNull.Value
                DataGridView1.Item("基準ひずみ", i_Layer).Value = DBNull.Value
                DataGridView1.Item("α", i_Layer).Value = DBNull.Value
                DataGridView1.Item("β", i_Layer).Value = DBNull.Value
                DataGridView1.Item("hmin", i_Layer).Value = DBNull.Value
            End If
        Next

        ' 不足データの修正
        データ自動修正()

    End Sub

    Private Sub 初期設定_スイッチ()
        ' スイッチ状態の取得
        If Mod_func.GetSafeDTtoInt(DTMatROモデル, "RB_基準ひずみ", 0, 0) = 0 Then
            RB_基準ひずみ.Checked = True
        Else
            RB_τf.Checked = True
        End If
        スイッチによるDGV表示設定()

        ' hmin入力欄の状態把握
        Dim i As Integer
        ' Each entry takes the numeric hmin of the copied material row with the same index. Rows
        ' that are missing or non-numeric leave Nothing.
        For i = 0 To 層メモリ数 - 1
            If DTMatROモデル IsNot Nothing AndAlso i <= DTMatROモデル.Rows.Count - 1 AndAlso IsNumeric(DTMatROモデル.Rows(i).Item("hmin")) Then
                hmin_temp(i) = CDbl(DTMatROモデル.Rows(i).Item("hmin"))
            Else
                hmin_temp(i) = Nothing
            End If
        Next i

        ' hmin が1つでも0より大きいかチェックするフラグ
        Dim hmin_temp_all_zero As Boolean = False
        For i_loop = 0 To 層メモリ数 - 1
            ' Becomes True as soon as any layer shows an hmin above 0. For example, if every layer
            ' holds 0.0, the column stays hidden and the box unchecked.
            If IsNumeric(DataGridView1("hmin", i_loop).Value) AndAlso Convert.ToDouble(DataGridView1("hmin", i_loop).Value) > 0 Then
                hmin_temp_all_zero = True
                Exit For
            End If
        Next

        ' 最初のhmin表示
        DataGridView1.Columns("hmin").Visible = hmin_temp_all_zero
        ' Changing Checked here raises CB_hmin_CheckedChanged, which has no isProgrammaticChange
        ' guard, so it immediately rebuilds or blanks the hmin cells.
        CB_hmin.Checked = hmin_temp_all_zero

    End Sub

    ' --- FUNC: 初期設定_Chart ---
    Private Sub 初期設定_Chart()

        '  -------------------- グラフの設定
        ' データテーブルに登録
        ' Nullにすると登録順となるため、仮データを代入する
        DTグラフ.Columns.Add("γ", GetType(Double))
        DTグラフ.Columns.Add("G/Gmax", GetType(Double))
        DTグラフ.Columns.Add("h", GetType(Double))
        ' Eleven rows at half-decade steps: row i gets γ = 10^(-6 + 0.5·i). Row 0 is 1E-06, row 4
        ' is 1E-04 and row 10 is 1E-01, covering the X-axis range.
        For i32row As Integer = 0 To 10  '-6 -5.5 -5... -1
            DTグラフ.Rows.Add()
            DTグラフ.Rows(i32row)("γ") = 10 ^ (-6 + 0.5 * i32row)

        Next

        ' シリーズ設定
        With Chart1.Series

            .Clear()
            .Add("G/Gmax")
            .Add("h")

            ' h is plotted against the secondary axis, which starts at 0–30. G/Gmax uses the
            ' primary 0–1 axis.
            .Item("h").YAxisType = AxisType.Secondary
            .Item("G/Gmax").BorderWidth = 2
            .Item("G/Gmax").Color = SystemColors.Highlight
            .Item("G/Gmax").ChartType = SeriesChartType.Line
            .Item("h").BorderWidth = 2
            .Item("h").Color = Color.OrangeRed
            .Item("h").ChartType = SeriesChartType.Line

            ' A single point at ダミーγ rather than 0 gives each series data, because a logarithmic X
            ' axis cannot place zero.
            .Item("G/Gmax").Points.AddXY(ダミーγ, 0)
            .Item("h").Points.AddXY(ダミーγ, 0)
        End With

        ' チャートエリア
        With Chart1.ChartAreas(0)

            '-チャートエリアの表示設定
            .AxisX.Title = "ひずみγ" '軸タイトルの設定
            .AxisY.Title = "G/Gmax"
            .AxisY2.Title = "減衰定数h(%)"
            .AxisX.LabelStyle.Format = "0.E+00" ' 0.E+00形式: 0.E+02形式の表示設定
            .AxisY.LabelStyle.Format = "0.0"
            .AxisY2.LabelStyle.Format = "0.0"

            'チャートエリアとLegend の位置設定
            .Position.X = 5
            .Position.Width = 95
            .Position.Y = 15
            .Position.Height = 75

            '- フォントの設定
            .AxisX.LabelStyle.Font = chartFont
            .AxisY.LabelStyle.Font = chartFont
            .AxisY2.LabelStyle.Font = chartFont
            .AxisX.TitleFont = chartFont
            .AxisY.TitleFont = chartFont
            .AxisY2.TitleFont = chartFont

            ' AxisX軸
            .AxisX.IsLogarithmic = True
            ' The axis spans 1E-06 to 1E-01, the same range seeded into DTグラフ.
            .AxisX.Minimum = 10 ^ -6
            .AxisX.Maximum = 10 ^ -1

            ' AxisY軸
            .AxisY.Minimum = 0
            .AxisY.Maximum = 1

            ' AxisY2軸
            .AxisY2.Minimum = 0
            ' This is only the starting maximum; グラフ作図 resets it from the last h value of each
            ' drawn curve.
            .AxisY2.Maximum = 30

        End With

        ' Legend（凡例）
        With Chart1.Legends(0)
            .Position.Auto = True '.Position.Auto = True or .Docking = Docking.Right or Topなど
            .Alignment = StringAlignment.Center '.Position.Auto = True以外では逆に設定に従わない
            .Docking = Docking.Top
            .Enabled = True

        End With
    End Sub
    ' --- END FUNC: 初期設定_Chart ---

    Private Function 自動設定_基準ひずみ(ByVal NRow As Integer)

        ' 範囲チェック
        If NRow < 0 OrElse NRow >= Me.DataGridView1.RowCount Then Return DBNull.Value

        ' τf と Gmax を取得
        Dim val_τf As Object = DataGridView1("τf", NRow).Value
        ' If either value is not numeric, the function returns DBNull, and the caller's assignment
        ' then blanks the derived 基準ひずみ cell.
        Dim val_Gmax As Object = DataGridView1("Gmax", NRow).Value

        ' 値のチェック
        If Not IsNumeric(val_τf) OrElse Not IsNumeric(val_Gmax) Then
            Return DBNull.Value
        End If

        ' γr = τf / Gmax. For example, τf 50 and Gmax 50000 give 0.001 before 範囲補正 applies the
        ' 基準ひずみ entry of GetColumnConfig (minimum ダミーγ, maximum 1.0, 7 decimals).
        Dim τf As Double = Convert.ToDouble(val_τf)
        Dim Gmax As Double = Convert.ToDouble(val_Gmax)

        ' ゼロ除算チェック
        If Gmax <= 0 Then
            ' ゼロ除算の場合は DBNull を返す (DGVへの値変更を防ぐため)
            Return DBNull.Value
        End If

        ' γr = τf / Gmax を範囲補正して返す
        Return 範囲補正("基準ひずみ", τf / Gmax, AddressOf GetColumnConfig)

    End Function

    ''' <summary>
    ''' The inverse of 自動設定_基準ひずみ: it returns Gmax × 基準ひずみ passed through 範囲補正 with the τf settings
    ''' (0 to 999999.9, 1 decimal). It returns DBNull for out-of-range rows or non-numeric inputs.
    ''' For example, Gmax 40000 and 0.0005 give 20.0.
    ''' </summary>
    Private Function 自動設定_τf(ByVal NRow As Integer)

        ' 範囲チェック
        If NRow < 0 OrElse NRow >= Me.DataGridView1.RowCount Then Return DBNull.Value

        ' Gmax と基準ひずみを取得
        Dim val_Gmax As Object = DataGridView1("Gmax", NRow).Value
        Dim val_基準ひずみ As Object = DataGridView1("基準ひずみ", NRow).Value

        ' 値のチェック
        If Not IsNumeric(val_Gmax) OrElse Not IsNumeric(val_基準ひずみ) Then
            Return DBNull.Value
        End If

        Dim Gmax As Double = Convert.ToDouble(val_Gmax)
        Dim γr As Double = Convert.ToDouble(val_基準ひずみ)

        ' τf = γr * Gmax
        Return 範囲補正("τf", Gmax * γr, AddressOf GetColumnConfig)

    End Function

    '更新ボタン 
    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        '正しい入力内容かチェック　NGであれば ExitSub
        If エラーチェック_セル空白() = True Then
            ' Stopping here happens before anything is written, so a blank cell leaves the owner's
            ' tables and grid unchanged.
            MessageBox.Show("未入力の個所があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error,
                              MessageBoxDefaultButton.Button1)
            Return
        End If

        ' 不足データの修正
        データ自動修正()
        ' データ登録
        データ登録()

        ' 親フォームのモデル設定を更新（設定→設定済）
        If Me.親フォーム IsNot Nothing Then
            ' Every layer of 選択モデル is marked "設定" in the owner's モデル設定 column, and its text colour
            ' is reset to the default.
            For layerIndex = 0 To 層メモリ数 - 1
                Dim modelValue = Me.親フォーム.DGV地盤データ.Item("モデル", layerIndex).Value
                If modelValue IsNot Nothing AndAlso modelValue.ToString() = 選択モデル Then
                    Me.親フォーム.DGV地盤データ.Item("モデル設定", layerIndex).Value = "設定"
                    Me.親フォーム.DGV地盤データ.Item("モデル設定", layerIndex).Style.ForeColor = Color.Empty
                End If
            Next
        End If

        '画面を閉じる
        Me.Close()

    End Sub

    ''' <summary>
    ''' Disposes the font, this form's private copy of the material table and the curve table; the
    ''' owner's own DTMatROモデル is not touched.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        chartFont?.Dispose()
        DTMatROモデル?.Dispose()
        DTグラフ?.Dispose()
    End Sub

    ' ***************************************************************************************
    ' DGV関係
    ' ***************************************************************************************
    ' --- FUNC: RB_基準ひずみ設定_CheckedChanged ---
    Private Sub RB_基準ひずみ設定_CheckedChanged(sender As Object, e As EventArgs)
        ' Sets column editability for the selected mode. It then recomputes the derived column for
        ' every layer of 選択モデル and blanks it on all other layers.
        If isProgrammaticChange OrElse Me.親フォーム Is Nothing Then Return
        isProgrammaticChange = True

        Try
            If RB_基準ひずみ.Checked Then
                Me.DataGridView1.Columns("τf").ReadOnly = True
                Me.DataGridView1.Columns("τf").DefaultCellStyle.BackColor = SystemColors.Control
                Me.DataGridView1.Columns("τf").DefaultCellStyle.ForeColor = SystemColors.ControlDark
                Me.DataGridView1.Columns("基準ひずみ").ReadOnly = False
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.BackColor = Color.Empty
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.ForeColor = Color.Empty
                For i32row As Integer = 0 To 層メモリ数 - 1
                    If Me.親フォーム.DGV地盤データ("モデル", i32row).Value?.ToString() = 選択モデル Then
                        Me.DataGridView1("τf", i32row).Value = 自動設定_τf(i32row)
                    Else
                        Me.DataGridView1("τf", i32row).Value = DBNull.Value
                    End If
                Next
            ElseIf RB_τf.Checked Then
                Me.DataGridView1.Columns("τf").ReadOnly = False
                Me.DataGridView1.Columns("τf").DefaultCellStyle.BackColor = Color.Empty
                Me.DataGridView1.Columns("τf").DefaultCellStyle.ForeColor = Color.Empty
                Me.DataGridView1.Columns("基準ひずみ").ReadOnly = True
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.BackColor = SystemColors.Control
                Me.DataGridView1.Columns("基準ひずみ").DefaultCellStyle.ForeColor = SystemColors.ControlDark
                For i32row As Integer = 0 To 層メモリ数 - 1
                    If Me.親フォーム.DGV地盤データ("モデル", i32row).Value?.ToString() = 選択モデル Then
                        Me.DataGridView1("基準ひずみ", i32row).Value = 自動設定_基準ひずみ(i32row)
                    Else
                        Me.DataGridView1("基準ひずみ", i32row).Value = DBNull.Value
                    End If
                Next
            End If
        Finally
            isProgrammaticChange = False
        End Try

    End Sub

    ''' <summary>
    ''' Declared WithEvents, so each assignment in DataGridView1_EditingControlShowing moves the
    ''' KeyPress handler to the current editing TextBox.
    ''' </summary>
    Private WithEvents EditingTextBox As TextBox = Nothing

    ''' <summary>
    ''' The one table of per-column input rules, passed to key filtering, validation, paste, the
    ''' input guide and 範囲補正. Columns without an entry, such as 層No and Gmax, get Nothing.
    ''' </summary>
    Private Function GetColumnConfig(colName As String) As ColumnConfig?
        Select Case colName
            Case "τf" : Return New ColumnConfig With {.MinValue = 0, .MaxValue = 999999.9, .DecimalPlaces = 1, .Unit = ""}
            ' The lower bound is ダミーγ, not 0, so a strain entered or derived here stays positive,
            ' as the logarithmic chart requires.
            Case "基準ひずみ" : Return New ColumnConfig With {.MinValue = ダミーγ, .MaxValue = 1.0, .DecimalPlaces = 7, .Unit = ""}
            Case "α" : Return New ColumnConfig With {.MinValue = 0, .MaxValue = 9999.9, .DecimalPlaces = 1, .Unit = ""}
            Case "β" : Return New ColumnConfig With {.MinValue = 0, .MaxValue = 9999.9, .DecimalPlaces = 1, .Unit = ""}
            ' hmin is entered in percent, from 0 to 100, which matches the secondary axis title
            ' 減衰定数h(%).
            Case "hmin" : Return New ColumnConfig With {.MinValue = 0, .MaxValue = 100, .DecimalPlaces = 1, .Unit = "%"}
            Case Else : Return Nothing
        End Select
    End Function

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        EditingTextBox = HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' コード変更中は処理スキップ
        If isProgrammaticChange Then Return

        ' 共通モジュール関数を呼び出す（列No=-1は適用しない）
        セルクリック_入力ガイド表示(DataGridView1, e, ToolStripStatusLabel1,
                                   選択モデル,
                                   AddressOf GetColumnConfig, -1)
    End Sub

    ' ***************************************************************************************
    ' DGVのセル値変更
    ' ***************************************************************************************
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Ignores code-driven changes and header cells. Rows at or beyond 層メモリ数 lie outside the
        ' layer range.
        If isProgrammaticChange OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        Dim columnIndex As Integer = e.ColumnIndex
        Dim rowIndex As Integer = e.RowIndex
        If rowIndex >= 層メモリ数 Then Return

        ' 列名を取得
        Dim columnName = DataGridView1.Columns(columnIndex).Name

        Try
            ' Raised before the partner cell is written, so that write's own CellValueChanged
            ' returns at once instead of recomputing back the other way.
            isProgrammaticChange = True

            ' τf または 基準ひずみ が直接変更された場合、相手方を自動更新
            Select Case columnName
                Case "τf"
                    ' For example, typing τf 30 with Gmax 60000 sets 基準ひずみ to 0.0005.
                    DataGridView1("基準ひずみ", rowIndex).Value = 自動設定_基準ひずみ(rowIndex)
                    ' hmin は自動設定しない
                Case "基準ひずみ"
                    DataGridView1("τf", rowIndex).Value = 自動設定_τf(rowIndex)
                    ' hmin は自動設定しない
            End Select

            ' τf, 基準ひずみ, α, β, hmin の値が変更された場合にグラフを再作図
            If columnName = "τf" OrElse columnName = "基準ひずみ" OrElse columnName = "α" OrElse columnName = "β" OrElse columnName = "hmin" Then
                グラフ作図(rowIndex)
            End If

        Catch ex As Exception
        Finally
            ' Any exception from recomputing or drawing is swallowed, and the flag is still
            ' cleared here.
            isProgrammaticChange = False
        End Try
    End Sub

    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If isProgrammaticChange Then Return
        ' Delete and Backspace clear the selected cells instead of starting an edit; e.Handled
        ' stops the grid's default key handling.
        If (e.KeyData = Keys.Delete) Or (e.KeyData = Keys.Back) Then
            セル内削除()
            e.Handled = True
        End If
    End Sub

    Private Sub セル内削除()
        If DataGridView1.SelectedCells.Count = 0 Then Return

        Try
            ' The shared clearing routine receives 自動セル更新 as its callback, and the flag keeps the
            ' resulting cell writes from re-entering CellValueChanged.
            isProgrammaticChange = True

            ' 共通モジュール関数を呼び出す
            Mod_ツール制御.セル内削除(DataGridView1, AddressOf 自動セル更新)

        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ' ***************************************************************************************
    ' グラフの作図
    ' ***************************************************************************************
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        If isProgrammaticChange Then Return
        Dim 層index = e.RowIndex
        ' Entering any cell of a layer row redraws the chart for that layer, so the preview
        ' follows the cursor.
        If 層index < 0 OrElse 層index > 層メモリ数 - 1 Then Return
        グラフ作図(層index)
    End Sub

    ' ***************************************************************************************
    ' スイッチ
    ' ***************************************************************************************
    Private Sub スイッチ_CheckedChanged(sender As Object, e As EventArgs) Handles RB_基準ひずみ.CheckedChanged, RB_τf.CheckedChanged

        ' Code-driven Checked changes, as in 初期設定_スイッチ, are skipped; that path calls
        ' スイッチによるDGV表示設定 itself.
        If isProgrammaticChange Then Return
        スイッチによるDGV表示設定()
    End Sub

    ''' <summary>
    ''' Shared by Load and the radio buttons. It switches column-level editability so that only one
    ''' of 基準ひずみ and τf is typed, then recomputes the other for every layer through 自動セル更新 while
    ''' drawing is suspended.
    ''' </summary>
    Private Sub スイッチによるDGV表示設定()

        ' 描画と処理を一時停止
        描画停止(DataGridView1)
        DataGridView1.SuspendLayout()
        Try
            isProgrammaticChange = True

            'γr,τf設定スイッチによる表示設定
            If RB_基準ひずみ.Checked Then
                DataGridView1.Columns("基準ひずみ").ReadOnly = False
                DataGridView1.Columns("基準ひずみ").DefaultCellStyle.BackColor = Color.Empty
                DataGridView1.Columns("基準ひずみ").DefaultCellStyle.ForeColor = Color.Empty
                DataGridView1.Columns("τf").ReadOnly = True
                DataGridView1.Columns("τf").DefaultCellStyle.BackColor = SystemColors.Control
                DataGridView1.Columns("τf").DefaultCellStyle.ForeColor = SystemColors.ControlDark
            Else
                DataGridView1.Columns("基準ひずみ").ReadOnly = True
                DataGridView1.Columns("基準ひずみ").DefaultCellStyle.BackColor = SystemColors.Control
                DataGridView1.Columns("基準ひずみ").DefaultCellStyle.ForeColor = SystemColors.ControlDark
                DataGridView1.Columns("τf").ReadOnly = False
                DataGridView1.Columns("τf").DefaultCellStyle.BackColor = Color.Empty
                DataGridView1.Columns("τf").DefaultCellStyle.ForeColor = Color.Empty
            End If

            ' 常に自動セル更新
            For i_layer As Integer = 0 To 層メモリ数 - 1
                自動セル更新(i_layer)

            Next

        Finally
            ' Layout and drawing are restored in Finally, so the grid does not stay frozen if an
            ' update throws.
            DataGridView1.ResumeLayout()
            描画再開(DataGridView1)

            isProgrammaticChange = False
        End Try
    End Sub

    ' ***************************************************************************************
    ' hminチェックボックス
    ' ***************************************************************************************
    Private Sub CB_hmin_CheckedChanged(sender As Object, e As EventArgs) Handles CB_hmin.CheckedChanged

        Try
            isProgrammaticChange = True


            ' Checking restores each model layer's hmin from hmin_temp. Unchecking first saves the
            ' visible values there, then hides and blanks the column, so toggling off and on
            ' brings the values back.
            If CB_hmin.Checked Then
                ' hminを設定する

                ' 表示をON
                For i_Layer As Integer = 0 To 層メモリ数 - 1
                    Dim modelValue = Me.親フォーム.DGV地盤データ.Item("モデル", i_Layer).Value
                    If modelValue IsNot Nothing AndAlso modelValue.ToString() = 選択モデル Then
                        Dim matIDObj = Me.親フォーム.DGV地盤データ.Item("材料ID", i_Layer).Value
                        Dim metIndex As Integer = If(matIDObj IsNot Nothing AndAlso IsNumeric(matIDObj), CInt(matIDObj) - 1, -1)
                        ' For example, 材料ID 2 reads hmin_temp(1). A missing ID or a stashed
                        ' Nothing leaves the cell blank, and データ自動修正 later fills it with hmin初期値.
                        If metIndex >= 0 AndAlso metIndex < hmin_temp.Length AndAlso hmin_temp(metIndex).HasValue Then
                            Me.DataGridView1("hmin", i_Layer).Value = hmin_temp(metIndex).Value
                        Else
                            Me.DataGridView1("hmin", i_Layer).Value = DBNull.Value
                        End If
                    Else
                        Me.DataGridView1("hmin", i_Layer).Value = DBNull.Value
                    End If
                Next
                DataGridView1.Columns("hmin").Visible = True
            Else
                '  hminを設定しない
                DataGridView1.Columns("hmin").Visible = False
                ' Every layer with a valid 材料ID writes its cell into hmin_temp, so a non-model
                ' layer's blank cell stores Nothing for that ID.
                For i_Layer As Integer = 0 To 層メモリ数 - 1
                    '前回保存時のデータを退避
                    Dim matIDObj = Me.親フォーム.DGV地盤データ.Item("材料ID", i_Layer).Value
                    Dim metIndex As Integer = If(matIDObj IsNot Nothing AndAlso IsNumeric(matIDObj), CInt(matIDObj) - 1, -1)
                    If metIndex >= 0 AndAlso metIndex < hmin_temp.Length Then
                        Dim cellValue = Me.DataGridView1("hmin", i_Layer).Value
                        If cellValue IsNot Nothing AndAlso Not Convert.IsDBNull(cellValue) AndAlso IsNumeric(cellValue) Then
                            hmin_temp(metIndex) = Convert.ToDouble(cellValue)
                        Else
                            hmin_temp(metIndex) = Nothing
                        End If
                    End If
                    ' DataGridView1 から hmin を削除
                    Me.DataGridView1("hmin", i_Layer).Value = DBNull.Value
                Next
            End If

        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ' ***************************************************************************************
    ' エラーチェック
    ' ***************************************************************************************

    Private Function エラーチェック_セル空白() As Boolean
        ' Returns True at the first model layer missing a numeric 基準ひずみ, α or β. τf is not checked
        ' because it is derived, and hmin is filled by データ自動修正. Without an owner, it reports no
        ' blanks.
        If 親フォーム Is Nothing Then Return False

        For row_index As Integer = 0 To 層メモリ数 - 1
            Dim modelValue = Me.親フォーム.DGV地盤データ.Item("モデル", row_index).Value
            If modelValue IsNot Nothing AndAlso modelValue.ToString() = 選択モデル Then
                If Not IsNumeric(DataGridView1("基準ひずみ", row_index).Value) Then
                    Return True
                End If
                If Not IsNumeric(DataGridView1("α", row_index).Value) Then
                    Return True
                End If
                If Not IsNumeric(DataGridView1("β", row_index).Value) Then
                    Return True
                End If
            End If
        Next

        Return False
    End Function

    ' ***************************************************************************************
    ' データの更新処理
    ' ***************************************************************************************
    ' --- SUB: データ自動修正 ---
    Private Sub データ自動修正()
        ' Runs after loading and before saving. Model layers with a non-numeric hmin get hmin初期値
        ' (0.0), and every other layer has all value cells blanked so nothing stale is saved.
        Try
            isProgrammaticChange = True

            ' 入力値が不十分な場合に規定値を挿入する処理（使用地盤以外は空欄）

            For i_Layer As Integer = 0 To 層メモリ数 - 1
                Dim modelValue = Me.親フォーム.DGV地盤データ.Item("モデル", i_Layer).Value
                If modelValue IsNot Nothing AndAlso modelValue.ToString() = 選択モデル Then
                    ' hmin
                    If Not IsNumeric(DataGridView1("hmin", i_Layer).Value) Then
                        DataGridView1("hmin", i_Layer).Value = hmin初期値
                    End If
                Else
                    Me.DataGridView1("Gmax", i_Layer).Value = DBNull.Value
                    Me.DataGridView1("τf", i_Layer).Value = DBNull.Value
                    Me.DataGridView1("基準ひずみ", i_Layer).Value = DBNull.Value
                    Me.DataGridView1("α", i_Layer).Value = DBNull.Value
                    Me.DataGridView1("β", i_Layer).Value = DBNull.Value
                    Me.DataGridView1("hmin", i_Layer).Value = DBNull.Value
                End If
            Next

        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ' --- SUB: データ登録 ---
    Private Sub データ登録()
        ' 親フォームが未設定か、DGV地盤データがない場合は処理しない
        If Me.親フォーム Is Nothing OrElse Me.親フォーム.DGV地盤データ Is Nothing Then Return

        Try
            isProgrammaticChange = True ' 他のイベントハンドラを抑制

            ' Writes go straight to the owner's DTMatROモデル, DGV地盤データ, DTGrand and table-point
            ' tables, not to this form's copy. After the loop, the input mode is stored in row 0
            ' of DTMatROモデル as 0 for 基準ひずみ and 1 for τf.
            For i_Layer As Integer = 0 To 層メモリ数 - 1

                Dim isSelectedModel As Boolean = Mod_func.GetSafeString(Me.親フォーム.DGV地盤データ.Item("モデル", i_Layer).Value, True) = 選択モデル
                Dim matIDObj = Me.親フォーム.DGV地盤データ.Item("材料ID", i_Layer).Value
                Dim metIndex As Integer = -1
                If matIDObj IsNot Nothing AndAlso IsNumeric(matIDObj) Then
                    metIndex = CInt(matIDObj) - 1
                End If

                ' hminは、対象モデルの地盤のみhmin欄に保存
                If isSelectedModel Then
                    Me.親フォーム.DGV地盤データ.Item("hmin", i_Layer).Value = Me.DataGridView1.Item("hmin", i_Layer).Value
                End If

                '材料非線形モデルのとき、DTMatモデルを設定
                If metIndex >= 0 Then
                    'DTMatROモデルにせん断強度を設定(def：Nothingが設定されている)
                    '条件により各々の初期値にγr　τfセット

                    If isSelectedModel Then
                        ' Layers that share a 材料ID write the same material row in layer order, so
                        ' the last such layer's values remain.
                        With Me.親フォーム.DTMatROモデル(metIndex)
                            .Item("τf") = Me.DataGridView1.Item("τf", i_Layer).Value
                            .Item("Gmax") = Me.DataGridView1.Item("Gmax", i_Layer).Value
                            .Item("基準ひずみ") = Me.DataGridView1.Item("基準ひずみ", i_Layer).Value
                            .Item("α") = Me.DataGridView1.Item("α", i_Layer).Value
                            .Item("β") = Me.DataGridView1.Item("β", i_Layer).Value
                            .Item("hmin") = Me.DataGridView1.Item("hmin", i_Layer).Value
                        End With
                    Else
                        ' A material row referenced by a layer of another model has its R-O
                        ' columns set to DBNull.
                        With Me.親フォーム.DTMatROモデル(metIndex)
                            .Item("τf") = DBNull.Value
                            .Item("Gmax") = DBNull.Value
                            .Item("基準ひずみ") = DBNull.Value
                            .Item("α") = DBNull.Value
                            .Item("β") = DBNull.Value
                            .Item("hmin") = DBNull.Value
                        End With
                    End If

                    If isSelectedModel Then

                        ' Values are re-read from the grid after データ自動修正, so hmin is already
                        ' numeric for model layers.
                        Dim γr As Double = Mod_func.GetSafeDouble(Me.DataGridView1.Item("基準ひずみ", i_Layer).Value)
                        Dim A As Double = Mod_func.GetSafeDouble(Me.DataGridView1.Item("α", i_Layer).Value)
                        Dim B As Double = Mod_func.GetSafeDouble(Me.DataGridView1.Item("β", i_Layer).Value)
                        Dim hmin As Double = Mod_func.GetSafeDouble(Me.DataGridView1.Item("hmin", i_Layer).Value)

                        'DTグラフに登録
                        Mod_材料非線形モデル.Mat_モデル_RO(γr, A, B, hmin, 表指定リニア数, DTグラフ)


                        ' 'DTGrand': GR_表指定リニア数を、親フォーム.DTGrandに書き込み
                        Me.親フォーム.DTGrand(metIndex)("表指定リニア数") = 表指定リニア数

                        ' GR_表指定γ 、GR_表指定G_Gmax、GR_表指定h : .DT表指定γ、.DT表指定G_Gmax、.DT表指定h　へ登録，抹消

                        '----- グリッドの書き換えと登録 -----
                        Me.親フォーム.DGV地盤データ.Item("表指定リニア数", i_Layer).Value = 表指定リニア数 'DGV地盤データ

                        ' Point columns are named by 1-based position: DTグラフ row 0 goes to column
                        ' "1", and row k goes to column k+1, for γ, G/Gmax and h alike.
                        Dim iMetPoint As Integer
                        Dim strMetPoint As String
                        Dim iColPoint As Integer
                        For iMetPoint = 0 To 表指定リニア数 - 1
                            iColPoint = iMetPoint + 1
                            strMetPoint = iColPoint.ToString()
                            Me.親フォーム.DT表指定γ(metIndex)(strMetPoint) = DTグラフ(iMetPoint)("γ")
                            Me.親フォーム.DT表指定G_Gmax(metIndex)(strMetPoint) = DTグラフ(iMetPoint)("G/Gmax")
                            Me.親フォーム.DT表指定h(metIndex)(strMetPoint) = DTグラフ(iMetPoint)("h")
                        Next

                        'リニアデータ除去
                        For iMetPoint = 表指定リニア数 To リニアメモリ数 - 1
                            ' Columns from 表指定リニア数+1 up to リニアメモリ数 are cleared. For example, with
                            ' 表指定リニア数 = 5 and リニアメモリ数 = 20, columns "6" to "20" become DBNull, so
                            ' a shorter curve leaves no old points behind.
                            iColPoint = iMetPoint + 1
                            strMetPoint = iColPoint.ToString()
                            Me.親フォーム.DT表指定γ(metIndex)(strMetPoint) = DBNull.Value
                            Me.親フォーム.DT表指定G_Gmax(metIndex)(strMetPoint) = DBNull.Value
                            Me.親フォーム.DT表指定h(metIndex)(strMetPoint) = DBNull.Value
                        Next

                    End If
                End If

            Next

            ' 材料入力スイッチ (DTMatモデル(0)()) に書き込み
            Me.親フォーム.DTMatROモデル(0)("RB_基準ひずみ") = If(Me.RB_基準ひずみ.Checked, 0, 1)

        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns False for Nothing, DBNull or a non-numeric cell, and then leaves value as the caller
    ''' had it.
    ''' </summary>
    Private Function TryGetDouble(ByVal 列名 As String, ByVal 層i As Integer, ByRef value As Double) As Boolean
        Dim cellValue = DataGridView1(列名, 層i).Value
        If cellValue IsNot Nothing AndAlso Not IsDBNull(cellValue) AndAlso IsNumeric(cellValue) Then
            value = CDbl(cellValue)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Redraws both series for one layer from its current grid cells, so unsaved edits are
    ''' previewed. Exceptions are swallowed, so a bad value only leaves the chart partly drawn.
    ''' </summary>
    Private Sub グラフ作図(ByVal 層i As Integer)
        ' 現在のDGVデータから直接最新の属性を取得して作図する

        Dim γr As Double
        Dim A As Double
        Dim B As Double
        Dim hmin As Double

        'DTグラフ作成=====================================
        If Chart1.Series.FindByName("G/Gmax") Is Nothing OrElse
           Chart1.Series.FindByName("h") Is Nothing Then
            Return
        End If

        Try
            Chart1.Series("G/Gmax").Points.Clear()
            Chart1.Series("h").Points.Clear()

            ' --- 最新のデータをDGVから直接取得 ---
            If Not TryGetDouble("基準ひずみ", 層i, γr) OrElse
               Not TryGetDouble("α", 層i, A) OrElse
               Not TryGetDouble("β", 層i, B) Then
                ' A missing 基準ひずみ, α or β leaves only the ダミーγ point on each series, while a
                ' missing hmin is treated as 0 below.
                Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0)
                Chart1.Series("h").Points.AddXY(ダミーγ, 0)
                Return
            End If

            If Not TryGetDouble("hmin", 層i, hmin) Then
                hmin = 0.0
            End If

            ' --- 計算ロジック ---
            Mat_モデル_RO(γr, A, B, hmin, 表指定リニア数, DTグラフ)
            '================================

            'Chart1に設定
            For i As Integer = 0 To 表指定リニア数 - 1
                ' Plots 表指定リニア数 points. The last DTグラフ row then sets the secondary-axis maximum to
                ' its h rounded up to a multiple of 10, at least 10: h 23.4 gives 30 and h 5 gives
                ' 10.
                Chart1.Series("G/Gmax").Points.AddXY(DTグラフ(i)("γ"), DTグラフ(i)("G/Gmax"))
                Chart1.Series("h").Points.AddXY(DTグラフ(i)("γ"), DTグラフ(i)("h"))
            Next

            '==================================================================================================
            ' YAxis2.Maximumの自動設定（最大値に基づいて10ずつ増加）
            Chart1.ChartAreas(0).AxisY2.Maximum = Math.Max(10, Math.Ceiling(CDbl(DTグラフ(表指定リニア数 - 1)("h")) / 10) * 10)
        Catch ex As Exception
        End Try
    End Sub

    ' ***************************************************************************************
    ' セル自動変更
    ' ***************************************************************************************

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If isProgrammaticChange Then Return
        右クリック選択(DataGridView1, e, ContextMenuStrip1)
    End Sub

    ''' <summary>
    ''' Cut is a copy of the selection followed by the same clearing that the Delete key performs.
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

    Private Sub クリップボード貼り付け()

        Try
            ' After the shared paste, every layer goes through 自動セル更新. Pasted τf or 基準ひずみ values
            ' thus get a matching partner, and rows of other models are blanked again.
            isProgrammaticChange = True

            ' 共通モジュール関数を呼び出す
            Mod_ツール制御.クリップボード貼り付け(DataGridView1, AddressOf GetColumnConfig)

            ' 自動取得の呼びだし
            For i As Integer = 0 To 層メモリ数 - 1
                自動セル更新(i)
            Next

        Finally
            isProgrammaticChange = False
        End Try

    End Sub

    ' --- Sub: 自動セル更新 ---
    Private Sub 自動セル更新(ByVal 層i As Integer)

        ' Layers of 選択モデル recompute whichever of τf and 基準ひずみ is not the typed one, according to
        ' the radio buttons; other layers lose every value except 層No.
        If Me.親フォーム.DGV地盤データ.Item("モデル", 層i).Value.ToString() = 選択モデル Then
            If RB_基準ひずみ.Checked Then
                DataGridView1("τf", 層i).Value = 自動設定_τf(層i)
            Else
                DataGridView1("基準ひずみ", 層i).Value = 自動設定_基準ひずみ(層i)
            End If
        Else
            ' Clears every cell of the row but 層No.
            For Each dgvCell As DataGridViewCell In DataGridView1.Rows(層i).Cells
                If dgvCell.OwningColumn.Name <> "層No" Then dgvCell.Value = DBNull.Value
            Next
        End If

    End Sub

End Class
