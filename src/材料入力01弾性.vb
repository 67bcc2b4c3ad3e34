''' <summary>
''' Lets the user edit the damping ratio h, in percent, for each soil layer whose model is 弾性, then
''' writes the result back into the owning 地盤入力 form. On Load the parent's DTMat弾性 table is copied,
''' the grid is built with one row per layer, and h is read from that copy, using each layer's 材料ID
''' minus one as the row index. Only rows whose parent モデル is 弾性 get an editable h cell; the other
''' rows are read-only and kept empty. 更新ボタン fills any blank h with h初期値, writes hmin, DTMat弾性 and
''' the table-based linear tables on the parent, then closes the form. isProgrammaticChange is
''' raised around code-driven grid changes so that the click, key and mouse handlers ignore them.
''' </summary>
Public Class 材料入力01弾性

    Private ReadOnly 選択モデル As String = "弾性"
    ''' <summary>
    ''' Read from TOP画面 when the form is constructed; it sets how many layer rows the grid gets and
    ''' how many parent rows are scanned.
    ''' </summary>
    Private ReadOnly 層メモリ数 As Integer = TOP画面.層メモリ数
    ''' <summary>
    ''' Sets the last numbered column ("2" to this count) that データ登録 clears in the table-based
    ''' linear tables.
    ''' </summary>
    Private ReadOnly リニアメモリ数 As Integer = TOP画面.リニアメモリ数
    Private ReadOnly h初期値 As Double = 0
    Private DTMat弾性 As DataTable
    ''' <summary>
    ''' Set while code changes the grid, so that CellClick, KeyDown and CellMouseDown return without
    ''' acting.
    ''' </summary>
    Private isProgrammaticChange As Boolean = False
    ''' <summary>
    ''' Assigned in Load from Owner, so the form must be shown with a 地盤入力 as its owner.
    ''' </summary>
    Private 親フォーム As 地盤入力

    Private Sub 材料入力01弾性_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 親画面の取得
        親フォーム = TryCast(Me.Owner, 地盤入力)
        If 親フォーム Is Nothing Then
            MessageBox.Show("親画面（地盤入力）の取得に失敗したため、画面を開けません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The close is posted rather than called directly, so it runs after the Load handler
            ' has returned.
            Me.BeginInvoke(Sub() Me.Close())
            Exit Sub
        End If

        ' 初期化開始
        isProgrammaticChange = True
        Mod_ツール制御.ダブルバッファ有効化(DataGridView1)
        Me.SuspendLayout()

        Try
            ' ライセンス状態による更新ボタン制御
            更新ボタン.Enabled = TOP画面.ライセンス状態

            '-----------------------------------
            '   データの複製
            '-----------------------------------
            ' NULLチェックとクローン処理
            If 親フォーム.DTMat弾性 IsNot Nothing Then
                ' DataTable.Copy gives a separate table, so this form reads h from its own
                ' snapshot and disposes it on close without touching the parent's table.
                Me.DTMat弾性 = 親フォーム.DTMat弾性.Copy()
            Else
                Me.DTMat弾性 = New DataTable()
            End If

            '-----------------------------------
            '   フォームの初期設定
            '-----------------------------------
            ' データグリッドの初期化
            初期設定_DGV()

            ' データグリッドにデータ読込
            データ取込_DGV()

            ' 初期選択カーソルの設定
            Me.ContextMenuStrip = Nothing
            ToolStripStatusLabel1.Text = ""

            ' h列に値がある行を探し、その行の編集可能なセルをアクティブにする
            If DataGridView1.RowCount > 0 AndAlso DataGridView1.Columns.Contains("h") Then
                ' The upper bound is the smaller of the layer count and the grid's row count, so
                ' the loop cannot index past either.
                Dim limit As Integer = Math.Min(層メモリ数 - 1, DataGridView1.RowCount - 1)
                For row As Integer = 0 To limit
                    Dim val As Object = DataGridView1("h", row).Value
                    If val IsNot Nothing AndAlso IsNumeric(val) Then
                        ' その行の編集可能な列を探してアクティブにする
                        For c As Integer = 0 To DataGridView1.ColumnCount - 1
                            Dim targetCell As DataGridViewCell = DataGridView1(c, row)
                            If Not targetCell.ReadOnly AndAlso targetCell.Visible Then
                                DataGridView1.CurrentCell = targetCell
                                ' Return still runs the Finally block, so layout is resumed and
                                ' the flag is cleared even when a cell is found.
                                Return
                            End If
                        Next
                    End If
                Next
            End If

        Catch ex As Exception
            ' Any exception during setup is reported generically and the form closes; Finally
            ' still resumes layout.
            MessageBox.Show("初期化処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(Sub() Me.Close())
        Finally
            Me.ResumeLayout()
            isProgrammaticChange = False
        End Try

    End Sub

    Private Sub 初期設定_DGV()
        With DataGridView1.Columns
            .Item("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item("h").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Item("層No").DefaultCellStyle.Format = "N0"
            .Item("h").DefaultCellStyle.Format = "0.0"
            .Item("層No").Width = 30
            .Item("h").Width = 70
            .Item("層No").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("h").SortMode = DataGridViewColumnSortMode.NotSortable
            .Item("層No").ReadOnly = True
            .Item("層No").DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        End With

        With DataGridView1
            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' With user-added rows turned off, the grid keeps exactly the 層メモリ数 rows added below.
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False
            ' Typed columns let the grid parse entered text into Integer and Double values before
            ' they are stored.
            .Columns("層No").ValueType = GetType(Integer)
            .Columns("h").ValueType = GetType(Double)
            .Columns("層No").DefaultCellStyle.Format = "N0"
            .Columns("h").DefaultCellStyle.Format = "0.0"
        End With

        ' スタイル定義
        Dim activeStyle As New DataGridViewCellStyle With {.BackColor = Color.Empty}
        Dim inactiveStyle As New DataGridViewCellStyle With {.BackColor = SystemColors.Control}

        ' Rows are created here, so データ取込_DGV and every later loop can address rows 0 to 層メモリ数 - 1
        ' by index.
        For i As Integer = 0 To 層メモリ数 - 1
            DataGridView1.Rows.Add()
            If 親フォーム.DGV地盤データ.Item("モデル", i).Value.ToString = 選択モデル Then
                ' 有効行設定
                DataGridView1.Item("h", i).ReadOnly = False
                DataGridView1.Item("h", i).Style = activeStyle
            Else
                ' 無効行設定
                DataGridView1.Item("h", i).ReadOnly = True
                DataGridView1.Item("h", i).Style = inactiveStyle
            End If
        Next

        ' ContextMenuStripは後から設定
        DataGridView1.ContextMenuStrip = ContextMenuStrip1
        DataGridView1.Visible = True
    End Sub
    '======================================================================
    ' データ取込
    '======================================================================
    Private Sub データ取込_DGV()
        For i As Integer = 0 To 層メモリ数 - 1
            Dim modelValue = 親フォーム.DGV地盤データ.Item("モデル", i).Value
            ' A missing model value is compared as an empty string, so that row is treated as not
            ' elastic.
            If (If(modelValue?.ToString, "") = 選択モデル) Then
                ' DGV地盤データからMat_ID情報を取得（インデックス取得）
                Dim matIdVal = 親フォーム.DGV地盤データ.Item("材料ID", i).Value
                ' For example, 材料ID 3 gives matIndex 2, the third row of DTMat弾性; a missing or
                ' non-numeric ID gives -1, and h is left empty.
                Dim matIndex As Integer = If(matIdVal IsNot Nothing AndAlso IsNumeric(matIdVal), CInt(matIdVal) - 1, -1)

                ' 1. 層No
                DataGridView1.Item("層No", i).Value = i + 1

                ' 2. 弾性モデルデータ DT_Mat_弾性
                If DTMat弾性 IsNot Nothing AndAlso matIndex >= 0 AndAlso matIndex < DTMat弾性.Rows.Count Then
                    DataGridView1.Item("h", i).Value = DTMat弾性.Rows(matIndex).Item("h")
                Else
                    DataGridView1.Item("h", i).Value = DBNull.Value
                End If
            Else
                DataGridView1.Item("層No", i).Value = i + 1
                DataGridView1.Item("h", i).Value = DBNull.Value
            End If
        Next

        ' --- データクリーンアップ（自動修正）---
        データ自動修正()
    End Sub

    ' --- イベントハンドラ ---

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        ' --- (1) エラーチェック_セル空白 ---
        If エラーチェック_セル空白() Then
            ' エラーあり：ユーザーの選択を待つ
            If MessageBox.Show("未入力の個所があります。 " & vbNewLine &
                               "h=" & h初期値 & "%として自動設定します。" & vbNewLine &
                               "手動で行う場合はキャンセルを押してください。",
                               "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error,
                               MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                ' OK: 自動設定
                データ自動修正()
            Else
                ' Cancel: 手動修正へ
                Exit Sub
            End If
        End If

        ' --- (2) 自動修正 ---
        データ自動修正()

        ' --- (3) データ登録_DGV ---
        データ登録()

        ' 親画面のモデル設定を更新
        If 親フォーム IsNot Nothing Then
            ' 弾性モデルの行を設定済みにする
            For i As Integer = 0 To 層メモリ数 - 1
                ' Every parent row whose model is 弾性 is marked 設定, even when its 材料ID gave no
                ' matching table row during registration.
                Dim val As Object = 親フォーム.DGV地盤データ.Item("モデル", i).Value
                If val IsNot Nothing AndAlso val.ToString() = 選択モデル Then
                    親フォーム.DGV地盤データ.Item("モデル設定", i).Value = "設定"
                    親フォーム.DGV地盤データ.Item("モデル設定", i).Style.ForeColor = Nothing
                End If
            Next
        End If

        '---- Formを閉じる---
        Me.Close()

    End Sub

    ''' <summary>
    ''' Only the local copy made in Load is disposed; the parent's tables stay in use.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' ローカルコピーを破棄
        DTMat弾性?.Dispose()
    End Sub

    ' --- 入力制御 ---

    Private WithEvents EditingTextBox As TextBox = Nothing

    ''' <summary>
    ''' Only column "h" gets limits: 0 to 100 with one decimal place and unit %. Every other column
    ''' returns Nothing, which is passed on to the shared input handlers.
    ''' </summary>
    Private Function GetColumnConfig(colName As String) As ColumnConfig?
        Select Case colName
            Case "h" ' 減衰定数h (%)
                Return New ColumnConfig With {.MinValue = 0.0, .MaxValue = 100.0, .DecimalPlaces = 1, .Unit = "%"}
            Case Else
                Return Nothing
        End Select
    End Function

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        EditingTextBox = Mod_ツール制御.HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        Mod_ツール制御.HandleKeyPress(sender, e, DataGridView1, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        Mod_ツール制御.HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If isProgrammaticChange Then Return

        Mod_ツール制御.セルクリック_入力ガイド表示(
            DataGridView1, e, ToolStripStatusLabel1, 選択モデル, AddressOf GetColumnConfig, -1)
    End Sub

    ' --- DataGridView の DeleteKey 制御 ---
    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If isProgrammaticChange Then Return

        ' Both Delete and Backspace clear the selected cells instead of starting an edit.
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then
            セル内削除()
        End If
    End Sub

    Private Sub セル内削除()
        If DataGridView1.SelectedCells.Count = 0 Then Return

        ' メニュー制御とデータ削除をラップ
        Try
            ' The flag suppresses this form's own grid handlers while the shared helper clears the
            ' cells.
            isProgrammaticChange = True
            Mod_ツール制御.セル内削除(DataGridView1, Nothing)
        Finally
            isProgrammaticChange = False
        End Try
    End Sub
    ' --- サブルーチン ---

    Private Function エラーチェック_セル空白() As Boolean
        For i As Integer = 0 To 層メモリ数 - 1
            If 親フォーム.DGV地盤データ.Item("モデル", i).Value.ToString = 選択モデル Then
                ' The cell is addressed by index 1, so the h column must stay second in the grid,
                ' after 層No.
                If Not IsNumeric(DataGridView1(1, i).Value) Then Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Keeps the rule that elastic rows always hold a number and all other rows hold DBNull; for
    ''' example, a blank elastic h becomes 0.
    ''' </summary>
    Private Sub データ自動修正()
        isProgrammaticChange = True
        Try
            For i As Integer = 0 To 層メモリ数 - 1
                If 親フォーム.DGV地盤データ.Item("モデル", i).Value.ToString = 選択モデル Then
                    ' 入力されていない場合、初期値を設定
                    If Not IsNumeric(DataGridView1.Item("h", i).Value) Then
                        DataGridView1.Item("h", i).Value = h初期値
                    End If
                Else
                    ' この層では弾性モデルは不要のため、データをクリア
                    DataGridView1.Item("h", i).Value = DBNull.Value
                End If
            Next
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

    Private Sub データ登録()
        ' 1. NULLチェック
        If 親フォーム Is Nothing OrElse 親フォーム.DGV地盤データ Is Nothing Then Return

        Try
            ' プログラムによる変更中（イベント発火抑制）
            isProgrammaticChange = True

            For i As Integer = 0 To 層メモリ数 - 1
                ' モデルの判定（型安全）
                Dim isElasticModel As Boolean = (Mod_func.GetSafeString(親フォーム.DGV地盤データ.Item("モデル", i).Value, True) = 選択モデル)

                ' Mat_IDの取得
                Dim matIdVal As Object = 親フォーム.DGV地盤データ.Item("材料ID", i).Value
                Dim matIndex As Integer = -1
                If matIdVal IsNot Nothing AndAlso IsNumeric(matIdVal) Then
                    ' The same conversion as at load time: 材料ID is 1-based, and the table row
                    ' index is 0-based.
                    matIndex = CInt(matIdVal) - 1
                End If

                ' 1. DGV地盤データへの書き込み: hmin
                If isElasticModel Then
                    親フォーム.DGV地盤データ.Item("hmin", i).Value = DataGridView1.Item("h", i).Value
                End If

                ' 2. 弾性モデルのDataTable（DTMat弾性）への書き込み
                If matIndex >= 0 AndAlso 親フォーム.DTMat弾性 IsNot Nothing AndAlso matIndex < 親フォーム.DTMat弾性.Rows.Count Then
                    ' モデルが弾性 ? 値設定 ： NULL設定
                    If isElasticModel Then
                        親フォーム.DTMat弾性(matIndex).Item("h") = DataGridView1.Item("h", i).Value
                    Else
                        親フォーム.DTMat弾性(matIndex).Item("h") = DBNull.Value
                    End If

                    ' 3. リニア関連テーブル（DTGrand, DT表指定γ, DT表指定G_Gmax, DT表指定h）のリセット
                    ' DGV判定（isElasticModel）がTrueのとき弾性モデルの値を設定
                    If isElasticModel Then
                        ' DTGrand（表指定リニア数）: 1に設定
                        Dim targetLinearCount As Integer = 1
                        親フォーム.DTGrand(matIndex).Item("表指定リニア数") = targetLinearCount
                        親フォーム.DGV地盤データ.Item("表指定リニア数", i).Value = targetLinearCount
                        ' DT表指定γ: 0
                        親フォーム.DT表指定γ(matIndex).Item("1") = 0
                        ' DT表指定G_Gmax: 0
                        親フォーム.DT表指定G_Gmax(matIndex).Item("1") = 0
                        ' DT表指定h: データグリッドのh列の値
                        親フォーム.DT表指定h(matIndex).Item("1") = DataGridView1.Item("h", i).Value

                        ' 表形式の残りの列をNULL化（列 2 ～ リニアメモリ数）
                        For j As Integer = 1 To リニアメモリ数 - 1
                            ' With リニアメモリ数 = 5, j runs 1 to 4 and clears columns "2" to "5", so
                            ' each table keeps one point in column "1": γ 0, G/Gmax 0, h equal to
                            ' the grid value.
                            Dim colName As String = (j + 1).ToString()
                            親フォーム.DT表指定γ(matIndex).Item(colName) = DBNull.Value
                            親フォーム.DT表指定G_Gmax(matIndex).Item(colName) = DBNull.Value
                            親フォーム.DT表指定h(matIndex).Item(colName) = DBNull.Value
                        Next
                    End If
                End If
            Next
        Finally
            ' Non-elastic rows with a valid index lose their DTMat弾性 h, but their linear tables
            ' are left as they are.
            isProgrammaticChange = False
        End Try

    End Sub

    ' --- メニュー制御と切り取り/コピー/貼り付け ---

    ' 右クリック選択
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If isProgrammaticChange Then Return
        Mod_ツール制御.右クリック選択(DataGridView1, e, ContextMenuStrip1)
    End Sub

    ' 切り取り
    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
        ' A cut is a copy followed by the same clearing used by the Delete key.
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
            ' The flag is held during the paste so that the grid changes it makes do not trigger
            ' the click and key handlers.
            isProgrammaticChange = True
            Mod_ツール制御.クリップボード貼り付け(DataGridView1, AddressOf GetColumnConfig)
        Finally
            isProgrammaticChange = False
        End Try
    End Sub

End Class
