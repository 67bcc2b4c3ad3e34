Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class 出力02スペクトル
    Inherits Form

    'グラフマーカー座標


    'DGV


    Private Sub グラフマーカー描画(グループ As String)
        Dim CB_表示番号 As ComboBox(), DTs As DataTable(), CHARTs As Chart(),
            DT_マーカー As DataTable, DT_ケース名 As DataTable, 軸名称 As String()
        If グループ = "Uavd" Then : CB_表示番号 = CB_Uavds : DTs = DT_Uavds : CHARTs = CHART_Uavds : DT_マーカー = DTグラフマーカーUavd : DT_ケース名 = DTケース名Uavd

            軸名称 = {"f_Ua", "f_Uv", "f_Ud"}

        Else : CB_表示番号 = CB_γτs : DTs = DT_γτs : CHARTs = CHART_γτs : DT_マーカー = DTグラフマーカーγτ : DT_ケース名 = DTケース名γτ

            軸名称 = {"f_γ", "f_τ"}

        End If

        If CB_表示番号 Is Nothing OrElse
        DTs Is Nothing OrElse
        CHARTs Is Nothing OrElse
        DT_マーカー Is Nothing OrElse
        DT_ケース名 Is Nothing Then Return

        ' When X軸TorF表示 is "T", the markers are plotted against the period columns T_*. Otherwise
        ' the frequency columns f_* serve as both X and lookup key.
        Dim X軸名称 As String() = If(X軸TorF表示 = "T",
               If(グループ = "Uavd", {"T_Ua", "T_Uv", "T_Ud"}, {"T_γ", "T_τ"}), 軸名称)

        グラフマーカー消去(CHARTs)

        'グラフ描画
        For i As Integer = 0 To CB_表示番号.Length - 1
            'CB_表示番号が存在
            If CB_表示番号(i) Is Nothing Then Continue For
            ' Item 0 of each combo box is not a case, so SelectedIndex 2 selects row 1.
            Dim power = CB_表示番号(i).SelectedIndex - 1 '凡例:1層目 凡例:2層目... 凡例:4層目、のため-1

            If power < 0 OrElse power > DT_マーカー.Rows.Count - 1 OrElse power > DT_ケース名.Rows.Count - 1 Then Continue For

            Dim drケース名 As DataRow = DT_ケース名.Rows(power)
            Dim dr As DataRow = DT_マーカー.Rows(power)

            Dim ケース名 As String = GetSafeDRtoString(drケース名, "ケース名", "")

            '全グラフに対して、読み込まれたname
            For k As Integer = 0 To CHARTs.Length - 1

                'X軸、Y軸名称must存在
                If k >= X軸名称.Length OrElse k >= DTs.Length OrElse CHARTs(k) Is Nothing Then Continue For

                Dim x軸 As String = X軸名称(k)
                Dim y軸 As String = 軸名称(k)

                ' A marker is drawn only when its row has values in both the X column and the
                ' frequency column.
                If Not DT_マーカー.Columns.Contains(x軸) OrElse
                Not DT_マーカー.Columns.Contains(y軸) OrElse
                dr.IsNull(x軸) OrElse dr.IsNull(y軸) Then Continue For

                Dim xValue As Double = GetSafeDRtoDouble(dr, x軸, 0)
                Dim yValue = GetSafeDRtoDouble(dr, y軸, 0)

                ' The Y value is looked up by the marker's frequency in the "f" column, even when
                ' it is plotted on the period axis.
                Dim Rのマーカーy = マーカーY値取得(DTs(k), yValue, "f", ケース名, False, False)

                '全Layerに対し
                '   plot
                Dim seriesIndex As Integer = 3 + i
                ' Combo box i draws into series 3 + i, and charts without that series are skipped.
                If seriesIndex >= CHARTs(k).Series.Count Then Continue For
                CHARTs(k).Series(seriesIndex).Points.AddXY(xValue, Rのマーカーy)

            Next
        Next

    End Sub


    Private Shared Sub DTグラフマーカー生成(ByRef DT As DataTable,
                                              CB_表示層 As ComboBox)


        ' With no data or only item 0 in the combo box, the method returns and DT is left as it
        ' is.
        If DT Is Nothing OrElse CB_表示層 Is Nothing OrElse
            CB_表示層.Items.Count <= 1 Then Return ' 表示するデータがない場合は処理を中断

        ' 既存のテーブル構造を複製して、フィルタリングされたデータを格納するための新しいテーブルを作成
        Dim DT_フィルタリング済みテーブル As DataTable = DT.Clone()

        ' 各層に対して処理を実行
        For 表示層Index = 1 To CB_表示層.Items.Count - 1
            Dim 新規行 As DataRow = DT_フィルタリング済みテーブル.NewRow()

            ' ケース名を取得
            Dim ケース名Unit As String = CB_表示層.GetItemText(CB_表示層.Items(表示層Index))

            If DT_フィルタリング済みテーブル.Columns.Contains("ケース名") Then
                新規行("ケース名") = ケース名Unit
            End If

            'ケース名から、行数をゲット
            Dim ケース行Index As Integer = DT検索(DT, "ケース名", ケース名Unit)

            If ケース行Index >= 0 AndAlso ケース行Index < DT.Rows.Count Then
                ' 各列に対して処理を実行
                For 列Index = 1 To DT.Columns.Count - 1
                    Dim 列名 As String = DT.Columns(列Index).ColumnName


                    ' Only columns present in both tables are copied, and column 0 is skipped
                    ' because ケース名 has already been set.
                    If DT_フィルタリング済みテーブル.Columns.Contains(列名) AndAlso
                       DT.Columns.Contains(列名) Then
                        新規行(列名) = DT.Rows(ケース行Index)(列名)
                    End If
                Next
            End If

            '行を追加する
            DT_フィルタリング済みテーブル.Rows.Add(新規行)
        Next

        ' フィルタリングされたデータでデータテーブルを更新
        DT = DT_フィルタリング済みテーブル.Copy

    End Sub


    Private Shared Sub グラフマーカー消去(ByVal charts As Chart())
        If charts Is Nothing Then Return

        ' 各グラフに対して処理を実行
        For Each 対象Chart As Chart In charts
            ' グラフまたはその系列が無効な場合はスキップ
            If 対象Chart Is Nothing OrElse 対象Chart.Series Is Nothing Then Continue For

            ' 各系列に対して処理を実行
            If 対象Chart.Series.Count > 3 Then 対象Chart.Series(3).Points.Clear()
            ' Each marker series is checked separately, so a chart with only four series still has
            ' series 3 cleared.
            If 対象Chart.Series.Count > 4 Then 対象Chart.Series(4).Points.Clear()
            If 対象Chart.Series.Count > 5 Then 対象Chart.Series(5).Points.Clear()
        Next
    End Sub

    Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) _
    Handles DataGridView1.CellPainting
        TryDrawButtonSelection(DataGridView1, e, Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' This handler follows the same one-time sequence as the time-history form: unsubscribe, build
    ''' the controls, let the form paint, run the analysis through RunAsync, and then plot.
    ''' </summary>
    Private Async Sub 出力02スペクトル_ShownAsync(sender As Object, e As EventArgs)
        RemoveHandler Me.Shown, AddressOf 出力02スペクトル_ShownAsync

        Try
            Cursor = Cursors.WaitCursor

            '設定要
            初期設定_DGV1()
            初期設定_CHART()

            初期設定_DGV最大表()
            初期設定_OTHER()
            ケース作成()

            CB表示層アイテムセット(CB_Uavds, DT_CB表示層アイテム_Uavd)
            CB表示層アイテムセット(CB_γτs, DT_CB表示層アイテム_γτ)


            CB表示層セレクトセット_初期(CB_Uavds)
            CB表示層セレクトセット_初期(CB_γτs)

            Refresh()

            Await Task.Delay(100)


            'データセットセット
            Dim データセット = TOP画面.DS1
            Dim TOP = TOP画面

            Dim 成功 As Boolean = Await RunAsync(Me,
                Sub(Prog As ProgressForm)

                    解析実行(Prog, データセット, TOP)

                End Sub,
                "エラー", "処理中にエラーが発生しました。")

            If Not 成功 Then Return

            'グラフ作図
            グラフ作図Uavd()
            グラフ作図γτ()


            '軸範囲をセット_既存max,min
            Y軸範囲セット_既存maxmin_全Uavdグラフ()
            X軸範囲セット_既存maxmin_全Uavdグラフ()

            Y軸範囲セット_既存maxmin_全γτグラフ()
            X軸範囲セット_既存maxmin_全γτグラフ()

            表Max(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max)
            表f(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_f)

            表Max(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max)
            表f(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max_f)

            表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
            表着色(DGV_γτs, CB_γτs, CHART_γτs)

        Catch ex As Exception

            MessageBox.Show(
                    "処理中にエラーが発生しました。",
                    "エラー",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error) ' エラーアイコン（赤色の×）を表示
        Finally
            Cursor = Cursors.Default
            ' The smoothing-control flags are reset in Finally whether or not the analysis
            ' succeeded.
            isResizing = False
            ' 解析が終了したらスムージングフラグとメニューの相互関連フラグをリセットする
            isProgrammaticChange_NUDスムージング = False
            連動_NUDスムージング = True
            連動_TrackBarスムージング = True
        End Try


    End Sub


    Private Async Sub BT解析_Click(sender As Object, e As EventArgs) _
        Handles BT解析.Click

        Dim CB_選択中アイテムText_Uavd() As String, CB_選択中アイテムText_γτ() As String

        ' The button stays disabled until Finally so a second click cannot start another run.
        BT解析.Enabled = False

        Cursor = Cursors.WaitCursor

        Try

            ' Three slots per group match the three display combo boxes, and Nothing marks a box
            ' that had no selection.
            ReDim CB_選択中アイテムText_Uavd(2), CB_選択中アイテムText_γτ(2)


            '解析
            '	選択中のCB層
            For i = 0 To 2

                'Uavd
                If CB_Uavds(i).SelectedIndex >= 0 Then CB_選択中アイテムText_Uavd(i) = CB_Uavds(i).Text Else CB_選択中アイテムText_Uavd(i) = Nothing

                'γτ
                If CB_γτs(i).SelectedIndex >= 0 Then CB_選択中アイテムText_γτ(i) = CB_γτs(i).Text Else CB_選択中アイテムText_γτ(i) = Nothing

            Next

            Dim データセット = TOP画面.DS1
            Dim TOP = TOP画面

            Dim 成功 As Boolean = Await RunAsync(Me,
                Sub(Prog As ProgressForm)
                    解析実行(Prog, データセット, TOP)
                End Sub,
                "エラー", "解析中にエラーが発生しました")

            If Not 成功 Then Return

            '設定要
            '	CB_表示層アイテムセット
            '	CB_表示層セレクトセット
            CB表示層アイテムセット(CB_Uavds, DT_CB表示層アイテム_Uavd)
            CB表示層アイテムセット(CB_γτs, DT_CB表示層アイテム_γτ)

            If Not DTChartSetting Is Nothing Then
                ' Math.Min limits the reset to the first five rows at most, and an empty table
                ' makes the loop run zero times.
                For i As Integer = 0 To Math.Min(4, DTChartSetting.Rows.Count - 1)
                    DTChartSetting(i)("表示層1SelectedIndex") = -1
                    DTChartSetting(i)("表示層2SelectedIndex") = -1
                    DTChartSetting(i)("表示層3SelectedIndex") = -1
                Next
            End If


            ' Selections are restored by their saved text, because the item lists were just
            ' rebuilt and the old indices may no longer match.
            CB表示層セレクトセット_既存保持(CB_Uavds, CB_選択中アイテムText_Uavd)
            CB表示層セレクトセット_既存保持(CB_γτs, CB_選択中アイテムText_γτ)

            速度グラフY軸タイトルセット()

            'データ整形
            '	DTグラフマーカーUavd
            DTグラフマーカー生成(DTグラフマーカーUavd, CB_Uavd_表示層1)

            '	DTグラフマーカーγτ
            DTグラフマーカー生成(DTグラフマーカーγτ, CB_γτ_表示層1)

            グラフ作図Uavd()

            グラフ作図γτ()


            '軸範囲をセット_新規max,min
            Y軸範囲セット_新規maxmin_全グラフ()

            X軸範囲セット_新規maxmin_全グラフ()

            表Max(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max)
            表f(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_f)

            表Max(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max)
            表f(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max_f)

            表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
            表着色(DGV_γτs, CB_γτs, CHART_γτs)

        Catch ex As Exception

            MessageBox.Show(
                "解析中にエラーが発生しました",
                "エラー",
                  MessageBoxButtons.OK,
                MessageBoxIcon.Error) ' エラーアイコン（赤色の×）を表示
        Finally
            ' 最後に全Chartを対数軸にする
            Dim charts() As Chart = {ChartスペクトルUa, ChartスペクトルUv, ChartスペクトルUd,
                             Chartスペクトルγ, Chartスペクトルτ}

            ' Every spectrum chart gets 対数軸安全化 in Finally, even when the analysis or plotting
            ' failed.
            For Each 対象Chart In charts
                対数軸安全化(対象Chart)
            Next

            BT解析.Enabled = True

            Cursor = Cursors.Default

            Refresh()
        End Try


    End Sub


    Private Async Sub 更新ボタン_Click(sender As Object, e As EventArgs) _
        Handles 更新ボタン.Click

        ' Without the top form there is no data set to analyse, so the click does nothing.
        If TOP画面 Is Nothing Then Return

        Dim データセット = TOP画面.DS1
        Dim TOP = TOP画面

        ' 二重クリック防止
        Dim 押下ボタン = TryCast(sender, Button)

        If 押下ボタン IsNot Nothing Then 押下ボタン.Enabled = False

        Try

            Dim 成功 As Boolean = Await RunAsync(Me,
                Sub(Prog As ProgressForm)
                    解析実行(Prog, データセット, TOP)
                End Sub,
                "エラー", "更新処理中にエラーが発生しました。")

            ' データ登録 and Close run only after a successful analysis, and a failed run leaves the
            ' form open.
            If Not 成功 Then Return

            データ登録()

            Me.Close()

        Catch ex As Exception

            MessageBox.Show(
                 "更新処理中にエラーが発生しました。",
                 "エラー",
                 MessageBoxButtons.OK,
                 MessageBoxIcon.Error) ' エラーアイコン（赤色の×）を表示
        Finally
            ' The button is re-enabled in Finally on every path, including after Close.
            If 押下ボタン IsNot Nothing Then 押下ボタン.Enabled = True

        End Try

    End Sub


End Class
