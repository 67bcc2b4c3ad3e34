Partial Public Class 地盤入力
#Region "起動・終了時処理, DatagridView"
    'DataGridView起動時設定
    Private Sub 地盤入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ソート処理に追加したイベントハンドラを削除(再描画時の多重登録を防ぐ)
        RemoveHandler DGV地盤データ.SortCompare, AddressOf DGV地盤データ_SortCompare
        'テーブル解放
        テーブル解放()
        'テーブルコピー設定
        DTSetting = TOP画面.DS1.DTSetting.Copy
        ' The form works on these copies, so edits in the form change these tables and not the
        ' ones held in TOP画面.DS1.
        DT詳細設定_基本設定 = TOP画面.DS1.DT詳細設定_基本設定.Copy()
        DT詳細設定_有効ひずみ算定設定 = TOP画面.DS1.DT詳細設定_有効ひずみ算定設定.Copy()

        ' The fill loop below reads DTGrand(0) to DTGrand(層メモリ数 - 1), so this table needs at least
        ' 層メモリ数 rows or the indexing fails.
        DTGrand = TOP画面.DS1.DTGrand.Copy
        DTGrand設定 = TOP画面.DS1.DTGrand設定.Copy
        DTVarious = TOP画面.DS1.DTVarious.Copy
        DTMat弾性 = TOP画面.DS1.DTMat弾性.Copy
        DTMat土研砂質土 = TOP画面.DS1.DTMat土研砂質土.Copy
        DTMat土研沖積粘土 = TOP画面.DS1.DTMat土研沖積粘土.Copy
        DTMat土研洪積粘土 = TOP画面.DS1.DTMat土研洪積粘土.Copy
        DTMat建築砂 = TOP画面.DS1.DTMat建築砂.Copy
        DTMat建築粘土 = TOP画面.DS1.DTMat建築粘土.Copy
        DTMat双曲線モデル = TOP画面.DS1.DTMat双曲線モデル.Copy
        DTMatHDモデル = TOP画面.DS1.DTMatHDモデル.Copy
        DTMatROモデル = TOP画面.DS1.DTMatROモデル.Copy
        DT表指定γ = TOP画面.DS1.DT表指定γ.Copy
        DT表指定G_Gmax = TOP画面.DS1.DT表指定G_Gmax.Copy
        DT表指定h = TOP画面.DS1.DT表指定h.Copy

        'DataGridView初期設定
        DataGridView初期設定()


        'データグリッドビューを初期化する
        For i As Integer = 0 To 層メモリ数 - 1
            ' Grid row i takes its values from DTGrand row i. This overwrites the 層No text that
            ' DataGridView初期設定 wrote, so the stored layer number is the one shown.
            DGV地盤データ("層No", i).Value = DTGrand(i).Item("層No")
            DGV地盤データ("深度", i).Value = DTGrand(i).Item("深度")
            DGV地盤データ("層厚", i).Value = DTGrand(i).Item("層厚")
            ' 水位層 and 地震波入力層 are Boolean checkbox cells, so DTGrand must hold Boolean-compatible
            ' values in these fields.
            DGV地盤データ("水位層", i).Value = DTGrand(i).Item("水位層")
            DGV地盤データ("単重", i).Value = DTGrand(i).Item("単重")
            DGV地盤データ("N値", i).Value = DTGrand(i).Item("N値")
            DGV地盤データ("c", i).Value = DTGrand(i).Item("c")
            DGV地盤データ("φ", i).Value = DTGrand(i).Item("φ")
            DGV地盤データ("土質", i).Value = DTGrand(i).Item("土質")
            DGV地盤データ("Vs", i).Value = DTGrand(i).Item("Vs")
            DGV地盤データ("Gmax", i).Value = DTGrand(i).Item("Gmax")
            DGV地盤データ("Gmax拘束圧考慮", i).Value = DTGrand(i).Item("Gmax拘束圧考慮")
            DGV地盤データ("モデル", i).Value = DTGrand(i).Item("モデル")
            DGV地盤データ("モデルID", i).Value = DTGrand(i).Item("モデルID")
            DGV地盤データ("hmin", i).Value = DTGrand(i).Item("hmin")
            DGV地盤データ("地震波入力層", i).Value = DTGrand(i).Item("地震波入力層")
            DGV地盤データ("σv", i).Value = DTGrand(i).Item("σv")
            DGV地盤データ("α", i).Value = DTGrand(i).Item("α")
            DGV地盤データ("hxω", i).Value = DTGrand(i).Item("hxω")
            DGV地盤データ("h_ω", i).Value = DTGrand(i).Item("h_ω")
            DGV地盤データ("拘束圧", i).Value = DTGrand(i).Item("拘束圧")
            DGV地盤データ("拘束圧べき", i).Value = DTGrand(i).Item("拘束圧べき")
            DGV地盤データ("表指定リニア数", i).Value = DTGrand(i).Item("表指定リニア数")
            DGV地盤データ("散乱減衰Type", i).Value = DTGrand(i).Item("散乱減衰Type")
            DGV地盤データ("f依存べき", i).Value = DTGrand(i).Item("f依存べき")
            DGV地盤データ("材料ID", i).Value = DTGrand(i).Item("材料ID")
        Next

        '地下水位層　セット
        水位層No = If(IsDBNull(DTVarious(0)("水位層")), 0, Convert.ToInt32(DTVarious(0)("水位層")))
        '地震波入力層　セット
        地震波入力層No = If(IsDBNull(DTVarious(0)("地震波入力層")), 0, Convert.ToInt32(DTVarious(0)("地震波入力層")))


        '選択された時の色を白にする
        DGV地盤データ.Columns("水位層").DefaultCellStyle.SelectionBackColor = SystemColors.Window
        ' Setting the selection colour to the window colour means a selected checkbox cell in
        ' these two columns looks the same as one that is not selected.
        DGV地盤データ.Columns("地震波入力層").DefaultCellStyle.SelectionBackColor = SystemColors.Window

        'モデル設定状態を設定
        For i As Integer = 0 To 層メモリ数 - 1
            更新_モデル設定状態(i)
        Next

        ' DataGridView初期設定 set 材料ID to visible, so these lines decide the final state: 層厚, 材料ID
        ' and hmin end up hidden after load.
        DGV地盤データ.Columns("層厚").Visible = False
        DGV地盤データ.Columns("材料ID").Visible = False
        DGV地盤データ.Columns("hmin").Visible = False


        'せん断波速度決定方法設定
        Select Case If(IsDBNull(DTGrand設定(0)("RB_Vs")), 1, Convert.ToInt32(DTGrand設定(0)("RB_Vs")))
            ' A DBNull value is treated as 1. Any value outside 1 to 4 also lands on 道示. For
            ' example, a stored 3 checks 水道指針, while a null or a 7 checks 道示.
            Case 1
                RB_Vs_道示.Checked = True
            Case 2
                RB_Vs_今井式.Checked = True
            Case 3
                RB_Vs_水道指針.Checked = True
            Case 4
                RB_Vs_直接入力.Checked = True
            Case Else
                RB_Vs_道示.Checked = True
        End Select

        'Gmax決定方法設定
        Select Case If(IsDBNull(DTGrand設定(0)("RB_Gmax")), 1, Convert.ToInt32(DTGrand設定(0)("RB_Gmax")))
            ' As with Vs, a DBNull or an unknown value falls back to estimating Gmax from Vs. Only
            ' a stored 2 selects direct input.
            Case 1
                RB_Gmax_Vs推定.Checked = True
            Case 2
                RB_Gmax_直接入力.Checked = True
            Case Else
                RB_Gmax_Vs推定.Checked = True
        End Select
    End Sub

    Private Sub 地盤入力_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The licence check runs with this form as an argument and before events are enabled.
        TOP画面.ライセンスチェックor登録(TOP画面.ライセンス状態, Me)

        ' The flag is set here, after the form is on screen, so it stays off while Load is filling
        ' cells and setting radio buttons.
        isEventEnabled = True
    End Sub

    'DataGridView 設定初期化
    Private Sub DataGridView初期設定()
        'テキスト初期化
        ToolStripStatusLabel1.Text = ""

        ' Rows are cleared and re-added here, so this must run before Load's fill loop, or the
        ' filled values would be wiped.
        With DGV地盤データ
            'カラムヘッダーの設定
            .AutoSize = False
            'データグリッドビューに行見出しを追加する
            .AllowUserToAddRows = False
            ' AllowUserToAddRows is switched off first so that no extra new-row line appears. This
            ' leaves exactly 層メモリ数 rows, matching the DTGrand indexing.
            .Rows.Clear()
            '行見出し表示
            For i As Integer = 0 To 層メモリ数 - 1
                .Rows.Add()
                ' 層No is written as text ("1", "2", …) before the column's ValueType is set to
                ' Integer further down.
                Me.DGV地盤データ("層No", i).Value = CStr(i + 1)
            Next
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False

            .Visible = True
            ' Making 層No of row 0 current assumes 層メモリ数 is at least 1. With zero rows this
            ' indexing fails.
            .Focus()
            '1列目にカーソル移動
            .CurrentCell = DGV地盤データ("層No", 0)
            '編集モードにする
            .BeginEdit(True)

            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False

            'セル形式
            .Columns("層No").ValueType = GetType(Integer)
            ' Setting ValueType makes typed-in text parse to these types. The Boolean columns 水位層
            ' and 地震波入力層 hold checkbox values.
            .Columns("深度").ValueType = GetType(Double)
            .Columns("層厚").ValueType = GetType(Double)
            .Columns("水位層").ValueType = GetType(Boolean)
            .Columns("単重").ValueType = GetType(Double)
            .Columns("N値").ValueType = GetType(Double)
            .Columns("c").ValueType = GetType(Double)
            .Columns("φ").ValueType = GetType(Double)
            .Columns("土質").ValueType = GetType(String)
            .Columns("Vs").ValueType = GetType(Double)
            .Columns("Gmax").ValueType = GetType(Double)
            .Columns("Gmax拘束圧考慮").ValueType = GetType(Double)
            .Columns("モデル").ValueType = GetType(String)
            .Columns("モデルID").ValueType = GetType(Integer)
            .Columns("モデル設定").ValueType = GetType(String)
            .Columns("hmin").ValueType = GetType(Double)
            .Columns("地震波入力層").ValueType = GetType(Boolean)
            .Columns("σv").ValueType = GetType(Double)
            .Columns("α").ValueType = GetType(Double)
            .Columns("hxω").ValueType = GetType(Double)
            .Columns("h_ω").ValueType = GetType(Double)
            .Columns("拘束圧").ValueType = GetType(Double)
            .Columns("拘束圧べき").ValueType = GetType(Double)
            .Columns("表指定リニア数").ValueType = GetType(Integer)
            .Columns("散乱減衰Type").ValueType = GetType(String)
            .Columns("f依存べき").ValueType = GetType(Double)
            .Columns("材料ID").ValueType = GetType(Integer)


            'ヘッダーの文字位置
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Numbers are right-aligned and flags and labels are centred. Columns not listed keep
            ' the default alignment.
            .Columns("層No").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("深度").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("層厚").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("水位層").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("単重").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("N値").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("土質").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("Vs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("Gmax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("モデル").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("モデルID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("モデル設定").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("hmin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("地震波入力層").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            '表示
            .Columns("c").Visible = False
            ' Hidden columns still hold the per-layer values copied from DTGrand. They are just
            ' not displayed.
            .Columns("φ").Visible = False
            .Columns("Gmax拘束圧考慮").Visible = False
            .Columns("モデルID").Visible = False
            .Columns("σv").Visible = False
            .Columns("α").Visible = False
            .Columns("hxω").Visible = False
            .Columns("h_ω").Visible = False
            .Columns("拘束圧").Visible = False
            .Columns("拘束圧べき").Visible = False
            .Columns("表指定リニア数").Visible = False
            .Columns("散乱減衰Type").Visible = False
            .Columns("f依存べき").Visible = False
            ' Shown here, but Load hides 材料ID again after this method returns.
            .Columns("材料ID").Visible = True
            '幅
            .Columns("層No").Width = 30
            ' Widths are in pixels. Hidden columns other than 材料ID get no width here.
            .Columns("深度").Width = 50
            .Columns("層厚").Width = 50
            .Columns("水位層").Width = 50
            .Columns("単重").Width = 50
            .Columns("N値").Width = 50
            .Columns("土質").Width = 90
            .Columns("Vs").Width = 50
            .Columns("Gmax").Width = 70
            .Columns("モデル").Width = 200
            .Columns("モデル設定").Width = 50
            .Columns("hmin").Width = 50
            .Columns("地震波入力層").Width = 50


            'ソート無効
            .Columns("層No").SortMode = DataGridViewColumnSortMode.NotSortable
            ' Turning off header-click sorting keeps grid row i lined up with DTGrand row i, which
            ' the load loop relies on.
            .Columns("深度").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("層厚").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("水位層").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("単重").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("N値").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("c").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("φ").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("土質").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("Vs").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("Gmax").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("モデル").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("モデル設定").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("hmin").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("地震波入力層").SortMode = DataGridViewColumnSortMode.NotSortable


            ' "N0" shows whole numbers with group separators. "0.000" matches the 3 decimal places
            ' GetColumnConfig gives 深度 and 層厚, so 12.5 is shown as 12.500.
            .Columns("層No").DefaultCellStyle.Format = "N0"
            .Columns("深度").DefaultCellStyle.Format = "0.000"
            .Columns("層厚").DefaultCellStyle.Format = "0.000"
            .Columns("単重").DefaultCellStyle.Format = "0.0"
            .Columns("N値").DefaultCellStyle.Format = "0.0"
            .Columns("c").DefaultCellStyle.Format = "0.0"
            .Columns("φ").DefaultCellStyle.Format = "0.0"
            .Columns("Vs").DefaultCellStyle.Format = "0.0"
            .Columns("Gmax").DefaultCellStyle.Format = "0.0"
            .Columns("hmin").DefaultCellStyle.Format = "0.0"

        End With

        ' Tooltips are attached to each cell rather than to the column, so they are set in a loop
        ' over every row.
        For i As Integer = 0 To 層メモリ数 - 1
            DGV地盤データ("水位層", i).ToolTipText = "チェックした層の上面が地下水位高と設定されます"
            DGV地盤データ("単重", i).ToolTipText = "気中の単位体積重量を入力してください"
        Next

        ' The handlers are called directly with empty event args to apply the radio-button state
        ' to the grid. At this point Load has not yet set the buttons from DTGrand設定; that happens
        ' after this method returns.
        RB_Vs_CheckedChanged(Me, New System.EventArgs)
        RB_Gmax_CheckedChanged(Me, New System.EventArgs)

        '各セルの右クリックでのコンテキストメニュー表示
        ContextMenuStrip = Nothing
        ' The form-level menu is cleared just above, so ContextMenuStrip1 opens only on a
        ' right-click inside the grid.
        DGV地盤データ.ContextMenuStrip = ContextMenuStrip1

    End Sub

    ''' <summary>
    ''' 列名から設定を生成するファクトリ関数
    ''' </summary>
    Private Function GetColumnConfig(colName As String) As Mod_ツール制御.ColumnConfig?
        ' Returns a nullable ColumnConfig. Column names that are not listed, such as 土質 or モデル,
        ' get Nothing, and callers must check HasValue before using the result.
        Select Case colName
            Case "深度", "層厚"
                ' 深度 and 層厚 share one rule: 0.001 to 999.9 m with 3 decimals. Zero depth or
                ' thickness falls outside the range.
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0.001, .MaxValue = 999.9, .Unit = "m", .DecimalPlaces = 3}
            Case "単重"
                ' Unit weight must be between 0.1 and 99.9 kN/m3 and is kept to one decimal place,
                ' matching the "0.0" grid format.
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0.1, .MaxValue = 99.9, .Unit = "kN/m3", .DecimalPlaces = 1}
            Case "N値"
                ' N値 has an empty unit string and allows 0 up to 300.0.
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0, .MaxValue = 300.0, .Unit = "", .DecimalPlaces = 1}
            Case "Vs"
                ' Vs allows 0 up to 9999.9 m/s with one decimal.
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0, .MaxValue = 9999.9, .Unit = "m/s", .DecimalPlaces = 1}
            Case "Gmax"
                ' Gmax has a lower bound of 0.1 rather than 0, so a zero shear modulus is outside
                ' the range.
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0.1, .MaxValue = 9999999.9, .Unit = "kN/m2", .DecimalPlaces = 1}
            Case "hmin"
                ' hmin is a percentage from 0.0 to 100.0 with one decimal.
                Return New Mod_ツール制御.ColumnConfig() With {.MinValue = 0.0, .MaxValue = 100.0, .Unit = "%", .DecimalPlaces = 1}
            Case Else
                Return Nothing
        End Select
    End Function

#End Region

End Class
