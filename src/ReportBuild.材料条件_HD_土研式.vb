' Builds the report-layout XML fragments that describe the soil material model of one layer. There
' are three variants: the HD model, the 土研式 sandy-soil model and the 土研式 alluvial-clay model. Each
' function appends formula and parameter textboxes, constant tables and a G/Gmax–h chart to one
' string. Placement depends on the module-level indent, set to 3.0 for formulas and the chart and
' to 4.0 for definitions and tables, so each function resets it before every group. The chart is
' bound to the report data table "DT材料表" plus the 1-based layer number, which must already be
' filled.
Imports Microsoft.Reporting.WinForms

Partial Module ReportBuild

    ''' <summary>
    ''' Returns the HD-model block for material row 材i. Option flags are always read from row 0 of
    ''' the table, while parameter values come from row 材i.
    ''' </summary>
    Private Function 材料条件_HDモデル(DTMatモデル As DataTable, 層i As Integer, 材i As Integer) As String

        indent = 3.0

        Dim xmlstr As String = vbCrLf & Xml_Textbox("G/Gmax = 1 ／ (1 + γ/γr)", lineH, 14, "ＭＳ 明朝", 10)

        ' hmin may be non-numeric or missing. Only a numeric value above zero adds the lower-bound
        ' clause to the formula and the hmin line further down.
        Dim hmin = DTMatモデル(材i)("hmin")
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            xmlstr &= vbCrLf & Xml_Textbox("h = hmax・(1 - G/Gmax) (h ≧ hmin)", lineH, 14, "ＭＳ 明朝", 10)
        Else
            xmlstr &= vbCrLf & Xml_Textbox("h = hmax・(1 - G/Gmax)", lineH, 14, "ＭＳ 明朝", 10)
        End If

        xmlstr &= vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)

        indent = 4.0
        xmlstr &= vbCrLf & Xml_Textbox("G/Gmax：せん断剛性比( )", lineH, 10, "ＭＳ 明朝", 10)

        xmlstr &= vbCrLf & Xml_Textbox("γ    ：せん断ひずみ( )", lineH, 10, "ＭＳ 明朝", 10)

        Dim 基準ひずみ As Double = DTMatモデル(材i)("基準ひずみ")
        Dim Gmax, c, φ, σv As Double
        Dim hmax As Double
        Dim chartDt As String
        ' Chooses how γr is explained. When RB_γr直接 is 0, the stored value is printed alone.
        ' Otherwise, if CB_γr推定 is off, it is printed as τmax/Gmax with stored values. If it is
        ' on, τmax is derived from c, φ and σv.
        If CInt(DTMatモデル(0)("RB_γr直接")) = 0 Then
            xmlstr &= vbCrLf & Xml_Textbox($"γr   ：基準ひずみ( )  γr  = {基準ひずみ:0.000e+0}( )", lineH, 14, "ＭＳ 明朝", 10)
        ElseIf Not CBool(DTMatモデル(0)("CB_γr推定")) Then
            Dim τmax As Double
            Gmax = DTMatモデル(材i)("Gmax")
            τmax = DTMatモデル(材i)("τmax")
            xmlstr &= vbCrLf & Xml_Textbox($"γr   ：基準ひずみ( )  γr = τmax ／ Gmax = {基準ひずみ:0.000e+0}( )", lineH, 14, "ＭＳ 明朝", 10)
            xmlstr &= vbCrLf & Xml_Textbox($"   Gmax：せん断剛性(kN/m²)   Gmax = {Gmax:0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
            xmlstr &= vbCrLf & Xml_Textbox($"  τmax：せん断強度(kN/m²)  τmax = {τmax:0.0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
        Else
            Dim N, σmax As Double
            N = DTMatモデル(材i)("N値")
            c = DTMatモデル(材i)("c")
            φ = DTMatモデル(材i)("φ")
            σv = DTMatモデル(材i)("σv")
            Gmax = DTMatモデル(材i)("Gmax")
            σmax = c + σv * Math.Tan(φ / 180 * Math.PI)
            xmlstr &= vbCrLf & Xml_Textbox($"γr   ：基準ひずみ( )  γr = τmax ／ Gmax = {基準ひずみ:0.000e+0}( )", lineH, 14, "ＭＳ 明朝", 10)
            xmlstr &= vbCrLf & Xml_Textbox($"  τmax：せん断強度(kN/m²)  τmax = c + σv・tanφ = {σmax:0.0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
            xmlstr &= vbCrLf & Xml_Textbox($"   Gmax：せん断剛性(kN/m²)   Gmax = {Gmax:0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
            ' N is printed only when c or φ was estimated from it.
            If CBool(DTMatモデル(0)("CB_c推定")) OrElse CBool(DTMatモデル(0)("CB_φ推定")) Then
                xmlstr &= vbCrLf & Xml_Textbox($"     N ：N値  N = {N:0.0}", lineH, 14, "ＭＳ 明朝", 10)
            End If
            If Not CBool(DTMatモデル(0)("CB_c推定")) Then
                xmlstr &= vbCrLf & Xml_Textbox($"     c ：土の粘着力(kN/m²)        c = {c:0.0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
            Else
                ' qu is computed here only for display, for example N = 8 gives 100.0. The c shown
                ' on the next line is the stored column value.
                Dim Qu As Double = 12.5 * N
                xmlstr &= vbCrLf & Xml_Textbox($"    qu ：土の一軸圧縮強度(kN/m²) qu = 12.5・N = {Qu:0.0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
                xmlstr &= vbCrLf & Xml_Textbox($"     c ：土の粘着力(kN/m²)        c = qu ／ 2 = {c:0.0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
            End If
            If Not CBool(DTMatモデル(0)("CB_φ推定")) Then
                xmlstr &= vbCrLf & Xml_Textbox($"    φ ：土の内部摩擦角(度)      φ = {φ:0.0}(度)", lineH, 10, "ＭＳ 明朝", 10)
            Else
                xmlstr &= vbCrLf & Xml_Textbox($"    φ ：土の内部摩擦角(度)      φ = √(20・N) + 15 = {φ:0.0}(度)", lineH, 14, "ＭＳ 明朝", 10)
            End If
            xmlstr &= vbCrLf & Xml_Textbox($"    σv：鉛直有効応力(kN/m²)    σv = {σv:0.0}(kN/m²)", lineH, 14, "ＭＳ 明朝", 10)
        End If

        hmax = DTMatモデル(材i)("hmax")
        xmlstr &= vbCrLf & Xml_Textbox("h     ：減衰定数(%)", lineH, 10, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox($"hmax  ：最大減衰定数(%) hmax = {hmax:0.0}(%)", lineH, 14, "ＭＳ 明朝", 10)
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            Dim hmin_val As Double = CDbl(hmin)
            xmlstr &= vbCrLf & Xml_Textbox($"hmin  ：最小減衰定数(%) hmin = {hmin_val:0.0}(%)", lineH, 14, "ＭＳ 明朝", 10)
        End If

        ' The HD chart always spans strains from 1e-6 to 0.1.
        Dim 最大ひずみ = 0.1
        Dim 最小ひずみ = 0.000001

        ' The y-axis limit comes from hmax through CeilingMath with step 5. A positive hmin above
        ' that limit replaces it, so the hmin line stays on the chart.
        Dim 最大率 = Mod_func.CeilingMath(hmax, 5)
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 最大率 Then
            最大率 = Mod_func.CeilingMath(CDbl(hmin), 5)
        End If

        ' Layer index 0 maps to table "DT材料表1".
        chartDt = $"DT材料表{層i + 1}"
        indent = 3.0
        xmlstr &= vbCrLf & Xml_Chart材料(chartDt, 最大ひずみ, 最小ひずみ, 最大率)

        Return xmlstr
    End Function

    ''' <summary>
    ''' Returns the 土研式 sandy-soil block: formula, mean stress, a two-part A/B constant table,
    ''' damping parameters and chart.
    ''' </summary>
    Private Function 材料条件_土研式モデル_砂質土(DTMat土研砂質土 As DataTable, 層i As Integer, 材i As Integer) As String
        indent = 3.0

        Dim xmlstr As String = vbCrLf & Xml_Textbox("G/Gmax = A・σm ^ B", lineH, 10, "ＭＳ 明朝", 10)

        Dim hmin = DTMat土研砂質土(材i)("hmin")
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            xmlstr &= vbCrLf & Xml_Textbox("h = hmax・(1 - G/Gmax) (h ≧ hmin)", lineH, 14, "ＭＳ 明朝", 10)
        Else
            xmlstr &= vbCrLf & Xml_Textbox("h = hmax・(1 - G/Gmax)", lineH, 14, "ＭＳ 明朝", 10)
        End If

        xmlstr &= vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)

        indent = 4.0
        xmlstr &= vbCrLf & Xml_Textbox("G/Gmax：せん断剛性比( )", lineH, 10, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox("σm    ：平均有効主応力(kg/cm²)", lineH, 10, "ＭＳ 明朝", 10)
        ' Dividing by 98 converts kN/m² to kg/cm². For example σv = 98 gives 1.000, and with Ko =
        ' 0.5 the result is σm = (1 + 1)/3 = 0.667.
        Dim σv As Double = DTMat土研砂質土(材i)("σv") / 98
        Dim Ko As Double = DTMat土研砂質土(材i)("Ko")
        Dim σm As Double = (σv + 2 * Ko * σv) / 3
        xmlstr &= vbCrLf & Xml_Textbox($"        σm = (σv + 2・Ko・σv)／3 = {σm:0.000}(kg/cm²)", lineH, 14, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox($"        σv：鉛直有効応力(kg/cm²)  σv = {σv:0.000}(kg/cm²)", lineH, 14, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox($"         Ko：静止土圧係数 Ko = {Ko:0.000}", lineH, 14, "ＭＳ 明朝", 10)

        xmlstr &= vbCrLf & Xml_Textbox("A,B   ：定数", lineH, 14, "ＭＳ 明朝", 10)
        ' The table has n + 1 columns. Column 0 holds the row labels and columns 1..n hold values,
        ' all 1.5 wide.
        Dim n As Integer = 16
        Dim w(n) As Double
        w(0) = 1.5
        For i = 0 To n - 1 : w(i + 1) = 1.5 : Next
        Dim dt(2)() As String
        ReDim dt(0)(n), dt(1)(n), dt(2)(n)
        dt(0)(0) = "γ( )" : dt(1)(0) = "A   " : dt(2)(0) = "B   "
        For i = 0 To n - 1
            Dim ひずみγ As Double = Matモデル_土研砂質土_定数("", i)
            Dim A, B As Double
            A = Matモデル_土研砂質土_定数("", i)
            B = Matモデル_土研砂質土_定数("", i)
            dt(0)(i + 1) = String.Format("{0:0.00E+0}", ひずみγ)
            dt(1)(i + 1) = String.Format("{0:0.000}", A)
            dt(2)(i + 1) = String.Format("{0:0.000}", B)
        Next
        ' Columns are split into tables of at most 8 value columns. With n = 16 this gives two
        ' tables, covering columns 1–8 and 9–16, and i2 is clamped to n for a partial last table.
        Dim 表回数 As Integer = CInt(Math.Ceiling(n / 8))
        indent = 4.0
        For ii = 0 To 表回数 - 1
            Dim i1 As Integer = 1 + 8 * ii
            Dim i2 As Integer = 8 + 8 * ii
            If i2 > n Then i2 = n
            xmlstr &= vbCrLf & Xml_Tablix材料(dt, w, i1, i2)
        Next

        Dim hmax As Double

        hmax = DTMat土研砂質土(材i)("hmax")

        xmlstr &= vbCrLf & Xml_Textbox("γ     ：せん断ひずみ( )", lineH, 10, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox("h     ：減衰定数(%)", lineH, 14, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox($"hmax  ：最大減衰定数(%)  hmax = {hmax:0.0}(%)", lineH, 14, "ＭＳ 明朝", 10)
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            Dim hmin_val As Double = CDbl(hmin)
            xmlstr &= vbCrLf & Xml_Textbox($"hmin  ：最小減衰定数(%) hmin = {hmin_val:0.0}(%)", lineH, 14, "ＭＳ 明朝", 10)
        End If

        ' The chart's strain range is taken from the first and last entries of the constant table
        ' rather than fixed bounds.
        Dim 最大ひずみ = Matモデル_土研砂質土_定数("γ", n - 1)
        Dim 最小ひずみ = Matモデル_土研砂質土_定数("", 0)
        Dim 最大率 = Mod_func.CeilingMath(hmax, 5)
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 最大率 Then
            最大率 = Mod_func.CeilingMath(CDbl(hmin), 5)
        End If

        Dim chartDt As String
        chartDt = $"DT材料表{層i + 1}"
        indent = 3.0
        xmlstr &= vbCrLf & Xml_Chart材料(chartDt, 最大ひずみ, 最小ひずみ, 最大率)
        Return xmlstr
    End Function

    ''' <summary>
    ''' Returns the 土研式 alluvial-clay block. It uses two strain ranges for G/Gmax and shows the
    ''' default damping curve read back from the report data set, so DS_Report must already hold the
    ''' layer's chart table.
    ''' </summary>
    Private Function 材料条件_土研式モデル_沖積粘土(DTMat土研沖積粘土 As DataTable, 層i As Integer, 材i As Integer, DS_Report As DS_Report) As String
        indent = 3.0

        ' Below 5x10^-4 the ratio follows A・σm^B. Above it, the value at 5x10^-4 is scaled by K.
        Dim xmlstr As String = vbCrLf & Xml_Textbox("G/Gmax = A・σm ^ B            [ひずみγ = 10^-6 ～ 5x10^-4]", lineH, 14, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox("G/Gmax = G/Gmax(γ=5x10^-4)・K [ひずみγ = 5x10^-4 ～ 2x10^-2]", lineH, 14, "ＭＳ 明朝", 10)

        Dim hmin = DTMat土研沖積粘土(材i)("hmin")
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            xmlstr &= vbCrLf & Xml_Textbox("h = 既定値 (h ≧ hmin)", lineH, 14, "ＭＳ 明朝", 10)
        Else
            xmlstr &= vbCrLf & Xml_Textbox("h = 既定値", lineH, 14, "ＭＳ 明朝", 10)
        End If

        xmlstr &= vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)

        indent = 4.0
        xmlstr &= vbCrLf & Xml_Textbox("G/Gmax：せん断剛性比( )", lineH, 10, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox("σm    ：平均有効主応力(kg/cm²)", lineH, 10, "ＭＳ 明朝", 10)
        ' Same kN/m² to kg/cm² conversion and σm formula as the sandy-soil block.
        Dim σv As Double = DTMat土研沖積粘土(材i)("σv") / 98
        Dim Ko As Double = DTMat土研沖積粘土(材i)("Ko")
        Dim σm As Double = (σv + 2 * Ko * σv) / 3
        xmlstr &= vbCrLf & Xml_Textbox($"        σm = (σv + 2・Ko・σv)／3 = {σm:0.000}(kg/cm²)", lineH, 14, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox($"        σv：鉛直有効応力(kg/cm²)  σv = {σv:0.000}(kg/cm²)", lineH, 14, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox($"         Ko：静止土圧係数 Ko = {Ko:0.000}", lineH, 14, "ＭＳ 明朝", 10)


        xmlstr &= vbCrLf & Xml_Textbox("A,B,K ：定数", lineH, 14, "ＭＳ 明朝", 10)
        ' One table of eight value columns. The A and B constants are read at indices 1 through 8.
        Dim n As Integer = 8
        Dim w(n) As Double
        w(0) = 1.5
        For i = 0 To n - 1 : w(i + 1) = 1.5 : Next
        Dim dt(2)() As String
        ReDim dt(0)(n), dt(1)(n), dt(2)(n)
        dt(0)(0) = "γ( )" : dt(1)(0) = "A   " : dt(2)(0) = "B   "
        For i = 0 To n - 1
            Dim ひずみγ As Double = Matモデル_土研沖積粘土_定数("γ", i + 1)
            Dim A As Double = Matモデル_土研沖積粘土_定数("A", i + 1)
            Dim B As Double = Matモデル_土研沖積粘土_定数("B", i + 1)
            dt(0)(i + 1) = String.Format("{0:0.00E+0}", ひずみγ)
            dt(1)(i + 1) = String.Format("{0:0.000}", A)
            dt(2)(i + 1) = String.Format("{0:0.000}", B)
        Next
        xmlstr &= vbCrLf & Xml_Tablix材料(dt, w, 1, -1)

        ' The jagged array is rebuilt with two rows for γ and K. The width array w from the A/B
        ' table is reused, since both tables have 8 value columns.
        ReDim dt(1)
        ReDim dt(0)(n), dt(1)(n)
        dt(0)(0) = "γ( )" : dt(1)(0) = "K   "
        For i = 0 To n - 1
            ' K is read at indices 8 through 15.
            Dim ひずみγ As Double = Matモデル_土研沖積粘土_定数("γ", i + 8)
            Dim K As Double = Matモデル_土研沖積粘土_定数("K", i + 8)
            dt(0)(i + 1) = String.Format("{0:0.00E+0}", ひずみγ)
            dt(1)(i + 1) = String.Format("{0:0.000}", K)
        Next
        xmlstr &= vbCrLf & Xml_Tablix材料(dt, w, 1, -1)

        xmlstr &= vbCrLf & Xml_Textbox("γ  ：せん断ひずみ( )", lineH, 10, "ＭＳ 明朝", 10)
        xmlstr &= vbCrLf & Xml_Textbox("h   ：減衰定数(%)", lineH, 14, "ＭＳ 明朝", 10)
        ' No hmax line is written here because h follows the default curve. hmin is still printed
        ' when it is a positive number.
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            Dim hmin_val As Double = CDbl(hmin)
            xmlstr &= vbCrLf & Xml_Textbox($"hmin：最小減衰定数(%) hmin = {hmin_val:0.0}(%)", lineH, 14, "ＭＳ 明朝", 10)
        End If

        ' The damping table is widened to 16 columns. Its values come from rows 0 to 15 of the
        ' chart data table, with columns "r" for strain and "h" for damping, so that table must
        ' have at least 16 rows.
        n = 16
        ReDim w(n)
        w(0) = 1.5
        For i = 0 To n - 1 : w(i + 1) = 1.5 : Next
        ReDim dt(1)
        ReDim dt(0)(n), dt(1)(n)
        dt(0)(0) = "γ( )" : dt(1)(0) = "h(%)"
        Dim chartDt As String
        chartDt = $"DT材料表{層i + 1}"
        For i = 0 To n - 1
            Dim ひずみγ As Double = DS_Report.Tables(chartDt)(i)("r")
            Dim h As Double = DS_Report.Tables(chartDt)(i)("h")
            dt(0)(i + 1) = String.Format("{0:0.00E+0}", ひずみγ)
            dt(1)(i + 1) = String.Format("{0:0.000}", h)
        Next
        ' As in the sandy-soil block, the 16 columns are printed as two tables of 8.
        Dim 表回数 As Integer = CInt(Math.Ceiling(n / 8))
        indent = 4.0
        For ii = 0 To 表回数 - 1
            Dim i1 As Integer = 1 + 8 * ii
            Dim i2 As Integer = 8 + 8 * ii
            If i2 > n Then i2 = n
            xmlstr &= vbCrLf & Xml_Tablix材料(dt, w, i1, i2)
        Next
        ' The chart's strain range is taken from the first and last rows of the data table.
        Dim 最大ひずみ As Double = DS_Report.Tables(chartDt)(n - 1)("r")
        Dim 最小ひずみ As Double = DS_Report.Tables(chartDt)(0)("r")
        ' Starting the maximum at 0 means the y-axis limit is never derived from a negative value.
        ' With a peak h of 12.3, for example, the limit becomes CeilingMath(12.3, 5).
        Dim 最大減衰定数 As Double = 0
        For i = 0 To n - 1
            最大減衰定数 = Math.Max(最大減衰定数, CDbl(DS_Report.Tables(chartDt)(i)("h")))
        Next
        Dim 最大率 As Double = Mod_func.CeilingMath(最大減衰定数, 5)

        indent = 3.0
        xmlstr &= vbCrLf & Xml_Chart材料(chartDt, 最大ひずみ, 最小ひずみ, 最大率)

        Return xmlstr

    End Function


End Module
