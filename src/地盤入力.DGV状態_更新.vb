' Drives the behaviour of the layer data grid on the ground input form. Clicking a cell opens
' combo dropdowns and shows the column's allowed range and guidance text. Ticking a checkbox is
' committed at once, and a changed value recalculates the dependent cells. The Vs and Gmax
' calculation radio buttons switch which columns are shown or editable and then recompute every
' row. The update button validates, auto-fills and saves the data, then closes the form. The
' isEventEnabled flag is shared by the dirty-state handler and both radio handlers to stop their
' own writes from re-entering them, and Vs説明 is written by the Vs handler and read by the click
' handler.
Imports System.ComponentModel
Partial Public Class 地盤入力
    Inherits Form

    ''' <summary>
    ''' Clicks on headers give a negative row or column index and are ignored, so every lookup below
    ''' can index the grid directly.
    ''' </summary>
    Private Sub DGV地盤データ_ステータス(sender As Object, e As DataGridViewCellEventArgs) Handles DGV地盤データ.CellClick
        Dim colIndex As Integer = e.ColumnIndex
        If colIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub

        Dim dgv As DataGridView = CType(sender, DataGridView)
        Dim colName As String = dgv.Columns(colIndex).Name

        ' コンボボックス列はドロップダウンボタン部分のクリックで一覧を開く
        If colName = "土質" OrElse colName = "モデル" Then
            ' Cursor.Position is in screen coordinates, so it is converted to grid client
            ' coordinates to match GetCellDisplayRectangle, which is client-relative.
            Dim clickPos As Point = dgv.PointToClient(Cursor.Position)
            Dim cellRect As Rectangle = dgv.GetCellDisplayRectangle(colIndex, e.RowIndex, False)
            ' The dropdown button is taken to be one scrollbar width wide at the right edge, for
            ' example a cell ending at x=300 with width 17 gives a hit area from x=283 to 300.
            Dim buttonWidth As Integer = SystemInformation.VerticalScrollBarWidth
            Dim buttonRect As New Rectangle(cellRect.Right - buttonWidth, cellRect.Top, buttonWidth, cellRect.Height)
            If buttonRect.Contains(clickPos) Then
                If Not dgv.IsCurrentCellInEditMode Then
                    ' BeginEdit creates the editing control, and without it the TryCast below
                    ' yields Nothing and the list cannot be opened.
                    dgv.BeginEdit(True)
                End If
                Dim combo = TryCast(dgv.EditingControl, DataGridViewComboBoxEditingControl)
                If combo IsNot Nothing Then
                    combo.DroppedDown = True
                End If
            End If
        End If

        ' Columns with no config get a single space, which clears the previous column's hint while
        ' keeping the label's height.
        Dim config As Mod_ツール制御.ColumnConfig? = GetColumnConfig(colName)
        If config.HasValue Then
            Dim cfg As Mod_ツール制御.ColumnConfig = config.Value
            ' With MinValue 0, MaxValue 100 and Unit "m", the label reads "0～100mの数値を入力".
            ToolStripStatusLabel1.Text = String.Format("{0}～{1}{2}の数値を入力", cfg.MinValue, cfg.MaxValue, cfg.Unit)
        Else
            ToolStripStatusLabel1.Text = " "
        End If

        Select Case colName
            Case "深度"
                RTB説明.Text = "深度は昇順で入力してください。"
            Case "層厚"
                RTB説明.Text = ""
            Case "水位層"
                RTB説明.Text = "水位はチェックした層の上面に設定されます。"
            Case "単重"
                RTB説明.Text = "気中の単位体積重量を入力してください。"
            Case "N値"
                RTB説明.Text = "N値はVs算定のみに使用されます。"
            Case "土質"
                RTB説明.Text = "沖積砂質土 or 沖積粘性土 or 洪積砂質土 or 洪積粘性土"
            Case "Vs"
                ' Vs説明 is the formula text last chosen by the Vs radio handler, and it is empty
                ' for direct input.
                RTB説明.Text = "VsはGmax算定のみに使用されます。" & vbCrLf & vbCrLf & Vs説明
            Case "Gmax"
                RTB説明.Text = ""
            Case "モデル"
                RTB説明.Text = "材料特性を選んでください。" & vbCrLf &
                               "・「双曲線モデル」「H-Dモデル」はc,φ(またはN値)からの設定が可能" & vbCrLf &
                               "・試験未実施等の詳細が不明な場合は「土研式モデル」「建築基準法モデル」による設定" & vbCrLf &
                               "・試験(土の変形特性を求めるための繰返し試験等)が実施されていれば「R-Oモデル」「直接表指定」" & vbCrLf &
                               "・岩盤、最終基盤層等は基本的に「弾性」"
            Case "モデル設定"
                RTB説明.Text = "材料特性の詳細数値データを設定してください。"
            Case "hmin"
                RTB説明.Text = "・hminは周波数依存の場合のみ考慮されます(SHAKEでは使用しません)。" & vbCrLf &
                               "・減衰定数の目安は文献Aより一般的に1～3%で設定"
            Case "地震波入力層"
                RTB説明.Text = "チェックした層に地震波が入力されます。"
            Case Else
                RTB説明.Text = " "
        End Select
    End Sub

    ''' <summary>
    ''' CurrentCellDirtyStateChanged fires as soon as a cell becomes dirty, so committing here makes
    ''' a checkbox or combo change take effect on the click rather than when the cell loses focus.
    ''' The branches match columns by index, while the bodies write columns by name, so the column
    ''' order in the grid must stay aligned with these numbers.
    ''' </summary>
    Private Sub イベント_DGV_水位層と地震波入力層(sender As Object, e As EventArgs) Handles DGV地盤データ.CurrentCellDirtyStateChanged
        ' isEventEnabled blocks re-entry: writing False into other rows and committing edits would
        ' raise this event again.
        If Not isEventEnabled OrElse DGV地盤データ.CurrentCell Is Nothing Then Exit Sub

        Dim colIndex As Integer = DGV地盤データ.CurrentCell.ColumnIndex
        Dim rowIndex As Integer = DGV地盤データ.CurrentCell.RowIndex

        Select Case colIndex
            Case 3
                If DGV地盤データ.IsCurrentCellDirty Then
                    isEventEnabled = False
                    Try
                        Mod_func.GetSafeBoolean(DGV地盤データ(colIndex, rowIndex).Value, False)
                        ' Every other row is cleared, so at most one row stays checked, and
                        ' unchecking the current row leaves none checked. The loop runs over 層メモリ数
                        ' rows, so the grid must hold at least that many.
                        For i As Integer = 0 To 層メモリ数 - 1
                            If i <> rowIndex Then
                                DGV地盤データ("水位層", i).Value = False
                            End If
                        Next
                        ' The pending tick is committed before 水位層No抽出 runs, so the extraction
                        ' sees the new state of this row.
                        DGV地盤データ.CommitEdit(DataGridViewDataErrorContexts.Commit)
                        水位層No抽出()
                    Finally
                        ' Restoring in Finally keeps the grid's events live even if the commit or
                        ' the extraction throws.
                        isEventEnabled = True
                    End Try
                End If

            Case 16
                If DGV地盤データ.IsCurrentCellDirty Then
                    isEventEnabled = False
                    Try
                        Mod_func.GetSafeBoolean(DGV地盤データ(colIndex, rowIndex).Value, False)
                        For i As Integer = 0 To 層メモリ数 - 1
                            If i <> rowIndex Then
                                DGV地盤データ("地震波入力層", i).Value = False
                            End If
                        Next
                        ' As with the water level column, the commit precedes 地震波入力層No抽出 so that
                        ' only the newly ticked row is found.
                        DGV地盤データ.CommitEdit(DataGridViewDataErrorContexts.Commit)
                        地震波入力層No抽出()
                    Finally
                        isEventEnabled = True
                    End Try
                End If

            Case 8
                If DGV地盤データ.IsCurrentCellDirty Then
                    isEventEnabled = False
                    Try
                        ' The edit is committed and ended first so that 自動設定_Vs and 自動設定_Gmax read
                        ' the new value of this row, and Vs is recomputed before Gmax.
                        DGV地盤データ.CommitEdit(DataGridViewDataErrorContexts.Commit)
                        DGV地盤データ.EndEdit()
                        自動設定_Vs(rowIndex)
                        自動設定_Gmax(rowIndex)
                    Finally
                        isEventEnabled = True
                    End Try
                End If

            Case 12
                If DGV地盤データ.IsCurrentCellDirty Then
                    isEventEnabled = False
                    Try
                        DGV地盤データ.CommitEdit(DataGridViewDataErrorContexts.Commit)
                        DGV地盤データ.EndEdit()
                        ' A blank model clears the status cell, and any other model first marks it
                        ' red 未設定, which 更新_モデル設定状態 then turns into 設定 if the material table row
                        ' is complete.
                        Dim modelValue As Object = DGV地盤データ("モデル", rowIndex).Value
                        If modelValue Is Nothing OrElse IsDBNull(modelValue) OrElse Convert.ToString(modelValue) = "" Then
                            DGV地盤データ("モデル設定", rowIndex).Value = ""
                            DGV地盤データ("モデル設定", rowIndex).Style.ForeColor = Color.Empty
                        Else
                            DGV地盤データ("モデル設定", rowIndex).Value = "未設定"
                            DGV地盤データ("モデル設定", rowIndex).Style.ForeColor = Color.Red
                        End If
                        更新_モデル設定状態(rowIndex)
                    Finally
                        isEventEnabled = True
                    End Try
                End If
        End Select
    End Sub

    Private Sub イベント_セル内削除(sender As Object, e As KeyEventArgs) Handles DGV地盤データ.KeyDown
        ' KeyData includes modifier keys, so only a bare Delete or Backspace clears cells, and
        ' Shift+Delete, for example, does not.
        If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then
            セル内削除()
        End If
    End Sub

    ''' <summary>
    ''' Clears every selected cell according to its column kind. Numeric columns become DBNull only
    ''' when they are editable and visible, combo columns become an empty string when visible, and
    ''' checkbox columns become False even when read-only. Rows at or beyond 層メモリ数 and unlisted
    ''' columns are left alone.
    ''' </summary>
    Private Sub セル内削除()
        For i As Integer = 0 To DGV地盤データ.SelectedCells.Count - 1
            Dim colIndex As Integer = DGV地盤データ.SelectedCells(i).ColumnIndex
            Dim rowIndex As Integer = DGV地盤データ.SelectedCells(i).RowIndex
            If rowIndex >= 0 AndAlso rowIndex < 層メモリ数 Then
                Dim colName As String = DGV地盤データ.Columns(colIndex).Name
                Select Case colName
                    Case "深度", "層厚", "単重", "N値", "Vs", "Gmax", "hmin"
                        If Not DGV地盤データ(colIndex, rowIndex).ReadOnly AndAlso DGV地盤データ(colIndex, rowIndex).Visible Then
                            DGV地盤データ(colIndex, rowIndex).Value = DBNull.Value
                        End If
                    Case "土質", "モデル"
                        If DGV地盤データ(colIndex, rowIndex).Visible Then
                            DGV地盤データ(colIndex, rowIndex).Value = ""
                        End If
                    Case "水位層", "地震波入力層"
                        DGV地盤データ(colIndex, rowIndex).Value = False
                End Select
            End If
        Next
    End Sub

    Private Sub 更新_モデル設定状態(rowIndex As Integer)
        Dim matIdValue As Object = DGV地盤データ("材料ID", rowIndex).Value
        ' 材料ID is 1-based, so ID 3 reads row 2 of the model's table. A null ID reads row 0, and ID
        ' 0 gives -1, which 入力済 treats as not set.
        Dim matIndex As Integer = If(IsDBNull(matIdValue) OrElse matIdValue Is Nothing, 0, Convert.ToInt32(matIdValue) - 1)
        Dim modelValue As Object = DGV地盤データ("モデル", rowIndex).Value
        Dim modelName As String = If(modelValue Is Nothing, "", modelValue.ToString())
        Dim isSet As Boolean

        ' Each model name selects its own material table and the columns that must be non-null for
        ' the row to count as configured. An unrecognised or blank name clears the status and
        ' exits.
        Select Case modelName
            Case "弾性"
                isSet = 入力済(DTMat弾性, matIndex, "h")
            Case "非線形(土研式モデル,砂質土)"
                isSet = 入力済(DTMat土研砂質土, matIndex, "Ko", "hmax")
            Case "非線形(土研式モデル,沖積粘土)"
                isSet = 入力済(DTMat土研沖積粘土, matIndex, "Ko")
            Case "非線形(土研式モデル,洪積粘土)"
                isSet = 入力済(DTMat土研洪積粘土, matIndex, "hmin")
            Case "非線形(建築基準法モデル,砂)"
                isSet = 入力済(DTMat建築砂, matIndex, "hmin")
            Case "非線形(建築基準法モデル,粘土)"
                isSet = 入力済(DTMat建築粘土, matIndex, "hmin")
            Case "非線形(双曲線モデル)"
                isSet = 入力済(DTMat双曲線モデル, matIndex, "基準ひずみ", "c", "φ")
            Case "非線形(H-Dモデル)"
                isSet = 入力済(DTMatHDモデル, matIndex, "基準ひずみ", "hmax")
            Case "非線形(R-Oモデル)"
                isSet = 入力済(DTMatROモデル, matIndex, "基準ひずみ", "α", "β")
            Case "非線形(直接表指定)"
                ' Direct table input counts as set only when the first column of the material row
                ' is non-null in each of the three table-spec tables. The index range is checked
                ' against DT表指定γ alone.
                isSet = matIndex >= 0 AndAlso matIndex < DT表指定γ.Rows.Count AndAlso
                        Not IsDBNull(DT表指定γ.AsEnumerable().ElementAtOrDefault(matIndex)(0)) AndAlso
                        Not IsDBNull(DT表指定G_Gmax.AsEnumerable().ElementAtOrDefault(matIndex)(0)) AndAlso
                        Not IsDBNull(DT表指定h.AsEnumerable().ElementAtOrDefault(matIndex)(0))
            Case Else
                DGV地盤データ("モデル設定", rowIndex).Value = ""
                DGV地盤データ("モデル設定", rowIndex).Style.ForeColor = Color.Empty
                Exit Sub
        End Select

        ' Configured rows show 設定 in the default colour, and incomplete ones show 未設定 in red.
        DGV地盤データ("モデル設定", rowIndex).Value = If(isSet, "設定", "未設定")
        DGV地盤データ("モデル設定", rowIndex).Style.ForeColor = If(isSet, Color.Empty, Color.Red)
    End Sub

    ''' <summary>
    ''' Returns False for an index outside the table, and True only if every named column in that
    ''' row is non-DBNull. With no column names given, any in-range row counts as complete.
    ''' </summary>
    Private Function 入力済(dt As DataTable, 材i As Integer, ParamArray 列名 As String()) As Boolean
        If 材i < 0 OrElse 材i >= dt.Rows.Count Then Return False
        For Each colName As String In 列名
            If IsDBNull(dt.Rows(材i)(colName)) Then Return False
        Next
        Return True
    End Function

    Private Sub テーブル解放()
        ' The null-conditional calls skip any table that was never created.
        DTSetting?.Dispose()
        DT詳細設定_基本設定?.Dispose()
        DT詳細設定_有効ひずみ算定設定?.Dispose()
        DTGrand?.Dispose()
        DTGrand設定?.Dispose()
        DTVarious?.Dispose()
        DTMat弾性?.Dispose()
        DTMat土研砂質土?.Dispose()
        DTMat土研沖積粘土?.Dispose()
        DTMat土研洪積粘土?.Dispose()
        DTMat建築砂?.Dispose()
        DTMat建築粘土?.Dispose()
        DTMat双曲線モデル?.Dispose()
        DTMatHDモデル?.Dispose()
        DTMatROモデル?.Dispose()
        DT表指定γ?.Dispose()
        DT表指定G_Gmax?.Dispose()
        DT表指定h?.Dispose()
    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        ' The license check runs before any validation, so an unlicensed user gets the warning
        ' without the grid being checked or altered.
        If Not TOP画面.ライセンスチェックor登録(My.Forms.TOP画面.ライセンス状態, Me) Then
            MessageBox.Show("ライセンスが有効でないため、地盤データの更新はできません。", "制限", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Each check reports through hasError, and the first failure stops the update, so the
        ' checks run in this order and later ones can rely on the conditions confirmed by earlier
        ' ones.
        Dim hasError As Boolean = False
        エラーチェック_深度単重空白(hasError)
        If hasError Then Exit Sub
        エラーチェック_深度順序(hasError)
        If hasError Then Exit Sub
        エラーチェック_深度重複(hasError)
        If hasError Then Exit Sub
        エラーチェック_セル空白_Gmax("非線形(双曲線モデル)", hasError)
        If hasError Then Exit Sub
        エラーチェック_Gmax空白ALL(hasError)
        If hasError Then Exit Sub
        エラーチェック_モデル未入力(hasError)
        If hasError Then Exit Sub
        エラーチェック_材料詳細未入力(hasError)
        If hasError Then Exit Sub
        エラーチェック_地震波入力層未選択(hasError)
        If hasError Then Exit Sub

        自動設定_深度空欄行クリア()
        自動設定_空欄セル埋め()
        自動設定_空欄セル埋め_単重()
        自動設定_層厚()
        水位層No抽出()
        自動設定_σv()
        自動設定_モデルID()
        自動設定_hmin()
        地震波入力層No抽出()
        自動設定_α()
        自動設定_拘束圧()
        自動設定_拘束圧べき()
        自動設定_Gmax拘束圧考慮()
        自動設定_散乱減衰Type()
        自動設定_f依存べき()
        層数カウント()
        自動設定_hxω()
        自動設定_h_ω()
        データ登録()
        ' Closing raises FormClosed, which disposes the tables after データ登録 has used them.
        Close()
    End Sub

    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the same set of tables as テーブル解放, and the null-conditional call skips any table
        ' that was not created.
        Dim tables As DataTable() = New DataTable() {DTSetting, DT詳細設定_基本設定, DT詳細設定_有効ひずみ算定設定, DTGrand, DTGrand設定, DTVarious,
                                                     DTMat弾性, DTMat土研砂質土, DTMat土研沖積粘土, DTMat土研洪積粘土, DTMat建築砂, DTMat建築粘土,
                                                     DTMat双曲線モデル, DTMatHDモデル, DTMatROモデル, DT表指定γ, DT表指定G_Gmax, DT表指定h}
        For Each dt As DataTable In tables
            dt?.Dispose()
        Next
    End Sub


    '2026 RadioButtonイベント統合（Vs算定方法）
    '----------------------------------------------------
    ' チェックされたラジオボタンが切り替わるときだけ呼ばれる
    '----------------------------------------------------
    ''' <summary>
    ''' チェックされたラジオボタンが切り替わると呼ばれる（true→false, false→trueで２回呼ばれる）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub RB_Vs_CheckedChanged(sender As Object, e As EventArgs) Handles _
        RB_Vs_水道指針.CheckedChanged,
        RB_Vs_道示.CheckedChanged,
        RB_Vs_直接入力.CheckedChanged,
        RB_Vs_今井式.CheckedChanged

        ' rb is Nothing when UpdateVsSettings finds no checked Vs button. The Checked guard is
        ' then skipped and no branch below matches, but the Vs and Gmax recalculation still runs.
        Dim rb = TryCast(sender, RadioButton)

        ' Nothing or Not Checkedときは抜ける場合
        If Me.IsDisposed OrElse DGV地盤データ.Columns.Count = 0 _
           OrElse (rb IsNot Nothing AndAlso Not rb.Checked) Then
            Exit Sub
        End If


        ' 全体更新中は「各ラジオボタンチェック毎に呼ばない」をやめる
        Dim tmpOldEventEnabled As Boolean = isEventEnabled
        ' The previous value is restored in Finally rather than True, so a call made while
        ' RB_Gmax_CheckedChanged holds isEventEnabled False keeps it False.
        isEventEnabled = False

        ' Layout is suspended while several columns change, so the grid lays out once when it
        ' resumes.
        Me.DGV地盤データ.SuspendLayout() ' ← 描画をまとめて抑止（見た目の点滅軽減）
        Try
            '今のチェックを読む
            Select Case True
                Case RB_Vs_道示.Checked
                    SetColumnState("N値", False, True, CellOn)
                    SetColumnState("土質", False, True, CellOn)
                    SetColumnState("Vs", True, True, CellOff)
                    Vs説明 = "道路橋示方書式" & vbCrLf &
                                 "粘性土 Vs= 100N^(1/3) (1≦N≦25)" & vbCrLf &
                                 "砂質土 Vs= 80N^(1/3) (1≦N≦50)"

                Case RB_Vs_今井式.Checked
                    SetColumnState("N値", False, True, CellOn)
                    ' The Imai formula uses N alone, so the soil type column is hidden and locked.
                    SetColumnState("土質", True, False, CellOff)
                    SetColumnState("Vs", True, True, CellOff)
                    Vs説明 = "今井式" & vbCrLf &
                                 "Vs=97N^0.314"

                Case RB_Vs_水道指針.Checked
                    SetColumnState("N値", False, True, CellOn)
                    SetColumnState("土質", False, True, CellOn)
                    SetColumnState("Vs", True, True, CellOff)
                    Vs説明 = "水道耐震工法指針式" & vbCrLf &
                                "せん断歪み10^-6レベルにて設定します。その他の場合は直接入力してください。" & vbCrLf &
                                "洪積世 粘性土 Vs=172N^0.183" & vbCrLf &
                                "洪積世 砂質土 Vs=205N^0.125" & vbCrLf &
                                "沖積世 粘性土 Vs=143N^0.0777" & vbCrLf &
                                "沖積世 砂質土 Vs=103N^0.211"

                Case RB_Vs_直接入力.Checked
                    ' With direct input, N値 and 土質 are hidden because nothing is calculated from
                    ' them, and Vs becomes editable.
                    SetColumnState("N値", True, False, CellOff)
                    SetColumnState("土質", True, False, CellOff)
                    SetColumnState("Vs", False, True, CellOn)
                    Vs説明 = ""
            End Select

            RTB説明.Text = Vs説明

            ' Calculated methods recompute Vs and then Gmax for every row, while direct input
            ' keeps the values the user typed.
            If Not RB_Vs_直接入力.Checked Then
                ' 真の「算定方法が変わった結果、Vs/Gmax が実値で変わる」ケースのみ再計算
                For i As Integer = 0 To 層メモリ数 - 1
                    自動設定_Vs(i)
                    自動設定_Gmax(i)  ' ★Gmax は拘束圧により値が変わる
                Next
            End If

        Finally
            Me.DGV地盤データ.ResumeLayout()
            ' The previous value of the flag is restored rather than True, so a call nested inside
            ' RB_Gmax_CheckedChanged leaves events suppressed until that handler finishes.
            isEventEnabled = tmpOldEventEnabled
        End Try

    End Sub

    ''' <summary>
    ''' A missing column is ignored. DefaultCellStyle is replaced by the style object passed in
    ''' (CellOn or CellOff), not merged with it.
    ''' </summary>
    Private Sub SetColumnState(colName As String, ReadOnlyState As Boolean, VisibleState As Boolean, Style As DataGridViewCellStyle)
        If Not DGV地盤データ.Columns.Contains(colName) Then Exit Sub
        With DGV地盤データ.Columns(colName)
            .ReadOnly = ReadOnlyState
            .Visible = VisibleState
            .DefaultCellStyle = Style
        End With
    End Sub


    '----------------------------------------------------
    ' Gmax算定方法のラジオボタンの選択を反映する
    '----------------------------------------------------
    Private Sub RB_Gmax_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gmax_Vs推定.CheckedChanged, RB_Gmax_直接入力.CheckedChanged

        Dim rb = TryCast(sender, RadioButton)

        ' Nothing or Not Checkedときは抜ける場合
        If Me.IsDisposed OrElse DGV地盤データ.Columns.Count = 0 _
           OrElse (rb IsNot Nothing AndAlso Not rb.Checked) Then
            Exit Sub
        End If


        ' 全体更新中は「各ラジオボタンチェック毎に呼ばない」をやめる
        Dim tmpOldEventEnabled As Boolean = isEventEnabled
        ' Suppressing the dirty-state handler keeps the bulk recalculation below from re-entering
        ' it. The saved value is restored in Finally.
        isEventEnabled = False

        Me.DGV地盤データ.SuspendLayout() ' ← 描画をまとめて抑止（見た目の点滅軽減）

        Try
            '今のチェックを読む
            Select Case True
                ' Gmax becomes computed and read-only. N値, 土質 and Vs are shown first, and then
                ' UpdateVsSettings reapplies the current Vs choice, which can hide some of them
                ' again, for example 直接入力 hides N値 and 土質.
                Case RB_Gmax_Vs推定.Checked
                    SetColumnState("Gmax", True, True, CellOff)
                    If DGV地盤データ.Columns.Contains("N値") Then DGV地盤データ.Columns("N値").Visible = True
                    If DGV地盤データ.Columns.Contains("土質") Then DGV地盤データ.Columns("土質").Visible = True
                    If DGV地盤データ.Columns.Contains("Vs") Then DGV地盤データ.Columns("Vs").Visible = True
                    SetVsRadioButtonsEnabled(True)
                    ' 現在選択されている RB_Vs_xxx を探して CheckedChanged を手動で一度だけ呼んで再計算する
                    UpdateVsSettings()
                    ' 再計算（CheckedChanged は内部で自動設定_Vs と自動設定_Gmax を呼ぶ）
                    For i As Integer = 0 To 層メモリ数 - 1
                        自動設定_Gmax(i)  ' ★Gmax は拘束圧により値が変わる
                    Next

                Case RB_Gmax_直接入力.Checked
                    ' With direct Gmax input, the Vs inputs are hidden and the Vs radio buttons
                    ' are disabled, so their handler is not triggered from the UI while Gmax is
                    ' typed in.
                    SetColumnState("N値", True, False, CellOff)
                    SetColumnState("土質", True, False, CellOff)
                    SetColumnState("Vs", True, False, CellOff)
                    SetColumnState("Gmax", False, True, CellOn)
                    SetVsRadioButtonsEnabled(False)
                    RTB説明.Text = ""

            End Select

        Finally
            Me.DGV地盤データ.ResumeLayout()
            isEventEnabled = tmpOldEventEnabled
        End Try

    End Sub


    '----------------------------------------------------
    ' Vs推定関連のRBをまとめて (En/Dis)able にする
    '----------------------------------------------------
    Private Sub SetVsRadioButtonsEnabled(enabled As Boolean)
        ' Disabled buttons keep their Checked state, so the Vs choice is restored when Gmax
        ' estimation is selected again.
        RB_Vs_道示.Enabled = enabled
        RB_Vs_今井式.Enabled = enabled
        RB_Vs_水道指針.Enabled = enabled
        RB_Vs_直接入力.Enabled = enabled
    End Sub

    '----------------------------------------------------
    ' UI状態から Vs 設定を反映して自動計算を走らせる
    '----------------------------------------------------
    Private Sub UpdateVsSettings()
        ' 現在オンのRBを取得
        Dim chk = Me.Controls.OfType(Of RadioButton).
              FirstOrDefault(Function(r) r.Name.StartsWith("RB_Vs_") AndAlso r.Checked)

        ' 既存のイベントを呼ぶ
        RB_Vs_CheckedChanged(chk, EventArgs.Empty)
    End Sub


    Private Sub DGV地盤データ_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DGV地盤データ.EditingControlShowing
        ' The returned text box is stored in the WithEvents field, so assigning it attaches
        ' EditingTextBox_KeyPress to whichever editor is currently shown.
        EditingTextBox = Mod_ツール制御.HandleEditingControlShowing(sender, e, AddressOf GetColumnConfig)
    End Sub

    Private Sub EditingTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditingTextBox.KeyPress
        ' Key filtering uses the same GetColumnConfig as the status label, so the characters
        ' allowed in each column follow that column's configuration.
        Mod_ツール制御.HandleKeyPress(sender, e, DGV地盤データ, AddressOf GetColumnConfig)
    End Sub

    Private Sub DGV地盤データ_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DGV地盤データ.CellValidating
        ' Validation on leaving the cell uses the same per-column config, which keeps the allowed
        ' ranges consistent with the range shown in the status label.
        Mod_ツール制御.HandleCellValidating(sender, e, AddressOf GetColumnConfig)
    End Sub

End Class
