Partial Module ReportBuild

    ''' <summary>
    ''' One text item at the current line and indent. 高さ and 幅 are in cm; line then moves down by
    ''' 高さ, so the next item starts below this one.
    ''' </summary>
    Private Function Xml_Textbox(ByVal 値 As String, ByVal 高さ As Double, ByVal 幅 As Double, ByVal フォント As String, ByVal フォントサイズ As Double) As String
        ' ID is shared by this builder and Xml_Tablix and becomes the ZIndex, so each new item
        ' stacks above those built before it; ID_TB counts text boxes only and gives each one its
        ' own name.
        ID += 1
        ID_TB += 1
        ' Positions come from the module-level line and indent: with line = 4 and lineH = 0.5, Top
        ' is 2.00000 cm, and indent = 2 gives Left = 1.00000 cm, because each indent step is 0.5
        ' cm.
        Dim Top As String = (line * lineH).ToString("0.00000")
        Dim Left As String = (indent * 0.5).ToString("0.00000")
        ' Names must be unique in the report, so ID_TB has to keep growing for as long as one
        ' report is being built.
        Dim Name As String = "Textbox" & ID_TB

        ' The Report wrapper declares the report-definition and designer namespaces, so the
        ' Textbox and rd:DefaultName are created in them; the wrapper is then handed to
        ' 最初と最後を削除してSたR化 with no marker or replacement text. Embedded values such as 値 go through
        ' the XML literal, so characters like < and & are escaped.
        Dim Report As XElement = <Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                                     <Textbox Name=<%= Name %>>
                                         <Top><%= Top %>cm</Top>
                                         <Left><%= Left %>cm</Left>
                                         <Height><%= 高さ %>cm</Height>
                                         <Width><%= 幅 %>cm</Width>
                                         <ZIndex><%= ID %></ZIndex>
                                         <CanGrow>false</CanGrow>
                                         <CanShrink>false</CanShrink>
                                         <KeepTogether>true</KeepTogether>
                                         <rd:DefaultName><%= Name %></rd:DefaultName>
                                         <Paragraphs>
                                             <Paragraph>
                                                 <TextRuns>
                                                     <TextRun>
                                                         <Value><%= 値 %></Value>
                                                         <Style>
                                                             <FontFamily><%= フォント %></FontFamily>
                                                             <FontSize><%= フォントサイズ %>pt</FontSize>
                                                         </Style>
                                                     </TextRun>
                                                 </TextRuns>
                                                 <Style>
                                                     <TextAlign>Left</TextAlign>
                                                 </Style>
                                             </Paragraph>
                                         </Paragraphs>
                                         <Style>
                                             <Border>
                                                 <Style>None</Style>
                                             </Border>
                                             <VerticalAlign>Top</VerticalAlign>
                                             <PaddingLeft>0pt</PaddingLeft>
                                             <PaddingRight>0pt</PaddingRight>
                                             <PaddingTop>0pt</PaddingTop>
                                             <PaddingBottom>0pt</PaddingBottom>
                                         </Style>
                                     </Textbox>
                                 </Report>

        ' line is counted in units of lineH, so a box as tall as lineH moves it by 1 and a box
        ' twice as tall moves it by 2; other heights leave line fractional.
        line += 高さ / lineH
        ' The order of calls decides the layout: each call reads line before moving it, so items
        ' appear down the page in the order they are built.
        Return 最初と最後を削除してSTR化(Report, "", "")
    End Function

    ''' <summary>
    ''' A table bound to the data set DTname: one header row (two lines per cell) and one detail row
    ''' per record, 行数 records being counted for the height. The arrays are parallel, one entry
    ''' per column; a column whose 列非表示 entry is True is kept but hidden.
    ''' </summary>
    Private Function Xml_Tablix(ByVal DTname As String, ByVal 列名() As String, ByVal ヘッダー()() As String, ByVal 列非表示() As Boolean,
                                ByVal 列幅() As Double, ByVal 書式() As String, ByVal 配置() As String, ByVal 行数 As Integer) As String
        ' The same ID counter as the text boxes keeps ZIndex rising across both kinds of item;
        ' ID_TL numbers tables separately for their names.
        ID += 1
        ID_TL += 1
        Dim Name As String = "Tablix" & ID_TL
        Dim Top As String = (line * lineH).ToString("0.00000")
        Dim Left As String = (indent * 0.5).ToString("0.00000")

        ' Four fragments are built side by side, one entry per column in each, so the body
        ' columns, header cells, detail cells and column members stay in the same order.
        Dim 列 As String = "", ヘッダー行 As String = "", データ行 As String = "", 列メンバー As String = ""
        ' Only visible columns add to the width, so a hidden column still gets a TablixColumn but
        ' takes no space in the reserved area.
        Dim 幅 As Double = 0
        ' The loop bound comes from 列名 alone, so ヘッダー, 列非表示, 列幅, 書式 and 配置 each need at least as
        ' many entries, or indexing throws.
        For i = 0 To UBound(列名)
            列 &= vbCrLf & Xml_Tablix材料_TablixColumn(列幅(i))
            ヘッダー行 &= vbCrLf & Xml_Tablix_TablixRow_TablixCell_header(ヘッダー(i))
            データ行 &= vbCrLf & Xml_Tablix_TablixRow_TablixCell(列名(i), 書式(i), 配置(i))
            ' The number of column members must equal the number of TablixColumns, which is why a
            ' hidden column emits a member with Hidden set instead of being skipped.
            If 列非表示(i) Then
                列メンバー &= vbCrLf & "<TablixMember><Visibility><Hidden>true</Hidden></Visibility></TablixMember>"
            Else
                列メンバー &= vbCrLf & "<TablixMember/>"
                幅 += 列幅(i)
            End If
        Next
        ' The header takes two lines and each record one: with 行数 = 10 and lineH = 0.5 the height
        ' is 12 × 0.5 = 6 cm. The definition itself has a single detail row that repeats per
        ' record, so 行数 only sizes the reserved space.
        Dim 高さ As Double = lineH * 2 + 行数 * lineH

        ' The table is built by string concatenation rather than an XML literal, so Name and
        ' DTname go in unescaped and must already be valid XML text. In the row hierarchy, the
        ' first member is the static header kept with the group after it, and the second is the
        ' Details group that repeats the data row.
        Dim st As String = "<Tablix Name=""" & Name & """>" & vbCrLf &
            "<TablixBody>" & vbCrLf & "<TablixColumns>" & 列 & vbCrLf & "</TablixColumns>" & vbCrLf &
            "<TablixRows>" & vbCrLf &
            "<TablixRow>" & vbCrLf & "<Height>" & lineH * 2 & "cm</Height>" & vbCrLf & "<TablixCells>" & ヘッダー行 & vbCrLf & "</TablixCells>" & vbCrLf & "</TablixRow>" & vbCrLf &
            "<TablixRow>" & vbCrLf & "<Height>" & lineH & "cm</Height>" & vbCrLf & "<TablixCells>" & データ行 & vbCrLf & "</TablixCells>" & vbCrLf & "</TablixRow>" & vbCrLf &
            "</TablixRows>" & vbCrLf & "</TablixBody>" & vbCrLf &
            "<TablixColumnHierarchy>" & vbCrLf & "<TablixMembers>" & 列メンバー & vbCrLf & "</TablixMembers>" & vbCrLf & "</TablixColumnHierarchy>" & vbCrLf &
            "<TablixRowHierarchy>" & vbCrLf & "<TablixMembers>" & vbCrLf &
            "<TablixMember>" & vbCrLf & "<KeepWithGroup>After</KeepWithGroup>" & vbCrLf & "</TablixMember>" & vbCrLf &
            "<TablixMember>" & vbCrLf & "<Group Name=""" & Name & "_Details"" />" & vbCrLf & "</TablixMember>" & vbCrLf &
            "</TablixMembers>" & vbCrLf & "</TablixRowHierarchy>" & vbCrLf &
            "<DataSetName>" & DTname & "</DataSetName>" & vbCrLf &
            "<Top>" & Top & "cm</Top>" & vbCrLf &
            "<Left>" & Left & "cm</Left>" & vbCrLf &
            "<Height>" & 高さ.ToString("0.00000") & "cm</Height>" & vbCrLf &
            "<Width>" & 幅.ToString("0.00000") & "cm</Width>" & vbCrLf &
            "<ZIndex>" & ID & "</ZIndex>" & vbCrLf &
            "<Style>" & vbCrLf & "<Border>" & vbCrLf & "<Style>None</Style>" & vbCrLf & "</Border>" & vbCrLf & "</Style>" & vbCrLf &
            "</Tablix>"

        ' Moves past the table plus 0.2 cm, as Xml_Tablix材料 does.
        line += (高さ + 0.2) / lineH
        Return st
    End Function

    ''' <summary>
    ''' The data sets that 報告書 binds by name: DT材料表1..層数 and the DS_Report tables (source DS2),
    ''' the DS1 result tables (source DS1), and DTダミー with its fields X and Y.
    ''' </summary>
    Private Function Xml_DataSets(ByVal 層数 As Integer, ByVal DS_Report As DS_Report, ByVal AppPath As String) As String
        ' 定型 collects every DataSet fragment in order, and one DataSets element wraps them at the
        ' end.
        Dim 定型 As String = ""
        ' 層数 of 0 or less adds no material-table sets; the index passed is zero-based.
        For i = 0 To 層数 - 1
            定型 &= vbCrLf & Xml_DataSets_DT材料表(i, AppPath)
        Next
        For Each DT As DataTable In New DataTable() {DS_Report.DTGrand, DS_Report.DT解析結果_ピーク値_avd, DS_Report.DT時刻歴_結果τγ}
            定型 &= vbCrLf & Xml_DataSets_DT結果("DS2", DT, AppPath)
        Next
        ' DS1 tables are found by name, and Tables(name) returns Nothing for a missing name, so
        ' each listed table must exist in TOP画面.DS1 before this runs.
        For Each DTname As String In {"DT使用入力波", "DT時刻歴_結果Ua", "DT時刻歴_結果Uv", "DT時刻歴_結果Ud", "DT時刻歴_結果γ", "DT時刻歴_結果τ",
                                      "DT応答スペクトル_結果Ua", "DT応答スペクトル_結果Uv", "DT応答スペクトル_結果Ud",
                                      "DTスペクトル_結果Ua", "DTスペクトル_結果Uv", "DTスペクトル_結果Ud", "DTスペクトル_結果γ", "DTスペクトル_結果τ", "DT増幅比_結果"}
            定型 &= vbCrLf & Xml_DataSets_DT結果("DS1", TOP画面.DS1.Tables(DTname), AppPath)
        Next
        ' The dummy table is created here rather than taken from DS1, yet it is still registered
        ' with source DS1; Columns.Add without a type makes X and Y string columns.
        Dim DTダミー As New DataTable("DTダミー")
        DTダミー.Columns.Add("X") : DTダミー.Columns.Add("Y")
        定型 &= vbCrLf & Xml_DataSets_DT結果("DS1", DTダミー, AppPath)

        Return "<DataSets>" & 定型 & vbCrLf & "</DataSets>"
    End Function

    ''' <summary>
    ''' The one report section: the body holds every item built so far and is as tall as the line
    ''' reached; the page is A4 portrait with 2 cm margins, which leaves the 17 cm body width.
    ''' </summary>
    Private Function Xml_Page(ByVal 全アイテム As String) As String
        ' The body height is read from line, so Xml_Page has to run after every item builder;
        ' called earlier, the body would be shorter than its content.
        Dim Height As String = (line * lineH).ToString("0.00000")
        ' The page is 29.7 cm tall and has 2 cm margins on every side, so 25.7 cm is printable per
        ' page and a taller body runs onto further pages.
        Dim Report As XElement = <Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                                     <ReportSections>
                                         <ReportSection>
                                             <Body>
                                                 <ReportItems>
                                                     <FIX/>
                                                 </ReportItems>
                                                 <Height><%= Height %>cm</Height>
                                                 <Style/>
                                             </Body>
                                             <Width>17cm</Width>
                                             <Page>
                                                 <PageHeight>29.7cm</PageHeight>
                                                 <PageWidth>21cm</PageWidth>
                                                 <LeftMargin>2cm</LeftMargin>
                                                 <RightMargin>2cm</RightMargin>
                                                 <TopMargin>2cm</TopMargin>
                                                 <BottomMargin>2cm</BottomMargin>
                                                 <Style/>
                                             </Page>
                                         </ReportSection>
                                     </ReportSections>
                                 </Report>

        ' "FIX" marks the line that the items replace, inside ReportItems.
        Return 最初と最後を削除してSTR化(Report, "FIX", 全アイテム)
    End Function

End Module
