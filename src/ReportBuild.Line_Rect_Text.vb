' Builds report-definition XML fragments as strings for three drawing items: lines, small filled
' black squares and single-line text boxes, all positioned in centimetres. Every call increments
' the shared ID, which becomes the ZIndex, so items generated later stack above earlier ones. A
' separate counter for each kind supplies the element name. Callers pass anchor points, and each
' function converts its point into the element's top-left corner.
Partial Module ReportBuild

#Region "ライン"
    Private Function Xml_Line(Xi As Double, Xj As Double, Yi As Double, Yj As Double, Optional カラー As String = "Black") As String

        ID += 1
        ID_L += 1

        ' Height and Width carry the offset from the start point to the end point, not a box size.
        ' For example, Xi=1, Xj=3, Yi=Yj=2 gives Height 0.00000 and Width 2.00000, which is a
        ' horizontal line.
        Dim xy1 = (Yj - Yi).ToString("0.00000")
        Dim xy2 = (Xj - Xi).ToString("0.00000")
        ' Successive lines get consecutive numbers from ID_L, kept apart from rectangle and
        ' textbox names.
        Dim Name = "Line" & ID_L
        Return <Line Name=<%= Name %>>
                   <Top><%= Yi %>cm</Top>
                   <Left><%= Xi %>cm</Left>
                   <Height><%= xy1 %>cm</Height>
                   <Width><%= xy2 %>cm</Width>
                   <ZIndex><%= ID %></ZIndex>
                   <Style>
                       <Border>
                           <Color><%= カラー %></Color>
                           <Style>Solid</Style>
                           <Width>0.38pt</Width>
                       </Border>
                   </Style>
               </Line>.ToString
    End Function
    Private Function Xml_Rect(X As Double, Y As Double) As String

        ID += 1
        ID_RC += 1

        ' The 0.05 shift centres the fixed 0.1cm square on (X, Y); for example, X=2 gives Left
        ' 1.95000.
        Dim y2 = (Y - 0.05).ToString("0.00000")
        Dim x2 = (X - 0.05).ToString("0.00000")
        Dim Name = "Rectangle" & ID_RC
        Return <Rectangle Name=<%= Name %>>
                   <Top><%= y2 %>cm</Top>
                   <Left><%= x2 %>cm</Left>
                   <Height>0.1cm</Height>
                   <Width>0.1cm</Width>
                   <ZIndex><%= ID %></ZIndex>
                   <KeepTogether>false</KeepTogether>
                   <Style>
                       <Border>
                           <Style>None</Style>
                       </Border>
                       <BackgroundColor>Black</BackgroundColor>
                   </Style>
               </Rectangle>.ToString
    End Function
    Private Function Xml_Text(値 As String, X As Double, Y As Double, Optional W As Double = 2.9, Optional FontSize As Double = 9, Optional Align As String = "Center") As String

        ID += 1
        ID_TB += 1

        ' Top is Y minus the 0.4cm height, so the box's bottom edge sits on Y; VerticalAlign
        ' Bottom keeps the text against that edge.
        Dim y2 = (Y - 0.4).ToString("0.00000")
        ' The box is centred horizontally on X; for example, X=5 with the default W=2.9 gives Left
        ' 3.55000.
        Dim x2 = (X - W / 2).ToString("0.00000")
        Dim Name = "Textbox" & ID_TB
        ' The Textbox is wrapped in a Report element that declares the default and rd namespaces,
        ' which the rd:DefaultName child needs. The wrapped element is then handed to the Mod_func
        ' helper with two empty strings to produce the returned text.
        Return Mod_func.最初と最後を削除してSTR化(<Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">

                   <Textbox Name=<%= Name %>>
                       <Top><%= y2 %>cm</Top>
                       <Left><%= x2 %>cm</Left>
                       <Height>0.4cm</Height>
                       <Width><%= W %>cm</Width>
                       <ZIndex><%= ID %></ZIndex>
                       <CanGrow>false</CanGrow>
                       <CanShrink>false</CanShrink>
                       <KeepTogether>false</KeepTogether>
                       <rd:DefaultName><%= Name %></rd:DefaultName>
                       <Paragraphs>
                           <Paragraph>
                               <TextRuns>
                                   <TextRun>
                                       <Value><%= 値 %></Value>
                                       <Style>
                                           <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                           <FontSize><%= FontSize %>pt</FontSize>
                                       </Style>
                                   </TextRun>
                               </TextRuns>
                               <Style>
                                   <TextAlign><%= Align %></TextAlign>
                               </Style>
                           </Paragraph>
                       </Paragraphs>
                       <Style>
                           <Border>
                               <Style>None</Style>
                           </Border>
                           <VerticalAlign>Bottom</VerticalAlign>
                           <PaddingLeft>0pt</PaddingLeft>
                           <PaddingRight>0pt</PaddingRight>
                           <PaddingTop>0pt</PaddingTop>
                           <PaddingBottom>0pt</PaddingBottom>
                       </Style>
                   </Textbox>
               </Report>, "", "")
    End Function
#End Region

End Module
