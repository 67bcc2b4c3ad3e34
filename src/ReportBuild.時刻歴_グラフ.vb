' Builds one report string of time-history charts and adds a helper that sets flags for which
' cases exist. 時刻歴_グラフ appends acceleration, velocity and displacement charts for each row of the
' Uavd case table, then shear strain, shear stress and τ-γ charts for each row of the γτ case
' table. Each group starts with the Xml_Linebreak output and takes its axis limits from a fixed
' row of the chart-setting table. The chart markup comes from Xml_Chart波形 and marker heights from
' Mod_func.マーカーY値取得. Row i of each case table is paired by position with row i of its maximum and
' marker tables.
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.Util
Imports Microsoft.Office.Interop
Imports NPOI.XSSF.UserModel
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.Util
Imports NPOI.HSSF.Record
Imports System.Globalization
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Partial Module ReportBuild

    ''' <summary>
    ''' Returns the concatenated chart markup, or an empty string when both case tables have no
    ''' rows. DT_ChartSetting needs at least three rows when Uavd cases exist and at least five when
    ''' γτ cases exist, because groups read rows 0 to 4. Each maximum table needs at least as many
    ''' rows as its case table.
    ''' </summary>
    Private Function 時刻歴_グラフ(ByVal DT結果Ua As DataTable, ByVal DT結果Uv As DataTable, ByVal DT結果Ud As DataTable,
                              ByVal DT結果γ As DataTable, ByVal DT結果τ As DataTable, ByVal DTケース名Uavd As DataTable, ByVal DTケース名γτ As DataTable,
                              ByVal DT最大値Uavd As DataTable, ByVal DT最大値γτ As DataTable, ByVal DTグラフマーカーUavd As DataTable, ByVal DTグラフマーカーγτ As DataTable, ByVal DT_ChartSetting As DataTable) As String

        ' Sets the module-level indent before any markup is built, so every chart call here sees
        ' the value 1.
        indent = 1

        Dim st As String = ""

        '加速度
        If DTケース名Uavd.Rows.Count > 0 Then
            st &= vbCrLf & Xml_Linebreak()

            ' Row 0 of the chart settings holds the acceleration limits; velocity uses row 1,
            ' displacement row 2, strain row 3 and stress row 4.
            Dim Xmax As Double = DT_ChartSetting(0)("Xmax線形軸用")
            Dim Xmin As Double = DT_ChartSetting(0)("Xmin線形軸用")
            Dim Ymax As Double = DT_ChartSetting(0)("Ymax線形軸用")
            Dim Ymin As Double = DT_ChartSetting(0)("Ymin線形軸用")


            ' One chart per case row. The same index reads the maximum table, so the rows must be
            ' in the same order as the case rows.
            For i As Integer = 0 To DTケース名Uavd.Rows.Count - 1
                Dim ケース名 As String = DTケース名Uavd(i)("ケース名").ToString
                Dim 最大値 As Double = DT最大値Uavd(i)("Ua_Max")
                Dim 最大値時刻 As Double = DT最大値Uavd(i)("Ua_Max_Time")
                Dim 層 As String = "層No." & DTケース名Uavd(i)("層").ToString
                ' Only the exact text "EF" selects the incident-plus-reflected label; any other
                ' value, including blank, gives the incident-wave label.
                Dim EForE As String = IIf(DTケース名Uavd(i)("EForE").ToString = "EF", "  複合波E+F", "  入射波E").ToString
                ' "0.000" uses the current culture and rounds to three decimals: 0.12345 becomes
                ' "0.123" where "." is the decimal separator. The vbCrLf in the title puts these
                ' maximum strings on a second line.
                Dim 最大値文字列1 As String = "    MAX = " & 最大値.ToString("0.000") & " m/s² "
                Dim 最大値文字列2 As String = "（発生時間" & 最大値時刻.ToString("0.000") & " s）"
                Dim タイトル As String = "加速度  " & 層 & EForE & vbCrLf & 最大値文字列1 & 最大値文字列2
                Dim flg As Double
                Dim Yp As Double

                ' The marker table may be shorter than the case table. The count check keeps the
                ' lookup in range, and a null time means this chart has no marker.
                If i < DTグラフマーカーUavd.Rows.Count AndAlso Not DTグラフマーカーUavd(i).IsNull("time_Ua") Then
                    flg = DTグラフマーカーUavd(i)("time_Ua")
                    Yp = Mod_func.マーカーY値取得(DT結果Ua, flg, "Time", ケース名, False, False)

                Else
                    ' NaN for both time and height is passed on as the sign for no marker point.
                    flg = Double.NaN
                    Yp = Double.NaN
                End If


                ' The result table goes to Xml_Chart波形 only by its name string. The DataTable
                ' itself is used here only for the marker height lookup.
                st &= vbCrLf & Xml_Chart波形("DT時刻歴_結果Ua", "Time", ケース名, "Time", タイトル, "時間(s)", "加速度(m/s²)", Xmin, Xmax, Ymin, Ymax, 0, 0, 0, 0, 0, 0, False, False, flg, Yp, 5, 15, False)
            Next
        End If


        '速度
        If DTケース名Uavd.Rows.Count > 0 Then
            st &= vbCrLf & Xml_Linebreak()

            ' Velocity repeats the acceleration pattern with Uv columns, row 1 settings and the
            ' time_Uv marker.
            Dim Xmax As Double = DT_ChartSetting(1)("Xmax線形軸用")
            Dim Xmin As Double = DT_ChartSetting(1)("Xmin線形軸用")
            Dim Ymax As Double = DT_ChartSetting(1)("Ymax線形軸用")
            Dim Ymin As Double = DT_ChartSetting(1)("Ymin線形軸用")

            For i As Integer = 0 To DTケース名Uavd.Rows.Count - 1
                Dim ケース名 As String = DTケース名Uavd(i)("ケース名").ToString
                Dim 最大値 As Double = DT最大値Uavd(i)("Uv_Max")
                Dim 最大値時刻 As Double = DT最大値Uavd(i)("Uv_Max_Time")
                Dim 層 As String = "層No." & DTケース名Uavd(i)("層").ToString
                Dim EForE As String = IIf(DTケース名Uavd(i)("EForE").ToString = "EF", "  複合波E+F", "  入射波E").ToString
                Dim 最大値文字列1 As String = "    MAX = " & 最大値.ToString("0.000") & " m/s "
                Dim 最大値文字列2 As String = "（発生時間" & 最大値時刻.ToString("0.000") & " s）"
                Dim タイトル As String = "速度  " & 層 & EForE & vbCrLf & 最大値文字列1 & 最大値文字列2
                Dim flg As Double
                Dim Yp As Double

                If i < DTグラフマーカーUavd.Rows.Count AndAlso Not DTグラフマーカーUavd(i).IsNull("time_Uv") Then
                    flg = DTグラフマーカーUavd(i)("time_Uv")
                    Yp = Mod_func.マーカーY値取得(DT結果Uv, flg, "Time", ケース名, False, False)

                Else
                    flg = Double.NaN
                    Yp = Double.NaN
                End If

                st &= vbCrLf & Xml_Chart波形("DT時刻歴_結果Uv", "Time", ケース名, "Time", タイトル, "時間(s)", "速度(m/s)", Xmin, Xmax, Ymin, Ymax, 0, 0, 0, 0, 0, 0, False, False, flg, Yp, 5, 15, False)
            Next
        End If


        '変位
        If DTケース名Uavd.Rows.Count > 0 Then
            st &= vbCrLf & Xml_Linebreak()

            ' Displacement repeats the pattern with Ud columns, row 2 settings and the time_Ud
            ' marker.
            Dim Xmax As Double = DT_ChartSetting(2)("Xmax線形軸用")
            Dim Xmin As Double = DT_ChartSetting(2)("Xmin線形軸用")
            Dim Ymax As Double = DT_ChartSetting(2)("Ymax線形軸用")
            Dim Ymin As Double = DT_ChartSetting(2)("Ymin線形軸用")

            For i As Integer = 0 To DTケース名Uavd.Rows.Count - 1
                Dim ケース名 As String = DTケース名Uavd(i)("ケース名").ToString
                Dim 最大値 As Double = DT最大値Uavd(i)("Ud_Max")
                Dim 最大値時刻 As Double = DT最大値Uavd(i)("Ud_Max_Time")
                Dim 層 As String = "層No." & DTケース名Uavd(i)("層").ToString
                Dim EForE As String = IIf(DTケース名Uavd(i)("EForE").ToString = "EF", "  複合波E+F", "  入射波E").ToString
                Dim 最大値文字列1 As String = "    MAX = " & 最大値.ToString("0.000") & " m "
                Dim 最大値文字列2 As String = "（発生時間" & 最大値時刻.ToString("0.000") & " s）"
                Dim タイトル As String = "変位  " & 層 & EForE & vbCrLf & 最大値文字列1 & 最大値文字列2
                Dim flg As Double
                Dim Yp As Double

                If i < DTグラフマーカーUavd.Rows.Count AndAlso Not DTグラフマーカーUavd(i).IsNull("time_Ud") Then
                    flg = DTグラフマーカーUavd(i)("time_Ud")
                    Yp = Mod_func.マーカーY値取得(DT結果Ud, flg, "Time", ケース名, False, False)

                Else
                    flg = Double.NaN
                    Yp = Double.NaN
                End If

                st &= vbCrLf & Xml_Chart波形("DT時刻歴_結果Ud", "Time", ケース名, "Time", タイトル, "時間(s)", "変位(m)", Xmin, Xmax, Ymin, Ymax, 0, 0, 0, 0, 0, 0, False, False, flg, Yp, 5, 15, False)
            Next
        End If

        'せん断ひずみ

        Dim yminγu As Double
        ' These two values hold the strain chart's Y limits so the τ-γ chart can reuse them as its
        ' X limits. They are set only inside the strain block, which runs under the same row-count
        ' condition as the τ-γ block.
        Dim ymaxγu As Double

        If DTケース名γτ.Rows.Count > 0 Then
            st &= vbCrLf & Xml_Linebreak()

            ' The strain and stress charts loop over the γτ case table, which can differ in length
            ' from the Uavd case table.
            Dim Xmax As Double = DT_ChartSetting(3)("Xmax線形軸用")
            Dim Xmin As Double = DT_ChartSetting(3)("Xmin線形軸用")
            Dim Ymax As Double = DT_ChartSetting(3)("Ymax線形軸用")
            Dim Ymin As Double = DT_ChartSetting(3)("Ymin線形軸用")


            For i As Integer = 0 To DTケース名γτ.Rows.Count - 1
                Dim ケース名 As String = DTケース名γτ(i)("ケース名").ToString
                Dim 最大値 As Double = DT最大値γτ(i)("γ_Max")
                Dim 最大値時刻 As Double = DT最大値γτ(i)("γ_Max_Time")
                Dim 層 As String = "層No." & DTケース名γτ(i)("層").ToString
                ' Strain uses four significant digits with the invariant culture instead of three
                ' decimals. For example, 0.00123456 becomes "0.001235" and 12.0 becomes "12", with
                ' no trailing zeros.
                Dim 最大値文字列1 As String = "    MAX = " & 最大値.ToString("G4", CultureInfo.InvariantCulture) & " "
                Dim 最大値文字列2 As String = "（発生時間" & 最大値時刻.ToString("0.000") & " s）"
                Dim タイトル As String = "せん断ひずみγ  " & 層 & vbCrLf & 最大値文字列1 & 最大値文字列2
                Dim flg As Double
                Dim Yp As Double

                ' The marker time comes from the γτ marker table, guarded the same way as the Uavd
                ' markers.
                If i < DTグラフマーカーγτ.Rows.Count AndAlso Not DTグラフマーカーγτ(i).IsNull("time_γ") Then
                    flg = DTグラフマーカーγτ(i)("time_γ")
                    Yp = Mod_func.マーカーY値取得(DT結果γ, flg, "Time", ケース名, False, False)

                Else
                    flg = Double.NaN
                    Yp = Double.NaN
                End If

                st &= vbCrLf & Xml_Chart波形("DT時刻歴_結果γ", "Time", ケース名, "Time", タイトル, "時間(s)", "γ( )", Xmin, Xmax, Ymin, Ymax, 0, 0, 0, 0, 0, 0, False, False, flg, Yp, 5, 15, False)

            Next

            ' The strain chart's Y range becomes the X range of the later τ-γ chart.
            yminγu = Ymin
            ymaxγu = Ymax
        End If

        'せん断応力
        If DTケース名γτ.Rows.Count > 0 Then
            st &= vbCrLf & Xml_Linebreak()

            ' After this loop, Ymin and Ymax from row 4 are still in scope and become the Y range
            ' of the τ-γ chart.
            Dim Xmax As Double = DT_ChartSetting(4)("Xmax線形軸用")
            Dim Xmin As Double = DT_ChartSetting(4)("Xmin線形軸用")
            Dim Ymax As Double = DT_ChartSetting(4)("Ymax線形軸用")
            Dim Ymin As Double = DT_ChartSetting(4)("Ymin線形軸用")


            For i As Integer = 0 To DTケース名γτ.Rows.Count - 1
                Dim ケース名 As String = DTケース名γτ(i)("ケース名").ToString
                Dim 最大値 As Double = DT最大値γτ(i)("τ_Max")
                Dim 最大値時刻 As Double = DT最大値γτ(i)("τ_Max_Time")
                Dim 層 As String = "層No." & DTケース名γτ(i)("層").ToString
                Dim 最大値文字列1 As String = "    MAX = " & 最大値.ToString("0.000") & " kN/m² "
                Dim 最大値文字列2 As String = "（発生時間" & 最大値時刻.ToString("0.000") & " s）"
                Dim タイトル As String = "せん断応力τ  " & 層 & vbCrLf & 最大値文字列1 & 最大値文字列2
                Dim flg As Double
                Dim Yp As Double

                If i < DTグラフマーカーγτ.Rows.Count AndAlso Not DTグラフマーカーγτ(i).IsNull("time_τ") Then
                    flg = DTグラフマーカーγτ(i)("time_τ")
                    Yp = Mod_func.マーカーY値取得(DT結果τ, flg, "Time", ケース名, False, False)

                Else
                    flg = Double.NaN
                    Yp = Double.NaN
                End If

                st &= vbCrLf & Xml_Chart波形("DT時刻歴_結果τ", "Time", ケース名, "Time", タイトル, "時間(s)", "τ(kN/m²)", Xmin, Xmax, Ymin, Ymax, 0, 0, 0, 0, 0, 0, False, False, flg, Yp, 5, 15, False)


            Next


            ' A second pass over the same cases draws the τ-γ chart for each layer after all the
            ' stress time-history charts.
            st &= vbCrLf & Xml_Linebreak()
            For i As Integer = 0 To DTケース名γτ.Rows.Count - 1
                Dim ケース名 As String = DTケース名γτ(i)("ケース名").ToString
                Dim τ最大値 As Double = DT最大値γτ(i)("τ_Max")
                Dim γ最大値 As Double = DT最大値γτ(i)("γ_Max")
                ' The τ maximum time is read but not used in this title, which shows only the τ
                ' and γ maxima, each on its own line.
                Dim 最大値時刻 As Double = DT最大値γτ(i)("τ_Max_Time")
                Dim 層 As String = "層No." & DTケース名γτ(i)("層").ToString
                Dim 最大値文字列1 As String = "    MAX(τ) = " & τ最大値.ToString("0.000") & " kN/m² "
                Dim 最大値文字列2 As String = "    MAX(γ) = " & γ最大値.ToString("G4", CultureInfo.InvariantCulture) & " "
                Dim タイトル As String = "せん断応力τ-せん断ひずみγ関係  " & 層 & vbCrLf & 最大値文字列1 & vbCrLf & 最大値文字列2

                ' The X and Y series are the case name plus "γ" and the case name plus "τ" from
                ' the τ-γ table. No marker is passed, and the last numeric arguments differ from
                ' the waveform charts (7.5 and 10.0 instead of 5 and 15).
                st &= vbCrLf & Xml_Chart波形("DT時刻歴_結果τγ", ケース名 & "γ", ケース名 & "τ", "Time", タイトル, "γ( )", "τ(kN/m²)", yminγu, ymaxγu, Ymin, Ymax, 0, 0, 0, 0, 0, 0, False, False, Double.NaN, Double.NaN, 7.5, 10.0, False)
            Next
        End If

        ' Every section is appended in a fixed order: acceleration, velocity, displacement,
        ' strain, stress, then τ-γ.
        Return st
    End Function

    ''' <summary>
    ''' All three flags are reset to False before scanning, so a table with no numeric entries
    ''' clears any earlier True. DTケース must have at least 層数 rows.
    ''' </summary>
    Private Sub フーリエスペクトル_ケース有無flg(ByRef ケース有無_EF As Boolean, ByRef ケース有無_EE As Boolean, ByRef ケース有無_γτ As Boolean, ByVal DTケース As DataTable)

        ケース有無_EF = False
        ケース有無_EE = False
        ケース有無_γτ = False

        ' Each scan stops at the first row whose column passes IsNumeric; blank or non-numeric
        ' cells leave the flag False.
        For i As Integer = 0 To 層数 - 1
            If IsNumeric(DTケース(i)("UavdEF")) Then
                ケース有無_EF = True
                Exit For
            End If
        Next

        ' Same scan for the incident-wave (EE) column.
        For i As Integer = 0 To 層数 - 1
            If IsNumeric(DTケース(i)("UavdEE")) Then
                ケース有無_EE = True
                Exit For
            End If
        Next

        ' Same scan for the γτ column, covering the strain and stress cases.
        For i As Integer = 0 To 層数 - 1
            If IsNumeric(DTケース(i)("γτ")) Then
                ケース有無_γτ = True
                Exit For
            End If
        Next
    End Sub
End Module
