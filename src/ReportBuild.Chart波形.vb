' Builds the report-definition XML for one chart element of a waveform (XY line) graph and returns
' it as a string for the rest of the ReportBuild module to place into the report. It reads and
' advances shared module counters: ID and ID_CT give each chart a new name, while line, lineH and
' indent position it. Afterwards line is moved past the chart, so the next item lands below it.
' Axis label formats and gridline intervals are derived from each axis's range and log flag
' through 軸間隔設定. Row filters are attached per axis, and an optional labelled marker point is added
' as a second series.
Imports System.Runtime
Imports System.Text.RegularExpressions
Imports Microsoft.Reporting.WinForms
Imports NPOI.HSSF.Record.PivotTable.ViewDefinitionRecord
Imports NPOI.HSSF.UserModel
Imports NPOI.OpenXmlFormats.Dml
Imports NPOI.OpenXmlFormats.Dml.Chart
Imports NPOI.OpenXmlFormats.Dml.Diagram
Imports NPOI.OpenXmlFormats.Spreadsheet
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.XSSF.UserModel
Imports EVRATIX.Mod_func

Partial Module ReportBuild

    '-------------------------------------------------------------------------------
    '	機能：Chartオブジェクトの定義部XML生成（波形グラフ用）
    '-------------------------------------------------------------------------------
    '	戻値：定義内容のXML
    '-------------------------------------------------------------------------------
    Private Function Xml_Chart波形(ByVal DTname As String, ByVal Xname As String, ByVal Yname As String, ByVal Sortname As String,
        ByVal Titlename As String, ByVal AxisXname As String, ByVal AxisYname As String,
        Optional ByVal Xmin As Double = 0.1, Optional ByVal Xmax As Double = 10.0, Optional ByVal Ymin As Double = 0.00001, Optional ByVal Ymax As Double = 0.1,
        Optional ByVal X軸主間隔 As Double = 0, Optional ByVal X軸副間隔 As Double = 1, Optional ByVal Y軸主間隔 As Double = 0, Optional ByVal Y軸副間隔 As Double = 1,
        Optional ByVal X軸オフセット As Double = 0, Optional ByVal Y軸オフセット As Double = 0, Optional ByVal XLog As Boolean = True, Optional ByVal YLog As Boolean = True,
        Optional ByVal MarkerX As Double = Double.NaN, Optional ByVal MarkerY As Double = Double.NaN,
        Optional ByVal 高 As Double = 5.0, Optional ByVal 幅 As Double = 15.0, Optional ByVal 線非表示 As Boolean = False) As String
        ' Major and minor interval values with their offsets for the X (category) axis. They go to
        ' 軸間隔設定 together with the range, log flag and the caller's hints (X軸主間隔, X軸副間隔, X軸オフセット).
        ' Whatever they hold afterwards is written as-is into the axis Interval and IntervalOffset
        ' elements and the minor gridline elements.
        Dim X大間隔 As Double
        Dim X大間隔オフセット As Double
        Dim X小間隔 As Double
        Dim X小間隔オフセット As Double
        ' The same set for the Y (value) axis, used the same way.
        Dim Y大間隔 As Double
        Dim Y大間隔オフセット As Double
        Dim Y小間隔 As Double
        Dim Y小間隔オフセット As Double
        ' The vertical position in cm comes from the shared row counter. For example, line = 12
        ' and lineH = 0.5 give "6.00000", which is then written as text in front of the "cm" unit.
        Dim ChartTop As String = (line * lineH).ToString("0.00000")
        ' Each indent step is half a centimetre, so indent = 3 gives a left edge of "1.50000" cm.
        Dim ChartLeft As String = (indent * 0.5).ToString("0.00000")
        ' Filled in below. A log axis whose minimum is under 0.001 gets scientific labels, any
        ' other log axis gets grouped decimals with up to seven fraction digits, and a linear axis
        ' gets the general format. With the defaults, X (min 0.1) gets "#,##0.#######" and Y (min
        ' 0.00001) gets "0.0E+0".
        Dim 軸フォーマットX As String
        Dim 軸フォーマットY As String

        ' Both counters go up on every call, but only ID_CT enters the chart name. If ID_CT was 3,
        ' this call produces "Chart4".
        ID += 1
        ID_CT += 1
        Dim name As String = "Chart" & ID_CT 'オブジェクト名
        ' The category group needs its own name in the report. Deriving it from the chart name,
        ' for example "Chart4_CategoryGroup", keeps it as unique as the chart names are.
        Dim groupName As String = name & "_CategoryGroup" 'グループ式

        ' Passed to 軸間隔設定 along with the interval variables. The value it holds afterwards only
        ' switches that axis's minor gridlines on or off in the output.
        Dim X主目盛り線は日付 As Boolean
        Dim Y主目盛り線は日付 As Boolean
        軸フォーマットX = If(XLog, If(Xmin < 0.001, "0.0E+0", "#,##0.#######"), "G")
        軸フォーマットY = If(YLog, If(Ymin < 0.001, "0.0E+0", "#,##0.#######"), "G")
        軸間隔設定(Xmin, Xmax, XLog, X軸主間隔, X軸副間隔, X軸オフセット, X大間隔, X大間隔オフセット, X小間隔, X小間隔オフセット, X主目盛り線は日付)
        軸間隔設定(Ymin, Ymax, YLog, Y軸主間隔, Y軸副間隔, Y軸オフセット, Y大間隔, Y大間隔オフセット, Y小間隔, Y小間隔オフセット, Y主目盛り線は日付)

        ' The filters receive the field names themselves, the same names used in the Fields!
        ' expressions of the series below, so their conditions act on the plotted columns.
        Dim Xフィルター値 As String = Xname '有限値判定用
        Dim Yフィルター値 As String = Yname


        ' Six filter fragments, three per axis, in X-then-Y order; the first two of each three
        ' also receive that axis's log flag. An embedded expression that evaluates to Nothing
        ' contributes nothing to the XML literal. The whole element is inserted after DataSetName
        ' in the chart.
        Dim filter As XElement = <Filters>
                                     <%= 対数フィルター(Xフィルター値, XLog) %>
                                     <%= 有限下限フィルター(Xフィルター値, XLog) %>
                                     <%= 有限上限フィルター(Xフィルター値) %>
                                     <%= 対数フィルター(Yフィルター値, YLog) %>
                                     <%= 有限下限フィルター(Yフィルター値, YLog) %>
                                     <%= 有限上限フィルター(Yフィルター値) %>
                                 </Filters>

        'XYグラフカーソルの交点
        Dim chartseries2 As XElement = Nothing
        ' Both stay Nothing when no marker is requested. The embedded Nothing then adds nothing to
        ' the chart XML, leaving a chart with a single series.
        Dim ChartMember2 As XElement = Nothing
        ' A marker is added only when both coordinates are supplied. A single NaN, including the
        ' default value of either argument, suppresses the marker entirely.
        If Not Double.IsNaN(MarkerX) AndAlso Not Double.IsNaN(MarkerY) Then
            ' The label shows both coordinates rounded to three decimals. For example, MarkerX =
            ' 2.5 and MarkerY = 0.012345 give "(2.500, 0.012)".
            Dim reticleInfo As String = String.Format("({0:F3}, {1:F3})", MarkerX, MarkerY)
            ' The marker series has constant X and Y, so every category row yields the same point.
            ' Its border style None hides the connecting line, leaving only the circle marker. The
            ' label's Visible expression shows the coordinate text only for the first row. The
            ' series is hidden from the legend and uses the primary axes, so it sits at its true
            ' coordinates on the same scale as the waveform.
            chartseries2 = <ChartSeries Name="TargetPointSeries">
                               <ChartDataPoints>
                                   <ChartDataPoint>
                                       <ChartDataPointValues>
                                           <X><%= MarkerX %></X>
                                           <Y><%= MarkerY %></Y>
                                       </ChartDataPointValues>
                                       <ChartDataLabel>
                                           <Style>
                                               <FontFamily>ＭＳ 明朝</FontFamily>
                                               <FontSize>8pt</FontSize>
                                           </Style>
                                           <Label><%= reticleInfo %></Label>
                                           <Visible>=IIF(RowNumber(Nothing) = 1, True, False)</Visible>
                                       </ChartDataLabel>
                                       <Style>
                                           <Color>Black</Color>
                                       </Style>
                                       <ChartMarker>
                                           <Type>Circle</Type>
                                           <Size>4pt</Size>
                                           <Style>
                                               <Color>Black</Color>
                                           </Style>
                                       </ChartMarker>
                                   </ChartDataPoint>
                               </ChartDataPoints>
                               <Type>Line</Type>
                               <Style>
                                   <Border>
                                       <Style>None</Style>
                                   </Border>
                               </Style>
                               <ChartItemInLegend>
                                   <Hidden>true</Hidden>
                               </ChartItemInLegend>
                               <ValueAxisName>Primary</ValueAxisName>
                               <CategoryAxisName>Primary</CategoryAxisName>
                           </ChartSeries>
            ' A second series-hierarchy member is added together with the marker series. This
            ' keeps the members under ChartSeriesHierarchy one-to-one with the series in
            ' ChartSeriesCollection.
            ChartMember2 =
                <ChartMember>
                    <Label>TargetPointMember</Label>
                </ChartMember>
        End If

        ' The category group has no group expression, so each dataset row becomes its own
        ' category, ordered by the Sortname field. Because both axes are Scalar, points are placed
        ' by numeric value rather than evenly spaced, which the log scale and the Minimum/Maximum
        ' limits rely on. 線非表示 changes only the data line's border style to None. The #00ffffff
        ' background has zero alpha, so the chart area is transparent.
        Dim v As XElement = _
            <Chart Name=<%= name %>>
                <ChartCategoryHierarchy>
                    <ChartMembers>
                        <ChartMember>
                            <Group Name=<%= groupName %>/>
                            <SortExpressions>
                                <SortExpression>
                                    <Value>=Fields!<%= Sortname %>.Value</Value>
                                </SortExpression>
                            </SortExpressions>
                            <Label>=Fields!<%= Xname %>.Value</Label>
                        </ChartMember>
                    </ChartMembers>
                </ChartCategoryHierarchy>
                <ChartSeriesHierarchy>
                    <ChartMembers>
                        <ChartMember>
                            <Label><%= Yname %></Label>
                        </ChartMember>
                        <%= ChartMember2 %>
                    </ChartMembers>
                </ChartSeriesHierarchy>
                <ChartData>
                    <ChartSeriesCollection>
                        <ChartSeries Name=<%= Yname %>>
                            <ChartDataPoints>
                                <ChartDataPoint>
                                    <ChartDataPointValues>
                                        <X>=Fields!<%= Xname %>.Value</X>
                                        <Y>=Fields!<%= Yname %>.Value</Y>
                                    </ChartDataPointValues>
                                    <Style>
                                        <Border>
                                            <Color>Black</Color>
                                            <Style><%= If(線非表示, "None", "Solid") %></Style>
                                        </Border>
                                        <Color>Black</Color>
                                    </Style>
                                </ChartDataPoint>
                            </ChartDataPoints>
                            <Type>Line</Type>
                            <ChartItemInLegend>
                                <Hidden>true</Hidden>
                            </ChartItemInLegend>
                            <ValueAxisName>Primary</ValueAxisName>
                            <CategoryAxisName>Primary</CategoryAxisName>
                        </ChartSeries>
                        <%= chartseries2 %>
                    </ChartSeriesCollection>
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
                                    <Format><%= 軸フォーマットX %></Format>
                                </Style>
                                <ChartAxisTitle>
                                    <Caption><%= AxisXname %></Caption>
                                    <Style>
                                        <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                        <FontSize>9pt</FontSize>
                                    </Style>
                                </ChartAxisTitle>
                                <Interval><%= X大間隔 %></Interval>
                                <IntervalType>Number</IntervalType>
                                <IntervalOffset><%= X大間隔オフセット %></IntervalOffset>
                                <IntervalOffsetType>Number</IntervalOffsetType>
                                <ChartMajorGridLines>
                                    <Style>
                                        <Border>
                                            <Color>Gray</Color>
                                            <Width>0.38pt</Width>
                                        </Border>
                                    </Style>
                                </ChartMajorGridLines>
                                <ChartMinorGridLines>
                                    <Enabled><%= If(X主目盛り線は日付, "True", "False") %></Enabled>
                                    <Style>
                                        <Border>
                                            <Color>Gainsboro</Color>
                                            <Style>Solid</Style>
                                            <Width>0.38pt</Width>
                                        </Border>
                                    </Style>
                                    <Interval><%= X小間隔 %></Interval>
                                    <IntervalType>Number</IntervalType>
                                    <IntervalOffset><%= X小間隔オフセット %></IntervalOffset>
                                    <IntervalOffsetType>Number</IntervalOffsetType>
                                </ChartMinorGridLines>
                                <ChartMajorTickMarks>
                                    <Length>1.3</Length>
                                </ChartMajorTickMarks>
                                <ChartMinorTickMarks>
                                    <Length>0.5</Length>
                                </ChartMinorTickMarks>
                                <CrossAt>NaN</CrossAt>
                                <ChartAxisScaleBreak>
                                    <Enabled>false</Enabled>
                                </ChartAxisScaleBreak>
                                <Scalar>true</Scalar>
                                <Minimum><%= Xmin %></Minimum>
                                <Maximum><%= Xmax %></Maximum>
                                <LogScale><%= XLog %></LogScale>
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
                                    <Format><%= 軸フォーマットY %></Format>
                                </Style>
                                <ChartAxisTitle>
                                    <Caption><%= AxisYname %></Caption>
                                    <Style>
                                        <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                                        <FontSize>9pt</FontSize>
                                    </Style>
                                </ChartAxisTitle>
                                <Interval><%= Y大間隔 %></Interval>
                                <IntervalType>Number</IntervalType>
                                <IntervalOffset><%= Y大間隔オフセット %></IntervalOffset>
                                <IntervalOffsetType>Number</IntervalOffsetType>
                                <ChartMajorGridLines>
                                    <Style>
                                        <Border>
                                            <Color>Gray</Color>
                                            <Width>0.38pt</Width>
                                        </Border>
                                    </Style>
                                </ChartMajorGridLines>
                                <ChartMinorGridLines>
                                    <Enabled><%= If(Y主目盛り線は日付, "True", "False") %></Enabled>
                                    <Style>
                                        <Border>
                                            <Color>Gainsboro</Color>
                                            <Style>Solid</Style>
                                            <Width>0.38pt</Width>
                                        </Border>
                                    </Style>
                                    <Interval><%= Y小間隔 %></Interval>
                                    <IntervalType>Number</IntervalType>
                                    <IntervalOffset><%= Y小間隔オフセット %></IntervalOffset>
                                    <IntervalOffsetType>Number</IntervalOffsetType>
                                </ChartMinorGridLines>
                                <ChartMajorTickMarks>
                                    <Length>0.7</Length>
                                </ChartMajorTickMarks>
                                <ChartMinorTickMarks>
                                    <Length>0.5</Length>
                                </ChartMinorTickMarks>
                                <CrossAt>NaN</CrossAt>
                                <ChartAxisScaleBreak>
                                    <Enabled>false</Enabled>
                                </ChartAxisScaleBreak>
                                <Scalar>true</Scalar>
                                <Minimum><%= Ymin %></Minimum>
                                <Maximum><%= Ymax %></Maximum>
                                <LogScale><%= YLog %></LogScale>
                            </ChartAxis>
                        </ChartValueAxes>
                        <Style>
                            <Border>
                                <Style>Solid</Style>
                            </Border>
                            <BackgroundColor>#00ffffff</BackgroundColor>
                        </Style>
                    </ChartArea>
                </ChartAreas>
                <ChartTitles>
                    <ChartTitle Name="Default">
                        <Caption><%= Titlename %></Caption>
                        <Style>
                            <FontFamily>ＭＳ Ｐ明朝</FontFamily>
                            <FontSize>9pt</FontSize>
                            <TextAlign>Left</TextAlign>
                        </Style>
                        <Position>TopLeft</Position>
                    </ChartTitle>
                </ChartTitles>
                <DataSetName><%= DTname %></DataSetName>
                <%= filter %>
                <Top><%= ChartTop %>cm</Top>
                <Left><%= ChartLeft %>cm</Left>
                <Height><%= 高 %>cm</Height>
                <Width><%= 幅 %>cm</Width>
            </Chart>
        ' Advances the shared row counter past the chart's height plus one spare row, so the next
        ' element's Top starts below this chart. For example, 高 = 5 cm with lineH = 0.5 adds 11.
        line += 高 / lineH + 1

        ' Returns the serialized chart element as indented text without an XML declaration, for
        ' the caller to insert into the report body.
        Return v.ToString()


    End Function


End Module
