' Builds report layout fragments that describe one soil layer's nonlinear material conditions, as
' text lines followed by a table and/or a chart. Each function concatenates Xml_Textbox,
' Xml_Tablix材料 and Xml_Chart材料 output into one string, starting each piece with vbCrLf. The shared
' indent field is reset before each group of calls, so the order of assignments and calls matters.
' Table and chart data come from the DataTable "DT材料表" plus the one-based layer number in
' DS_Report. Option Strict Off is what lets Object cell values be assigned to Double and passed to
' Math.Max without explicit casts.
Option Strict Off

Partial Module ReportBuild

    ''' <summary>
    ''' Picks the hmin column from one of three material tables by matching モデル exactly against
    ''' three model strings, always indexing row 材i. Any other string gives hmin = 0, so the hmin
    ''' lines are left out.
    ''' </summary>
    Private Function 材料条件_土研式モデル_洪積粘土(
                        DTMat土研洪積粘土 As DataTable,
                        DTMat建築砂 As DataTable,
                        DTMat建築粘土 As DataTable,
                        層i As Integer, 材i As Integer,
                        DS_Report As DS_Report,
                        モデル As String) As String
        材料条件_土研式モデル_洪積粘土 = vbNullString

        indent = 3
        Dim s As String = vbCrLf & Xml_Textbox("γ    ：せん断ひずみ( ) 既定値", lineH, 10, "ＭＳ 明朝", 10)
        s &= vbCrLf & Xml_Textbox("G/Gmax：せん断剛性比( ) 既定値", lineH, 10, "ＭＳ 明朝", 10)

        Dim hmin As Object
        Select Case モデル
            Case "非線形(土研式モデル,洪積粘土)"
                hmin = DTMat土研洪積粘土(材i).Item("hmin")
            Case "非線形(建築基準法モデル,砂)"
                hmin = DTMat建築砂(材i).Item("hmin")
            Case "非線形(建築基準法モデル,粘土)"
                hmin = DTMat建築粘土(材i).Item("hmin")
            Case Else
                hmin = 0
        End Select

        ' IsNumeric screens out DBNull or text cells before CDbl. A zero or negative hmin is
        ' treated the same as a missing one.
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            Dim h_min As Double = CDbl(hmin)
            s &= vbCrLf & Xml_Textbox("h     ：減衰定数(%)   既定値 (h ≧ hmin)", lineH, 14, "ＭＳ 明朝", 10)
            s &= vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)
            indent = 4
            s &= vbCrLf & Xml_Textbox(String.Format("hmin：最小減衰定数(%) hmin = {0:0.0}(%)", h_min), lineH, 14, "ＭＳ 明朝", 10)
        Else
            s &= vbCrLf & Xml_Textbox("h     ：減衰定数(%)   既定値", lineH, 14, "ＭＳ 明朝", 10)
        End If

        ' 層i is zero-based, so layer 0 reads table "DT材料表1".
        Dim DT材料表 As String = String.Format("DT材料表{0}", 層i + 1)
        Dim n As Integer = DS_Report.Tables(DT材料表).Rows.Count
        ' With no rows, only the text lines are returned, without a table or chart.
        If n = 0 Then Return s
        'tablix材料
        Dim ColWidth(n) As Double
        ' There are n+1 widths: index 0 is the label column (2) and indices 1..n are the data
        ' columns (1.5 each), matching the tablixCell layout.
        ColWidth(0) = 2
        For i As Integer = 0 To n - 1
            ColWidth(i + 1) = 1.5
        Next
        ' Jagged array of 3 rows (γ, G/Gmax, h) by n+1 cells. Cell 0 holds the row label and cell
        ' j+1 holds data row j.
        Dim tablixCell(2)() As String
        tablixCell(0) = New String(n) {}
        tablixCell(1) = New String(n) {}
        tablixCell(2) = New String(n) {}
        tablixCell(0)(0) = "γ( )"
        tablixCell(1)(0) = "G/Gmax( )"
        tablixCell(2)(0) = "h(%)"
        For j As Integer = 0 To n - 1
            Dim r As Double = DS_Report.Tables(DT材料表)(j).Item("r")
            Dim G_Gmax As Double = DS_Report.Tables(DT材料表)(j).Item("G_Gmax")
            Dim h As Double = DS_Report.Tables(DT材料表)(j).Item("h")
            tablixCell(0)(j + 1) = String.Format("{0:0.00E+0}", r)
            tablixCell(1)(j + 1) = String.Format("{0:0.000}", G_Gmax)
            tablixCell(2)(j + 1) = String.Format("{0:0.000}", h)
        Next
        '8列のテーブルに分割 
        Dim t As Integer = System.Math.Ceiling(n / 8)
        '列ループ
        indent = 3
        ' Columns are split into tables of 8. For example, n = 19 gives t = Ceiling(2.375) = 3,
        ' covering columns 1–8, 9–16 and 17–19, with E_Col clamped at n.
        For i As Integer = 0 To t - 1
            Dim S_Col As Integer = 1 + 8 * i
            Dim E_Col As Integer = 8 + 8 * i
            If E_Col > n Then
                E_Col = n
            End If

            s &= vbCrLf & Xml_Tablix材料(
                                        tablixCell,
                                        ColWidth,
                                        S_Col,
                                        E_Col
                                        )
        Next

        ' rMax and rMin start at the opposite extremes so the first row sets both. _hMax starts at
        ' 0, so the chart's h bound never drops below the value CeilingMath returns for 0.
        Dim rMax As Double = Double.MinValue
        Dim rMin As Double = Double.MaxValue
        Dim _hMax As Double = 0.0
        For i As Integer = 0 To n - 1
            Dim _r As Double = DS_Report.Tables(DT材料表)(i).Item("r")
            rMax = Math.Max(rMax, _r)
            rMin = Math.Min(rMin, _r)
            _hMax = Math.Max(_hMax, DS_Report.Tables(DT材料表)(i).Item("h"))
        Next
        ' The largest h is passed through CeilingMath with 5 before being used as the chart's
        ' upper h bound.
        Dim hMax As Double = CeilingMath(_hMax, 5)

        indent = 3
        s &= vbCrLf & Xml_Chart材料(
        DT材料表,
        rMax,
        rMin,
        hMax
        )

        材料条件_土研式モデル_洪積粘土 = s
    End Function

    ''' <summary>
    ''' Describes the RO-model formulas and parameters for material row 材i, then draws a chart over
    ''' a fixed strain range. No table is produced here.
    ''' </summary>
    Private Function 材料条件_ROモデル(DTMatモデル As DataTable, 層i As Integer, 材i As Integer) As String
        材料条件_ROモデル = vbNullString

        indent = 3
        Dim s As String = vbCrLf & Xml_Textbox("G/Gmax = 1 ／ (1 + α・(G/Gmax・γ/γr)^(β-1))", lineH, 10, "ＭＳ 明朝", 10)
        ' hmin decides both the "(h ≧ hmin)" suffix on the damping formula and whether an hmin
        ' value line is added near the end.
        Dim hmin As Object = DTMatモデル(材i).Item("hmin")
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            s &= vbCrLf & Xml_Textbox("h = 2/π・(β - 1)/(β + 1)・(1 - G/Gmax)・100 (h ≧ hmin)", lineH, 14, "ＭＳ 明朝", 10)
        Else
            s &= vbCrLf & Xml_Textbox("h = 2/π・(β - 1)/(β + 1)・(1 - G/Gmax)・100", lineH, 14, "ＭＳ 明朝", 10)
        End If
        s &= vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)

        indent = 4
        s &= vbCrLf & Xml_Textbox("G/Gmax：せん断剛性比( )", lineH, 10, "ＭＳ 明朝", 10)
        s &= vbCrLf & Xml_Textbox("γ    ：せん断ひずみ( )", lineH, 10, "ＭＳ 明朝", 10)

        Dim r As Double = DTMatモデル(材i).Item("基準ひずみ")
        Dim τf As Double = DTMatモデル(材i).Item("τf")
        Dim Gmax As Double = DTMatモデル(材i).Item("Gmax")
        Dim α As Double = DTMatモデル(材i).Item("α")
        Dim β As Double = DTMatモデル(材i).Item("β")

        ' The mode flag is read from row 0, not row 材i. A value of 0 shows γr as the input and τf
        ' as derived from Gmax·γr. Any other value shows γr as derived from τf ／ Gmax.
        If CInt(DTMatモデル(0).Item("RB_基準ひずみ")) = 0 Then
            s &= vbCrLf & Xml_Textbox(String.Format("γr   ：基準ひずみ( )      γr   = {0:0.000e+0}( )", r), lineH, 10, "ＭＳ 明朝", 10)
            s &= vbCrLf & Xml_Textbox(String.Format("τf   ：せん断強度(kN/m²)  τf   = Gmax・γr = {0:0.0}(kN/m²)", τf), lineH, 14, "ＭＳ 明朝", 10)
            s &= vbCrLf & Xml_Textbox(String.Format("Gmax  ：せん断剛性(kN/m²)  Gmax  = {0:0}(kN/m²)", Gmax), lineH, 14, "ＭＳ 明朝", 10)
        Else
            s &= vbCrLf & Xml_Textbox(String.Format("γr   ：基準ひずみ( )      γr   = τf ／ Gmax = {0:0.000e+0}( )", r), lineH, 14, "ＭＳ 明朝", 10)
            s &= vbCrLf & Xml_Textbox(String.Format("τf   ：せん断強度(kN/m²)  τf   = {0:0.0}(kN/m²)", τf), lineH, 14, "ＭＳ 明朝", 10)
            s &= vbCrLf & Xml_Textbox(String.Format("Gmax  ：せん断剛性(kN/m²)  Gmax  = {0:0}(kN/m²)", Gmax), lineH, 14, "ＭＳ 明朝", 10)
        End If
        s &= vbCrLf & Xml_Textbox(String.Format("α    ：係数               α = {0:0.000}", α), lineH, 10, "ＭＳ 明朝", 10)
        s &= vbCrLf & Xml_Textbox(String.Format("β    ：係数               β = {0:0.000}", β), lineH, 10, "ＭＳ 明朝", 10)
        s &= vbCrLf & Xml_Textbox("h     ：減衰定数(%)", lineH, 10, "ＭＳ 明朝", 10)
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            Dim h_min As Double = CDbl(hmin)
            s &= vbCrLf & Xml_Textbox(String.Format("hmin  ：最小減衰定数(%) hmin = {0:0.0}(%)", h_min), lineH, 10, "ＭＳ 明朝", 10)
        End If

        'チャート
        Dim rMax As Double = 0.1
        ' The strain axis is fixed at 1e-6 to 0.1 instead of being taken from the table data.
        Dim rMin As Double = 0.000001

        ' The h bound is the formula's value at G/Gmax = 0. For example, β = 2 gives 2/π·(1/3)·100
        ' ≈ 21.2 before CeilingMath with 5 is applied.
        Dim hMax As Double = CeilingMath(2 / Math.PI * (β - 1) / (β + 1) * 100, 5)
        ' If hmin is larger than that bound, the chart's upper limit comes from hmin so it stays
        ' visible.
        If IsNumeric(hmin) AndAlso CDbl(hmin) > hMax Then hMax = CeilingMath(CDbl(hmin), 5)

        Dim DT材料表 As String = String.Format("DT材料表{0}", 層i + 1)
        indent = 3
        s &= vbCrLf & Xml_Chart材料(
            DT材料表,
            rMax,
            rMin,
            hMax
            )
        材料条件_ROモデル = s
    End Function

    ''' <summary>
    ''' Same table and chart steps as the 土研式 function, but the labels say the values are entered
    ''' directly and no hmin is read.
    ''' </summary>
    Private Function 材料条件_直接表指定(
                        層i As Integer,
                        DS_Report As DS_Report
                        ) As String
        材料条件_直接表指定 = vbNullString
        indent = 3

        Dim s As String = ""
        s &= vbCrLf & Xml_Textbox("γ    ：せん断ひずみ( ) 直接入力", lineH, 10, "ＭＳ 明朝", 10)
        s &= vbCrLf & Xml_Textbox("G/Gmax：せん断剛性比( ) 直接入力", lineH, 10, "ＭＳ 明朝", 10)
        s &= vbCrLf & Xml_Textbox("h     ：減衰定数(%)   直接入力", lineH, 10, "ＭＳ 明朝", 10)
        Dim DT材料表 As String = String.Format("DT材料表{0}", 層i + 1)
        Dim n As Integer = DS_Report.Tables(DT材料表).Rows.Count
        ' An empty layer table yields only the three label lines.
        If n = 0 Then Return s
        'tablix材料
        Dim ColWidth(n) As Double
        ColWidth(0) = 2
        For i As Integer = 0 To n - 1
            ColWidth(i + 1) = 1.5
        Next
        Dim tablixCell(2)() As String
        tablixCell(0) = New String(n) {}
        tablixCell(1) = New String(n) {}
        tablixCell(2) = New String(n) {}
        tablixCell(0)(0) = "γ( )"
        tablixCell(1)(0) = "G/Gmax( )"
        tablixCell(2)(0) = "h(%)"
        For j As Integer = 0 To n - 1
            Dim r As Double = DS_Report.Tables(DT材料表)(j).Item("r")
            Dim G_Gmax As Double = DS_Report.Tables(DT材料表)(j).Item("G_Gmax")
            Dim h As Double = DS_Report.Tables(DT材料表)(j).Item("h")
            tablixCell(0)(j + 1) = String.Format("{0:0.00E+0}", r)
            tablixCell(1)(j + 1) = String.Format("{0:0.000}", G_Gmax)
            tablixCell(2)(j + 1) = String.Format("{0:0.000}", h)
        Next
        '8列のテーブルに分割 
        Dim t As Integer = System.Math.Ceiling(n / 8)
        '列ループ
        indent = 3
        For i As Integer = 0 To t - 1
            ' S_Col and E_Col are inclusive, one-based indices into tablixCell and ColWidth, so
            ' index 0 (the label column) is never part of the range.
            Dim S_Col As Integer = 1 + 8 * i
            Dim E_Col As Integer = 8 + 8 * i
            If E_Col > n Then
                E_Col = n
            End If

            s &= vbCrLf & Xml_Tablix材料(
                tablixCell,
                ColWidth,
                S_Col,
                E_Col
                )
        Next

        ' Axis bounds are taken from the data. When every h is negative, _hMax stays at 0.
        Dim rMax As Double = Double.MinValue
        Dim rMin As Double = Double.MaxValue
        Dim _hMax As Double = 0.0
        For i As Integer = 0 To n - 1
            Dim _r As Double = DS_Report.Tables(DT材料表)(i).Item("r")
            rMax = Math.Max(rMax, _r)
            rMin = Math.Min(rMin, _r)
            _hMax = Math.Max(_hMax, DS_Report.Tables(DT材料表)(i).Item("h"))
        Next
        Dim hMax As Double = CeilingMath(_hMax, 5)

        indent = 3
        s &= vbCrLf & Xml_Chart材料(
        DT材料表,
        rMax,
        rMin,
        hMax
        )

        材料条件_直接表指定 = s
    End Function
End Module
