' Builds chart XML from the caller's dataset, or from a placeholder dataset when the source table
' fails the valid-data check.
Option Strict Off
Option Explicit On

Imports Microsoft.Reporting.WinForms
Imports NPOI.OpenXmlFormats.Dml.Diagram
Imports NPOI.SS.Formula.Functions
Imports System.Math

Partial Module ReportBuild
    Private Function Xml_Chart波形_安全(DT元 As DataTable, DTname As String, Xname As String, Yname As String, Sortname As String, Titlename As String, AxisXname As String, AxisYname As String,
                                 Xmin As Double, Xmax As Double, Ymin As Double, Ymax As Double,
                                 X軸主間隔 As Double, X軸副間隔 As Double, Y軸主間隔 As Double, Y軸副間隔 As Double, X軸オフセット As Double, Y軸オフセット As Double,
                               XLog As Boolean, YLog As Boolean, MarkerX As Double, MarkerY As Double) As String
        ' The check gets the source table, both column names and the log-axis flags.
        If Mod_func.有効データ有り(DT元, Xname, Yname, XLog, YLog) Then
            Return Xml_Chart波形(DTname, Xname, Yname, Sortname, Titlename, AxisXname, AxisYname, Xmin, Xmax, Ymin, Ymax, X軸主間隔, X軸副間隔, Y軸主間隔, Y軸副間隔, X軸オフセット, Y軸オフセット,
                              XLog, YLog, MarkerX, MarkerY, 5.0, 15.0, False)
        Else
            ' Without valid data, the placeholder table and its X and Y columns replace the
            ' caller's names, both markers become NaN and the last argument is True, while titles,
            ' limits and intervals stay the caller's.
            Return Xml_Chart波形("DTダミー", "X", "Y", "X", Titlename, AxisXname, AxisYname, Xmin, Xmax, Ymin, Ymax, X軸主間隔, X軸副間隔, Y軸主間隔, Y軸副間隔, X軸オフセット, Y軸オフセット,
                              XLog, YLog, Double.NaN, Double.NaN, 5.0, 15.0, True)
        End If
    End Function

End Module
