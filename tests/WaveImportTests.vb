Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports NPOI.XSSF.UserModel

' 入力波データベース登録 > インポート: 入力波Import reads a wave file into 入力波.
Public Class WaveImportTests
    Implements IDisposable

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "EVRATIX_" & Guid.NewGuid().ToString("N"))).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Function WriteText(name As String, ParamArray lines() As String) As String
        Dim file = Path.Combine(folder, name)
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ' Shows the form on a file as 入力波データベース登録 does, but not modally. A failed read is taken
    ' back from ImportError at the end of Load, before Shown would report it in a MessageBox.
    Private Shared Function Open(file As String, Optional ByRef failed As Boolean = False) As 入力波Import
        Dim form As New 入力波Import With {.インポートファイルPath = file}
        Dim importError = GetType(入力波Import).GetField("ImportError", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim wasFailed As Boolean
        AddHandler form.Load, Sub()
                                  wasFailed = CBool(importError.GetValue(form))
                                  importError.SetValue(form, False)
                              End Sub
        form.Show()
        TestModel.Pump(Function() True)
        failed = wasFailed
        Return form
    End Function

    ' Clicks インポート as the user does and waits until it closes the form; a message box it opens
    ' (a refused entry) fails the test instead of waiting.
    Private Shared Sub Import(form As 入力波Import)
        form.BeginInvoke(New Action(AddressOf form.インポートボタン.PerformClick))
        TestModel.Pump(Function() form.IsDisposed)
    End Sub

    ' The text box cell of a character, drawn as the user sees it.
    Private Shared Function CellColor(form As 入力波Import, iLine As Integer, iChar As Integer) As Color
        Dim box = form.FastColoredTextBox1
        Using bmp As New Bitmap(box.Width, box.Height)
            box.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            Return bmp.GetPixel(iChar * box.CharWidth + box.CharWidth \ 2, iLine * box.CharHeight + 1)
        End Using
    End Function

    <Fact>
    Public Sub FixedWidthRecordIsReadBelowItsHeaderWithTheHeadersScaleAndFrequency()
        ' A K-NET style record: a header, then 4 values of 8 characters a line, the last line short.
        Dim data = Enumerable.Range(0, 60).Select(Function(i) String.Concat(Enumerable.Range(0, 4).Select(Function(k) CStr(i * 4 + k).PadLeft(8)))).ToList()
        data.Add("     240     241")
        Dim file = WriteText("knet.txt", {"Station Code      TST001", "Sampling Freq(Hz) 100Hz", "Scale Factor      200(gal)/100", "Memo."}.Concat(data).ToArray())

        Using form = Open(file)
            Assert.Equal(String.Join(Environment.NewLine, IO.File.ReadAllLines(file)), form.FastColoredTextBox1.Text)
            Assert.Equal(5D, form.NUD加速度値データ開始行.Value)
            Assert.Equal(65D, form.NUD加速度値データ終了行.Value)
            Assert.True(form.RBScaleFactor指定.Checked)
            ' The data block and the header's frequency are marked; the header's text is not.
            Dim plain = CellColor(form, 0, 2)
            Assert.NotEqual(plain, CellColor(form, 4, 2))
            Assert.NotEqual(plain, CellColor(form, 1, 19))
            Assert.Equal(plain, CellColor(form, 1, 2))

            Import(form)

            ' 200(gal)/100 makes the counts 0.02 m/s2 each.
            Assert.Equal(Enumerable.Range(0, 242).Select(Function(i) i * 0.02), form.入力波(0), New RoundedEquality())
            Assert.Equal(0.01, form.サンプリング周期, 9)
            Assert.Equal("knet", form.仮登録名)
        End Using
    End Sub

    <Fact>
    Public Sub ExcelSheetIsReadThroughTheChosenColumn()
        Dim file = Path.Combine(folder, "wave.xlsx")
        Using wb As New XSSFWorkbook()
            Dim sheet = wb.CreateSheet("wave")
            sheet.CreateRow(0).CreateCell(0).SetCellValue("time")
            sheet.GetRow(0).CreateCell(1).SetCellValue("acc")
            For i = 1 To 5
                sheet.CreateRow(i).CreateCell(0).SetCellValue((i - 1) * 0.01)
                sheet.GetRow(i).CreateCell(1).SetCellValue(i * 10.0)
            Next
            Using fs = IO.File.Create(file)
                wb.Write(fs)
            End Using
        End Using

        Using form = Open(file)
            Assert.Equal(2D, form.NUD加速度値データ開始行.Value)
            Assert.Equal({"全列", "列1", "列2"}, form.CB読込列.Items.Cast(Of String)())
            ' The sheet has no frequency and no scale: the user types one and the rate stays direct 0.01.
            form.CB読込列.Text = "列2"
            form.CBサンプリング周波数.Text = "100"
            Assert.True(form.RB直接指定.Checked)

            Import(form)

            Assert.Equal({0.1, 0.2, 0.3, 0.4, 0.5}, form.入力波(0), New RoundedEquality())
            Assert.Equal(0.01, form.サンプリング周期, 9)
            Assert.Equal("wave_xlsx_列2", form.仮登録名)
        End Using
    End Sub

    <Fact>
    Public Sub CommaSeparatedColumnGivesZeroForANonNumericCellOnceTheStartRowIsMovedAboveIt()
        Dim file = WriteText("wave.csv", "time,acc", "0.00,10", "0.01,x", "0.02,30", "0.03,40")

        Using form = Open(file)
            ' The non-numeric cell ends the detected block, so the data seem to start below it.
            Assert.Equal(4D, form.NUD加速度値データ開始行.Value)
            form.NUD加速度値データ開始行.Value = 2
            form.CB読込列.Text = "列2"
            form.CBサンプリング周波数.Text = "200"
            Assert.True(form.RBgal指定.Checked)

            Import(form)

            Assert.Equal({0.1, 0, 0.3, 0.4}, form.入力波(0), New RoundedEquality())
            Assert.Equal(0.005, form.サンプリング周期, 9)
        End Using
    End Sub

    <Fact>
    Public Sub EndLineAtItsMaximumIsTheFilesLastLine()
        ' Two values a line, the last line short; the user takes the end line to its maximum.
        Dim file = WriteText("short.txt", {"Sampling Freq(Hz) 100Hz", "Scale Factor      200(gal)/100"}.Concat(Enumerable.Repeat("       1       1", 60)).Concat({"       1"}).ToArray())

        Using form = Open(file)
            form.NUD加速度値データ終了行.Value = form.NUD加速度値データ終了行.Maximum

            Import(form)

            Assert.Equal(Enumerable.Repeat(0.02, 121), form.入力波(0), New RoundedEquality())
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFileIsAFailedRead()
        Dim failed As Boolean
        Using form = Open(WriteText("empty.txt"), failed)
            Assert.True(failed)
        End Using
    End Sub

    Private Class RoundedEquality
        Implements IEqualityComparer(Of Double)

        Public Overloads Function Equals(x As Double, y As Double) As Boolean Implements IEqualityComparer(Of Double).Equals
            Return Math.Abs(x - y) < 0.000000001
        End Function

        Public Overloads Function GetHashCode(obj As Double) As Integer Implements IEqualityComparer(Of Double).GetHashCode
            Return 0
        End Function
    End Class

End Class
