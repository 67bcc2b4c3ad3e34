''' <summary>
''' Reads and writes the .trw text format, encoded in Shift_JIS. Each file holds a "trw-file"
''' marker, six header lines (name, wave kind, dt, count, maximum acceleration, memo) and then one
''' acceleration value per line. FileWrite入力波登録 produces that layout and FileRead入力波 consumes it in
''' the same order. FileChange rewrites a single line by its zero-based index, so all three depend
''' on the fixed header order.
''' </summary>
Module Mod_FileReaWrite

    Public Sub FileWrite入力波登録(入力波 As DataTable, WaveDataPath As String, 使用データ範囲Start As Integer, 使用データ範囲End As Integer, 登録名 As String, 入力波種類 As String, dt As Double, 加速度max As Double, ユーザーメモ As String)
        Dim 入力波_ED As Integer = 使用データ範囲End
        Dim 入力波_ST As Integer = 使用データ範囲Start
        Dim file_path As String = System.IO.Path.Combine(WaveDataPath, $"{登録名}.trw")
        Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        'データを取得
        Dim DataNum As Integer = 入力波_ED - 入力波_ST + 1
        ' Rows are chosen by their position in the table, with both ends inclusive. The range must
        ' lie within the table for DataNum to match the number of values written.
        Dim 選択データ As IEnumerable(Of DataRow) = 入力波.AsEnumerable().Where(Function(r, i) i >= 入力波_ST AndAlso i <= 入力波_ED)
        Dim 選択加速度配列 As String() = 選択データ.Select(Function(row) row("加速度").ToString()).ToArray()
        Dim 選択加速度 As String = String.Join(System.Environment.NewLine, 選択加速度配列)

        'データをファイルに書き込む
        Using writer As New System.IO.StreamWriter(file_path, False, encoding)
            writer.WriteLine("trw-file")
            writer.WriteLine(登録名)
            writer.WriteLine(入力波種類)
            writer.WriteLine(dt)
            writer.WriteLine(DataNum)
            writer.WriteLine(加速度max)
            ' The reader takes the memo from exactly one line, so a memo containing a line break
            ' would shift every later value.
            writer.WriteLine(ユーザーメモ)
            ' The last value has no line ending after it; the reader stops by count rather than at
            ' the end of the file.
            writer.Write(選択加速度)
        End Using
    End Sub

    Public Sub FileRead入力波(ファイル名 As String, パス As String, ByRef DT入力波 As DataTable, ByRef DT登録入力波一覧Now As DataTable)
        Dim Data個数 As Integer
        Dim dblX() As Double = Nothing
        Dim dblY()() As Double = Nothing
        Try
            '入力波情報の取得
            Using reader As New System.IO.StreamReader(TRWファイルパス(パス, ファイル名), System.Text.Encoding.GetEncoding("Shift_JIS"))
                ' If the first line is anything else, neither table is touched and DT入力波 keeps its
                ' previous contents.
                If reader.ReadLine() = "trw-file" Then
                    DT登録入力波一覧Now.Rows.Clear()
                    Dim newRow As DataRow = DT登録入力波一覧Now.NewRow()
                    newRow("ファイル名") = ファイル名
                    newRow("登録名") = reader.ReadLine() '登録名
                    newRow("波の種類") = reader.ReadLine() '入力波種類
                    newRow("データ間隔") = reader.ReadLine() 'dt
                    newRow("データ数") = reader.ReadLine() 'Data個数
                    newRow("最大加速度") = reader.ReadLine() '最大加速度
                    newRow("ユーザーメモ") = reader.ReadLine() 'ユーザーメモ
                    DT登録入力波一覧Now.Rows.Add(newRow)
                    ' The count is read back through the row just added, so a non-numeric header
                    ' value throws here and is handled by the Catch.
                    Data個数 = CInt(DT登録入力波一覧Now(0)("データ数"))
                    ReDim dblX(Data個数 - 1)
                    ReDim dblY(0)
                    dblY(0) = New Double(Data個数 - 1) {}
                    For i As Integer = 0 To Data個数 - 1
                        dblX(i) = i + 1
                        ' X runs 1..N as sample numbers rather than times; dt stays only in the
                        ' list row.
                        dblY(0)(i) = CDbl(reader.ReadLine()) '入力波の値
                    Next
                End If
            End Using

        Catch ex As Exception
            'コンソールに例外メッセージを表示
            Console.WriteLine(ex.Message)
            ' After any exception DT入力波 is left unchanged. DT登録入力波一覧Now may already have been
            ' cleared and refilled if the failure came after the header.
            dblX = Nothing
            dblY = Nothing
        End Try

        If dblX IsNot Nothing Then
            Dim ColumnNames() As String = {"加速度"}
            Dim IsY() As Boolean = {True}
            DT入力波 = CDataTable時刻歴用("DT入力波", "No", ColumnNames, IsY, dblX, dblY)
        End If
    End Sub

    ''' <summary>
    ''' The wave lists take .trw files from the subfolders of パス too but keep only the file name,
    ''' so a name that is not in パス itself is looked for in its subfolders.
    ''' </summary>
    Public Function TRWファイルパス(パス As String, ファイル名 As String) As String
        Dim file_path As String = System.IO.Path.Combine(パス, ファイル名)
        ' The direct path is returned when the file exists or when パス itself is missing, so the
        ' caller's open reports the error.
        If System.IO.File.Exists(file_path) OrElse Not System.IO.Directory.Exists(パス) Then Return file_path
        ' ファイル名 is used as a GetFiles search pattern, so wildcard characters in it would match
        ' other files. When several subfolders hold the name, the first entry GetFiles lists is
        ' taken.
        Return If(System.IO.Directory.GetFiles(パス, ファイル名, System.IO.SearchOption.AllDirectories).FirstOrDefault(), file_path)
    End Function

    Public Sub FileChange(登録名 As String, パス As String, lineNumber As Integer, newText As String)
        ' Unlike FileRead入力波, this looks only directly in パス and builds the name from 登録名.
        Dim file_path As String = System.IO.Path.Combine(パス, $"{登録名}.trw")
        Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim lines() As String = System.IO.File.ReadAllLines(file_path, encoding)
        ' lineNumber is zero-based: 0 is the "trw-file" marker, 1 the registered name and 6 the
        ' memo, and values start at 7.
        If lineNumber >= 0 AndAlso lineNumber < lines.Length Then
            ' 指定された行のテキストを変更する
            lines(lineNumber) = newText
            ' 変更された内容をファイルに書き込む
            System.IO.File.WriteAllLines(file_path, lines, encoding)
        Else
            ' 指定された行番号がファイルの範囲外である場合
            Throw New IndexOutOfRangeException("指定された行番号がファイルの範囲外です。")
        End If
    End Sub
End Module
