' Builds the markup for an appendix section on how each layer's time history is recovered from
' complex Fourier coefficients, and returns it as one string of concatenated Xml_Textbox and
' Xml_TextboxMath results. The single function writes a formula block first and then a symbol
' legend. The same three case flags, together with the wave-type, shear-stress and
' complex-stiffness strings, decide which lines appear in both parts. It shares the module fields
' indent, line and lineH with the rest of ReportBuild, and it leaves indent and line changed after
' it returns.
Imports System.CodeDom
Imports System.Data.SqlClient

Imports NPOI
Imports NPOI.HSSF
Imports NPOI.SS
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.UserModel
Imports NPOI.HSSF.Extractor

Imports System.Math

Partial Module ReportBuild
    ' ''線幅


#Region "Ⅸ.付録편 전체"


#Region "1.時刻歴波形のフーリエ変換について"

#Region "1)計算式の説明"
    ''' <summary>
    ''' 波の種類 must exactly match one of three literal strings, including the full-width parentheses.
    ''' Any other value drops the coefficient formulas for both the motion and the strain blocks,
    ''' but the inverse-FFT lines and the legend are still emitted. If all three flags are False,
    ''' the result holds only the "ここに、" label and the legend lines that are always written (C_a,
    ''' E_m, E, i and ω).
    ''' </summary>
    Private Function 時刻歴_計算式(ByVal 波の種類 As String, ByVal せん断応力の算出方法 As String, ByVal 複素剛性計算方法 As String,
                                ByVal 有効ひずみ倍率α As String, ByVal ケース有無_EF As Boolean, ByVal ケース有無_EE As Boolean,
                                ByVal ケース有無_γτ As Boolean) As String

        Dim ostr As String = ""

        ' indent is a module field, and it is set before any text box is built so that the formula
        ' block is laid out at 2.0. It is later raised to 3.0 for the legend and is not restored.
        indent = 2.0
        ' num is passed as the last argument of the Xml_TextboxMath calls. The two shear strain
        ' formulas pass 1.0 and the Maxwell legend line passes 0.8 explicitly, so changing num
        ' does not affect them.
        Dim num = 1.4

        ' 加速度，速度，変位のフーリエ逆変換
        If ケース有無_EF Or ケース有無_EE Then
            ' These inverse-transform lines are appended without a vbCrLf separator, unlike the
            ' coefficient formulas further down, which each get one.
            ostr = ostr & Xml_TextboxMath("\oX\da_m \d ＝ \o\oFFT\u-1\u(C\da_m\d)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oX\dv_m \d ＝ \o\oFFT\u-1\u(C\dv_m\d)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oX\dd_m \d ＝ \o\oFFT\u-1\u(C\dd_m\d)\o", "ＭＳ 明朝", 10, num)
        End If

        ' せん断ひずみ，せん断応力のフーリエ逆変換
        If ケース有無_γτ Then
            ostr = ostr & Xml_TextboxMath("\oX\dγ_m\d ＝ \o\oFFT\u-1\u(C\dγ_m\d)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oX\dτ_m\d ＝ \o\oFFT\u-1\u(C\dτ_m\d)\o", "ＭＳ 明朝", 10, num)
        End If

        ' The denominator is chosen by wave type (E, E + F or 2∙E), and the numerator by the flags
        ' (E_m + F_m for EF, E_m for EE). For example, 波の種類 "複合波（E+F）" with only EE True gives
        ' three lines of the form C_x_m = E_m/(E + F)∙C_x, for x = a, v and d.
        If ケース有無_EF Or ケース有無_EE Then
            Select Case 波の種類
                Case "入射波（E）"
                    ' This test is True only when both flags are set, and it comes first so the
                    ' ElseIf branches each see a single flag. In that case both variants are
                    ' written, with the composite-output trio first and then the incident-output
                    ' trio, each labelled by its output wave.
                    If (ケース有無_EF And ケース有無_EE) = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\da\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dv\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dd\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\da\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dv\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dd\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                    ElseIf ケース有無_EF = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\da\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, num)
                    ElseIf ケース有無_EE = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\da\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, num)
                    End If

                Case "複合波（E+F）"
                    If (ケース有無_EF And ケース有無_EE) = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\da\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dv\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dd\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\da\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dv\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dd\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                    ElseIf ケース有無_EF = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\da\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, num)
                    ElseIf ケース有無_EE = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\da\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, num)
                    End If

                Case "解放基盤波（2E）"
                    If (ケース有無_EF And ケース有無_EE) = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\da\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dv\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dd\d （出力波:複合波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\da\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dv\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dd\d （出力波:入射波の場合）\o", "ＭＳ 明朝", 10, num)
                    ElseIf ケース有無_EF = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\da\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, num)
                    ElseIf ケース有無_EE = True Then
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\da\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, num)
                        ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, num)
                    End If
            End Select
        End If

        ' The shear strain formula is appended with no leading vbCrLf, whereas the stress formula
        ' below gets one. An unmatched 波の種類 skips the strain formula but still writes the stress
        ' formula.
        If ケース有無_γτ Then
            ' せん断ひずみ，せん断応力

            'せん断ひずみ  δγ_m = m層のせん断ひずみ時刻歴 (無限せん断梁モデル)
            Select Case 波の種類
                Case "入射波（E）"
                    ' The denominator again follows the wave type, as in the motion formulas
                    ' above. These lines pass 1.0 instead of num.
                    ostr = ostr & Xml_TextboxMath("\oC\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙E\m\o・C\da\d\o", "ＭＳ 明朝", 10, 1.0)
                Case "複合波（E+F）"
                    ostr = ostr & Xml_TextboxMath("\oC\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙(E + F)\m\o・C\da\d\o", "ＭＳ 明朝", 10, 1.0)
                Case "解放基盤波（2E）"
                    ostr = ostr & Xml_TextboxMath("\oC\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙(2∙E)\m\o・C\da\d\o", "ＭＳ 明朝", 10, 1.0)
            End Select

            'せん断応力  τ_m = m層のせん断応力時刻歴 (無限せん断梁モデル)
            If せん断応力の算出方法 = "せん断弾性係数" Then
                ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dτ_m\d ＝ G∙C\dγ_m\d\o", "ＭＳ 明朝", 10, num)
            Else
                ostr = ostr & vbCrLf & Xml_TextboxMath("\oC\dτ_m\d ＝ G\dm\d\u*\u∙C\dγ_m\d\o", "ＭＳ 明朝", 10, num)
            End If
        End If

        ' The module field line is advanced by half a step before the label. The label is placed
        ' with lineH and 3 rather than with the current indent.
        line = line + 0.5
        ostr = ostr & vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)
        ' The layout now switches for the legend, using a deeper indent and a smaller num. Both
        ' values stay in effect for every remaining line.
        indent = 3.0
        num = 1.1
        If ケース有無_EF Or ケース有無_EE Then
            ostr = ostr & Xml_TextboxMath("\oX\da_m \d：m層の加速度時刻歴\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oX\dv_m \d：m層の速度時刻歴\o\o(m/s)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oX\dd_m \d：m層の変位時刻歴\o\o(m)\o", "ＭＳ 明朝", 10, num)
        End If
        If ケース有無_γτ Then
            ostr = ostr & Xml_TextboxMath("\oX\dγ_m\d：m層のせん断ひずみ時刻歴\o\o( )\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oX\dτ_m\d：m層のせん断応力時刻歴\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10, num)
        End If

        If ケース有無_EF Or ケース有無_EE Then
            ostr = ostr & Xml_TextboxMath("\oC\da_m \d：m層の加速度複素フーリエ係数\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oC\dv_m \d：m層の速度複素フーリエ係数\o\o(m/s)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oC\dd_m \d：m層の変位複素フーリエ係数\o\o(m)\o", "ＭＳ 明朝", 10, num)
        End If
        If ケース有無_γτ Then
            ostr = ostr & Xml_TextboxMath("\oC\dγ_m\d：m層のせん断ひずみ複素フーリエ係数\o\o( )\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oC\dτ_m\d：m層のせん断応力複素フーリエ係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10, num)
        End If
        ' C_a is listed unconditionally, even when every flag is False. The C_v and C_d entries
        ' define those coefficients from C_a, by dividing by i∙ω once and twice, and appear only
        ' with the motion cases.
        ostr = ostr & Xml_TextboxMath("\oC\da\d ：地震波入力層の加速度複素フーリエ係数\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, num)
        If ケース有無_EF Or ケース有無_EE Then
            ostr = ostr & Xml_TextboxMath("\oC\dv\d ：地震波入力層の速度複素フーリエ係数\o\o(m/s)  C\dv\d ＝ C\da\d / (i∙ω)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oC\dd\d ：地震波入力層の変位複素フーリエ係数\o\o(m)  C\dd\d ＝ C\da\d / (i∙ω)\u2\u\o", "ＭＳ 明朝", 10, num)
        End If
        ostr = ostr & Xml_TextboxMath("\oE\dm\d ：m層の入射波振幅\o", "ＭＳ 明朝", 10, num)
        ' F_m is listed for EF or γτ. The EE-only formulas never contain F_m, but the shear strain
        ' formula always does.
        If ケース有無_EF Or ケース有無_γτ Then
            ostr = ostr & Xml_TextboxMath("\oF\dm\d ：m層の反射波振幅\o", "ＭＳ 明朝", 10, num)
        End If
        ostr = ostr & Xml_TextboxMath("\oE\d \d ：地震波入力層の入射波振幅\o", "ＭＳ 明朝", 10, num)
        ' The reflected amplitude F of the input layer is listed only for the composite wave,
        ' which is the only denominator that contains F.
        If 波の種類 = "複合波（E+F）" Then ostr = ostr & Xml_TextboxMath("\oF\d \d ：地震波入力層の反射波振幅\o", "ＭＳ 明朝", 10, num)

        If ケース有無_γτ Then
            ' The wavenumber entry uses G_m*, and that holds even when the stress method is
            ' "せん断弾性係数". z_m is listed with it because both appear in the exponents of the strain
            ' formula.
            ostr = ostr & Xml_TextboxMath("\ok\dm\d ：m層の複素波数  k\dm\d ＝ ω√(\o\oρ\dm\d / G\dm\d\u*\u)\o", "ＭＳ 明朝", 10, num)
            ostr = ostr & Xml_TextboxMath("\oz\dm\d ：各層の層厚の1/2(m)\o", "ＭＳ 明朝", 10, num)

            If せん断応力の算出方法 = "せん断弾性係数" Then
                ostr = ostr & Xml_TextboxMath("\oG     ：設定した材料モデルG/Gmax-γ関係においてγeに対応するG/GmaxにGmaxを乗じたもの\o", "ＭＳ 明朝", 10, num)
                ' α is concatenated verbatim from 有効ひずみ倍率α, with no formatting or validation. This
                ' block is reached only when γτ is set and the stress method is "せん断弾性係数".
                ostr = ostr & Xml_TextboxMath("\oγe   ：有効せん断ひずみ( ) γe＝α∙γmax\o", "ＭＳ 明朝", 10, num)
                ostr = ostr & Xml_TextboxMath("\oγmax ：最大せん断ひずみ( ) \o", "ＭＳ 明朝", 10, num)
                ostr = ostr & Xml_TextboxMath("\oα    ：最大ひずみに対する有効ひずみの倍率  α＝" & 有効ひずみ倍率α & " \o", "ＭＳ 明朝", 10, num)
            Else
                ' Case Else writes the same Sorokin text as "Sorokin", so an unrecognised method
                ' name still produces a stiffness definition.
                Select Case 複素剛性計算方法
                    Case "Sorokin"
                        ostr = ostr & Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10, num)
                    Case "Lysmer"
                        ostr = ostr & Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{1 - 2∙h\dm\d\u2\u + 2∙i∙h\dm\d√(1 - h\dm\d\u2\u)} (Lysmerモデル)\o", "ＭＳ 明朝", 10, num)
                    Case "Maxwell"
                        ' This line passes 0.8 instead of num. It is the only stiffness definition
                        ' written as two stacked fractions.
                        ostr = ostr & Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ \o\cG\dm\d\c\m1 - 2∙i∙h\dm\d\m\o ＝ G\dm\d\o\c1 + 2∙i∙h\dm\d\c\m1 + 4∙h\dm\d\u2\u\m\o (Maxwellモデル)\o", "ＭＳ 明朝", 10, 0.8)
                    Case "YAS"
                        ostr = ostr & Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{√(1 - 4∙h\dm\d\u2\u) + 2∙i∙h\dm\d} (YASモデル)\o", "ＭＳ 明朝", 10, num)
                    Case Else
                        ostr = ostr & Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10, num)
                End Select
            End If
            ostr = ostr & Xml_TextboxMath("\oρ\dm\d：m層の密度\o\o(kN/m\u3\u)\o", "ＭＳ 明朝", 10, num)

        End If

        ' i and ω are listed for every combination of flags.
        ostr = ostr & Xml_TextboxMath("\oi\d \d ：虚数\o", "ＭＳ 明朝", 10, num)
        ostr = ostr & Xml_TextboxMath("\oω\d \d：角周波数\o\o(rad/s)  ω ＝ 2∙π∙f\o", "ＭＳ 明朝", 10, num)

        ' The concatenated markup is returned as is. Where it is placed is decided by the caller,
        ' using the indent and line values left by this function.
        Return ostr

    End Function
#End Region
#End Region

#End Region

End Module
