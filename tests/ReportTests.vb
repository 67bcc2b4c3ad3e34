Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq
Imports Microsoft.Reporting.WinForms
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel
Imports Excel = Microsoft.Office.Interop.Excel

' 報告書: the report window and its numeric Excel export.
Public Class ReportTests

    Private Shared Function Run(name As String, ParamArray args() As Object) As Object
        Return GetType(報告書).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, args)
    End Function

    ' The export "Excel（数値データ）": 数値データExcel作成 asks for the path in a SaveFileDialog and
    ' ends with a MessageBox, so its workbook steps are taken here as it takes them.
    <Fact>
    Public Sub NumericExcelWorkbookHoldsTheResultTables()
        Dim top = Global.EVRATIX.My.MyProject.Forms.TOP画面
        Dim saved = top.DS1
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Dim ds = ReportBuildTests.TwoLayerGround()
        ReportBuildTests.AddRow(ds.DT解析結果_ピーク値, "加速度", -2.5, "速度", 0.3, "変位", -0.012, "γmax", -0.0001, "τ", 12.0)
        ReportBuildTests.AddRow(ds.DT解析結果_ピーク値, "加速度", 1.5, "速度", -0.2, "変位", 0.008, "γmax", 0.0, "τ", 0.0)
        ReportBuildTests.AddRow(ds.DT応答スペクトル_ChartSetting, "X軸TorF表示", "f")
        ReportBuildTests.AddRow(ds.DT応答スペクトル_ケース名, "層", 1, "減衰", 0.05, "EForE", "EF")
        ReportBuildTests.AddRow(ds.DT時刻歴_ケース名Uavd, "層", 1, "EForE", "E")
        Dim k = 0
        For Each t In New DataTable() {ds.DT応答スペクトル_結果Ua, ds.DT応答スペクトル_結果Uv, ds.DT応答スペクトル_結果Ud}
            k += 1
            ReportBuildTests.AddRow(t, "T", 0.5, "f", 2.0, "ケースX", k + 0.2)
            ReportBuildTests.AddRow(t, "T", 1.0, "f", 1.0, "ケースX", k + 0.1)
        Next
        For Each t In New DataTable() {ds.DT時刻歴_結果Ua, ds.DT時刻歴_結果Uv, ds.DT時刻歴_結果Ud}
            k += 1
            ReportBuildTests.AddRow(t, "Time", 0.0, "ケースX", 0.0)
            ReportBuildTests.AddRow(t, "Time", 0.01, "ケースX", -k)
        Next
        top.DS1 = ds
        Try
            Dim app As New Excel.Application
            Dim book = app.Workbooks.Add()
            Dim first As String = DirectCast(book.Sheets(1), Excel.Worksheet).Name
            For Each builder In {"Create深度分布Sheet", "Create応答スペクトルSheet", "Create時刻歴Sheet"}
                Run(builder, book.Sheets)
            Next
            Run("デフォルトシート削除ByName", app, book, first)
            book.SaveAs(file)

            Using fs = IO.File.OpenRead(file)
                Dim wb As New XSSFWorkbook(fs)
                Assert.Equal({"深度分布", "応答スペクトル", "時刻歴"}, Enumerable.Range(0, wb.NumberOfSheets).Select(Function(i) wb.GetSheetName(i)))
                Dim cells = Function(sheet As String, row As Integer) wb.GetSheet(sheet).GetRow(row).Cells.Select(Function(c) If(c.CellType = CellType.Numeric, CObj(c.NumericCellValue), c.StringCellValue)).ToArray()
                ' 深度 minus 層厚, then |加速度|, |速度|, |変位| in m; γmax and τ on all layers but the last.
                Assert.Equal(New Object() {0.0, 2.5, 0.3, 0.012, 0.0001, 12.0}, cells("深度分布", 2))
                Assert.Equal(New Object() {4.0, 1.5, 0.2, 0.008, "", ""}, cells("深度分布", 3))
                ' Sorted by f ("f" chosen on the chart): the f = 1 row comes first.
                Assert.Equal(New Object() {"層1:E+F:h=5.0%", "層1:E+F:h=5.0%", "層1:E+F:h=5.0%"}, cells("応答スペクトル", 2))
                Assert.Equal(New Object() {1.0, 1.1, 2.1, 3.1}, cells("応答スペクトル", 3))
                Assert.Equal(New Object() {2.0, 1.2, 2.2, 3.2}, cells("応答スペクトル", 4))
                Assert.Equal(New Object() {0.01, -4.0, -5.0, -6.0}, cells("時刻歴", 4))
            End Using
        Finally
            top.DS1 = saved
            IO.File.Delete(file)
        End Try
    End Sub

    ' 報告書設定's 出力 opens 報告書 after an analysis; its Load builds the report from the model and binds
    ' every data set the definition names.
    <Fact>
    Public Sub ReportWindowOpensWithTheAnalysedModel()
        Dim ds = TestModel.Analysed().DS1
        Using f As New 報告書(ReportBuildTests.Sections("地盤条件", "一次元地盤応答解析"))
            Dim ran = False
            TestModel.Pump(Function()
                               If ran Then Return True
                               ran = True : f.Show()
                               Return False
                           End Function)
            Dim report = f.ReportViewer1.LocalReport
            Dim definition = XDocument.Parse(CStr(GetType(LocalReport).GetField("定義", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(report)))
            Dim sources = report.DataSources.ToDictionary(Function(s) s.Name, Function(s) s.Value)
            For Each name In definition.Descendants.Where(Function(e) e.Name.LocalName = "DataSet").Select(Function(e) CStr(e.Attribute("Name")))
                Assert.IsAssignableFrom(Of DataTable)(sources(name))
            Next
            ' The report's peak table: depth of the layer top, |displacement| in mm, |γmax| in % but
            ' for the last layer.
            Dim peaks = DirectCast(sources("DT解析結果_ピーク値_avd"), DataTable)
            Assert.Equal(2, peaks.Rows.Count)
            Assert.Equal(0.0, peaks(0)("深度"))
            Assert.Equal(TestModel.H, peaks(1)("深度"))
            Assert.Equal(Math.Abs(CDbl(ds.DT解析結果_ピーク値(0)("変位"))) * 1000, peaks(0)("変位"))
            Assert.Equal(Math.Abs(CDbl(ds.DT解析結果_ピーク値(0)("γmax"))) * 100, peaks(0)("γmax"))
            Assert.Equal(DBNull.Value, peaks(1)("γmax"))
            ' Excel is offered as the numeric export, Word not at all.
            Dim formats = report.ListRenderingExtensions()
            Assert.Equal("Excel（数値データ）", formats.Single(Function(x) x.Name = "EXCELOPENXML").LocalizedName)
            Assert.False(CBool(GetType(RenderingExtension).GetField("m_isVisible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(formats.Single(Function(x) x.Name = "WORDOPENXML"))))
        End Using
    End Sub

End Class
