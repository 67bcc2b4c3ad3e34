' Builds report-definition XML text for two report items: a material table (Tablix) and a chart of
' peak values drawn from separate lines, text boxes and rectangles. Both builders read the shared
' layout cursor (line, lineH, indent) to get their top-left position in cm, and advance line
' afterwards so the next item is placed below. The Tablix builder turns a fixed XElement template
' into text lines and splices in column, row and member strings from its three helpers. The
' helpers share the ID_TB counter by reference, so every cell gets a unique textbox name. The
' chart builder draws a header row, depth grid lines, one scaled axis per quantity and then the
' data.
Imports EVRATIX.Mod_func

Partial Module ReportBuild

    ''' <summary>
    ''' 材料表のTablixを作成する
    ''' </summary>
    ''' <param name="値"></param>
    ''' <param name="列幅"></param>
    ''' <returns>入力印刷のデータをXML化する</returns>
    Private Function Xml_Tablix材料(ByVal 値()() As String, ByVal 列幅() As Double, Optional 開始No As Integer = 1, Optional 終了No As Integer = -1) As String
        ' ID_TL makes the Tablix name unique within the report.
        ID += 1
        ID_TL += 1

        ' The default of -1 means "through the last width". For example, with 列幅 holding indexes
        ' 0..4 and the defaults, the table gets column 0 plus columns 1..4.
        If 終了No = -1 Then
            終了No = UBound(列幅)
        End If

        ' Example: line = 3 and lineH = 0.5 give "1.50000" cm.
        Dim Top As String = (line * lineH).ToString("0.00000")        '文字の開始座標[cm]
        Dim Left As String = (indent * 0.5).ToString("0.00000")        '文字の開始座標[cm]
        Dim Name As String = "Tablix" & ID_TL

        'ひな型
        Dim x As XElement = <Tablix Name=<%= Name %>>
                                <TablixBody>
                                    <TablixColumns>
                                        <TablixColumn/>
                                    </TablixColumns>
                                    <TablixRows>
                                        <TablixRow/>
                                    </TablixRows>
                                </TablixBody>
                                <TablixColumnHierarchy>
                                    <TablixMembers>
                                        <TablixMember/>
                                    </TablixMembers>
                                </TablixColumnHierarchy>
                                <TablixRowHierarchy>
                                    <TablixMembers>
                                        <TablixMember/>
                                    </TablixMembers>
                                </TablixRowHierarchy>
                                <DataSetName>DT材料表1</DataSetName>
                                <Top><%= Top %>cm</Top>
                                <Left><%= Left %>cm</Left>
                                <Height>1cm</Height>
                                <Width>1cm</Width>
                                <ZIndex>3</ZIndex>
                                <Style>
                                    <Border>
                                        <Style>None</Style>
                                    </Border>
                                </Style>
                            </Tablix>

        '整形
        Dim ss() As String = x.ToString.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        ' XElement.ToString puts each element on its own line, so these hold the line indexes of
        ' the opening tags. For this template they are 2, 5, 9 and 14. Each opening tag is
        ' followed by one empty placeholder line, which the later copy loops skip with their +2
        ' and +3 offsets.
        Dim posColumn As Integer
        Dim posRows As Integer
        Dim posColumnHierarchy As Integer
        Dim posRowHierarchy As Integer

        For i = 0 To UBound(ss)
            If ss(i).Contains("<TablixColumns>") = True Then
                posColumn = i
            End If
        Next
        For i = 0 To UBound(ss)
            If ss(i).Contains("<TablixRows>") = True Then
                posRows = i
            End If
        Next
        For i = 0 To UBound(ss)
            If ss(i).Contains("<TablixColumnHierarchy>") = True Then
                posColumnHierarchy = i
            End If
        Next
        For i = 0 To UBound(ss)
            If ss(i).Contains("<TablixRowHierarchy>") = True Then
                posRowHierarchy = i
            End If
        Next

        ' Copies the template from the Tablix tag through the TablixColumns opening tag.
        Dim st As String = ss(0)
        For i = 1 To posColumn
            st &= vbCrLf & ss(i)
        Next

        '列の分を追加
        st &= vbCrLf & Xml_Tablix材料_TablixColumn(列幅(0))   'NOの分
        For i = 開始No To 終了No
            st &= vbCrLf & Xml_Tablix材料_TablixColumn(列幅(i))
        Next

        ' Copies the closing TablixColumns and the opening TablixRows tags, skipping the
        ' placeholder TablixColumn.
        For i = posColumn + 2 To posRows
            st &= vbCrLf & ss(i)
        Next

        '行
        For i = 0 To UBound(値)
            ' Each element of 値 becomes one row. Each row array must have indexes up to 終了No.
            st &= vbCrLf & Xml_Tablix材料_TablixRow(値(i), ID_TB, 開始No, 終了No)
        Next

        For i = posRows + 2 To posColumnHierarchy + 1
            st &= vbCrLf & ss(i)
        Next
        ' Adds one column member for column 0 and one for each of 開始No..終了No, so the count equals
        ' the number of TablixColumn elements.
        st &= vbCrLf & "<TablixMember/>"
        For i = 開始No To 終了No
            st &= vbCrLf & "<TablixMember/>"
        Next
        For i = posColumnHierarchy + 3 To posRowHierarchy + 1
            st &= vbCrLf & ss(i)
        Next

        ' Adds one row member per row of 値.
        For i = 0 To UBound(値)
            st &= vbCrLf & "<TablixMember/>"
        Next
        For i = posRowHierarchy + 3 To UBound(ss)
            st &= vbCrLf & ss(i)
        Next

        ' Moves the cursor down by the row count plus 0.2 cm, expressed in lines. Example: 4 rows
        ' with lineH = 0.5 gives 4 + 0.4 = 4.4.
        line += ((UBound(値) + 1) * lineH + 0.2) / lineH

        Return st
    End Function

    ''' <summary>
    ''' Tablixの列
    ''' </summary>
    ''' <param name="列幅"></param>
    ''' <returns>入力印刷のデータをXML化する</returns>
    Private Function Xml_Tablix材料_TablixColumn(ByVal 列幅 As Double) As String
        ' Each call yields one column. The number of calls must equal the number of cells each row
        ' produces.
        Return "<TablixColumn>" & vbCrLf &
                "<Width>" & 列幅 & "cm</Width>" & vbCrLf &
                "</TablixColumn>"
    End Function

    ''' <summary>
    ''' Tablixの行作成
    ''' </summary>
    ''' <param name="値"></param>
    ''' <returns>入力印刷のデータをXML化する</returns>
    Private Function Xml_Tablix材料_TablixRow(ByVal 値() As String, ByRef ID_TB As Integer, Optional 開始No As Integer = 1, Optional 終了No As Integer = -1) As String
        ' Every row has the fixed height lineH. Its cells follow the same column order as the
        ' TablixColumn list.
        Dim st As String = "<TablixRow>"
        st &= vbCrLf & "<Height>" & lineH & "cm</Height>"
        st &= vbCrLf & "<TablixCells>"

        '列の分を追加しNO
        st &= vbCrLf & Xml_Tablix材料_TablixCell(値(0), ID_TB)
        For i = 開始No To 終了No
            st &= vbCrLf & Xml_Tablix材料_TablixCell(値(i), ID_TB)
        Next
        st &= vbCrLf & "</TablixCells>"
        st &= vbCrLf & "</TablixRow>"
        Return st
    End Function

    ''' <summary>
    ''' Tablixの中のデータの作成
    ''' </summary>
    ''' <param name="値"></param>
    ''' <returns>入力印刷のデータをXML化する</returns>
    Private Function Xml_Tablix材料_TablixCell(ByVal 値 As String, ByRef ID_TB As Integer) As String
        ' ID_TB is passed by reference through the row builder, so each cell in every row advances
        ' the same counter and names never repeat.
        ID_TB += 1
        Dim Name As String = "Textbox" & ID_TB

        'ひな型
        Dim x As XElement = <Report xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
                                <TablixCell>
                                    <CellContents>
                                        <Textbox Name=<%= Name %>>
                                            <CanGrow>true</CanGrow>
                                            <KeepTogether>true</KeepTogether>
                                            <rd:DefaultName><%= Name %></rd:DefaultName>
                                            <Paragraphs>
                                                <Paragraph>
                                                    <TextRuns>
                                                        <TextRun>
                                                            <Value><%= 値 %></Value>
                                                            <Style>
                                                                <FontFamily>ＭＳ 明朝</FontFamily>
                                                            </Style>
                                                        </TextRun>
                                                    </TextRuns>
                                                    <Style>
                                                        <TextAlign>Right</TextAlign>
                                                    </Style>
                                                </Paragraph>
                                            </Paragraphs>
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

        Return 最初と最後を削除してSTR化(x, "", "")
    End Function

    ''' <summary>
    ''' 最大値のグラフ作成
    ''' </summary>
    ''' <returns>入力印刷のデータをXML化する</returns>
    Private Function Xml_Chart最大値Build(ByVal DT解析結果_ピーク値_avd As DataTable) As String

        '最後のデータは0なので、2行目からプロット（１行目の深度は0ですが、蓄積計算の初期値なのでプロットしない）
        If 層数 < 2 OrElse DT解析結果_ピーク値_avd.Rows.Count < 層数 Then
            ' The data loops read rows up to index 層数 - 1, and the depth scale reads DTGrand row
            ' 層数 - 2. Both need at least 2 layers and at least 層数 table rows.
            Return ""
        End If

        ' VB concatenation treats Nothing as an empty string, so the appends below work from the
        ' start.
        Dim st As String = Nothing

        Dim awidthChart As Double = 6 '印刷チャートの幅[cm]
        Dim Top As Double = line * lineH          '文字の開始座標[cm]
        Dim Left As Double = indent * 0.5          '文字の開始座標[cm]
        Dim awidth深度 As Double = 1.5 '深度欄の幅[cm]
        Dim awidthChart_Y As Double = 2.9 '各グラフの幅[cm]


        'グラフ座標の幅のリスト
        Dim aindexGX(6) As Double
        aindexGX(0) = 0
        aindexGX(1) = awidth深度
        aindexGX(2) = aindexGX(1) + awidthChart_Y
        aindexGX(3) = aindexGX(2) + awidthChart_Y
        aindexGX(4) = aindexGX(3) + awidthChart_Y
        aindexGX(5) = aindexGX(4) + awidthChart_Y
        aindexGX(6) = aindexGX(5) + awidthChart_Y

        'グラフ座標の高さのリスト
        Dim aindexGY(2) As Double
        aindexGY(0) = 0
        aindexGY(1) = 1
        aindexGY(2) = aindexGY(1) + awidthChart + 0.2

        '見出し
        Dim s見出し() As String = {"深度", "加速度", "速度", "変位", "せん断ひずみ", "せん断応力"}
        Dim s単位() As String = {"(m)", "(m/s²)", "(m/s)", "(mm)", "(%)", "(kN/m²)"}
        ' Headings are centred in each column, with the name at 0.35 cm and the unit at 0.66 cm.
        ' Example: column 1 is centred at (4.4 - 1.5) / 2 + 1.5 = 2.95 cm plus the indent.
        For i = 0 To 5
            st &= Xml_Text(s見出し(i), (aindexGX(i + 1) - aindexGX(i)) / 2 + aindexGX(i) + indent * 0.5, 0.35 + Top, aindexGX(i + 1) - aindexGX(i), 9, "Center")
            st &= Xml_Text(s単位(i), (aindexGX(i + 1) - aindexGX(i)) / 2 + aindexGX(i) + indent * 0.5, 0.66 + Top, aindexGX(i + 1) - aindexGX(i), 8, "Center")
        Next

        '大まかなグラフ作成
        Dim 最深部 As Double = CDbl(My.Forms.TOP画面.DS1.DTGrand(層数 - 2)("深度"))
        If 最深部 <= 0 Then 最深部 = 1
        Dim ratioY As Double = awidthChart / 最深部
        Dim yPosLast As Double = Double.MinValue
        ' For each boundary, a black tick spans the depth column and a gray line spans the plots.
        ' Because yPosLast starts at MinValue, the first label always prints. Later labels print
        ' only if they are at least 0.35 cm below the last printed one, and the deepest label
        ' always prints.
        For i = 0 To 層数 - 2
            Dim 深度 As Double = CDbl(My.Forms.TOP画面.DS1.DTGrand(i)("深度"))
            Dim yDep As Double = 深度 * ratioY
            st &= Xml_Line(indent * 0.5, aindexGX(1) + 0.5 * indent, aindexGY(1) + yDep + Top, aindexGY(1) + yDep + Top, "Black")     '水平線

            st &= Xml_Line(aindexGX(1) + 0.5 * indent, aindexGX(6) + 0.5 * indent, aindexGY(1) + yDep + Top, aindexGY(1) + yDep + Top, "Gainsboro")     '水平線 背景

            If yDep - yPosLast >= 0.35 OrElse i = 層数 - 2 Then   '十分に文字を表示できるならば、表示
                st &= Xml_Text((深度.ToString("0.000") & " "), aindexGX(1) / 2 + 0.5 * indent, aindexGY(1) + yDep + Top, aindexGX(1), 9, "Right")
                yPosLast = yDep
            End If
        Next

        '大まかなスケール
        Dim sTitle() As String = {"加速度", "速度", "変位", "γmax", "τ"}
        Dim yRatio(4), aAxisMax(4), aAxisMin(4) As Double
        For i = 0 To 4
            ' The maximum of each column is computed. A DBNull, NaN or non-positive maximum
            ' becomes 1, so the axis always has a positive range. If ChartAxisMax_Y still leaves a
            ' non-positive axis maximum or tick step, the axis falls back to 1 with steps of 0.2.
            Dim obj = DT解析結果_ピーク値_avd.Compute("MAX(" & sTitle(i) & ")", Nothing)
            Dim 最大値 As Double = If(IsDBNull(obj), 0, CDbl(obj))
            If Double.IsNaN(最大値) OrElse 最大値 <= 0 Then 最大値 = 1
            ChartAxisMax_Y(最大値, aAxisMax(i), aAxisMin(i))
            If aAxisMax(i) <= 0 OrElse aAxisMin(i) <= 0 Then
                aAxisMax(i) = 1
                aAxisMin(i) = 0.2
            End If
            ' This gives cm per unit. Plotting starts 0.2 cm inside the column, and the full scale
            ' spans 2.5 cm, so it ends at 2.7 of 2.9 cm. Example: an axis maximum of 2 gives 1.25
            ' cm per unit.
            yRatio(i) = (awidthChart_Y - 0.4) / aAxisMax(i)        'X軸目盛表記部分が0.4cmとれているものとする
        Next
        For i = 0 To 4
            ' Assigning to Integer rounds the quotient. Example: maximum 1 with step 0.2 gives 5,
            ' so ticks are drawn at 0, 0.2 … 1.0. A last label of three or more characters is
            ' right-aligned and shifted 0.3 cm left to stay inside its column.
            Dim iLoop As Integer = aAxisMax(i) / aAxisMin(i)
            For j = 0 To iLoop
                Dim xLabel As Double = aindexGX(i + 1) + 0.2 + j * aAxisMin(i) * yRatio(i)
                Dim zureX As Double = 0
                Dim sRight As String = "Center"
                Dim sLabel As String = 数値表記変換(j * aAxisMin(i))
                If j = iLoop Then
                    If sLabel.Length >= 3 Then
                        zureX = -0.3
                        sRight = "Right"
                    End If
                End If
                st &= Xml_Text(sLabel, xLabel + zureX + indent * 0.5, aindexGY(1) - 0.05 + Top, 1, 8, sRight)
                st &= Xml_Line(xLabel + indent * 0.5, xLabel + indent * 0.5, aindexGY(1) - 0.1 + Top, aindexGY(1) + Top, "Black")

                st &= Xml_Line(xLabel + indent * 0.5, xLabel + indent * 0.5, aindexGY(1) + Top, aindexGY(2) + Top, "Gainsboro")     '水平線 背景
            Next
        Next

        '縦軸X軸
        For i = 0 To UBound(aindexGX)
            st &= Xml_Line(aindexGX(i) + indent * 0.5, aindexGX(i) + indent * 0.5, aindexGY(0) + Top, aindexGY(2) + Top, "Black")
        Next
        For i = 0 To UBound(aindexGY)
            st &= Xml_Line(aindexGX(0) + indent * 0.5, aindexGX(6) + indent * 0.5, aindexGY(i) + Top, aindexGY(i) + Top, "Black")
        Next

        'データ
        Dim x0, x1, y0, y1 As Double
        ' The first three quantities are drawn as polylines from row i to row i + 1, reading rows
        ' 0..層数 - 1. A square marks each segment start, and the final square after the inner loop
        ' marks the last end point.
        For j As Integer = 0 To 2
            For i = 0 To 層数 - 2
                x0 = indent * 0.5 + aindexGX(j + 1) + 0.2 + yRatio(j) * CDbl(DT解析結果_ピーク値_avd(i)(sTitle(j)))
                x1 = indent * 0.5 + aindexGX(j + 1) + 0.2 + yRatio(j) * CDbl(DT解析結果_ピーク値_avd(i + 1)(sTitle(j)))
                y0 = Top + aindexGY(1) + ratioY * CDbl(DT解析結果_ピーク値_avd(i)("深度"))
                y1 = Top + aindexGY(1) + ratioY * CDbl(DT解析結果_ピーク値_avd(i + 1)("深度"))

                st &= Xml_Line(x0, x1, y0, y1, "Black")     '2点間
                st &= Xml_Rect(x0, y0)              '四角

            Next
            st &= Xml_Rect(x1, y1)              '四角
        Next

        ' γmax and τ are drawn as steps. Each row's value is drawn as a vertical line from its own
        ' depth to the next row's depth, followed by a horizontal jump to the next value. The loop
        ' stops one row earlier than the polylines.
        For j As Integer = 3 To 4
            For i = 0 To 層数 - 3
                x0 = indent * 0.5 + aindexGX(j + 1) + 0.2 + yRatio(j) * CDbl(DT解析結果_ピーク値_avd(i)(sTitle(j)))
                x1 = indent * 0.5 + aindexGX(j + 1) + 0.2 + yRatio(j) * CDbl(DT解析結果_ピーク値_avd(i + 1)(sTitle(j)))
                y0 = Top + aindexGY(1) + ratioY * CDbl(DT解析結果_ピーク値_avd(i)("深度"))
                y1 = Top + aindexGY(1) + ratioY * CDbl(DT解析結果_ピーク値_avd(i + 1)("深度"))

                st &= Xml_Line(x0, x0, y0, y1, "Black")     '2点間
                st &= Xml_Line(x0, x1, y1, y1, "Black")     '2点間
            Next
            ' This closes the step plot with row 層数 - 2's vertical segment, which reaches down to
            ' the depth of row 層数 - 1.
            x1 = indent * 0.5 + aindexGX(j + 1) + 0.2 + yRatio(j) * CDbl(DT解析結果_ピーク値_avd(層数 - 2)(sTitle(j)))
            y0 = Top + aindexGY(1) + ratioY * CDbl(DT解析結果_ピーク値_avd(層数 - 2)("深度"))
            y1 = Top + aindexGY(1) + ratioY * CDbl(DT解析結果_ピーク値_avd(層数 - 1)("深度"))
            st &= Xml_Line(x1, x1, y0, y1, "Black")             '最下層の縦線
        Next


        ' Moves the cursor past the 6 cm chart and 1.5 cm of margin, then one more line. Example:
        ' lineH = 0.5 gives 15 + 1 = 16 lines.
        line += (awidthChart + 1.5) / lineH + 1

        Return st
    End Function
End Module
