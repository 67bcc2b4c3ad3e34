' Edits the parameters of every layer whose model in the parent 地盤入力 grid equals 選択モデル, previews
' its G/Gmax and damping curves, and writes the results back to the parent's tables on update.
' Load copies the parent's DTMat土研砂質土, builds one grid row per layer, and fills each row from the
' material row chosen by that layer's 材料ID. It then fills blanks with defaults and sets up the
' hmin switch and the chart. Cell edits go through 自動セル更新, which recomputes σm, and through グラフ作図,
' which calls Mod_材料非線形モデル.Matモデル_土研砂質土 into the shared DTグラフ table. 更新ボタン validates the grid,
' fills defaults, and calls データ登録 to copy the values and the model's table points into the parent,
' while isProgrammaticChange keeps grid handlers from running when code writes cells.
Imports System.Drawing.Text
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Grid row NRow here always stands for the same layer as row NRow of 親フォーム.DGV地盤データ, and every
''' per-layer loop reads both grids with the same index.
''' </summary>
Public Class 材料入力02土研砂質土

    '--- readonlyフィールド（初期化時に値設定、不変） ---
    Private ReadOnly 選択モデル As String = "非線形(土研式モデル,砂質土)"
    ''' <summary>
    ''' Set once when the form is constructed; it fixes how many grid rows are created and bounds
    ''' each per-layer loop, so the parent grid must have at least this many rows.
    ''' </summary>
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数
    ''' <summary>
    ''' Number of numbered columns, "1" up to this count, in the parent's 表指定 tables that データ登録
    ''' fills or clears.
    ''' </summary>
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数
    ''' <summary>
    ''' Defaults that データ自動修正 writes into blank cells of target-model rows; the Ko and hmax defaults
    ''' also appear in the update confirmation message.
    ''' </summary>
    Private ReadOnly Ko初期値 As Double = 0.5
    Private ReadOnly hmax初期値 As Double = 30.0
    Private ReadOnly hmin初期値 As Double = 0.0
    Private ReadOnly 単位変換初期値 As Double = 98.0

    ''' <summary>
    ''' Holds hmin values while the hmin column is hidden so that re-checking CB_hmin can restore
    ''' them; an entry without a value means there was no number. The array size is evaluated after
    ''' 層メモリ数 has been set, because field initializers run in declaration order.
    ''' </summary>
    Private ReadOnly hmin_temp(層メモリ数 - 1) As Double?
    ''' <summary>
    ''' Point count produced together with DTグラフ by the nonlinear-model call; グラフ作図 and データ登録 read
    ''' only this many leading rows of DTグラフ.
    ''' </summary>
    Private 表指定リニア数 As Integer
    ''' <summary>
    ''' Working copy of the parent's table, so edits leave the parent untouched until データ登録, which
    ''' writes into the parent's own table.
    ''' </summary>
    Private DTMat土研砂質土 As System.Data.DataTable
    ''' <summary>
    ''' Scratch table shared by the chart preview and データ登録; each model call overwrites it, so it
    ''' only reflects the latest call.
    ''' </summary>
    Private DTグラフ As New DataTable

    '--- 再入防止フラグ ---
    Private isProgrammaticChange As Boolean = False

    '--- 親フォーム参照 ---
    Private 親フォーム As 地盤入力

    '--- グラフ用フォント ---
    Private ReadOnly chartFont As New Font("ＭＳ ゴシック", 9.0F, FontStyle.Regular)

    '--- 空データ時のダミーひずみ ---
    Private Const ダミーγ As Double = 0.0000001

    '--- Form load intercept ---
    Private Sub 材料入力02土研砂質土_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        親フォーム = TryCast(Owner, 地盤入力)
        ' The owner has to be a 地盤入力 form, because nearly every method reads the parent's grid or
        ' tables.
        If 親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Close is posted through BeginInvoke so it runs after Load has returned, not inside
            ' the Load event itself.
            BeginInvoke(New Action(Sub() Me.Close()))
            Exit Sub
        End If

        ' 初期化全体をisProgrammaticChange保護下で実行（自動更新の連鎖防止）
        isProgrammaticChange = True
        Mod_ツール制御.ダブルバッファ有効化(DataGridView1)
        ' Layout stays suspended for the whole setup; the Finally block resumes it on every path,
        ' including the early Exit Sub once a cursor cell is found.
        SuspendLayout()
        Try
            更新ボタン.Enabled = TOP画面.ライセンス状態

            ' A parent table of Nothing is replaced by an empty table.
            If 親フォーム.DTMat土研砂質土 IsNot Nothing Then
                DTMat土研砂質土 = 親フォーム.DTMat土研砂質土.Copy
            Else
                DTMat土研砂質土 = New DataTable
            End If

            初期設定_DGV()
            データ取込_DGV()
            初期設定_スイッチ()
            初期設定_Chart()

            '--- 親メニューに制御を委譲 ---
            Me.ContextMenuStrip = Nothing

            Me.ToolStripStatusLabel1.Text = ""

            '-------------------------------------------------------
            ' カーソルを最初の非ReadOnly入力セルに設定
            '-------------------------------------------------------
            If DataGridView1.RowCount > 0 AndAlso DataGridView1.Columns.Contains("Ko") Then
                ' Finds the first layer whose Ko holds a number and places the cursor on the first
                ' editable, visible cell of that row; データ自動修正 has already given target-model rows
                ' a numeric Ko. Math.Min keeps the loop inside the grid if it has fewer rows than
                ' 層メモリ数.
                For NRow As Integer = 0 To Math.Min(層メモリ数 - 1, DataGridView1.RowCount - 1)
                    Dim koValue = DataGridView1("Ko", NRow).Value
                    If koValue IsNot Nothing AndAlso IsNumeric(koValue) Then
                        For NCol As Integer = 0 To DataGridView1.ColumnCount - 1
                            Dim cell = DataGridView1(NCol, NRow)
                            If Not cell.ReadOnly AndAlso cell.Visible Then
                                DataGridView1.CurrentCell = cell
                                ' Exit Sub still passes through Finally, so layout and the flag
                                ' are restored.
                                Exit Sub
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any failure during setup shows a generic message and closes the form in the same
            ' deferred way.
            MessageBox.Show("初期化処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            BeginInvoke(New Action(Sub() Me.Close()))
        Finally
            ResumeLayout()
            isProgrammaticChange = False
        End Try
    End Sub

    '---------------------------------------------------------------------------------------------------------------------------
    '   初期設定_DGV
    '---------------------------------------------------------------------------------------------------------------------------

    Private Sub 初期設定_DGV()
        ' These names must match the columns defined on the grid; 単位変換 is hidden but is still
        ' loaded and saved.
        With DataGridView1.Columns
            .Item("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("Ko").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("σv").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("σm").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("hmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("単位変換").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Item("層No").Width = 30
            .Item("Ko").Width = 70
            .Item("σv").Width = 70
            .Item("σm").Width = 70
            .Item("hmax").Width = 70
            .Item("hmin").Width = 70
            .Item("単位変換").Width = 70

            .Item("層No").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("Ko").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("σv").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("σm").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("hmax").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("hmin").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("単位変換").SortMode = DataGridViewColumnSortMode.NotSortable

            ' 層No、有効主応力は入力禁止
            .Item("層No").ReadOnly = True
            .Item("σv").ReadOnly = True
            .Item("σm").ReadOnly = True

            .Item("層No").DefaultCellStyle.BackColor = SystemColors.Control
            .Item("σv").DefaultCellStyle.BackColor = SystemColors.Control
            .Item("σm").DefaultCellStyle.BackColor = SystemColors.Control

            .Item("層No").DefaultCellStyle.ForeColor = SystemColors.ControlDark
            .Item("σv").DefaultCellStyle.ForeColor = SystemColors.ControlDark
            .Item("σm").DefaultCellStyle.ForeColor = SystemColors.ControlDark

            .Item("単位変換").Visible = False
        End With

        With DataGridView1
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False

            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' 行・列の削除・追加は不能（初期設定において変更可）
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True  ' 計算が必要なら、トラブル回避のためTrueとする
            .AllowUserToResizeRows = False

            '  バリュー型の指定
            .Columns.Item("層No").ValueType = GetType(Integer)
            ' Typed columns make the grid parse entered text as Integer or Double before storing
            ' it.
            .Columns.Item("Ko").ValueType = GetType(Double)
            .Columns.Item("σv").ValueType = GetType(Double)
            .Columns.Item("σm").ValueType = GetType(Double)
            .Columns.Item("hmax").ValueType = GetType(Double)
            .Columns.Item("hmin").ValueType = GetType(Double)
            .Columns.Item("単位変換").ValueType = GetType(Double)

            ' セル表示書式の指定
            .Columns.Item("層No").DefaultCellStyle.Format = "N0"
            .Columns.Item("Ko").DefaultCellStyle.Format = "0.000"
            .Columns.Item("σv").DefaultCellStyle.Format = "0.0"
            .Columns.Item("σm").DefaultCellStyle.Format = "0.0"
            .Columns.Item("hmax").DefaultCellStyle.Format = "0.0"
            .Columns.Item("hmin").DefaultCellStyle.Format = "0.0"
            .Columns.Item("単位変換").DefaultCellStyle.Format = "0.0000000E+000"

            '  ＤＧＶ編集禁止の色指定及び Rows.Addの実施(Itemでは行追加ができない)
            Dim StyleTRUE As New DataGridViewCellStyle With {
                .BackColor = Color.Empty
            }
            ' Two shared styles mark cells as editable (default background) or locked
            ' (control-colored background).
            Dim StyleFALSE As New DataGridViewCellStyle With {
                .BackColor = SystemColors.Control
            }

            ' One row is added per layer, which keeps the grid row index equal to the parent
            ' grid's layer index. Only Ko, hmax and hmin of target-model rows become editable;
            ' rows of other models stay read-only and grey.
            For NRow As Integer = 0 To 層メモリ数 - 1
                .Rows.Add()

                ' モデル判定はDataGridViewから読み取り
                Dim モデルValue As Object = 親フォーム.DGV地盤データ("モデル", NRow).Value
                If Not モデルValue Is Nothing AndAlso モデルValue.ToString() = 選択モデル Then
                    .Item("Ko", NRow).ReadOnly = False
                    .Item("hmax", NRow).ReadOnly = False
                    .Item("hmin", NRow).ReadOnly = False
                    .Item("Ko", NRow).Style = StyleTRUE
                    .Item("hmax", NRow).Style = StyleTRUE
                    .Item("hmin", NRow).Style = StyleTRUE
                Else
                    .Item("Ko", NRow).ReadOnly = True
                    .Item("hmax", NRow).ReadOnly = True
                    .Item("hmin", NRow).ReadOnly = True
                    .Item("Ko", NRow).Style = StyleFALSE
                    .Item("hmax", NRow).Style = StyleFALSE
                    .Item("hmin", NRow).Style = StyleFALSE
                End If
            Next
            ' 右クリックメニューをセット
            DataGridView1.Columns(0).ContextMenuStrip = Me.ContextMenuStrip1
            ' The same menu serves the first column and the rest of the grid.
            DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        End With

    End Sub

    '----------------------------------------------------------------------------------------------------
    '
    '                                      Data Grid View 1 処理
    '   データ取込        データ登録      データ自動修正      データ移行
    '   計算処理          初期設定        セル初期設定        更新ボタン
    '
    '___________________________________　  データ取込_DGV()  _____________________________________________

    Private Sub データ取込_DGV()

        ' For a target-model row, 材料ID selects the material row: ID 3 reads row 2 of the copied
        ' table, while a non-numeric ID gives -1 and leaves the parameter cells empty. Rows of
        ' other models keep only their layer number.
        For NRow As Integer = 0 To 層メモリ数 - 1
            ' モデル判定はDataGridViewから読み取り
            Dim モデルValue As Object = 親フォーム.DGV地盤データ("モデル", NRow).Value

            If Not モデルValue Is Nothing AndAlso モデルValue.ToString() = 選択モデル Then
                ' 材料ID: ローカル変数使用
                Dim 材料IDValue As Object = 親フォーム.DGV地盤データ("材料ID", NRow).Value
                Dim MatNo As Integer = If(材料IDValue IsNot Nothing AndAlso IsNumeric(材料IDValue), CInt(材料IDValue) - 1, -1)

                ' 層No: ローカル変数使用
                DataGridView1("層No", NRow).Value = NRow + 1

                ' 有効主応力: 地盤データからコピー
                DataGridView1("σv", NRow).Value = 親フォーム.DGV地盤データ("σv", NRow).Value

                ' DTMat参照: ローカル変数使用
                If DTMat土研砂質土 IsNot Nothing AndAlso MatNo >= 0 AndAlso MatNo < DTMat土研砂質土.Rows.Count Then
                    DataGridView1("Ko", NRow).Value = DTMat土研砂質土.Rows(MatNo).Item("Ko")
                    DataGridView1("hmax", NRow).Value = DTMat土研砂質土.Rows(MatNo).Item("hmax")
                    DataGridView1("hmin", NRow).Value = DTMat土研砂質土.Rows(MatNo).Item("hmin")
                    DataGridView1("単位変換", NRow).Value = DTMat土研砂質土.Rows(MatNo).Item("単位変換")
                Else
                    DataGridView1("Ko", NRow).Value = DBNull.Value
                    DataGridView1("hmax", NRow).Value = DBNull.Value
                    DataGridView1("hmin", NRow).Value = DBNull.Value
                    DataGridView1("単位変換", NRow).Value = DBNull.Value
                End If
            Else
                ' モデルが異なる場合: クリア
                DataGridView1("層No", NRow).Value = NRow + 1
                DataGridView1("Ko", NRow).Value = DBNull.Value
                DataGridView1("σv", NRow).Value = DBNull.Value
                DataGridView1("σm", NRow).Value = DBNull.Value
                DataGridView1("hmax", NRow).Value = DBNull.Value
                DataGridView1("hmin", NRow).Value = DBNull.Value
                DataGridView1("単位変換", NRow).Value = DBNull.Value
            End If
        Next

        ' Fills the remaining blanks with defaults and computes σm, because σm is not read from
        ' the material table.
        Call データ自動修正()

    End Sub

    ''' <summary>
    ''' Runs after データ取込_DGV, so the grid already holds defaults, and the hmin column starts visible
    ''' only if some row has hmin above zero. For example, when every target row has the default
    ''' hmin of 0.0, the column is hidden and CB_hmin is unchecked.
    ''' </summary>
    Private Sub 初期設定_スイッチ()
        ' hmin_temp設定
        For NRow As Integer = 0 To 層メモリ数 - 1
            ' Seeds hmin_temp from the hmin column of the copied table, storing Nothing for blank
            ' or non-numeric entries.
            Dim hminValue As Object = DTMat土研砂質土.Rows(NRow)("hmin")
            If hminValue IsNot Nothing AndAlso Not Convert.IsDBNull(hminValue) AndAlso IsNumeric(hminValue) Then
                hmin_temp(NRow) = Convert.ToDouble(hminValue)
            Else
                hmin_temp(NRow) = Nothing
            End If
        Next

        Dim hmin_flg As Boolean = False
        For NRow As Integer = 0 To 層メモリ数 - 1
            Dim hminCellValue As Object = DataGridView1("hmin", NRow).Value
            If hminCellValue IsNot Nothing AndAlso Not Convert.IsDBNull(hminCellValue) AndAlso IsNumeric(hminCellValue) AndAlso Convert.ToDouble(hminCellValue) > 0.0 Then
                hmin_flg = True
                Exit For
            End If
        Next
        DataGridView1.Columns("hmin").Visible = hmin_flg
        ' Setting Checked raises CB_hmin_CheckedChanged when the value actually changes, and that
        ' handler either rewrites the hmin cells from hmin_temp or blanks them.
        CB_hmin.Checked = hmin_flg
    End Sub

    Private Sub 初期設定_Chart()
        ' Columns are added only on the first call, so a repeated setup keeps the schema and only
        ' refills the rows.
        If DTグラフ.Columns.Count = 0 Then
            DTグラフ.Columns.Add("γ", GetType(Double))
            DTグラフ.Columns.Add("G/Gmax", GetType(Double))
            DTグラフ.Columns.Add("h", GetType(Double))
        End If
        DTグラフ.Rows.Clear()
        ' Placeholder strains at half-decade steps: i = 0 gives 1E-06, i = 1 gives about 3.16E-06
        ' and i = 10 gives 0.1. The model call overwrites this table before any real data is
        ' plotted.
        For i As Integer = 0 To 10
            Dim newRow As DataRow = DTグラフ.NewRow()
            newRow("γ") = 10 ^ (-6.0 + 0.5 * i)
            DTグラフ.Rows.Add(newRow)
        Next
        With Chart1.Series
            .Clear()
            .Add("G/Gmax")
            .Add("h")        'SeriesChartType.Lineに指定しない。手動指定でLineになる

            '右第２軸
            .Item("h").YAxisType = AxisType.Secondary

            '  Seriesの前景色・線の太さ・チャートタイプの指定とダミーデータ１点の表示
            .Item("G/Gmax").BorderWidth = 2
            .Item("G/Gmax").Color = SystemColors.Highlight
            .Item("G/Gmax").ChartType = SeriesChartType.Line

            .Item("h").BorderWidth = 2
            .Item("h").Color = Color.OrangeRed
            .Item("h").ChartType = SeriesChartType.Line

            ' A single point at ダミーγ keeps both series non-empty; its strain of 1E-07 lies below
            ' the X-axis minimum of 1E-06.
            .Item("G/Gmax").Points.AddXY(ダミーγ, 0.0)
            .Item("h").Points.AddXY(ダミーγ, 0.0)

        End With

        ' ChartAreaの設定
        With Chart1.ChartAreas(0)

            .AxisX.Title = "ひずみγ"
            .AxisY.Title = "G/Gmax"
            .AxisY2.Title = "減衰定数h(%)"

            .AxisX.LabelStyle.Format = "0.E+00"
            .AxisY.LabelStyle.Format = "0.0"
            .AxisY2.LabelStyle.Format = "0.0"

            ' ChartArea の選択ポイント設定
            .Position.X = 5.0F
            .Position.Width = 95.0F
            .Position.Y = 15.0F
            .Position.Height = 75.0F

            ' ChartAreaの表示フォントの設定
            .AxisX.LabelStyle.Font = chartFont
            .AxisY.LabelStyle.Font = chartFont
            .AxisY2.LabelStyle.Font = chartFont

            .AxisX.TitleFont = chartFont
            .AxisY.TitleFont = chartFont     '  軸名にfont設定
            .AxisY2.TitleFont = chartFont    '  軸名にfont設定

            ' X軸設定(横軸)　補助目盛は残す
            .AxisX.IsLogarithmic = True
            ' The X axis is logarithmic from 1E-06 to 1E-02. G/Gmax uses the left axis from 0 to
            ' 1, and h uses the right axis from 0 to 30 until グラフ作図 resizes it from hmax.
            .AxisX.Minimum = 1.0 / 1000000
            .AxisX.Maximum = 1.0 / 100

            .AxisY.Minimum = 0.0
            .AxisY.Maximum = 1.0

            .AxisY2.Minimum = 0.0
            .AxisY2.Maximum = 30.0

        End With

        ' 凡例設定 
        With Chart1.Legends(0)
            .Position.Auto = True
            .Alignment = StringAlignment.Center
            .Docking = Docking.Top
            .Enabled = True
        End With

    End Sub

    '_____________________________________________________________________
    '                   自動設定_σm(NRow As Integer) -> Object
    '   σm 自動設定 Function
    '   σv、Koから計算 σm = (σv + 2 * σv * Ko) / 3  (kN/m2)
    '_____________________________________________________________________

    Private Function 自動設定_σm(NRow As Integer) As Object

        自動設定_σm = Nothing

        ' 行番号の検証
        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then
            ' A row outside the grid, or a non-numeric Ko or σv, yields DBNull, which leaves the
            ' σm cell empty.
            Return DBNull.Value
        End If

        Dim koValue As Object = DataGridView1("Ko", NRow).Value
        Dim σvValue As Object = DataGridView1("σv", NRow).Value

        ' 厳密な数値チェック
        If Not IsNumeric(koValue) OrElse Not IsNumeric(σvValue) Then
            Return DBNull.Value
        End If

        Dim Ko As Double = Convert.ToDouble(koValue)
        Dim σv As Double = Convert.ToDouble(σvValue)

        ' Mean stress with both lateral stresses equal to Ko·σv: for σv = 100 and Ko = 0.5, (100 +
        ' 2·0.5·100)/3 = 66.67. That value goes to Mod_func.範囲補正 together with the σm settings
        ' from GetColumnConfig (0 to 9999.9, one decimal).
        Return Mod_func.範囲補正("σm", (σv + 2 * Ko * σv) / 3, AddressOf GetColumnConfig)

    End Function

    ''' <summary>
    ''' The form closes only after a save; a blank Ko or hmax in a target row stops the save first.
    ''' </summary>
    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        ' 未入力のデータがある場合は、初期値を設定
        If エラーチェック_セル空白() Then

            Dim result As DialogResult = MessageBox.Show("未入力の個所があります。 " & vbCrLf &
                       "Ko=" & Ko初期値 & ", " & "hmax=" & hmax初期値 & "%として自動設定します。" & vbCrLf &
                       "手動で行う場合はキャンセルを押してください。", "エラー", MessageBoxButtons.OKCancel,
                        MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
            ' OK fills in the defaults and returns without saving, leaving the form open with the
            ' filled values, so a later press passes the check and saves. Cancel returns with the
            ' grid unchanged.
            If result = DialogResult.OK Then
                Call データ自動修正()
                Exit Sub
            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

        End If
        ' Runs even when the check passes, so blank hmin and 単位変換 cells, which the check ignores,
        ' are filled before saving (hmin with 0.0).
        Call データ自動修正()

        ' データ格納
        Call データ登録()

        '-----　モデル設定を変更　------
        '   design状態の色を削除
        For NRow As Integer = 0 To 層メモリ数 - 1
            ' Marks each target-model layer in the parent grid as set and clears the highlight
            ' color of its model-setting cell.
            Dim モデルValue As Object = 親フォーム.DGV地盤データ("モデル", NRow).Value
            If Not モデルValue Is Nothing AndAlso モデルValue.ToString() = 選択モデル Then
                親フォーム.DGV地盤データ("モデル設定", NRow).Value = "設定"
                親フォーム.DGV地盤データ("モデル設定", NRow).Style.ForeColor = Color.Empty
            End If
        Next
        Me.Close()

    End Sub

    '=========================================================================================
    '   Form Closed Event
    '=========================================================================================
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Dispose時のアンマネージドリソース解放
        chartFont?.Dispose()
        ' Only the local copy and the local tables are disposed; the parent's tables are not,
        ' because Load worked on a copy.
        DTグラフ?.Dispose()
        DTMat土研砂質土?.Dispose()
    End Sub

    '======================================================================================================
    '   Textbox 1： セルカーソル移動において，TextBoxが現在値を保持するため作業中は必要
    '======================================================================================================
    Private WithEvents EditingTextBox As TextBox = Nothing

    '_________________ルックアップ関数(GetColumnConfigの定義)_________________
    Private Function GetColumnConfig(colName As String) As Mod_ツール制御.ColumnConfig?
        ' Single source of column limits for editing, key filtering, validation, paste, the input
        ' guide and σm rounding. Returning Nothing leaves a column without limits.
        Select Case colName
            Case "Ko"
                Return New Mod_ツール制御.ColumnConfig With {.MinValue = 0.0, .MaxValue = 1, .DecimalPlaces = 3, .Unit = ""}
            Case "σv", "σm"
                Return New Mod_ツール制御.ColumnConfig With {.MinValue = 0.0, .MaxValue = 9999.9, .DecimalPlaces = 1, .Unit = "kN/m2"}
            Case "hmax"
                Return New Mod_ツール制御.ColumnConfig With {.MinValue = 0.1, .MaxValue = 100.0, .DecimalPlaces = 1, .Unit = "%"}
            Case "hmin"
                Return New Mod_ツール制御.ColumnConfig With {.MinValue = 0.0, .MaxValue = 100.0, .DecimalPlaces = 1, .Unit = "%"}
            Case Else 'モデル、材料IDはスルー
                Return Nothing
        End Select
    End Function

    '-------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------
    '   以降は，DataGridView1関連のイベント処理
    '-------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The editor returned here is stored in the WithEvents field, so its KeyPress events reach
        ' EditingTextBox_KeyPress; each new edit session replaces it.
        EditingTextBox = Mod_ツール制御.HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        Mod_ツール制御.HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        Mod_ツール制御.HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Skipped while code is writing cells, for example during Load.
        If isProgrammaticChange Then Exit Sub
        Mod_ツール制御.セルクリック_入力ガイド表示(DataGridView1, e, ToolStripStatusLabel1, 選択モデル, AddressOf GetColumnConfig, -1)
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If isProgrammaticChange Then Exit Sub

        Dim NCol As Integer = e.ColumnIndex
        Dim NRow As Integer = e.RowIndex

        ' An edit in any valid cell recomputes σm and redraws that row's curves. The flag is
        ' raised during this work so that writing σm does not run this handler again.
        If NRow >= 0 AndAlso NRow <= 層メモリ数 - 1 AndAlso NCol >= 0 Then
            Try
                isProgrammaticChange = True
                Call 自動セル更新(NRow)
                Call グラフ作図(NRow)
            Finally
                isProgrammaticChange = False
            End Try
        End If
    End Sub

    ' DataGridView1 セル内容削除イベント
    Private Sub イベント_セル内削除(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If isProgrammaticChange Then Exit Sub
        ' Delete and Backspace clear the selected cells through the shared routine instead of the
        ' grid's default key handling.
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then
            Call セル内削除()
            e.Handled = True
        End If
    End Sub

    Private Sub セル内削除()
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Try
            isProgrammaticChange = True
            ' The shared routine receives 自動セル更新, so σm is recomputed for each row whose cells it
            ' clears.
            Call Mod_ツール制御.セル内削除(DataGridView1, AddressOf 自動セル更新)
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        If isProgrammaticChange Then Exit Sub
        Dim NRow As Integer = e.RowIndex
        ' Moving into a layer row redraws the chart for that layer.
        If NRow >= 0 AndAlso NRow < 層メモリ数 Then
            グラフ作図(NRow)
        End If
    End Sub

    '------------------------------------------------------------------------
    '　　hmin表示スイッチ
    '------------------------------------------------------------------------
    Private Sub CB_hmin_CheckedChanged(sender As Object, e As EventArgs) Handles CB_hmin.CheckedChanged
        Try
            isProgrammaticChange = True
            ' Checking restores hmin from hmin_temp, indexed by material (材料ID minus 1). Rows with
            ' no stored value, and rows of other models, get DBNull.
            If CB_hmin.Checked = True Then
                For NRow = 0 To 層メモリ数 - 1
                    ' モデル判定はDataGridViewから読み取り
                    Dim モデルValue As Object = 親フォーム.DGV地盤データ("モデル", NRow).Value
                    If Not モデルValue Is Nothing AndAlso モデルValue.ToString() = 選択モデル Then
                        ' 材料ID: ローカル変数使用
                        Dim 材料IDValue As Object = 親フォーム.DGV地盤データ("材料ID", NRow).Value
                        Dim MatNo As Integer = If(材料IDValue IsNot Nothing AndAlso IsNumeric(材料IDValue), CInt(材料IDValue) - 1, -1)
                        If MatNo >= 0 AndAlso MatNo < hmin_temp.Length AndAlso hmin_temp(MatNo).HasValue Then
                            DataGridView1("hmin", NRow).Value = hmin_temp(MatNo).Value
                        Else
                            DataGridView1("hmin", NRow).Value = DBNull.Value
                        End If
                    Else
                        DataGridView1("hmin", NRow).Value = DBNull.Value
                    End If
                Next
                DataGridView1.Columns("hmin").Visible = True
            Else
                ' Unchecking hides the column, saves each row's hmin into hmin_temp under the same
                ' material index, and then blanks every hmin cell.
                DataGridView1.Columns("hmin").Visible = False
                For NRow = 0 To 層メモリ数 - 1
                    ' 材料ID: ローカル変数使用
                    Dim 材料IDValue As Object = 親フォーム.DGV地盤データ("材料ID", NRow).Value
                    Dim MatNo As Integer = If(材料IDValue IsNot Nothing AndAlso IsNumeric(材料IDValue), CInt(材料IDValue) - 1, -1)
                    If MatNo >= 0 AndAlso MatNo < hmin_temp.Length Then
                        Dim hminValue As Object = DataGridView1("hmin", NRow).Value
                        If hminValue IsNot Nothing AndAlso Not Convert.IsDBNull(hminValue) AndAlso IsNumeric(hminValue) Then
                            hmin_temp(MatNo) = Convert.ToDouble(hminValue)
                        Else
                            hmin_temp(MatNo) = Nothing
                        End If
                    End If
                    DataGridView1("hmin", NRow).Value = DBNull.Value
                Next
            End If
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as a target-model row lacks a numeric Ko or hmax. hmin and 単位変換 may
    ''' stay blank here because データ自動修正 fills them.
    ''' </summary>
    Private Function エラーチェック_セル空白() As Boolean
        ' データグリッドビューのデータチェック//エラーチェック

        ' データチェックがOKならFalse,エラーならTRUE を返す
        ' エラーチェック_1：数値入力されたか？
        For NRow As Integer = 0 To 層メモリ数 - 1
            ' モデル判定はDataGridViewから読み取り
            Dim モデルValue As Object = 親フォーム.DGV地盤データ("モデル", NRow).Value
            If Not モデルValue Is Nothing AndAlso モデルValue.ToString() = 選択モデル Then
                If Not IsNumeric(DataGridView1("Ko", NRow).Value) OrElse
                   Not IsNumeric(DataGridView1("hmax", NRow).Value) Then
                    エラーチェック_セル空白 = True
                    Exit Function
                End If
            End If
        Next

        エラーチェック_セル空白 = False
    End Function

    Private Sub データ自動修正()
        ' 自動的にDataGridView上のデータを書き換える

        '　数値データがない場合（DBNull）は初期値を設定
        Try
            isProgrammaticChange = True
            ' Target rows get defaults only where a cell is not numeric, so entered values
            ' survive. Ko is filled before σm so the σm formula sees a number: with Ko blank and
            ' σv = 100, the row gets Ko = 0.5 and σm = 66.67. Rows of other models are emptied
            ' completely, σv included.
            For NRow As Integer = 0 To 層メモリ数 - 1
                ' モデル判定はDataGridViewから読み取り
                Dim モデルValue As Object = 親フォーム.DGV地盤データ("モデル", NRow).Value
                If Not モデルValue Is Nothing AndAlso モデルValue.ToString() = 選択モデル Then
                    If Not IsNumeric(DataGridView1("Ko", NRow).Value) Then
                        DataGridView1("Ko", NRow).Value = Ko初期値
                    End If
                    If Not IsNumeric(DataGridView1("σm", NRow).Value) Then
                        DataGridView1("σm", NRow).Value = 自動設定_σm(NRow)
                    End If
                    If Not IsNumeric(DataGridView1("hmax", NRow).Value) Then
                        DataGridView1("hmax", NRow).Value = hmax初期値
                    End If
                    If Not IsNumeric(DataGridView1("hmin", NRow).Value) Then
                        DataGridView1("hmin", NRow).Value = hmin初期値
                    End If
                    If Not IsNumeric(DataGridView1("単位変換", NRow).Value) Then
                        DataGridView1("単位変換", NRow).Value = 単位変換初期値
                    End If
                Else
                    DataGridView1("Ko", NRow).Value = DBNull.Value
                    DataGridView1("σv", NRow).Value = DBNull.Value
                    DataGridView1("σm", NRow).Value = DBNull.Value
                    DataGridView1("hmax", NRow).Value = DBNull.Value
                    DataGridView1("hmin", NRow).Value = DBNull.Value
                    DataGridView1("単位変換", NRow).Value = DBNull.Value
                End If
            Next
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    Private Sub データ登録()

        ' Writes directly into the parent's tables, not into the local copy.
        If 親フォーム Is Nothing OrElse 親フォーム.DGV地盤データ Is Nothing Then Exit Sub

        Try
            isProgrammaticChange = True
            ' 各層のデータを親フォームのDTMat土研砂質土に格納
            For NRow As Integer = 0 To 層メモリ数 - 1
                ' モデル判定: モデル列から直接読み取り（DGV地盤データは地盤入力画面が保持する最新の状態）
                Dim isTargetModel As Boolean = (Mod_func.GetSafeString(親フォーム.DGV地盤データ("モデル", NRow).Value, True) = 選択モデル)

                ' 材料ID: ローカル変数使用（ローカルDGVとDGV地盤データの行対応保証を利用）
                Dim 材料IDValue As Object = 親フォーム.DGV地盤データ("材料ID", NRow).Value
                Dim MatNo As Integer = -1
                If 材料IDValue IsNot Nothing AndAlso IsNumeric(材料IDValue) Then
                    ' 材料ID 1 maps to row 0 of DTMat土研砂質土, DTGrand and the 表指定 tables.
                    MatNo = CInt(材料IDValue) - 1
                End If

                '  hminの保存前処理
                If isTargetModel Then
                    親フォーム.DGV地盤データ("hmin", NRow).Value = DataGridView1("hmin", NRow).Value
                End If

                '  DTMat更新・行クリア・Gmax計算・表指定データ格納はMatNo >= 0のみ
                If MatNo >= 0 Then

                    '  DTMatに入力・クリアの値を更新
                    If isTargetModel Then
                        ' σv is saved together with the parameters, but σm is not; it is
                        ' recomputed from Ko and σv the next time the form loads.
                        With 親フォーム.DTMat土研砂質土.Rows(MatNo)
                            .Item("Ko") = DataGridView1("Ko", NRow).Value
                            .Item("hmax") = DataGridView1("hmax", NRow).Value
                            .Item("hmin") = DataGridView1("hmin", NRow).Value
                            .Item("単位変換") = DataGridView1("単位変換", NRow).Value
                            .Item("σv") = DataGridView1("σv", NRow).Value
                        End With
                    Else
                        ' When a layer of another model carries a material ID, that material row
                        ' is cleared.
                        With 親フォーム.DTMat土研砂質土.Rows(MatNo)
                            .Item("Ko") = DBNull.Value
                            .Item("hmax") = DBNull.Value
                            .Item("hmin") = DBNull.Value
                            .Item("単位変換") = DBNull.Value
                            .Item("σv") = DBNull.Value
                        End With
                    End If

                    'Gmax計算はModel == 選択モデル のみ
                    If isTargetModel Then
                        ' After データ自動修正, these cells of target rows hold numbers when
                        ' GetSafeDouble reads them.
                        Dim σm As Double = Mod_func.GetSafeDouble(DataGridView1("σm", NRow).Value)
                        Dim hmax As Double = Mod_func.GetSafeDouble(DataGridView1("hmax", NRow).Value)
                        Dim hmin As Double = Mod_func.GetSafeDouble(DataGridView1("hmin", NRow).Value)
                        Dim TransUnit As Double = Mod_func.GetSafeDouble(DataGridView1("単位変換", NRow).Value)

                        ' Regenerates DTグラフ and 表指定リニア数 from the final values, whatever the chart
                        ' last showed.
                        Call Mod_材料非線形モデル.Matモデル_土研砂質土(σm, hmax, hmin, TransUnit, 表指定リニア数, DTグラフ)

                        '  表指定基準拘束圧での表指定リニア数を地盤メモリMatNoの配列に登録
                        親フォーム.DTGrand.Rows(MatNo).Item("表指定リニア数") = 表指定リニア数
                        親フォーム.DGV地盤データ("表指定リニア数", NRow).Value = 表指定リニア数
                        '  表指定ひずみレベル及び表指定G/Gmaxの格納
                        For NCol As Integer = 0 To リニアメモリ数 - 1
                            ' Columns are named "1" up to the memory count. The first 表指定リニア数
                            ' columns take the model's γ, G/Gmax and h, and the rest are cleared:
                            ' for example, with 11 points and 20 columns, columns 1 to 11 get
                            ' values and 12 to 20 become DBNull.
                            Dim TextCol As String = (NCol + 1).ToString
                            If NCol < 表指定リニア数 Then
                                親フォーム.DT表指定γ.Rows(MatNo).Item(TextCol) = DTグラフ.Rows(NCol).Item("γ")
                                親フォーム.DT表指定G_Gmax.Rows(MatNo).Item(TextCol) = DTグラフ.Rows(NCol).Item("G/Gmax")
                                親フォーム.DT表指定h.Rows(MatNo).Item(TextCol) = DTグラフ.Rows(NCol).Item("h")
                            Else
                                親フォーム.DT表指定γ.Rows(MatNo).Item(TextCol) = DBNull.Value
                                親フォーム.DT表指定G_Gmax.Rows(MatNo).Item(TextCol) = DBNull.Value
                                親フォーム.DT表指定h.Rows(MatNo).Item(TextCol) = DBNull.Value
                            End If
                        Next
                    End If
                End If
            Next
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    ' DataGridView1のセル値取得ヘルパー
    Private Function TryGetDouble(列名 As String, 層i As Integer, ByRef value As Double) As Boolean
        ' Succeeds only for a cell that is non-null, non-DBNull and numeric; on failure the
        ' caller's value is left as it was.
        Dim cellValue As Object = DataGridView1(列名, 層i).Value
        If cellValue IsNot Nothing AndAlso Not IsDBNull(cellValue) AndAlso IsNumeric(cellValue) Then
            value = CDbl(cellValue)
            Return True
        End If
        Return False
    End Function

    Private Sub グラフ作図(層i As Integer)

        ' Chart1の初期設定TRUE時は，セル選択で値をグラフに作図
        If Chart1.Series.FindByName("G/Gmax") Is Nothing OrElse Chart1.Series.FindByName("h") Is Nothing Then Exit Sub

        Try
            Chart1.Series("G/Gmax").Points.Clear()
            Chart1.Series("h").Points.Clear()

            ' セル値取得 //空のセルがあった場合は，ダミーデータを読み込む
            Dim 読込拘束圧 As Double
            Dim 単位変換 As Double
            Dim hmax As Double
            Dim hmin As Double

            ' Without a numeric σm or 単位変換 the curves cannot be computed, so only the dummy points
            ' are shown.
            If Not TryGetDouble("σm", 層i, 読込拘束圧) OrElse
               Not TryGetDouble("単位変換", 層i, 単位変換) Then
                Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0.0)
                Chart1.Series("h").Points.AddXY(ダミーγ, 0.0)
                Exit Sub
            End If

            '  hmaxは有効値があるか
            Dim suc_hmax As Boolean = TryGetDouble("hmax", 層i, hmax)
            ' A blank hmin counts as 0.0.
            If Not TryGetDouble("hmin", 層i, hmin) Then hmin = 0.0

            ' 土研標準式による剛性・減衰の作成
            Call Mod_材料非線形モデル.Matモデル_土研砂質土(読込拘束圧, If(suc_hmax, hmax, 0.0), If(suc_hmax, hmin, 0.0), 単位変換, 表指定リニア数, DTグラフ)

            ' グラフ描画
            For NCol As Integer = 0 To 表指定リニア数 - 1
                ' Plots the leading 表指定リニア数 rows that the model call has just written into DTグラフ.
                Chart1.Series("G/Gmax").Points.AddXY(DTグラフ(NCol)("γ"), DTグラフ(NCol)("G/Gmax"))
                If suc_hmax Then
                    ' hmax 表示あり
                    Chart1.Series("h").Points.AddXY(DTグラフ(NCol)("γ"), DTグラフ(NCol)("h"))
                End If
            Next

            If suc_hmax Then
                ' The right axis takes hmax rounded up to a multiple of 10, with 10 as the lowest
                ' value: hmax = 4 gives 10, 30 gives 30 and 35 gives 40.
                Chart1.ChartAreas(0).AxisY2.Maximum = Math.Max(10, Math.Ceiling(hmax / 10) * 10)
            Else
                Chart1.Series("h").Points.AddXY(ダミーγ, 0.0)
            End If
        Catch ex As Exception
            ' 意図的に例外を抑制（UI描画の軽微なエラーはユーザー操作を妨げない）
        End Try
    End Sub

    '==========================================================================================================
    ' 右クリックメニュー
    '==========================================================================================================

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If isProgrammaticChange Then Exit Sub
        Mod_ツール制御.右クリック選択(DataGridView1, e, ContextMenuStrip1)
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        ' Cut copies the selection to the clipboard and then clears it through セル内削除, so σm is
        ' recomputed.
        Mod_ツール制御.選択セルをコピー(DataGridView1, False, True)
        セル内削除()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        Mod_ツール制御.選択セルをコピー(DataGridView1, False, True)
    End Sub

    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        クリップボード貼り付け()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        セル内削除()
    End Sub

    Private Sub クリップボード貼り付け()
        Try
            isProgrammaticChange = True
            Mod_ツール制御.クリップボード貼り付け(DataGridView1, AddressOf GetColumnConfig)
            ' A paste can reach any row, so σm is recomputed for every layer; the flag keeps
            ' CellValueChanged from running for each pasted cell.
            For i As Integer = 0 To 層メモリ数 - 1
                自動セル更新(i)
            Next
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    '------------------------------------------------------
    '   自動セル更新（土層定数から作成）
    '------------------------------------------------------

    Private Sub 自動セル更新(層i As Integer)
        ' Reads the model from the parent grid at the same row index; in a target-model layer, σm
        ' is the only cell derived from other cells.
        If 親フォーム.DGV地盤データ("モデル", 層i).Value?.ToString = 選択モデル Then
            DataGridView1("σm", 層i).Value = 自動設定_σm(層i)
        Else
            ' Clears every cell in the row except 層No.
            For Each cell As DataGridViewCell In DataGridView1.Rows(層i).Cells
                If cell.OwningColumn.Name <> "層No" Then cell.Value = DBNull.Value
            Next
        End If
    End Sub

End Class
