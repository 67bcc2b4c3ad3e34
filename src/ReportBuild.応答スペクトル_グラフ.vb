' Builds the response-spectrum chart markup for a report, and provides a helper that flags which
' time-history result kinds are present. 応答スペクトル_グラフ walks the case table three times, once each
' for acceleration, velocity and displacement. For each case with a non-numeric name, it appends
' one chart string built from the matching result table, the maxima row at the same index and an
' optional marker row. 時刻歴_ケース有無flg scans the first 層数 case rows and raises a flag for each column
' that holds a number.
Imports System.Data
Imports EVRATIX.Menu
Imports EVRATIX.Constants

Partial Module ReportBuild

#Region "応答スペクトル"

    'グラフcorrected無しでの修正

    Private Function 応答スペクトル_グラフ(DT結果Ua As DataTable, DT結果Uv As DataTable, DT結果Ud As DataTable, DTケース名 As DataTable, DT最大値 As DataTable, _
                                           DTグラフマーカー As DataTable, DT_ChartSetting As DataTable) As String
        Dim strChart = ""
        ' All three display settings are read from row 0 of the settings table only, so that table
        ' must have at least one row.
        Dim x軸TorF表示 As String = DT_ChartSetting(0).Item("X軸TorF表示")
        Dim y軸対数表示 As Boolean = DT_ChartSetting(0).Item("Y軸対数表示")
        Dim x軸対数表示 As Boolean = DT_ChartSetting(0).Item("X軸対数表示")
        Dim strXaxis As String
        Dim strT As String
        Dim strSuf As String
        Dim UaUvUdメモリX_Max As Double
        Dim UaUvUdメモリX_Min As Double
        Dim UaUvUdメモリY_Max As Double
        Dim UaUvUdメモリY_Min As Double

        ' Any value other than "T" selects frequency labels. The same flag is also used below to
        ' form marker column names and as the X column name for the charts.
        If x軸TorF表示 = "T" Then
            strXaxis = "周期T(s)"
            strT = "（発生周期 "
            strSuf = " s）"
        Else
            strXaxis = "周波数f(Hz)"
            strT = "（発生周波数 "
            strSuf = " Hz）"
        End If

        ' When the case table is empty, all three sections are skipped and the function returns an
        ' empty string.
        If DTケース名.Rows.Count > 0 Then
            strChart = strChart & vbCrLf & Xml_Linebreak()
            ' Index 0 selects the acceleration settings. The four limit variables are handed to
            ' Y軸X軸設定 here and then passed unchanged to every chart in this section.
            Y軸X軸設定(DT_ChartSetting, 0, y軸対数表示, x軸対数表示, UaUvUdメモリX_Max, UaUvUdメモリX_Min, UaUvUdメモリY_Max, UaUvUdメモリY_Min)
            For i As Integer = 0 To DTケース名.Rows.Count - 1
                ' A row whose case name is numeric produces no chart, but i still advances. This
                ' keeps maxima row i, marker row i and result column i+2 matched to case row i by
                ' position.
                If Not IsNumeric(DTケース名(i).Item("ケース名")) = True Then
                    Dim DblUaMaxTempUa As Double = CDbl(DT最大値(i).Item("Ua_Max"))
                    Dim DblUaTaMax As Double
                    ' On a period axis the stored Ua_Max_T is printed as is; otherwise it first
                    ' goes through 逆数 and is printed with the Hz suffix.
                    If x軸TorF表示 = "T" Then
                        DblUaTaMax = CDbl(DT最大値(i).Item("Ua_Max_T"))
                    Else
                        DblUaTaMax = 逆数(CDbl(DT最大値(i).Item("Ua_Max_T")))
                    End If
                    Dim strSoListNoName As String = "層No." & DTケース名(i).Item("層").ToString
                    Dim strEF_E As String = IIf(DTケース名(i).Item("EForE").ToString = "EF", "  複合波E+F", "  入射波E").ToString
                    ' The "0.0%" format multiplies by 100, so a stored damping of 0.05 prints as
                    ' "5.0%".
                    Dim strHname As String = "  減衰定数h=" & CDbl(DTケース名(i).Item("減衰")).ToString("0.0%")
                    Dim strUaMaxStr As String = "    MAX = " & DblUaMaxTempUa.ToString("0.000") & " m/s² "
                    Dim strUaTimeStr As String = strT & DblUaTaMax.ToString("0.000") & strSuf
                    ' The legend spans two lines via vbCrLf: the layer, wave and damping first,
                    ' then for example "MAX = 1.234 m/s²" followed by "（発生周期 0.500 s）".
                    Dim strUaAnalysisName As String = "加速度  " & strSoListNoName & strEF_E & strHname & vbCrLf & strUaMaxStr & strUaTimeStr

                    Dim DblUxMarkerT As Double
                    Dim DblUyMarkerTaT As Double
                    ' The length check lets the marker table have fewer rows than the case table.
                    ' A missing row or a null T_Ua passes NaN for both marker coordinates.
                    If i < DTグラフマーカー.Rows.Count AndAlso DTグラフマーカー(i).IsNull("T_Ua") = False Then
                        Dim StrMarker_Ua_Analysisname As String = DTケース名(i).Item("ケース名")
                        Dim DblMarker_T_Ua As Double = DTグラフマーカー(i).Item("T_Ua")
                        ' The X coordinate comes from the column named by the axis flag plus
                        ' "_Ua", for example "T_Ua" on a period axis. The Y value is always looked
                        ' up in DT結果Ua by the period T_Ua with "T", whatever the axis.
                        DblUxMarkerT = DTグラフマーカー(i).Item(x軸TorF表示 & "_Ua")
                        DblUyMarkerTaT = マーカーY値取得(DT結果Ua, DblMarker_T_Ua, "T", StrMarker_Ua_Analysisname, False, False)
                    Else
                        DblUxMarkerT = Double.NaN
                        DblUyMarkerTaT = Double.NaN
                    End If

                    ' Series columns in the result table start at index 2, so case i reads column
                    ' i+2. The six zeros and both log flags are passed identically in all three
                    ' sections.
                    strChart = strChart & vbCrLf & Xml_Chart波形_安全(DT結果Ua, "DT応答スペクトル_結果Ua", x軸TorF表示, DT結果Ua.Columns(i + 2).ColumnName, x軸TorF表示, strUaAnalysisName, _
                                               strXaxis, "加速度(m/s²)", _
                                               UaUvUdメモリY_Min, UaUvUdメモリY_Max, UaUvUdメモリX_Min, UaUvUdメモリX_Max, 0, 0, 0, 0, 0, 0, x軸対数表示, y軸対数表示, DblUxMarkerT, DblUyMarkerTaT)

                End If
            Next
        End If
        'グラフcorrected無しでの修正
        If DTケース名.Rows.Count > 0 Then
            strChart = strChart & vbCrLf & Xml_Linebreak()
            ' Index 1 selects the velocity settings. This section mirrors acceleration, using the
            ' Uv columns and m/s units.
            Y軸X軸設定(DT_ChartSetting, 1, y軸対数表示, x軸対数表示, UaUvUdメモリX_Max, UaUvUdメモリX_Min, UaUvUdメモリY_Max, UaUvUdメモリY_Min)
            For i As Integer = 0 To DTケース名.Rows.Count - 1
                If Not IsNumeric(DTケース名(i).Item("ケース名")) = True Then
                    Dim DblUvMaxTempUv As Double = CDbl(DT最大値(i).Item("Uv_Max"))
                    Dim DblUvTaMax As Double
                    If x軸TorF表示 = "T" Then
                        DblUvTaMax = CDbl(DT最大値(i).Item("Uv_Max_T"))
                    Else
                        DblUvTaMax = 逆数(CDbl(DT最大値(i).Item("Uv_Max_T")))
                    End If
                    Dim strSoListNoName As String = "層No." & DTケース名(i).Item("層").ToString
                    Dim strEF_E As String = IIf(DTケース名(i).Item("EForE").ToString = "EF", "  複合波E+F", "  入射波E").ToString
                    Dim strHname As String = "  減衰定数h=" & CDbl(DTケース名(i).Item("減衰")).ToString("0.0%")
                    Dim strUvMaxStr As String = "    MAX = " & DblUvMaxTempUv.ToString("0.000") & " m/s "
                    Dim strUvTimeStr As String = strT & DblUvTaMax.ToString("0.000") & strSuf
                    Dim strUvAnalysisName As String = "速度  " & strSoListNoName & strEF_E & strHname & vbCrLf & strUvMaxStr & strUvTimeStr

                    Dim DblUxMarkerT As Double
                    Dim DblUyMarkerTvT As Double
                    ' The same marker guard applies, on T_Uv. A marker table shorter than the case
                    ' table gives NaN rather than an index error.
                    If i < DTグラフマーカー.Rows.Count AndAlso DTグラフマーカー(i).IsNull("T_Uv") = False Then
                        Dim StrMarker_Uv_Analysisname As String = DTケース名(i).Item("ケース名")
                        Dim DblMarker_T_Uv As Double = DTグラフマーカー(i).Item("T_Uv")
                        DblUxMarkerT = DTグラフマーカー(i).Item(x軸TorF表示 & "_Uv")
                        DblUyMarkerTvT = マーカーY値取得(DT結果Uv, DblMarker_T_Uv, "T", StrMarker_Uv_Analysisname, False, False)
                    Else
                        DblUxMarkerT = Double.NaN
                        DblUyMarkerTvT = Double.NaN
                    End If

                    strChart = strChart & vbCrLf & Xml_Chart波形_安全(DT結果Uv, "DT応答スペクトル_結果Uv", x軸TorF表示, DT結果Uv.Columns(i + 2).ColumnName, x軸TorF表示, strUvAnalysisName, _
                                               strXaxis, "速度(m/s)", _
                                               UaUvUdメモリY_Min, UaUvUdメモリY_Max, UaUvUdメモリX_Min, UaUvUdメモリX_Max, 0, 0, 0, 0, 0, 0, x軸対数表示, y軸対数表示, DblUxMarkerT, DblUyMarkerTvT)
                End If
            Next
        End If
        'グラフcorrected無しでの修正
        If DTケース名.Rows.Count > 0 Then
            strChart = strChart & vbCrLf & Xml_Linebreak()
            ' Index 2 selects the displacement settings. The limits from the velocity section are
            ' replaced here before any displacement chart is built.
            Y軸X軸設定(DT_ChartSetting, 2, y軸対数表示, x軸対数表示, UaUvUdメモリX_Max, UaUvUdメモリX_Min, UaUvUdメモリY_Max, UaUvUdメモリY_Min)
            For i As Integer = 0 To DTケース名.Rows.Count - 1
                If Not IsNumeric(DTケース名(i).Item("ケース名")) = True Then
                    Dim DblUdMaxTempUd As Double = CDbl(DT最大値(i).Item("Ud_Max"))
                    Dim DblUdTaMax As Double
                    If x軸TorF表示 = "T" Then
                        DblUdTaMax = CDbl(DT最大値(i).Item("Ud_Max_T"))
                    Else
                        DblUdTaMax = 逆数(CDbl(DT最大値(i).Item("Ud_Max_T")))
                    End If
                    Dim strSoListNoName As String = "層No." & DTケース名(i).Item("層").ToString
                    Dim strEF_E As String = IIf(DTケース名(i).Item("EForE").ToString = "EF", "  複合波E+F", "  入射波E").ToString
                    Dim strHname As String = "  減衰定数h=" & CDbl(DTケース名(i).Item("減衰")).ToString("0.0%")
                    ' Displacement maxima are labelled in metres. The occurrence label still
                    ' follows the period/frequency choice made at the top.
                    Dim strUdMaxStr As String = "    MAX = " & DblUdMaxTempUd.ToString("0.000") & " m "
                    Dim strUdTimeStr As String = strT & DblUdTaMax.ToString("0.000") & strSuf
                    Dim strUdAnalysisName As String = "変位  " & strSoListNoName & strEF_E & strHname & vbCrLf & strUdMaxStr & strUdTimeStr

                    Dim DblUxMarkerT As Double
                    Dim DblUyMarkerTdT As Double
                    If i < DTグラフマーカー.Rows.Count AndAlso DTグラフマーカー(i).IsNull("T_Ud") = False Then
                        Dim StrMarker_Ud_Analysisname As String = DTケース名(i).Item("ケース名")
                        Dim DblMarker_T_Ud As Double = DTグラフマーカー(i).Item("T_Ud")
                        DblUxMarkerT = DTグラフマーカー(i).Item(x軸TorF表示 & "_Ud")
                        DblUyMarkerTdT = マーカーY値取得(DT結果Ud, DblMarker_T_Ud, "T", StrMarker_Ud_Analysisname, False, False)
                    Else
                        DblUxMarkerT = Double.NaN
                        DblUyMarkerTdT = Double.NaN
                    End If

                    strChart = strChart & vbCrLf & Xml_Chart波形_安全(DT結果Ud, "DT応答スペクトル_結果Ud", x軸TorF表示, DT結果Ud.Columns(i + 2).ColumnName, x軸TorF表示, strUdAnalysisName, _
                                               strXaxis, "変位(m)", _
                                               UaUvUdメモリY_Min, UaUvUdメモリY_Max, UaUvUdメモリX_Min, UaUvUdメモリX_Max, 0, 0, 0, 0, 0, 0, x軸対数表示, y軸対数表示, DblUxMarkerT, DblUyMarkerTdT)
                End If
            Next
        End If

        ' The result is the linebreak and chart strings of all three sections, concatenated in
        ' acceleration, velocity, displacement order.
        Return strChart
    End Function
#End Region

#Region "時刻歴応答解析"

    ''' <summary>
    ''' All three flags are cleared first, so the caller's previous values never survive a call.
    ''' </summary>
    Private Sub 時刻歴_ケース有無flg(ByRef flg_EF As Boolean, ByRef flg_EE As Boolean, ByRef flg_γτ As Boolean, DTケース As DataTable)
        flg_EF = False
        flg_EE = False
        flg_γτ = False
        ' DTケース must hold at least 層数 rows. Each loop stops at the first numeric cell, so a flag
        ' is True when any of those rows holds a number in its column.
        For intI = 0 To 層数 - 1
            If IsNumeric(DTケース(intI).Item("UavdEF")) Then
                flg_EF = True
                Exit For
            End If
        Next
        For intI = 0 To 層数 - 1
            If IsNumeric(DTケース(intI).Item("UavdEE")) Then
                flg_EE = True
                Exit For
            End If
        Next
        ' The γτ column is checked independently of the two wave columns, so any combination of
        ' flags can result.
        For intI = 0 To 層数 - 1
            If IsNumeric(DTケース(intI).Item("γτ")) Then
                flg_γτ = True
                Exit For
            End If
        Next
    End Sub
#End Region
End Module
