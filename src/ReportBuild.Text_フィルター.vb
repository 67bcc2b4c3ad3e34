Partial Module ReportBuild

#Region "Text用"

    ''' <summary>
    ''' Width and height come out slightly larger than requested, e.g. W=2.9, H=4 gives 2.92000cm by
    ''' 4.01000cm.
    ''' </summary>
    Private Function Xml_TextboxMath_Text(ByVal 値 As String, ByVal X As Double, ByVal Y As Double,
                                          Optional ByVal W As Double = 2.9, Optional ByVal H As Double = 4, Optional ByVal Font As String = "ＭＳ 明朝",
                                          Optional ByVal FontSize As Double = 9, Optional ByVal Align As String = "Left") As String

        ' ID is a module-wide counter that Xml_グループ化 and Xml_Tablix材料 also advance, so each
        ' textbox written here gets a ZIndex above every item built earlier. Xml_TextboxMath calls
        ' this once per run and only then wraps the runs in a group, so the group rectangle takes
        ' the next ID and sits above all of its own textboxes.
        ID = ID + 1  'ZIndexの値を決定する
        ' ID_TB is the same field that Xml_Tablix材料 passes ByRef into Xml_Tablix材料_TablixCell.
        ' Table cells and formula runs therefore draw names from one sequence and do not collide.
        ' A formula split into three runs after Textbox7 uses Textbox8 to Textbox10.
        ID_TB = ID_TB + 1  'Textbox名を決定する

        ' Position is written with exactly five decimals, e.g. 1.5 becomes "1.50000" before "cm"
        ' is appended.
        Dim y_str As String = Y.ToString("0.00000")
        ' X and Y arrive from Xml_TextboxMath as offsets inside the group rectangle, not page
        ' positions, because the group itself is placed at indent and line. That caller raises
        ' lineShift until its margin mrg is at least the highest overhang above the base row. So
        ' every run's Y plus mrg comes out zero or more, and a superscript in a numerator still
        ' gets a non-negative Top.
        Dim x_str As String = X.ToString("0.00000")
        ' The same name fills both the Name attribute and rd:DefaultName, so the two stay equal.
        Dim name As String = "Textbox" & ID_TB  'Textbox名
        'XMLファイルの基の部分
        Dim Doc = <Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition"
                      xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                      <%= <Textbox Name=<%= name %> xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                              <Top><%= y_str %>cm</Top>
                              <Left><%= x_str %>cm</Left>
                              <Height><%= (H + 0.01).ToString("0.00000") %>cm</Height>
                              <Width><%= (W + 0.02).ToString("0.00000") %>cm</Width>
                              <ZIndex><%= ID %></ZIndex>
                              <CanGrow>false</CanGrow>
                              <CanShrink>false</CanShrink>
                              <KeepTogether>false</KeepTogether>
                              <rd:DefaultName><%= name %></rd:DefaultName>
                              <Paragraphs>
                                  <Paragraph>
                                      <TextRuns>
                                          <TextRun>
                                              <Value><%= 値 %></Value>
                                              <Style>
                                                  <FontFamily><%= Font %></FontFamily>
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
                                  <VerticalAlign>Top</VerticalAlign>
                                  <PaddingLeft>0pt</PaddingLeft>
                                  <PaddingRight>0pt</PaddingRight>
                                  <PaddingTop>0pt</PaddingTop>
                                  <PaddingBottom>0pt</PaddingBottom>
                              </Style>
                          </Textbox> %>
                  </Report>

        ' The Textbox is built inside a Report element that declares the report-definition and
        ' designer namespaces, so the rd prefix on DefaultName resolves. It is handed to the
        ' Mod_func helper with two empty strings, the same call Xml_Tablix材料_TablixCell uses for
        ' its wrapped cell template.
        Return Mod_func.最初と最後を削除してSTR化(Doc, "", "")
    End Function

#End Region

#Region "フィルター"
    ''' <summary>
    ''' Returns Nothing on linear scales, and a Nothing embedded in an XML literal adds no element.
    ''' </summary>
    Private Function 対数フィルター(ByVal fieldName As String, ByVal isLog As Boolean) As XElement

        '対数以外の場合は以下を採用
        If Not isLog Then Return Nothing

        ' Keeps only values above zero, because zero and negatives have no logarithm.
        Return <Filter>
                   <FilterExpression>=Fields!<%= fieldName %>.Value</FilterExpression>
                   <Operator>GreaterThan</Operator>
                   <FilterValues>
                       <FilterValue DataType="Float">=CDbl(0)</FilterValue>
                   </FilterValues>
               </Filter>

    End Function

    '有限の上限値となるフィルター
    Private Function 有限上限フィルター(ByVal fieldName As String) As XElement
        ' Drops +Infinity and any value of 1.7E+308 or more, which is just under Double.MaxValue.
        Return _
                       <Filter>
                           <FilterExpression>=Fields!<%= fieldName %>.Value</FilterExpression>
                           <Operator>LessThan</Operator>
                           <FilterValues>
                               <FilterValue DataType="Float">=CDbl(1.7E+308)</FilterValue>
                           </FilterValues>
                       </Filter>
    End Function

    '有限の下限値となるフィルター
    Private Function 有限下限フィルター(ByVal fieldName As String, ByVal isLog As Boolean) As XElement

        '対数の場合は以下を採用（なぜなら上記の対数フィルターが適用されるため）
        If isLog Then Return Nothing

        ' Drops -Infinity. It is skipped on log scales because the positive-only filter already
        ' removes it.
        Return <Filter>
                   <FilterExpression>=Fields!<%= fieldName %>.Value</FilterExpression>
                   <Operator>GreaterThan</Operator>
                   <FilterValues>
                       <FilterValue DataType="Float">=CDbl(-1.7E+308)</FilterValue>
                   </FilterValues>
               </Filter>

    End Function

#End Region

End Module
