' Shows a print-layout report of a ground-response analysis and lets the user export its numbers
' to an Excel workbook. On load it reads the dataset shared through TOP画面 and reshapes parts of it
' into a new DS_Report: a layer table with check marks, one material table per layer, absolute
' peak values with unit scaling, and strain and stress time histories merged on Time. It then
' loads a report definition produced by ReportBuild.Reportファイル作成 and binds each named table as a
' data source. Printing and PDF export depend on the license check on TOP画面, and Excel export is
' cancelled and replaced by 数値データExcel作成, which drives a hidden Excel through COM Interop. That
' method adds one worksheet per enabled section behind the last sheet, writes blocks as 2D arrays,
' removes the starting sheet and saves, releasing COM wrappers held in local variables in Finally
' blocks.
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Reporting.WinForms
Public Class 報告書
    ''' <summary>
    ''' Dataset captured from TOP画面 when the form is constructed; Load reads it through this field,
    ''' while the Shared sheet builders read TOP画面.DS1 directly because they have no instance.
    ''' </summary>
    Private ReadOnly DS1 As DS1 = TOP画面.DS1
    ''' <summary>
    ''' Display flags for the report; only row 0 is read, and its columns (一次元地盤応答解析, 時刻歴, 応答スペクトル,
    ''' フーリエスペクトル, 増幅比) are compared with the text "True" in Load and converted with CBool in the
    ''' Excel export.
    ''' </summary>
    Public Property DT報告書表示項目 As DataTable

    ''' <summary>
    ''' Stores the caller's table reference as is, so changes the caller makes to it before Load
    ''' runs are seen by Load.
    ''' </summary>
    Public Sub New(ByVal _DT報告書表示項目 As DataTable)


        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Me.DT報告書表示項目 = _DT報告書表示項目

    End Sub

    ''' <summary>
    ''' Builds DSReport from DS1, loads the generated definition, binds the data sources and
    ''' renders. Each name passed to ReportDataSource below must match a dataset name inside the
    ''' generated definition, or the report cannot find its data.
    ''' </summary>
    Private Sub 報告書_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'デフォルトの表示項目のDTがないor行数が0のとき、または呼び出し元DSのDTがないときは処理をスキップ
        If Me.DT報告書表示項目 Is Nothing OrElse Me.DT報告書表示項目.Rows.Count = 0 OrElse
            Me.DS1 Is Nothing OrElse Me.DS1.DTVarious Is Nothing OrElse Me.DS1.DTVarious.Rows.Count = 0 Then Exit Sub

        ' Load leaves the viewer empty when the flags table, DTVarious or its rows are missing,
        ' because 層数 from DTVarious row 0 bounds nearly every loop below. Past that check the
        ' viewer opens in print layout with navigation, print, find, document map and context menu
        ' turned on.
        ReportViewer1.SetAutoScrollMargin(1, 1)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        'ズームは必ず100固定指定
        ReportViewer1.ZoomMode = ZoomMode.Percent
        ReportViewer1.ShowPageNavigationControls = True
        ReportViewer1.ShowPrintButton = True
        ReportViewer1.ShowFindControls = True
        ReportViewer1.ShowDocumentMapButton = True
        ReportViewer1.ShowContextMenu = True
        ' Reset returns the viewer to a fresh report before ProcessingMode and the LocalReport
        ' settings below are applied.
        ReportViewer1.Reset()

        'フォームクリア系
        ReportViewer1.ProcessingMode() = ProcessingMode.Local
        ' External images must be enabled on LocalReport for any image in the definition that
        ' refers to a file outside the report to render.
        ReportViewer1.LocalReport.EnableExternalImages = True

        ' New typed report dataset on each load; the tables it declares supply the schema for
        ' DTGrand, DT解析結果_ピーク値_avd and DT時刻歴_結果τγ filled below.
        Dim DSReport As New DS_Report

        'グランドから作表している部分のDT加工
        If Me.DS1.DTGrand IsNot Nothing Then

            'DSReport内のDTGrandクリア
            DSReport.DTGrand.Rows.Clear()

            'キャプション一致する数値データ全部引っ張る
            For jj As Integer = 0 To Math.Min(GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0), DS1.DTGrand.Rows.Count) - 1 Step 1

                ' Row count is the smaller of 層数 and the DTGrand rows: 層数 10 with 8 DTGrand rows
                ' copies 8 rows. Rows come from DSReport's schema, so the extra text columns
                ' 水位層str and 地震波入力層str are available.
                Dim row As DataRow = DSReport.DTGrand.NewRow
                ' Columns are matched by position, not by name: with 12 source columns and 14
                ' report columns, columns 0 to 11 are copied and the rest keep their defaults
                ' until set below, so the leading columns of both tables must be in the same
                ' order.
                For i As Integer = 0 To Math.Min(DS1.DTGrand.Columns.Count, DSReport.DTGrand.Columns.Count) - 1 Step 1
                    row(i) = DS1.DTGrand.Rows(jj)(i) 'まずは呼び出し元のDSのcolumn数だけrowを代入
                Next

                Dim targetRow As DataRow = DS1.DTGrand.Rows(jj)
                ' The flag is read as text and compared with "True", so the check does not depend
                ' on whether the column holds a Boolean or a string.
                Dim 水位層 As Boolean = (GetSafeString(targetRow("水位層"), True) = "True") '被り対策のデータ時点で型が違うのをセーフでとる
                Dim 入力層 As Boolean = (GetSafeString(targetRow("地震波入力層"), True) = "True")

                ' A flagged layer gets a check mark; any other value, including an empty one,
                ' gives an empty string.
                row("水位層str") = If(水位層, "✓", "")
                row("地震波入力層str") = If(入力層, "✓", "")
                DSReport.DTGrand.Rows.Add(row)

            Next

            '材料物性値の表DT加工
            If Me.DS1.DT表指定γ IsNot Nothing AndAlso Me.DS1.DT表指定G_Gmax IsNot Nothing AndAlso Me.DS1.DT表指定h IsNot Nothing Then

                ' One material table per layer, named DT材料表1, DT材料表2 and so on; the data-source
                ' loop further down uses the same bound and names, so the two must stay in step.
                For jj As Integer = 0 To GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0) - 1 Step 1

                    Dim DTName As String = "DT材料表" & (jj + 1).ToString

                    ' DataTableCollection.Add throws on a duplicate table name, so any table
                    ' already registered under DTName is removed and disposed first.
                    If DSReport.Tables.Contains(DTName) Then
                        Dim OldDT = DSReport.Tables(DTName)
                        DSReport.Tables.Remove(OldDT)
                        OldDT.Dispose()
                    End If

                    Dim DT材料表 As New DataTable

                    With DT材料表

                        ' Column r takes its values from DT表指定γ, G_Gmax from DT表指定G_Gmax and h
                        ' from DT表指定h.
                        .Columns.Add("r", GetType(Double))
                        .Columns.Add("G_Gmax", GetType(Double))
                        .Columns.Add("h", GetType(Double))

                        ' A layer with no DTGrand row, or an empty γ table, still gets a named
                        ' table with no rows, so a data source can be bound for it.
                        If Me.DS1.DT表指定γ.Rows.Count > 0 AndAlso jj < Me.DS1.DTGrand.Rows.Count Then

                            ' 材料ID is 1-based here: 材料ID 2 gives matIndex 1, while 0 gives -1,
                            ' which the range check below rejects.
                            Dim matIndex As Integer = GetSafeDTtoInt(DS1.DTGrand, "材料ID", jj, 0) - 1
                            Dim defLines As Integer = GetSafeDTtoInt(DS1.DTGrand, "表指定リニア数", jj, 0)

                            If matIndex >= 0 AndAlso matIndex < Me.DS1.DT表指定γ.Rows.Count AndAlso
                               matIndex < Me.DS1.DT表指定G_Gmax.Rows.Count AndAlso
                               matIndex < Me.DS1.DT表指定h.Rows.Count Then

                                ' Each of the three tables is read at column ii and row matIndex,
                                ' following the (table, column, row, 0) argument order used by the
                                ' other calls. Example: 表指定リニア数 4 with 10 columns in DT表指定γ adds 4
                                ' rows; 表指定リニア数 12 would be capped at 10.
                                For ii As Integer = 0 To Math.Min(defLines, Me.DS1.DT表指定γ.Columns.Count) - 1
                                    Dim row As DataRow = .NewRow
                                    row("r") = GetSafeDTtoDouble(Me.DS1.DT表指定γ, ii, matIndex, 0)
                                    row("G_Gmax") = GetSafeDTtoDouble(Me.DS1.DT表指定G_Gmax, ii, matIndex, 0)
                                    row("h") = GetSafeDTtoDouble(Me.DS1.DT表指定h, ii, matIndex, 0)
                                    .Rows.Add(row)
                                Next

                            End If
                        End If

                        ' The name is set before Add so the table can later be found as
                        ' DSReport.Tables(DTName).
                        .TableName = DTName
                    End With

                    DSReport.Tables.Add(DT材料表)
                Next

            End If
        End If

        'ダミーデータセット呼び出し
        Dim DTダミー = ダミーDT作成("X", "Y", "X", 0.1, 10, 1 / 100000, 1 / 10)


        '一次元地盤解析が選択されているかで分岐
        '深度分布概略########################################################################
        Dim show深度分布概略 As Boolean = GetSafeDTtoString(DT報告書表示項目, "一次元地盤応答解析", 0, "") = "True"
        ' The table is emptied before the condition below, so when the section is off or its data
        ' is missing it is bound with no rows.
        DSReport.DT解析結果_ピーク値_avd.Rows.Clear()

        ' The flag read from DT報告書表示項目 counts only when it equals the exact text "True".
        If show深度分布概略 AndAlso
       Me.DS1.DT解析結果_ピーク値 IsNot Nothing AndAlso
       Me.DS1.DTGrand IsNot Nothing AndAlso
       Me.DS1.DT解析結果_ピーク値.Rows.Count > 0 Then

            '深度は表記の仕様が違うので、解析結果のDTと下記とで整合できるものをつくり直し

            For jj As Integer = 0 To Math.Min(GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0), Math.Min(Me.DS1.DTGrand.Rows.Count, DS1.DT解析結果_ピーク値.Rows.Count)) - 1
                ' One row per layer, capped by the smallest of 層数, the DTGrand rows and the
                ' peak-value rows.
                Dim row As DataRow = DSReport.DT解析結果_ピーク値_avd.NewRow

                Dim Grand_深度 As Double = GetSafeDTtoDouble(DS1.DTGrand, "深度", jj, 0)
                Dim Grand_層厚 As Double = GetSafeDTtoDouble(DS1.DTGrand, "層厚", jj, 0)
                Dim 解析_加速度 As Double = GetSafeDTtoDouble(DS1.DT解析結果_ピーク値, "加速度", jj, 0)
                Dim 解析_速度 As Double = GetSafeDTtoDouble(DS1.DT解析結果_ピーク値, "速度", jj, 0)
                Dim 解析_変位 As Double = GetSafeDTtoDouble(DS1.DT解析結果_ピーク値, "変位", jj, 0)

                ' Depth is 深度 minus 層厚, so 深度 5.0 and 層厚 2.0 store 3.0.
                row("深度") = Grand_深度 - Grand_層厚
                row("加速度") = Math.Abs(解析_加速度)                       'マイナス補正
                row("速度") = Math.Abs(解析_速度)                           'マイナス補正
                ' Displacement is made positive and multiplied by 1000: −0.0123 becomes 12.3.
                row("変位") = Math.Abs(解析_変位) * 1000 'm-mm補正          'マイナス補正

                DSReport.DT解析結果_ピーク値_avd.Rows.Add(row)

            Next

            ' γmax and τ are filled for one row fewer than 層数, and never beyond the peak-value
            ' rows: 層数 5 fills rows 0 to 3 and leaves the last row's γmax and τ unset.
            For jj As Integer = 0 To Math.Min(GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0) - 2, Me.DS1.DT解析結果_ピーク値.Rows.Count - 1)

                ' Only rows created by the first loop are updated, so a shorter first loop never
                ' causes an out-of-range row index here.
                If jj < DSReport.DT解析結果_ピーク値_avd.Rows.Count Then

                    ' γmax is multiplied by 100 before taking the absolute value, so −0.0015
                    ' becomes 0.15; τ is only made positive.
                    Dim 解析_ガンママックス As Double = GetSafeDTtoDouble(DS1.DT解析結果_ピーク値, "γmax", jj, 0)
                    Dim 解析_タオエフ As Double = GetSafeDTtoDouble(DS1.DT解析結果_ピーク値, "τ", jj, 0)

                    'マイナス補正&単位補正(100)
                    DSReport.DT解析結果_ピーク値_avd.Rows(jj)("γmax") = Math.Abs(解析_ガンママックス * 100)
                    DSReport.DT解析結果_ピーク値_avd.Rows(jj)("τ") = Math.Abs(解析_タオエフ) 'マイナス補正

                End If

            Next

        End If


        '時刻歴結果########################################################################
        If GetSafeDTtoString(DT報告書表示項目, "時刻歴", 0, "") = "True" AndAlso
           Me.DS1.DT時刻歴_結果γ IsNot Nothing AndAlso
           Me.DS1.DT時刻歴_結果τ IsNot Nothing AndAlso
           Me.DS1.DT時刻歴_ケース名γτ IsNot Nothing AndAlso
           Me.DS1.DT時刻歴_結果γ.Columns.Count >= 2 AndAlso
           Me.DS1.DT時刻歴_ケース名γτ.Rows.Count >= 1 Then

            ' Working on copies keeps the column names and keys of the DS1 tables unchanged, since
            ' the same DS1 tables are bound directly further down.
            Dim 時刻歴_γ As DataTable = Me.DS1.DT時刻歴_結果γ.Copy
            Dim 時刻歴_τ As DataTable = Me.DS1.DT時刻歴_結果τ.Copy

            'merge前に列名をユニークな状態にする
            For jj As Integer = 0 To 時刻歴_γ.Columns.Count - 1
                ' Each column except Time gets a suffix, e.g. a γ column ケース1 becomes ケース1γ, so
                ' the γ and τ columns of the same case do not collide once merged into one table.
                If 時刻歴_γ.Columns(jj).ColumnName <> "Time" Then 時刻歴_γ.Columns(jj).ColumnName = 時刻歴_γ.Columns(jj).ColumnName & "γ"
            Next
            For jj As Integer = 0 To 時刻歴_τ.Columns.Count - 1
                If 時刻歴_τ.Columns(jj).ColumnName <> "Time" Then 時刻歴_τ.Columns(jj).ColumnName = 時刻歴_τ.Columns(jj).ColumnName & "τ"
            Next

            '形状が整っている前提
            If DSReport.DT時刻歴_結果τγ.Columns.Contains("ケースX") Then DSReport.DT時刻歴_結果τγ.Columns.Remove("ケースX") 'ゴミメンバー削除
            ' Rows are cleared and Time becomes the key on the target and both sources, so Merge
            ' combines γ and τ values with the same Time into one row instead of appending
            ' separate rows.
            DSReport.DT時刻歴_結果τγ.Rows.Clear()
            DSReport.DT時刻歴_結果τγ.PrimaryKey = New DataColumn() {DSReport.DT時刻歴_結果τγ.Columns("Time")}
            時刻歴_γ.PrimaryKey = New DataColumn() {時刻歴_γ.Columns("Time")}
            時刻歴_τ.PrimaryKey = New DataColumn() {時刻歴_τ.Columns("Time")}

            ' γ is merged first and creates the rows; the τ merge then fills its columns into rows
            ' with matching Time. Merge adds any renamed column that the target schema lacks.
            DSReport.DT時刻歴_結果τγ.Merge(時刻歴_γ)
            DSReport.DT時刻歴_結果τγ.Merge(時刻歴_τ)

            '使い終わったDTは明示的にDispose
            時刻歴_γ.Dispose()
            時刻歴_τ.Dispose()
        End If

        '一旦フォーム上でセットアップするレポートの中身をReportBuildモジュール内でコーディングした。
        'その後、コーディングで書いたプレインテキスト抽出

        Dim strReport As String = ReportBuild.Reportファイル作成(Application.StartupPath, DT報告書表示項目, DSReport)

        'プレインテキストからxml読込
        Using myreader As New StringReader(strReport)
            ' The text returned by ReportBuild.Reportファイル作成 is read as the report definition; it
            ' is built from DT報告書表示項目 and DSReport, so both must be complete before that call.
            ReportViewer1.LocalReport.LoadReportDefinition(myreader)
        End Using

        ' Sources from an earlier load are removed so each name below is added once.
        ReportViewer1.LocalReport.DataSources.Clear() '一度クリア

        'コーディングで書いたRSD解析結果と自前のDTをbind

        'フーリエスペクトル、応答スペクトルで使う
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT使用入力波", DS1.Tables("DT使用入力波")))

        '一次元地盤解析やってた時の材料表諸々、あとダミーなど
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DTGrand", DSReport.Tables("DTGrand")))
        ' Binds DT材料表1 to DT材料表N with the same 層数 bound as the loop that created them.
        For jj As Integer = 0 To GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0) - 1 Step 1
            Dim DTName As String = "DT材料表" & (jj + 1).ToString
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource(DTName, DSReport.Tables(DTName)))
        Next
        ' The dummy table has two rows: X 0.1 with Y 0.00001, and X 10 with Y 0.1.
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DTダミー", DTダミー))
        '一次元地盤解析した時に入る想定
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT時刻歴_結果τγ", DSReport.Tables("DT時刻歴_結果τγ")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT解析結果_ピーク値_avd", DSReport.Tables("DT解析結果_ピーク値_avd")))

        '時刻歴波形
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT時刻歴_結果Ua", DS1.Tables("DT時刻歴_結果Ua")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT時刻歴_結果Uv", DS1.Tables("DT時刻歴_結果Uv")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT時刻歴_結果Ud", DS1.Tables("DT時刻歴_結果Ud")))
        ' These time-history tables are bound straight from DS1, unlike DT時刻歴_結果τγ above, which is
        ' the merged copy held in DSReport.
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT時刻歴_結果γ", DS1.Tables("DT時刻歴_結果γ")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT時刻歴_結果τ", DS1.Tables("DT時刻歴_結果τ")))


        '応答スペクトル波形
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT応答スペクトル_結果Ua", DS1.Tables("DT応答スペクトル_結果Ua")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT応答スペクトル_結果Uv", DS1.Tables("DT応答スペクトル_結果Uv")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT応答スペクトル_結果Ud", DS1.Tables("DT応答スペクトル_結果Ud")))

        'フーリエスペクトル波形
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DTスペクトル_結果Ua", DS1.Tables("DTスペクトル_結果Ua")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DTスペクトル_結果Uv", DS1.Tables("DTスペクトル_結果Uv")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DTスペクトル_結果Ud", DS1.Tables("DTスペクトル_結果Ud")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DTスペクトル_結果γ", DS1.Tables("DTスペクトル_結果γ")))
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DTスペクトル_結果τ", DS1.Tables("DTスペクトル_結果τ")))

        '増幅比波形
        ReportViewer1.LocalReport.DataSources.Add(
               New ReportDataSource("DT増幅比_結果", DS1.Tables("DT増幅比_結果")))

        'エクスポート形式の調整（Wordは非表示、Excelは数値データ出力）
        HideReportExportFormat(ReportViewer1, "WORDOPENXML")
        ' Both changes write private fields of the rendering extensions. The export handler below
        ' still matches Excel by its internal Name, so renaming its display text does not stop the
        ' interception.
        RenameReportExportFormat(ReportViewer1, "EXCELOPENXML", "Excel（数値データ）")
        'ReportViewer1エクスポート操作は関数外で行っている

        ReportViewer1.RefreshReport()
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Printing goes ahead only when TOP画面.ライセンスチェックor登録 returns True; otherwise the print is
    ''' cancelled and a warning is shown.
    ''' </summary>
    Private Sub ReportViewer1_ReportPrint(ByVal sender As System.Object, ByVal e As Microsoft.Reporting.WinForms.ReportPrintEventArgs) Handles ReportViewer1.Print
        If TOP画面.ライセンスチェックor登録(TOP画面.ライセンス状態, Me) = False Then
            e.Cancel = True
            MessageBox.Show("ライセンスが有効でないため、印刷はできません。",
                            "制限", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ReportViewer1_PageNavigation(ByVal sender As System.Object, ByVal e As Microsoft.Reporting.WinForms.PageNavigationEventArgs) Handles ReportViewer1.PageNavigation
        ' Navigation is cancelled when the current call stack contains NativeWindow.DefWndProc, so
        ' page changes raised through default window-message handling are suppressed while other
        ' navigation proceeds.
        If Environment.StackTrace IsNot Nothing AndAlso Environment.StackTrace.Contains("NativeWindow.DefWndProc") Then e.Cancel = True

    End Sub

    Private Sub ReportViewer1_ReportExport(sender As Object, e As ReportExportEventArgs) Handles ReportViewer1.ReportExport

        ' An event without an extension is left alone, and the export continues unchanged.
        If e.Extension IsNot Nothing Then

            ' Excel export is matched by internal name or by the display text Excel, then
            ' cancelled and replaced by 数値データExcel作成, so the viewer's own Excel rendering does not
            ' run for it.
            If (String.Equals(e.Extension.Name, "EXCELOPENXML", StringComparison.OrdinalIgnoreCase) OrElse
                String.Equals(e.Extension.LocalizedName, "Excel", StringComparison.OrdinalIgnoreCase)) Then
                e.Cancel = True
                数値データExcel作成()
            End If

            ' PDF export continues only when the license check returns True; other formats pass
            ' through untouched.
            If String.Equals(e.Extension.Name, "PDF", StringComparison.OrdinalIgnoreCase) Then

                If TOP画面.ライセンスチェックor登録(TOP画面.ライセンス状態, Me) = False Then
                    e.Cancel = True
                    MessageBox.Show("ライセンスが有効でないため、PDFへのエクスポートはできません。",
                        "制限", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Asks for a path, builds a workbook in a hidden Excel with one sheet per enabled section,
    ''' saves it, then closes, quits and releases Excel whether or not building succeeded.
    ''' </summary>
    Private Sub 数値データExcel作成()

        ' まず保存先を選ばせる
        Using sfd As New SaveFileDialog With {
            .FileName = "数値データ.xlsx",
            .Filter = "Excel ブック (*.xlsx)|*.xlsx|すべてのファイル (*.*)|*.*",
            .Title = "Excelファイルの保存先を選択してください",
            .RestoreDirectory = True
        }
            ' Cancelling the dialog returns before Excel is started, so nothing needs releasing.
            If sfd.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            Dim fullPath As String = sfd.FileName

            ' =========================
            ' Excel COM Interop
            ' =========================
            Dim app As Microsoft.Office.Interop.Excel.Application = Nothing
            Dim books As Microsoft.Office.Interop.Excel.Workbooks = Nothing
            Dim book As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Dim sheets As Microsoft.Office.Interop.Excel.Sheets = Nothing

            Try
                ' Excel stays hidden with screen updating off while cells are written; calculation
                ' is set to manual below and switched back to automatic before saving.
                app = New Microsoft.Office.Interop.Excel.Application()
                app.Visible = False
                app.ScreenUpdating = False

                ' Workbooks, Workbook and Sheets are each held in their own variable so the
                ' Finally block can release them; a chained call would leave wrappers with no
                ' variable to release.
                books = app.Workbooks
                book = books.Add()
                sheets = book.Sheets
                '自動計算をオフにする
                app.Calculation = Microsoft.Office.Interop.Excel.XlCalculation.xlCalculationManual


                'デフォルトのシートを一番上以外すべて削除
                デフォルトシート1枚以外削除(app, sheets)

                '不要なデフォルトシート名を削除用に記録しておく
                Dim デフォルトSheet1の名称 As String = DirectCast(sheets(1), Microsoft.Office.Interop.Excel.Worksheet).Name
                ' The first sheet's name is recorded after the extra default sheets are deleted,
                ' so it can be removed by name once the section sheets are added behind it. With
                ' an empty flags table nothing is written or saved and no message appears, though
                ' the Finally block still closes Excel.
                If DT報告書表示項目 IsNot Nothing AndAlso DT報告書表示項目.Rows.Count > 0 Then
                    Dim dr0 As DataRow = DT報告書表示項目(0)

                    ' CBool throws on DBNull or on text that is not a Boolean; the Catch below
                    ' turns that into the general error message.
                    If CBool(dr0("一次元地盤応答解析")) Then
                        Create深度分布Sheet(sheets)
                    End If

                    If CBool(dr0("応答スペクトル")) Then
                        Create応答スペクトルSheet(sheets)
                    End If

                    If CBool(dr0("時刻歴")) Then
                        Create時刻歴Sheet(sheets)
                    End If

                    If CBool(dr0("フーリエスペクトル")) Then
                        CreateフーリエスペクトルSheet(sheets)
                    End If

                    If CBool(dr0("増幅比")) Then
                        Create増幅倍率Sheet(sheets)
                    End If

                    ' Each builder adds its sheet after the last one, so sheet order follows these
                    ' calls. The starting sheet is deleted only when some section was added, since
                    ' a workbook must keep at least one sheet.
                    If book.Sheets.Count > 1 Then
                        'シートが追加されている場合は最初のデフォルトシートを削除
                        デフォルトシート削除ByName(app, book, デフォルトSheet1の名称)
                    End If

                    ' 最初のシートを表示して選択し、A1セルをアクティブにする
                    Dim firstSheet = CType(book.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
                    ' Activating the first sheet and selecting A1 sets where the saved workbook
                    ' opens.
                    firstSheet.Activate()
                    firstSheet.Range("A1").Select()
                    '計算モードを自動計算に
                    app.Calculation = Microsoft.Office.Interop.Excel.XlCalculation.xlCalculationAutomatic

                    ' 保存
                    app.DisplayAlerts = False
                    ' Alerts are off, so SaveAs overwrites an existing file without Excel asking;
                    ' the SaveFileDialog has already asked about overwriting by default.
                    book.SaveAs(fullPath)

                    MessageBox.Show("Excelファイルの作成が完了しました。", "完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                ' The exception's details are not shown, only a fixed message.
                MessageBox.Show("Excel作成中にエラーが発生しました", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                '--------------------
                'COMオブジェクトの解放
                '--------------------
                If sheets IsNot Nothing Then
                    ' Release runs in reverse order of creation: sheets, workbook, workbook
                    ' collection, application.
                    FinalReleaseComObject(sheets) : sheets = Nothing
                End If
                If book IsNot Nothing Then
                    Try
                        ' The cast to _Workbook selects the Close method rather than the
                        ' same-named event member on Workbook; False closes without saving, which
                        ' is harmless because SaveAs has already written the file.
                        CType(book, Microsoft.Office.Interop.Excel._Workbook).Close(False)
                    Catch
                    End Try
                    FinalReleaseComObject(book) : book = Nothing
                End If
                If books IsNot Nothing Then
                    FinalReleaseComObject(books) : books = Nothing
                End If
                If app IsNot Nothing Then
                    ' Quit is wrapped so a failure there still lets the application object be
                    ' released.
                    Try : app.Quit() : Catch : End Try
                    FinalReleaseComObject(app) : app = Nothing
                End If
                ' Collecting twice with pending finalizers in between releases the wrappers that
                ' were never held in variables, such as firstSheet and the A1 range, so the Excel
                ' process can exit.
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                '--------------------
                '--------------------
            End Try
        End Using
    End Sub

#Region "各シート作成関数"
    '起動時に作られるシート以外をすべて削除
    Private Shared Sub デフォルトシート1枚以外削除(ByVal xlApp As Microsoft.Office.Interop.Excel.Application, ByVal xlSheets As Microsoft.Office.Interop.Excel.Sheets)

        ' A workbook with a single sheet is left as it is.
        If xlSheets IsNot Nothing AndAlso xlSheets.Count >= 2 Then

            ' Delete asks for confirmation unless alerts are off. Counting down from Count to 2
            ' keeps the remaining indexes valid: with 3 sheets it deletes sheet 3 and then sheet
            ' 2, keeping sheet 1.
            xlApp.DisplayAlerts = False
            ' 削除中にシート数が変化するため末尾から逆ループ
            For jj As Integer = xlSheets.Count To 2 Step -1
                Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
                Try
                    xlSheet = DirectCast(xlSheets(jj), Microsoft.Office.Interop.Excel.Worksheet)
                    If xlSheet Is Nothing Then Continue For
                    xlSheet.Delete()
                Finally
                    ' Each sheet wrapper is released even when Delete throws.
                    If xlSheet IsNot Nothing Then ReleaseComObject(xlSheet)

                End Try
            Next
            xlApp.DisplayAlerts = True
        End If
    End Sub

    '単体削除
    Private Shared Sub デフォルトシート削除(ByVal xlApp As Microsoft.Office.Interop.Excel.Application, ByVal xlBook As Microsoft.Office.Interop.Excel.Workbook)

        ' Deletes whatever sheet is at position 1, with alerts suppressed and restored in Finally
        ' even when Delete throws.
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            xlApp.DisplayAlerts = False

            xlSheet = DirectCast(xlBook.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            If xlSheet Is Nothing Then Exit Sub
            xlSheet.Delete()
        Finally
            If xlSheet IsNot Nothing Then ReleaseComObject(xlSheet)
            xlApp.DisplayAlerts = True

        End Try
    End Sub


    ''' <summary>
    ''' Same as デフォルトシート削除 but looks the sheet up by name, so it still finds the sheet after others
    ''' have been added around it; DisplayAlerts is restored even if the lookup or Delete throws.
    ''' </summary>
    Private Shared Sub デフォルトシート削除ByName(ByVal xlApp As Microsoft.Office.Interop.Excel.Application, ByVal xlBook As Microsoft.Office.Interop.Excel.Workbook, ByVal sheetName As String)
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            xlApp.DisplayAlerts = False

            'シート順ではなくシート名を指定して削除
            xlSheet = DirectCast(xlBook.Sheets(sheetName), Microsoft.Office.Interop.Excel.Worksheet)
            If xlSheet Is Nothing Then Exit Sub
            xlSheet.Delete()
        Finally
            If xlSheet IsNot Nothing Then ReleaseComObject(xlSheet)
            xlApp.DisplayAlerts = True

        End Try

    End Sub

    ''' <summary>
    ''' Writes the peak-value depth table: title in row 1, headers in row 2, then one row per layer
    ''' from row 3 with depth, acceleration, velocity, displacement, strain and stress. Unlike the
    ''' report table, values are only made positive and not rescaled, matching the (m) and unitless
    ''' headers.
    ''' </summary>
    Private Shared Sub Create深度分布Sheet(ByVal xlSheets As Microsoft.Office.Interop.Excel.Sheets)
        'DT取得=================
        Dim DT1 As DataTable = TOP画面.DS1.DTVarious
        Dim DT2 As DataTable = TOP画面.DS1.DTGrand
        Dim DT3 As DataTable = TOP画面.DS1.DT解析結果_ピーク値

        'データがなければ何もしないことにする。
        If DT1?.Rows.Count = 0 OrElse DT2?.Rows.Count = 0 OrElse DT3?.Rows.Count = 0 Then
            ' An empty source table ends the method before any sheet is added.
            Exit Sub
        End If
        'データ形式調整=================
        Dim xlTargetSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim xlPreActiveSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            ' The new sheet goes after the current last sheet, which is why sheets appear in the
            ' order the builders are called.
            xlPreActiveSheet = DirectCast(xlSheets(xlSheets.Count), Microsoft.Office.Interop.Excel.Worksheet)  'xlPreActiveSheetは一番末尾にある
            xlTargetSheet = DirectCast(xlSheets.Add(After:=xlPreActiveSheet), Microsoft.Office.Interop.Excel.Worksheet)
            xlTargetSheet.Name = "深度分布"

            'データ貼付作業=================
            '最大値深度分布の書き込み
            WriteTextToCell(xlTargetSheet, 1, 1, "最大値深度分布")
            WriteTextToCell(xlTargetSheet, 2, 1, "深度(m)")
            WriteTextToCell(xlTargetSheet, 2, 2, "加速度(m/s2)")
            WriteTextToCell(xlTargetSheet, 2, 3, "速度(m/s)")
            WriteTextToCell(xlTargetSheet, 2, 4, "変位(m)")
            WriteTextToCell(xlTargetSheet, 2, 5, "ひずみ( )")
            WriteTextToCell(xlTargetSheet, 2, 6, "応力(kN/m2)")

            ' 層数 comes from DTVarious row 0; zero or a negative count ends the method after the
            ' sheet and its headers were already written, leaving a sheet with headers only.
            Dim 層数 As Integer = CInt(DT1(0)("層数"))
            If 層数 <= 0 Then
                Exit Sub
            End If

            'データ貼付のための配列の作成
            Dim tableArray(層数 - 1, 5) As Object
            '行ごとに代入処理
            For jj As Integer = 0 To 層数 - 1

                ' Array slots for layers beyond either table's rows stay Nothing and are written
                ' as empty cells.
                If jj < DT2.Rows.Count AndAlso jj < DT3.Rows.Count Then

                    ' Same depth rule as the report: 深度 5.0 and 層厚 2.0 give 3.0.
                    tableArray(jj, 0) = CDbl(DT2(jj)("深度")) - CDbl(DT2(jj)("層厚"))
                    tableArray(jj, 1) = Math.Abs(CDbl(DT3(jj)("加速度")))
                    tableArray(jj, 2) = Math.Abs(CDbl(DT3(jj)("速度")))
                    tableArray(jj, 3) = Math.Abs(CDbl(DT3(jj)("変位")))

                End If

            Next


            '===================
            '最大値
            '深度(m)	加速度(m/s2)	速度(m/s)	変位(m)	ひずみ( )	応力(kN/m2)
            For jj As Integer = 0 To 層数 - 2


                ' Strain and stress are filled for 層数 − 1 rows only, so with 層数 5 the fifth row's
                ' last two columns stay empty.
                If jj < DT3.Rows.Count Then

                    tableArray(jj, 4) = Math.Abs(CDbl(DT3(jj)("γmax")))
                    tableArray(jj, 5) = Math.Abs(CDbl(DT3(jj)("τ")))
                End If

            Next

            '================

            '深度分布シート「最大値深度」の書き込み
            WriteArrayToSheet(xlTargetSheet, 3, 1, tableArray)

            ' rows equals 層数, so with 層数 5 the formats below cover rows 3 to 7.
            Dim rows As Integer = tableArray.GetLength(0)

            '表示桁数の設定
            SetRangeNumberFormat(xlTargetSheet, 3, 1, 3 + rows - 1, 1, "0.000")
            SetRangeNumberFormat(xlTargetSheet, 3, 2, 3 + rows - 1, 2, "0.000")
            SetRangeNumberFormat(xlTargetSheet, 3, 3, 3 + rows - 1, 3, "0.000")
            SetRangeNumberFormat(xlTargetSheet, 3, 4, 3 + rows - 1, 4, "0.000")
            ' Strain uses scientific notation; the other columns use three decimals.
            SetRangeNumberFormat(xlTargetSheet, 3, 5, 3 + rows - 1, 5, "0.000E+00")
            SetRangeNumberFormat(xlTargetSheet, 3, 6, 3 + rows - 1, 6, "0.000")

        Finally
            ' Only this method's own wrappers are released; xlSheets belongs to the caller.
            If xlTargetSheet IsNot Nothing Then ReleaseComObject(xlTargetSheet)
            If xlPreActiveSheet IsNot Nothing Then ReleaseComObject(xlPreActiveSheet)
        End Try

    End Sub

    ''' <summary>
    ''' Row 1 holds the title, row 2 the quantity headers, row 3 the case labels and data starts at
    ''' row 4. Column 1 holds the axis, followed by three blocks of isEF columns for acceleration,
    ''' velocity and displacement.
    ''' </summary>
    Private Shared Sub Create応答スペクトルSheet(ByVal xlSheets As Microsoft.Office.Interop.Excel.Sheets)

        Dim DT1 As DataTable = TOP画面.DS1.DT応答スペクトル_結果Ua
        Dim DT2 As DataTable = TOP画面.DS1.DT応答スペクトル_結果Uv
        Dim DT3 As DataTable = TOP画面.DS1.DT応答スペクトル_結果Ud
        'Chart設定参照
        Dim DT4 As DataTable = TOP画面.DS1.DT応答スペクトル_ChartSetting


        ' All three result tables and the chart setting must have rows, or no sheet is added.
        If DT1 Is Nothing OrElse DT1.Rows.Count = 0 OrElse
        DT2 Is Nothing OrElse DT2.Rows.Count = 0 OrElse
        DT3 Is Nothing OrElse DT3.Rows.Count = 0 OrElse
        DT4 Is Nothing OrElse DT4.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Spectrum tables carry two non-case columns, so isEF is columns minus two: 5 columns give
        ' 3 cases, and fewer than 3 columns ends the method before a sheet is added.
        Dim isEF As Integer = DT1.Columns.Count - 2

        If isEF < 1 Then Exit Sub

        Dim xlTargetSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim xlPreActiveSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try

            Dim startRowIdx As Integer = 4  '基本縦方向は空けて作成する
            Dim startColIdx As Integer = 1
            ' The chart setting decides the axis: "f" sorts by column 1 and labels the axis as
            ' frequency; any other value sorts by column 0 and labels it as period.
            Dim periodOrFrequency = If(CStr(DT4(0)("X軸TorF表示")) = "f", 1, 0)

            xlPreActiveSheet = DirectCast(xlSheets(xlSheets.Count), Microsoft.Office.Interop.Excel.Worksheet)  'xlPreActiveSheetは一番末尾にある
            xlTargetSheet = DirectCast(xlSheets.Add(After:=xlPreActiveSheet), Microsoft.Office.Interop.Excel.Worksheet)
            xlTargetSheet.Name = "応答スペクトル"

            WriteTextToCell(xlTargetSheet, 1, 1, "応答スペクトル波形")
            ' startColIdx becomes 2 here and from then on is advanced by WriteArrayToSheet after
            ' each block.
            startColIdx += 1 'データ本体が2列目から始まる前提（縦のタイトル）
            WriteTextToCell(xlTargetSheet, 2, 2, "加速度(m/s2)") '横のタイトル
            ' With isEF 3 the three headers land in columns 2, 5 and 8.
            WriteTextToCell(xlTargetSheet, 2, 2 + isEF, "速度(m/s)")
            WriteTextToCell(xlTargetSheet, 2, 2 + isEF * 2, "変位(m)")
            '--------------------

            'ケース名はメインの画面から引っ張ってくる

            '応答スペクトル周波数ケース記入
            Dim DT11 As DataTable = TOP画面.DS1.DT応答スペクトル_ケース名

            If DT11 IsNot Nothing Then

                For jj As Integer = 0 To isEF - 1
                    If jj < DT11.Rows.Count Then
                        ' Damping is shown as a percentage with one decimal, so layer 3, EF and
                        ' 0.05 give 層3:E+F:h=5.0%; the same label heads the matching column of all
                        ' three blocks.
                        Dim TEXT As String = "層" & DT11(jj)("層").ToString & If(DT11(jj)("EForE").ToString = "EF", ":E+F", ":E") & ":h=" & (CDbl(DT11(jj)("減衰"))).ToString("0.0%")
                        WriteTextToCell(xlTargetSheet, 3, 2 + jj, TEXT)
                        WriteTextToCell(xlTargetSheet, 3, 2 + jj + isEF, TEXT)
                        WriteTextToCell(xlTargetSheet, 3, 2 + jj + isEF * 2, TEXT)
                    End If
                Next

            End If

            ' ss keeps the column before WriteArrayToSheet advances startColIdx by the array
            ' width, so the format covers just that block: from column 2 a 3-column array fills
            ' columns 2 to 4, startColIdx becomes 5, and columns 2 to 4 are formatted.
            Dim TableArray As Object(,) = Mod_func.DTtoARRAY(SortDT(DT1, periodOrFrequency), 2, Nothing)
            Dim ss As Integer = startColIdx
            WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray) '加速度
            SetRangeNumberFormat(xlTargetSheet, startRowIdx, ss, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
            TableArray = Mod_func.DTtoARRAY(SortDT(DT2, periodOrFrequency), 2, Nothing)
            Dim su As Integer = startColIdx
            WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray) '速度
            SetRangeNumberFormat(xlTargetSheet, startRowIdx, su, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
            ' The sorted displacement table is kept because it also supplies the axis column
            ' written last.
            Dim DT3_周期 As DataTable = SortDT(DT3, periodOrFrequency)
            TableArray = Mod_func.DTtoARRAY(DT3_周期, 2, Nothing)
            Dim sd As Integer = startColIdx
            WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray) '変位
            SetRangeNumberFormat(xlTargetSheet, startRowIdx, sd, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")

            '横軸のタイトルを書いてから横軸のカラムを書き込む
            If periodOrFrequency = 1 Then
                WriteTextToCell(xlTargetSheet, 2, 1, "周波数f(Hz)")
            Else
                WriteTextToCell(xlTargetSheet, 2, 1, "周期T(s)")
            End If
            ' The axis values come from the sorted displacement table, so all three blocks are
            ' assumed to share the same axis rows once sorted.
            TableArray = Mod_func.DTtoARRAY(DT3_周期, periodOrFrequency, periodOrFrequency)
            WriteArrayToSheet(xlTargetSheet, startRowIdx, 1, TableArray) '周期
            SetRangeNumberFormat(xlTargetSheet, startRowIdx, 1, startRowIdx + TableArray.GetLength(0) - 1, 1, "0.000")

        Finally
            If xlTargetSheet IsNot Nothing Then ReleaseComObject(xlTargetSheet)
            If xlPreActiveSheet IsNot Nothing Then ReleaseComObject(xlPreActiveSheet)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the time-history sheet with two optional groups, acceleration/velocity/displacement
    ''' and strain/stress, plus the time column in column 1; either group alone is enough.
    ''' </summary>
    Private Shared Sub Create時刻歴Sheet(ByVal xlSheets As Microsoft.Office.Interop.Excel.Sheets)

        Dim DT1 As DataTable = TOP画面.DS1.DT時刻歴_結果Ua
        Dim DT2 As DataTable = TOP画面.DS1.DT時刻歴_結果Uv
        Dim DT3 As DataTable = TOP画面.DS1.DT時刻歴_結果Ud
        Dim DT4 As DataTable = TOP画面.DS1.DT時刻歴_結果γ
        Dim DT5 As DataTable = TOP画面.DS1.DT時刻歴_結果τ

        '加速度結果に準拠して考える
        Dim IsValidData1 As Boolean =
            (DT1 IsNot Nothing AndAlso DT1.Rows.Count > 0 AndAlso
            DT2 IsNot Nothing AndAlso DT2.Rows.Count > 0 AndAlso
            DT3 IsNot Nothing AndAlso DT3.Rows.Count > 0)
        Dim IsValidData2 As Boolean =
            (DT4 IsNot Nothing AndAlso DT4.Rows.Count > 0 AndAlso
            DT5 IsNot Nothing AndAlso DT5.Rows.Count > 0)
        ' The sheet is skipped only when neither group has all of its tables filled.
        If Not (IsValidData1 OrElse IsValidData2) Then
            Exit Sub
        End If

        ' Time-history tables hold one time column plus cases, so counts are columns minus one: 4
        ' columns give 3 cases. A group that failed validation counts as 0.
        Dim isEF As Integer = If(IsValidData1, DT1.Columns.Count - 1, 0)
        Dim isEFS As Integer = If(IsValidData2, DT4.Columns.Count - 1, 0)

        If isEF < 1 AndAlso isEFS < 1 Then Exit Sub

        Dim xlTargetSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim xlPreActiveSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try

            Dim startRowIdx As Integer = 4  '基本縦方向は空けて作成する
            Dim startColIdx As Integer = 1

            xlPreActiveSheet = DirectCast(xlSheets(xlSheets.Count), Microsoft.Office.Interop.Excel.Worksheet)
            xlTargetSheet = DirectCast(xlSheets.Add(After:=xlPreActiveSheet), Microsoft.Office.Interop.Excel.Worksheet)
            xlTargetSheet.Name = "時刻歴"

            WriteTextToCell(xlTargetSheet, 1, 1, "時刻歴波形")
            startColIdx += 1 'データ本体が2列目から始まる前提
            If isEF >= 1 Then
                WriteTextToCell(xlTargetSheet, 2, 2, "加速度(m/s2)")
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF, "速度(m/s)")
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF * 2, "変位(m)")
                Dim DT11 As DataTable = TOP画面.DS1.DT時刻歴_ケース名Uavd
                If DT11 IsNot Nothing Then
                    For jj As Integer = 0 To isEF - 1
                        If jj < DT11.Rows.Count Then
                            Dim caseString As String = "層" & DT11(jj)("層").ToString & If(DT11(jj)("EForE").ToString = "EF", ":E+F", ":E")
                            WriteTextToCell(xlTargetSheet, 3, 2 + jj, caseString)
                            WriteTextToCell(xlTargetSheet, 3, 2 + jj + isEF, caseString)
                            WriteTextToCell(xlTargetSheet, 3, 2 + jj + isEF * 2, caseString)
                        End If
                    Next
                End If

                Dim TableArray As Object(,) = Mod_func.DTtoARRAY(DT1, 1, Nothing)
                Dim ss As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray)
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, ss, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
                TableArray = Mod_func.DTtoARRAY(DT2, 1, Nothing)
                Dim su As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray)
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, su, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
                TableArray = Mod_func.DTtoARRAY(DT3, 1, Nothing)
                Dim sd As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray)
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, sd, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
            End If
            If isEFS >= 1 Then
                ' Strain and stress start after three blocks of isEF columns: isEF 3 and isEFS 2
                ' put the strain header in column 11 and stress in 13; with isEF 0 they sit in
                ' columns 2 and 4.
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF * 3, "ひずみ( )")
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF * 3 + isEFS, "応力(kN/m2)")
                Dim DT11 As DataTable = TOP画面.DS1.DT時刻歴_ケース名γτ
                If DT11 IsNot Nothing Then
                    For jj As Integer = 0 To isEFS - 1
                        If jj < DT11.Rows.Count Then
                            Dim caseString As String = "層" & DT11(jj)("層").ToString  'EforEの表記は全部省略の方向で
                            WriteTextToCell(xlTargetSheet, 3, 2 + isEF * 3 + jj, caseString)
                            WriteTextToCell(xlTargetSheet, 3, 2 + isEF * 3 + jj + isEFS, caseString)
                        End If
                    Next
                End If

                ' startColIdx continues from where the first group left it, which matches the
                ' header positions only if each earlier array was isEF columns wide.
                Dim TableArray As Object(,) = Mod_func.DTtoARRAY(DT4, 1, Nothing)
                Dim ss As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray) 'ガンマ　
                ' Strain uses scientific notation, stress three decimals.
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, ss, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000E+00")
                TableArray = Mod_func.DTtoARRAY(DT5, 1, Nothing)
                Dim su As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray) 'タオ
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, su, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
            End If
            WriteTextToCell(xlTargetSheet, 2, 1, "時刻(s)")
            ' The time column comes from the acceleration table when it is valid, otherwise from
            ' the strain table; time-history tables are written in their stored order, without
            ' SortDT.
            Dim TableArray2 As Object(,) = Mod_func.DTtoARRAY(If(IsValidData1, DT1, DT4), 0, 0)
            WriteArrayToSheet(xlTargetSheet, startRowIdx, 1, TableArray2)
            SetRangeNumberFormat(xlTargetSheet, startRowIdx, 1, startRowIdx + TableArray2.GetLength(0) - 1, 1, "0.000")


        Finally
            If xlTargetSheet IsNot Nothing Then ReleaseComObject(xlTargetSheet)
            If xlPreActiveSheet IsNot Nothing Then ReleaseComObject(xlPreActiveSheet)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the Fourier-spectrum sheet with the same layout as the time-history sheet, but each
    ''' table is sorted on the axis column chosen by the chart setting.
    ''' </summary>
    Private Shared Sub CreateフーリエスペクトルSheet(ByVal xlSheets As Microsoft.Office.Interop.Excel.Sheets)


        Dim DT1 As DataTable = TOP画面.DS1.DTスペクトル_結果Ua
        Dim DT2 As DataTable = TOP画面.DS1.DTスペクトル_結果Uv
        Dim DT3 As DataTable = TOP画面.DS1.DTスペクトル_結果Ud
        Dim DT4 As DataTable = TOP画面.DS1.DTスペクトル_結果γ
        Dim DT5 As DataTable = TOP画面.DS1.DTスペクトル_結果τ
        'Chart設定参照
        Dim DT6 As DataTable = TOP画面.DS1.DTスペクトル_ChartSetting


        ' Without a chart setting row the axis cannot be chosen, so no sheet is added.
        If DT6 Is Nothing OrElse DT6.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim IsValidData1 As Boolean =
            (DT1 IsNot Nothing AndAlso DT1.Rows.Count > 0 AndAlso
             DT2 IsNot Nothing AndAlso DT2.Rows.Count > 0 AndAlso
             DT3 IsNot Nothing AndAlso DT3.Rows.Count > 0)
        Dim IsValidData2 As Boolean =
            (DT4 IsNot Nothing AndAlso DT4.Rows.Count > 0 AndAlso
             DT5 IsNot Nothing AndAlso DT5.Rows.Count > 0)

        If Not (IsValidData1 OrElse IsValidData2) Then
            Exit Sub
        End If
        'データ形式調整=================
        Dim isEF As Integer = If(IsValidData1, DT1.Columns.Count - 2, 0)
        ' Spectrum tables carry two non-case columns, so both counts are columns minus two, unlike
        ' the time-history sheet.
        Dim isEFS As Integer = If(IsValidData2, DT4.Columns.Count - 2, 0)

        If isEF < 1 AndAlso isEFS < 1 Then Exit Sub

        Dim xlTargetSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim xlPreActiveSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try

            Dim startRowIdx As Integer = 4  '基本縦方向は空けて作成する
            Dim startColIdx As Integer = 1

            Dim periodOrFrequency = If(CStr(DT6(0)("X軸TorF表示")) = "f", 1, 0)

            xlPreActiveSheet = DirectCast(xlSheets(xlSheets.Count), Microsoft.Office.Interop.Excel.Worksheet)
            xlTargetSheet = DirectCast(xlSheets.Add(After:=xlPreActiveSheet), Microsoft.Office.Interop.Excel.Worksheet)
            xlTargetSheet.Name = "フーリエスペクトル"

            WriteTextToCell(xlTargetSheet, 1, 1, "フーリエスペクトル波形")
            startColIdx += 1
            ' DT3_周期 ends up holding whichever table was sorted last, and that table supplies the
            ' axis column: the sorted τ table when strain/stress data exists, otherwise the sorted
            ' displacement table.
            Dim DT3_周期 As DataTable = Nothing
            If isEF >= 1 Then
                WriteTextToCell(xlTargetSheet, 2, 2, "加速度(m/s2)")
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF, "速度(m/s)")
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF * 2, "変位(m)")
                Dim DT11 As DataTable = TOP画面.DS1.DTスペクトル_ケース名Uavd
                If DT11 IsNot Nothing Then
                    For jj As Integer = 0 To isEF - 1
                        If jj < DT11.Rows.Count Then
                            Dim caseString As String = "層" & DT11(jj)("層").ToString & If(DT11(jj)("EForE").ToString = "EF", ":E+F", ":E")
                            WriteTextToCell(xlTargetSheet, 3, 2 + jj, caseString)
                            WriteTextToCell(xlTargetSheet, 3, 2 + jj + isEF, caseString)
                            WriteTextToCell(xlTargetSheet, 3, 2 + jj + isEF * 2, caseString)
                        End If
                    Next
                End If
                DT3_周期 = SortDT(DT1, periodOrFrequency)

                Dim TableArray As Object(,) = Mod_func.DTtoARRAY(DT3_周期, 2, Nothing)
                Dim ss As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray)
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, ss, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")

                DT3_周期 = SortDT(DT2, periodOrFrequency)
                TableArray = Mod_func.DTtoARRAY(DT3_周期, 2, Nothing)
                Dim su As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray)
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, su, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")

                DT3_周期 = SortDT(DT3, periodOrFrequency)
                TableArray = Mod_func.DTtoARRAY(DT3_周期, 2, Nothing)
                Dim sd As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray)
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, sd, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")


            End If

            If isEFS >= 1 Then
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF * 3, "ひずみ( )")
                WriteTextToCell(xlTargetSheet, 2, 2 + isEF * 3 + isEFS, "応力(kN/m2)")
                Dim DT11 As DataTable = TOP画面.DS1.DTスペクトル_ケース名γτ
                If DT11 IsNot Nothing Then
                    For jj As Integer = 0 To isEFS - 1
                        If jj < DT11.Rows.Count Then
                            Dim caseString As String = "層" & DT11(jj)("層").ToString  'EforEの表記は全部省略の方向で
                            WriteTextToCell(xlTargetSheet, 3, 2 + isEF * 3 + jj, caseString)
                            WriteTextToCell(xlTargetSheet, 3, 2 + isEF * 3 + jj + isEFS, caseString)
                        End If
                    Next
                End If


                DT3_周期 = SortDT(DT4, periodOrFrequency)
                Dim TableArray As Object(,) = Mod_func.DTtoARRAY(DT3_周期, 2, Nothing)
                Dim ss As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray) 'ガンマ　
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, ss, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000E+00")

                DT3_周期 = SortDT(DT5, periodOrFrequency)
                TableArray = Mod_func.DTtoARRAY(DT3_周期, 2, Nothing)
                Dim su As Integer = startColIdx
                WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray) 'タオ
                SetRangeNumberFormat(xlTargetSheet, startRowIdx, su, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
            End If
            'データ形式調整(最後にソートしたDTの周期or振動数の列をつかいまわす）
            If periodOrFrequency = 1 Then
                WriteTextToCell(xlTargetSheet, 2, 1, "周波数f(Hz)")
            Else
                WriteTextToCell(xlTargetSheet, 2, 1, "周期T(s)")
            End If
            ' Called with periodOrFrequency for both column arguments, the same way the other
            ' sheets write their axis column.
            Dim TableArray2 As Object(,) = Mod_func.DTtoARRAY(DT3_周期, periodOrFrequency, periodOrFrequency)
            WriteArrayToSheet(xlTargetSheet, startRowIdx, 1, TableArray2)
            SetRangeNumberFormat(xlTargetSheet, startRowIdx, 1, startRowIdx + TableArray2.GetLength(0) - 1, 1, "0.000")

        Finally
            If xlTargetSheet IsNot Nothing Then ReleaseComObject(xlTargetSheet)
            If xlPreActiveSheet IsNot Nothing Then ReleaseComObject(xlPreActiveSheet)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one block of amplification ratios after an axis column, sorted on the axis chosen by
    ''' the chart setting.
    ''' </summary>
    Private Shared Sub Create増幅倍率Sheet(ByVal xlSheets As Microsoft.Office.Interop.Excel.Sheets)

        'DT取得=================

        Dim DT1 As DataTable = TOP画面.DS1.DT増幅比_結果
        'Chart設定参照
        Dim DT4 As DataTable = TOP画面.DS1.DT増幅比_ChartSetting


        'データがなければ何もしないことにする。
        If DT1 Is Nothing OrElse DT1.Rows.Count = 0 OrElse DT4 Is Nothing OrElse DT4.Rows.Count = 0 Then Exit Sub
        ' Two non-case columns here as well: 4 columns give 2 cases, and fewer than 3 columns ends
        ' the method before a sheet is added.
        Dim isEF As Integer = DT1.Columns.Count - 2


        If isEF < 1 Then Exit Sub

        'データ形式調整=================
        Dim xlTargetSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim xlPreActiveSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            Dim startRowIdx As Integer = 4  '基本縦方向は空けて作成する
            Dim startColIdx As Integer = 1

            Dim periodOrFrequency = If(CStr(DT4(0)("X軸TorF表示")) = "f", 1, 0)

            xlPreActiveSheet = DirectCast(xlSheets(xlSheets.Count), Microsoft.Office.Interop.Excel.Worksheet)  'xlPreActiveSheetは一番末尾にある
            xlTargetSheet = DirectCast(xlSheets.Add(After:=xlPreActiveSheet), Microsoft.Office.Interop.Excel.Worksheet)
            xlTargetSheet.Name = "増幅倍率"

            WriteTextToCell(xlTargetSheet, 1, 1, "増幅倍率波形")

            startColIdx += 1 'データ本体が2列目から始まる前提
            WriteTextToCell(xlTargetSheet, 2, 2, "増幅倍率( )")
            Dim DT11 As DataTable = TOP画面.DS1.DT増幅比_ケース名
            If DT11 IsNot Nothing Then
                For jj As Integer = 0 To isEF - 1
                    If jj < DT11.Rows.Count Then
                        ' Each label names target over reference, e.g. 層3:E+F／層1:E.
                        Dim caseString As String = "層" & DT11(jj)("対象層").ToString & If(DT11(jj)("対象EForE").ToString = "EF", ":E+F", ":E") & "／層" &
                                DT11(jj)("基準層").ToString & If(DT11(jj)("基準EForE").ToString = "EF", ":E+F", ":E")
                        WriteTextToCell(xlTargetSheet, 3, 2 + jj, caseString)
                    End If
                Next
            End If

            '増幅比_結果の内容=======================
            Dim DT_tmp As DataTable = SortDT(DT1, periodOrFrequency)
            Dim TableArray As Object(,) = Mod_func.DTtoARRAY(DT_tmp, 2, Nothing)
            Dim ss As Integer = startColIdx
            WriteArrayToSheet(xlTargetSheet, startRowIdx, startColIdx, TableArray)

            SetRangeNumberFormat(xlTargetSheet, startRowIdx, ss, startRowIdx + TableArray.GetLength(0) - 1, startColIdx - 1, "0.000")
            If periodOrFrequency = 1 Then
                WriteTextToCell(xlTargetSheet, 2, 1, "周波数f(Hz)")
            Else
                WriteTextToCell(xlTargetSheet, 2, 1, "周期T(s)")
            End If
            ' The axis column is taken from the same sorted table, so it lines up row for row with
            ' the ratios.
            Dim TableArray2 As Object(,) = Mod_func.DTtoARRAY(DT_tmp, periodOrFrequency, periodOrFrequency)
            WriteArrayToSheet(xlTargetSheet, startRowIdx, 1, TableArray2)
            SetRangeNumberFormat(xlTargetSheet, startRowIdx, 1, startRowIdx + TableArray2.GetLength(0) - 1, 1, "0.000")

        Finally
            If xlTargetSheet IsNot Nothing Then ReleaseComObject(xlTargetSheet)
            If xlPreActiveSheet IsNot Nothing Then ReleaseComObject(xlPreActiveSheet)
        End Try

    End Sub

    '表を書き出し(2次元配列版)
    Private Shared Sub WriteArrayToSheet(ByVal targetSheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal rowIdx As Integer, ByRef colIdx As Integer, ByVal data As Object(,))

        ' Writes the whole array through one Range.Value assignment and advances the caller's
        ' colIdx (ByRef) by the array width; a Nothing or empty array writes nothing and leaves
        ' colIdx unchanged. Example: rowIdx 4, colIdx 2 and a 100×3 array fill B4:D103 and colIdx
        ' becomes 5.
        If data Is Nothing OrElse data.GetLength(0) = 0 OrElse data.GetLength(1) = 0 Then Exit Sub

        Dim xlAllCells As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim xlStartCell As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim xlEndCell As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim xlTargetRange As Microsoft.Office.Interop.Excel.Range = Nothing

        Try
            xlAllCells = targetSheet.Cells

            'データの左上
            xlStartCell = xlAllCells(rowIdx, colIdx)
            'データの右下
            xlEndCell = xlAllCells(rowIdx + data.GetLength(0) - 1, colIdx + data.GetLength(1) - 1)


            xlTargetRange = targetSheet.Range(xlStartCell, xlEndCell)

            ' One assignment of the whole array makes a single COM call instead of one per cell.
            xlTargetRange.Value = data

            'データの幅だけ進める
            colIdx = colIdx + data.GetLength(1)

        Finally
            ' Range wrappers are released in reverse order of creation.
            If xlTargetRange IsNot Nothing Then ReleaseComObject(xlTargetRange)
            If xlEndCell IsNot Nothing Then ReleaseComObject(xlEndCell)
            If xlStartCell IsNot Nothing Then ReleaseComObject(xlStartCell)
            If xlAllCells IsNot Nothing Then ReleaseComObject(xlAllCells)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one text value into a 1-based cell and releases both range wrappers, including when
    ''' the write throws.
    ''' </summary>
    Private Shared Sub WriteTextToCell(ByVal targetSheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal rowIdx As Integer, ByVal colIdx As Integer, ByVal text As String)

        Dim xlAllCells As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim xlTargetCell As Microsoft.Office.Interop.Excel.Range = Nothing
        Try
            xlAllCells = targetSheet.Cells
            xlTargetCell = xlAllCells(rowIdx, colIdx)

            xlTargetCell.Value = text

        Finally
            If xlTargetCell IsNot Nothing Then ReleaseComObject(xlTargetCell)
            If xlAllCells IsNot Nothing Then ReleaseComObject(xlAllCells)

        End Try
    End Sub

    '指定始点の範囲に表記形式を設定（指定終点のみの範囲でも可。ただし始点が終点より後に来ない事）
    Private Shared Sub SetRangeNumberFormat(ByVal targetSheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal startRow As Integer, ByVal startCol As Integer, ByVal endRow As Integer, ByVal endCol As Integer, ByVal formatString As String)

        ' Ranges whose end comes before their start are skipped; this covers empty blocks, since 0
        ' rows from startRow 4 give endRow 3, and a block that advanced no columns gives endCol
        ' one less than startCol.
        If startRow < 0 OrElse endRow < startRow OrElse startCol < 0 OrElse endCol < startCol Then Exit Sub

        Dim xlAllCells As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim xlStartCell As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim xlEndCell As Microsoft.Office.Interop.Excel.Range = Nothing
        Dim xlTargetRange As Microsoft.Office.Interop.Excel.Range = Nothing

        Try
            xlAllCells = targetSheet.Cells
            xlStartCell = xlAllCells(startRow, startCol)
            xlEndCell = xlAllCells(endRow, endCol)
            xlTargetRange = targetSheet.Range(xlStartCell, xlEndCell)
            ' NumberFormatLocal takes format codes in the Excel locale's notation.
            xlTargetRange.NumberFormatLocal = formatString
        Finally
            If xlTargetRange IsNot Nothing Then ReleaseComObject(xlTargetRange)
            If xlEndCell IsNot Nothing Then ReleaseComObject(xlEndCell)
            If xlStartCell IsNot Nothing Then ReleaseComObject(xlStartCell)
            If xlAllCells IsNot Nothing Then ReleaseComObject(xlAllCells)
        End Try

    End Sub

    ' The workbook objects are released only where they are COM objects; the Excel stand-in's are not.
    Private Shared Sub ReleaseComObject(ByVal o As Object)
        ' ReleaseComObject drops one reference to the wrapper.
        If Runtime.InteropServices.Marshal.IsComObject(o) Then Runtime.InteropServices.Marshal.ReleaseComObject(o)
    End Sub
    Private Shared Sub FinalReleaseComObject(ByVal o As Object)
        ' FinalReleaseComObject drops every reference at once; used for the workbook, collection
        ' and application objects during shutdown.
        If Runtime.InteropServices.Marshal.IsComObject(o) Then Runtime.InteropServices.Marshal.FinalReleaseComObject(o)
    End Sub
#End Region

#Region "PDF＆EXCEL作成のための共通関数"
    ''' <summary>
    ''' Returns a new table sorted ascending on the column at KeyColID, leaving the source
    ''' untouched; a Nothing table or out-of-range index gives an empty table with no columns.
    ''' </summary>
    Private Shared Function SortDT(ByVal DT As DataTable, ByVal KeyColID As Integer) As DataTable

        If DT Is Nothing OrElse KeyColID < 0 OrElse KeyColID >= DT.Columns.Count Then
            Return New DataTable ' 空DTを返す
        End If

        Dim colName As String = DT.Columns(KeyColID).ColumnName
        ' The sort expression is the column name followed by ASC, so the key column is found by
        ' name.
        Dim DV As New DataView(DT) With {
            .Sort = colName & " ASC"
        }

        ' ToTable copies the rows in the view's sorted order into a new table.
        Return DV.ToTable()

    End Function

    'reportについて使わないものを非表示に
    Private Shared Sub HideReportExportFormat(viewer As Microsoft.Reporting.WinForms.ReportViewer, formatName As String)

        ' Finds the extension whose Name matches and sets its private m_isVisible field to False
        ' so it no longer shows in the export menu; if the field is missing, nothing changes.
        If viewer?.LocalReport Is Nothing Then Exit Sub

        Dim exts = viewer.LocalReport.ListRenderingExtensions()

        For Each ext In exts
            If String.Equals(ext.Name, formatName, StringComparison.OrdinalIgnoreCase) Then

                ' The field is found by reflection, so this depends on that private field name in
                ' the ReportViewer assembly.
                Dim field = ext.GetType().GetField("m_isVisible",
                                        System.Reflection.BindingFlags.NonPublic Or
                                        System.Reflection.BindingFlags.Instance)
                If field Is Nothing Then Exit For
                field.SetValue(ext, False)
                Exit For

            End If
        Next

    End Sub

    'ReportViewerのエクスポート形式の表示名を変更
    Private Shared Sub RenameReportExportFormat(viewer As Microsoft.Reporting.WinForms.ReportViewer, formatName As String, newLocalizedName As String)
        If viewer?.LocalReport Is Nothing Then Exit Sub

        Dim exts = viewer.LocalReport.ListRenderingExtensions()
        For Each ext In exts
            If String.Equals(ext.Name, formatName, StringComparison.OrdinalIgnoreCase) Then
                Try
                    'デフォルトの名前を変更
                    Dim field = ext.GetType().GetField("m_localizedName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If field IsNot Nothing Then
                        field.SetValue(ext, newLocalizedName)
                    End If
                Catch ex As Exception
                    '変更できない場合は何もしない
                End Try
                Exit For
            End If
        Next
    End Sub

    'Reportが起動時にデータバインド
    Private Shared Function ダミーDT作成(ByVal xName As String, ByVal yName As String, ByVal sortName As String, ByVal xmin As Double, ByVal xmax As Double, ByVal ymin As Double, ByVal ymax As Double) As DataTable
        ' Builds a small two-row table bound as DTダミー in Load.
        Dim DTダミー As New DataTable("DTダミー")

        DTダミー.Columns.Add(xName, GetType(Double))

        ' Load passes X for both xName and sortName, so the sort column is not added again and the
        ' table has only X and Y; writing row(sortName) then rewrites X with the same value.
        If Not DTダミー.Columns.Contains(yName) Then DTダミー.Columns.Add(yName, GetType(Double))
        If Not DTダミー.Columns.Contains(sortName) Then DTダミー.Columns.Add(sortName, GetType(Double))

        ' With Load's arguments the rows are X 0.1, Y 0.00001 and X 10, Y 0.1.
        Dim row1 As DataRow = DTダミー.NewRow()
        row1(xName) = xmin
        row1(yName) = ymin
        row1(sortName) = xmin
        DTダミー.Rows.Add(row1)

        Dim row2 As DataRow = DTダミー.NewRow()
        row2(xName) = xmax
        row2(yName) = ymax
        row2(sortName) = xmax
        DTダミー.Rows.Add(row2)

        Return DTダミー

    End Function

#End Region

End Class
