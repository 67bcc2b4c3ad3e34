' Builds report-layout fragments for a ground seismic-response report: a table of input-wave
' properties, the input-wave chart, the ground-condition formulas and layer table, and the
' material-model text for each layer. Each function returns a string of fragments from
' Xml_Textbox, Xml_Tablix or the chart helpers, joined with vbCrLf, which the caller concatenates.
' Layout runs through the shared module variables indent and line, so every function sets indent
' before each emit, and the text pieces save and restore line to set values beside their labels.
' 材料条件 is the per-layer entry point and hands off to the model-specific function.
Option Strict Off
Option Explicit On

Imports NPOI.XSSF.UserModel
Imports System.Math
Imports SubFunc.SiGmaProtect
Imports EVRATIX.clsReportMake

Partial Module ReportBuild

    ''' <summary>
    ''' Emits label/value pairs for the first row of DTVarious. Label textboxes use indent 2 and
    ''' value textboxes indent 10.
    ''' </summary>
    Private Function 地震波情報(ByVal DTVarious As DataTable) As String
        Dim ret As String = ""
        indent = 2
        Dim val As String
        '-------------------------------------------------
        '入力場所
        '-------------------------------------------------
        val = DTVarious(0).Item("入力波登録名")
        ret = ret & vbCrLf & Xml_Textbox(val, lineH, 10, "ＭＳ 明朝", 10)

        Dim lineSave1 As Double = line
        '-------------------------------------------------
        '波の種類
        '-------------------------------------------------
        indent = 2
        ret = ret & vbCrLf & Xml_Textbox("波の種類", lineH, 10, "ＭＳ 明朝", 10)

        ' Resetting line to the value saved before the label gives the value textbox the same line
        ' position as its label, offset only by the indent change from 2 to 10.
        line = lineSave1
        indent = 10
        val = DTVarious(0).Item("波の種類")
        ret = ret & vbCrLf & Xml_Textbox(val, lineH, 10, "ＭＳ 明朝", 10)
        '-------------------------------------------------
        'データ間隔
        '-------------------------------------------------
        Dim lineSave2 As Double = line
        indent = 2
        ret = ret & vbCrLf & Xml_Textbox("データ間隔", lineH, 10, "ＭＳ 明朝", 10)

        line = lineSave2
        indent = 10
        ' The time step is fixed to three decimals with an "s" suffix, so 0.01 is shown as
        ' "0.010s".
        val = CDbl(DTVarious(0).Item("dT")).ToString("0.000") & "s"
        ret = ret & vbCrLf & Xml_Textbox(val, lineH, 10, "ＭＳ 明朝", 10)
        '-------------------------------------------------
        'データ数
        '-------------------------------------------------
        Dim lineSave3 As Double = line
        indent = 2
        ret = ret & vbCrLf & Xml_Textbox("データ数", lineH, 10, "ＭＳ 明朝", 10)

        line = lineSave3
        indent = 10
        val = CDbl(DTVarious(0).Item("入力波STEP数")).ToString
        ret = ret & vbCrLf & Xml_Textbox(val, lineH, 10, "ＭＳ 明朝", 10)
        '-------------------------------------------------
        '最大加速度
        '-------------------------------------------------
        Dim lineSave4 As Double = line : indent = 2
        ret = ret & vbCrLf & Xml_Textbox("最大加速度", lineH, 10, "ＭＳ 明朝", 10)

        line = lineSave4 : indent = 10
        val = CDbl(DTVarious(0).Item("最大加速度")).ToString("0.000") & "m/s²"
        ret = ret & vbCrLf & Xml_Textbox(val, lineH, 10, "ＭＳ 明朝", 10)
        '-------------------------------------------------
        '考慮する時刻範囲
        '-------------------------------------------------
        Dim lineSave5 As Double = line : indent = 2
        ' Height 1.2 is used here instead of lineH because the value is two lines joined by
        ' vbCrLf.
        ret = ret & vbCrLf & Xml_Textbox("考慮する時刻範囲", 1.2, 10, "ＭＳ 明朝", 10)

        line = lineSave5 : indent = 10
        Dim 開始時刻 As String = CDbl(DTVarious(0).Item("入力波考慮範囲_開始")).ToString("0.00")
        Dim 終了時刻 As String = CDbl(DTVarious(0).Item("入力波考慮範囲_終了")).ToString("0.00")
        ' Both times are padded to the longer string so their decimal points line up. For example,
        ' "0.00" and "120.00" give a length of 6, and the start becomes "  0.00".
        Dim 時刻長 As Integer = Math.Max(開始時刻.Length, 終了時刻.Length)
        val = "開始時刻 " & 開始時刻.PadLeft(時刻長) & "s" & vbCrLf &
               "終了時刻 " & 終了時刻.PadLeft(時刻長) & "s"
        ret = ret & vbCrLf & Xml_Textbox(val, 1.2, 10, "ＭＳ 明朝", 10)
        '-------------------------------------------------
        '考慮する振動数範囲
        '-------------------------------------------------
        Dim lineSave6 As Double = line : indent = 2
        ret = ret & vbCrLf & Xml_Textbox("考慮する振動数範囲", 1.2, 10, "ＭＳ 明朝", 10)

        line = lineSave6 : indent = 10
        Dim f開始 As String = CDbl(DTVarious(0).Item("入力波考慮範囲f_開始")).ToString("0.00")
        Dim f終了 As String = CDbl(DTVarious(0).Item("入力波考慮範囲f_終了")).ToString("0.00")
        Dim f開始遷移 As String = CDbl(DTVarious(0).Item("入力波考慮範囲f_開始遷移帯幅")).ToString("0.00")
        Dim f終了遷移 As String = CDbl(DTVarious(0).Item("入力波考慮範囲f_終了遷移帯幅")).ToString("0.00")

        ' Frequencies and transition widths are padded in separate groups, so each column lines up
        ' within its own pair across the two lines.
        Dim f長 As Integer = Math.Max(f開始.Length, f終了.Length)
        Dim 遷移長 As Integer = Math.Max(f開始遷移.Length, f終了遷移.Length)
        val = "開始振動数 " & f開始.PadLeft(f長) & "Hz以上（遷移帯幅 " & f開始遷移.PadLeft(遷移長) & "Hz）" & vbCrLf &
              "終了振動数 " & f終了.PadLeft(f長) & "Hz以下（遷移帯幅 " & f終了遷移.PadLeft(遷移長) & "Hz）"

        ret = ret & vbCrLf & Xml_Textbox(val, 1.2, 10, "ＭＳ 明朝", 10)

        Return ret
    End Function

    ''' <summary>
    ''' Builds the acceleration time-history chart from DT使用入力波, plotting column "Time" against the
    ''' table's second column.
    ''' </summary>
    Private Function 地震波(ByVal DT使用入力波 As DataTable, ByVal DTVarious As DataTable, ByVal DTTOP画面_ChartSetting As DataTable) As String

        indent = 1
        Dim max As Double = DTVarious(0).Item("最大加速度")
        ' The X range is the record length, steps × dT. For example, 4000 steps × 0.01 s gives an
        ' axis from 0 to 40 s.
        Dim Xmax As Double = CDbl(DTVarious(0).Item("入力波STEP数")) * CDbl(DTVarious(0).Item("dT"))

        ' The Y axis comes from the chart settings rather than from the maximum acceleration, and
        ' is symmetric from -Ymax to +Ymax.
        Dim Ymax As Double = DTTOP画面_ChartSetting(0).Item("Ymax")
        Dim Yint = Mod_func.ChartInterval234(Ymax) / 4


        Dim xint, xintSub As Double : Mod_func.ChartInterval23(Xmax, xint, xintSub)

        Dim val As String
        ' The chart title spans two lines, with the peak acceleration to three decimals on the
        ' second line.
        val = String.Format("入力地震波{0}    MAX = {1:0.000} m/s²", vbCrLf, max)

        Return vbCrLf & Xml_Chart波形("DT使用入力波",
                                  "Time", DT使用入力波.Columns(1).ColumnName,
                                  "Time",
                                  val, "時間(s)", "加速度(m/s²)",
                                  0, Xmax, -Ymax, Ymax,
                                  0, 0, 0, 0, 0, 0,
                                  False, False, Double.NaN, Double.NaN, 5, 15,
                                  False)

    End Function
    ''' <summary>
    ''' Describes how Gmax is obtained. When RB_Gmax is 2, only the direct-input line is shown. Any
    ''' other value shows the γt/g·Vs² formula plus the Vs source chosen by RB_Vs.
    ''' </summary>
    Private Function 地盤条件(ByVal DTGrand設定 As DataTable) As String

        Dim val As String

        ' Adds half a line of vertical space before the definitions.
        line += 0.5
        indent = 2
        val = vbCrLf & Xml_Textbox("γt ：土の単位体積重量(kN/m³)", lineH, 10, "ＭＳ 明朝", 10)
        If CInt(DTGrand設定(0).Item("RB_Gmax")) = 2 Then
            val = val & vbCrLf & Xml_Textbox("Gmax：せん断弾性係数(kN/m²)  直接入力", lineH, 10, "ＭＳ 明朝", 10)
        Else
            val = val & vbCrLf & Xml_Textbox("Gmax：せん断弾性係数(kN/m²)  Gmax = γt ／ g・Vs²", lineH, 10, "ＭＳ 明朝", 10)

            Dim Vs式 As String = ""
            ' An RB_Vs value outside 1–4 leaves Vs式 empty, so the Vs line shows only its label.
            Select Case CInt(DTGrand設定(0).Item("RB_Vs"))
                Case 1 : Vs式 = "道路橋示方書式 粘性土 Vs= 100N^(1/3) (1≦N≦25)、砂質土 Vs= 80N^(1/3) (1≦N≦50)"
                Case 2 : Vs式 = "今井式 Vs=97N^0.314"
                Case 3 : Vs式 = "水道耐震工法指針式 洪積世 粘性土 Vs=172N^0.183、洪積世 砂質土 Vs=205N^0.125、沖積世 粘性土 Vs=143N^0.0777、沖積世 砂質土 Vs=103N^0.211"
                Case 4 : Vs式 = "直接入力"
            End Select

            val = val & vbCrLf & Xml_Textbox("Vs  ：せん断波速度(m/s)  " & Vs式, lineH, 10, "ＭＳ 明朝", 10)
            val = val & vbCrLf & Xml_Textbox("g   ：重力加速度(m/s²)", lineH, 10, "ＭＳ 明朝", 10)
        End If

        Return val


    End Function
    ''' <summary>
    ''' Builds the layer table through Xml_Tablix, which receives ten parallel per-column arrays and
    ''' 層数 as the row count. Index k in every array refers to the same column.
    ''' </summary>
    Private Function 地盤条件_地盤表(ByVal DTGrand設定 As DataTable) As String

        Dim Labels() As String = {"層No", "深度", "水位層str", "単重", "N値", "土質", "Vs", "Gmax", "モデル", "地震波入力層str"}
        ' Each header is a two-element array (row 0 and row 1). Entries that are never assigned
        ' stay Nothing.
        Dim Heads(9)() As String
        Dim Widths() As Double = {0.9, 1.4, 1.4, 1.4, 1.2, 2, 1.3, 1.9, 3.5, 1.4}        'ﾃｷｽﾄﾎﾞｯｸｽの幅
        Dim format() As String = {"0", "0.000", "@", "0.0", "0.0", "@", "0.0", "0.0", "@", "@"}
        Dim alignment() As String = {"Center", "Right", "Center", "Right", "Right", "Center", "Right", "Right", "Left", "Center"}
        ' All flags start False. Only columns 4–6 (N値, 土質, Vs) are changed below, according to
        ' which Gmax/Vs inputs are in use.
        Dim 表示() As Boolean = {False, False, False, False, False, False, False, False, False, False}
        Dim idx As Integer

        For idx = 0 To 9
            ReDim Heads(idx)(1)
        Next
        Heads(0)(0) = "層No"
        Heads(1)(0) = "深度" : Heads(1)(1) = "(m)"
        Heads(2)(0) = "水位層"
        Heads(3)(0) = "γt" : Heads(3)(1) = "(kN/m³)"
        Heads(4)(0) = "N値"
        Heads(5)(0) = "土質"
        Heads(6)(0) = "Vs" : Heads(6)(1) = "(m/s)"
        Heads(7)(0) = "Gmax" : Heads(7)(1) = "(kN/m²)"
        Heads(8)(0) = "モデル"
        Heads(9)(0) = "地震波" : Heads(9)(1) = "入力層"

        indent = 2

        ' Direct Gmax input flags N値, 土質 and Vs together, since none of them feed Gmax in that
        ' case.
        If CInt(DTGrand設定(0).Item("RB_Gmax")) = 2 Then  'Gmax 直接入力
            表示(4) = True
            表示(5) = True
            表示(6) = True
            indent = 2
        Else
            ' Imai's formula (case 2) uses only N, so just 土質 is flagged. Direct Vs (case 4) flags
            ' N値 and 土質. Cases 1 and 3 use N and soil type, leave every column unflagged, and
            ' start the table at indent 0.5 instead of 2.
            Select Case CInt(DTGrand設定(0).Item("RB_Vs"))
                Case 1 : 表示(4) = False : 表示(5) = False : 表示(6) = False
                    '道路橋示方書式 粘性土 Vs= 100N^(1/3) (1≦N≦25)、砂質土 Vs= 80N^(1/3) (1≦N≦50)
                    indent = 0.5
                Case 2 : 表示(4) = False : 表示(5) = True : 表示(6) = False
                    indent = 2
                Case 3 : 表示(4) = False : 表示(5) = False : 表示(6) = False
                    indent = 0.5
                Case 4 : 表示(4) = True : 表示(5) = True : 表示(6) = False
                    indent = 2
                Case Else
            End Select
        End If

        Return vbCrLf & Xml_Tablix("DTGrand", Labels, Heads, 表示, Widths, format, alignment, 層数)
    End Function

    ''' <summary>
    ''' Emits the layer heading (layer number shown 1-based) and model name, then appends the
    ''' model-specific block chosen by the exact モデル string. A string that matches no Case adds only
    ''' the heading lines.
    ''' </summary>
    Private Function 材料条件(ByVal モデル As String, ByVal DS_Report As DS_Report, ByVal 層i As Integer) As String
        Dim val As String

        indent = lineH
        val = vbCrLf & Xml_Textbox(String.Format("層No.{0} 材料モデル", 層i + 1), lineH, 10, "ＭＳ 明朝", 10)

        indent = 2
        val &= vbCrLf & Xml_Textbox(モデル, lineH, 10, "ＭＳ 明朝", 10)

        ' 材料ID in DTGrand is 1-based, so subtracting 1 gives the row index into the material
        ' tables. ID 3, for example, reads row 2.
        Dim 材i As Integer = CInt(TOP画面.DS1.DTGrand(層i).Item("材料ID")) - 1

        Select Case モデル
            Case "弾性"
                val &= 材料条件_弾性(TOP画面.DS1.DTMat弾性, 材i)
            Case "非線形(双曲線モデル)"
                val &= 材料条件_双曲線モデル(TOP画面.DS1.DTMat双曲線モデル, 層i, 材i)
            Case "非線形(H-Dモデル)"
                val &= 材料条件_HDモデル(TOP画面.DS1.DTMatHDモデル, 層i, 材i)
            Case "非線形(土研式モデル,砂質土)"
                val &= 材料条件_土研式モデル_砂質土(TOP画面.DS1.DTMat土研砂質土, 層i, 材i)
            Case "非線形(土研式モデル,沖積粘土)"
                val &= 材料条件_土研式モデル_沖積粘土(TOP画面.DS1.DTMat土研沖積粘土, 層i, 材i, DS_Report)
            ' These three models share one builder, which receives モデル to tell them apart.
            Case "非線形(土研式モデル,洪積粘土)", "非線形(建築基準法モデル,砂)", "非線形(建築基準法モデル,粘土)"
                val &= 材料条件_土研式モデル_洪積粘土(TOP画面.DS1.DTMat土研洪積粘土, TOP画面.DS1.DTMat建築砂, TOP画面.DS1.DTMat建築粘土,
                                                    層i, 材i, DS_Report, モデル)
            Case "非線形(R-Oモデル)"
                val &= 材料条件_ROモデル(TOP画面.DS1.DTMatROモデル, 層i, 材i)
            Case "非線形(直接表指定)"
                val &= 材料条件_直接表指定(層i, DS_Report)
        End Select


        Return val

    End Function

    ''' <summary>
    ''' Shows only the damping constant h of the material row, with one decimal.
    ''' </summary>
    Private Function 材料条件_弾性(ByVal DTMat弾性 As DataTable, ByVal 材i As Integer) As String
        indent = 3
        Dim val As String
        Dim h As Double = DTMat弾性(材i).Item("h")
        val = vbCrLf & Xml_Textbox(String.Format("減衰定数h = {0:0.0}(%)", h), lineH, 10, "ＭＳ 明朝", 10)

        Return val
    End Function

    ''' <summary>
    ''' Writes the hyperbolic model formulas and the origin of γr, then appends the material chart.
    ''' The mode flags (RB_γr直接, CB_γr推定, CB_c推定, CB_φ推定) are read from row 0, while the values come
    ''' from row 材i.
    ''' </summary>
    Private Function 材料条件_双曲線モデル(ByVal DTMatモデル As DataTable, ByVal 層i As Integer, ByVal 材i As Integer) As String
        indent = 3

        Dim val As String

        val = vbCrLf & Xml_Textbox("G/Gmax = 1 ／ (1 + γ/γr)", lineH, 14, "ＭＳ 明朝", 10)

        Dim hmin = DTMatモデル(材i).Item("hmin")
        ' hmin may be non-numeric. Only a numeric, positive hmin adds the "h ≧ hmin" clause here
        ' and the hmin line further down.
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            val &= vbCrLf & Xml_Textbox("h = 2/π・[ 2(1 + γr/γ) { 1 - γr/γ・loge(1 + γ/γr) } - 1 ]・100 (h ≧ hmin)", lineH, 14, "ＭＳ 明朝", 10)
        Else
            val &= vbCrLf & Xml_Textbox("h = 2/π・[ 2(1 + γr/γ) { 1 - γr/γ・loge(1 + γ/γr) } - 1 ]・100", lineH, 14, "ＭＳ 明朝", 10)
        End If
        val &= vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)
        indent = 4
        val &= vbCrLf & Xml_Textbox("G/Gmax：せん断剛性比( )", lineH, 10, "ＭＳ 明朝", 10)
        val &= vbCrLf & Xml_Textbox("γ    ：せん断ひずみ( )", lineH, 10, "ＭＳ 明朝", 10)

        Dim 基準ひずみ As Double = DTMatモデル(材i).Item("基準ひずみ")
        ' RB_γr直接 = 0 prints γr as stored. Otherwise γr is shown as τmax/Gmax, with τmax either
        ' read from the table or rebuilt from c, σv and φ.
        If CInt(DTMatモデル(0).Item("RB_γr直接")) = 0 Then
            val &= vbCrLf & Xml_Textbox(String.Format("γr   ：基準ひずみ( )  γr  = {0:0.000e+0}( )", 基準ひずみ), lineH, 14, "ＭＳ 明朝", 10)
        Else
            If Not CBool(DTMatモデル(0).Item("CB_γr推定")) Then
                Dim Gmax As Double = DTMatモデル(材i).Item("Gmax") : Dim τmax As Double = DTMatモデル(材i).Item("τmax")

                val &= vbCrLf & Xml_Textbox(String.Format("γr   ：基準ひずみ( )  γr = τmax ／ Gmax = {0:0.000e+0}( )", 基準ひずみ), lineH, 14, "ＭＳ 明朝", 10)
                val &= vbCrLf & Xml_Textbox(String.Format("   Gmax：せん断剛性(kN/m²)   Gmax = {0:0}(kN/m²)", Gmax), lineH, 14, "ＭＳ 明朝", 10)
                val &= vbCrLf & Xml_Textbox(String.Format("  τmax：せん断強度(kN/m²)  τmax = {0:0.0}(kN/m²)", τmax), lineH, 14, "ＭＳ 明朝", 10)

            Else
                Dim N値 As Double = DTMatモデル(材i).Item("N値") : Dim c As Double = DTMatモデル(材i).Item("c") : Dim φ As Double = DTMatモデル(材i).Item("φ") : Dim σv As Double = DTMatモデル(材i).Item("σv") : Dim Gmax As Double = DTMatモデル(材i).Item("Gmax")
                ' φ is stored in degrees and converted to radians for Tan. For example, c=10,
                ' σv=50, φ=30 gives 10 + 50×0.577 ≈ 38.9.
                Dim τmax = c + σv * Tan(φ / 180 * PI)
                val &= vbCrLf & Xml_Textbox(String.Format("γr   ：基準ひずみ( )  γr = τmax ／ Gmax = {0:0.000e+0}( )", 基準ひずみ), lineH, 14, "ＭＳ 明朝", 10)
                val &= vbCrLf & Xml_Textbox(String.Format("  τmax：せん断強度(kN/m²)  τmax = c + σv・tanφ = {0:0.0}(kN/m²)", τmax), lineH, 14, "ＭＳ 明朝", 10)
                val &= vbCrLf & Xml_Textbox(String.Format("   Gmax：せん断剛性(kN/m²)   Gmax = {0:0}(kN/m²)", Gmax), lineH, 14, "ＭＳ 明朝", 10)
                ' The N value is printed only when c or φ is estimated from it.
                If CBool(DTMatモデル(0).Item("CB_c推定")) OrElse CBool(DTMatモデル(0).Item("CB_φ推定")) Then
                    val &= vbCrLf & Xml_Textbox(String.Format("     N ：N値  N = {0:0.0}", N値), lineH, 14, "ＭＳ 明朝", 10)
                End If

                If Not CBool(DTMatモデル(0).Item("CB_c推定")) Then
                    val &= vbCrLf & Xml_Textbox(String.Format("     c ：土の粘着力(kN/m²)        c = {0:0.0}(kN/m²)", c), lineH, 14, "ＭＳ 明朝", 10)
                Else
                    ' qu = 12.5·N is computed for display (N=8 gives qu=100). The c printed on the
                    ' next line is the table's stored value.
                    Dim qu = 12.5 * N値
                    val &= vbCrLf & Xml_Textbox(String.Format("    qu ：土の一軸圧縮強度(kN/m²) qu = 12.5・N = {0:0.0}(kN/m²)", qu), lineH, 14, "ＭＳ 明朝", 10)
                    val &= vbCrLf & Xml_Textbox(String.Format("     c ：土の粘着力(kN/m²)        c = qu ／ 2 = {0:0.0}(kN/m²)", c), lineH, 14, "ＭＳ 明朝", 10)
                End If

                If Not CBool(DTMatモデル(0).Item("CB_φ推定")) Then
                    val &= vbCrLf & Xml_Textbox(String.Format("    φ ：土の内部摩擦角(度)      φ = {0:0.0}(度)", φ), lineH, 10, "ＭＳ 明朝", 10)
                Else
                    val &= vbCrLf & Xml_Textbox(String.Format("    φ ：土の内部摩擦角(度)      φ = √(20・N) + 15 = {0:0.0}(度)", φ), lineH, 14, "ＭＳ 明朝", 10)
                End If
                val &= vbCrLf & Xml_Textbox(String.Format("    σv：鉛直有効応力(kN/m²)    σv = {0:0.0}(kN/m²)", σv), lineH, 14, "ＭＳ 明朝", 10)

            End If
        End If
        val &= vbCrLf & Xml_Textbox("h     ：減衰定数(%)", lineH, 10, "ＭＳ 明朝", 10)
        If IsNumeric(hmin) AndAlso CDbl(hmin) > 0 Then
            val &= vbCrLf & Xml_Textbox(String.Format("hmin  ：最小減衰定数(%)  hmin = {0:0.0}(%)", CDbl(hmin)), lineH, 14, "ＭＳ 明朝", 10)
        End If

        Dim γr_rep As Double = 0.1 : Dim γr_minsub As Double = 0.000001
        ' γrmax is the formula's damping at γ = γr_rep (0.1), rounded up by CeilingMath with step
        ' 5. For γr = 0.001 the raw value is about 59.0.
        Dim γrmax As Double = CeilingMath((2 / PI * (2 * (1 + 基準ひずみ / γr_rep) * (1 - 基準ひずみ / γr_rep * Math.Log(1 + γr_rep / 基準ひずみ)) - 1) * 100), 5)
        Dim hmin1 = If(IsNumeric(hmin) AndAlso CDbl(hmin) > 0, CDbl(hmin), 0)
        ' A γr of 0 makes the divisions give NaN or Infinity. That case, like any result below 5,
        ' falls back to 5.
        If Double.IsNaN(γrmax) OrElse Double.IsInfinity(γrmax) OrElse γrmax < 5 Then γrmax = 5

        ' Raises γrmax so it is never below a positive hmin. An hmin of 0 or non-numeric becomes 0
        ' and has no effect.
        If γrmax < hmin1 Then γrmax = CeilingMath(hmin1, 5)
        ' The chart is named per layer with a 1-based number, so 層i = 0 gives "DT材料表1".
        Dim 材料表グラフ As String = String.Format("DT材料表{0}", 層i + 1)

        indent = 3
        val &= vbCrLf & Xml_Chart材料(材料表グラフ, γr_rep, γr_minsub, γrmax)

        Return val
    End Function


End Module
