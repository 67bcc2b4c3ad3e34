' Builds the report's chart XML for response spectra, and the title text for amplification-ratio
' charts. フーリエスペクトル_グラフ walks five result series in a fixed order: acceleration, velocity and
' displacement from the Uavd case table, then shear strain γ and shear stress τ from the γτ case
' table. For each case row it builds a two-line title and an optional marker point, calls
' Xml_Chart波形_安全, and joins every chart into one string. Axis settings come from Y軸X軸設定 for each
' series, and the T-or-f setting picks both the axis label and the plotted columns. 増幅倍率_タイトル生成
' turns case rows and a flat peak table into one title per case, and Option Strict Off lets Object
' values from DataRows be assigned to Double and Boolean without casts.
Option Strict Off
Imports System.Data.SqlClient
Imports System.Math

Partial Module ReportBuild

#Region " フーリエスペクトル グラフ "

    ''' <summary>
    ''' Row k of each case table is paired by position with row k of the matching maximum table, so
    ''' both must list cases in the same order. The maximum table needs at least as many rows as the
    ''' case table. Marker tables may be shorter, and cases beyond their end get no marker. Returns
    ''' an empty string when both case tables are empty.
    ''' </summary>
    Private Function フーリエスペクトル_グラフ(DT結果Ua As DataTable, DT結果Uv As DataTable, DT結果Ud As DataTable, DT結果γ As DataTable, DT結果τ As DataTable,
                                               DTケース名Uavd As DataTable, DTケース名γτ As DataTable,
                                               DT最大値Uavd As DataTable, DT最大値γτ As DataTable, DTグラフマーカーUavd As DataTable, DTグラフマーカーγτ As DataTable,
                                               DT_ChartSetting As DataTable) As String
        ' Sets the shared indent level before any XML is built; indent is not declared here, so
        ' this state lives outside the function.
        indent = 1 'インデント位置
        Dim AllChartsXml As String = ""
        Dim chartTitle As String = ""

        ' Only row 0 of the chart settings is read. Any value other than "f" is treated as period
        ' display. The same string is later used as a column-name prefix and as the X column
        ' passed to the chart builder.
        Dim strXTorF表示 As String = DT_ChartSetting(0)("X軸TorF表示")
        Dim bolY軸対数表示 As Boolean = DT_ChartSetting(0)("Y軸対数表示")
        Dim bolX軸対数表示 As Boolean = DT_ChartSetting(0)("X軸対数表示")

        Dim graphXmax As Double
        Dim graphXmin As Double
        Dim graphXmajor As Double
        Dim graphXinterval As Double

        Dim strXTorFtitle As String, str発生TorF As String, strTorFunit As String
        ' For example, with "f" and a maximum at 2.5 the title ends in "（発生周波数 2.500 Hz）".
        ' Otherwise it uses the period wording and " s）".
        If strXTorF表示 = "f" Then
            strXTorFtitle = "周波数f(Hz)"
            str発生TorF = "（発生周波数 "
            strTorFunit = " Hz）"
        Else
            strXTorFtitle = "周期T(s)"
            str発生TorF = "（発生周期 "
            strTorFunit = " s）"
        End If

        '*************************************
        '加速度応答スペクトル
        '*************************************
        If DTケース名Uavd.Rows.Count > 0 Then
            'グラフタイトル行追加
            AllChartsXml = AllChartsXml & vbCrLf & Xml_Linebreak()

            'Y軸設定
            Y軸X軸設定(DT_ChartSetting, 0, bolY軸対数表示, bolX軸対数表示, graphXmax, graphXmin, graphXmajor, graphXinterval)

            ' Index 0 passed to Y軸X軸設定 above selects acceleration; the later sections pass 1 to 4.
            ' The resulting axis values are shared by every chart in this loop.
            For k As Integer = 0 To DTケース名Uavd.Rows.Count - 1
                Dim strKeyA As String = DTケース名Uavd(k)("ケース名").ToString()
                ' Max row k is assumed to describe the same case as case row k; the case names are
                ' not compared.
                Dim ValA As Double = DT最大値Uavd(k)("Ua_Max")
                Dim dTmpA As Double
                ' The stored frequency of the maximum is shown as it is for f display. For T
                ' display it goes through 逆数 before formatting.
                If strXTorF表示 = "f" Then
                    dTmpA = DT最大値Uavd(k)("Ua_Max_f")
                Else
                    dTmpA = 逆数(DT最大値Uavd(k)("Ua_Max_f"))
                End If
                Dim str層indexA As String = "層No." + DTケース名Uavd(k)("層").ToString()
                ' Only the exact text "EF" gives the composite-wave label. Any other value,
                ' including an empty one, is labelled as incident wave E. IIf evaluates both
                ' branches, which is harmless here because both are constants.
                Dim strEForE_A As String = IIf(DTケース名Uavd(k)("EForE").ToString() = "EF", "  複合波E+F", "  入射波E").ToString()
                chartTitle = "    MAX = " + ValA.ToString("0.000") + " m/s "
                Dim sTorFA As String = str発生TorF & dTmpA.ToString("0.000") & strTorFunit
                Dim strTitleA As String = "加速度  " & str層indexA & strEForE_A & vbCrLf & chartTitle & sTorFA
                Dim chartMarkX As Double, chartMarkY As Double
                ' A marker is set only when the marker table has a row k and its T_Ua is not null.
                ' Otherwise both coordinates become NaN and are passed to the chart builder as
                ' they are.
                If k < DTグラフマーカーUavd.Rows.Count Then
                    If Not DTグラフマーカーUavd(k).IsNull("T_Ua") Then
                        Dim dMarkXvalue As Double = DTグラフマーカーUavd(k)("T_Ua")
                        ' The X coordinate comes from the column for the display mode, for example
                        ' "T_Ua" for period or "f_Ua" for frequency. The Y lookup below always
                        ' uses the period value.
                        chartMarkX = DTグラフマーカーUavd(k)(strXTorF表示 & "_Ua")
                        ' マーカーY値取得 searches DT結果Ua on its "T" column for this case at the marker
                        ' period, so the marker's Y comes from the result table itself, not from
                        ' the marker table.
                        chartMarkY = マーカーY値取得(DT結果Ua, dMarkXvalue, "T", strKeyA, False, False)
                    Else
                        chartMarkX = Double.NaN
                        chartMarkY = Double.NaN
                    End If
                Else
                    chartMarkX = Double.NaN
                    chartMarkY = Double.NaN
                End If
                ' Appends one chart per case after a CRLF. strXTorF表示 is passed twice, and the six
                ' zero arguments and both log flags are the same in all five sections.
                AllChartsXml = AllChartsXml & vbCrLf & Xml_Chart波形_安全(DT結果Ua, "DTスペクトル_結果Ua", strXTorF表示, strKeyA, strXTorF表示, strTitleA, strXTorFtitle, "加速度(m/s)", graphXinterval, graphXmajor, graphXmin, graphXmax, 0, 0, 0, 0, 0, 0, bolX軸対数表示, bolY軸対数表示, chartMarkX, chartMarkY)
            Next
        End If

        '*************************************
        '速度応答スペクトル
        '*************************************
        If DTケース名Uavd.Rows.Count > 0 Then
            'グラフタイトル行追加
            AllChartsXml = AllChartsXml & vbCrLf & Xml_Linebreak()

            'Y軸設定
            Y軸X軸設定(DT_ChartSetting, 1, bolY軸対数表示, bolX軸対数表示, graphXmax, graphXmin, graphXmajor, graphXinterval)

            ' Follows the acceleration flow with axis index 1 and the Uv columns, and puts " m "
            ' after the maximum.
            For k As Integer = 0 To DTケース名Uavd.Rows.Count - 1
                Dim strKeyV As String = DTケース名Uavd(k)("ケース名").ToString()
                Dim ValV As Double = DT最大値Uavd(k)("Uv_Max")
                Dim dTmpV As Double
                If strXTorF表示 = "f" Then
                    dTmpV = DT最大値Uavd(k)("Uv_Max_f")
                Else
                    dTmpV = 逆数(DT最大値Uavd(k)("Uv_Max_f"))
                End If
                Dim str層indexV As String = "層No." + DTケース名Uavd(k)("層").ToString()
                Dim strEForE_V As String = IIf(DTケース名Uavd(k)("EForE").ToString() = "EF", "  複合波E+F", "  入射波E").ToString()
                chartTitle = "    MAX = " + ValV.ToString("0.000") + " m "
                Dim sTorFV As String = str発生TorF & dTmpV.ToString("0.000") & strTorFunit
                Dim strTitleV As String = "速度  " & str層indexV & strEForE_V & vbCrLf & chartTitle & sTorFV
                Dim chartMarkX As Double, chartMarkY As Double
                If k < DTグラフマーカーUavd.Rows.Count Then
                    If Not DTグラフマーカーUavd(k).IsNull("T_Uv") Then
                        Dim dMarkXvalue As Double = DTグラフマーカーUavd(k)("T_Uv")
                        chartMarkX = DTグラフマーカーUavd(k)(strXTorF表示 & "_Uv")
                        chartMarkY = マーカーY値取得(DT結果Uv, dMarkXvalue, "T", strKeyV, False, False)
                    Else
                        chartMarkX = Double.NaN
                        chartMarkY = Double.NaN
                    End If
                Else
                    chartMarkX = Double.NaN
                    chartMarkY = Double.NaN
                End If
                AllChartsXml = AllChartsXml & vbCrLf & Xml_Chart波形_安全(DT結果Uv, "DTスペクトル_結果Uv", strXTorF表示, strKeyV, strXTorF表示, strTitleV, strXTorFtitle, "速度(m)", graphXinterval, graphXmajor, graphXmin, graphXmax, 0, 0, 0, 0, 0, 0, bolX軸対数表示, bolY軸対数表示, chartMarkX, chartMarkY)
            Next
        End If

        '*************************************
        '変位応答スペクトル
        '*************************************
        If DTケース名Uavd.Rows.Count > 0 Then
            'グラフタイトル行追加
            AllChartsXml = AllChartsXml & vbCrLf & Xml_Linebreak()

            'Y軸設定
            Y軸X軸設定(DT_ChartSetting, 2, bolY軸対数表示, bolX軸対数表示, graphXmax, graphXmin, graphXmajor, graphXinterval)

            ' Displacement uses axis index 2 and the Ud columns; the local names keep the V suffix
            ' but hold Ud values.
            For k As Integer = 0 To DTケース名Uavd.Rows.Count - 1
                Dim strKeyV As String = DTケース名Uavd(k)("ケース名").ToString()
                Dim ValV As Double = DT最大値Uavd(k)("Ud_Max")
                Dim dTmpV As Double
                If strXTorF表示 = "f" Then
                    dTmpV = DT最大値Uavd(k)("Ud_Max_f")
                Else
                    dTmpV = 逆数(DT最大値Uavd(k)("Ud_Max_f"))
                End If
                Dim str層indexV As String = "層No." + DTケース名Uavd(k)("層").ToString()
                Dim strEForE_V As String = IIf(DTケース名Uavd(k)("EForE").ToString() = "EF", "  複合波E+F", "  入射波E").ToString()
                chartTitle = "    MAX = " + ValV.ToString("0.000") + " m・s "
                Dim sTorFd As String = str発生TorF & dTmpV.ToString("0.000") & strTorFunit
                Dim strTitleV As String = "変位  " & str層indexV & strEForE_V & vbCrLf & chartTitle & sTorFd
                Dim chartMarkX As Double, chartMarkY As Double
                If k < DTグラフマーカーUavd.Rows.Count Then
                    If Not DTグラフマーカーUavd(k).IsNull("T_Ud") Then
                        Dim dMarkXvalue As Double = DTグラフマーカーUavd(k)("T_Ud")
                        chartMarkX = DTグラフマーカーUavd(k)(strXTorF表示 & "_Ud")
                        chartMarkY = マーカーY値取得(DT結果Ud, dMarkXvalue, "T", strKeyV, False, False)
                    Else
                        chartMarkX = Double.NaN
                        chartMarkY = Double.NaN
                    End If
                Else
                    chartMarkX = Double.NaN
                    chartMarkY = Double.NaN
                End If
                AllChartsXml = AllChartsXml & vbCrLf & Xml_Chart波形_安全(DT結果Ud, "DTスペクトル_結果Ud", strXTorF表示, strKeyV, strXTorF表示, strTitleV, strXTorFtitle, "変位(m・s)", graphXinterval, graphXmajor, graphXmin, graphXmax, 0, 0, 0, 0, 0, 0, bolX軸対数表示, bolY軸対数表示, chartMarkX, chartMarkY)
            Next
        End If

        '*************************************
        'せん断ひずみγの応答スペクトル
        '*************************************
        If DTケース名γτ.Rows.Count > 0 Then
            'グラフタイトル行追加
            AllChartsXml = AllChartsXml & vbCrLf & Xml_Linebreak()

            'Y軸設定
            Y軸X軸設定(DT_ChartSetting, 3, bolY軸対数表示, bolX軸対数表示, graphXmax, graphXmin, graphXmajor, graphXinterval)

            ' γ and τ cases come from DTケース名γτ and pair with DT最大値γτ and DTグラフマーカーγτ by row
            ' position. Their titles carry no E or E+F label.
            For k As Integer = 0 To DTケース名γτ.Rows.Count - 1
                Dim strKeyV As String = DTケース名γτ(k)("ケース名").ToString()
                Dim ValV As Double = DT最大値γτ(k)("γ_Max")
                Dim dTmpγ As Double
                If strXTorF表示 = "f" Then
                    dTmpγ = DT最大値γτ(k)("γ_Max_f")
                Else
                    dTmpγ = 逆数(DT最大値γτ(k)("γ_Max_f"))
                End If
                Dim str層indexV As String = "層No." + DTケース名γτ(k)("層").ToString()
                ' Only γ formats its maximum as G4 invariant. For example, 0.000123456 becomes
                ' "0.0001235", where "0.000" would have shown 0.000.
                chartTitle = "    MAX = " + ValV.ToString("G4", System.Globalization.CultureInfo.InvariantCulture) + " s "
                Dim sTorFγ As String = str発生TorF & dTmpγ.ToString("0.000") & strTorFunit
                Dim strTitleV As String = "せん断ひずみγ  " & str層indexV & vbCrLf & chartTitle & sTorFγ
                Dim chartMarkX As Double, chartMarkY As Double
                If k < DTグラフマーカーγτ.Rows.Count Then
                    If Not DTグラフマーカーγτ(k).IsNull("T_γ") Then
                        Dim dMarkXvalue As Double = DTグラフマーカーγτ(k)("T_γ")
                        chartMarkX = DTグラフマーカーγτ(k)(strXTorF表示 & "_γ")
                        chartMarkY = マーカーY値取得(DT結果γ, dMarkXvalue, "T", strKeyV, False, False)
                    Else
                        chartMarkX = Double.NaN
                        chartMarkY = Double.NaN
                    End If
                Else
                    chartMarkX = Double.NaN
                    chartMarkY = Double.NaN
                End If
                AllChartsXml = AllChartsXml & vbCrLf & Xml_Chart波形_安全(DT結果γ, "DTスペクトル_結果γ", strXTorF表示, strKeyV, strXTorF表示, strTitleV, strXTorFtitle, "γ(s)", graphXinterval, graphXmajor, graphXmin, graphXmax, 0, 0, 0, 0, 0, 0, bolX軸対数表示, bolY軸対数表示, chartMarkX, chartMarkY)
            Next
        End If

        '*************************************
        'せん断応力τの応答スペクトル
        '*************************************
        If DTケース名γτ.Rows.Count > 0 Then
            'グラフタイトル行追加
            AllChartsXml = AllChartsXml & vbCrLf & Xml_Linebreak()

            'Y軸設定
            Y軸X軸設定(DT_ChartSetting, 4, bolY軸対数表示, bolX軸対数表示, graphXmax, graphXmin, graphXmajor, graphXinterval)

            ' τ uses axis index 4 and the τ columns, and formats its maximum with "0.000".
            For k As Integer = 0 To DTケース名γτ.Rows.Count - 1
                Dim strKeyV As String = DTケース名γτ(k)("ケース名").ToString()
                Dim ValV As Double = DT最大値γτ(k)("τ_Max")
                Dim dTmpτ As Double
                If strXTorF表示 = "f" Then
                    dTmpτ = DT最大値γτ(k)("τ_Max_f")
                Else
                    dTmpτ = 逆数(DT最大値γτ(k)("τ_Max_f"))
                End If
                Dim str層indexV As String = "層No." + DTケース名γτ(k)("層").ToString()
                chartTitle = "    MAX = " + ValV.ToString("0.000") + " kN/m²・s "
                Dim sTorFτ As String = str発生TorF & dTmpτ.ToString("0.000") & strTorFunit
                Dim strTitleV As String = "せん断応力τ  " & str層indexV & vbCrLf & chartTitle & sTorFτ
                Dim chartMarkX As Double, chartMarkY As Double
                If k < DTグラフマーカーγτ.Rows.Count Then
                    If Not DTグラフマーカーγτ(k).IsNull("T_τ") Then
                        Dim dMarkXvalue As Double = DTグラフマーカーγτ(k)("T_τ")
                        chartMarkX = DTグラフマーカーγτ(k)(strXTorF表示 & "_τ")
                        chartMarkY = マーカーY値取得(DT結果τ, dMarkXvalue, "T", strKeyV, False, False)
                    Else
                        chartMarkX = Double.NaN
                        chartMarkY = Double.NaN
                    End If
                Else
                    chartMarkX = Double.NaN
                    chartMarkY = Double.NaN
                End If
                AllChartsXml = AllChartsXml & vbCrLf & Xml_Chart波形_安全(DT結果τ, "DTスペクトル_結果τ", strXTorF表示, strKeyV, strXTorF表示, strTitleV, strXTorFtitle, "τ(kN/m²・s)", graphXinterval, graphXmajor, graphXmin, graphXmax, 0, 0, 0, 0, 0, 0, bolX軸対数表示, bolY軸対数表示, chartMarkX, chartMarkY)
            Next
        End If

        ' A section with no cases adds nothing, not even its line break.
        Return AllChartsXml
    End Function

#End Region

#Region " 増幅倍率　グラフ "

    ''' <summary>
    ''' Returns one title per case row, in row order. DT増幅比_ピーク値 is read as a flat list with
    ''' ピーク値出力個数 rows per case, so it needs at least n × ピーク値出力個数 rows.
    ''' </summary>
    Private Function 増幅倍率_タイトル生成(ピーク値出力個数 As Integer, DT増幅比_ケース As DataTable, DT増幅比_ピーク値 As DataTable) As String()
        Dim n = DT増幅比_ケース.Rows.Count
        ' With no case rows n is 0, title(-1) declares an empty array, and the loop below is
        ' skipped.
        Dim title(n - 1) As String

        For k As Integer = 0 To n - 1
            title(k) = "対象：層No." & DT増幅比_ケース(k)("対象層No").ToString()
            ' Only the two exact wave-type strings add a suffix. Any other value leaves the layer
            ' number without one.
            If CStr(DT増幅比_ケース(k)("対象波Type")) = "複合波E+F" Then
                title(k) = title(k) & "（複合波E+F）"
            ElseIf CStr(DT増幅比_ケース(k)("対象波Type")) = "入射波E" Then
                title(k) = title(k) & "（入射波E）"
            End If

            title(k) = title(k) & " ／ 基準：層No." & DT増幅比_ケース(k)("基準層No").ToString()
            If CStr(DT増幅比_ケース(k)("基準波Type")) = "複合波E+F" Then
                title(k) = title(k) & "（複合波E+F）"
            ElseIf CStr(DT増幅比_ケース(k)("基準波Type")) = "入射波E" Then
                title(k) = title(k) & "（入射波E）"
            End If

            ' When ピーク値出力個数 is 0 or less, no peak lines are added.
            For p As Integer = 0 To ピーク値出力個数 - 1
                title(k) = title(k) & vbCrLf & "    Peak" & p + 1 & " ： "
                ' Row index is k × count + p; with 3 peaks per case, case 2 reads rows 6, 7 and 8.
                ' Numeric values print as G4 invariant with a fixed " Hz" unit, so 12.3456 becomes
                ' "12.35 Hz". Null or non-numeric values show "-".
                If IsNumeric(DT増幅比_ピーク値(k * ピーク値出力個数 + p)("ピークTorf")) Then
                    title(k) = title(k) & CDbl(DT増幅比_ピーク値(k * ピーク値出力個数 + p)("ピークTorf")).ToString("G4", System.Globalization.CultureInfo.InvariantCulture) & " Hz"
                Else
                    title(k) = title(k) & "-"
                End If
            Next
        Next
        Return title
    End Function

#End Region


End Module
