' Stand-in for Microsoft.Reporting.WinForms (ReportViewer, a report renderer not served here), used by
' 報告書 (src/___.vb, src/___.Designer.vb). Only the members that form uses. It draws no report
' pages: RefreshReport lists as text the data sets named by the loaded report definition and what
' is bound to each, and a small toolbar asks for print, an export (the visible rendering
' extensions) or another page, raising Print, ReportExport and PageNavigation for the form.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    ''' <summary>The data (a DataTable) handed to the report's data set of the same name.</summary>
    Public Class ReportDataSource
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Value As Object
    End Class

    ''' <summary>An export format. 報告書 hides and renames formats by setting the fields m_isVisible
    ''' and m_localizedName through reflection, so those fields hold that state.</summary>
    Public Class RenderingExtension
        Private ReadOnly m_name As String
        Private m_localizedName As String
        Private m_isVisible As Boolean = True

        Friend Sub New(name As String, localizedName As String)
            m_name = name
            m_localizedName = localizedName
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return m_name
            End Get
        End Property

        Public ReadOnly Property LocalizedName As String
            Get
                Return m_localizedName
            End Get
        End Property

        Friend ReadOnly Property IsVisible As Boolean
            Get
                Return m_isVisible
            End Get
        End Property
    End Class

    Public Class LocalReport
        Private 定義 As String
        ' One list per report, so a hidden or renamed format stays so until Reset.
        Private ReadOnly 出力形式 As RenderingExtension() = {New RenderingExtension("EXCELOPENXML", "Excel"),
                                                            New RenderingExtension("PDF", "PDF"),
                                                            New RenderingExtension("WORDOPENXML", "Word")}

        Public Property EnableExternalImages As Boolean
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        Public Sub LoadReportDefinition(reader As TextReader)
            定義 = reader.ReadToEnd()
        End Sub

        Public Function ListRenderingExtensions() As RenderingExtension()
            Return 出力形式
        End Function

        ''' <summary>The loaded definition, Nothing if none; throws XmlException if it is not
        ''' well-formed.</summary>
        Friend Function 定義を読む() As XDocument
            If 定義 Is Nothing Then Return Nothing
            Return XDocument.Parse(定義)
        End Function
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class ReportPrintEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class PageNavigationEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class ReportExportEventArgs
        Inherits CancelEventArgs
        Public Sub New(extension As RenderingExtension)
            Me.Extension = extension
        End Sub
        Public ReadOnly Property Extension As RenderingExtension
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly ツール As New ToolStrip
        Private ReadOnly 印刷ボタン As New ToolStripButton("印刷")
        Private ReadOnly 出力ボタン As New ToolStripDropDownButton("エクスポート")
        Private ReadOnly 前ボタン As New ToolStripButton("前のページ")
        Private ReadOnly 頁表示 As New ToolStripLabel
        Private ReadOnly 次ボタン As New ToolStripButton("次のページ")
        Private ReadOnly 内容 As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .TabStop = False,
                                                   .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Private _LocalReport As New LocalReport
        Private 表示モード As DisplayMode
        Private 現在頁 As Integer = 1
        Private 総頁 As Integer = 1

        Public Event Print(sender As Object, e As ReportPrintEventArgs)
        Public Event PageNavigation(sender As Object, e As PageNavigationEventArgs)
        Public Event ReportExport(sender As Object, e As ReportExportEventArgs)

        Public Sub New()
            ツール.Items.AddRange(New ToolStripItem() {印刷ボタン, 出力ボタン, New ToolStripSeparator, 前ボタン, 頁表示, 次ボタン})
            Controls.Add(内容)
            Controls.Add(ツール)
            AddHandler 印刷ボタン.Click, Sub() 印刷()
            AddHandler 出力ボタン.DropDownOpening, Sub() 出力形式一覧()
            AddHandler 前ボタン.Click, Sub() 頁移動(現在頁 - 1)
            AddHandler 次ボタン.Click, Sub() 頁移動(現在頁 + 1)
            頁表示.Text = "1 / 1"
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _LocalReport
            End Get
        End Property
        Public ReadOnly Property ServerReport As New ServerReport
        Public Property ZoomMode As ZoomMode
        Public Property ProcessingMode As ProcessingMode
        Public Property ShowFindControls As Boolean
        Public Property ShowDocumentMapButton As Boolean
        Public Property ShowContextMenu As Boolean

        Public Property ShowPrintButton As Boolean
            Get
                Return 印刷ボタン.Visible
            End Get
            Set(value As Boolean)
                印刷ボタン.Visible = value
            End Set
        End Property

        Public Property ShowPageNavigationControls As Boolean
            Get
                Return 前ボタン.Visible
            End Get
            Set(value As Boolean)
                前ボタン.Visible = value : 頁表示.Visible = value : 次ボタン.Visible = value
            End Set
        End Property

        Public Sub SetDisplayMode(mode As DisplayMode)
            表示モード = mode
        End Sub

        ''' <summary>Drops the report, its data sources and export settings.</summary>
        Public Sub Reset()
            _LocalReport = New LocalReport
            内容.Clear()
            現在頁 = 1 : 総頁 = 1
            頁表示.Text = "1 / 1"
        End Sub

        ''' <summary>Lists each data set of the definition with the rows bound to it; the page count
        ''' is one plus the page breaks the definition asks for.</summary>
        Public Sub RefreshReport()
            Dim 行 As New List(Of String)
            Try
                Dim 定義 As XDocument = _LocalReport.定義を読む()
                If 定義 Is Nothing Then
                    行.Add("報告書の定義が読み込まれていません。")
                Else
                    総頁 = 1 + 定義.Descendants.Count(Function(x) x.Name.LocalName = "PageBreak")
                    行.Add("データセット (表示はページを描画しません)")
                    For Each 名 As String In 定義.Descendants.Where(Function(x) x.Name.LocalName = "DataSet").Select(Function(x) CStr(x.Attribute("Name")))
                        Dim 元 As ReportDataSource = _LocalReport.DataSources.FirstOrDefault(Function(d) d.Name = 名)
                        Dim 表 As DataTable = If(元 Is Nothing, Nothing, TryCast(元.Value, DataTable))
                        行.Add("  " & 名 & " : " & If(元 Is Nothing, "データソースなし", If(表 Is Nothing, "データなし", 表.Rows.Count & " 行")))
                    Next
                End If
            Catch ex As System.Xml.XmlException
                行.Add("報告書の定義を読めません: " & ex.Message)
            End Try
            内容.Lines = 行.ToArray()
            現在頁 = 1
            頁表示.Text = 現在頁 & " / " & 総頁
        End Sub

        Private Sub 印刷()
            Dim e As New ReportPrintEventArgs
            RaiseEvent Print(Me, e)
            If Not e.Cancel Then MessageBox.Show("この表示はページを描画しないため、印刷するページがありません。", "印刷")
        End Sub

        Private Sub 出力形式一覧()
            出力ボタン.DropDownItems.Clear()
            For Each 形式 In _LocalReport.ListRenderingExtensions().Where(Function(x) x.IsVisible)
                出力ボタン.DropDownItems.Add(形式.LocalizedName, Nothing, Sub() 出力(形式))
            Next
        End Sub

        Private Sub 出力(形式 As RenderingExtension)
            Dim e As New ReportExportEventArgs(形式)
            RaiseEvent ReportExport(Me, e)
            If Not e.Cancel Then MessageBox.Show("この表示はページを描画しないため、" & 形式.LocalizedName & " へ出力できません。", "エクスポート")
        End Sub

        Private Sub 頁移動(新頁 As Integer)
            If 新頁 < 1 OrElse 新頁 > 総頁 Then Return
            Dim e As New PageNavigationEventArgs
            RaiseEvent PageNavigation(Me, e)
            If Not e.Cancel Then 現在頁 = 新頁
            頁表示.Text = 現在頁 & " / " & 総頁
        End Sub
    End Class

End Namespace
