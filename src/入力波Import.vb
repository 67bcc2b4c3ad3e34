' Lets the user check a numeric wave record file and parse its chosen rows into 入力波(0). Load reads
' the file as text lines: the first Excel sheet is joined with commas, and any other file is read
' as Shift-JIS text. It then classifies the file as EXCEL, カンマ区切り or カラム分割 and guesses the data
' row range, values per line, field width, scale factor and sampling frequency. It shows the text
' with highlights and fills the controls; the zero-based DataStart and DataEnd mirror the
' one-based row controls. isLoading stays True until Shown, so ValueChanged handlers ignore values
' set during Load. The import button validates, scales each value by ScaleRate and leaves 入力波,
' サンプリング周期 and 仮登録名 for the caller before closing.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports FastColoredTextBoxNS
Imports NPOI.SS.UserModel

Public Class 入力波Import

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Friend NotInheritable Class NativeMethods
        Private Sub New()
        End Sub
        ''' <summary>
        ''' P/Invoke declaration of user32 SendMessage whose last argument is a Point passed by
        ''' reference.
        ''' </summary>
        <DllImport("USER32.dll", CharSet:=CharSet.Auto)> _
        Friend Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByRef lParam As System.Drawing.Point) As IntPtr
        End Function
    End Class

    Private pos As System.Drawing.Point
    ''' <summary>
    ''' Load reads this path at once, so the caller must set it before the form is shown.
    ''' </summary>
    Public インポートファイルPath As String
    ''' <summary>
    ''' Jagged array whose slot 0 receives the imported values; the import grows it one element at a
    ''' time with ReDim Preserve.
    ''' </summary>
    Public 入力波(0)() As Double
    ''' <summary>
    ''' Reciprocal of the sampling frequency; 0 stands for no usable frequency.
    ''' </summary>
    Public サンプリング周期 As Double = 0
    Public 仮登録名 As String
    ''' <summary>
    ''' Set True after a successful import and False when the import throws.
    ''' </summary>
    Public インポート更新flg As Boolean = True
    ''' <summary>
    ''' Set during Load and read by エラー終了処理 from Shown, which closes the form after a message when
    ''' it is True.
    ''' </summary>
    Private ImportError As Boolean = False
    'タブ読込用
    Private 入力波DataLine() As String
    ''' <summary>
    ''' Holds "EXCEL", "カンマ区切り" or "カラム分割"; several Select Case blocks branch on these exact
    ''' strings.
    ''' </summary>
    Private ファイル種類 As String = ""
    ''' <summary>
    ''' DataStart and DataEnd are zero-based line indices of the first and last data rows, -1 when
    ''' not found.
    ''' </summary>
    Private DataStart As Integer
    Private DataEnd As Integer
    ''' <summary>
    ''' Zero-based index of the last line of the file; it bounds the row controls and the range
    ''' checks.
    ''' </summary>
    Private DataEndAll As Integer
    ''' <summary>
    ''' Number of values on one data row, taken as the most common count.
    ''' </summary>
    Private 行内データ数 As Integer
    ''' <summary>
    ''' Characters per value for fixed-width data, or the padded field width for CSV. 100 marks a
    ''' one-value-per-line file and keeps the width box blank.
    ''' </summary>
    Private データカラム数 As Integer
    ''' <summary>
    ''' Holds one of "gal、cm/s2", "スケールファクタ", "直接指定" or ""; TextBox更新 picks the radio button from
    ''' it.
    ''' </summary>
    Private 加速度倍率SW As String = ""
    Private ScaleFactor As String = ""
    ''' <summary>
    ''' Row, start column and length of the scale factor text in the text box; -1 and 0 when it is
    ''' absent, which 強調表示 then skips.
    ''' </summary>
    Private ScaleFactor_行 As Integer
    Private ScaleFactor_列 As Integer
    Private ScaleFactor_文字数 As Integer
    ''' <summary>
    ''' Multiplier applied to every parsed value at import; 0.01 is the default when no scale factor
    ''' line exists.
    ''' </summary>
    Private ScaleRate As Double = 0.01
    Private サンプリング間隔_行 As Integer
    Private サンプリング間隔_列 As Integer
    Private サンプリング間隔_文字数 As Integer
    Private 選択列 As String = ""
    ''' <summary>
    ''' Index into 読込列リスト; 0 means "全列", and k means the k-th comma field (field index k-1).
    ''' </summary>
    Private 選択列ID As Integer = -1
    Private 地震波方位_行 As Integer
    Private 地震波方位_列 As Integer
    Private 地震波方位_文字数 As Integer
    ''' <summary>
    ''' Entry 0 is "全列", followed by "列1" to "列n". A single empty entry disables the column combo.
    ''' </summary>
    Private 読込列リスト() As String = New String(0) {}
    ''' <summary>
    ''' Guards the ValueChanged handlers: True during Load, and set again while a handler adjusts
    ''' the other row control, so the handlers don't re-enter each other.
    ''' </summary>
    Private isLoading As Boolean = True '読込中フラグ
    Private ReadOnly myWhitespaceStyle As New FCTBtool()
    ''' <summary>
    ''' Alpha 80 gives a translucent yellow. The brush is disposed in Me_FormClosed.
    ''' </summary>
    Private ReadOnly _markerBrush As SolidBrush = New SolidBrush(Color.FromArgb(80, Color.Yellow))
    ' タブ区切り（インポート欄）
    Private ReadOnly importHighlightMarker As New MarkerStyle(_markerBrush)
    ''' <summary>
    ''' Applied by 罫線 over the fixed-width data rows; it gets the field width and value count before
    ''' being set.
    ''' </summary>
    Private ReadOnly myDynamicGridStyle As New DynamicGridStyle()

    ''' <summary>
    ''' Re-marks whitespace only inside the changed range. Clearing first stops an edited range from
    ''' keeping stale marks.
    ''' </summary>
    Private Sub FastColoredTextBox1_TextChanged(
        ByVal sender As Object,
        ByVal e As TextChangedEventArgs
    ) Handles FastColoredTextBox1.TextChanged
        ' --- 1. 再 Hilighting を防ぐため、以前にスタイルを設定した範囲をクリア ---
        e.ChangedRange.ClearStyle(myWhitespaceStyle)

        ' --- 2. 変更された範囲内にあるスペース文字を見つけて ViewStyle を設定 ---
        e.ChangedRange.SetStyle(myWhitespaceStyle, " ")
        ' The VB string "\t" is a backslash followed by t, which the regex engine reads as a tab.
        e.ChangedRange.SetStyle(myWhitespaceStyle, "\t")
    End Sub

    Private Sub 入力波Import_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The path is saved to settings before reading, so it is stored even when the read fails.
        My.Settings.ImportWaveFolder = インポートファイルPath
        My.Settings.Save()

        Try
            Me.Text = "インポート" & "  " & System.IO.Path.GetFileName(インポートファイルPath)

            入力波DataLine = 一次読込(インポートファイルPath)

            ' Reset after 一次読込 returns, so a failure flagged while reading does not carry over
            ' into this check.
            ImportError = False

            ' 一次読込 gives Nothing both for an empty file and when it threw, because its Catch ends
            ' without a Return.
            If 入力波DataLine Is Nothing OrElse 入力波DataLine.Length = 0 Then
                ImportError = True
            Else

                DataEndAll = 入力波DataLine.Length - 1

                ファイル種類検出(インポートファイルPath)

                ' The order matters: the row range must exist before the count and width guesses,
                ' which sample from DataStart. カンマ位置を揃える runs last because it needs DataStart and
                ' overwrites the 0 width set by 入力波列数とカラム数CSV.
                Select Case ファイル種類
                    Case "カラム分割"
                        入力波行位置()
                        入力波列数とカラム数()
                        加速度倍率SW = ""

                    ' 選択列 is set here, but TextBox更新 later shows "全列" in the combo, and the import
                    ' reads the combo text.
                    Case "カンマ区切り", "EXCEL"
                        入力波行位置CSV()
                        入力波列数とカラム数CSV()
                        列リスト検出()
                        選択列 = "列1"
                        入力波DataLine = カンマ位置を揃える(入力波DataLine, DataStart)

                End Select

                ' Joining with newlines keeps line i of the box equal to 入力波DataLine(i).
                FastColoredTextBox1.Text = String.Join(Environment.NewLine, 入力波DataLine)

                単位読込()
                サンプリング周期読込()

                ' Runs while isLoading is True, so setting the numeric controls does not start the
                ' row handlers.
                TextBox更新()

                インポートデータ強調表示更新()

                インポートデータ罫線更新()

            End If

        Catch ex As Exception
            ' Any exception only sets the flag; the message waits for Shown, when the form is
            ' visible.
            ImportError = True
        End Try


    End Sub

    ''' <summary>
    ''' Shows the error and closes if Load failed, then enables the ValueChanged handlers.
    ''' </summary>
    Private Sub 入力波Import_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        エラー終了処理("読込に失敗しました.")

        isLoading = False '読込中フラグ

    End Sub

    Private Sub 入力波Import_FormClosed(
        ByVal sender As Object,
        ByVal e As FormClosedEventArgs
    ) Handles MyBase.FormClosed

        ' Disposes the style only when its type implements IDisposable.
        If myWhitespaceStyle IsNot Nothing AndAlso TypeOf (myWhitespaceStyle) Is IDisposable Then
            DirectCast(myWhitespaceStyle, IDisposable).Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless ImportError is True at the moment of the call. An OK-only box returns
    ''' OK, so the form then closes.
    ''' </summary>
    Private Sub エラー終了処理(ByVal コメント As String)

        If ImportError Then
            If MessageBox.Show(コメント, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) = System.Windows.Forms.DialogResult.OK Then
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The extension decides Excel. Any other file counts as comma separated when its last line
    ''' contains a comma; for example, a last line "0.01,1.5" gives カンマ区切り, and "  0.01  1.5" gives
    ''' カラム分割.
    ''' </summary>
    Private Sub ファイル種類検出(ByVal filepath As String)

        Try

            Select Case Path.GetExtension(filepath).ToLower
                Case ".xls", ".xlsx"
                    ファイル種類 = "EXCEL"
                Case Else
                    If 入力波DataLine IsNot Nothing AndAlso 入力波DataLine.Length > 0 AndAlso 入力波DataLine(入力波DataLine.Length - 1).Contains(",") Then
                        ファイル種類 = "カンマ区切り"
                    Else
                        ファイル種類 = "カラム分割"
                    End If
            End Select
        Catch ex As Exception
            エラー終了処理("ファイル構成が識別できません.EXCEL、カンマ区切り、カラム数で分割されたデータである必要があります.")
        End Try

    End Sub

    ''' <summary>
    ''' Calls データ初期化 first, so every guess from an earlier file is cleared before the new lines
    ''' arrive. Returns Nothing for an empty file.
    ''' </summary>
    Private Function 一次読込(ByVal ImportFullPath As String) As String()

        Try

            Dim DataLine As New List(Of String)
            データ初期化()

            Select Case Path.GetExtension(ImportFullPath).ToLower

                Case ".xls", ".xlsx"
                    ' FileShare.ReadWrite lets the file open while another process holds it open
                    ' for writing.
                    Using fs As New FileStream(
                            ImportFullPath, FileMode.Open,
                            FileAccess.Read, FileShare.ReadWrite
                        )
                        ' WorkbookFactory.Create accepts both xls and xlsx streams; only the first
                        ' sheet is read.
                        Using wb = WorkbookFactory.Create(fs)
                            Dim ws = wb.GetSheetAt(0)
                            Dim lastRow = ws.LastRowNum

                            'ヘッダー用DataTableを作成
                            Dim dt As New DataTable()
                            ' The first pass finds the widest row. NPOI's LastCellNum is one past
                            ' the last cell index, so it equals the column count.
                            Dim maxColCount = 0
                            For row = 0 To lastRow
                                Dim r = ws.GetRow(row)
                                If r IsNot Nothing Then
                                    maxColCount = Math.Max(maxColCount, r.LastCellNum)
                                End If
                            Next
                            For i = 0 To maxColCount - 1
                                Dim colname As String = "Col" & CStr(i)
                                dt.Columns.Add(colname)
                            Next

                            ' データ行の取得
                            For row = 0 To ws.LastRowNum
                                ' Rows that NPOI returns as Nothing are skipped, so the text can
                                ' have fewer lines than the sheet has rows.
                                Dim r = ws.GetRow(row)
                                If r IsNot Nothing Then

                                    Dim dr = dt.NewRow()
                                    For col = 0 To r.LastCellNum - 1
                                        Dim cell = r.GetCell(col)
                                        If cell IsNot Nothing Then
                                            ' Cells that are Nothing leave the DataRow field
                                            ' unset.
                                            dr(col) = cell.ToString()
                                        End If
                                    Next
                                    dt.Rows.Add(dr)

                                End If
                            Next

                            '行統合
                            Dim columnCount As Integer = dt.Columns.Count
                            ' Every output line gets columnCount fields, so columnCount-1 commas.
                            ' For example, a 3-column sheet turns a row holding only "0.5" into
                            ' "0.5,,".
                            For r As Integer = 0 To dt.Rows.Count - 1

                                Dim concat As New List(Of String)(columnCount)
                                For c As Integer = 0 To columnCount - 1
                                    Dim cellValue As String = Mod_func.GetSafeDRtoString(dt.Rows(r), c, "")
                                    concat.Add(cellValue)
                                Next

                                DataLine.Add(String.Join(",", concat))

                            Next

                        End Using
                    End Using

                Case Else
                    Using fs As New FileStream(ImportFullPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                        ' Text files are decoded as Shift-JIS and split by ReadLine, so CR, LF and
                        ' CRLF all end a line.
                        Using st As TextReader = New StreamReader(fs, Encoding.GetEncoding("shift-jis"))
                            Dim DataReadLine As String = st.ReadLine
                            While DataReadLine IsNot Nothing
                                DataLine.Add(DataReadLine)
                                DataReadLine = st.ReadLine
                            End While
                        End Using
                    End Using

            End Select

            ' This is the index of the last line. Load sets it again from the returned lines.
            DataEndAll = DataLine.Count - 1

            ' An empty list becomes Nothing, which Load treats as an error.
            If DataLine.Count = 0 Then
                Return Nothing
            Else
                Return DataLine.ToArray
            End If

        Catch ex As Exception
            エラー終了処理("読込に失敗しました。")
        End Try
    End Function

    ''' <summary>
    ''' Splits each line on commas and pads every field on the left to the widest trimmed field of
    ''' the data rows. Each column then starts at a fixed offset; with width 6, field k starts at
    ''' (k-1)*7. Header rows are padded too, but PadLeft never cuts a longer field.
    ''' </summary>
    Private Function カンマ位置を揃える(lines As String(), startRow As Integer) As String()

        If lines Is Nothing OrElse lines.Length = 0 Then Return Nothing

        Dim rows As String()() = lines.Select(Function(l) l.Split(","c)).ToArray()

        ' Clamps the start row into 0 to the last line, so a -1 DataStart scans all lines.
        Dim dataStartRow As Integer = Math.Min(startRow, rows.Length - 1)
        If dataStartRow < 0 Then dataStartRow = 0

        データカラム数 = 0
        ' For example, the data fields "0.01", "-1.25" and "3.5" give a width of 5.
        For r As Integer = dataStartRow To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                データカラム数 = Math.Max(データカラム数, rows(r)(c).Trim().Length)  ' ← startRow から
            Next
        Next

        Dim result(rows.Length - 1) As String
        For r As Integer = 0 To rows.Length - 1
            Dim parts As New List(Of String)()
            For c As Integer = 0 To rows(r).Length - 1
                parts.Add(rows(r)(c).Trim().PadLeft(データカラム数))
            Next
            result(r) = String.Join(",", parts)
        Next

        カンマ位置を揃える = result
    End Function

    ''' <summary>
    ''' Excel input gets no scale search and ScaleRate 0, which leads TextBox更新 to the
    ''' direct-multiplier radio button. Text input is searched for a "Scale Factor" line within the
    ''' first 51 lines.
    ''' </summary>
    Private Sub 単位読込()

        Try
            ScaleFactor_行 = -1
            ScaleFactor_列 = -1
            ScaleFactor_文字数 = 0

            If ファイル種類 = "EXCEL" Then
                加速度倍率SW = ""
                ScaleRate = 0
            Else
                加速度倍率SW = "gal、cm/s2"
                ScaleRate = 0.01
                For r = 0 To Math.Min(50, 入力波DataLine.Length - 1)
                    If 入力波DataLine(r).Contains("Scale Factor") Then
                        ' Mid is 1-based, so position 14 skips the first 13 characters, for
                        ' example "Scale Factor " in "Scale Factor 2(gal)/100", leaving
                        ' "2(gal)/100".
                        ScaleFactor = Mid(入力波DataLine(r), 14).Trim
                        ScaleRate = ScaleRate_ScaleFactor(ScaleFactor)
                        加速度倍率SW = "スケールファクタ"
                        ScaleFactor_行 = r
                        ' The position is where the extracted text first appears in the line; the
                        ' highlight uses it.
                        ScaleFactor_列 = 入力波DataLine(r).IndexOf(ScaleFactor)
                        ScaleFactor_文字数 = ScaleFactor.Length
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            ' On failure only the highlight position is cleared; the ScaleRate and mode already
            ' set stay.
            ScaleFactor_行 = -1
            ScaleFactor_列 = -1
            ScaleFactor_文字数 = 0
        End Try

    End Sub

    Private Sub サンプリング周期読込()
        Try
            サンプリング周期 = 0
            サンプリング間隔_行 = -1
            サンプリング間隔_列 = -1
            サンプリング間隔_文字数 = 0

            Dim DataEndLine As Integer = Math.Min(50, 入力波DataLine.Length - 1)
            Dim wDT As New DataTable
            wDT.Columns.Add("Value", GetType(System.Double))
            For Line = 0 To DataEndLine
                If 入力波DataLine(Line).Contains("Sampling Freq") OrElse 入力波DataLine(Line).Contains("SAMPLING RATE") Then
                    ' Matches runs such as "100", "100." or ".5"; signs and exponents are not part
                    ' of a match.
                    Dim patternKeyword As String = "\d+\.?\d*|\d*\.?\d+"

                    Dim matches As MatchCollection = Regex.Matches(入力波DataLine(Line), patternKeyword)
                    ' A keyword line with no number still ends the scan, and the period stays 0.
                    Dim nums As Int32 = matches.Count()
                    If nums > 0 Then
                        wDT.Rows.Clear()
                        Dim newRow As DataRow = wDT.NewRow()
                        newRow("Value") = matches.Item(0).Value
                        wDT.Rows.Add(newRow)
                        ' Assigning the matched text to the Double column converts it. The value
                        ' is then read back with 0 as the fallback argument, and the zero check
                        ' guards the division.
                        Dim wSamplingFrec As Double = Mod_func.GetSafeDTtoDouble(wDT, "Value", 0, 0)
                        If wSamplingFrec <> 0 Then
                            サンプリング周期 = 1 / wSamplingFrec
                        End If
                        サンプリング間隔_行 = Line
                        サンプリング間隔_列 = 入力波DataLine(Line).IndexOf(wSamplingFrec.ToString)
                        サンプリング間隔_文字数 = wSamplingFrec.ToString.Length
                    End If
                    Exit For
                ElseIf 入力波DataLine(Line).Contains("INTERVALS") Then
                    'gpaデータ
                    Dim patternKeyword As String = "\d+\.?\d*|\d*\.?\d+" ' サンプル周期を処理

                    Dim matches As MatchCollection = Regex.Matches(入力波DataLine(Line), patternKeyword)
                    Dim nums As Int32 = matches.Count()
                    If nums > 0 Then
                        wDT.Rows.Clear()
                        Dim newRow As DataRow = wDT.NewRow()
                        newRow("Value") = matches.Item(0).Value
                        wDT.Rows.Add(newRow)
                        サンプリング周期 = Mod_func.GetSafeDTtoDouble(wDT, "Value", 0, 0)
                        サンプリング間隔_行 = Line
                        サンプリング間隔_列 = matches.Item(0).Index
                        If サンプリング間隔_列 < 0 Then
                            サンプリング間隔_列 = 入力波DataLine(Line).IndexOf(matches.Item(0).Value)
                        End If
                        サンプリング間隔_文字数 = matches.Item(0).Value.Length
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            サンプリング周期 = 0
            サンプリング間隔_行 = -1
            サンプリング間隔_列 = -1
            サンプリング間隔_文字数 = 0
        End Try

    End Sub

    Private Sub 入力波行位置()

        Try

            DataStart = -1
            DataEnd = -1

            If 入力波DataLine Is Nothing OrElse 入力波DataLine.Length = 0 Then Exit Sub
            ' Matches signed integers, decimals and exponent forms such as "-1.5E-03" or ".25".
            Dim patternKeyword As String = "[+-]?\d+(?:\.\d*)?(?:[Ee][+-]?\d+)?|[+-]?\.\d+(?:[Ee][+-]?\d+)?"

            For row As Integer = 入力波DataLine.Length - 1 To 0 Step -1
                Dim matches As MatchCollection = Regex.Matches(入力波DataLine(row), patternKeyword)
                Dim nums As Integer = matches.Count()
                If nums > 0 Then
                    DataEnd = row
                    Exit For
                End If
            Next

            If DataEnd > 0 Then
                Dim test As Integer = Mod_func.GetFirstAlphabetPosition(入力波DataLine(DataEnd - 1))
                If test < 0 Then
                    Dim wordCounts As Integer = Regex.Matches(入力波DataLine(DataEnd - 1), patternKeyword).Count
                    Dim wStart As Boolean = True
                    Dim DataEndLine As Integer = Math.Min(50, 入力波DataLine.Length - 1)

                    Dim wDT As New DataTable
                    wDT.Columns.Add("Val", GetType(System.Double))

                    For row As Integer = DataEndLine To 0 Step -1
                        If Mod_func.GetFirstAlphabetPosition(入力波DataLine(row)) < 0 Then
                            Dim matches As MatchCollection = Regex.Matches(入力波DataLine(row), patternKeyword)
                            Dim nums As Integer = matches.Count()

                            If nums <> wordCounts OrElse nums <= 0 Then
                                Exit For
                            End If

                            For col As Integer = 0 To nums - 1
                                wDT.Rows.Clear()
                                Dim row1 As DataRow
                                row1 = wDT.NewRow
                                row1.Item("Val") = matches.Item(col).Value
                                wDT.Rows.Add(row1)
                                ' -99999 is the fallback value; getting it means the token did not
                                ' convert, and the upward scan stops above this row.
                                Dim wdtval As Double = Mod_func.GetSafeDTtoDouble(wDT, "Val", 0, -99999)
                                If wdtval = -99999 Then
                                    wStart = False
                                    Exit For
                                End If
                            Next
                            If wStart = False Then
                                Exit For
                            End If
                            DataStart = row
                        Else
                            Exit For
                        End If

                    Next

                Else
                    For row As Integer = DataEnd To 0 Step -1
                        If 入力波DataLine(row).Contains("A") Then
                            DataEnd = row
                            Exit For
                        End If
                    Next

                    If DataEnd > 0 Then

                        ' The reference count comes from the line just above the "A" line, after
                        ' 文字以降削除 has processed it.
                        Dim wordCounts As Integer = Regex.Matches(Mod_func.文字以降削除(入力波DataLine(DataEnd - 1)), patternKeyword).Count
                        Dim wStart As Boolean = True

                        Dim wDT As New DataTable
                        wDT.Columns.Add("Val", GetType(System.Double))

                        For row As Integer = DataEnd - 1 To 0 Step -1
                            Dim matches As MatchCollection = Regex.Matches(Mod_func.文字以降削除(入力波DataLine(row)), patternKeyword)
                            Dim nums As Integer = matches.Count()
                            If nums <> wordCounts OrElse nums <= 0 Then
                                Exit For
                            End If
                            For col As Integer = 0 To nums - 1
                                wDT.Rows.Clear()
                                Dim row1 As DataRow
                                row1 = wDT.NewRow
                                row1.Item("Val") = matches.Item(col).Value
                                wDT.Rows.Add(row1)
                                If Mod_func.GetSafeDTtoDouble(wDT, "Val", 0, -99999) = -99999 Then
                                    wStart = False
                                    Exit For
                                End If
                            Next
                            If wStart = False Then
                                Exit For
                            End If
                            DataStart = row
                        Next
                    End If

                End If
            Else
                DataStart = -1
                DataEnd = -1
            End If
        Catch ex As Exception
            DataStart = -1
            DataEnd = -1
        End Try

    End Sub

    ''' <summary>
    ''' DataEnd is the last line that Is数値行 accepts. DataStart then walks up while the lines above
    ''' stay numeric. For example, the lines "t,acc", "0,1.2" and "0.01,1.3" give DataStart 1 and
    ''' DataEnd 2.
    ''' </summary>
    Private Sub 入力波行位置CSV()

        DataStart = -1
        DataEnd = -1

        Try

            If 入力波DataLine Is Nothing OrElse 入力波DataLine.Length = 0 Then Exit Sub

            'End側：末尾から数値行が途切れる直前まで
            Dim F As Integer = 入力波DataLine.Length - 1
            While F >= 0
                If Is数値行(入力波DataLine(F)) Then
                    DataEnd = F : Exit While
                End If
                F -= 1
            End While
            ' No numeric line leaves both bounds at -1.
            If DataEnd < 0 Then Exit Sub

            'Start側：
            DataStart = DataEnd
            F = DataEnd - 1
            While F >= 0
                If Not Is数値行(入力波DataLine(F)) Then Exit While
                DataStart = F
                F -= 1
            End While

        Catch ex As Exception
            DataStart = -1 : DataEnd = -1
        End Try

    End Sub

    ''' <summary>
    ''' True when every non-empty comma field parses as an invariant-culture float. Empty fields are
    ''' ignored, so "1,,2" passes, while ",," and "time,1" fail.
    ''' </summary>
    Private Shared Function Is数値行(line As String) As Boolean

        If String.IsNullOrWhiteSpace(line) Then Return False

        Dim cnt As Integer = 0
        For Each seg In line.Split(","c)
            Dim s = seg.Trim()
            If s.Length = 0 Then Continue For
            Dim v As Double
            If Not Double.TryParse(s, Globalization.NumberStyles.Float,
                                   Globalization.CultureInfo.InvariantCulture, v) Then
                Return False
            End If
            cnt += 1
        Next

        Return cnt > 0

    End Function

    ''' <summary>
    ''' Samples up to 51 rows from DataStart, leaving out the last data row. The value count is the
    ''' most common token count. The width is the most common line length divided by that count.
    ''' </summary>
    Private Sub 入力波列数とカラム数()
        Try

            行内データ数 = 0
            データカラム数 = 0

            If 入力波DataLine Is Nothing OrElse DataStart < 0 OrElse DataEnd < 0 Then Exit Sub

            ' When the range holds one or two rows the bound goes negative and is raised to 0, so
            ' only the DataStart row is sampled.
            Dim endRow As Integer = Math.Min(50, DataEnd - 1 - DataStart)
            If endRow < 0 Then endRow = 0

            Dim kCandidates As New List(Of Integer)      ' 数値トークン数
            Dim dCandidates As New List(Of Integer)      ' 生文字列の長さ

            For R As Integer = 0 To endRow
                Dim wLine As String = 文字以降削除(入力波DataLine(DataStart + R))
                If wLine = "" Then Continue For

                ' 数値トークン数を取得
                Dim tok() As String = 数値抽出_通常および指数表記(wLine)
                ' Only non-empty tokens count toward the number of values on the row.
                Dim kCount As Integer = If(tok Is Nothing, 0, tok.Count(Function(s) s <> ""))

                ' 数値トークンのカラム数の候補（トークン数）とその長さを記録
                If kCount > 0 Then
                    kCandidates.Add(kCount)
                    dCandidates.Add(wLine.Length)  ' 実際の行の文字列長さ
                End If
            Next

            If kCandidates.Count = 0 Then Exit Sub

            ' 行内データ数は kCandidates の最頻値
            行内データ数 = kCandidates.
                GroupBy(Function(x) x).
                OrderByDescending(Function(g) g.Count()).
                First().Key

            ' A single value per line makes a width meaningless, so 100 is stored and the width
            ' box stays blank.
            If 行内データ数 = 1 Then
                データカラム数 = 100  ' 行内データ数が1の場合は100というフラグを立てる
                Exit Sub
            End If

            ' データカラム数の計算
            ' dCandidates は生文字列の長さであり、行ごとのデータ長さを表す
            Dim lineLength As Integer = dCandidates.
                GroupBy(Function(x) x).
                OrderByDescending(Function(g) g.Count()).
                First().Key

            ' データカラム数は行内データ数で割った値
            Dim dataColumnWidth As Integer = CInt(lineLength / 行内データ数)
            データカラム数 = dataColumnWidth

        Catch ex As Exception
            行内データ数 = 0
            データカラム数 = 0
        End Try
    End Sub

    ''' <summary>
    ''' Counts non-empty comma fields on up to 51 sampled rows and keeps the most common count. The
    ''' width stays 0 here and is replaced by カンマ位置を揃える.
    ''' </summary>
    Private Sub 入力波列数とカラム数CSV()

        Try

            行内データ数 = 0
            データカラム数 = 0
            If 入力波DataLine Is Nothing OrElse DataStart < 0 OrElse DataEnd < 0 Then Exit Sub

            Dim endRow As Integer = Math.Min(50, DataEnd - 1 - DataStart)
            If endRow < 0 Then
                endRow = 0
            End If
            Dim kCandidates As New List(Of Integer)
            For R As Integer = 0 To endRow
                Dim cnt As Integer = 0
                For Each seg In 入力波DataLine(DataStart + R).Split(","c)
                    If seg.Trim().Length > 0 Then cnt += 1
                Next
                If cnt > 0 Then
                    kCandidates.Add(cnt)
                End If
            Next
            If kCandidates.Count = 0 Then Exit Sub

            行内データ数 = kCandidates.GroupBy(Function(x) x).
                           OrderByDescending(Function(g) g.Count()).First().Key

            データカラム数 = 0

        Catch ex As Exception
            行内データ数 = 0
            データカラム数 = 0
        End Try

    End Sub

    ''' <summary>
    ''' Builds the column list only when at least one line lies above the data. With 行内データ数 = 3 the
    ''' list is {"全列","列1","列2","列3"}. With DataStart 0 the single empty entry from データ初期化 remains,
    ''' and the combo stays disabled.
    ''' </summary>
    Private Sub 列リスト検出()

        Try

            選択列 = ""
            地震波方位_行 = -1
            地震波方位_列 = -1
            地震波方位_文字数 = 0

            If DataStart >= 1 Then

                ReDim 読込列リスト(行内データ数)

                読込列リスト(0) = "全列"
                For i As Integer = 1 To 行内データ数
                    読込列リスト(i) = "列" & i.ToString
                Next

            End If

        Catch ex As Exception
            ReDim 読込列リスト(0)
            読込列リスト(0) = ""
            選択列 = ""
            地震波方位_行 = -1
            地震波方位_列 = -1
            地震波方位_文字数 = 0
        End Try

    End Sub

    Private Sub データ初期化()

        ' The one empty line stands in for "nothing read" until 一次読込 returns its own array.
        ReDim 入力波DataLine(0)
        入力波DataLine(0) = ""
        DataStart = -1
        DataEnd = -1
        データカラム数 = 0
        行内データ数 = 0
        加速度倍率SW = "gal、cm/s2"
        ScaleFactor = ""
        ScaleRate = 0.01
        サンプリング周期 = 0
        選択列 = ""
        ReDim 読込列リスト(0)
        読込列リスト(0) = ""

    End Sub

    ''' <summary>
    ''' Copies the detected state into the controls, turning zero-based rows into one-based values.
    ''' The frequency is shown as the reciprocal of the period, so a period of 0.01 shows "100.0".
    ''' </summary>
    Private Sub TextBox更新()

        Try

            If サンプリング周期 > 0 Then
                CBサンプリング周波数.Text = (1 / サンプリング周期).ToString("0.0")
            Else
                CBサンプリング周波数.Text = ""
            End If

            ' Excel input has an empty mode string and falls to the direct-multiplier case.
            Select Case Mod_func.GetSafeString(加速度倍率SW, True)
                Case "gal、cm/s2"
                    RBgal指定.Checked = True
                    RBScaleFactor指定.Enabled = False
                    TBScaleFactor.Enabled = False
                    TBScaleFactor.Text = ""
                    LabelScaleFactor.ForeColor = SystemColors.ControlDark
                    NUD加速度直接指定.Enabled = False

                Case "スケールファクタ"
                    RBScaleFactor指定.Checked = True
                    TBScaleFactor.Enabled = True
                    TBScaleFactor.Text = Mod_func.GetSafeString(ScaleFactor, True)
                    LabelScaleFactor.ForeColor = SystemColors.ControlText
                    NUD加速度直接指定.Enabled = False

                Case Else
                    RB直接指定.Checked = True
                    RBScaleFactor指定.Enabled = False
                    TBScaleFactor.Enabled = False
                    TBScaleFactor.Text = ""
                    LabelScaleFactor.ForeColor = SystemColors.ControlDark
            End Select

            ' NUD加速度直接指定_ValueChanged has no isLoading check, so if this changes the control's
            ' value, ScaleRate becomes 0.01. ScaleRateSet recomputes ScaleRate from the radio
            ' buttons at import.
            NUD加速度直接指定.Value = 0.01D

            If DataStart >= 0 Then
                NUD加速度値データ開始行.Value = DataStart + 1
            Else
                NUD加速度値データ開始行.Text = ""
            End If

            If DataEnd >= 0 Then
                ' Maximum is set before Value so that the new value fits inside the allowed range.
                NUD加速度値データ終了行.Maximum = DataEndAll + 1
                NUD加速度値データ終了行.Value = DataEnd + 1
            Else
                NUD加速度値データ終了行.Maximum = 1000
                NUD加速度値データ終了行.Text = ""
            End If

            If 行内データ数 >= 1 Then
                NUD1行のデータ数.Value = 行内データ数
            Else
                NUD1行のデータ数.Text = ""
            End If

            ' Excludes the 100 marker and a width of 0.
            If データカラム数 >= 1 AndAlso データカラム数 < 100 Then
                NUD1データのカラム数.Value = データカラム数
            Else
                NUD1データのカラム数.Text = ""
            End If

            Select Case Mod_func.GetSafeString(ファイル種類, True)
                Case "カラム分割"
                    Label1行のデータ数.ForeColor = SystemColors.ControlText
                    NUD1行のデータ数.Enabled = True
                    Label1データのカラム数.ForeColor = SystemColors.ControlText
                    NUD1データのカラム数.Enabled = True
                ' For CSV and Excel input the count is shown but locked, and the width box is
                ' cleared and locked.
                Case "カンマ区切り", "EXCEL"
                    Label1行のデータ数.ForeColor = System.Drawing.SystemColors.ControlText
                    NUD1行のデータ数.Enabled = False
                    Label1データのカラム数.ForeColor = SystemColors.ControlDark
                    NUD1データのカラム数.Enabled = False
                    NUD1データのカラム数.Text = ""
            End Select

            If 読込列リスト Is Nothing OrElse 読込列リスト.Length = 0 OrElse Mod_func.GetSafeString(読込列リスト(0), True) = "" Then
                CB読込列.Enabled = False
                CB読込列.Items.Clear()
                CB読込列.Text = ""
                Label読込列.ForeColor = SystemColors.ControlDark
            Else
                CB読込列.Enabled = True
                CB読込列.Items.Clear()
                CB読込列.Items.AddRange(読込列リスト)
                ' The combo starts on "全列" whenever a column list exists.
                CB読込列.Text = "全列"
                Label読込列.ForeColor = SystemColors.ControlText
            End If

        Catch ex As Exception
            ' On failure the controls fall back to the direct multiplier with blank row and count
            ' boxes, and データ初期化 clears the fields.
            CBサンプリング周波数.Text = ""
            RB直接指定.Checked = True
            NUD加速度直接指定.Enabled = True
            NUD加速度直接指定.Value = 0.01D
            RBScaleFactor指定.Enabled = False
            RBScaleFactor指定.ForeColor = SystemColors.ControlDark
            TBScaleFactor.Enabled = False
            TBScaleFactor.Text = ""
            LabelScaleFactor.ForeColor = SystemColors.ControlDark
            NUD加速度値データ開始行.Text = ""
            NUD加速度値データ終了行.Text = ""
            NUD1行のデータ数.Text = ""
            NUD1データのカラム数.Text = ""
            Label1行のデータ数.ForeColor = SystemColors.ControlText
            NUD1行のデータ数.Enabled = True
            Label1データのカラム数.ForeColor = SystemColors.ControlText
            NUD1データのカラム数.Enabled = True
            CB読込列.Enabled = False
            CB読込列.Items.Clear()
            CB読込列.Text = ""
            Label読込列.ForeColor = SystemColors.ControlDark
            データ初期化()

        End Try

    End Sub

    ''' <summary>
    ''' Parses the selected rows into 入力波(0) using the control values, not the guesses from Load. A
    ''' failed check returns before the Try, so the form stays open.
    ''' </summary>
    Private Sub インポートボタン_Click(sender As Object, e As EventArgs) Handles インポートボタン.Click

        If エラーチェック() Then Exit Sub

        Try

            ' Sets ScaleRate from the checked radio button before any value is multiplied.
            ScaleRateSet()

            Dim J As Integer = -1
            ' The controls are one-based and the fields zero-based: start row 11 becomes DataStart
            ' 10.
            DataStart = Convert.ToInt32(Mod_func.GetSafeDecimal(NUD加速度値データ開始行.Value)) - 1
            DataEnd = Convert.ToInt32(Mod_func.GetSafeDecimal(NUD加速度値データ終了行.Value)) - 1

            ' J starts at -1, and each value grows slot 0 to upper bound J, so the final length is
            ' J+1.
            If 入力波 Is Nothing Then ReDim 入力波(0)
            If 入力波(0) Is Nothing Then ReDim 入力波(0)(0)

            Select Case Mod_func.GetSafeString(ファイル種類, True)

                Case "カラム分割"
                    行内データ数 = Convert.ToInt32(Mod_func.GetSafeDecimal(NUD1行のデータ数.Value))
                    データカラム数 = Convert.ToInt32(Mod_func.GetSafeDecimal(NUD1データのカラム数.Value))
                    選択列 = ""
                    ' Full rows run from DataStart to DataEnd-1, and each is padded on the right
                    ' to count×width so Substring cannot run past the end. With 8 values of width
                    ' 10, value 3 (zero-based) is characters 30 to 39. A field that does not parse
                    ' is stored as 0.
                    Dim requiredLen = 行内データ数 * データカラム数

                    For row As Integer = DataStart To DataEnd - 1
                        If 入力波DataLine Is Nothing OrElse row >= 入力波DataLine.Length Then
                            Exit For
                        End If
                        Dim lineText = Mod_func.GetSafeString(入力波DataLine(row), False)

                        If lineText.Length < requiredLen Then
                            lineText = lineText.PadRight(requiredLen)
                        End If

                        For col As Integer = 0 To 行内データ数 - 1
                            J += 1
                            ReDim Preserve 入力波(0)(J)

                            Dim start = col * データカラム数
                            Dim segStr = lineText.Substring(start, データカラム数)

                            Dim segVal As Double
                            If Double.TryParse(segStr, segVal) Then
                                入力波(0)(J) = segVal * ScaleRate
                            Else
                                入力波(0)(J) = 0
                            End If
                        Next
                    Next

                    ' The last row may be partial. With width 10 and a trimmed length of 35,
                    ' ceil(3.5) gives 4 fields, capped at 行内データ数. Reading stops at the first field
                    ' that is not a number under InvariantCulture.
                    If 入力波DataLine IsNot Nothing AndAlso DataEnd < 入力波DataLine.Length Then

                        Dim lastLine = Mod_func.GetSafeString(入力波DataLine(DataEnd), False)
                        Dim lastCount = Math.Min(行内データ数, CInt(Math.Ceiling(CDbl(lastLine.TrimEnd().Length) / データカラム数)))

                        lastLine = lastLine.PadRight(lastCount * データカラム数)
                        For col As Integer = 0 To lastCount - 1
                            Dim segStr = lastLine.Substring(col * データカラム数, データカラム数)
                            Dim segVal As Double
                            If Double.TryParse(segStr, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, segVal) Then
                                J += 1
                                ReDim Preserve 入力波(0)(J)
                                入力波(0)(J) = segVal * ScaleRate
                            Else
                                Exit For  ' 数値でなければ終了（”EX” 等）
                            End If
                        Next

                    End If

                    仮登録名 = Filenamechange(Path.GetFileName(Mod_func.GetSafeString(インポートファイルPath, True)))

                ' Unknown combo text gives ID 0, which reads all columns, just like "全列".
                Case "カンマ区切り", "EXCEL"
                    行内データ数 = Convert.ToInt32(Mod_func.GetSafeDecimal(NUD1行のデータ数.Value))
                    選択列 = Mod_func.GetSafeString(CB読込列.Text, True)
                    選択列ID = 読込列_選択中ID(選択列)

                    If 読込列リスト Is Nothing OrElse Mod_func.GetSafeString(読込列リスト(0), True) = "" OrElse 選択列ID <= 0 Then
                        ' 列選択無し或いは列１（インデックス０)
                        選択列 = ""
                        ' Each full row adds exactly 行内データ数 values; a missing or unparsable field
                        ' becomes 0.
                        For row As Integer = DataStart To DataEnd - 1
                            If 入力波DataLine IsNot Nothing AndAlso row < 入力波DataLine.Length Then
                                Dim rowDataArray() As String
                                rowDataArray = Split(Mod_func.GetSafeString(入力波DataLine(row), True), ",", -1, CompareMethod.Text)
                                For col As Integer = 0 To 行内データ数 - 1
                                    J += 1
                                    ReDim Preserve 入力波(0)(J)
                                    Dim wd0 As Double
                                    If rowDataArray IsNot Nothing AndAlso col < rowDataArray.Length AndAlso Double.TryParse(rowDataArray(col), wd0) Then
                                        入力波(0)(J) = wd0 * ScaleRate
                                    Else
                                        入力波(0)(J) = 0
                                    End If
                                Next
                            End If
                        Next
                        ' The last row adds only the fields that parse, up to 行内データ数, so a short
                        ' final row adds no zeros.
                        If 入力波DataLine IsNot Nothing AndAlso DataEnd < 入力波DataLine.Length Then
                            Dim rowDataArray() As String
                            rowDataArray = Split(Mod_func.GetSafeString(入力波DataLine(DataEnd), True), ",", -1, CompareMethod.Text)
                            If rowDataArray IsNot Nothing Then
                                For col As Integer = 0 To Math.Min(UBound(rowDataArray), 行内データ数 - 1)
                                    Dim wd0 As Double
                                    If Double.TryParse(rowDataArray(col), wd0) Then
                                        J += 1
                                        ReDim Preserve 入力波(0)(J)
                                        入力波(0)(J) = wd0 * ScaleRate
                                    End If
                                Next
                            End If
                        End If
                        仮登録名 = Filenamechange(Path.GetFileName(Mod_func.GetSafeString(インポートファイルPath, True)))
                    Else
                        ' One value per row from field 選択列ID-1 (entry 0 of the list is "全列"), and
                        ' DataEnd is included here. A missing or unparsable field becomes 0.
                        For row As Integer = DataStart To DataEnd
                            If 入力波DataLine IsNot Nothing AndAlso row < 入力波DataLine.Length Then
                                Dim rowDataArray() As String
                                rowDataArray = Split(Mod_func.GetSafeString(入力波DataLine(row), True), ",", -1, CompareMethod.Text)
                                J += 1
                                ReDim Preserve 入力波(0)(J)
                                If rowDataArray IsNot Nothing AndAlso (選択列ID - 1) < rowDataArray.Length Then
                                    Dim wd0 As Double
                                    If Double.TryParse(rowDataArray(選択列ID - 1), wd0) Then
                                        入力波(0)(J) = wd0 * ScaleRate
                                    Else
                                        入力波(0)(J) = 0
                                    End If
                                Else
                                    入力波(0)(J) = 0
                                End If

                            End If
                        Next
                        仮登録名 = Filenamechange(Path.GetFileName(Mod_func.GetSafeString(インポートファイルPath, True))) & "_" & 選択列
                    End If

            End Select

            入力波 = 入力波

            Dim SamplingFrequency As Double = 0.0
            ' The combo text, not the value found at load, sets the period. エラーチェック has already
            ' required it to be positive.
            If Double.TryParse(CBサンプリング周波数.Text, SamplingFrequency) AndAlso SamplingFrequency <> 0 Then
                サンプリング周期 = 1 / SamplingFrequency
            Else
                サンプリング周期 = 0
            End If

            インポート更新flg = True
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            仮登録名 = ""
            ' On failure the partly filled slot 0 is dropped, so the caller finds no values.
            If 入力波 IsNot Nothing AndAlso 入力波.Length > 0 Then
                入力波(0) = Nothing
            End If
            サンプリング周期 = 0
            インポート更新flg = False
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            MessageBox.Show("読込に失敗しました.", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on success and on failure alike, closing the form after the import attempt.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the list index whose text equals the given text. Empty text, no match or an
    ''' exception all give 0, the same as "全列".
    ''' </summary>
    Private Function 読込列_選択中ID(ByVal 選択中STR As String) As Integer

        Try

            Dim wInt As Integer = 0

            If Mod_func.GetSafeString(選択中STR, True) <> "" AndAlso 読込列リスト IsNot Nothing Then
                For J As Integer = 0 To UBound(読込列リスト)
                    If Mod_func.GetSafeString(読込列リスト(J), True) = 選択中STR Then
                        wInt = J
                        Exit For
                    End If
                Next
            End If

            Return wInt

        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Collects every message and returns True to stop the import. Scale factor mode sets ScaleRate
    ''' here as a side effect.
    ''' </summary>
    Private Function エラーチェック() As Boolean

        Try
            Dim ErrStr As String = ""
            Dim wDouble As Double

            Dim wSF As String = Mod_func.GetSafeString(CBサンプリング周波数.Text, True)
            If wSF = "" OrElse Not Double.TryParse(wSF, wDouble) Then
                ErrStr &= "サンプリング周波数を入力してください." & vbCr
            ElseIf wDouble <= 0 Then
                ErrStr &= "サンプリング周波数は正の値を入力してください." & vbCr
            End If

            If Not (RBgal指定.Checked OrElse RBScaleFactor指定.Checked OrElse RB直接指定.Checked) Then
                ErrStr &= "加速度倍率を指定してください." & vbCr
            End If

            ' ScaleRate_ScaleFactor gives 0 for any text it cannot read, so 0 or less means the
            ' scale factor is unusable.
            If RBScaleFactor指定.Checked Then
                ScaleRate = ScaleRate_ScaleFactor(Mod_func.GetSafeString(TBScaleFactor.Text, True))
                If ScaleRate <= 0 Then
                    ErrStr &= "スケールファクタエラー.倍率直接指定してください." & vbCr
                End If
            End If


            Dim wDec As Decimal = Mod_func.GetSafeDecimal(NUD加速度値データ開始行.Value)
            If NUD加速度値データ開始行.Text = "" Then
                ErrStr &= "加速度値データの開始行を入力してください." & vbCr
            ElseIf wDec <= 0 OrElse wDec > DataEndAll + 1 Then
                ErrStr &= "加速度値データの開始行を1～" & CStr(DataEndAll + 1) & "の範囲で入力してください." & vbCr
            End If

            Dim wDec2 As Decimal = Mod_func.GetSafeDecimal(NUD加速度値データ終了行.Value)
            If NUD加速度値データ終了行.Text = "" Then
                ErrStr &= "加速度値データの終了行を入力してください." & vbCr
            ElseIf wDec2 <= 0 OrElse wDec2 > DataEndAll + 1 Then
                ErrStr &= "加速度値データの終了行を1～" & CStr(DataEndAll + 1) & "の範囲で入力してください." & vbCr
            End If

            ' Equal start and end rows pass; only start greater than end is reported.
            If NUD加速度値データ開始行.Text <> "" AndAlso NUD加速度値データ終了行.Text <> "" AndAlso wDec > wDec2 Then
                ErrStr &= "加速度値データで開始行＜終了行となるように入力してください." & vbCr
            End If

            ' Only enabled boxes are checked, so the locked CSV boxes are never reported.
            If NUD1行のデータ数.Enabled AndAlso NUD1行のデータ数.Text = "" Then
                ErrStr &= "加速度値データの1行のデータ数を入力してください." & vbCr
            End If

            If NUD1データのカラム数.Enabled AndAlso NUD1データのカラム数.Text = "" Then
                ErrStr &= "加速度値データの1データのカラム数を入力してください." & vbCr
            End If

            If CB読込列.Enabled Then
                Dim b As Boolean = False
                If 読込列リスト IsNot Nothing Then
                    For J As Integer = 0 To UBound(読込列リスト)
                        If Mod_func.GetSafeString(読込列リスト(J), True) = Mod_func.GetSafeString(CB読込列.Text, True) Then
                            b = True
                            Exit For
                        End If
                    Next
                End If

                ' "全列", or text not in the list, asks to import every column. Cancel returns True
                ' at once, before any error list collected so far is shown.
                If (Mod_func.GetSafeString(CB読込列.Text, True) = "全列" OrElse Not b) AndAlso MsgBox("加速度データ列が指定されていないため、すべての列が加速度としてインポートされますが良いですか？", MsgBoxStyle.OkCancel, "確認") = MsgBoxResult.Cancel Then
                    Return True
                End If
            End If

            If ErrStr <> "" Then
                MessageBox.Show(ErrStr, "未入力", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If
            Return False

        Catch ex As Exception
            MessageBox.Show("エラー", "未入力", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Sets the mode string, scale text and ScaleRate from the radio buttons. With no button
    ''' checked, or on an exception, ScaleRate is 1.
    ''' </summary>
    Private Sub ScaleRateSet()

        Try
            Dim Kensaku As Boolean = True

            ' Select Case True runs the first Case whose Checked value equals True, so exactly one
            ' branch applies even if several Checked states changed.
            Select Case Kensaku
                Case RBgal指定.Checked
                    加速度倍率SW = "gal、cm/s2"
                    ScaleFactor = ""
                    ScaleRate = 0.01

                Case RBScaleFactor指定.Checked
                    加速度倍率SW = "スケールファクタ"
                    ScaleFactor = Mod_func.GetSafeString(TBScaleFactor.Text, True)
                    ' For example, "2(gal)/100" gives 2/100×0.01 = 0.0002.
                    ScaleRate = ScaleRate_ScaleFactor(ScaleFactor)

                Case RB直接指定.Checked
                    加速度倍率SW = "直接指定"
                    ScaleFactor = ""
                    ' Converts the Decimal from the control into the Double multiplier.
                    ScaleRate = Mod_func.GetSafeDecimal(NUD加速度直接指定.Value)

                Case Else
                    加速度倍率SW = ""
                    ScaleFactor = ""
                    ScaleRate = 1

            End Select


        Catch ex As Exception
            加速度倍率SW = ""
            ScaleFactor = ""
            ScaleRate = 1

        End Try


    End Sub

    ''' <summary>
    ''' This second FormClosed handler releases the marker brush and the grid style, the latter only
    ''' when its type is IDisposable.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Me._markerBrush?.Dispose()

        If myDynamicGridStyle IsNot Nothing AndAlso TypeOf (myDynamicGridStyle) Is IDisposable Then
            Try
                DirectCast(myDynamicGridStyle, IDisposable).Dispose()
            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Uses the same Select Case True pattern to enable only the input that belongs to the checked
    ''' button.
    ''' </summary>
    Private Sub RB加速度倍率_CheckedChanged(sender As Object, e As EventArgs) Handles RBgal指定.CheckedChanged, RBScaleFactor指定.CheckedChanged, RB直接指定.CheckedChanged

        Try
            Dim wSW As Boolean = True
            Select Case wSW
                Case RBgal指定.Checked
                    TBScaleFactor.Enabled = False
                    NUD加速度直接指定.Enabled = False
                Case RBScaleFactor指定.Checked
                    TBScaleFactor.Enabled = True
                    NUD加速度直接指定.Enabled = False
                Case RB直接指定.Checked
                    TBScaleFactor.Enabled = False
                    NUD加速度直接指定.Enabled = True
                Case Else
                    TBScaleFactor.Enabled = False
                    NUD加速度直接指定.Enabled = False
            End Select
        Catch ex As Exception
            TBScaleFactor.Enabled = False
            NUD加速度直接指定.Enabled = False
        End Try

    End Sub


    ''' <summary>
    ''' Clears every marker first so the highlights never pile up. It then marks the sampling text,
    ''' the scale text and the data rows; a -1 position is skipped by 強調表示.
    ''' </summary>
    Private Sub インポートデータ強調表示更新()

        If FastColoredTextBox1 Is Nothing OrElse FastColoredTextBox1.Range Is Nothing Then Exit Sub

        FastColoredTextBox1.Range.ClearStyle(importHighlightMarker)

        強調表示(サンプリング間隔_行, サンプリング間隔_列, サンプリング間隔_行, サンプリング間隔_列 + サンプリング間隔_文字数)
        強調表示(ScaleFactor_行, ScaleFactor_列, ScaleFactor_行, ScaleFactor_列 + ScaleFactor_文字数)

        強調表示Line()

    End Sub

    ''' <summary>
    ''' Needs DataStart of at least 1 and DataEnd of at least 2. Fixed-width rows are marked from
    ''' column 0 to count×width.
    ''' </summary>
    Private Sub 強調表示Line()

        If DataStart <= 0 OrElse DataEnd <= 1 OrElse DataStart > DataEnd Then Exit Sub
        If FastColoredTextBox1 Is Nothing Then Exit Sub

        Select Case Mod_func.GetSafeString(ファイル種類, True)

            Case "カラム分割"
                For row As Integer = DataStart To DataEnd
                    強調表示(row, 0, row, 行内データ数 * データカラム数)
                Next

            Case "カンマ区切り", "EXCEL"
                選択列ID = 読込列_選択中ID(Mod_func.GetSafeString(CB読込列.Text, True))

                ' "全列" marks one range from the start of DataStart to column 100 of DataEnd,
                ' covering every line in between.
                If 選択列ID = 0 Then
                    強調表示(DataStart, 0, DataEnd, 100)
                    Exit Sub
                End If

                ' Follows the layout from カンマ位置を揃える, where each field is width characters plus one
                ' comma: width 6, column 3 starts at 14 and ends at 20.
                Dim col0 As Integer = (選択列ID - 1) * (データカラム数 + 1)

                For row As Integer = DataStart To DataEnd
                    強調表示(row, col0, row, col0 + データカラム数)
                Next

        End Select

    End Sub

    ''' <summary>
    ''' Any negative coordinate or an empty range is ignored. Rows are clamped to the last line and
    ''' columns to the length of their line, so oversize ends such as 100 stop at the end of the
    ''' line.
    ''' </summary>
    Private Sub 強調表示(ByVal ROW1 As Integer, ByVal COL1 As Integer, ByVal ROW2 As Integer, ByVal COL2 As Integer)

        If FastColoredTextBox1 Is Nothing Then Exit Sub
        If ROW1 < 0 OrElse COL1 < 0 OrElse ROW2 < 0 OrElse COL2 < 0 Then Exit Sub
        If ROW1 = ROW2 AndAlso COL1 = COL2 Then Exit Sub

        ' 行数範囲で補正
        Dim maxRow As Integer = FastColoredTextBox1.LinesCount - 1
        If maxRow < 0 Then Exit Sub

        ROW1 = Math.Min(ROW1, maxRow)
        ROW2 = Math.Min(ROW2, maxRow)

        ' 列数範囲で補正
        If FastColoredTextBox1(ROW1) IsNot Nothing Then
            COL1 = Math.Min(COL1, FastColoredTextBox1(ROW1).Count)
        End If
        If FastColoredTextBox1(ROW2) IsNot Nothing Then
            COL2 = Math.Min(COL2, FastColoredTextBox1(ROW2).Count)
        End If

        ' Place takes the character index first and the line index second.
        Dim p1 As New Place(COL1, ROW1)
        Dim p2 As New Place(COL2, ROW2)
        Dim wRange As New Range(FastColoredTextBox1, p1, p2)
        wRange.SetStyle(importHighlightMarker)

    End Sub

    ''' <summary>
    ''' The grid is drawn only for fixed-width data with a known value count; otherwise any old grid
    ''' is removed.
    ''' </summary>
    Private Sub インポートデータ罫線更新()

        If FastColoredTextBox1 Is Nothing Then Exit Sub

        ' 読込中やエラー時はまとめて削除
        If Mod_func.GetSafeString(ファイル種類, True) = "カラム分割" AndAlso 行内データ数 >= 1 Then
            罫線(DataStart, DataEnd, データカラム数, 行内データ数)
        Else
            FastColoredTextBox1.Range?.ClearStyle(myDynamicGridStyle)
        End If

    End Sub

    ''' <summary>
    ''' Needs a start row of at least 1 and both rows inside the text. It passes the width and count
    ''' to the style, clears the old grid, and styles from the start of startRow to the end of
    ''' endRow. Refresh repaints with the new grid.
    ''' </summary>
    Private Sub 罫線(startRow As Integer, endRow As Integer, columnWidth As Integer, dataCount As Integer)

        If FastColoredTextBox1 Is Nothing OrElse startRow <= 0 OrElse endRow <= 0 _
           OrElse startRow >= FastColoredTextBox1.LinesCount _
           OrElse endRow >= FastColoredTextBox1.LinesCount _
           OrElse startRow > endRow Then _
           Exit Sub

        ' パラメータ設定：データカラム数と行内データ数ごとに罫線を描く
        myDynamicGridStyle.ColumnWidth = columnWidth
        myDynamicGridStyle.DataCount = dataCount

        ' 既存の線をクリア（重ね描き防止）
        FastColoredTextBox1.Range?.ClearStyle(myDynamicGridStyle)
        ' Pointの作成とnull安全な計算
        Dim startPoint As New Place(0, startRow)
        Dim endCol As Integer = 0

        If FastColoredTextBox1.Lines IsNot Nothing AndAlso endRow < FastColoredTextBox1.Lines.Count Then
            endCol = Mod_func.GetSafeString(FastColoredTextBox1.Lines(endRow), True).Length
        End If
        Dim endPoint As New Place(endCol, endRow)
        Dim rng As New Range(FastColoredTextBox1, startPoint, endPoint)

        rng.SetStyle(myDynamicGridStyle)

        FastColoredTextBox1.Refresh()

    End Sub

    ''' <summary>
    ''' Leaving the combo and pressing Enter both run the same normalization.
    ''' </summary>
    Private Sub CBサンプリング周波数_Leave(sender As Object, e As EventArgs) Handles CBサンプリング周波数.Leave
        CBサンプリング周波数変更()
    End Sub

    Private Sub CBサンプリング周波数_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CBサンプリング周波数.KeyPress
        If e.KeyChar = vbCr Then CBサンプリング周波数変更()
    End Sub

    ''' <summary>
    ''' Runs the typed frequency through FormatterDouble with bounds 1 and 9999, writes the result
    ''' back, and recomputes the period; unparsable or zero text gives a period of 0.
    ''' </summary>
    Private Sub CBサンプリング周波数変更()

        Try

            Dim wMin As Integer = 1
            Dim wMax As Integer = 9999
            ' The typed frequency is passed through FormatterDouble with bounds 1 and 9999, and the
            ' combo shows the result.
            Dim wStr As String = Mod_func.GetSafeString(Mod_func.FormatterDouble(Mod_func.GetSafeString(CBサンプリング周波数.Text, True), wMin, wMax), True)

            CBサンプリング周波数.Text = wStr

            Dim SamplingFrequency As Double
            If Double.TryParse(wStr, SamplingFrequency) AndAlso SamplingFrequency <> 0 Then
                サンプリング周期 = 1 / SamplingFrequency
            Else
                サンプリング周期 = 0
            End If

        Catch ex As Exception
            サンプリング周期 = 0

        End Try

    End Sub

    ''' <summary>
    ''' Has no isLoading check, so every value change, including the one in TextBox更新, resets
    ''' ScaleRate.
    ''' </summary>
    Private Sub NUD加速度直接指定_ValueChanged(sender As Object, e As EventArgs) Handles NUD加速度直接指定.ValueChanged
        ScaleRate = Mod_func.GetSafeDecimal(NUD加速度直接指定.Value)
    End Sub

    ''' <summary>
    ''' Changing the column moves the data highlight to the new column.
    ''' </summary>
    Private Sub CB読込列_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB読込列.SelectedIndexChanged
        選択列ID = 読込列_選択中ID(Mod_func.GetSafeString(CB読込列.Text, True))
        インポートデータ強調表示更新()
    End Sub

    ''' <summary>
    ''' Reads "A(gal)/B" as A/B×0.01. Left takes the text before "(", and Mid, being 1-based, takes
    ''' the text after "/". Without "(" the numerator stays 0; without "/" or with B = 0 the result
    ''' is 0, which the callers treat as unusable.
    ''' </summary>
    Private Shared Function ScaleRate_ScaleFactor(ByVal ScaleFactor As String) As Double

        Try
            Dim wScaleFactor As String = Mod_func.GetSafeString(ScaleFactor, True)

            'gal と　gals2 で計算した場合の値に整合するようにスケールファクタを倍率に変換
            Dim ScaleGal As Double = 0
            Dim ScaleGals2 As Double = 0
            Dim ScaleIndex As Integer = wScaleFactor.IndexOf("(")

            ' For "2(gal)/100", "(" is at index 1, so Left gives "2". "/" is at index 6, so Mid
            ' from position 8 gives "100".
            If ScaleIndex < 0 OrElse Double.TryParse(Microsoft.VisualBasic.Strings.Left(wScaleFactor, ScaleIndex), ScaleGal) Then
                ScaleIndex = wScaleFactor.IndexOf("/")
                If ScaleIndex < 0 OrElse Double.TryParse(Mid(wScaleFactor, ScaleIndex + 2), ScaleGals2) Then
                    If ScaleGals2 <> 0 Then
                        Return ScaleGal / ScaleGals2 * 0.01
                    End If
                End If
            End If

            Return 0

        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Sub NUD加速度値データ開始行_ValueChanged(sender As Object, e As EventArgs) Handles NUD加速度値データ開始行.ValueChanged
        ' Setting isLoading keeps the end-row handler quiet while this handler changes that
        ' control's Minimum.
        If isLoading Then Exit Sub
        isLoading = True
        Try
            ' 開始行が空またはゼロ → 1 にリセット
            Dim start As Decimal = Mod_func.GetSafeDecimal(NUD加速度値データ開始行.Value)
            ' A blank or zero start is reset to row 1.
            If NUD加速度値データ開始行.Text = "" OrElse start = 0 Then
                NUD加速度値データ開始行.Minimum = 1
                NUD加速度値データ開始行.Value = 1
                start = 1
            End If

            Dim endValue As Decimal = Mod_func.GetSafeDecimal(NUD加速度値データ終了行.Value)
            ' 終了行との関係で Maximum を制限
            If NUD加速度値データ終了行.Text <> "" AndAlso endValue >= 1 Then
                ' The start row may not pass the end row; with no end row it may reach the last
                ' line.
                NUD加速度値データ開始行.Maximum = endValue
            Else
                NUD加速度値データ開始行.Maximum = DataEndAll + 1
            End If

            NUD加速度値データ開始行.Value = Math.Min(start, NUD加速度値データ開始行.Maximum)

            ' Ties the end row's lower bound to the start row, so the two controls can never
            ' cross.
            NUD加速度値データ終了行.Minimum = NUD加速度値データ開始行.Value

            DataStart = Convert.ToInt32(NUD加速度値データ開始行.Value) - 1

            インポートデータ強調表示更新()
            インポートデータ罫線更新()

        Finally
            isLoading = False
        End Try

    End Sub

    Private Sub NUD加速度値データ終了行_ValueChanged(sender As Object, e As EventArgs) Handles NUD加速度値データ終了行.ValueChanged
        If isLoading Then Exit Sub
        isLoading = True
        Try
            Dim endValue As Decimal = Mod_func.GetSafeDecimal(NUD加速度値データ終了行.Value)
            Dim start As Decimal

            ' 終了行が空またはゼロ → 最大に設定
            If NUD加速度値データ終了行.Text = "" OrElse endValue = 0 Then
                ' A blank or zero end jumps to the last line: a 1000-line file gives 1000, and a
                ' one-line file gives 1.
                Dim newMax As Decimal = If(DataEndAll > 0, DataEndAll + 1, 1)
                NUD加速度値データ終了行.Maximum = DataEndAll + 1
                NUD加速度値データ終了行.Value = newMax
                endValue = newMax
            End If

            start = Mod_func.GetSafeDecimal(NUD加速度値データ開始行.Value)
            ' 開始行との関係で Minimum を制限
            If NUD加速度値データ開始行.Text <> "" AndAlso start >= 1 Then
                NUD加速度値データ終了行.Minimum = start
            Else
                NUD加速度値データ終了行.Minimum = 1
            End If

            ' Raises the end to the start row when it was below it.
            NUD加速度値データ終了行.Value = Math.Max(endValue, NUD加速度値データ終了行.Minimum)

            ' Caps the start row at the new end row.
            NUD加速度値データ開始行.Maximum = NUD加速度値データ終了行.Value

            DataEnd = Convert.ToInt32(NUD加速度値データ終了行.Value) - 1

            インポートデータ強調表示更新()
            インポートデータ罫線更新()

        Finally
            isLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' A blank or zero count becomes 1. The highlight and grid are then redrawn with the new count.
    ''' </summary>
    Private Sub NUD1行のデータ数_ValueChanged(sender As Object, e As EventArgs) Handles NUD1行のデータ数.ValueChanged
        If isLoading Then Exit Sub

        isLoading = True
        Dim wd As Decimal = Mod_func.GetSafeDecimal(NUD1行のデータ数.Value)
        If NUD1行のデータ数.Text = "" OrElse wd = 0 Then
            NUD1行のデータ数.Minimum = 1
            NUD1行のデータ数.Value = 1
            wd = 1
        End If

        行内データ数 = Convert.ToInt32(wd)

        インポートデータ強調表示更新()
        インポートデータ罫線更新()

        isLoading = False
    End Sub

    ''' <summary>
    ''' A blank or zero width becomes 1, and the grid and highlights are redrawn with that width.
    ''' </summary>
    Private Sub NUD1データのカラム数_ValueChanged(sender As Object, e As EventArgs) Handles NUD1データのカラム数.ValueChanged
        If isLoading Then Exit Sub

        isLoading = True
        Dim wd As Decimal = Mod_func.GetSafeDecimal(NUD1データのカラム数.Value)
        If NUD1データのカラム数.Text = "" OrElse wd = 0 Then
            NUD1データのカラム数.Minimum = 1
            NUD1データのカラム数.Value = 1
            wd = 1
        End If

        データカラム数 = Convert.ToInt32(wd)

        インポートデータ強調表示更新()
        インポートデータ罫線更新()

        isLoading = False
    End Sub


End Class
