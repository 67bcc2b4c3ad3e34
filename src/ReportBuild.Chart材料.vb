Imports Microsoft.Reporting.WinForms
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.HSSF.UserModel
Imports NPOI.POIFS
Imports System.CodeDom
Imports System.Data.SqlTypes

Partial Module ReportBuild


    '2022.05.04修正
    '--------------------------------------------------------------
    Private Function Xml_Chart材料(ByVal DTname As String, ByVal Xmax As Double, ByVal Xmin As Double, ByVal Yhmax As Double) As String
        '--------------------------------------------------------------
        '材料試験　用　：　グラフ作成　---------------------------------------------
        'DTname :表示するデータセット名

        If Double.IsNaN(Yhmax) OrElse Double.IsInfinity(Yhmax) OrElse Yhmax < 5.0 Then
            ' Yhmax is the top of the right-hand damping axis, and its major interval is Yhmax /
            ' 5, so the axis always shows five steps. Values below 5 are raised to 5, which keeps
            ' the interval at 1 or more; for example, 20 gives steps of 4. The NaN test comes
            ' first because "Yhmax < 5.0" is False for NaN and would let it pass unchanged.
            ' Positive infinity is not below 5 either, so it also needs its own test.
            Yhmax = 5
        End If
        ' The strain axis uses LogScale, and a log axis needs a minimum above zero. Zero or a
        ' negative Xmin is replaced with 0.000001. This must run before the Xmax check, which
        ' multiplies the corrected Xmin.
        If Xmin <= 0.0 Then Xmin = 0.000001
        ' When the range is empty or reversed, Xmax is set exactly one decade above Xmin. With the
        ' default minimum, Xmin = 0.000001 gives Xmax = 0.00001. Running this after the Xmin
        ' correction keeps the product positive; a negative Xmin times 10 would be even lower.
        If Xmax <= Xmin Then Xmax = Xmin * 10.0
        ' From this point on, Yhmax is at least 5, Xmin is above zero and Xmax is above Xmin, as
        ' long as the inputs are ordinary numbers. These three values are then placed directly
        ' into the axis Minimum, Maximum and Interval elements of the chart. Xloc and Yloc are
        ' kept as text because they are written into the Top and Left elements with "cm" appended.
        ' They must be computed before line is advanced at the end of the function.
        Dim Xloc As String, Yloc As String

        ' ID_CT is incremented before it is used in the name, so each chart built in the same
        ' report gets a new "ChartN" name. Report item names have to be unique within one report
        ' definition. ID is advanced as well, alongside ID_CT.
        ID += 1 : ID_CT += 1
        ' Xloc goes into the chart's Top and Yloc into its Left, so despite the names Xloc is the
        ' vertical position and Yloc the horizontal one. Top is line * lineH in centimetres, and
        ' Left is half a centimetre per indent step. For example, line = 10 with lineH = 0.4 gives
        ' "4.00000", and indent = 3 gives "1.50000". Both are fixed to five decimals before "cm"
        ' is appended in the element. They are read from the current line and indent before line
        ' is advanced below, so the chart sits at the old position.
        Xloc = (line * lineH).ToString("0.00000") : Yloc = (indent * 0.5).ToString("0.00000")

        ' Only the chart name and the category group name change from one call to the next. All
        ' other names inside the element are fixed: the series G_Gmax and h, DerivedSeries1 and
        ' DerivedSeries2, the Default chart area and legend, and the Primary and Secondary axes.
        ' Each derived series finds its source through SourceChartSeriesName, and each series
        ' finds its axes through ValueAxisName and CategoryAxisName. Renaming a series or an axis
        ' therefore means updating every element that refers to it.
        Dim ChartName As String, GroupName As String
        ' The category group name is built from the chart name, so it is unique whenever the chart
        ' name is. For example, ID_CT = 3 gives "Chart3" and "Chart3_CategoryGroup".
        ChartName = "Chart" & ID_CT : GroupName = ChartName & "_CategoryGroup"
        ' The two Scatter series carry the data. Their markers use the colour #00ffffff, whose
        ' alpha byte is 00, so the markers are transparent, and both series are hidden from the
        ' legend. The two derived series draw the visible curves, solid for G/Gmax and dash-dot
        ' for h, and only these appear in the legend. They use a MovingAverage with Period 1,
        ' which averages each point with itself, so each line passes through the original values.
        ' G/Gmax is plotted on the fixed Primary value axis from 0 to 1 in steps of 0.2. h is
        ' plotted on the Secondary value axis on the opposite side, from 0 to Yhmax.
        Dim XElement2 As XElement
        ' This builds one RDL Chart report item as a LINQ to XML element. The data set named by
        ' DTname must supply the fields r, G_Gmax and h, because every expression below refers to
        ' them by name.
        XElement2 = <Chart Name=<%= ChartName %>>
                        <ChartCategoryHierarchy>
                            <ChartMembers>
                                <ChartMember>
                                    <Group Name=<%= GroupName %>>
                                        <GroupExpressions>
                                            <GroupExpression><%= "=Fields!r.Value" %></GroupExpression>
                                        </GroupExpressions>
                                    </Group>
                                    <SortExpressions>
                                        <SortExpression>
                                            <Value><%= "=Fields!r.Value" %></Value>
                                        </SortExpression>
                                    </SortExpressions>
                                    <Label><%= "=Fields!r.Value" %></Label>
                                </ChartMember>
                            </ChartMembers>
                        </ChartCategoryHierarchy>
                        <ChartSeriesHierarchy>
                            <ChartMembers>
                                <ChartMember>
                                    <Label>G Gmax</Label>
                                </ChartMember>
                                <ChartMember>
                                    <Label>h</Label>
                                </ChartMember>
                            </ChartMembers>
                        </ChartSeriesHierarchy>
                        <ChartData>
                            <ChartSeriesCollection>
                                <ChartSeries Name="G_Gmax">
                                    <ChartDataPoints>
                                        <ChartDataPoint>
                                            <ChartDataPointValues>
                                                <X><%= "=Fields!r.Value" %></X>
                                                <Y><%= "=Fields!G_Gmax.Value" %></Y>
                                            </ChartDataPointValues>
                                            <ChartDataLabel>
                                                <Style/>
                                            </ChartDataLabel>
                                            <Style/>
                                            <ChartMarker>
                                                <Size>1pt</Size>
                                                <Style>
                                                    <Color>#00ffffff</Color>
                                                </Style>
                                            </ChartMarker>
                                            <DataElementOutput>Output</DataElementOutput>
                                        </ChartDataPoint>
                                    </ChartDataPoints>
                                    <Type>Scatter</Type>
                                    <Style/>
                                    <ChartEmptyPoints>
                                        <Style/>
                                        <ChartMarker>
                                            <Style/>
                                        </ChartMarker>
                                        <ChartDataLabel>
                                            <Style/>
                                        </ChartDataLabel>
                                    </ChartEmptyPoints>
                                    <ChartItemInLegend>
                                        <Hidden>true</Hidden>
                                    </ChartItemInLegend>
                                    <ValueAxisName>Primary</ValueAxisName>
                                    <CategoryAxisName>Primary</CategoryAxisName>
                                    <ChartSmartLabel>
                                        <CalloutLineColor>Black</CalloutLineColor>
                                        <MinMovingDistance>0pt</MinMovingDistance>
                                    </ChartSmartLabel>
                                </ChartSeries>
                                <ChartSeries Name="h">
                                    <ChartDataPoints>
                                        <ChartDataPoint>
                                            <ChartDataPointValues>
                                                <X><%= "=Fields!r.Value" %></X>
                                                <Y><%= "=Fields!h.Value" %></Y>
                                            </ChartDataPointValues>
                                            <ChartDataLabel>
                                                <Style/>
                                            </ChartDataLabel>
                                            <Style/>
                                            <ChartMarker>
                                                <Style>
                                                    <Color>#00ffffff</Color>
                                                </Style>
                                            </ChartMarker>
                                            <DataElementOutput>Output</DataElementOutput>
                                        </ChartDataPoint>
                                    </ChartDataPoints>
                                    <Type>Scatter</Type>
                                    <Style/>
                                    <ChartEmptyPoints>
                                        <Style/>
                                        <ChartMarker>
                                            <Style/>
                                        </ChartMarker>
                                        <ChartDataLabel>
                                            <Style/>
                                        </ChartDataLabel>
                                    </ChartEmptyPoints>
                                    <ChartItemInLegend>
                                        <Hidden>true</Hidden>
                                    </ChartItemInLegend>
                                    <ValueAxisName>Secondary</ValueAxisName>
                                    <CategoryAxisName>Primary</CategoryAxisName>
                                    <ChartSmartLabel>
                                        <CalloutLineColor>Black</CalloutLineColor>
                                        <MinMovingDistance>0pt</MinMovingDistance>
                                    </ChartSmartLabel>
                                </ChartSeries>
                            </ChartSeriesCollection>
                            <ChartDerivedSeriesCollection>
                                <ChartDerivedSeries>
                                    <ChartSeries Name="DerivedSeries1">
                                        <Type>Line</Type>
                                        <Style>
                                            <Border/>
                                            <Color>Black</Color>
                                        </Style>
                                        <ChartMarker>
                                            <Style/>
                                        </ChartMarker>
                                        <ChartDataLabel>
                                            <Style/>
                                        </ChartDataLabel>
                                        <ChartEmptyPoints>
                                            <Style/>
                                            <ChartMarker>
                                                <Style/>
                                            </ChartMarker>
                                            <ChartDataLabel>
                                                <Style/>
                                            </ChartDataLabel>
                                        </ChartEmptyPoints>
                                        <ChartItemInLegend>
                                            <LegendText>G/Gmax</LegendText>
                                        </ChartItemInLegend>
                                        <ChartAreaName>Default</ChartAreaName>
                                        <ValueAxisName>Primary</ValueAxisName>
                                        <CategoryAxisName>Primary</CategoryAxisName>
                                        <ChartSmartLabel>
                                            <CalloutLineColor>Black</CalloutLineColor>
                                            <MinMovingDistance>0pt</MinMovingDistance>
                                        </ChartSmartLabel>
                                    </ChartSeries>
                                    <SourceChartSeriesName>G_Gmax</SourceChartSeriesName>
                                    <DerivedSeriesFormula>MovingAverage</DerivedSeriesFormula>
                                    <ChartFormulaParameters>
                                        <ChartFormulaParameter Name="Period">
                                            <Value>1</Value>
                                        </ChartFormulaParameter>
                                        <ChartFormulaParameter Name="StartFromFirst">
                                            <Value>True</Value>
                                        </ChartFormulaParameter>
                                    </ChartFormulaParameters>
                                </ChartDerivedSeries>
                                <ChartDerivedSeries>
                                    <ChartSeries Name="DerivedSeries2">
                                        <Type>Line</Type>
                                        <Style>
                                            <Border>
                                                <Style>DashDot</Style>
                                            </Border>
                                            <Color>Black</Color>
                                        </Style>
                                        <ChartMarker>
                                            <Style/>
                                        </ChartMarker>
                                        <ChartDataLabel>
                                            <Style/>
                                        </ChartDataLabel>
                                        <ChartEmptyPoints>
                                            <Style/>
                                            <ChartMarker>
                                                <Style/>
                                            </ChartMarker>
                                            <ChartDataLabel>
                                                <Style/>
                                            </ChartDataLabel>
                                        </ChartEmptyPoints>
                                        <ChartItemInLegend>
                                            <LegendText>h</LegendText>
                                        </ChartItemInLegend>
                                        <ChartAreaName>Default</ChartAreaName>
                                        <ValueAxisName>Secondary</ValueAxisName>
                                        <CategoryAxisName>Primary</CategoryAxisName>
                                        <ChartSmartLabel>
                                            <CalloutLineColor>Black</CalloutLineColor>
                                            <MinMovingDistance>0pt</MinMovingDistance>
                                        </ChartSmartLabel>
                                    </ChartSeries>
                                    <SourceChartSeriesName>h</SourceChartSeriesName>
                                    <DerivedSeriesFormula>MovingAverage</DerivedSeriesFormula>
                                    <ChartFormulaParameters>
                                        <ChartFormulaParameter Name="Period">
                                            <Value>1</Value>
                                        </ChartFormulaParameter>
                                        <ChartFormulaParameter Name="StartFromFirst">
                                            <Value>True</Value>
                                        </ChartFormulaParameter>
                                    </ChartFormulaParameters>
                                </ChartDerivedSeries>
                            </ChartDerivedSeriesCollection>
                        </ChartData>
                        <ChartAreas>
                            <ChartArea Name="Default">
                                <ChartCategoryAxes>
                                    <ChartAxis Name="Primary">
                                        <Style>
                                            <Border>
                                                <Style>Solid</Style>
                                            </Border>
                                            <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                            <FontSize>8pt</FontSize>
                                        </Style>
                                        <ChartAxisTitle>
                                            <Caption>ひずみγ( )</Caption>
                                            <Style>
                                                <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                                <FontSize>9pt</FontSize>
                                            </Style>
                                        </ChartAxisTitle>
                                        <ChartMajorGridLines>
                                            <Style>
                                                <Border>
                                                    <Color>Gray</Color>
                                                    <Width>0.38pt</Width>
                                                </Border>
                                            </Style>
                                        </ChartMajorGridLines>
                                        <ChartMinorGridLines>
                                            <Enabled>True</Enabled>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                    <Style>Solid</Style>
                                                    <Width>0.38pt</Width>
                                                </Border>
                                            </Style>
                                            <Interval>1</Interval>
                                            <IntervalType>Auto</IntervalType>
                                            <IntervalOffsetType>Auto</IntervalOffsetType>
                                        </ChartMinorGridLines>
                                        <ChartMajorTickMarks>
                                            <Style>
                                                <Border>
                                                    <Style>Solid</Style>
                                                </Border>
                                            </Style>
                                            <Length>1.3</Length>
                                        </ChartMajorTickMarks>
                                        <ChartMinorTickMarks>
                                            <Length>0.5</Length>
                                        </ChartMinorTickMarks>
                                        <CrossAt>NaN</CrossAt>
                                        <Scalar>true</Scalar>
                                        <Minimum><%= Xmin %></Minimum>
                                        <Maximum><%= Xmax %></Maximum>
                                        <LogScale>true</LogScale>
                                        <ChartAxisScaleBreak>
                                            <Style/>
                                        </ChartAxisScaleBreak>
                                    </ChartAxis>
                                    <ChartAxis Name="Secondary">
                                        <Style>
                                            <Border>
                                                <Color>Gainsboro</Color>
                                                <Style>None</Style>
                                            </Border>
                                            <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                            <FontSize>8pt</FontSize>
                                            <Color>#5c5c5c</Color>
                                        </Style>
                                        <ChartAxisTitle>
                                            <Caption/>
                                            <Style>
                                                <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                                <FontSize>9pt</FontSize>
                                                <Color>#5c5c5c</Color>
                                            </Style>
                                        </ChartAxisTitle>
                                        <ChartMajorGridLines>
                                            <Enabled>False</Enabled>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                </Border>
                                            </Style>
                                        </ChartMajorGridLines>
                                        <ChartMinorGridLines>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                    <Style>Dotted</Style>
                                                </Border>
                                            </Style>
                                        </ChartMinorGridLines>
                                        <ChartMajorTickMarks>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                    <Style>None</Style>
                                                </Border>
                                            </Style>
                                        </ChartMajorTickMarks>
                                        <ChartMinorTickMarks>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                </Border>
                                            </Style>
                                            <Length>0.5</Length>
                                        </ChartMinorTickMarks>
                                        <CrossAt>NaN</CrossAt>
                                        <Location>Opposite</Location>
                                        <Scalar>true</Scalar>
                                        <Minimum>NaN</Minimum>
                                        <Maximum>NaN</Maximum>
                                        <ChartAxisScaleBreak>
                                            <Style/>
                                        </ChartAxisScaleBreak>
                                    </ChartAxis>
                                </ChartCategoryAxes>
                                <ChartValueAxes>
                                    <ChartAxis Name="Primary">
                                        <Style>
                                            <Border>
                                                <Style>Solid</Style>
                                            </Border>
                                            <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                            <FontSize>8pt</FontSize>
                                            <Format>0.0;(0.0)</Format>
                                        </Style>
                                        <ChartAxisTitle>
                                            <Caption>G/Gmax( )</Caption>
                                            <Style>
                                                <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                                <FontSize>9pt</FontSize>
                                            </Style>
                                        </ChartAxisTitle>
                                        <Interval>0.2</Interval>
                                        <ChartMajorGridLines>
                                            <Style>
                                                <Border>
                                                    <Color>Gray</Color>
                                                    <Width>0.38pt</Width>
                                                </Border>
                                            </Style>
                                        </ChartMajorGridLines>
                                        <ChartMinorGridLines>
                                            <Enabled>False</Enabled>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                    <Style>Solid</Style>
                                                    <Width>0.38pt</Width>
                                                </Border>
                                            </Style>
                                            <IntervalType>Auto</IntervalType>
                                            <IntervalOffsetType>Auto</IntervalOffsetType>
                                        </ChartMinorGridLines>
                                        <ChartMajorTickMarks>
                                            <Style>
                                                <Border>
                                                    <Style>Solid</Style>
                                                </Border>
                                            </Style>
                                            <Length>0.7</Length>
                                        </ChartMajorTickMarks>
                                        <ChartMinorTickMarks>
                                            <Style>
                                                <Border>
                                                    <Color>Black</Color>
                                                    <Style>Solid</Style>
                                                    <Width>0.5pt</Width>
                                                </Border>
                                            </Style>
                                            <Length>0.5</Length>
                                        </ChartMinorTickMarks>
                                        <CrossAt>NaN</CrossAt>
                                        <Minimum>0</Minimum>
                                        <Maximum>1</Maximum>
                                        <ChartAxisScaleBreak>
                                            <Style/>
                                        </ChartAxisScaleBreak>
                                    </ChartAxis>
                                    <ChartAxis Name="Secondary">
                                        <Style>
                                            <Border>
                                                <Color>Gainsboro</Color>
                                                <Style>None</Style>
                                            </Border>
                                            <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                            <FontSize>8pt</FontSize>
                                            <Format>0;(0)</Format>
                                        </Style>
                                        <ChartAxisTitle>
                                            <Caption><%= "減衰定数h(%)" %></Caption>
                                            <Style>
                                                <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                                <FontSize>9pt</FontSize>
                                            </Style>
                                        </ChartAxisTitle>
                                        <Interval><%= Yhmax / 5.0 %></Interval>
                                        <ChartMajorGridLines>
                                            <Enabled>False</Enabled>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                </Border>
                                            </Style>
                                        </ChartMajorGridLines>
                                        <ChartMinorGridLines>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                    <Style>Dotted</Style>
                                                </Border>
                                            </Style>
                                        </ChartMinorGridLines>
                                        <ChartMajorTickMarks>
                                            <Style>
                                                <Border>
                                                    <Style>Solid</Style>
                                                </Border>
                                            </Style>
                                            <Length>0.7</Length>
                                        </ChartMajorTickMarks>
                                        <ChartMinorTickMarks>
                                            <Style>
                                                <Border>
                                                    <Color>Gainsboro</Color>
                                                </Border>
                                            </Style>
                                            <Length>0.5</Length>
                                        </ChartMinorTickMarks>
                                        <CrossAt>NaN</CrossAt>
                                        <Location>Opposite</Location>
                                        <Minimum>0</Minimum>
                                        <Maximum><%= Yhmax %></Maximum>
                                        <ChartAxisScaleBreak>
                                            <Style/>
                                        </ChartAxisScaleBreak>
                                    </ChartAxis>
                                </ChartValueAxes>
                                <Style>
                                    <Border>
                                        <Style>Solid</Style>
                                    </Border>
                                    <BackgroundColor>#00ffffff</BackgroundColor>
                                    <BackgroundGradientType>None</BackgroundGradientType>
                                </Style>
                            </ChartArea>
                        </ChartAreas>
                        <ChartLegends>
                            <ChartLegend Name="Default">
                                <Style>
                                    <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                    <BackgroundGradientType>None</BackgroundGradientType>
                                    <FontSize>8pt</FontSize>
                                </Style>
                                <Position>TopRight</Position>
                                <ChartLegendTitle>
                                    <Caption/>
                                    <Style>
                                        <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                        <FontSize>8pt</FontSize>
                                        <FontWeight>Bold</FontWeight>
                                        <TextAlign>Center</TextAlign>
                                    </Style>
                                </ChartLegendTitle>
                                <HeaderSeparatorColor>Black</HeaderSeparatorColor>
                                <ColumnSeparatorColor>Black</ColumnSeparatorColor>
                            </ChartLegend>
                        </ChartLegends>
                        <Palette>Pacific</Palette>
                        <ChartBorderSkin>
                            <Style>
                                <BackgroundColor>Gray</BackgroundColor>
                                <BackgroundGradientType>None</BackgroundGradientType>
                                <Color>White</Color>
                            </Style>
                        </ChartBorderSkin>
                        <ChartNoDataMessage Name="NoDataMessage">
                            <Caption>使用できるデータはありません</Caption>
                            <Style>
                                <BackgroundGradientType>None</BackgroundGradientType>
                                <FontWeight>Bold</FontWeight>
                                <TextAlign>General</TextAlign>
                                <VerticalAlign>Top</VerticalAlign>
                            </Style>
                        </ChartNoDataMessage>
                        <DataSetName><%= DTname %></DataSetName>
                        <Top><%= Xloc %>cm</Top>
                        <Left><%= Yloc %>cm</Left>
                        <Height>5cm</Height>
                        <Width>11cm</Width>
                        <Style>
                            <Border>
                                <Style>None</Style>
                            </Border>
                            <BackgroundColor>White</BackgroundColor>
                            <BackgroundGradientType>None</BackgroundGradientType>
                        </Style>
                    </Chart>
        ' In Visual Basic, "/" is floating-point division, so 25 / 3 is 8.333... and the advance
        ' is about 9.333 lines, not 9. The step runs after Xloc has been computed, so this chart
        ' keeps the old position and the next item starts below it.
        line = line + 25 / 3 + 1
        ' Assigning to the function name sets the return value. The caller receives the chart as
        ' XML text, with the embedded values already escaped by LINQ to XML, and is responsible
        ' for inserting it into the report body.
        Xml_Chart材料 = XElement2.ToString
    End Function

End Module
