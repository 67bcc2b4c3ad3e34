' Builds fragments of a report definition as strings, one method per kind of element: header
' cells, data-bound body cells, zero-height page-break rectangles and the data-source block. Most
' builders write the fragment inside a Report element that declares the report-definition and
' designer namespaces, then pass it to 最初と最後を削除してSTR化 to get the string that is returned. All
' element builders share the module-level counters ID, ID_TB and ID_LB, and Xml_Linebreak also
' reads lineH and advances line. The call order therefore decides which generated names, z-order
' values and vertical positions each fragment gets.
Partial Module ReportBuild

    ''' <summary>
    ''' Builds a bordered, vertically centred header textbox with one or two centred lines of text.
    ''' The array must hold at least two elements, because the second slot is always read.
    ''' </summary>
    Private Function Xml_Tablix_TablixRow_TablixCell_header(ByVal 表列ヘッダー() As String) As String
        ' ID counts every element built, while ID_TB counts only textboxes. The name is therefore
        ' "Textbox" plus the running textbox count, e.g. the third textbox built is Textbox3,
        ' whatever ID has reached.
        ID += 1
        ID_TB += 1
        Dim ID_Name = "Textbox" & ID_TB
        ' The Paragraphs element holds only the marker text FIX, not real paragraphs. The built
        ' paragraph markup is handed to the helper together with that marker at the end.
        Dim Report As XElement = <Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                                     <TablixCell>
                                         <CellContents>
                                             <Textbox Name=<%= ID_Name %>>
                                                 <CanGrow>true</CanGrow>
                                                 <KeepTogether>true</KeepTogether>
                                                 <Paragraphs>
                                                     <Paragraph>FIX</Paragraph>
                                                 </Paragraphs>
                                                 <rd:DefaultName><%= ID_Name %></rd:DefaultName>
                                                 <Style>
                                                     <Border>
                                                         <Style>Solid</Style>
                                                         <Width>0.5pt</Width>
                                                     </Border>
                                                     <VerticalAlign>Middle</VerticalAlign>
                                                     <PaddingLeft>2pt</PaddingLeft>
                                                     <PaddingRight>2pt</PaddingRight>
                                                     <PaddingTop>2pt</PaddingTop>
                                                     <PaddingBottom>2pt</PaddingBottom>
                                                 </Style>
                                             </Textbox>
                                         </CellContents>
                                     </TablixCell>
                                 </Report>

        ' The first header line is always emitted. A second paragraph is added only when slot 1 is
        ' not Nothing, joined with a line break so both Paragraph elements sit in one string.
        Dim Paragraph = Xml_Tablix_TablixRow_TablixCell_header_Paragraph(表列ヘッダー(0))
        If 表列ヘッダー(1) IsNot Nothing Then
            Paragraph = Paragraph & vbCrLf & Xml_Tablix_TablixRow_TablixCell_header_Paragraph(表列ヘッダー(1))
        End If

        ' The marker FIX must match the text placed in the template above, or the paragraph markup
        ' given here has no place to go.
        Return 最初と最後を削除してSTR化(Report, "FIX", Paragraph)
    End Function

    ''' <summary>
    ''' Returns a standalone Paragraph string with no namespace wrapper. The header text becomes the
    ''' literal Value, with fixed font settings and centred alignment.
    ''' </summary>
    Private Function Xml_Tablix_TablixRow_TablixCell_header_Paragraph(ByVal 表列ヘッダー As String) As String
        Return <Paragraph>
                   <TextRuns>
                       <TextRun>
                           <Value><%= 表列ヘッダー %></Value>
                           <Style>
                               <FontFamily>ＭＳ 明朝</FontFamily>
                               <FontSize>10pt</FontSize>
                           </Style>
                       </TextRun>
                   </TextRuns>
                   <Style>
                       <TextAlign>Center</TextAlign>
                   </Style>
               </Paragraph>.ToString()
    End Function

    ''' <summary>
    ''' Builds a body cell whose textbox shows a dataset field. The format string and text alignment
    ''' come straight from the caller, so they must be values the report definition accepts for
    ''' Format and TextAlign.
    ''' </summary>
    Private Function Xml_Tablix_TablixRow_TablixCell(ByVal 表列名 As String, ByVal 表桁数 As String, ByVal 表位置 As String) As String
        ' Draws from the same counters as the header cell, so header and data cells share one
        ' textbox numbering sequence.
        ID += 1
        ID_TB += 1
        Dim ID_Name = "Textbox" & ID_TB
        ' The Value becomes a field expression built from the column name, e.g. a column name
        ' Price gives =Fields!Price.Value. The name must therefore match a field of the bound
        ' dataset.
        Dim Report As XElement = <Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                                     <TablixCell>
                                         <CellContents>
                                             <Textbox Name=<%= ID_Name %>>
                                                 <CanGrow>true</CanGrow>
                                                 <KeepTogether>true</KeepTogether>
                                                 <Paragraphs>
                                                     <Paragraph>
                                                         <TextRuns>
                                                             <TextRun>
                                                                 <Label>tanpyo2</Label>
                                                                 <Value>=Fields!<%= 表列名 %>.Value</Value>
                                                                 <Style>
                                                                     <FontFamily>ＭＳ 明朝</FontFamily>
                                                                     <FontSize>10pt</FontSize>
                                                                     <Format><%= 表桁数 %></Format>
                                                                 </Style>
                                                             </TextRun>
                                                         </TextRuns>
                                                         <Style>
                                                             <TextAlign><%= 表位置 %></TextAlign>
                                                         </Style>
                                                     </Paragraph>
                                                 </Paragraphs>
                                                 <rd:DefaultName><%= ID_Name %></rd:DefaultName>
                                                 <Style>
                                                     <Border>
                                                         <Style>Solid</Style>
                                                         <Width>0.5pt</Width>
                                                     </Border>
                                                     <VerticalAlign>Middle</VerticalAlign>
                                                     <PaddingLeft>2pt</PaddingLeft>
                                                     <PaddingRight>2pt</PaddingRight>
                                                     <PaddingTop>2pt</PaddingTop>
                                                     <PaddingBottom>2pt</PaddingBottom>
                                                 </Style>
                                             </Textbox>
                                         </CellContents>
                                     </TablixCell>
                                 </Report>
        ' No placeholder is used here, since the paragraph is written inline in the template.
        Return 最初と最後を削除してSTR化(Report, "", "")
    End Function

    ''' <summary>
    ''' Builds an invisible rectangle that forces a page break after itself. ID_LB numbers the
    ''' rectangles, and ID serves as their z-order.
    ''' </summary>
    Private Function Xml_Linebreak() As String
        ID += 1
        ID_LB += 1
        Dim Top = (line * lineH).ToString("0.00000")

        Dim ID_Name = "Linebreak" & ID_LB
        ' This element is returned by its own ToString with no Report wrapper or helper call,
        ' unlike the other builders.
        Dim XElement As XElement = <Rectangle Name=<%= ID_Name %>>
                                       <KeepTogether>true</KeepTogether>
                                       <PageBreak>
                                           <BreakLocation>End</BreakLocation>
                                       </PageBreak>
                                       <Top><%= Top %>cm</Top>
                                       <Left>3cm</Left>
                                       <Height>0.01cm</Height>
                                       <Width>5cm</Width>
                                       <ZIndex><%= ID %></ZIndex>
                                       <OmitBorderOnPageBreak>true</OmitBorderOnPageBreak>
                                       <Style>
                                           <Border>
                                               <Style>None</Style>
                                           </Border>
                                       </Style>
                                   </Rectangle>

        ' Moves line forward so that each later rectangle gets a slightly lower Top than the one
        ' before it.
        line += 0.02
        Return XElement.ToString
    End Function

    ''' <summary>
    ''' Returns the fixed DataSources block with DS1 and DS2, both using the DataSet provider with a
    ''' local connection. The block reads and changes no shared state, so every call gives the same
    ''' output.
    ''' </summary>
    Private Function Xml_DataSources() As String
        Dim Report As XElement = <Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                                     <DataSources>
                                         <DataSource Name="DS1">
                                             <rd:DataSourceID>87cb01e5-42a9-4bf2-a98a-40dfb3d48c89</rd:DataSourceID>
                                             <ConnectionProperties>
                                                 <DataProvider>System.Data.DataSet</DataProvider>
                                                 <ConnectString>/* Local Connection */</ConnectString>
                                             </ConnectionProperties>
                                         </DataSource>
                                         <DataSource Name="DS2">
                                             <rd:DataSourceID>2ff74cbe-615e-4732-8d18-eeaad7364f95</rd:DataSourceID>
                                             <ConnectionProperties>
                                                 <DataProvider>System.Data.DataSet</DataProvider>
                                                 <ConnectString>/* Local Connection */</ConnectString>
                                             </ConnectionProperties>
                                         </DataSource>
                                     </DataSources>
                                 </Report>

        Return 最初と最後を削除してSTR化(Report, "", "")
    End Function

End Module
