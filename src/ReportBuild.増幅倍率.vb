' Builds the amplification-factor (増幅倍率) section of a report-definition XML document.
' 増幅倍率_ケース有無flg scans the case table and sets flags for which base/target wave pairings and layer
' wave types occur. 増幅倍率_計算式 turns those flags into formula and symbol-definition textbox
' fragments, and 増幅倍率_グラフ emits one chart fragment per non-numeric case name, with peak values in
' its legend. The fragments are strings that a caller joins into 全アイテム; 最終処理 then wraps that text
' with the header, data sources, data sets, page and closing tags, parses it as XML and prefixes
' the XML declaration. The builders set the module-level indent and line values before calling the
' Xml_ helpers.
Imports System.Text
Imports System.Xml

Partial Module ReportBuild
    '各アイテムのY軸開始位置（Cm）→Xml_Pageにて最終確定
    '地盤の層数
    'インデント設定位置（Cm）→Xml_Pageにて確定

#Region "入力用テキストサンプル"
    '<?xml version = "1.0" encoding = "utf-8"?>
    '<Report xmlns = "http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition" xmlns:rd = "http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">
    '	<ReportSections>
    '		<ReportSection>
    '			<Page>
    '				<Style />
    '			</Page>
    '		</ReportSection>
    '	</ReportSections>
    '	<rd:ReportUnitType>Cm</rd:ReportUnitType>
    '	<rd:ReportID>c7d8c835-7e14-4a88-9208-3046167d76b9</rd:ReportID>
    '</Report>
#End Region


#Region "増幅計算書_増幅倍率_ケース"
    ''' <summary>
    ''' Sets the four pairing flags and the four layer flags from the first ケースn rows of DT増幅比_ケース.
    ''' ReDim makes a fresh all-False array on each call, so earlier contents are discarded. Type
    ''' strings other than the two exact literals set nothing, and with ケースn of 0 every flag stays
    ''' False. Example: rows (基準 複合波E+F, 対象 入射波E) and (入射波E, 入射波E) set indices 1 and 3, 対象層_EE,
    ''' 基準層_EF and 基準層_EE.
    ''' </summary>
    Private Sub 増幅倍率_ケース有無flg(ByRef ケース組合せ() As Boolean,
                                 ByRef ケース有無_対象層_EF As Boolean, ByRef ケース有無_対象層_EE As Boolean,
                                 ByRef ケース有無_基準層_EF As Boolean, ByRef ケース有無_基準層_EE As Boolean,
                                 DT増幅比_ケース As DataTable, ケースn As Integer)
        '0:基準：複合波、対象：複合波
        '1:基準：複合波、対象：入射波
        '2:基準：入射波、対象：複合波
        '3:基準：入射波、対象：入射波  
        ReDim ケース組合せ(3)

        'ケース有無の初期化
        ケース有無_対象層_EF = False
        ケース有無_対象層_EE = False
        ケース有無_基準層_EF = False
        ケース有無_基準層_EE = False

        '定義している組み合わせの数（現在は4つ）
        For j = 0 To ケースn - 1
            ' The four checks test both columns against distinct literal pairs, so a row sets at
            ' most one pairing flag.
            If CStr(DT増幅比_ケース(j)("基準波Type")) = "複合波E+F" And CStr(DT増幅比_ケース(j)("対象波Type")) = "複合波E+F" Then
                ケース組合せ(0) = True
            End If
            If CStr(DT増幅比_ケース(j)("基準波Type")) = "複合波E+F" And CStr(DT増幅比_ケース(j)("対象波Type")) = "入射波E" Then
                ケース組合せ(1) = True
            End If
            If CStr(DT増幅比_ケース(j)("基準波Type")) = "入射波E" And CStr(DT増幅比_ケース(j)("対象波Type")) = "複合波E+F" Then
                ケース組合せ(2) = True
            End If
            If CStr(DT増幅比_ケース(j)("基準波Type")) = "入射波E" And CStr(DT増幅比_ケース(j)("対象波Type")) = "入射波E" Then
                ケース組合せ(3) = True
            End If
        Next
        'ケース有無の判定
        For j = 0 To ケースn - 1
            ' The ElseIf marks each row's target layer as either composite or incident, never
            ' both; the base layer check below is independent.
            If CStr(DT増幅比_ケース(j)("対象波Type")) = "複合波E+F" Then
                ケース有無_対象層_EF = True
            ElseIf CStr(DT増幅比_ケース(j)("対象波Type")) = "入射波E" Then
                ケース有無_対象層_EE = True
            End If
            If CStr(DT増幅比_ケース(j)("基準波Type")) = "複合波E+F" Then
                ケース有無_基準層_EF = True
            ElseIf CStr(DT増幅比_ケース(j)("基準波Type")) = "入射波E" Then
                ケース有無_基準層_EE = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns one formula textbox for each pairing present, in index order 0 to 3, then a 'ここに、'
    ''' line and definitions only for the amplitude symbols the present cases use. Example: if only
    ''' pairing 1 is present, R = E2/(E1+F1) is emitted and the definitions cover R, E1, F1 and E2
    ''' but not F2.
    ''' </summary>
    Private Function 増幅倍率_計算式(ケース組合せ() As Boolean, ケース有無_対象層_EF As Boolean, ケース有無_対象層_EE As Boolean,
                                ケース有無_基準層_EF As Boolean, ケース有無_基準層_EE As Boolean) As String
        Dim str As String = ""
        ' The formula lines use indent 2; the definition lines below switch to 3.
        indent = 2
        Dim lineYG As Double = 1.4
        If ケース組合せ(0) Then
            str &= vbNewLine & Xml_TextboxMath("\oR ＝ \o\cE\dm2\d + F\dm2\d\c\mE\dm1\d + F\dm1\d\m\o （基準波:複合波、対象波:複合波の場合）\o", "ＭＳ 明朝", 10, lineYG)
        End If
        If ケース組合せ(1) Then
            str &= vbNewLine & Xml_TextboxMath("\oR ＝ \o\cE\dm2\d\c\mE\dm1\d + F\dm1\d\m\o （基準波:複合波、対象波:入射波の場合）\o", "ＭＳ 明朝", 10, lineYG)
        End If
        If ケース組合せ(2) Then
            str &= vbNewLine & Xml_TextboxMath("\oR ＝ \o\cE\dm2\d + F\dm2\d\c\mE\dm1\d\m\o （基準波:入射波、対象波:複合波の場合）\o", "ＭＳ 明朝", 10, lineYG)
        End If
        If ケース組合せ(3) Then
            str &= vbNewLine & Xml_TextboxMath("\oR ＝ \o\cE\dm2\d\c\mE\dm1\d\m\o （基準波:入射波、対象波:入射波の場合）\o", "ＭＳ 明朝", 10, lineYG)
        End If
        line += 0.5D
        str &= vbNewLine & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)
        indent = 3
        lineYG = 1.1

        ' The R definition is always emitted, with spacing 1 instead of lineYG.
        str &= vbNewLine & Xml_TextboxMath("\oR\d  \d：増幅倍率( )\o", "ＭＳ 明朝", 10, 1)
        ' E1 is needed by either base wave type, but F1 only when some base is composite; E2 and
        ' F2 follow the same rule for the target layer.
        If ケース有無_基準層_EF OrElse ケース有無_基準層_EE Then
            str &= vbNewLine & Xml_TextboxMath("\oE\dm1\d：基準層の入射波振幅\o", "ＭＳ 明朝", 10, lineYG)
        End If
        If ケース有無_基準層_EF Then
            str &= vbNewLine & Xml_TextboxMath("\oF\dm1\d：基準層の反射波振幅\o", "ＭＳ 明朝", 10, lineYG)
        End If
        If ケース有無_対象層_EF OrElse ケース有無_対象層_EE Then
            str &= vbNewLine & Xml_TextboxMath("\oE\dm2\d：対象層の入射波振幅\o", "ＭＳ 明朝", 10, lineYG)
        End If
        If ケース有無_対象層_EF Then
            str &= vbNewLine & Xml_TextboxMath("\oF\dm2\d：対象層の反射波振幅\o", "ＭＳ 明朝", 10, lineYG)
        End If


        Return str
    End Function
    ''' <summary>
    ''' Returns one chart fragment per case row whose ケース名 is not numeric, or an empty string when
    ''' DTケース名 has no rows. Axis settings come only from row 0 of DT_ChartSetting, so every chart
    ''' shares the same axis type, scales and limits. Case row j is plotted from column j + 2 of
    ''' DT結果 against the column named by type, so case order must match result column order.
    ''' </summary>
    Private Function 増幅倍率_グラフ(DT結果 As DataTable, DTケース名 As DataTable, DT増幅比_ピーク値 As DataTable,
                                 ピーク値出力個数 As Integer, DTグラフマーカー As DataTable, DT_ChartSetting As DataTable) As String

        Dim str As String
        Dim type As String
        If DTケース名.Rows.Count = 0 Then
            str = ""
        Else
            'インデント
            indent = 1
            'XMLの文字の初期化
            str = ""
            ' The value 'f' selects frequency labels and any other value selects period labels.
            ' The same value also names the X column in DT結果 and the marker column in DTグラフマーカー.
            type = DT_ChartSetting(0).Item("X軸TorF表示")
            Dim 軸対数表示Y As Boolean = DT_ChartSetting(0).Item("Y軸対数表示")
            Dim 軸対数表示X As Boolean = DT_ChartSetting(0).Item("X軸対数表示")

            Dim Xtitle As String
            If type = "f" Then
                Xtitle = "周波数f(Hz)"
            Else
                Xtitle = "周期T(s)"
            End If
            '空行
            str &= vbNewLine & Xml_Linebreak()

            'Y軸上限設定、Y軸下限設定
            Dim AxisYmax As Double
            Dim AxisYmin As Double
            Dim AxisXmax As Double
            Dim AxisXmin As Double

            ' Fills the four limits from settings row 0; for a log axis, a minimum of zero or
            ' below is raised as Y軸X軸設定 does.
            Y軸X軸設定(DT_ChartSetting, 0, 軸対数表示Y, 軸対数表示X, AxisYmax, AxisYmin, AxisXmax, AxisXmin)

            '増幅比結果グラフ出力
            For j = 0 To DTケース名.Rows.Count - 1
                ' A row with a numeric case name produces no chart, but j still advances, so the
                ' result column and marker row stay tied to the row index.
                If Not IsNumeric(DTケース名(j)("ケース名")) Then
                    Dim str1 As String = "対象：層No." & DTケース名(j)("対象層").ToString
                    Dim str2 As String = IIf(DTケース名(j)("対象EForE").ToString = "EF", "（複合波E+F）", "（入射波E）").ToString
                    Dim str3 As String = "基準：層No." & DTケース名(j)("基準層").ToString
                    Dim str4 As String = IIf(DTケース名(j)("基準EForE").ToString = "EF", "（複合波E+F）", "（入射波E）").ToString

                    Dim strPeakValue As String = ""
                    '凡例ピーク値計算:3行目以降に表示
                    For n = 0 To ピーク値出力個数 - 1
                        strPeakValue &= vbNewLine & "    Peak" & (n + 1) & " = "
                        ' Peaks are stored in blocks of ピーク値出力個数 rows per case. Example: with 3
                        ' peaks per case, case j = 2 reads rows 6, 7 and 8. A missing row or a
                        ' non-numeric ピークTorf prints '-'.
                        Dim peakIndex = j * ピーク値出力個数 + n
                        If peakIndex < DT増幅比_ピーク値.Rows.Count AndAlso IsNumeric(DT増幅比_ピーク値(peakIndex)("ピークTorf")) Then
                            strPeakValue &= CDbl(DT増幅比_ピーク値(peakIndex)("ピーク値")).ToString("0.000")
                            '凡例ピーク発生周期or周波数計算
                            Dim ピークTorf = CDbl(DT増幅比_ピーク値(peakIndex)("ピークTorf"))
                            If type = "f" Then
                                strPeakValue &= " （発生周波数 " & ピークTorf.ToString("0.000") & " Hz）"
                            Else
                                strPeakValue &= " （発生周期 " & ピークTorf.ToString("0.000") & " s）"
                            End If
                        Else
                            strPeakValue &= "-"
                        End If
                    Next
                    ' The first legend line describes the target and the base, followed by one
                    ' 'PeakN = ...' line per peak.
                    Dim Ctitle As String = str1 & str2 & " ／ " & str3 & str4 & strPeakValue

                    Dim Mtitle As String
                    Dim Mx, My As Double
                    ' A marker is set only when a marker row exists for j and its T value is
                    ' present; otherwise NaN is passed for both coordinates.
                    If j < DTグラフマーカー.Rows.Count AndAlso Not DTグラフマーカー(j).IsNull("T") Then
                        Mtitle = DTケース名(j)("ケース名")
                        Dim Mfe = CDbl(DTグラフマーカー(j)("T"))
                        Mx = CDbl(DTグラフマーカー(j)(type))
                        ' The Y value is looked up in DT結果 by the period value Mfe even when the X
                        ' axis shows frequency, while Mx comes from the column that matches the X
                        ' axis.
                        My = マーカーY値取得(DT結果, Mfe, "T", Mtitle, False, False)
                    Else
                        Mx = Double.NaN
                        My = Double.NaN
                    End If
                    str &= vbNewLine & Xml_Chart波形_安全(
                            DT結果, "DT増幅比_結果",
                            type, DT結果.Columns(j + 2).ColumnName, type, Ctitle,
                            Xtitle,
                            "増幅比( )",
                            AxisXmin,
                            AxisXmax,
                            AxisYmin,
                            AxisYmax,
                    0, 0, 0, 0, 0, 0,
                            軸対数表示X, 軸対数表示Y, Mx, My)
                End If
            Next
        End If
        Return str
    End Function
#End Region

#Region "増幅計算書_最終処理"
    ''' <summary>
    ''' Joins the header, data sources, data sets (built from 層数 and DS_Report), page body and
    ''' closing elements, in that order. XElement.Parse throws if the joined pieces are not
    ''' well-formed XML, and ToString re-serializes the markup with indentation. The XML declaration
    ''' is added afterwards as plain text.
    ''' </summary>
    Private Function 最終処理(全アイテム As String, 層数 As Integer, DS_Report As DS_Report, AppPath As String) As String
        Dim str As String = Xml_Start() & vbNewLine & Xml_DataSources() & vbNewLine & Xml_DataSets(層数, DS_Report, AppPath) & vbNewLine & Xml_Page(全アイテム) & vbNewLine & Xml_End()

        Dim xml As XElement = XElement.Parse(str)

        ' For each Tablix element, reads its Top and Height and sums the Height of every TablixRow
        ' below it. Val reads the leading number, so a value such as '0.6cm' gives 0.6.
        For Each element As XElement In xml.Descendants.Where(Function(e) e.Name.LocalName = "Tablix")
            Dim topValue As String = element.Elements.FirstOrDefault(Function(e) e.Name.LocalName = "Top")?.Value
            Dim heightValue As String = element.Elements.FirstOrDefault(Function(e) e.Name.LocalName = "Height")?.Value

            Dim TablixRowByElement = element.Descendants.Where(Function(e) e.Name.LocalName = "TablixRow")
            Dim sumTablixRowHeight As Double = 0
            For Each TablixRowE As XElement In TablixRowByElement
                sumTablixRowHeight += Val(TablixRowE.Elements.First(Function(e) e.Name.LocalName = "Height").Value)
            Next
        Next

        str = xml.ToString()
        str = Xml_Start0() & vbNewLine & str
        Return str
    End Function
#End Region
    ''' <summary>
    ''' Reads the limits for settings row CASEi from the log or linear column pair chosen for each
    ''' axis. On a log axis, a minimum of zero or below becomes 0.000001, and a maximum not above
    ''' the minimum becomes ten times the minimum. Example: a log Y axis with Ymin 0 and Ymax 0
    ''' gives 0.000001 to 0.00001. Linear limits are used as read.
    ''' </summary>
    Private Sub Y軸X軸設定(DT_ChartSetting As DataTable, CASEi As Integer,
                      Y軸対数表示 As Boolean, X軸対数表示 As Boolean,
                      ByRef AxisYmax As Double, ByRef AxisYmin As Double, ByRef AxisXmax As Double, ByRef AxisXmin As Double)

        AxisYmax = DT_ChartSetting(CASEi)(If(Y軸対数表示, "Ymax対数軸用", "Ymax線形軸用"))
        AxisYmin = DT_ChartSetting(CASEi)(If(Y軸対数表示, "Ymin対数軸用", "Ymin線形軸用"))

        If Y軸対数表示 Then
            If AxisYmin <= 0 Then AxisYmin = 0.000001
            If AxisYmax <= AxisYmin Then AxisYmax = AxisYmin * 10
        End If

        AxisXmax = DT_ChartSetting(CASEi)(If(X軸対数表示, "Xmax対数軸用", "Xmax線形軸用"))
        AxisXmin = DT_ChartSetting(CASEi)(If(X軸対数表示, "Xmin対数軸用", "Xmin線形軸用"))

        If X軸対数表示 Then
            If AxisXmin <= 0 Then AxisXmin = 0.000001
            If AxisXmax <= AxisXmin Then AxisXmax = AxisXmin * 10
        End If

    End Sub

    ''' <summary>
    ''' Applies the same limit handling as Y軸X軸設定, and also takes major and minor intervals and the
    ''' major offset for each axis from CalculateChartOptimalSettings. A NaN, infinite or
    ''' non-positive major interval becomes 1.0, and such a minor interval becomes 0.2; on a log
    ''' axis, a minor interval equal to the major one also becomes 0.2.
    ''' </summary>
    Private Sub Y軸X軸設定old(DT_ChartSetting As DataTable, CASEi As Integer,
                      Y軸対数表示 As Boolean, X軸対数表示 As Boolean,
                      ByRef AxisYmax As Double, ByRef AxisYmin As Double, ByRef AxisXmax As Double, ByRef AxisXmin As Double,
                      ByRef Y軸主間隔 As Double, ByRef X軸主間隔 As Double, ByRef Y軸副間隔 As Double, ByRef X軸副間隔 As Double,
                      ByRef X軸オフセット As Double, ByRef Y軸オフセット As Double)
        'Y軸上限、下限、X軸上限、下限をDT_ChartSettingから取得
        AxisYmax = DT_ChartSetting(CASEi)(If(Y軸対数表示, "Ymax対数軸用", "Ymax線形軸用"))
        AxisYmin = DT_ChartSetting(CASEi)(If(Y軸対数表示, "Ymin対数軸用", "Ymin線形軸用"))

        If Y軸対数表示 Then
            If AxisYmin <= 0 Then AxisYmin = 0.000001
            If AxisYmax <= AxisYmin Then AxisYmax = AxisYmin * 10
        End If

        Dim YAxisIntervals As ChartIntervalResult = CalculateChartOptimalSettings(AxisYmin, AxisYmax, Y軸対数表示)

        Y軸主間隔 = If(Double.IsNaN(YAxisIntervals.MajorInterval) OrElse Double.IsInfinity(YAxisIntervals.MajorInterval) OrElse YAxisIntervals.MajorInterval <= 0, 1.0, YAxisIntervals.MajorInterval)
        Y軸副間隔 = If(Double.IsNaN(YAxisIntervals.MinorInterval) OrElse Double.IsInfinity(YAxisIntervals.MinorInterval) OrElse YAxisIntervals.MinorInterval <= 0, 0.2, YAxisIntervals.MinorInterval)
        If Y軸対数表示 AndAlso Y軸主間隔 = Y軸副間隔 Then Y軸副間隔 = 0.2
        Y軸オフセット = YAxisIntervals.MajorIntervalOffset

        'X軸上限、下限
        AxisXmax = DT_ChartSetting(CASEi)(If(X軸対数表示, "Xmax対数軸用", "Xmax線形軸用"))
        AxisXmin = DT_ChartSetting(CASEi)(If(X軸対数表示, "Xmin対数軸用", "Xmin線形軸用"))

        If X軸対数表示 Then
            If AxisXmin <= 0 Then AxisXmin = 0.000001
            If AxisXmax <= AxisXmin Then AxisXmax = AxisXmin * 10
        End If

        Dim XAxisIntervals As ChartIntervalResult = CalculateChartOptimalSettings(AxisXmin, AxisXmax, X軸対数表示)

        X軸主間隔 = If(Double.IsNaN(XAxisIntervals.MajorInterval) OrElse Double.IsInfinity(XAxisIntervals.MajorInterval) OrElse XAxisIntervals.MajorInterval <= 0, 1.0, XAxisIntervals.MajorInterval)
        X軸副間隔 = If(Double.IsNaN(XAxisIntervals.MinorInterval) OrElse Double.IsInfinity(XAxisIntervals.MinorInterval) OrElse XAxisIntervals.MinorInterval <= 0, 0.2, XAxisIntervals.MinorInterval)
        If X軸対数表示 AndAlso X軸主間隔 = X軸副間隔 Then X軸副間隔 = 0.2
        X軸オフセット = XAxisIntervals.MajorIntervalOffset

    End Sub

    ''' <summary>
    ''' 最終処理 prepends this declaration only after parsing and re-serializing the Report element.
    ''' </summary>
    Private Function Xml_Start0() As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?>"
    End Function
    ''' <summary>
    ''' Opens the Report element, declaring the report-definition default namespace and the rd
    ''' prefix used by Xml_End.
    ''' </summary>
    Private Function Xml_Start() As String
        Return "<Report xmlns=""http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition"" xmlns:rd=""http://schemas.microsoft.com/SQLServer/reporting/reportdesigner"">"
    End Function
    ''' <summary>
    ''' Sets centimetres as the report unit type and a fixed report ID, then closes the element
    ''' opened by Xml_Start.
    ''' </summary>
    Private Function Xml_End() As String
        Return "<rd:ReportUnitType>Cm</rd:ReportUnitType>" & vbCrLf & "<rd:ReportID>c7d8c835-7e14-4a88-9208-3046167d76b9</rd:ReportID>" & vbCrLf & "</Report>"
    End Function

End Module
