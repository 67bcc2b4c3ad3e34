' Edits the Ko, hmin and unit-conversion parameters of each ground layer whose モデル cell in the
' owning 地盤入力 form equals 選択モデル, and previews that layer's G/Gmax and damping curves. Load copies
' the owner's material table and fills one grid row per layer slot from the material row at 材料ID −
' 1, or from defaults. It then derives σm from σv and Ko. Cell edits, deletes and pastes run
' 自動セル更新 and redraw the chart while the isProgrammaticChange flag keeps the handlers from
' re-entering each other. The update button fills defaults, writes straight into the owner's
' tables and closes the form.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class 材料入力03土研沖積粘土

#Region "定数宣言"
    ''' <summary>
    ''' Rows are edited only when the owner's モデル cell text matches this string exactly; every other
    ''' layer row is blanked and its Ko and hmin cells are locked.
    ''' </summary>
    Private ReadOnly 選択モデル As String = "非線形(土研式モデル,沖積粘土)" ' このモデルに関連する行のみ処理
    ''' <summary>
    ''' Grid rows, hmin_temp slots and all per-layer loops run from 0 to 層メモリ数 − 1, so the owner's
    ''' 地盤データ grid must have at least this many rows.
    ''' </summary>
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数 ' 土層の層数メモリ数
    ''' <summary>
    ''' Number of numbered columns "1", "2", … in the owner's three 表指定 tables that データ登録 fills or
    ''' clears for each material.
    ''' </summary>
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数 ' γ-Gの作成時にリニア化する数
    ''' <summary>
    ''' These defaults are used when a layer has no usable material row and by データ自動修正 for
    ''' non-numeric cells; the Ko value is also quoted in the update-button prompt.
    ''' </summary>
    Private ReadOnly Ko初期値 As Double = 0.5 ' Ko初期値
    Private ReadOnly 単位変換初期値 As Double = 98 ' 単位変換初期値
    Private ReadOnly hmin初期値 As Double = 0 ' hmin初期値
#End Region

#Region "変数宣言"
    '状態を保持する変数
    Private ReadOnly hmin_temp(0 To 層メモリ数 - 1) As Double? ' hmin一時保存用 チェックを外した時の以前のhminの記憶用

    'Mod_G_Ghmモデル土研式用
    Private 表指定リニア数 As Integer
    ''' <summary>
    ''' Working copy of the owner's material table. It is only read, by データ取込_DGV and 初期設定_スイッチ;
    ''' データ登録 writes to the owner's table instead, so disposing this copy on close leaves the saved
    ''' data untouched.
    ''' </summary>
    Private DTMat土研沖積粘土 As DataTable ' 土研沖積粘土 材料特性
    ''' <summary>
    ''' Scratch table shared by グラフ作図 and データ登録: each Matモデル_土研沖積粘土 call refills it, and 表指定リニア数
    ''' afterwards is read as the number of valid rows.
    ''' </summary>
    Private DTグラフ As New DataTable ' 作図用（仮作成）

    ''' <summary>
    ''' Set while code writes to the grid or checkbox, so that CellValueChanged, CellEnter,
    ''' CellClick and CellMouseDown return at once instead of recalculating σm or redrawing the
    ''' chart for every cell.
    ''' </summary>
    Private isProgrammaticChange As Boolean = False
    ''' <summary>
    ''' Supplies layer models, material IDs and σv, and receives the results; it is assigned in Load
    ''' and is used without further null checks afterwards.
    ''' </summary>
    Private 親フォーム As 地盤入力

#End Region

#Region "グラフ表示用"
    ''' グラフ用フォント 
    Private ReadOnly chartFont As New Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
    ''' 前提データが無効な場合に表示するダミーのひずみ値
    Private Const ダミーγ As Double = 0.0000001
#End Region

#Region "イベント処理"

    '----- 画面が開かれるときの処理
    Private Sub 材料入力03土研沖積粘土_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        親フォーム = TryCast(Me.Owner, 地盤入力)
        ' Without the 地盤入力 owner nothing can be read or saved, so the form reports the failure and
        ' closes; BeginInvoke defers Close until Load has returned.
        If 親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(Sub() Me.Close())
            Exit Sub
        End If

        ' --- 初期化処理を囲む ---
        Me.isProgrammaticChange = True                     ' 初期化処理中の各種イベント抑止
        ダブルバッファ有効化(DataGridView1)                ' DGV のチラつき抑制
        Me.SuspendLayout()                                 ' PC Flickering対策
        ' Order matters here: 初期設定_DGV adds the rows that データ取込_DGV fills, and 初期設定_スイッチ reads the
        ' hmin cells those rows received.
        Try
            '初期設定
            更新ボタン.Enabled = TOP画面.ライセンス状態
            ' 親フォームのDTの作業用コピーを作成
            If 親フォーム.DTMat土研沖積粘土 IsNot Nothing Then
                ' A copy keeps edits on this form away from the owner's table until update; with
                ' no owner table the empty table makes every material index out of range in
                ' データ取込_DGV.
                DTMat土研沖積粘土 = 親フォーム.DTMat土研沖積粘土.Copy
            Else
                DTMat土研沖積粘土 = New DataTable
            End If

            '初期設定・データ
            初期設定_DGV()
            データ取込_DGV()
            初期設定_スイッチ()           ' チェックボックス
            初期設定_Chart()

            ' フォームのコンテキストメニューを解除
            Me.ContextMenuStrip = Nothing
            ToolStripStatusLabel1.Text = ""

            ' --- DGVを初期化した後に最初の編集可能セルを見つける ---
            If DataGridView1.RowCount > 0 AndAlso DataGridView1.Columns.Contains("Ko") Then
                ' 表示されている行だけを対象とする
                For r As Integer = 0 To Math.Min(層メモリ数 - 1, DataGridView1.RowCount - 1)
                    ' A numeric Ko marks a row of this model, because データ自動修正 has already set Ko
                    ' to DBNull on every other row; the first such row receives the caret.
                    Dim koValue As Object = DataGridView1.Item("Ko", r).Value ' Ko列の値を取得

                    ' Ko列のデータが数値に変換可能かチェック
                    If koValue IsNot Nothing AndAlso IsNumeric(koValue) Then
                        ' 最初の編集可能なセルにカーソルを設定する
                        For c As Integer = 0 To DataGridView1.ColumnCount - 1
                            Dim targetCell As DataGridViewCell = DataGridView1.Item(c, r)
                            ' ReadOnlyでなく、Visibleなセルのみを対象とする
                            If Not targetCell.ReadOnly AndAlso targetCell.Visible Then
                                DataGridView1.CurrentCell = targetCell
                                ' Leaving through Exit Sub inside the Try still runs the Finally
                                ' block, so layout is resumed and the flag cleared.
                                Exit Sub
                            End If
                        Next ' c
                    End If
                Next r

            End If
        Catch ex As Exception
            ' Any exception during setup ends with the form closing; the message gives no detail
            ' of which step failed.
            MessageBox.Show("初期化処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(Sub() Me.Close())  ' 初期化に失敗した場合は閉じる
        Finally
            Me.ResumeLayout()                                 ' 再描画 PC Flickering対策
            Me.isProgrammaticChange = False                    ' 抑止フラグ解除
        End Try
    End Sub

    ''' DataGridView の初期設定
    Private Sub 初期設定_DGV()

        '表示書式
        Dim DGV As DataGridViewColumnCollection = DataGridView1.Columns ' プロパティを変数でキャッシュ
        ' Column names used throughout must match the grid's designer columns; a missing name
        ' throws, and Load then closes the form.
        DGV("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV("Ko").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV("σv").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV("σm").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV("単位変換").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        '列幅
        DGV("層No").Width = 30
        DGV("Ko").Width = 70
        DGV("σv").Width = 70
        DGV("σm").Width = 70
        DGV("hmin").Width = 70
        DGV("単位変換").Width = 70
        ' すべての列のソート機能を無効にする
        Dim columnNames As String() = {"層No", "Ko", "σv", "σm", "hmin", "単位変換"}
        For Each colName As String In columnNames
            DGV(colName).SortMode = DataGridViewColumnSortMode.NotSortable  ' 全列の列ヘッダークリックによるソートを無効にする
        Next colName

        ''' DGVのプロパティ設定
        With DataGridView1
            .RowHeadersVisible = False                          ' 行ヘッダーを非表示
            .EnableHeadersVisualStyles = False                  ' テーマを無効に
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '列見出し中央揃え
            .AllowUserToAddRows = False                         ' 行の追加を禁止
            .AllowUserToResizeColumns = True                    ' 列幅をサイズ変更する設定では、True
            .AllowUserToResizeRows = False                      ' 行の高さのサイズ変更を禁止

            ' 内部データ型を数値型に設定
            .Columns("層No").ValueType = GetType(Integer)
            ' Typed columns make the grid parse entered text as numbers and apply the display
            ' formats set below.
            .Columns("Ko").ValueType = GetType(Double)
            .Columns("σv").ValueType = GetType(Double)
            .Columns("σm").ValueType = GetType(Double)
            .Columns("hmin").ValueType = GetType(Double)
            .Columns("単位変換").ValueType = GetType(Double)

            ' セルの表示書式
            .Columns("層No").DefaultCellStyle.Format = "N0"
            .Columns("Ko").DefaultCellStyle.Format = "0.000"
            .Columns("σv").DefaultCellStyle.Format = "0.0"
            .Columns("σm").DefaultCellStyle.Format = "0.0"
            .Columns("hmin").DefaultCellStyle.Format = "0.0"
            .Columns("単位変換").DefaultCellStyle.Format = "0.0000000E+000"

            ''''' セルの書式設定（現モデル対象行のKo, hminセルの色を白くする）
            ' すべての行を追加し、行ごとに背景色を設定
            Dim enabledStyle As New DataGridViewCellStyle() With {.BackColor = Color.Empty} ' 色解除する場合 (BackColor プロパティを Empty に設定)
            ' Both style objects are shared by every cell they are assigned to in the loop.
            Dim disabledStyle As New DataGridViewCellStyle() With {.BackColor = SystemColors.Control}

            ' This loop is the only place rows are added, and AllowUserToAddRows is off, so the
            ' row count is fixed for the form's lifetime.
            For i As Integer = 0 To 層メモリ数 - 1
                DataGridView1.Rows.Add()

                ' Only Ko and hmin are unlocked cell by cell for this model's rows; σv and σm are
                ' locked for the whole column below, and 単位変換 is never shown.
                Dim modelValue As Object = 親フォーム.DGV地盤データ.Item("モデル", i).Value
                Dim モデル As String = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)

                ' モデルに応じて、Koセルを有効化/無効化
                If モデル = 選択モデル Then
                    ' --- Koセルを有効にする場合 ---
                    ' Readonlyを解除
                    DataGridView1.Item("Ko", i).ReadOnly = False
                    DataGridView1.Item("hmin", i).ReadOnly = False
                    DataGridView1.Item("Ko", i).Style = enabledStyle           ' 背景色をDGVのデフォルトに戻す
                    DataGridView1.Item("hmin", i).Style = enabledStyle         ' 背景色をDGVのデフォルトに戻す
                Else  ' --- Koセルを無効にする場合 ---
                    ' Readonlyに設定
                    DataGridView1.Item("Ko", i).ReadOnly = True
                    DataGridView1.Item("hmin", i).ReadOnly = True
                    DataGridView1.Item("Ko", i).Style = disabledStyle          ' 背景色をコントロール色にする
                    DataGridView1.Item("hmin", i).Style = disabledStyle        ' 背景色をコントロール色にする
                End If
            Next

            ' --- 2. 特定の列を常に編集不可にする ---
            With DataGridView1.Columns
                .Item("層No").ReadOnly = True
                .Item("σv").ReadOnly = True
                .Item("σm").ReadOnly = True

                ' --- 3. 編集不可セルの背景色を灰色にする ---
                ' 層No, σv, σm のデフォルトスタイルの背景色をシステムの「コントロール」の色に設定
                .Item("層No").DefaultCellStyle.BackColor = SystemColors.Control
                .Item("σv").DefaultCellStyle.BackColor = SystemColors.Control
                .Item("σm").DefaultCellStyle.BackColor = SystemColors.Control
                ' ダークグレーにする
                .Item("層No").DefaultCellStyle.ForeColor = SystemColors.ControlDark ' 文字色
                .Item("σv").DefaultCellStyle.ForeColor = SystemColors.ControlDark ' 文字色
                .Item("σm").DefaultCellStyle.ForeColor = SystemColors.ControlDark ' 文字色

                ' 単位変換 stays in the grid as a hidden column, so its value travels with the row to
                ' データ登録 and the chart without being editable here.
                .Item("単位変換").Visible = False

                ' DataGridView1.Columns(0)（"層No"カラム）にコンテキストメニューを設定
                DataGridView1.Columns(0).ContextMenuStrip = ContextMenuStrip1
                ' DataGridView1自身にもコンテキストメニューを設定
                DataGridView1.ContextMenuStrip = ContextMenuStrip1
            End With

        End With
    End Sub

    ''' DGV_地盤にKo, σm, hmin, 単位変換の値を地盤データテーブルから書き込む
    Private Sub データ取込_DGV()
        For i = 0 To 層メモリ数 - 1
            Dim modelValue As Object = 親フォーム.DGV地盤データ.Item("モデル", i).Value
            Dim モデル As String = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)
            If モデル = 選択モデル Then
                '---モデル選択行の場合---
                ' 地盤データの主キー（材料ID）通番を取得、DTと地盤データの主キーを一致
                Dim materialIdValue As Object = 親フォーム.DGV地盤データ.Item("材料ID", i).Value
                ' 材料ID is one-based; e.g. 材料ID 3 reads material row 2, while a blank or
                ' non-numeric ID gives −1 and falls through to the defaults.
                Dim materialIndex As Integer = If(materialIdValue IsNot Nothing AndAlso IsNumeric(materialIdValue),
                                                  CInt(materialIdValue) - 1, -1)
                DataGridView1("層No", i).Value = i + 1                                'dgv_地盤データとは層No列の表示が異なる 地盤データは0001～   
                ' σv is copied from the owner and never edited here; σm is left empty so that
                ' データ自動修正 computes it from this σv and the row's Ko.
                DataGridView1("σv", i).Value = 親フォーム.DGV地盤データ("σv", i).Value ' DGV_地盤からσv参照

                'DGV_地盤に値書き込み
                ' DTから値取得
                If DTMat土研沖積粘土 Is Nothing OrElse materialIndex < 0 OrElse
                   materialIndex >= DTMat土研沖積粘土.Rows.Count Then
                    '適正な結果が得られない場合「初期値」
                    DataGridView1("Ko", i).Value = Ko初期値
                    DataGridView1("hmin", i).Value = hmin初期値
                    DataGridView1("単位変換", i).Value = 単位変換初期値
                Else
                    ' Values are copied as stored; a DBNull in the material row is later replaced
                    ' by the defaults in データ自動修正.
                    DataGridView1("Ko", i).Value = DTMat土研沖積粘土.Rows(materialIndex)("Ko")    ' 対応レコードから取り込み
                    DataGridView1("hmin", i).Value = DTMat土研沖積粘土.Rows(materialIndex)("hmin")
                    DataGridView1("単位変換", i).Value = DTMat土研沖積粘土.Rows(materialIndex)("単位変換")
                End If
            Else
                ' モデル行でない場合：DataGridView1の該当層行を空白にする
                DataGridView1("層No", i).Value = i + 1
                DataGridView1("Ko", i).Value = DBNull.Value
                DataGridView1("σv", i).Value = DBNull.Value
                DataGridView1("σm", i).Value = DBNull.Value
                DataGridView1("hmin", i).Value = DBNull.Value
                DataGridView1("単位変換", i).Value = DBNull.Value
            End If
        Next

        '・全行を対象にKo=0.5とσm値の自動更新 
        データ自動修正()
    End Sub

    ''' hmin列の表示状態から現在のスイッチ状態を初期設定する
    Private Sub 初期設定_スイッチ()
        ' hmin一時保存値の初期化
        For i = 0 To 層メモリ数 - 1
            ' データセットから値を取得し、安全に型変換を試みる
            Dim safehminValue As Object = DTMat土研沖積粘土.Rows(i)("hmin")
            ' hmin値の安全な型変換:'データセットの値が nullでもDBNull.Valueでもなく、かつ数値であることを確認してから型変換
            If safehminValue IsNot Nothing AndAlso Not IsDBNull(safehminValue) AndAlso IsNumeric(safehminValue) Then
                ' Slot i is seeded from material row i, while CB_hmin_CheckedChanged reads and
                ' writes slots by 材料ID − 1, so each slot belongs to one material rather than to
                ' one layer.
                hmin_temp(i) = CDbl(safehminValue)
            Else
                hmin_temp(i) = Nothing  ' 変換できない場合はNothingを設定
            End If
        Next

        ' 現時点で hmin列 のチェック状態を既存の値から決定
        Dim hminOnOFF As Boolean = False
        ' 全層をチェック
        For i = 0 To 層メモリ数 - 1
            ' The column starts visible only if some row holds hmin > 0; e.g. rows that all carry
            ' the default 0 leave it hidden and the box unchecked.
            Dim val As Object = DataGridView1.Item("hmin", i).Value
            If val IsNot Nothing AndAlso Not IsDBNull(val) AndAlso IsNumeric(val) AndAlso CDbl(val) > 0 Then
                hminOnOFF = True
                Exit For
            End If
        Next
        ' hmin列の表示状態
        DataGridView1.Columns.Item("hmin").Visible = hminOnOFF
        ' Setting Checked raises CheckedChanged when the value actually changes, and that handler
        ' rewrites the hmin cells from hmin_temp.
        CB_hmin.Checked = hminOnOFF
    End Sub

    ' Chartプロパティを設定するためDTグラフを初期設定値で作成、Chartの初期値設定
    Private Sub 初期設定_Chart()
        ' データテーブルの初期化 - 列が存在しない場合に再作成
        If DTグラフ.Columns.Count = 0 Then
            ' Columns are created once; later calls only clear rows, and データ登録 and グラフ作図 read
            ' these three names after each model call.
            DTグラフ.Columns.Add("γ", GetType(Double))
            DTグラフ.Columns.Add("G/Gmax", GetType(Double))
            DTグラフ.Columns.Add("h", GetType(Double))
        End If
        DTグラフ.Rows.Clear()
        ' ひずみの計算値
        For i = 0 To 10
            ' Eleven rows at half-decade steps: γ = 10^(−6 + 0.5i), so i = 0 gives 1E−6, i = 2
            ' gives 1E−5 and i = 10 gives 0.1, matching the X-axis range set below.
            Dim 新行 As DataRow = DTグラフ.NewRow
            新行("γ") = 10 ^ (-6 + 0.5 * i)
            DTグラフ.Rows.Add(新行)
        Next

        ' Chartプロパティ
        Dim 系列 As SeriesCollection = Chart1.Series

        ' データポイントのクリアと系列の追加
        系列.Clear()
        系列.Add("G/Gmax")
        系列.Add("h")
        ' 二軸目の適用
        系列("h").YAxisType = AxisType.Secondary

        ' データラインのスタイル
        系列("G/Gmax").BorderWidth = 2
        系列("G/Gmax").Color = SystemColors.Highlight
        系列("G/Gmax").ChartType = DataVisualization.Charting.SeriesChartType.Line
        系列("h").BorderWidth = 2
        系列("h").Color = Color.OrangeRed
        系列("h").ChartType = DataVisualization.Charting.SeriesChartType.Line

        ' ダミーデータの追加
        系列("G/Gmax").Points.AddXY(ダミーγ, 0)
        系列("h").Points.AddXY(ダミーγ, 0)

        ' 軸の設定
        Dim CA As ChartArea = Chart1.ChartAreas(0)
        ' タイトル
        CA.AxisX.Title = "ひずみγ"
        CA.AxisY.Title = "G/Gmax"
        CA.AxisY2.Title = "減衰定数h(%)"
        ' 軸のラベルフォーマット
        CA.AxisX.LabelStyle.Format = "0.E+00"  ' 表示形式を科学表記に設定
        CA.AxisY.LabelStyle.Format = "0.0"
        CA.AxisY2.LabelStyle.Format = "0.0"
        ' 軸のサイズを設定
        CA.Position.X = 5.0F
        CA.Position.Width = 95.0F  ' コントロールボックスが重ならない幅を設定
        CA.Position.Y = 15.0F
        CA.Position.Height = 75.0F

        ' 軸ラベルのフォントサイズを設定
        CA.AxisX.LabelStyle.Font = chartFont
        CA.AxisY.LabelStyle.Font = chartFont
        CA.AxisY2.LabelStyle.Font = chartFont
        ' 軸タイトルのフォントサイズを設定
        CA.AxisX.TitleFont = chartFont
        CA.AxisY.TitleFont = chartFont
        CA.AxisY2.TitleFont = chartFont

        ' 軸の詳細設定
        CA.AxisX.IsLogarithmic = True           ' ログスケール使用
        CA.AxisX.Minimum = 0.000001             ' 1.0E-6
        CA.AxisX.Maximum = 0.1                  ' 1.0E-1
        CA.AxisY.Minimum = 0
        CA.AxisY.Maximum = 1
        CA.AxisY2.Minimum = 0
        ' The damping-axis maximum of 30 is only a starting value; グラフ作図 resets it from the last
        ' computed h value.
        CA.AxisY2.Maximum = 30

        '凡例設定
        Dim legend As Legend = Chart1.Legends(0)
        legend.Position.Auto = True
        legend.Alignment = StringAlignment.Center   ' 中央揃え
        legend.Docking = Docking.Top                ' チャート上部に配置
        legend.Enabled = True                       ' 凡例を表示

    End Sub

    ''' σv値から平均有効応力σm値を自動設定する関数
    Private Function 自動設定_σm(NRow As Integer) As Object

        ' 行インデックスが有効な範囲内かチェック
        If NRow < 0 OrElse NRow >= DataGridView1.RowCount Then
            ' Returns DBNull rather than a number so that callers can store the result directly
            ' into a grid cell as an empty value.
            Return DBNull.Value ' 範囲外なら計算せずDBNullを返す
        End If
        ' DataGridViewから値を取得
        Dim ko値 As Object = DataGridView1.Item("Ko", NRow).Value
        Dim σv値 As Object = DataGridView1.Item("σv", NRow).Value

        ' 数値に変換できない場合のチェック
        If Not IsNumeric(ko値) OrElse Not IsNumeric(σv値) Then
            ' IsNumeric is False for DBNull and Nothing, so a blanked Ko or σv yields an empty σm
            ' instead of an exception.
            Return DBNull.Value ' 変換できない場合、計算せずDBNullを返す
        End If

        ' 数値に変換してから計算
        Dim ko_val As Double = Convert.ToDouble(ko値)
        Dim σv_val As Double = Convert.ToDouble(σv値)
        ' Mean effective stress (σv + 2·Ko·σv)/3; e.g. σv = 90 and Ko = 0.5 give (90 + 90)/3 = 60,
        ' which is then passed through the σm column limits.
        Dim σm_val As Double = (σv_val + 2 * ko_val * σv_val) / 3

        ' σm の範囲を安全にチェックして返す
        Return 範囲補正("σm", σm_val, AddressOf GetColumnConfig)

    End Function

#End Region

#Region "ボタンクリック"
    ''' [更新]ボタンクリック
    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        ' エラーチェック1: DataGridViewに未入力セルがある場合
        If エラーチェック_セル空白() Then
            ' ユーザーに確認して自動修正を行う
            If MessageBox.Show(
                "未入力の個所があります。 " & vbCrLf & "Ko=" & Ko初期値 & "として自動設定します。" & vbCrLf & "手動で行う場合はキャンセルを押してください。",
                "エラー",
                MessageBoxButtons.OKCancel,
                MessageBoxIcon.Error,
                MessageBoxDefaultButton.Button2
            ) = DialogResult.OK Then
                データ自動修正()
            End If
            ' After the prompt the handler returns without saving whichever button is chosen; OK
            ' only fills the defaults, so the user must press update again to store them.
            Exit Sub
        End If
        '2 入力あり時
        ' グリッドの値が正常に取得できる場合 
        データ自動修正()  ' データ自動修正
        データ登録()      ' 非表示の列も含む全ての関連データを登録
        '地盤データのモデル設定を更新
        For i = 0 To 層メモリ数 - 1
            ' By this point model rows hold numeric Ko, hmin and 単位変換 and データ登録 has written them;
            ' this loop only marks those rows' モデル設定 as set and resets its text colour.
            Dim modelValue As Object = 親フォーム.DGV地盤データ.Item("モデル", i).Value
            Dim モデル As String = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)
            If モデル = 選択モデル Then
                '---モデル選択行の場合---
                'DGV地盤データのモデル設定を更新
                親フォーム.DGV地盤データ("モデル設定", i).Value = "設定"                              ' 表示文字列をすべて更新
                親フォーム.DGV地盤データ.Item("モデル設定", i).Style.ForeColor = Color.Empty       ' ForeColor を空色=自動に戻す
            End If
        Next
        ' Closing raises FormClosed, which disposes the font, the chart scratch table and the
        ' working copy.
        Close()  ' フォームを閉じる
    End Sub

#End Region

#Region "フォーム閉時・処理"

    ''' フォーム終了時・Resource解放
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Only this form's own objects are disposed; the owner's tables were written directly and
        ' remain in use.
        chartFont?.Dispose()
        DTグラフ?.Dispose()
        DTMat土研沖積粘土?.Dispose()
    End Sub

#End Region

#Region "入力補正・検証"

    ''' <summary>
    ''' Holds the text box returned by the shared editing helper, so the WithEvents KeyPress handler
    ''' follows whichever cell is being edited.
    ''' </summary>
    Private WithEvents EditingTextBox As TextBox = Nothing


    ''' 列名から列設定を取得するヘルパー関数（コールバック関数）
    ''' <param name="colName">列名</param>
    ''' <returns>列設定（Nothingの場合は設定なし）</returns>
    ''' Mod_ツール制御.GetConfigDelegate に適合するシグネチャ
    Private Function GetColumnConfig(colName As String) As Mod_ツール制御.ColumnConfig?
        ' One table of limits drives editing, key presses, validation, pasting, the input guide
        ' and the σm range check; 層No and 単位変換 return Nothing, meaning no settings.
        Select Case colName
            Case "Ko"
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0, .MaxValue = 1, .DecimalPlaces = 3, .Unit = ""}
            Case "σv", "σm" ' 両方とも同じ設定
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0, .MaxValue = 9999.9, .DecimalPlaces = 1, .Unit = "kN/m2"}
            Case "hmin"
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0, .MaxValue = 100, .DecimalPlaces = 1, .Unit = "%"}
            Case Else
                Return Nothing
        End Select
    End Function

    ''' DataGridView の編集コントロールが表示されたときの処理
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) _
        Handles DataGridView1.EditingControlShowing
        ' Re-assigned each time editing starts, so the KeyPress handler below is attached to the
        ' current editing text box.
        Me.EditingTextBox = Mod_ツール制御.HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
    End Sub

    ''' 編集中のテキストボックスのキー入力を処理する
    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        Mod_ツール制御.HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)
    End Sub

    ''' 入力値の検証と補正を行う
    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) _
    Handles DataGridView1.CellValidating
        ' Validation runs before a value is committed, so the σm recalculation and chart in
        ' CellValueChanged only see values that passed this check.
        Mod_ツール制御.HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub

#End Region

#Region "データグリッドビュー"

    ''' DataGridView1クリック時の処理（ガイド表示）
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If Me.isProgrammaticChange Then Exit Sub ' プログラムによる更新時はここで終了
        Mod_ツール制御.セルクリック_入力ガイド表示(DataGridView1, e, ToolStripStatusLabel1, 選択モデル, AddressOf GetColumnConfig, -1)
    End Sub

    ''' セルの値が変更されたときに他のセルを自動更新する
    ''' <summary>
    ''' σm自動設定等、表示の他セルへの反映後にChart更新
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If isProgrammaticChange Then Exit Sub ' プログラムによる更新時はここで終了

        ' 変更されたセルの行・列インデックスを取得
        Dim changedCol As Integer = e.ColumnIndex
        Dim changedRow As Integer = e.RowIndex

        ' Only layer rows are handled; header events arrive with index −1 and are ignored.
        If changedRow < 0 OrElse changedRow > 層メモリ数 - 1 OrElse changedCol < 0 Then
            Exit Sub ' 無効なインデックスは処理しない
        End If

        ' 自動更新処理の実行
        Try
            ' The σm write inside 自動セル更新 raises CellValueChanged again; with the flag set, that
            ' nested call returns at its first line.
            isProgrammaticChange = True ' 自動更新処理中であることをマークし、無限ループを防ぐ
            自動セル更新(changedRow)
            ' 指定行のグラフ描画
            グラフ作図(changedRow)
        Finally
            isProgrammaticChange = False ' 自動更新処理完了
        End Try
    End Sub

    ''' Delete/BackSpaceキー押下時に選択セルの内容を削除する
    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
            セル内削除()
            ' Handled stops the grid's own key processing after the shared delete routine has
            ' cleared the selection.
            e.Handled = True ' KeyDownイベントの既定処理を抑制
        End If
    End Sub

    ''' Ctrl+Dと右クリック「削除」と同じ処理（選択セル内データの削除と関連セルの更新）
    Private Sub セル内削除()
        ' 選択セルが無い場合は終了
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        ' The flag keeps each cleared cell from triggering its own recalculation; 自動セル更新 is handed
        ' to the helper as the refresh step, and the chart is not redrawn here.
        Try
            Me.isProgrammaticChange = True
            ' Ctrl+D（削除） と同じ処理を行う
            Mod_ツール制御.セル内削除(DataGridView1, AddressOf 自動セル更新)
        Finally
            Me.isProgrammaticChange = False
        End Try
    End Sub

    ''' セルに入った際にグラフを更新する処理
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        If isProgrammaticChange Then Exit Sub ' プログラムによる更新時はここで終了
        Dim NRow As Integer = e.RowIndex
        ' 行インデックスが有効な範囲内かチェック
        If NRow >= 0 AndAlso NRow <= 層メモリ数 - 1 Then
            グラフ作図(NRow)
        End If
    End Sub


#End Region

#Region "hminチェックボックス"
    ''' hminのチェックボックスの状態に応じて、hmin列の表示/非表示を切り替える処理
    ''' チェック時: 配列hmin_temp(0 To 層メモリ数 - 1)に一時保存された値をhmin列に書き戻し、hmin列を表示
    ''' チェック解除時: hmin列を非表示にし、hmin列の値をhmin_tempに保存してから空にする
    Private Sub CB_hmin_CheckedChanged(sender As Object, e As EventArgs) Handles CB_hmin.CheckedChanged
        Try
            ' The flag keeps the hmin writes below from recalculating σm or redrawing the chart
            ' row by row.
            isProgrammaticChange = True

            If CB_hmin.Checked Then
                '1.包括的行処理・・モデル選択行のみ　チェックが入った場合（一時保存されていたhminのある場合はその値を優先）
                For i = 0 To 層メモリ数 - 1
                    Dim モデル値 As Object = 親フォーム.DGV地盤データ.Item("モデル", i).Value
                    If モデル値 IsNot Nothing AndAlso モデル値.ToString() = 選択モデル Then
                        Dim materialIdValue As Object = 親フォーム.DGV地盤データ.Item("材料ID", i).Value
                        Dim materialIndex As Integer = If(materialIdValue IsNot Nothing AndAlso IsNumeric(materialIdValue), CInt(materialIdValue) - 1, -1)

                        '  モデル選択行の場合
                        ' 材料配列を用い当該層にhmin値を書込
                        If materialIndex >= 0 AndAlso materialIndex < hmin_temp.Length AndAlso hmin_temp(materialIndex).HasValue Then
                            DataGridView1.Item("hmin", i).Value = hmin_temp(materialIndex).Value
                        Else
                            DataGridView1.Item("hmin", i).Value = DBNull.Value  ' 値が一時保存されていない場合は空にしておく
                        End If
                    Else    ' モデル行でない場合・DataGridView1の該当層を空にする
                        DataGridView1.Item("hmin", i).Value = DBNull.Value
                    End If
                Next

                ' 2.すべてのhmin列を表示
                DataGridView1.Columns.Item("hmin").Visible = True

            Else
                ' スイッチ動作(チェックを外す時)
                DataGridView1.Columns.Item("hmin").Visible = False  ' hmin列を非表示にする
                ' 値を一時保存してから空にする
                For i = 0 To 層メモリ数 - 1
                    ' Slots are written in layer order, so when two layers share a material ID the
                    ' later layer's value is kept; the hidden, emptied hmin is later stored as
                    ' hmin初期値 (0) by データ自動修正 on update.
                    Dim materialIdValue As Object = 親フォーム.DGV地盤データ.Item("材料ID", i).Value
                    Dim materialIndex As Integer = If(materialIdValue IsNot Nothing AndAlso IsNumeric(materialIdValue), CInt(materialIdValue) - 1, -1)
                    If materialIndex >= 0 AndAlso materialIndex < hmin_temp.Length Then
                        ' hminの一時保存
                        Dim hminValue As Object = DataGridView1.Item("hmin", i).Value
                        If hminValue IsNot Nothing AndAlso Not Convert.IsDBNull(hminValue) AndAlso IsNumeric(hminValue) Then
                            hmin_temp(materialIndex) = Convert.ToDouble(hminValue)
                        Else
                            hmin_temp(materialIndex) = Nothing
                        End If
                    End If
                    '行処理
                    DataGridView1.Item("hmin", i).Value = DBNull.Value
                Next
            End If
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

#End Region

#Region "エラーチエック"

    ''' 現行行の値チェック: 必須セルの空白をチェックする ※必須セルはKoのみ、新規必須セルがある場合ここに追加
    ''' <returns>True: 必須セルに値がない / False: 問題なし</returns>
    Private Function エラーチェック_セル空白() As Boolean
        ' 全層をチェック
        For i = 0 To 層メモリ数 - 1
            '' 現行行選択対象外は処理しない
            Dim モデル値 As Object = 親フォーム.DGV地盤データ.Item("モデル", i).Value
            Dim モデル As String = If(モデル値 IsNot Nothing, モデル値.ToString(), String.Empty)
            If モデル <> 選択モデル Then
                Continue For
            End If

            ' 必須項目のチェック
            Dim koValue As Object = DataGridView1.Item("Ko", i).Value
            ' Only Ko is required here; blank σm, hmin and 単位変換 are left to データ自動修正.
            If _
            koValue Is Nothing OrElse                                   ' 値にNothing含まれる
            IsDBNull(koValue) OrElse                                    ' 値にDBNull含まれる
            Not IsNumeric(koValue) Then                                 ' 値に数字以外含まれる
                ' Returns at the first model row with a blank or non-numeric Ko; rows of other
                ' models are skipped even if their cells hold text.
                Return True
            End If

        Next

        Return False
    End Function

    ''' 行全体のデータ自動修正: Ko未入力時は0.5にする
    Private Sub データ自動修正()

        ' The Finally block sets the flag to False even when the caller had already set it True,
        ' as Load does.
        Try
            Me.isProgrammaticChange = True
            For NR As Integer = 0 To 層メモリ数 - 1
                '――事前チェック：今回の処理対象モデルでない行は処理しない
                Dim modelValue As Object = 親フォーム.DGV地盤データ.Item("モデル", NR).Value
                Dim モデル As String = If(modelValue IsNot Nothing, modelValue.ToString(), String.Empty)

                If モデル = 選択モデル Then
                    '---モデル選択行
                    ' Ko：非数値であれば初期値 0.5 を設定
                    If Not IsNumeric(DataGridView1.Item("Ko", NR).Value) Then
                        DataGridView1.Item("Ko", NR).Value = Ko初期値
                    End If

                    ' σm：非数値であれば自動計算結果を設定
                    If Not IsNumeric(DataGridView1.Item("σm", NR).Value) Then
                        DataGridView1.Item("σm", NR).Value = 自動設定_σm(NR)
                    End If

                    ' hmin：非数値であれば初期値 hmin初期値 を設定
                    If Not IsNumeric(DataGridView1.Item("hmin", NR).Value) Then
                        DataGridView1.Item("hmin", NR).Value = hmin初期値
                    End If

                    ' 単位変換：非数値であれば初期値 98 を設定
                    If Not IsNumeric(DataGridView1.Item("単位変換", NR).Value) Then
                        DataGridView1.Item("単位変換", NR).Value = 単位変換初期値
                    End If
                Else
                    '---モデル選択以外の行
                    DataGridView1.Item("Ko", NR).Value = DBNull.Value
                    DataGridView1.Item("σv", NR).Value = DBNull.Value
                    DataGridView1.Item("σm", NR).Value = DBNull.Value
                    DataGridView1.Item("hmin", NR).Value = DBNull.Value
                    DataGridView1.Item("単位変換", NR).Value = DBNull.Value
                End If

            Next
        Finally
            Me.isProgrammaticChange = False
        End Try

    End Sub

    ''' <summary>
    ''' 入力値を親画面の地盤データ・材料データテーブル・表指定データに登録する
    ''' ・選択モデル行はDGVの値を材料データテーブルに書き戻し、表指定リニア値を計算して登録
    ''' ・選択モデル以外の行は材料データテーブルの該当値を空にする
    ''' </summary>
    Private Sub データ登録()

        ' 更新先のDataTableとDataGridViewが有効か確認
        If 親フォーム IsNot Nothing AndAlso 親フォーム.DGV地盤データ IsNot Nothing Then
            Try
                Me.isProgrammaticChange = True

                For i As Integer = 0 To 層メモリ数 - 1

                    ' スイッチ;現行行が選択モデル行か
                    Dim isTargetModel As Boolean = Mod_func.GetSafeString(親フォーム.DGV地盤データ.Item("モデル", i).Value, True) = 選択モデル

                    ' 現行行の材料データインデックスを取得
                    Dim materialIdValue As Object = 親フォーム.DGV地盤データ.Item("材料ID", i).Value
                    ' materialIndex stays −1 for a blank or non-numeric ID; such a layer still has
                    ' its hmin copied to the owner grid but writes to no table.
                    Dim materialIndex As Integer = -1
                    If materialIdValue IsNot Nothing AndAlso IsNumeric(materialIdValue) Then
                        materialIndex = CInt(materialIdValue) - 1
                    End If

                    If isTargetModel Then
                        ' DGV_地盤データ hmin列 に値を書き込む
                        親フォーム.DGV地盤データ.Item("hmin", i).Value = DataGridView1.Item("hmin", i).Value
                    End If

                    ' Layers with a material row get their material fields written, and for this
                    ' model their curve is computed from σm, hmin and 単位変換 into the shared DTグラフ;
                    ' 表指定リニア数 is then stored in DTGrand and the owner grid.
                    If materialIndex >= 0 Then

                        '=== ここから DTMat土研沖積粘土 ===
                        If isTargetModel Then
                            ' DGV側の値を親画面のDTに書き戻す
                            Dim sub_row As DataRow = 親フォーム.DTMat土研沖積粘土.Rows(materialIndex)
                            ' Writes go to the owner's table, not the working copy; if two layers
                            ' share a material ID, the later layer's values are the ones left.
                            sub_row("Ko") = DataGridView1.Item("Ko", i).Value
                            sub_row("hmin") = DataGridView1.Item("hmin", i).Value
                            sub_row("単位変換") = DataGridView1.Item("単位変換", i).Value
                            sub_row("σv") = DataGridView1.Item("σv", i).Value
                        Else    ' 非選択モデル行の処理
                            Dim sub_row As DataRow = 親フォーム.DTMat土研沖積粘土.Rows(materialIndex)
                            sub_row("Ko") = DBNull.Value
                            sub_row("hmin") = DBNull.Value
                            sub_row("単位変換") = DBNull.Value
                            sub_row("σv") = DBNull.Value
                        End If
                        '=== ここまで DTMat土研沖積粘土 ===

                        '' ===== モデル行の場合は、計算結果をDTに書き込み ===
                        If isTargetModel Then
                            ' DGVの値から表指定リニア値を取得
                            Mod_材料非線形モデル.Matモデル_土研沖積粘土(Mod_func.GetSafeDouble(DataGridView1.Item("σm", i).Value),
                                                                         Mod_func.GetSafeDouble(DataGridView1.Item("hmin", i).Value),
                                                                         Mod_func.GetSafeDouble(DataGridView1.Item("単位変換", i).Value),
                                                                         表指定リニア数, DTグラフ)

                            ' 表指定リニア数を更新
                            親フォーム.DTGrand.Rows(materialIndex)("表指定リニア数") = 表指定リニア数
                            親フォーム.DGV地盤データ.Item("表指定リニア数", i).Value = 表指定リニア数

                            ' 各DTの材料行に表指定リニアグラフを書き込む
                            For j As Integer = 0 To リニアメモリ数 - 1
                                ' Target columns are named "1", "2", …; e.g. with 表指定リニア数 = 8 and
                                ' リニアメモリ数 = 10, columns 1–8 get DTグラフ rows 0–7 and columns 9–10
                                ' are cleared.
                                Dim j_字 As String = (j + 1).ToString
                                If j < 表指定リニア数 Then
                                    'DTグラフからの転記
                                    親フォーム.DT表指定γ.Rows(materialIndex)(j_字) = DTグラフ.Rows(j)("γ")
                                    親フォーム.DT表指定G_Gmax.Rows(materialIndex)(j_字) = DTグラフ.Rows(j)("G/Gmax")
                                    親フォーム.DT表指定h.Rows(materialIndex)(j_字) = DTグラフ.Rows(j)("h")
                                Else    '指定リニア数以降の列は空にする
                                    親フォーム.DT表指定γ.Rows(materialIndex)(j_字) = DBNull.Value
                                    親フォーム.DT表指定G_Gmax.Rows(materialIndex)(j_字) = DBNull.Value
                                    親フォーム.DT表指定h.Rows(materialIndex)(j_字) = DBNull.Value
                                End If
                            Next
                        End If
                    End If
                Next
            Finally
                Me.isProgrammaticChange = False
            End Try
        End If

    End Sub

    ''' DataGridView1 の指定セルから double 型に変換して取得する関数
    ''' <summary>
    ''' データ取得の成否を返す値が必要な場合に使用
    ''' 列名に対応する列のセル値が取得できた場合、変数 value の参照先を変換値に書換え。
    ''' </summary>
    Private Function TryGetDouble(列名 As String, 層i As Integer, ByRef value As Double) As Boolean
        Dim 値 As Object = DataGridView1.Item(列名, 層i).Value
        ' Nothing, DBNull and non-numeric text all return False and leave value unchanged, so each
        ' caller chooses its own fallback.
        If 値 IsNot Nothing AndAlso Not IsDBNull(値) AndAlso IsNumeric(値) Then
            value = CDbl(値)
            Return True
        End If
        Return False
    End Function

#End Region

#Region "グラフプロット"

    ''' チャートを描画/更新する関数
    ''' 指定行の値からG/Gmax・hのグラフを描画する
    Private Sub グラフ作図(層i As Integer)
        Dim σm値 As Double, 単位変換値 As Double, hmin値 As Double

        ' グラフを一度クリア
        If Chart1.Series.FindByName("G/Gmax") IsNot Nothing AndAlso Chart1.Series.FindByName("h") IsNot Nothing Then
            Try
                ' Points are cleared first so that the previous row's curve does not remain when
                ' this row cannot be drawn.
                Chart1.Series.Item("G/Gmax").Points.Clear()
                Chart1.Series.Item("h").Points.Clear()

                ' σm and 単位変換 are required; without them each series gets one point at ダミーγ (1E−7,
                ' left of the 1E−6 axis minimum) and nothing is computed.
                If Not TryGetDouble("σm", 層i, σm値) OrElse Not TryGetDouble("単位変換", 層i, 単位変換値) Then
                    Chart1.Series("G/Gmax").Points.AddXY(ダミーγ, 0)
                    Chart1.Series("h").Points.AddXY(ダミーγ, 0)
                    Exit Sub ' 前提データが無効な場合、描画せず終了
                End If

                ' A missing hmin, e.g. while the hmin column is switched off, is drawn as 0,
                ' matching the default stored on update.
                If Not TryGetDouble("hmin", 層i, hmin値) Then
                    hmin値 = 0
                End If

                ' 指定リニア数に基づくグラフの再描画
                Mod_材料非線形モデル.Matモデル_土研沖積粘土(σm値, hmin値, 単位変換値, 表指定リニア数, DTグラフ)

                ' Reads rows 0 to 表指定リニア数 − 1 of DTグラフ as refilled by the model call just made,
                ' the same scratch state データ登録 uses.
                For j As Integer = 0 To 表指定リニア数 - 1 Step 1
                    Chart1.Series("G/Gmax").Points.AddXY(DTグラフ.Rows(j)("γ"), DTグラフ.Rows(j)("G/Gmax"))
                    Chart1.Series("h").Points.AddXY(DTグラフ.Rows(j)("γ"), DTグラフ.Rows(j)("h"))
                Next j

                ' The damping axis top is the last h rounded up to a multiple of 10, e.g. 23.4
                ' gives 30 and 40 stays 40.
                Chart1.ChartAreas.Item(0).AxisY2.Maximum = Math.Ceiling(CDbl(DTグラフ.Rows(表指定リニア数 - 1)("h")) / 10) * 10

            Catch ex As Exception
                ' エラーが発生した場合でも、アプリケーションは終了しない
            End Try
        End If
    End Sub

#End Region


#Region "右クリック・クリップボード"

    ''' 右クリックメニュー
    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) _
    Handles DataGridView1.CellMouseDown
        ' Right-click selection is skipped while code is updating the grid.
        If Not isProgrammaticChange Then
            ' 右クリック時のセル選択とコンテキストメニュー表示
            Mod_ツール制御.右クリック選択(DataGridView1, e, ContextMenuStrip1)
        End If
    End Sub

    ''' 右クリック「切り取り」
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        ' Cut copies first and then clears through セル内削除, so the clipboard receives the values
        ' before they are blanked.
        Mod_ツール制御.選択セルをコピー(DataGridView1, False, True)
        セル内削除()
    End Sub
    ''' 右クリック「コピー」
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        Mod_ツール制御.選択セルをコピー(DataGridView1, False, True)
    End Sub
    ''' 右クリック「貼り付け」
    Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        ' クリップボード貼り付け
        クリップボード貼り付け()
    End Sub
    ''' 右クリック「削除」
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
        セル内削除()
    End Sub

    ''' クリップボードのデータをDataGridView1に貼り付ける
    Private Sub クリップボード貼り付け()
        Try
            ' The flag stays set through the paste and the refresh loop, so no per-cell
            ' recalculation or redraw occurs; every layer is refreshed because a paste can span
            ' rows, and pasted values on rows of other models are blanked again.
            Me.isProgrammaticChange = True ' 自動更新処理中であることをマーク
            ' 貼り付け処理にヘルパー関数を使用
            Mod_ツール制御.クリップボード貼り付け(DataGridView1, AddressOf GetColumnConfig)

            '自動更新処理
            ' 全行に対して自動更新処理を実行
            For i As Integer = 0 To 層メモリ数 - 1
                自動セル更新(i)
            Next i
        Finally
            Me.isProgrammaticChange = False ' 自動更新処理完了
        End Try
    End Sub

#End Region

#Region "Readonlyデータ更新"

    ''' <summary>
    ''' 行i変更時に関連セルを自動更新するメソッド
    ''' モデル選択行はσmを再計算し、それ以外の行は層No以外のセルを空にする
    ''' </summary>
    ''' <param name="層i">変更された行インデックス</param>
    Private Sub 自動セル更新(層i As Integer)
        ' Called after edits, deletes and pastes; on this model's rows only σm is recomputed, from
        ' the row's current Ko and σv, and becomes DBNull when either is not numeric.
        Dim modelValue As Object = 親フォーム.DGV地盤データ.Item("モデル", 層i).Value
        If modelValue IsNot Nothing AndAlso modelValue.ToString = 選択モデル Then
            'モデル選択行の場合
            DataGridView1.Item("σm", 層i).Value = 自動設定_σm(層i)
        Else
            ' Every cell but 層No is cleared on rows that are not of this model.
            For Each cell As DataGridViewCell In DataGridView1.Rows(層i).Cells
                If cell.OwningColumn.Name <> "層No" Then cell.Value = DBNull.Value
            Next
        End If
    End Sub
#End Region

End Class
