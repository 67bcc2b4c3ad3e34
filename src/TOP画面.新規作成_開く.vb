' Resets the form's dataset DS1 to a blank project and opens analysis files (*.mrt) from the
' toolbar or menu, the sample folder, a drag-and-drop or the command line. 初期データ設定 empties each
' DataTable it finds and seeds it with one default row, or with one row per layer slot. 新規作成_Click
' calls it only after ConfirmAndSaveIfChanged succeeds and the current stream is closed, then
' refreshes the charts and range controls, and ends with AcceptChanges. The dialog and drag-drop
' paths run ConfirmAndSaveIfChanged before LoadDataFile, while the command-line path calls
' LoadDataFile directly.
Imports System.IO
Imports System.Numerics
Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each table is null-checked and cleared before it is filled, so a missing table is skipped
    ''' and a second call does not duplicate rows. Settings tables get exactly one row, and layer
    ''' tables get 層メモリ数 rows.
    ''' </summary>
    Private Sub 初期データ設定()
        Me.Text = SoftName

        ' DTCnf ends up with a single row that carries the program name and the version string
        ' from AppVer.
        If (Not DS1.DTCnf Is Nothing) Then
            DS1.DTCnf.Rows.Clear()
            Dim rcnf = DS1.DTCnf.NewRow
            rcnf("ソフト名") = SoftName
            rcnf("バージョン") = AppVer()
            DS1.DTCnf.Rows.Add(rcnf)
        End If

        ' Adds sixteen custom-colour entries, all white, stored as Win32 colour integers rather
        ' than Color values.
        If (Not DS1.DTカスタムカラー Is Nothing) Then
            DS1.DTカスタムカラー.Rows.Clear()
            For i As Integer = 0 To 15
                Dim r = DS1.DTカスタムカラー.NewRow
                ' ToWin32 packs the colour as R + G*256 + B*65536, so white (255,255,255) is
                ' stored as 16777215.
                r("カスタムカラー") = ColorTranslator.ToWin32(Color.FromArgb(255, 255, 255))
                DS1.DTカスタムカラー.Rows.Add(r)
            Next
        End If

        If (Not DS1.DTSetting Is Nothing) Then
            DS1.DTSetting.Rows.Clear()
            Dim rcnf = DS1.DTSetting.NewRow
            rcnf("Cut周波数") = 10.0#
            rcnf("水道Vs算定ひずみレベル") = 0.001
            rcnf("平滑化周波数") = 1.0#
            DS1.DTSetting.Rows.Add(rcnf)
        End If

        ' One row of base analysis settings; 重力加速度 is standard gravity, 9.80665.
        If (Not DS1.DT詳細設定_基本設定 Is Nothing) Then
            DS1.DT詳細設定_基本設定.Rows.Clear()
            Dim r = DS1.DT詳細設定_基本設定.NewRow
            r("複素剛性計算方法") = "Sorokin"
            r("収束最大回数") = 20
            r("収束誤差") = 5.0#
            r("重力加速度") = 9.80665
            r("水単重") = 10
            r("入力地震波調整SW") = "倍率指定"
            r("入力地震波調整値") = 1.0#
            r("解析方向数") = 1
            r("二方向平均方法") = 1
            r("表_対数設定") = "対数"
            r("表_超過時") = "接線連続"
            DS1.DT詳細設定_基本設定.Rows.Add(r)
        End If

        If (Not DS1.DT詳細設定_有効ひずみ算定設定 Is Nothing) Then
            DS1.DT詳細設定_有効ひずみ算定設定.Rows.Clear()
            Dim r = DS1.DT詳細設定_有効ひずみ算定設定.NewRow
            r("SHAKE_α") = 0.65
            r("FDEL_α") = 0.65
            r("FDEL_バンド幅") = 40
            r("FDEL_べき") = 1.0#
            r("DYNEQ_fe") = 6.0#
            r("DYNEQ_べき") = 2.0#
            r("DYNEQ_対数設定") = "直接γ実f対数"
            r("DYNEQ_γeo設定") = "0" '"0"：最小主せん断ひずみ振幅、"1"：最大せん断ひずみ振幅
            r("DYNEQ_γeo直接指定") = 0.0#
            r("DYNEQ_γeo倍率指定") = 0.0#
            r("DYNEQ_γeoべき") = 0.0# '丸め設定(0か1か2 → 小数第1位、第2位、第3位まで丸め)
            r("佐藤_hのf依存べき") = -0.7
            DS1.DT詳細設定_有効ひずみ算定設定.Rows.Add(r)
        End If

        If (Not DS1.DT詳細設定_解析出力設定 Is Nothing) Then
            DS1.DT詳細設定_解析出力設定.Rows.Clear()
            Dim r = DS1.DT詳細設定_解析出力設定.NewRow
            r("速度相対絶対") = "相対"
            r("せん断応力の算出方法") = "複素剛性" '"複素剛性","関数近似","SHAKE"
            r("応答スペクトル計算開始周期") = 0
            r("応答スペクトル計算終了周期") = 10
            r("応答スペクトル計算周期間隔") = 0.1
            r("ピーク出力個数") = 3
            DS1.DT詳細設定_解析出力設定.Rows.Add(r)
        End If

        ' DTVarious holds one row of project-wide values; the layer counts start at 0, and 入力波変更
        ' starts as True.
        If (Not DS1.DTVarious Is Nothing) Then
            DS1.DTVarious.Rows.Clear()
            Dim rVar = DS1.DTVarious.NewRow
            rVar("解析手法") = "SHAKE" 'SHAKE,DYNEQ-H型,Sorokin法,佐藤法,青柳法,MRT手法,FDEL-Iwamoto
            rVar("層数") = 0 'View.td_VariousのSetUp()にて指定の行列数を作成する。
            rVar("水位層") = 0 'View.td_VariousのSetUp()にて指定の行列数を作成する。
            rVar("地震波入力層") = 0 'View.td_VariousのSetUp()にて指定の行列数を作成する。
            rVar("入力波ファイル名") = ""
            rVar("波の種類") = ""
            rVar("入力波STEP数") = 0
            rVar("入力波STEP数_考慮範囲") = 0
            rVar("入力波考慮範囲_開始") = 0 'ms
            rVar("入力波考慮範囲_終了") = 10000 'ms
            rVar("入力波変更") = True
            rVar("入力波考慮範囲f_開始") = 0.1 '周波数単位はHZ
            rVar("入力波考慮範囲f_終了") = 20 '周波数単位はHZ
            rVar("入力波考慮範囲f_開始遷移帯幅") = 0.1 '1/oct単位
            rVar("入力波考慮範囲f_終了遷移帯幅") = 5 '1/oct単位
            rVar("dT") = 0.01
            ' DBNull marks values that are unknown until an input wave is loaded, as opposed to
            ' the zeros used for counts.
            rVar("最大加速度") = DBNull.Value
            rVar("入力波ユーザーメモ") = ""
            rVar("NN") = DBNull.Value
            DS1.DTVarious.Rows.Add(rVar)
        End If

        ' DT入力波 and DT入力波設定 are emptied here and emptied again below before each gets its default
        ' row; DT使用入力波 stays empty.
        If (Not DS1.DT入力波 Is Nothing) Then DS1.DT入力波.Rows.Clear()

        If (Not DS1.DT使用入力波 Is Nothing) Then DS1.DT使用入力波.Rows.Clear()

        If (Not DS1.DT入力波設定 Is Nothing) Then DS1.DT入力波設定.Rows.Clear()

        ' One row per layer memory slot. 層No and 材料ID are 1-based, so slot 0 becomes layer 1 using
        ' material 1.
        If (Not DS1.DTGrand Is Nothing) Then
            DS1.DTGrand.Rows.Clear()

            For rNo As Integer = 0 To 層メモリ数 - 1
                Dim r = DS1.DTGrand.NewRow
                r("層No") = rNo + 1
                r("深度") = DBNull.Value 'j
                r("層厚") = DBNull.Value 'j
                r("水位層") = False
                r("単重") = DBNull.Value 'j
                r("N値") = DBNull.Value
                r("c") = DBNull.Value 'j
                r("φ") = DBNull.Value 'j
                r("土質") = ""
                r("Vs") = DBNull.Value
                r("Gmax") = DBNull.Value
                r("Gmax拘束圧考慮") = DBNull.Value
                r("モデル") = "" '"弾性","土研砂質土","土研沖積粘土","土研洪積粘土","建築基準法砂土","建築基準法粘性土","双曲線モデル","H-Dモデル","RO","IGM"
                ' -1 matches a ComboBox SelectedIndex with nothing selected.
                r("モデルID") = -1 'ComboBoxDynaModel_SelectedIndex
                r("hmin") = DBNull.Value
                r("地震波入力層") = False
                r("σv") = DBNull.Value
                r("α") = 0.65
                r("hxω") = DBNull.Value
                r("h_ω") = DBNull.Value
                r("拘束圧") = 0
                r("拘束圧べき") = 0
                r("表指定リニア数") = 0
                r("散乱減衰Type") = "考慮しない" 'ListDampingtype
                r("f依存べき") = 0
                r("材料ID") = rNo + 1
                DS1.DTGrand.Rows.Add(r)
            Next rNo
        End If

        ' Writes a value only when the row's table has that column, because the DataRow indexer
        ' throws for an unknown column name; this lets one routine fill material tables whose
        ' schemas differ.
        Dim setColumn As Action(Of System.Data.DataRow, String, Object) =
            Sub(row, colName, value)
                If row.Table.Columns.Contains(colName) Then
                    row(colName) = value
                End If
            End Sub

        ' All material tables are cleared before the per-layer loop, so after it each table holds
        ' exactly 層メモリ数 rows.
        For Each dt In {DS1.DT材料Parameter, DS1.DT散乱減衰Parameter, DS1.DTMat弾性, DS1.DTMat土研砂質土, DS1.DTMat土研沖積粘土, DS1.DTMat土研洪積粘土, DS1.DTMat建築砂, DS1.DTMat建築粘土, DS1.DTMat双曲線モデル, DS1.DTMatHDモデル, DS1.DTMatROモデル}
            If (Not dt Is Nothing) Then dt.Rows.Clear()
        Next
        For rNo As Integer = 0 To 層メモリ数 - 1
            If (Not DS1.DT材料Parameter Is Nothing) Then
                Dim r = DS1.DT材料Parameter.NewRow
                ' Parameter columns are named "0" to "9"; any that a table lacks are skipped by
                ' setColumn rather than failing.
                For i As Integer = 0 To 9
                    setColumn(r, i.ToString, 0.0#)
                Next
                DS1.DT材料Parameter.Rows.Add(r)
            End If

            If (Not DS1.DT散乱減衰Parameter Is Nothing) Then
                Dim r = DS1.DT散乱減衰Parameter.NewRow
                For i As Integer = 0 To 9
                    setColumn(r, i.ToString, 0.0#)
                Next
                DS1.DT散乱減衰Parameter.Rows.Add(r)
            End If

            ' Each model table gets one row per layer, numbered by 材No = rNo + 1.
            For Each dt In {DS1.DTMat弾性, DS1.DTMat土研砂質土, DS1.DTMat土研沖積粘土, DS1.DTMat土研洪積粘土, DS1.DTMat建築砂, DS1.DTMat建築粘土, DS1.DTMat双曲線モデル, DS1.DTMatHDモデル, DS1.DTMatROモデル}
                If (Not dt Is Nothing) Then
                    Dim r = dt.NewRow
                    setColumn(r, "材No", rNo + 1)

                    ' Only the row for 材No 1 gets explicit radio and check settings; rows for
                    ' later layers keep the columns' own defaults.
                    If (rNo = 0) Then
                        If (dt Is DS1.DTMat双曲線モデル) OrElse (dt Is DS1.DTMatHDモデル) Then
                            setColumn(r, "RB_γr直接", 0)
                            setColumn(r, "CB_γr推定", True)
                            setColumn(r, "CB_c推定", True)
                            setColumn(r, "CB_φ推定", True)
                        ElseIf (dt Is DS1.DTMatROモデル) Then
                            setColumn(r, "RB_基準ひずみ", 1)
                        End If
                    End If

                    dt.Rows.Add(r)
                End If
            Next
        Next

        ' The three table-input tables are rebuilt from scratch, schema included. They get Double
        ' columns "1" to "リニアメモリ数" and one empty row per layer, so 3 slots would give columns "1",
        ' "2" and "3".
        For Each dt In {DS1.DT表指定γ, DS1.DT表指定G_Gmax, DS1.DT表指定h}
            If (Not dt Is Nothing) Then
                dt.Rows.Clear()
                dt.Columns.Clear()

                For i As Integer = 0 To リニアメモリ数 - 1
                    dt.Columns.Add((i + 1).ToString, GetType(Double))
                Next

                For rNo As Integer = 0 To 層メモリ数 - 1
                    ' Rows.Add with no values fills each column with its default, and these new
                    ' columns set none, so every cell starts as DBNull.
                    dt.Rows.Add()
                Next
            End If
        Next

        If (Not DS1.DTGrand設定 Is Nothing) Then
            DS1.DTGrand設定.Rows.Clear()
            Dim r = DS1.DTGrand設定.NewRow
            r("RB_Vs") = 1
            r("RB_Gmax") = 1
            DS1.DTGrand設定.Rows.Add(r)
        End If

        ' Reseeds DT入力波 with a single row whose acceleration is null.
        If (Not DS1.DT入力波 Is Nothing) Then
            DS1.DT入力波.Rows.Clear()
            Dim r = DS1.DT入力波.NewRow
            r("加速度") = DBNull.Value
            DS1.DT入力波.Rows.Add(r)
        End If

        If (Not DS1.DT入力波設定 Is Nothing) Then
            DS1.DT入力波設定.Rows.Clear()
            Dim r = DS1.DT入力波設定.NewRow
            r("RB_データ間隔") = 1
            DS1.DT入力波設定.Rows.Add(r)
        End If

        If (Not DS1.DTTOP画面_ChartSetting Is Nothing) Then
            DS1.DTTOP画面_ChartSetting.Rows.Clear()

            ' Names and X maxima are paired by index i, so the six arrays and the loop bound 5
            ' must stay the same length.
            Dim 名前s() As String = {"Chart入力波", "Chart応答加速度", "Chart応答速度", "Chart応答変位", "Chart応答せん断ひずみ", "Chart応答せん断応力"}
            Dim xMAXs() As Double = {100.0#, 10.0#, 1.0#, 100.0#, 0.1, 100.0#}
            For i As Integer = 0 To 5
                Dim r = DS1.DTTOP画面_ChartSetting.NewRow
                r("Chart名") = 名前s(i)
                ' With ToWin32, RGB (0,120,215) is stored as 0 + 120*256 + 215*65536 = 14120960.
                r("カラー") = ColorTranslator.ToWin32(Color.FromArgb(0, 120, 215))
                r("カラー透過率") = 255
                ' Only the first chart, the input wave, gets a symmetric Y range of -10 to 10; the
                ' response charts start at 0.
                r("Ymin") = If(i = 0, -10.0#, 0.0#)
                r("Ymax") = 10.0#
                r("Xmin") = 0.0#
                r("Xmax") = xMAXs(i)
                DS1.DTTOP画面_ChartSetting.Rows.Add(r)
            Next
        End If

        If (Not DS1.DT考慮範囲_ChartSetting Is Nothing) Then
            DS1.DT考慮範囲_ChartSetting.Rows.Clear()

            ' Index 0 is the time-history chart and gets Y -10 to 10 with X up to 10; index 1 is
            ' the Fourier chart and gets Y 0 to 10 with X up to 20.
            Dim 名前s() As String = {"Chart時刻歴a", "Chartフーリエa"}
            Dim xMAXs() As Double = {10.0, 20.0}
            For i As Integer = 0 To 1
                Dim r = DS1.DT考慮範囲_ChartSetting.NewRow
                r("Chart名") = 名前s(i)
                r("Ymin線形軸用") = If(i = 0, -10.0#, 0.0#)
                r("Ymax線形軸用") = 10.0#
                r("Xmin線形軸用") = 0.0#
                r("Xmax線形軸用") = xMAXs(i)
                r("Ymin対数軸用") = 0.1#
                r("Ymax対数軸用") = 10.0#
                r("Xmin対数軸用") = 0.1#
                r("Xmax対数軸用") = xMAXs(i)
                r("カラー1") = ColorTranslator.ToWin32(Color.Blue)
                r("カラー2") = ColorTranslator.ToWin32(Color.Red)
                r("カラー透過率") = 127.5
                r("Y軸対数表示") = False
                r("X軸対数表示") = False
                ' Set to "f" for these charts; among the charts seeded here, only the
                ' response-spectrum charts use "T".
                r("X軸TorF表示") = "f"
                DS1.DT考慮範囲_ChartSetting.Rows.Add(r)
            Next
        End If

        If (Not DS1.DT時刻歴_ChartSetting Is Nothing) Then
            DS1.DT時刻歴_ChartSetting.Rows.Clear()

            ' Eight chart rows share identical axis and colour defaults and differ only by name.
            Dim 名前s() As String = {"Chart時刻歴Ua", "Chart時刻歴Uv", "Chart時刻歴Ud", "Chart時刻歴γ", "Chart時刻歴τ", "Chart_τ_γ1", "Chart_τ_γ2", "Chart_τ_γ3"}
            For i As Integer = 0 To 7
                Dim r = DS1.DT時刻歴_ChartSetting.NewRow
                r("Chart名") = 名前s(i)
                r("Ymin線形軸用") = -100.0#
                r("Ymax線形軸用") = 100.0#
                r("Xmin線形軸用") = 0.0#
                r("Xmax線形軸用") = 300.0#
                r("カラー1") = ColorTranslator.ToWin32(Color.Red)
                r("カラー2") = ColorTranslator.ToWin32(Color.Blue)
                r("カラー3") = ColorTranslator.ToWin32(Color.Orange)
                r("カラー透過率") = 127.5
                ' -1 leaves every display-layer selector with nothing selected, like an empty
                ' ComboBox index.
                r("表示層1SelectedIndex") = -1
                r("表示層2SelectedIndex") = -1
                r("表示層3SelectedIndex") = -1
                DS1.DT時刻歴_ChartSetting.Rows.Add(r)
            Next
        End If

        If (Not DS1.DTスペクトル_ChartSetting Is Nothing) Then
            DS1.DTスペクトル_ChartSetting.Rows.Clear()

            Dim 名前s() As String = {"ChartスペクトルUa", "ChartスペクトルUv", "ChartスペクトルUd", "Chartスペクトルγ", "Chartスペクトルτ"}
            For i As Integer = 0 To 4
                Dim r = DS1.DTスペクトル_ChartSetting.NewRow
                r("Chart名") = 名前s(i)
                r("Ymin線形軸用") = 0.0#
                r("Ymax線形軸用") = 100.0#
                r("Xmin線形軸用") = 0.0#
                r("Xmax線形軸用") = 10.0#
                r("Ymin対数軸用") = 0.01#
                r("Ymax対数軸用") = 100.0#
                r("Xmin対数軸用") = 0.01#
                r("Xmax対数軸用") = 10.0#
                r("カラー1") = ColorTranslator.ToWin32(Color.Red)
                r("カラー2") = ColorTranslator.ToWin32(Color.Blue)
                r("カラー3") = ColorTranslator.ToWin32(Color.Orange)
                r("カラー透過率") = 127.5
                r("Y軸対数表示") = False
                r("X軸対数表示") = False
                r("X軸TorF表示") = "f"
                r("表示層1SelectedIndex") = -1
                r("表示層2SelectedIndex") = -1
                r("表示層3SelectedIndex") = -1
                DS1.DTスペクトル_ChartSetting.Rows.Add(r)
            Next
        End If

        If (Not DS1.DT応答スペクトル_ChartSetting Is Nothing) Then
            DS1.DT応答スペクトル_ChartSetting.Rows.Clear()

            Dim 名前s() As String = {"Chart応答スペクトルUa", "Chart応答スペクトルUv", "Chart応答スペクトルUd"}
            For i As Integer = 0 To 2
                Dim r = DS1.DT応答スペクトル_ChartSetting.NewRow
                r("Chart名") = 名前s(i)
                r("Ymin線形軸用") = 0.0#
                r("Ymax線形軸用") = 100.0#
                r("Xmin線形軸用") = 0.0#
                r("Xmax線形軸用") = 5.0#
                r("Ymin対数軸用") = 0.01#
                r("Ymax対数軸用") = 100.0#
                r("Xmin対数軸用") = 0.01#
                r("Xmax対数軸用") = 10.0#
                r("カラー1") = ColorTranslator.ToWin32(Color.Red)
                r("カラー2") = ColorTranslator.ToWin32(Color.Blue)
                r("カラー3") = ColorTranslator.ToWin32(Color.Orange)
                r("カラー透過率") = 127.5
                r("Y軸対数表示") = False
                r("X軸対数表示") = False
                r("X軸TorF表示") = "T" '応答値解析 TorF表示用
                r("表示層1SelectedIndex") = -1
                r("表示層2SelectedIndex") = -1
                r("表示層3SelectedIndex") = -1
                DS1.DT応答スペクトル_ChartSetting.Rows.Add(r)
            Next
        End If

        If (Not DS1.DT増幅比_ChartSetting Is Nothing) Then
            DS1.DT増幅比_ChartSetting.Rows.Clear()
            Dim r = DS1.DT増幅比_ChartSetting.NewRow
            r("Chart名") = "Chart増幅比"
            r("Ymin線形軸用") = 0.0#
            r("Ymax線形軸用") = 10.0#
            r("Xmin線形軸用") = 0.0#
            r("Xmax線形軸用") = 10.0#
            r("Ymin対数軸用") = 0.01#
            r("Ymax対数軸用") = 10.0#
            r("Xmin対数軸用") = 0.01#
            r("Xmax対数軸用") = 10.0#
            r("カラー1") = ColorTranslator.ToWin32(Color.Red)
            r("カラー2") = ColorTranslator.ToWin32(Color.Blue)
            r("カラー3") = ColorTranslator.ToWin32(Color.Orange)
            r("カラー透過率") = 127.5
            r("Y軸対数表示") = False
            r("X軸対数表示") = False
            r("X軸TorF表示") = "f"
            r("表示層1SelectedIndex") = -1
            r("表示層2SelectedIndex") = -1
            r("表示層3SelectedIndex") = -1
            DS1.DT増幅比_ChartSetting.Rows.Add(r)
        End If

        ' Marker tables are only emptied, with no default row, so a new project starts without
        ' markers.
        If (Not DS1.DT時刻歴_グラフマーカーUavd Is Nothing) Then DS1.DT時刻歴_グラフマーカーUavd.Rows.Clear()

        If (Not DS1.DTスペクトル_グラフマーカーUavd Is Nothing) Then DS1.DTスペクトル_グラフマーカーUavd.Rows.Clear()

        If (Not DS1.DTスペクトル_グラフマーカーγτ Is Nothing) Then DS1.DTスペクトル_グラフマーカーγτ.Rows.Clear()

        If (Not DS1.DT応答スペクトル_グラフマーカーUavd Is Nothing) Then DS1.DT応答スペクトル_グラフマーカーUavd.Rows.Clear()

        If (Not DS1.DT増幅比_グラフマーカー Is Nothing) Then DS1.DT増幅比_グラフマーカー.Rows.Clear()

        ' Sets every column to False whatever the column count, so the single row has no null
        ' flags.
        If (Not DS1.DT報告書設定 Is Nothing) Then
            DS1.DT報告書設定.Rows.Clear()
            Dim r = DS1.DT報告書設定.NewRow
            For Each c As DataColumn In DS1.DT報告書設定.Columns
                r(c) = False
            Next
            DS1.DT報告書設定.Rows.Add(r)
        End If

        ' Same all-False row for DTデータ済, so no data is counted as present in a new project.
        If (Not DS1.DTデータ済 Is Nothing) Then
            DS1.DTデータ済.Rows.Clear()
            Dim r = DS1.DTデータ済.NewRow
            For Each c As DataColumn In DS1.DTデータ済.Columns
                r(c) = False
            Next
            DS1.DTデータ済.Rows.Add(r)
        End If

        ' These complex-value tables lose their columns as well as their rows. Unlike the tables
        ' above they are not null-checked, so each one must exist.
        DS1.DT入射波E_RE.Columns.Clear()
        DS1.DT入射波E_IM.Columns.Clear()
        DS1.DT反射波F_RE.Columns.Clear()
        DS1.DT反射波F_IM.Columns.Clear()
        DS1.DT複素波数K_RE.Columns.Clear()
        DS1.DT複素波数K_IM.Columns.Clear()
        DS1.DT複素剛性G_RE.Columns.Clear()
        DS1.DT複素剛性G_IM.Columns.Clear()
        DS1.DTcfγ_RE.Columns.Clear()
        DS1.DTcfγ_IM.Columns.Clear()

        ' ReDim without Preserve discards the old contents; each array restarts with three default
        ' elements (0 to 2), and ω restarts with one.
        ReDim cE(2), cF(2), cK(2), cG(2)
        ReDim c入力波Ca_EF_基準層(2), c入力波Cd_EF_基準層(2)
        ReDim ω(0)
        ReDim cCγ(2)
    End Sub

    ''' <summary>
    ''' The order matters: a declined save aborts before anything changes, and the stream is closed
    ''' and the path cleared before the data are wiped and reseeded.
    ''' </summary>
    Private Sub 新規作成_Click(sender As Object, e As EventArgs) Handles NewToolStripButton.Click, NewToolStripMenuItem.Click
        'ファイル保存処理
        If Not ConfirmAndSaveIfChanged() Then Exit Sub

        ' 現在のファイルを閉じる
        CloseCurrentFileStream()

        '基本データ削除
        OpenFilePath = ""
        ' DataSet.Clear removes the rows of every table but keeps the schemas, which 初期データ設定 then
        ' fills again.
        DS1.Clear()
        初期データ設定()
        初期設定()
        ' Sets both axes to automatic on each chart that has a chart area, so old zoom ranges do
        ' not carry over.
        Dim charts() As System.Windows.Forms.DataVisualization.Charting.Chart = {Chart入力波, Chart応答加速度, Chart応答速度, Chart応答変位, Chart応答せん断ひずみ, Chart応答せん断応力}
        For Each ch In charts
            If (ch IsNot Nothing) AndAlso (ch.ChartAreas.Count > 0) Then
                Y軸範囲自動(ch)
                X軸範囲自動(ch)
            End If
        Next
        表示更新()
        入力波情報更新()
        Call PictureBox1_Init()

        '入力層設定項目CB
        CB入力層設定()

        ボタンONOFF()
        ボタンONOFF_考慮範囲()

        ' The considered range starts as the whole X axis of the input-wave chart. The same start
        ' and end values go to the limits, the numeric inputs, the slider, the chart split and the
        ' table while the linkage flag is off, and the flag is set back on afterwards.
        If (Chart入力波.ChartAreas.Count > 0) Then
            Dim Xmin As Double = Chart入力波.ChartAreas(0).AxisX.Minimum
            Dim Xmax As Double = Chart入力波.ChartAreas(0).AxisX.Maximum
            Dim 開始Time As Double = Xmin
            Dim 終了Time As Double = Xmax

            開始Time_old = 開始Time
            終了Time_old = 終了Time

            連動_解析考慮範囲NUDxRangeSlider = False

            解析考慮範囲_MaxMin設定(Xmin, Xmax)
            入力規制(開始Time, 終了Time, Xmin, Xmax)
            解析考慮範囲_NUDセット(開始Time, 終了Time)
            解析考慮範囲_スライダーセット(開始Time, 終了Time)
            解析考慮範囲_Chartスプリットセット(開始Time, 終了Time)
            解析考慮範囲_DTセット(開始Time, 終了Time)

            UpdateRangeSliderPosition()

            連動_解析考慮範囲NUDxRangeSlider = True
        End If

        ' Marks the input wave as changed again after the refresh steps, guarded in case DTVarious
        ' or its row is missing.
        If (DS1.DTVarious IsNot Nothing) AndAlso (DS1.DTVarious.Rows.Count > 0) Then
            DS1.DTVarious(0)("入力波変更") = True
        End If

        フォームタイトル()
        ' AcceptChanges comes last so every seeded row is Unchanged; DataSet.HasChanges then
        ' reports False until the user edits something.
        DS1.AcceptChanges()
    End Sub

    Private Sub データファイルロード_開くClick(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        ' The normal open starts in the last folder and passes True for updateLastFolder, while
        ' the sample open below passes False.
        Dim initialPath As String = My.Settings.LastFolder

        ShowDialog_DataFile("ファイルを開く", initialPath, True)
    End Sub

    Private Sub データファイルロード_開くSampleClick(ByVal sender As Object, ByVal e As EventArgs) Handles サンプルを開くOToolStripMenuItem.Click
        ShowDialog_DataFile("サンプルファイルを開く", SmplPath, False)
    End Sub

    ''' <summary>
    ''' Offers the copy cursor only for file drops; any other dragged data is refused.
    ''' </summary>
    Private Sub データファイルロード_FormDragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragEnter
        If (Not e.Data Is Nothing) AndAlso e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub データファイルロード_FormDragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragDrop
        ' TryCast yields Nothing when the drop is not a string array. Only the first dropped file
        ' is used, and the check ignores case, so ".MRT" passes.
        Dim files() As String = TryCast(e.Data.GetData(DataFormats.FileDrop), String())
        If (Not files Is Nothing) AndAlso (files.Length > 0) Then
            Dim droppedPath = files(0)
            ' The file is checked before asking about unsaved data, so an invalid drop never
            ' triggers a save prompt.
            If (Not File.Exists(droppedPath)) OrElse (Not String.Equals(Path.GetExtension(droppedPath), ".mrt", StringComparison.OrdinalIgnoreCase)) Then
                MessageBox.Show("ファイルが開けませんでした。有効な解析データファイル(*.mrt)を指定してください。",
                                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If Not ConfirmAndSaveIfChanged() Then Return
            LoadDataFile(droppedPath, True)
        End If
    End Sub

    Private Sub データファイルロード_データファイルから起動()
        If My.Application.CommandLineArgs.Count = 0 Then Exit Sub

        ' Joins all arguments with spaces and strips quotes at both ends, rebuilding a path with
        ' spaces that arrived split into several arguments; for example {"C:\My", "Data.mrt"}
        ' becomes "C:\My Data.mrt".
        Dim filePath As String = String.Join(" ", My.Application.CommandLineArgs).Trim(""""c).Trim()

        '--- フォールバック ---
        If (Not File.Exists(filePath)) AndAlso (My.Application.CommandLineArgs.Count > 1) Then
            Dim parts As New List(Of String)()
            For Each p In My.Application.CommandLineArgs
                parts.Add(p.Trim(""""c))
            Next
            filePath = String.Join(" ", parts)
        End If
        '--- フォールバックここまで ---

        If (Not String.IsNullOrEmpty(filePath)) AndAlso File.Exists(filePath) Then
            If Not String.Equals(Path.GetExtension(filePath), ".mrt", StringComparison.OrdinalIgnoreCase) Then
                MessageBox.Show("指定されたファイルは有効な拡張子（.mrt）ではありません。",
                                "ファイルオープンエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            LoadDataFile(filePath, True)
        End If
    End Sub

    Private Sub ShowDialog_DataFile(dialogTitle As String, 初期OpenFilePath As String, updateLastFolder As Boolean)
        Using ofd As New System.Windows.Forms.OpenFileDialog()
            ' 初期位置の設定
            If (Not String.IsNullOrEmpty(初期OpenFilePath)) AndAlso Directory.Exists(初期OpenFilePath) Then
                ofd.InitialDirectory = 初期OpenFilePath
            Else
                ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End If

            ' フィルタの設定 (MRT + All)
            ofd.Filter = "MRTファイル(*.mrt)|*.mrt|すべてのファイル(*.*)|*.*"
            ' FilterIndex is 1-based, so 1 selects the MRT filter rather than all files.
            ofd.FilterIndex = 1
            ofd.Title = dialogTitle
            ' RestoreDirectory puts the process's current directory back after the dialog closes.
            ofd.RestoreDirectory = True
            ofd.CheckPathExists = True

            ' ダイアログ表示
            If ofd.ShowDialog() <> DialogResult.OK Then Exit Sub

            ' 未保存データの確認
            If Not ConfirmAndSaveIfChanged() Then Exit Sub

            ' ファイルの読み込み処理
            LoadDataFile(ofd.FileName, updateLastFolder)
        End Using
    End Sub
End Class
