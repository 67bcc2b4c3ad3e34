' Lets the user browse the .trw wave files found under TOP画面.WavePath, preview one as an
' acceleration chart, edit their header fields in the grid, and commit one as the wave the
' analysis uses. On show, the file list is rebuilt from disk into a working table, and DS1's
' sample and settings tables are copied, so the shared datasets stay unchanged until OK. Two grid
' rows are tracked: the previewed row and the row fixed with Apply. Both are stored as view
' indexes and found again by file name after rebinding or sorting. Every selection runs the same
' chain: load the file's header and samples into the copies, redraw the chart, then refresh the
' labels. OK reloads the adopted file, writes edited headers back into the .trw files, copies
' everything into DS0 and DS1, and clears computed results when the settings or samples differ.
Imports System.IO
Imports System.Text

Public Class 入力波選択
    ''' <summary>
    ''' Working list of registered waves, one row per readable .trw file. It is built by 登録入力波一覧作成Me
    ''' with DS0's columns, edited through the grid, and compared by row position with DS0's list
    ''' when headers are rewritten.
    ''' </summary>
    Dim DT登録入力波一覧 As DataTable
    ''' <summary>
    ''' Local copy of DS1's sample table. It is refilled with one row per acceleration sample of the
    ''' loaded wave and is the chart's data source.
    ''' </summary>
    Dim DT使用入力波 As DataTable
    ''' <summary>
    ''' Local copy of DS1's settings table. Only row 0 is used, and each successful load overwrites
    ''' its wave header fields with the loaded file's header.
    ''' </summary>
    Dim DTVarious As DataTable
    ''' <summary>
    ''' Grid row indexes in view order; -1 means none. 採用中 is the row committed with Apply and
    ''' painted blue, and 選択 is the row being previewed.
    ''' </summary>
    Dim 採用中入力波ID As Integer
    Dim 選択入力波ID As Integer
    ''' <summary>
    ''' File names kept beside the indexes. They stay valid across sorting and rebinding and are the
    ''' keys used to recover the indexes.
    ''' </summary>
    Dim 採用中入力波ファイル名 As String = ""
    Dim 選択入力波ファイル名 As String = ""
    ''' <summary>
    ''' Step multipliers for the chart's Y axis, filled in Shown. グラフ描画 indexes this table by the
    ''' peak acceleration rounded up in units of its power of ten.
    ''' </summary>
    Dim GridInterval() As Double
    ''' <summary>
    ''' When False, SelectionChanged ignores events, so rebinding the grid does not start a preview
    ''' of whatever row the grid picks.
    ''' </summary>
    Dim DGV登録入力波一覧イベント発生 As Boolean = True
    ''' <summary>
    ''' Set by 使用入力波作成 when reading throws. OK checks it before anything is saved.
    ''' </summary>
    Dim 入力波読込エラー As Boolean = False
    ''' <summary>
    ''' Set by TRWファイル書換 when reading or writing any file throws. OK stops before データ登録 when it is
    ''' True.
    ''' </summary>
    Dim 書換エラー As Boolean = False

    ''' <summary>
    ''' The grid reuses its editing TextBox, so it is remembered here and the KeyPress handler is
    ''' attached only once.
    ''' </summary>
    Private 編集TextBox As TextBox = Nothing
    ''' <summary>
    ''' True only while the cell being edited is in the データ間隔 column; the KeyPress filter reads it.
    ''' </summary>
    Private 数値のみ入力 As Boolean = False

    Private Sub 入力波選択_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' For a positive peak, グラフ描画 reads indexes 1 to 9 here. An index of 10 falls outside the
        ' table, and index 0 is not reached.
        GridInterval = New Double() {1, 0.5, 1, 1, 2, 2.5, 2, 3.5, 4, 3}

        '登録されている入力波一覧の作成
        Call 登録入力波一覧作成Me()

        ' Copy brings the rows as well as the schema, so previews can refill these tables freely;
        ' DS1 itself is only written in データ登録.
        If TOP画面.DS1?.DT使用入力波 IsNot Nothing Then
            DT使用入力波 = TOP画面.DS1.DT使用入力波.Copy()
        End If

        If TOP画面.DS1?.DTVarious IsNot Nothing Then
            DTVarious = TOP画面.DS1.DTVarious.Copy
        End If

        Call 初期設定()

        DGV登録入力波一覧.DataSource = DT登録入力波一覧

        '採用中情報表示
        採用中入力波ファイル名 = Mod_func.GetSafeDTtoString(DTVarious, "入力波ファイル名", 0, "")
        選択入力波ファイル名 = 採用中入力波ファイル名            '選択用
        採用中入力波ID = 入力波ID検索(採用中入力波ファイル名)
        選択入力波ID = 採用中入力波ID                            '選択用

        ' Order matters: 使用入力波作成 must fill DT使用入力波 before グラフ描画 binds it. If the adopted name is
        ' not in the list, every call gets -1 and clears its display, and the loader also blanks
        ' the wave fields of the local settings row.
        Call 行着色(採用中入力波ID)
        Call セル選択(選択入力波ID)
        Call 使用入力波作成(選択入力波ID)
        Call グラフ描画(選択入力波ID)
        Call 入力波情報更新(選択入力波ID)

    End Sub
    Private Sub 初期設定()

        With DGV登録入力波一覧

            .AutoSize = False                       'DataGridViewのサイズの自動調整をOFF
            .AllowUserToAddRows = False             '行追加設定をOFF
            .AllowUserToResizeColumns = True        '列幅変更をON
            .AllowUserToResizeRows = False          '行高さ変更をOFF
            .Visible = True                         'DataGridView表示設定をON
            .Focus()                                'DataGridViewにフォーカスセット
            .RowHeadersVisible = False              '行ヘッダーを非表示
            .EnableHeadersVisualStyles = False      'Windowsの可視スタイルは使用しない

            'タイトル行のセル位置を調整
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            'データ間隔タイトル
            If .Columns.Contains("データ間隔") Then
                .Columns("データ間隔").ValueType = GetType(Double)
                .Columns("データ間隔").HeaderText = "データ間隔" & vbCrLf & "(s)"
                .Columns("データ間隔").DefaultCellStyle.Format = "0.00000"
                .Columns("データ間隔").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If

            '最大加速度
            If .Columns.Contains("最大加速度") Then
                .Columns("最大加速度").HeaderText = "最大加速度" & vbCrLf & "(m/s2)"
                .Columns("最大加速度").DefaultCellStyle.Format = "0.000"
                .Columns("最大加速度").DefaultCellStyle.BackColor = SystemColors.Control
            End If

            '登録名
            If .Columns.Contains("登録名") Then
                .Columns("登録名").DefaultCellStyle.Format = "@"
                .Columns("登録名").DefaultCellStyle.BackColor = SystemColors.Control
            End If

            '波の種類
            If .Columns.Contains("波の種類") Then
                .Columns("波の種類").DefaultCellStyle.Format = "@"
            End If

            'データ数
            If .Columns.Contains("データ数") Then
                .Columns("データ数").DefaultCellStyle.Format = "N0"
                .Columns("データ数").DefaultCellStyle.BackColor = SystemColors.Control
            End If

            'ユーザーメモ
            If .Columns.Contains("ユーザーメモ") Then
                .Columns("ユーザーメモ").DefaultCellStyle.Format = "@"
            End If

        End With

        ' One series is bound by column name to 加速度. The ±100 range set here is only a starting
        ' value; グラフ描画 replaces it on every redraw.
        With Chart1
            '-----------------------------------------------------------------------------------------
            '系列 に関しての設定
            '-----------------------------------------------------------------------------------------
            .Series.Clear()
            .Series.Add("加速度")

            'データ
            .Series(0).YValueMembers = "加速度"                                                      'Y軸に設定するDataTableの列名
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.FastLine               '折れ線
            .Series(0).IsVisibleInLegend = False                                                     '凡例無し
            .Series(0).BorderWidth = 1                                                               '線の太さ
            .Series(0).LegendText = " "                                                              '凡例表示名称

            'グリッド
            .ChartAreas(0).AxisY.MinorGrid.Enabled = True                                            '0.5目盛り線をON
            .ChartAreas(0).AxisX.MinorGrid.Enabled = True                                            '0.5目盛り線をON
            .ChartAreas(0).AxisY.MinorGrid.LineColor = Color.LightGray                               '0.5目盛り線カラー
            .ChartAreas(0).AxisX.MinorGrid.LineColor = Color.LightGray                               '0.5目盛り線カラー

            '軸
            .ChartAreas(0).AxisY.Minimum = -100                                                      '軸最小値
            .ChartAreas(0).AxisY.Maximum = 100                                                       '軸最大値
            .ChartAreas(0).AxisY.LabelStyle.Format = "0.000"                                         '軸ラベル書式
            .ChartAreas(0).AxisY.IsLogarithmic = False                                               '軸を対数に設定しない
            .ChartAreas(0).AxisX.IsLogarithmic = False                                               '軸を対数に設定しない
            .ChartAreas(0).AxisX.Title = "データ数"                                                  '軸タイトル
            .Series(0).Color = SystemColors.Highlight                                                '線の色
            .ChartAreas(0).AxisY.Title = "加速度（m/s2）"                                            '軸タイトル

        End With


    End Sub


    ''' <summary>
    ''' Scales the Y axis symmetrically around zero from the row's 最大加速度 and rebinds the chart to
    ''' DT使用入力波. An unbound grid or an out-of-range ID clears the points instead.
    ''' </summary>
    Private Sub グラフ描画(ByVal 入力波ID As Integer)

        '前提：使用入力波の作成後に行う事
        If DGV登録入力波一覧.DataSource IsNot Nothing AndAlso 入力波ID >= 0 AndAlso 入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
            Dim 最大加速度 As Double = 0
            ' An empty or unparsable peak counts as 0 and takes the fixed ±1 branch below.
            If Double.TryParse(Mod_func.GetSafeString(DGV登録入力波一覧.Item("最大加速度", 入力波ID).Value, True), 最大加速度) = False Then
                最大加速度 = 0
            End If

            Dim Unit As Double

            If 最大加速度 > 0 Then

                'メモリの最大値表示用
                Unit = 10 ^ CInt(Math.Floor(Math.Log10(最大加速度)))                                     '最大加速度の桁取得 

                ' The peak in Units is rounded up. For 3.2 this gives Index 4, an axis of ±4 and
                ' steps of GridInterval(4) = 2. For 0.35 it also gives Index 4, with ±0.4 and
                ' steps of 0.2.
                Dim Index As Integer = CInt(Math.Ceiling(最大加速度 / Unit))                                      '目盛り間隔表のINDEX取得

                Dim CH_MaxV As Double
                Dim CH_IntervalV As Double
                If Index >= 0 AndAlso GridInterval IsNot Nothing AndAlso Index < GridInterval.Length Then

                    CH_MaxV = Index * Unit
                    CH_IntervalV = GridInterval(Index) * Unit

                Else

                    ' A peak above 9 Units, such as 9.5 with Unit 1, gives Index 10. It lands here
                    ' with an axis of ±10 and steps of one Unit.
                    CH_MaxV = Index * Unit
                    CH_IntervalV = 1 * Unit

                End If

                'グラフ作成
                With Chart1

                    ' The source is detached and the points cleared before reattaching, so no
                    ' points from the previous wave stay on the chart.
                    .DataSource = Nothing
                    .Series(0).Points.Clear()
                    .DataSource = DT使用入力波

                    .ChartAreas(0).AxisY.Maximum = CH_MaxV
                    .ChartAreas(0).AxisY.Minimum = -CH_MaxV
                    .ChartAreas(0).AxisY.MajorGrid.Interval = CH_IntervalV
                    .ChartAreas(0).AxisY.Interval = CH_IntervalV

                    .Refresh()

                End With

            Else
                'グラフ初期化
                Unit = 1
                ' A zero or missing peak gets a fixed ±1 axis with steps of GridInterval(1) = 0.5.
                Dim CH_Max As Integer = 1                                           '加速度MAX
                Dim CH_MaxV As Double = CH_Max * Unit
                Dim CH_IntervalV As Double = If(GridInterval IsNot Nothing AndAlso CH_Max < GridInterval.Length,
                                           GridInterval(CH_Max) * Unit,
                                           1)


                'グラフ作成
                With Chart1

                    .DataSource = Nothing
                    .Series(0).Points.Clear()
                    .DataSource = DT使用入力波

                    .ChartAreas(0).AxisY.Maximum = CH_MaxV
                    .ChartAreas(0).AxisY.Minimum = -CH_MaxV
                    .ChartAreas(0).AxisY.MajorGrid.Interval = CH_IntervalV
                    .ChartAreas(0).AxisY.Interval = CH_IntervalV

                    .Refresh()

                End With

            End If

        Else
            ' データがない場合はグラフをクリア
            Chart1.DataSource = Nothing
            If Chart1.Series.Count > 0 Then
                Chart1.Series(0).Points.Clear()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Makes the previewed row the adopted one and moves the blue highlight to it; nothing is saved
    ''' until OK. An invalid previewed row clears both IDs and both names, so OK will then ask for
    ''' Apply again.
    ''' </summary>
    Private Sub 適用ボタン_Click(sender As Object, e As EventArgs) Handles 適用ボタン.Click

        ' 選択された行が有効な範囲内にあるか確認
        If 選択入力波ID >= 0 AndAlso 選択入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
            If 採用中入力波ID >= 0 AndAlso 採用中入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
                DGV登録入力波一覧.Rows(採用中入力波ID).DefaultCellStyle.BackColor = Color.Empty
            End If

            ' 選択された行を採用中に設定
            採用中入力波ID = 選択入力波ID
            採用中入力波ファイル名 = 選択入力波ファイル名
            DGV登録入力波一覧.Rows(採用中入力波ID).DefaultCellStyle.BackColor = Color.LightSkyBlue

        Else
            ' 無効な選択の場合、選択をリセット
            採用中入力波ID = -1
            選択入力波ID = -1
            採用中入力波ファイル名 = ""
            選択入力波ファイル名 = ""
        End If

    End Sub


    Private Sub OKボタン_Click(sender As Object, e As EventArgs) Handles OKボタン.Click

        ' The license check comes first, so without a valid license no file or dataset is touched.
        If TOP画面.ライセンスチェックor登録(TOP画面.ライセンス状態, Me) = False Then
            MessageBox.Show("ライセンスが有効でないため、入力波の変更はできません。",
                            "制限",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' Ends any pending cell edit, so the typed value is part of the grid before the checks and
        ' the copy below.
        DGV登録入力波一覧.EndEdit()

        ' 選択された行が有効な範囲内にあるか確認
        If 採用中入力波ID < 0 OrElse 採用中入力波ID > DGV登録入力波一覧.Rows.Count - 1 Then
            MessageBox.Show("適用ボタンにより入力波を確定させてください", "未入力", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        ' When DS1 is absent, the form closes without saving anything.
        If TOP画面.DS1 IsNot Nothing Then

            ' Reloads the adopted file, not the previewed one, so the sample table and the local
            ' settings row hold the adopted wave before they are copied out.
            Call 使用入力波作成(採用中入力波ID)
            If 入力波読込エラー Then
                MessageBox.Show("入力波ファイルを読み込めませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            ' Must run before データ登録. The rewrite finds edited rows by comparing the working list
            ' with DS0's list, and データ登録 then replaces DS0's list with the working list.
            Call TRWファイル書換()                      '登録データの内容を書き換える
            If 書換エラー Then
                MessageBox.Show("入力波ファイルを書き換えできませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            Call データ登録(採用中入力波ID)

        End If

        ' 入力波情報を保存してフォームを閉じる
        Me.Close()

    End Sub

    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        DT登録入力波一覧?.Dispose()
        DT使用入力波?.Dispose()
        DTVarious?.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the form's state into DS0 and DS1. Computed results are cleared when the settings row
    ''' or the sample series differs from what DS1 held.
    ''' </summary>
    Private Sub データ登録(ByVal 入力波ID As Integer)

        '入力波の登録が必要となる場合の処理

        Dim NeedReset_DTVarious As Boolean = False      '解析設定情報変更フラグ（入力波選択）
        Dim NeedReset_DT使用入力波 As Boolean = False   '解析設定情報変更フラグ（入力波変更）

        If TOP画面.DS1?.DTVarious IsNot Nothing AndAlso TOP画面.DS1.DTVarious.Rows.Count > 0 AndAlso
            DTVarious IsNot Nothing AndAlso DTVarious.Rows.Count > 0 Then

            ' Compares the two settings rows column by column as strings, before DS1's row 0 is
            ' overwritten below. Any difference, or a missing or empty table on either side, marks
            ' the settings as changed.
            If TOP画面.DS1.DTVarious.Rows(0).ItemArray.Select(Function(v As Object) As String
                                                                  Return Mod_func.GetSafeString(v, True)
                                                              End Function).SequenceEqual(DTVarious.Rows(0).ItemArray.Select(Function(v As Object) As String
                                                                                                                                 Return Mod_func.GetSafeString(v, True)
                                                                                                                             End Function)) = False Then
                NeedReset_DTVarious = True                  '解析設定情報変更フラグ（入力波選択）
            End If
        Else

            NeedReset_DTVarious = True       '解析設定情報変更フラグ（入力波選択）

        End If

        If TOP画面.DS1?.DT使用入力波 IsNot Nothing AndAlso DT使用入力波 IsNot Nothing Then
            ' Compares the sample series value by value in row order. SequenceEqual also needs
            ' equal counts, so a longer or shorter wave counts as changed.
            If TOP画面.DS1.DT使用入力波.AsEnumerable().Select(Function(r As DS1.DT使用入力波Row) As String
                                                                   Return Mod_func.GetSafeString(r("加速度"), True)
                                                               End Function).SequenceEqual(
               DT使用入力波.AsEnumerable().Select(Function(r As DataRow) As String
                                                      Return Mod_func.GetSafeString(r("加速度"), True)
                                                  End Function)) = False Then
                NeedReset_DT使用入力波 = True                   '解析設定情報変更フラグ（入力波変更）
            End If
        Else

            NeedReset_DT使用入力波 = True                   '解析設定情報変更フラグ（入力波変更）

        End If

        If TOP画面.DS0?.DT登録入力波一覧 IsNot Nothing AndAlso DT登録入力波一覧 IsNot Nothing Then
            ' DS0's list is rebuilt in full from the working list. Header edits and newly found
            ' files become the baseline for the next rewrite comparison.
            TOP画面.DS0.DT登録入力波一覧.Rows.Clear()

            For Index As Integer = 0 To DT登録入力波一覧.Rows.Count - 1

                Dim NewRecord As DataRow = TOP画面.DS0.DT登録入力波一覧.NewRow
                Dim Record_A As DataRow = DT登録入力波一覧.Rows(Index)

                NewRecord("ファイル名") = GetSafeDRtoString(Record_A, "ファイル名", "")
                NewRecord("登録名") = GetSafeDRtoString(Record_A, "登録名", "")

                NewRecord("ファイル名") = GetSafeDRtoString(Record_A, "ファイル名", "")
                NewRecord("登録名") = GetSafeDRtoString(Record_A, "登録名", "")
                NewRecord("波の種類") = GetSafeDRtoString(Record_A, "波の種類", "")
                ' Numeric columns are copied as stored values, DBNull included.
                NewRecord("データ間隔") = Record_A("データ間隔")
                NewRecord("データ数") = Record_A("データ数")
                NewRecord("最大加速度") = Record_A("最大加速度")
                NewRecord("ユーザーメモ") = GetSafeDRtoString(Record_A, "ユーザーメモ", "")
                TOP画面.DS0.DT登録入力波一覧.Rows.Add(NewRecord)
            Next

        End If

        If TOP画面.DS1?.DTVarious IsNot Nothing AndAlso TOP画面.DS1.DTVarious.Rows.Count > 0 AndAlso 入力波ID >= 0 Then

            ' Takes the adopted row's grid cells, which hold the edited list values, not the
            ' header text read from the file.
            TOP画面.DS1.DTVarious.Rows(0)("入力波ファイル名") = DGV登録入力波一覧.Item("ファイル名", 入力波ID).Value
            TOP画面.DS1.DTVarious.Rows(0)("入力波登録名") = DGV登録入力波一覧.Item("登録名", 入力波ID).Value
            TOP画面.DS1.DTVarious.Rows(0)("波の種類") = DGV登録入力波一覧.Item("波の種類", 入力波ID).Value
            TOP画面.DS1.DTVarious.Rows(0)("dT") = DGV登録入力波一覧.Item("データ間隔", 入力波ID).Value
            TOP画面.DS1.DTVarious.Rows(0)("入力波STEP数") = DGV登録入力波一覧.Item("データ数", 入力波ID).Value
            TOP画面.DS1.DTVarious.Rows(0)("最大加速度") = DGV登録入力波一覧.Item("最大加速度", 入力波ID).Value
            TOP画面.DS1.DTVarious.Rows(0)("入力波ユーザーメモ") = DGV登録入力波一覧.Item("ユーザーメモ", 入力波ID).Value
            ' 入力波変更 is set True on every save that reaches this block, whether or not the wave
            ' differs.
            TOP画面.DS1.DTVarious.Rows(0)("入力波変更") = True

        End If

        If TOP画面.DS1?.DT使用入力波 IsNot Nothing Then

            ' Rows are cleared first, so after the merge DS1's table holds exactly the copy's
            ' rows.
            TOP画面.DS1.DT使用入力波.Rows.Clear()
            If DT使用入力波 IsNot Nothing Then
                TOP画面.DS1.DT使用入力波.Merge(DT使用入力波, False)
            End If

        End If

        If TOP画面.DS1?.DTデータ済 IsNot Nothing AndAlso TOP画面.DS1.DTデータ済.Rows.Count > 0 Then
            TOP画面.DS1.DTデータ済.Rows(0)("入力波") = True                                                    'データ作成済情報
        End If

        '登録事後処理
        If NeedReset_DTVarious = True OrElse
           NeedReset_DT使用入力波 = True Then

            ' Both result sets are cleared only when a comparison above found a difference.
            ' Re-saving the same wave with identical settings keeps the results.
            Call Mod_初期化.計算結果消去_一次結果()
            Call Mod_初期化.計算結果消去_二次結果()

        End If

    End Sub

    ''' <summary>
    ''' Fills the three info labels from the given row. Out-of-range IDs show dashes instead.
    ''' </summary>
    Private Sub 入力波情報更新(ByVal 入力波ID As Integer)

        '入力波選択パネルの情報を更新する
        '前提：採用中入力波IDの変更後に行う事
        If 入力波ID >= 0 AndAlso 入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
            Dim 最大加速度 As Double = 0
            Dim データ数 As Integer = 0
            Dim データ間隔 As Double = 0

            If Double.TryParse(Mod_func.GetSafeString(DGV登録入力波一覧.Item("最大加速度", 入力波ID).Value, True), 最大加速度) = False Then
                最大加速度 = 0
            End If
            ' A non-integer data count shows as 0.
            If Integer.TryParse(Mod_func.GetSafeString(DGV登録入力波一覧.Item("データ数", 入力波ID).Value, True), データ数) = False Then
                データ数 = 0
            End If

            ' The interval comes from the previewed row, not from the row passed in. An unparsable
            ' interval falls back to 0.01, and an invalid previewed row leaves it at 0, so the
            ' duration shows 0.
            If 選択入力波ID >= 0 AndAlso 選択入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
                'データ間隔の有効確認
                If Double.TryParse(Mod_func.GetSafeString(DGV登録入力波一覧.Item("データ間隔", 選択入力波ID).Value, True), データ間隔) = False Then
                    データ間隔 = 0.01
                End If

            End If

            '情報表示
            Label加速度MAX.Text = "加速度MAX:" & 最大加速度.ToString("0.000") & "(m/s2)"
            Labelデータ数.Text = "データ数:" & データ数.ToString
            ' Duration is count times interval; for example, 6000 samples at 0.01 show 60.
            Label継続時間.Text = "継続時間:" & (データ数 * データ間隔).ToString & "(s)"

        Else
            '情報クリア
            Label加速度MAX.Text = "加速度MAX: -"
            Labelデータ数.Text = "データ数: -"
            Label継続時間.Text = "継続時間: -"
        End If

    End Sub

    Private Shared Function ErrorCheck() As Boolean

        Dim ResultMessage As String = ""

        If ResultMessage <> "" Then
            MessageBox.Show(ResultMessage, "未入力", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ErrorCheck = True
        Else
            ErrorCheck = False
        End If

    End Function

    Private Sub DGV登録入力波一覧_SelectionChanged(sender As Object, e As EventArgs) Handles DGV登録入力波一覧.SelectionChanged

        ' Skips while the grid is being rebound and when no cell is selected.
        If DGV登録入力波一覧イベント発生 = False OrElse DGV登録入力波一覧.SelectedCells.Count <= 0 Then
            Exit Sub
        End If
        Dim SelectedRow As Integer = DGV登録入力波一覧.SelectedCells(0).RowIndex

        ' The row of the first selected cell is used. Selecting the same row again does not reload
        ' the file.
        If 選択入力波ID <> SelectedRow Then     '最終選択位置が違う場合のみ実行

            選択入力波ID = SelectedRow
            選択入力波ファイル名 = Mod_func.GetSafeString(DGV登録入力波一覧.Rows(SelectedRow).Cells("ファイル名").Value, True)

            Call 使用入力波作成(選択入力波ID)
            Call グラフ描画(選択入力波ID)
            Call 入力波情報更新(選択入力波ID)

        End If

    End Sub

    ''' <summary>
    ''' Reads a .trw file into the local settings row and the sample table. Out-of-range IDs blank
    ''' both instead.
    ''' </summary>
    Private Sub 使用入力波作成(ByVal 入力波ID As Integer)

        '選択入力波の加速度が格納されたTABLEを作成する
        '①採用中の場合は採用入力波
        '②採用中でない場合は選択入力波とする

        Dim STEP数 As Integer                         '入力波データ数
        Dim Dt As Double                              'データ間隔

        If 入力波ID >= 0 AndAlso DGV登録入力波一覧.Rows.Count > 入力波ID Then
            Dim TRW入力波 As String = Mod_func.GetSafeString(DGV登録入力波一覧.Item("ファイル名", 入力波ID).Value, True)                      '選択された入力波ファイル名
            ' The list keeps only bare file names, so the full path is resolved through TRWファイルパス.
            Dim TRW入力波フルパス As String = Mod_FileReaWrite.TRWファイルパス(TOP画面.WavePath, TRW入力波)

            Try
                入力波読込エラー = False
                ' A missing file, a first line other than trw-file, or a missing settings row all
                ' leave the tables as they were, with the error flag False.
                If File.Exists(TRW入力波フルパス) Then
                    Using r As New StreamReader(TRW入力波フルパス, System.Text.Encoding.GetEncoding("Shift_JIS"))
                        'ヘッダ行の読み込み
                        If r.ReadLine() <> "trw-file" Then Exit Sub
                        If DTVarious Is Nothing OrElse DTVarious.Rows.Count <= 0 Then Exit Sub
                        ' After the marker, the header lines come in a fixed order: registered
                        ' name, wave type, dT, step count, peak acceleration and memo.
                        DTVarious.Rows(0)("入力波ファイル名") = DGV登録入力波一覧.Item("ファイル名", 入力波ID).Value
                        DTVarious.Rows(0)("入力波登録名") = r.ReadLine()
                        DTVarious.Rows(0)("波の種類") = r.ReadLine()
                        DTVarious.Rows(0)("dT") = r.ReadLine()
                        DTVarious.Rows(0)("入力波STEP数") = r.ReadLine()
                        DTVarious.Rows(0)("最大加速度") = r.ReadLine()
                        DTVarious.Rows(0)("入力波ユーザーメモ") = r.ReadLine()

                        ' Count and interval are read back from the row just filled. A non-numeric
                        ' count gives 0, so no samples are loaded.
                        STEP数 = Mod_func.GetSafeDTtoInt(DTVarious, "入力波STEP数", 0, 0)        '情報更新済設定画面と同値
                        Dt = Mod_func.GetSafeDTtoDouble(DTVarious, "dT", 0, 0)                   '情報更新済設定画面と同値

                        If DT使用入力波 IsNot Nothing Then
                            DT使用入力波.Rows.Clear()

                            ' Each following line holds one sample. Time starts at one interval,
                            ' not zero: with dT 0.01 the rows get 0.01, 0.02, and so on.
                            For k As Integer = 1 To STEP数
                                Dim RecordMD As DataRow = DT使用入力波.NewRow
                                Dim cnt As Integer = k

                                RecordMD("TIme") = cnt * Dt
                                RecordMD("加速度") = r.ReadLine()

                                DT使用入力波.Rows.Add(RecordMD)
                            Next
                        End If
                    End Using
                End If

            Catch ex As Exception
                ' Read errors are written to the console; the partly loaded series is cleared and
                ' OK does not save it.
                Console.WriteLine(ex.Message)
                入力波読込エラー = True
                ' Samples loaded before a failure are discarded, so OK never saves a partial
                ' series.
                DT使用入力波?.Rows.Clear()
            End Try

        Else
            'データ採用なしの場合

            '情報クリア
            If DTVarious IsNot Nothing AndAlso DTVarious.Rows.Count > 0 Then
                DTVarious.Rows(0)("入力波ファイル名") = DBNull.Value
                DTVarious.Rows(0)("入力波登録名") = DBNull.Value
                DTVarious.Rows(0)("波の種類") = DBNull.Value
                DTVarious.Rows(0)("dT") = DBNull.Value
                DTVarious.Rows(0)("入力波STEP数") = DBNull.Value
                DTVarious.Rows(0)("最大加速度") = DBNull.Value
                DTVarious.Rows(0)("入力波ユーザーメモ") = DBNull.Value
            End If

            'データテーブルクリア
            DT使用入力波?.Rows.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the working list from the .trw files on disk, reading only the marker and the six
    ''' header lines of each file.
    ''' </summary>
    Private Sub 登録入力波一覧作成Me()

        '登録されている入力波A
        If Directory.Exists(TOP画面.WavePath) = True Then                         'TOP製品ディレクトリの登録の有無をチェック
            ' Subfolders are searched as well, but only the bare file name is kept. Loading and
            ' rewriting find the file again through Mod_FileReaWrite.TRWファイルパス.
            Dim FList As String() = Directory.GetFiles(TOP画面.WavePath, "*.trw", SearchOption.AllDirectories)

            ' When DS0's list or the wave folder is missing, the field keeps its previous table.
            If TOP画面.DS0?.DT登録入力波一覧 IsNot Nothing Then
                ' Clone copies only the schema, which gives an empty table with DS0's columns.
                DT登録入力波一覧 = TOP画面.DS0.DT登録入力波一覧.Clone         '入力波比較用
                DT登録入力波一覧.Rows.Clear()

                For Cnt As Integer = 0 To UBound(FList)

                    Try
                        Using R As New StreamReader(FList(Cnt), System.Text.Encoding.GetEncoding("Shift_JIS"))

                            ' Files whose first line is not trw-file are left out. Files that
                            ' cannot be opened or read are skipped by the empty Catch.
                            If R.ReadLine() = "trw-file" Then
                                Dim NewRecord As DataRow = DT登録入力波一覧.NewRow()

                                ' The header lines map to columns in the same order that 使用入力波作成
                                ' reads and TRWファイル書換 writes.
                                NewRecord("ファイル名") = Path.GetFileName(FList(Cnt))
                                NewRecord("登録名") = R.ReadLine()
                                NewRecord("波の種類") = R.ReadLine()
                                NewRecord("データ間隔") = R.ReadLine()
                                NewRecord("データ数") = R.ReadLine()
                                NewRecord("最大加速度") = R.ReadLine()
                                NewRecord("ユーザーメモ") = R.ReadLine()

                                DT登録入力波一覧.Rows.Add(NewRecord)
                            End If
                        End Using
                    Catch ex As Exception

                    End Try

                Next
            End If


        End If

    End Sub

    ''' <summary>
    ''' Writes edited header fields of the working list back into their .trw files. Only the six
    ''' header lines change; the marker and the samples are kept.
    ''' </summary>
    Private Sub TRWファイル書換()
        '登録情報編集
        書換エラー = False

        If DT登録入力波一覧 IsNot Nothing Then
            If TOP画面.DS0?.DT登録入力波一覧 IsNot Nothing Then
                Dim ItemCount As Integer = TOP画面.DS0.DT登録入力波一覧.Rows.Count - 1
                Dim encoding_sjis As Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

                ' Each cell is compared with the cell at the same row and column of DS0's list,
                ' the snapshot saved by the last データ登録. Working rows beyond DS0's row count are
                ' not compared.
                For Column As Integer = 0 To DT登録入力波一覧.Columns.Count - 1

                    For Row As Integer = 0 To DT登録入力波一覧.Rows.Count - 1

                        If Row <= ItemCount Then
                            ' Equals compares the boxed values, so a change of value type or a
                            ' switch to or from DBNull also counts as an edit.
                            If DT登録入力波一覧.Rows(Row).Item(Column).Equals(TOP画面.DS0.DT登録入力波一覧.Rows(Row).Item(Column)) = False Then
                                'trwファイル書換

                                Dim Fname As String = Mod_func.GetSafeDRtoString(DT登録入力波一覧.Rows(Row), "ファイル名", "")
                                Dim ReadPath As String = Mod_FileReaWrite.TRWファイルパス(TOP画面.WavePath, Fname)
                                Dim str As String = ""

                                Try
                                    If File.Exists(ReadPath) Then

                                        Using reader As New StreamReader(ReadPath, encoding_sjis)
                                            str = reader.ReadToEnd()
                                        End Using

                                        ' 行ごとに分割
                                        Dim lines() As String = str.Replace(vbCrLf, vbLf).Split(ControlChars.Lf, ControlChars.Cr)

                                        ' ヘッダ行が揃っている場合
                                        If lines.Length > 6 Then
                                            '変更されている行の修正-----------------------------------------------------
                                            lines(1) = Mod_func.GetSafeDRtoString(DT登録入力波一覧.Rows(Row), "登録名", "")
                                            lines(2) = Mod_func.GetSafeDRtoString(DT登録入力波一覧.Rows(Row), "波の種類", "")
                                            ' Numeric columns are written back through ToString of
                                            ' their stored values.
                                            lines(3) = DT登録入力波一覧.Rows(Row).Item("データ間隔").ToString()
                                            lines(4) = DT登録入力波一覧.Rows(Row).Item("データ数").ToString()
                                            lines(5) = DT登録入力波一覧.Rows(Row).Item("最大加速度").ToString()
                                            lines(6) = Mod_func.GetSafeDRtoString(DT登録入力波一覧.Rows(Row), "ユーザーメモ", "")

                                            ' The lines are rejoined with CRLF and the whole file
                                            ' is overwritten in Shift_JIS.
                                            str = String.Join(vbCrLf, lines)                        '文字列配列を一まとめにする

                                            Using writer As New StreamWriter(ReadPath, False, encoding_sjis)
                                                writer.Write(str)
                                            End Using

                                        End If
                                    End If

                                Catch ex As Exception
                                    書換エラー = True
                                End Try

                            End If
                        End If
                    Next

                Next

            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the registration dialog. After it closes, the list is rebuilt from disk so that newly
    ''' registered files appear.
    ''' </summary>
    Private Sub DT登録データ追加_Click(sender As Object, e As EventArgs) Handles DT登録データ追加.Click
        Using DLG As New 入力波データベース登録
            '位置
            DLG.StartPosition = FormStartPosition.CenterParent

            DLG.ShowDialog(TOP画面)
        End Using

        '登録されている入力波A
        Call 登録入力波一覧作成Me()
        ' SelectionChanged is muted during the rebind; the IDs are then found again by file name,
        ' because new files can shift rows. A name that is no longer found becomes -1.
        DGV登録入力波一覧イベント発生 = False
        DGV登録入力波一覧.DataSource = DT登録入力波一覧
        DGV登録入力波一覧イベント発生 = True

        採用中入力波ID = 入力波ID検索(採用中入力波ファイル名)     'INDEXをリビルド後の物に変更する
        選択入力波ID = 入力波ID検索(選択入力波ファイル名)         'INDEXをリビルド後の物に変更する

        Call 行着色(採用中入力波ID)
        Call セル選択(選択入力波ID)
        Call 使用入力波作成(選択入力波ID)
        Call グラフ描画(選択入力波ID)
        Call 入力波情報更新(選択入力波ID)

    End Sub

    Private Sub DGV登録入力波一覧_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV登録入力波一覧.CellValueChanged

        'データ間隔変更時
        If e.ColumnIndex = 3 AndAlso e.RowIndex >= 0 Then
            Call 入力波情報更新(選択入力波ID)
        End If

    End Sub

    Private Sub 採用中入力波ファイル名_着色()

        If 採用中入力波ファイル名 <> "" Then
            For 採用中入力波ID = 0 To DGV登録入力波一覧.Rows.Count - 1
                If Mod_func.GetSafeString(DGV登録入力波一覧.Item(0, 採用中入力波ID).Value, True) <> 採用中入力波ファイル名 Then
                Else
                    Exit For
                End If
            Next
            選択入力波ID = 採用中入力波ID
        Else
            選択入力波ID = -1
            採用中入力波ID = -1
        End If

        DGV登録入力波一覧.RowsDefaultCellStyle.BackColor = Color.Empty
        If 採用中入力波ID >= 0 AndAlso 採用中入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
            DGV登録入力波一覧.Rows(採用中入力波ID).DefaultCellStyle.BackColor = Color.LightSkyBlue
        End If

        If 選択入力波ID >= 0 AndAlso 選択入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
            DGV登録入力波一覧.CurrentCell = DGV登録入力波一覧.Item("登録名", 選択入力波ID)
        Else
            DGV登録入力波一覧.CurrentCell = Nothing
        End If

    End Sub

    ''' <summary>
    ''' 採用中入力波IDを着色する
    ''' </summary>
    Private Sub 行着色(ByVal 入力波ID As Integer)

        ' Clears the grid-wide row back color, then paints only the given row; -1 paints nothing.
        DGV登録入力波一覧.RowsDefaultCellStyle.BackColor = Color.Empty

        If 入力波ID >= 0 AndAlso 入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
            DGV登録入力波一覧.Rows(入力波ID).DefaultCellStyle.BackColor = Color.LightSkyBlue
        End If

    End Sub

    ''' <summary>
    ''' 選択入力波IDのセルに移動
    ''' </summary>
    Private Sub セル選択(ByVal 入力波ID As Integer)

        ' Making the 登録名 cell of the row current moves the grid's selection there; -1 clears the
        ' current cell.
        If 入力波ID >= 0 AndAlso 入力波ID <= DGV登録入力波一覧.Rows.Count - 1 Then
            DGV登録入力波一覧.CurrentCell = DGV登録入力波一覧.Item("登録名", 入力波ID)
        Else
            DGV登録入力波一覧.CurrentCell = Nothing
        End If

    End Sub

    Private Function 入力波ID検索(ByVal 入力波ファイル名 As String) As Integer

        入力波ID検索 = -1
        If 入力波ファイル名 = "" Then Return -1

        ' Scans the first grid column in view order and returns the first row with an equal name.
        ' If the same name is found in two subfolders, the first row wins.
        For Row As Integer = 0 To DGV登録入力波一覧.Rows.Count - 1
            Dim FileName As String = Mod_func.GetSafeString(DGV登録入力波一覧.Item(0, Row).Value, True)
            If FileName = 入力波ファイル名 Then
                Return Row
            End If
        Next

    End Function

    Private Sub DGV登録入力波一覧_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV登録入力波一覧.CellClick

        If e.RowIndex >= 0 Then
            ' The file name is taken from the clicked row at once, whether or not the ID below is
            ' updated.
            Dim Value As Object = DGV登録入力波一覧.Rows(e.RowIndex).Cells("ファイル名").Value
            選択入力波ファイル名 = Mod_func.GetSafeString(Value, True)

            ' Mono raises CellClick before it selects the clicked cell; taking the ID only from a
            ' selected cell leaves SelectionChanged to load the newly clicked wave.
            If DGV登録入力波一覧.CurrentCell IsNot Nothing AndAlso DGV登録入力波一覧.CurrentCell.Selected Then
                選択入力波ID = DGV登録入力波一覧.CurrentCell.RowIndex
            End If

        End If

    End Sub

    ''' <summary>
    ''' ソートされたらカーソルに元の選択位置を表示する
    ''' </summary>
    Private Sub DGV登録入力波一覧_Sorted(sender As Object, e As EventArgs) Handles DGV登録入力波一覧.Sorted

        ' The current column is kept, so the restored cursor stays in the column the user was in.
        Dim ColumnIndex As Integer = 0
        If DGV登録入力波一覧.CurrentCell IsNot Nothing Then
            ColumnIndex = DGV登録入力波一覧.CurrentCell.ColumnIndex
        End If

        '選択入力波情報の復元
        If String.IsNullOrEmpty(選択入力波ファイル名) = False Then
            ' Sorting moves rows, so the previewed row is found by file name, made current and
            ' scrolled to the top.
            For Each row As DataGridViewRow In DGV登録入力波一覧.Rows
                If Mod_func.GetSafeString(row.Cells("ファイル名").Value, True) = 選択入力波ファイル名 Then
                    DGV登録入力波一覧.CurrentCell = row.Cells(ColumnIndex)
                    row.Selected = True
                    DGV登録入力波一覧.FirstDisplayedScrollingRowIndex = row.Index
                    Exit For
                End If
            Next

        End If

        '採用中入力波の色付け
        If String.IsNullOrEmpty(採用中入力波ファイル名) = False Then
            For Each row As DataGridViewRow In DGV登録入力波一覧.Rows
                If Mod_func.GetSafeString(row.Cells("ファイル名").Value, True) = 採用中入力波ファイル名 Then
                    採用中入力波ID = row.Index
                    DGV登録入力波一覧.Rows(採用中入力波ID).DefaultCellStyle.BackColor = Color.Empty
                    DGV登録入力波一覧.Rows(採用中入力波ID).DefaultCellStyle.BackColor = Color.LightSkyBlue
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub DGV登録入力波一覧_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DGV登録入力波一覧.EditingControlShowing

        ' Any editor that is not a TextBox turns the numeric filter off.
        Dim tb = TryCast(e.Control, System.Windows.Forms.TextBox)
        If tb Is Nothing Then
            数値のみ入力 = False
            Return
        End If

        ' 対象列（データ間隔）のみ数値制限
        Me.数値のみ入力 = (DGV登録入力波一覧.CurrentCell.OwningColumn.Name = "データ間隔")

        ' 数値制限時は IME を無効にする
        tb.ImeMode = If(Me.数値のみ入力, ImeMode.Disable, ImeMode.NoControl)

        ' 新しいTextBoxにのみハンドラ登録（重複登録防止）
        If Me.編集TextBox IsNot tb Then
            Me.編集TextBox = tb
            AddHandler tb.KeyPress, AddressOf 編集TextBox_KeyPress
        End If


    End Sub

    Private Sub 編集TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Me.数値のみ入力 Then
            Dim tb = DirectCast(sender, TextBox)

            ' Control keys such as Backspace always pass.
            If Char.IsControl(e.KeyChar) Then
                Return
            End If

            If "0123456789".IndexOf(e.KeyChar) < 0 Then

                ' A decimal point is allowed only if none remains after the selection is removed.
                ' For "0.01" with ".01" selected, "." is accepted; with nothing selected, it is
                ' refused.
                Dim 残り文字列 As String = tb.Text.Remove(tb.SelectionStart, tb.SelectionLength)

                If e.KeyChar = "."c Then
                    If 残り文字列.Contains(".") Then
                        e.Handled = True
                    End If
                Else
                    ' Every other non-digit key is refused.
                    e.Handled = True
                End If

            End If
        End If

    End Sub

    Private Sub DGV登録入力波一覧_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles DGV登録入力波一覧.CellValidating

        If DGV登録入力波一覧.Columns(e.ColumnIndex).Name = "データ間隔" Then
            Dim v As Double

            ' Parsing uses the invariant culture, so "." is the decimal separator in any locale.
            ' Zero, negatives and non-numbers are rejected, and e.Cancel keeps the cell in edit
            ' mode.
            If Double.TryParse(Convert.ToString(e.FormattedValue).Trim(),
                            Globalization.NumberStyles.Float,
                            Globalization.CultureInfo.InvariantCulture,
                            v) = False OrElse v <= 0 Then
                MessageBox.Show("データ間隔は0より大きい数値で入力してください。",
                                "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
            End If

        End If

    End Sub

End Class
