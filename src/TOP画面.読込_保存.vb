' Loads and saves the form's dataset as GZip-compressed XML, and keeps a read handle on the open
' file between operations. Loading reads into a clone of DS1 and reshapes the per-case and
' per-layer columns before reading the XML a second time. It then swaps the clone in, clears
' dependent results and rebuilds the input-wave arrays and charts. Saving first copies the complex
' arrays into tables through 中間変数DT登録, then writes a temporary file and moves or replaces the
' target. The held stream is released before that swap and reopened after it. OpenFilePath,
' SFDflag and My.Settings.LastFolder are the state the load, confirm and save paths share.
Imports System.IO
Imports System.IO.Compression
Imports System.Numerics
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    '計算地点での波動の計算用変数
    '応答解析用変数 1/3
    '解析モデル及び地震波の定義に関する諸量
    '応答解析用変数 2/3

    ' DataVisualization.Charting.Chart コントロール宣言

    Private Sub LoadDataFile(ByVal targetFilePath As String, Optional ByVal updateLastFolder As Boolean = True)
        ' dsReplaced becomes True only after DS1 points at the new data, so a failure while
        ' reading leaves the previous DS1 and stream alone, and only later failures close the
        ' stream and roll back.
        Dim dsReplaced As Boolean = False
        Try
            ' DS1の構造を複製（読み込み先）
            Dim tempDS As DS1 = CType(DS1.Clone, DS1)

            ' ファイルからデータを読み込む
            Using zipped_FS As FileStream = New FileStream(targetFilePath, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' Reading into tempDS rather than DS1 means a file that STREAMtoDT_DataFile
                ' rejects aborts before any result data or variable below is cleared.
                STREAMtoDT_DataFile(zipped_FS, tempDS)
            End Using

            ' 読み込み成功、一次データに関連する一次・二次の結果データを初期化
            計算結果消去_一次結果()
            計算結果消去_二次結果()

            '関連する変数を初期化
            ω = Nothing
            ' These cached arrays are cleared together with ω before データセットアップ passes all three to
            ' 準備計算 for the newly loaded data.
            _iω = Nothing
            _negω2 = Nothing

            ' DS1を更新
            DS1 = CType(tempDS.Copy(), DS1)
            ' From here on the catch treats DS1 as holding the new file.
            dsReplaced = True
            ' Marks the loaded rows as unchanged, so the RejectChanges in the catch only reverts
            ' edits made after this point, such as the ソフト名 write and the flags set in データセットアップ.
            DS1.AcceptChanges()

            ' 開いたファイルパスを保持
            If updateLastFolder Then
                OpenFilePath = targetFilePath ' ユーザー操作時はファイルパスを更新
            Else
                ' With an empty OpenFilePath, a later 上書き保存 goes to the save dialog instead of
                ' writing over the loaded file.
                OpenFilePath = "" ' 自動保存時はファイルパスをクリア（更新しない）
            End If

            ' 必要なデータ初期設定の処理
            If DS1.DTCnf.Rows.Count > 0 Then
                ' STREAMtoDT_DataFile has already rejected files whose stored name differs from
                ' SoftName, so the value written here matches the one read.
                DS1.DTCnf.Rows(0)("ソフト名") = SoftName
                中間変数DT復元()
            End If
            データセットアップ() ' グラフ描画等を行う関数

            ' フォームタイトルを更新
            フォームタイトル()

            ' --- ファイルストリームとリーダー操作 ---
            If updateLastFolder Then ' ユーザー操作かの判定に updateLastFolder フラグを使用
                ' ★最終フォルダの設定を追加
                Dim folderPath As String = FolderPathチェック付生成(targetFilePath)
                ' The folder is stored only when it exists, so the save dialog can fall back to
                ' the Personal folder otherwise.
                If Not String.IsNullOrEmpty(folderPath) AndAlso IO.Directory.Exists(folderPath) Then
                    My.Settings.LastFolder = folderPath
                    My.Settings.Save()
                End If

                ' ユーザー操作時はストリームを開く
                If Not OpenExclusiveStream(targetFilePath) Then
                    ' The data is already loaded at this point, so a failure to get the handle is
                    ' reported as a warning and the load stands.
                    MessageBox.Show("ファイルは開けましたが、独占ロックの確保に失敗しました。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                ' 自動保存時はストリームを開かない（既存のものも閉じる）
                CloseCurrentFileStream()
            End If
            ' 読み込んだデータで変更をクリア
            DS1.AcceptChanges() ' 読み込み自体では変更フラグを立てない
        Catch ex As Exception
            ' ファイルストリームが開かれていればクローズ
            If dsReplaced Then CloseCurrentFileStream()
            ' 読み込み失敗時の処理
            MessageBox.Show("ファイルを開く際にエラーが発生しました。", "ファイルオープンエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Reverts changes made since the AcceptChanges after the swap; the loaded data itself
            ' stays in DS1.
            If dsReplaced Then DS1?.RejectChanges() ' 読み込み中の未確定変更を破棄
        End Try
    End Sub

    ' ★追加: キャンセル可能な保存確認処理
    ' 戻り値: 処理を続行するなら True, キャンセルするなら False
    Private Function ConfirmAndSaveIfChanged() As Boolean
        ' A missing dataset or one with no pending changes lets the caller continue without
        ' asking.
        If DS1 Is Nothing OrElse Not DS1.HasChanges() Then Return True ' 変更がないなら続行

        ' The path is read once so that every branch below works with the same value.
        Dim currentPath As String = OpenFilePath ' 現在開いているパスを保持
        Dim userChoice = MessageBox.Show(
        "現在のデータは保存されていません。保存しますか？",
        "確認",
        MessageBoxButtons.YesNoCancel,
        MessageBoxIcon.Warning,
        MessageBoxDefaultButton.Button1)

        Select Case userChoice
            Case DialogResult.Yes ' 保存
                ' "None" is treated like an empty path, as in OpenExclusiveStream and 上書き保存_Click.
                If String.IsNullOrEmpty(currentPath) OrElse currentPath = "None" Then
                    ' パスがない場合は名前を付けて保存
                    セーブファイルダイアログ()
                    ' SFDflag is set by セーブファイルダイアログ and is True only when a file was chosen and
                    ' Save succeeded. Cancelling the dialog or a failed save therefore stops the
                    ' caller.
                    Return SFDflag ' ダイアログでOK(True)が返ってくれば続行
                Else
                    ' パスがあれば上書き保存 (Saveメソッドで失敗する可能性あり)
                    Try
                        ' Save releases and reopens the held stream itself, and it rethrows on
                        ' failure, which leads to the catch below.
                        Save(currentPath)
                        Return True ' 保存成功なら続行
                    Catch ex As Exception
                        ' After a failed overwrite, the user is offered Save As, and the outcome
                        ' again decides whether the caller continues.
                        MessageBox.Show("保存に失敗しました。別名で保存してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' 保存失敗時は「名前を付けて保存」を促す
                        セーブファイルダイアログ()
                        Return SFDflag ' ダイアログでOK(True)が返ってくれば続行
                    End Try
                End If

            Case DialogResult.No ' 保存しない（変更破棄）
                ' Choosing No discards nothing here; the caller goes on and the unsaved changes
                ' are lost only if it replaces the data.
                Return True ' 保存しないなら続行

            Case DialogResult.Cancel ' キャンセル
                Return False ' 処理を中止

            ' Any other dialog result is treated like Cancel.
            Case Else ' 念のため
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Decompresses the whole file and reads the XML twice. The first read supplies the software
    ''' name, the case-name tables and the layer count needed to reshape the dynamic columns. After
    ''' that reshaping the tables are cleared and read again, so the values land in the rebuilt
    ''' columns. Every validation failure throws, and LoadDataFile handles the exception.
    ''' </summary>
    Private Sub STREAMtoDT_DataFile(ByVal fs As FileStream, ByRef targetDS As DS1)

        ' --- ストリームの位置をリセット ---
        fs.Position = 0

        ' --- バイト配列の読み込み ---
        Dim fileBytes As Byte()
        ' CInt limits the file size to the Integer range. A zero-length file gives an empty array,
        ' and the read loop is then skipped.
        ReDim fileBytes(CInt(fs.Length) - 1)
        Dim totalRead As Integer = 0
        Dim fileLength = fileBytes.Length
        ' FileStream.Read may return fewer bytes than requested, so reading repeats until the
        ' array is full.
        While totalRead < fileLength
            Dim bytesRead As Integer = fs.Read(fileBytes, totalRead, fileLength - totalRead)
            If bytesRead = 0 Then
                ' A zero return before the expected length means the file became shorter while it
                ' was being read.
                Throw New System.IO.EndOfStreamException("ファイルの読み込み途中でストリームの終端に達しました。")
            End If
            totalRead += bytesRead
        End While

        ' --- 解凍とXML読み込み ---
        Dim decompressedXml As String = String.Empty
        Using msRead As New MemoryStream(fileBytes)
            Using gzip As New GZipStream(msRead, CompressionMode.Decompress)
                ' The reader's default encoding is UTF-8, which matches the UTF-8 bytes that Save
                ' compresses.
                Using reader As New StreamReader(gzip)
                    decompressedXml = reader.ReadToEnd()
                End Using
            End Using
        End Using

        ' --- データセットのクリアと XML データ読み込み ---
        targetDS.Clear()
        Using stringReader As New StringReader(decompressedXml)
            targetDS.ReadXml(stringReader)
        End Using

        ' --- ソフト名チェック ---
        If targetDS.DTCnf.Rows.Count = 0 OrElse
       IsDBNull(targetDS.DTCnf(0)("ソフト名")) OrElse
       targetDS.DTCnf(0)("ソフト名").ToString() <> SoftName Then
            ' The file is rejected if it has no configuration row, a null name, or a name other
            ' than SoftName.
            Throw New System.IO.InvalidDataException("対応していない形式のファイル、またはソフト名が一致しません。")
        End If

        ' --- カラム再構築の実行 ---
        ' 時刻歴関連
        RebuildCaseColumns(targetDS.DT時刻歴_結果Ua, targetDS.DT時刻歴_ケース名Uavd, 1)
        RebuildCaseColumns(targetDS.DT時刻歴_結果Uv, targetDS.DT時刻歴_ケース名Uavd, 1)
        RebuildCaseColumns(targetDS.DT時刻歴_結果Ud, targetDS.DT時刻歴_ケース名Uavd, 1)
        RebuildCaseColumns(targetDS.DT時刻歴_結果γ, targetDS.DT時刻歴_ケース名γτ, 1)
        RebuildCaseColumns(targetDS.DT時刻歴_結果τ, targetDS.DT時刻歴_ケース名γτ, 1)

        ' スペクトル関連
        RebuildCaseColumns(targetDS.DTスペクトル_結果Ua, targetDS.DTスペクトル_ケース名Uavd, 2)
        RebuildCaseColumns(targetDS.DTスペクトル_結果Uv, targetDS.DTスペクトル_ケース名Uavd, 2)
        RebuildCaseColumns(targetDS.DTスペクトル_結果Ud, targetDS.DTスペクトル_ケース名Uavd, 2)
        RebuildCaseColumns(targetDS.DTスペクトル_結果γ, targetDS.DTスペクトル_ケース名γτ, 2)
        RebuildCaseColumns(targetDS.DTスペクトル_結果τ, targetDS.DTスペクトル_ケース名γτ, 2)

        ' 応答スペクトル関連
        RebuildCaseColumns(targetDS.DT応答スペクトル_結果Ua, targetDS.DT応答スペクトル_ケース名, 2)
        RebuildCaseColumns(targetDS.DT応答スペクトル_結果Uv, targetDS.DT応答スペクトル_ケース名, 2)
        RebuildCaseColumns(targetDS.DT応答スペクトル_結果Ud, targetDS.DT応答スペクトル_ケース名, 2)

        ' 増幅比関連
        RebuildCaseColumns(targetDS.DT増幅比_結果, targetDS.DT増幅比_ケース名, 2)

        ' --- 層数取得と動的カラム再構築 ---
        If targetDS.DTVarious.Rows.Count > 0 AndAlso Not IsDBNull(targetDS.DTVarious.Rows(0)("層数")) Then
            ' CInt throws on a non-numeric layer count, and that aborts the load like any other
            ' validation failure.
            Dim layerNums As Integer = CInt(targetDS.DTVarious.Rows(0)("層数"))
            層数 = layerNums

            Dim layerDependentTables As DataTable() = {
            targetDS.DT入射波E_RE, targetDS.DT入射波E_IM,
            targetDS.DT反射波F_RE, targetDS.DT反射波F_IM,
            targetDS.DT複素波数K_RE, targetDS.DT複素波数K_IM,
            targetDS.DT複素剛性G_RE, targetDS.DT複素剛性G_IM,
            targetDS.DTcfγ_RE, targetDS.DTcfγ_IM
        }

            ' In each layer table, every column whose name starts with "LAY" (ignoring case) is
            ' removed and LAY1..LAYn are added as Double; other columns stay. For example, 層数 = 3
            ' leaves the fixed columns plus LAY1, LAY2, LAY3.
            For Each table As DataTable In layerDependentTables
                ' 既存の LAY* で始まるカラムを末尾から削除
                For j As Integer = table.Columns.Count - 1 To 0 Step -1
                    If table.Columns(j).ColumnName.StartsWith("LAY", StringComparison.OrdinalIgnoreCase) Then
                        table.Columns.RemoveAt(j)
                    End If
                Next
                ' 新しい LAY カラムを追加
                For j As Integer = 1 To layerNums
                    table.Columns.Add("LAY" & j.ToString, GetType(Double))
                Next
            Next
        Else
            ' Without a layer count the per-layer tables cannot be shaped, so the file is
            ' rejected.
            Throw New System.IO.InvalidDataException("ファイル内に必要な層数情報が見つかりません。")
        End If

        ' --- データセットの最終クリアと XML データ再読み込み ---
        targetDS.Clear()
        Using stringReader As New StringReader(decompressedXml)
            ' Second read into the reshaped schema; rows and columns that the first read filled
            ' are gone after the Clear above.
            targetDS.ReadXml(stringReader)
        End Using
        ' Loaded rows count as unchanged, so the copy into DS1 starts without pending changes.
        targetDS.AcceptChanges()

    End Sub

    ' --- ヘルパー関数: DataTableの追加カラムを再構築 ---
    Private Shared Sub RebuildCaseColumns(targetTable As DataTable, caseTable As DataTable, fixedColumnCount As Integer)
        ' RemoveAt は大きいインデックスから指定して削除するため、ループを逆順にする
        For i As Integer = targetTable.Columns.Count - 1 To fixedColumnCount Step -1 ' 後ろから削除する
            ' Removing from the highest index downward keeps the remaining indices valid. With 5
            ' columns and fixedColumnCount 2, indices 4, 3 and 2 are removed.
            targetTable.Columns.RemoveAt(i)
        Next
        ' 必要なケース数の列を追加
        For Each rowCase As DataRow In caseTable.Rows
            ' Null case names are skipped, and the Contains check adds a repeated name only once.
            If Not IsDBNull(rowCase("ケース名")) Then
                Dim CaseName As String = rowCase("ケース名").ToString()
                ' すでに同名の列が存在しないことを保証
                If Not targetTable.Columns.Contains(CaseName) Then
                    targetTable.Columns.Add(CaseName, GetType(Double))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs only if DTVarious and DTデータ済 each have a row and DTTOP画面_ChartSetting has at least six
    ''' rows, one for each chart index used below. It rebuilds the reference-layer input-wave arrays
    ''' when the stored wave type, input layer and layer count are all present and valid, and
    ''' records the outcome in 一次元地盤応答解析. It then redraws the charts, applies the saved axis, colour
    ''' and range settings, and refreshes the controls.
    ''' </summary>
    Private Sub データセットアップ()

        If DS1.DTVarious IsNot Nothing AndAlso DS1.DTVarious.Rows.Count > 0 AndAlso
       DS1.DTデータ済 IsNot Nothing AndAlso DS1.DTデータ済.Rows.Count > 0 AndAlso
    DS1.DTTOP画面_ChartSetting IsNot Nothing AndAlso DS1.DTTOP画面_ChartSetting.Rows.Count >= 6 Then

            Dim rowSave As DS1.DTVariousRow = DS1.DTVarious(0)
            Dim rowDataSave As DS1.DTデータ済Row = DS1.DTデータ済(0)
            'Chartの使用範囲を動的に設定

            Dim 表面層 As Integer = 0
            Dim 下方層厚 As Double = 0
            Dim 下方層 As Integer = 0
            Dim 透過率 As Integer = 0

            Dim cCf As Complex()(), cCγb As Complex()()
            Dim ρ() As Double
            Dim 解析層数 As Integer = 1
            ' 変数の初期化
            準備計算(表面層, 下方層厚, 下方層, 透過率, cCf, cCγb, ρ, Me.ω, Me._iω, Me._negω2, 解析層数)

            ' cE is the form's field, and cCf comes back from 準備計算. Without either, the flag in
            ' DTデータ済 is left as loaded.
            If cCf IsNot Nothing AndAlso cE IsNot Nothing Then

                Dim is波の種類 As Boolean = Not IsDBNull(rowSave("波の種類"))
                Dim is入力層 As Boolean = Not IsDBNull(rowSave("地震波入力層"))
                Dim is層数 As Boolean = Not IsDBNull(rowSave("層数"))

                If is波の種類 AndAlso is入力層 AndAlso is層数 Then

                    ' ------------------------------
                    ' 2. 地震波入力層 ---------------
                    ' ------------------------------
                    Dim rep入力層 As Integer = CInt(rowSave("地震波入力層"))
                    ' rep入力層は、以下の条件を満たす必要がある
                    ' 1以上の整数      rep入力層 >=1
                    ' 層数以下         rep入力層 <= 層数

                    ' ------------------------
                    ' 3. 層数 ---------------
                    ' ------------------------
                    Dim rep層数 As Integer = CInt(rowSave("層数"))
                    ' The input layer is used below as the zero-based index rep入力層 - 1, so it must
                    ' lie between 1 and the layer count.
                    If rep入力層 <= rep層数 AndAlso rep入力層 >= 1 Then

                        '新しいA配列を用意する
                        ReDim c入力波Ca_EF_基準層(解析層数)
                        ' Both arrays get indices 0..解析層数; the loop starts at 1, so element 0
                        ' stays Nothing.
                        ReDim c入力波Cd_EF_基準層(解析層数)

                        '1入射波,2複合波,3解放基盤波
                        Dim p波 As Integer = 2 'camp変換時の波の種類 1入射波、2複合波、3解放基盤波
                        ' Text other than the three known labels leaves p波 at its default of 2.
                        Select Case rowSave("波の種類").ToString
                            Case "入射波（E）"
                                p波 = 1
                            Case "複合波（E+F）"
                                p波 = 2
                            Case "解放基盤波（2E）"
                                p波 = 3

                        End Select

                        For s数 As Integer = 1 To 解析層数
                            ' A level is skipped when any of its arrays is too short or missing,
                            ' and its elements then stay Nothing.
                            If cCf.Length > s数 AndAlso cE.Length > s数 AndAlso cE(s数) IsNot Nothing AndAlso cF.Length > s数 AndAlso cF(s数) IsNot Nothing Then
                                '直前の範囲検証から、入射波の諸量は必ず存在する
                                c入力波Ca_EF_基準層(s数) = 入力波C_EF計算(p波, cCf(s数), cE(s数)(rep入力層 - 1), cF(s数)(rep入力層 - 1), 下方層, 透過率)
                                ' Ca and Cd use the same E and F values at the input layer but
                                ' different transfer arrays, cCf and cCγb. For example, 地震波入力層 = 3
                                ' reads element 2 of cE(s数) and cF(s数).
                                c入力波Cd_EF_基準層(s数) = 入力波C_EF計算(p波, cCγb(s数), cE(s数)(rep入力層 - 1), cF(s数)(rep入力層 - 1), 下方層, 透過率)
                            End If
                        Next
                        ' The flag is set once the input layer passes the range check above.
                        rowDataSave("一次元地盤応答解析") = True
                    Else
                        ' An input layer outside 1..層数 marks the analysis as unavailable.
                        rowDataSave("一次元地盤応答解析") = False
                    End If
                Else
                    rowDataSave("一次元地盤応答解析") = False
                End If

            End If

            '各表示画面にデータ表示
            表示更新()
            グラフ描画_入力波()
            グラフ描画_解析結果_ピーク値()


            ' The order of this array fixes index i, which must match row i of
            ' DTTOP画面_ChartSetting for the axis and colour settings.
            Dim myCharts As Chart() = {Chart入力波, Chart応答加速度, Chart応答速度, Chart応答変位, Chart応答せん断ひずみ, Chart応答せん断応力}

            'CHART
            For i As Integer = 0 To 5

                If myCharts(i) IsNot Nothing Then

                    Y軸範囲セット_既存maxmin(myCharts(i), i, DS1.DTTOP画面_ChartSetting)
                    X軸範囲セット_既存maxmin(myCharts(i), i, DS1.DTTOP画面_ChartSetting)

                    '色と透過率____________________
                    If DS1.DTTOP画面_ChartSetting(i) IsNot Nothing Then
                        ' A missing colour becomes 0, which FromWin32 reads as black. A missing
                        ' alpha becomes 255 (opaque), and a stored alpha above 255 makes CByte
                        ' throw.
                        Dim colorValue As Integer = If(IsDBNull(DS1.DTTOP画面_ChartSetting(i)("カラー")), 0, CInt(DS1.DTTOP画面_ChartSetting(i)("カラー")))
                        Dim alpha As Byte = If(IsDBNull(DS1.DTTOP画面_ChartSetting(i)("カラー透過率")), CByte(255), CByte(DS1.DTTOP画面_ChartSetting(i)("カラー透過率")))

                        ' Seriesが存在するか確認
                        If myCharts(i).Series.Count > 0 Then ' 0インデックスを使用
                            ' Only the first series of each chart gets the stored colour.
                            myCharts(i).Series(0).Color = Color.FromArgb(alpha, ColorTranslator.FromWin32(colorValue))
                        End If
                        '________________________________
                    End If
                End If
            Next

            PictureBox1_Init()
            CB入力層設定()
            ボタンONOFF()
            ボタンONOFF_考慮範囲()

            ' The range is taken from the input-wave chart's current X axis, so it is set up only
            ' if that chart has an area.
            If Chart入力波.ChartAreas.Count > 0 Then  　' 初期時点で序盤データがあれば、考慮範囲開始終了、わく、dotLineセット
                '初期状態の軸を、初期設定として把握
                Dim xa_だいたい As Double = Chart入力波.ChartAreas(0).AxisX.Minimum
                Dim xe_だいたい As Double = Chart入力波.ChartAreas(0).AxisX.Maximum

                '保存値or初期値で考慮範囲決定、範囲の入力規制してからコントロルセット
                Dim t1 As Double = If(IsDBNull(rowSave("入力波考慮範囲_開始")), xa_だいたい, CDbl(rowSave("入力波考慮範囲_開始")))
                ' Saved range values win; a missing one falls back to the matching axis limit.
                Dim t2 As Double = If(IsDBNull(rowSave("入力波考慮範囲_終了")), xe_だいたい, CDbl(rowSave("入力波考慮範囲_終了")))
                開始Time_old = t1
                終了Time_old = t2

                連動_解析考慮範囲NUDxRangeSlider = False
                解析考慮範囲_MaxMin設定(xa_だいたい, xe_だいたい)
                ' The range goes through 入力規制 with the axis limits before the NUD, slider, chart
                ' split and table are set, while the link flag just set to False stays off until
                ' the end of this block.
                Call 入力規制(t1, t2, xa_だいたい, xe_だいたい)
                Call 解析考慮範囲_NUDセット(t1, t2)
                解析考慮範囲_スライダーセット(t1, t2)
                Call 解析考慮範囲_Chartスプリットセット(t1, t2)
                解析考慮範囲_DTセット(t1, t2)
                UpdateRangeSliderPosition() ' スライダー位置を更新
                連動_解析考慮範囲NUDxRangeSlider = True
            End If
        Else
            ' エラーメッセージ表示
            MessageBox.Show("データセットの構造が不正であるか、必要な設定情報が見つかりません。",
                            "エラー",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End If
    End Sub

    ' --- 現在のファイルストリームを閉じるヘルパーメソッド ---
    Private Sub CloseCurrentFileStream()
        ' FileRead wraps FileStream1 and is disposed first; disposing a StreamReader also closes
        ' its stream, so the later Close acts on an already closed stream.
        If FileRead IsNot Nothing Then
            Try
                FileRead.Dispose()
            Catch
                ' Dispose時の例外は無視
            Finally
                ' Setting the field to Nothing in Finally means later checks see no stream even if
                ' Dispose threw.
                FileRead = Nothing
            End Try
        End If
        If FileStream1 IsNot Nothing Then
            Try
                FileStream1.Close()
            Catch
                ' Close時の例外は無視
            Finally
                ' Same pattern for the raw stream, so both fields end as Nothing whatever happens.
                FileStream1 = Nothing
            End Try
        End If
    End Sub

    ' --- 指定パスで独占ファイルストリームを開くヘルパーメソッド ---
    ' 戻り値: 成功したら True, 失敗したら False
    Private Function OpenExclusiveStream(ByVal filePath As String) As Boolean
        ' 既存のストリームは必ず閉じる
        CloseCurrentFileStream()
        ' Empty, "None" or missing paths return False, with the previous stream already closed.
        If String.IsNullOrEmpty(filePath) OrElse filePath = "None" OrElse Not IO.File.Exists(filePath) Then
            Return False ' 無効なパスなら開けない
        End If
        Try
            ' The handle has read access and allows others to read and write. Delete sharing is
            ' not granted, which is why Save releases it before moving or replacing the file.
            FileStream1 = New FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            ' The reader uses Shift_JIS encoding.
            FileRead = New StreamReader(FileStream1, System.Text.Encoding.GetEncoding("Shift_Jis"))
            Return True ' 開けた
        Catch ex As Exception
            ' アクセスエラー
            CloseCurrentFileStream() ' 念のためクローズ試行
            ' Any open failure leaves both fields as Nothing and reports False.
            Return False
        End Try
    End Function

    ' --- ファイルストリームを再オープンするヘルパーメソッド ---
    Private Sub RestoreFileStream(ByVal filePath As String)
        ' If the file cannot be reopened, the data and UI go back to their initial state instead
        ' of keeping data with no file behind it.
        If Not OpenExclusiveStream(filePath) Then ' OpenExclusiveStream を呼び出す
            ' 失敗しても動き続けるようにデータとUIを初期化
            初期データ設定()
            初期設定()
            表示更新()
            ' The title is set directly to the default name.
            Me.Text = "Calc1 - " & SoftName
        End If
    End Sub

    ' --- ＜上書き保存＞ボタン/メニュー Click イベント ハンドラ (sender に見える部分) ---
    Private Sub 上書き保存_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        ' OpenFilePath が空なら SaveFileDialog
        If String.IsNullOrEmpty(OpenFilePath) OrElse OpenFilePath = "None" Then
            セーブファイルダイアログ()
            ' Without a known path this behaves like Save As; the SFDflag it sets is not used
            ' here.
            Return
        End If

        ' 現在のファイルストリームを閉じる
        Dim targetPath As String = OpenFilePath
        Try
            ' The stream is closed here as well as inside Save, so the file is free before writing
            ' starts.
            CloseCurrentFileStream() ' Save 前にストリームを閉じる

            ' Save 処理を実行
            Save(targetPath)

            ' 保存成功後、独占ストリームを再オープン
            If Not OpenExclusiveStream(targetPath) Then
                ' The save itself succeeded, so only a warning is shown.
                MessageBox.Show("保存は完了しましたが、ファイルの独占ロック確保に失敗しました。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            フォームタイトル()

        Catch ex As Exception
            ' 保存中に例外が発生した場合
            MessageBox.Show("上書き保存に失敗しました。" & vbCrLf & "別の名前で保存するか、保存先を確認してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After a failure the stream is closed even though Save tried to reopen it, and then
            ' Save As is offered.
            CloseCurrentFileStream() 'エラー時も安全のためストリームを閉じる
            ' 保存に失敗した場合も、名前を付けて保存ダイアログを開いてユーザーに次の行動を促す
            セーブファイルダイアログ() ' (フラグ更新はSaveFileDialog内で行われる想定)
            Return ' 処理終了

        End Try
    End Sub
    ' --- ＜名前を付けて保存＞ボタン/メニュー Click イベント ハンドラ (sender に見える部分) ---
    Private Sub 名前を付けて保存_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click

        セーブファイルダイアログ() ' (フラグ更新はSaveFileDialog内で行われる想定)

    End Sub

    ''' <summary>
    ''' Reports its outcome only through SFDflag: True after a successful Save, False on cancel or
    ''' failure. ConfirmAndSaveIfChanged depends on that.
    ''' </summary>
    Private Sub セーブファイルダイアログ()

        ' SaveFileDialogのインスタンスを作成
        Using SaveFileDialog1 As New SaveFileDialog()

            ' ファイル保存ダイアログの設定（例）
            SaveFileDialog1.FileName = "Calc1.mrt"
            ' ★最終フォルダを取得
            If Not String.IsNullOrEmpty(My.Settings.LastFolder) AndAlso IO.Directory.Exists(My.Settings.LastFolder) Then
                ' LastFolder is used only when it still exists; otherwise the Personal folder is
                ' used.
                SaveFileDialog1.InitialDirectory = My.Settings.LastFolder ' ★保存されたフォルダを使用
            Else
                SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) ' フォルダがなければマイドキュメント
            End If

            SaveFileDialog1.Filter = "MRTファイル(*.mrt)|*.mrt|すべてのファイル(*.*)|*.*"
            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.Title = "名前を付けて保存" ' ダイアログのタイトルを再度明示
            ' RestoreDirectory puts the process's current directory back after the dialog closes.
            SaveFileDialog1.RestoreDirectory = True
            SaveFileDialog1.OverwritePrompt = True ' 上書き確認を行う
            SaveFileDialog1.CheckPathExists = True ' パスの存在をチェック
            SaveFileDialog1.AddExtension = True ' 拡張子を自動で追加

            ' ダイアログを表示し、OKボタンがクリックされたか確認
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    Save(SaveFileDialog1.FileName)
                    ' Save has already updated OpenFilePath and LastFolder before the flag is set.
                    SFDflag = True ' 保存成功
                    フォームタイトル()
                Catch ex As Exception
                    ' The failure message is shown here, so callers only check SFDflag.
                    SFDflag = False ' 保存失敗
                    MessageBox.Show("ファイルの保存中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                SFDflag = False ' キャンセルされた場合 (保存されなかったと扱う)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Writes DS1.GetXml (data without an inline schema) as UTF-8 inside GZip, which is the format
    ''' STREAMtoDT_DataFile reads back into DS1's own schema. On success the file becomes
    ''' OpenFilePath and its folder becomes LastFolder, and on failure the exception goes to the
    ''' caller.
    ''' </summary>
    Private Sub Save(ByVal filePath As String)

        ' The complex arrays are copied into their tables before serialising. AcceptChanges
        ' clears HasChanges only after the file write has succeeded.
        Call 中間変数DT登録()

        ' XMLデータを取得
        Dim xmlData As String = DS1.GetXml()
        Dim bytesToSave As Byte()

        ' データをGZip圧縮してメモリストリームに書き込み
        Using msWriteCompressed As New MemoryStream()
            ' The GZipStream must be disposed before ToArray, so that its final block and trailer
            ' are written to the memory stream.
            Using gzip As New GZipStream(msWriteCompressed, CompressionMode.Compress)
                Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(xmlData)
                gzip.Write(bytes, 0, bytes.Length)
            End Using
            ' Taken after the inner Using ends, so the array holds the complete compressed data.
            bytesToSave = msWriteCompressed.ToArray()
        End Using

        ' 一時ファイルパスを作成
        Dim tempPath As String = Path.Combine(Path.GetDirectoryName(filePath), Guid.NewGuid().ToString() & ".tmp") ' 一時ファイル名を生成
        ' Decided before the temporary file is written; it chooses between Move and Replace below.
        Dim isNewFile As Boolean = Not File.Exists(filePath)

        ' 一時ファイルに書き込み
        Try
            ' The temporary file is in the same folder as the target, so the swap below stays on
            ' one volume and the target is untouched until the data is fully written.
            File.WriteAllBytes(tempPath, bytesToSave)
            ' The held handle does not share delete access, so it has to be released before the
            ' target is moved or replaced.
            CloseCurrentFileStream() ' 置き換え前にストリームを閉じる
            If isNewFile Then
                ' (新規ファイル) 一時ファイルを目的パスへ移動 (リネーム)
                File.Move(tempPath, filePath)
            Else
                ' (既存ファイル) バックアップを指定して Replace を呼び出す
                Dim backupPath As String = filePath & ".bak"
                ' The old file is kept as a .bak copy during the replace and removed right after.
                File.Replace(tempPath, filePath, backupPath, True) ' True でメタデータを保持

                ' バックアップファイルは即座に削除 (任意)
                If File.Exists(backupPath) Then
                    Try
                        ' A failed delete is ignored, so a .bak file may remain next to the
                        ' target.
                        File.Delete(backupPath)
                    Catch
                    End Try
                End If
            End If
        Catch ex As Exception
            ' 一時ファイルが残っていれば削除を試みる
            If File.Exists(tempPath) Then
                Try
                    ' The temporary file is removed on failure so that repeated attempts do not
                    ' leave stray files.
                    File.Delete(tempPath)
                Catch
                End Try
            End If
            ' Reopens the handle on the target before rethrowing, so callers see the exception
            ' with the stream in place.
            OpenExclusiveStream(filePath) ' 例外発生時、ストリームの状態を復元
            Throw ' エラーを呼び出し元に通知
        End Try

        ' データセットの変更を受け入れて最終化
        DS1.AcceptChanges()

        ' 保存完了後にファイルストリームを再度開く
        OpenExclusiveStream(filePath) ' 保存後、ストリームを復元

        ' --- 後処理とフラグ更新 ---
        OpenFilePath = filePath ' 保存に成功したので、現在のパスを更新する

        '最終フォルダの設定を追加
        If Not String.IsNullOrEmpty(filePath) Then
            Try
                ' Errors while storing the folder are ignored, because the file is already saved
                ' at this point.
                My.Settings.LastFolder = Path.GetDirectoryName(filePath)
                My.Settings.Save()
            Catch
                ' エラーは無視
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Copies the complex result arrays and ω into their DataTables so that GetXml includes them.
    ''' For each array only index 1 of the outer level is written, and an array without that element
    ''' leaves its tables as they were.
    ''' </summary>
    Private Sub 中間変数DT登録()

        ' ---変数名:複素数配列 ,格納先：Re、Im DT ---
        Dim nm As Action(Of Complex()(), DataTable, DataTable) =
           Sub(cX, dtRe, dtIm)
               ' nm clears the columns too and rebuilds a transposed layout: one LAY column per
               ' layer and one row per element. For example, 3 layers of length 4 give LAY1..LAY3
               ' and 4 rows, with cell (r, LAY2) = cX(1)(r).
               dtRe.Columns.Clear()
               dtIm.Columns.Clear()
               dtRe.Rows.Clear()
               dtIm.Rows.Clear()

               '解析値が存在しない場合は、カラム数０行数０の空白のテーブルを返す
               If cX Is Nothing OrElse cX.Length = 0 OrElse cX(0) Is Nothing Then Return

               ' The row count comes from the first layer, so every layer array must be at least
               ' as long as cX(0).
               Dim totalLayers As Integer = cX.Length

               ' Row数
               Dim rowCount As Integer = cX(0).Length

               ' 列の追加（LAY1～LAY{totalLayers}）
               Dim layerColName As String
               For s数 As Integer = 0 To totalLayers - 1
                   layerColName = "LAY" & (s数 + 1).ToString
                   dtRe.Columns.Add(layerColName, GetType(Double))
                   dtIm.Columns.Add(layerColName, GetType(Double))
               Next

               ' 行データの追加
               For r As Integer = 0 To rowCount - 1
                   Dim rowDataRe(totalLayers - 1) As Object
                   Dim rowDataIm(totalLayers - 1) As Object

                   For s数 As Integer = 0 To totalLayers - 1
                       rowDataRe(s数) = cX(s数)(r).Real ' 実部
                       rowDataIm(s数) = cX(s数)(r).Imaginary ' 虚部
                   Next

                   dtRe.Rows.Add(rowDataRe)
                   dtIm.Rows.Add(rowDataIm)
               Next
           End Sub
        ' ---変数名:複素数配列 ,格納先：一次元 DT ---
        Dim nv As Action(Of Complex(), DataTable, DataTable) =
           Sub(cX, dtRe, dtIm)
               ' 出力テーブルの初期化（空の状態にする）
               dtRe.Rows.Clear()
               ' nv clears only rows and relies on each table already having a single column; the
               ' imaginary table may be Nothing.
               If dtIm IsNot Nothing Then dtIm.Rows.Clear()

               ' 入力配列がNothingの場合は空のまま返す
               If cX Is Nothing Then Return

               ' Re部の値を格納するテーブル(dtRe)に行を追加
               For 行Num As Integer = 0 To cX.Length - 1
                   ' 単一列テーブルに対応するため、各行に単一の値を格納
                   dtRe.Rows.Add(New Object() {cX(行Num).Real})

                   ' Im部がある場合も同様に処理
                   If dtIm IsNot Nothing Then
                       ' Real and imaginary rows are added in step, so row i of both tables
                       ' belongs to element i.
                       dtIm.Rows.Add(New Object() {cX(行Num).Imaginary})
                   End If
               Next
           End Sub

        '_____________________________________


        'Complex 複素数の配列を変換するイメージ
        'No  1  2  3
        'Lay1 1+i 1+2i 1+3i
        'Lay2 2+i 2+2i 2+3i
        'Lay3 3+i 3+2i 3+3i



        If cE IsNot Nothing AndAlso cE.Length > 1 AndAlso cE(1) IsNot Nothing Then nm(cE(1), DS1.DT入射波E_RE, DS1.DT入射波E_IM)

        ' Each array is written only when index 1 exists; otherwise its tables keep whatever they
        ' held before.
        If cF IsNot Nothing AndAlso cF.Length > 1 AndAlso cF(1) IsNot Nothing Then nm(cF(1), DS1.DT反射波F_RE, DS1.DT反射波F_IM)

        If cK IsNot Nothing AndAlso cK.Length > 1 AndAlso cK(1) IsNot Nothing Then nm(cK(1), DS1.DT複素波数K_RE, DS1.DT複素波数K_IM)

        If cG IsNot Nothing AndAlso cG.Length > 1 AndAlso cG(1) IsNot Nothing Then nm(cG(1), DS1.DT複素剛性G_RE, DS1.DT複素剛性G_IM)

        If cCγ IsNot Nothing AndAlso cCγ.Length > 1 AndAlso cCγ(1) IsNot Nothing Then nm(cCγ(1), DS1.DTcfγ_RE, DS1.DTcfγ_IM)

        ' The reference-layer input waves go through nv, as one column per table and one row per
        ' element.
        If c入力波Ca_EF_基準層 IsNot Nothing AndAlso c入力波Ca_EF_基準層.Length > 1 AndAlso c入力波Ca_EF_基準層(1) IsNot Nothing Then nv(c入力波Ca_EF_基準層(1), DS1.DTc入力波Ca_EF_基準層_RE, DS1.DTc入力波Ca_EF_基準層_IM)

        If c入力波Cd_EF_基準層 IsNot Nothing AndAlso c入力波Cd_EF_基準層.Length > 1 AndAlso c入力波Cd_EF_基準層(1) IsNot Nothing Then nv(c入力波Cd_EF_基準層(1), DS1.DTc入力波Cd_EF_基準層_RE, DS1.DTc入力波Cd_EF_基準層_IM)

        'omega_DT登録
        DS1.DTω.Rows.Clear()
        ' DTω is always cleared, and it stays empty when ω is Nothing, as it is right after a load
        ' before データセットアップ runs.
        If ω IsNot Nothing Then
            For i As Integer = 0 To ω.Length - 1
                DS1.DTω.Rows.Add(New Object() {ω(i)}) ' 行を追加
            Next
        End If

    End Sub

End Class
