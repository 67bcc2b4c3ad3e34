Option Strict Off
Imports System.Data.SqlClient

Partial Module ReportBuild

#Region "計算書の書き込み用関数"

    ''' <summary>
    ''' Writes subsection (1), the formulas for G and h, then a legend that depends on the method.
    ''' Both tables must have a row 0, or the indexer throws. The Select has no Case Else, so an
    ''' unrecognised method returns only the heading, the two general formulas and "ここに、".
    ''' </summary>
    Private Function 解析方法_Gとhの計算(DTVarious As DataTable, DT詳細設定_有効ひずみ算定設定 As DataTable) As String
        Dim sentence As String = ""
        Dim TxtSize As Double

        ' Uses indent 1 for the heading, 2 for the formulas and 3 for the legend lines. Both
        ' functions follow the same pattern.
        indent = 1
        sentence &= vbCrLf & Xml_Textbox("(1)せん断弾性係数G及び減衰定数h", lineH, 10.0, "ＭＳ 明朝", 10.0)
        indent = 2
        sentence &= Xml_TextboxMath("\oG\dm\d ＝ [非線形の場合] G/G\dmax_m\d∙G\dmax_m\d , [弾性の場合] G\dmax_m\d\o", "ＭＳ 明朝", 10.0, 0.8)
        ' Each general formula is followed by an extra half-step of line.
        line = line + 0.5
        sentence &= Xml_TextboxMath("\oh\dm\d ＝ [非線形の場合] h\u'\u\dm\d , [弾性の場合] h\do_m\d\o", "ＭＳ 明朝", 10.0, 0.8)
        line = line + 0.5

        sentence &= vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10.0)
        indent = 3
        TxtSize = 1.1
        Select Case DTVarious(0)("解析手法").ToString
            Case "SHAKE"
                sentence &= Xml_TextboxMath("\oG\dm\d    ：m層のせん断弾性係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\dm\d    ：m層の減衰定数\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oγ\de_m\d  ：m層の有効ひずみ\o\o( )  \o\oγ\de_m\d ＝ α∙\o\oγ\dmax_m\d [SHAKE]\o", "ＭＳ 明朝", 10.0, TxtSize)
                ' The α coefficient is inserted with ToString, so it prints exactly as it is
                ' stored in the settings row.
                sentence &= Xml_TextboxMath("\oα    ：等価ひずみを与える係数  α＝ " & DT詳細設定_有効ひずみ算定設定(0)("SHAKE_α").ToString & "\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oγ\dmax_m\d ：m層の最大ひずみ\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oG/G\dmax_m\d：m層のせん断剛性比\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\o        m層で設定した材料非線形\o\oG/G\dmax\d-γ関係において\o\oγ\de_m\dに対応するG/Gmax\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oG\dmax_m\d  ：m層で設定した最大せん断弾性係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\u'\u\dm\d    ：m層で設定した材料非線形h-γ関係において\o\oγ\de_m\dに対応する減衰定数h\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\do_m\d   ：m層で設定した減衰定数\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
            Case "FDEL"
                ' This implicit Object-to-Double conversion throws if the column holds DBNull or
                ' non-numeric text.
                Dim DT設定べき As Double = DT詳細設定_有効ひずみ算定設定(0)("FDEL_べき")
                sentence &= Xml_TextboxMath("\oG\dm\d(f)  ：m層のせん断弾性係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\dm\d(f)  ：m層の減衰定数\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                ' An exponent of exactly 1 prints the plain ratio F/Fmax. Any other value prints
                ' the ratio raised to a and adds an "a ＝" line. For example, 0.5 gives
                ' "(F/Fmax)^a" followed by "a ＝ 0.5".
                If DT設定べき = 1 Then
                    sentence &= Xml_TextboxMath("\oγ\de_m\d(f)：m層の有効ひずみ\o\o( )  γ\de_m\d ＝ α∙γ\dmax_m\d\o\cF\dm\d(f)\c\mF\dmax_m\d\m\o [FDEL]\o", "ＭＳ 明朝", 10.0, TxtSize)
                Else
                    sentence &= Xml_TextboxMath("\oγ\de_m\d(f)：m層の有効ひずみ\o\o( )  γ\de_m\d ＝ α∙γ\dmax_m\d∙(\o\cF\dm\d(f)\c\mF\dmax_m\d\m\o)\ua\u [FDEL]\o", "ＭＳ 明朝", 10.0, TxtSize)
                    sentence &= Xml_TextboxMath("\oa     ：a ＝ " & DT設定べき.ToString() & " \o", "ＭＳ 明朝", 10.0, TxtSize)
                End If
                sentence &= Xml_TextboxMath("\oF\dm\d(f)  ：m層のせん断ひずみ波形のフーリエスペクトル\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oF\dmax_m \d  ：m層のF\dm\d(f)の最大値\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oα\d \d    ：等価ひずみを与える係数  α＝ " & DT詳細設定_有効ひずみ算定設定(0)("FDEL_α").ToString & " \o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oγ\dmax_m \d ：m層の最大ひずみ\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oG/G\dmax_m\d(f)：m層のせん断剛性比\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\o           m層で設定した材料非線形\o\oG/G\dmax\d-γ関係において\o\oγ\de_m\d(f)に対応するG/Gmax\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oG\dmax_m\d     ：m層で設定した最大せん断弾性係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\u'\u\dm\d(f)\d \d    ：m層で設定した材料非線形h-γ関係において\o\oγ\de_m\d(f)に対応する減衰定数h\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\do_m\d      ：m層で設定した減衰定数\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\of     ：周波数\o\o(Hz)\o", "ＭＳ 明朝", 10.0, TxtSize)
            Case "DYNEQ"
                sentence &= Xml_TextboxMath("\oG\dm\d(f)  ：m層のせん断弾性係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\dm\d(f)  ：m層の減衰定数\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oγ\de_m\d(f)：m層の有効ひずみ( )  [DYNEQ]\o", "ＭＳ 明朝", 10.0, TxtSize)
                Select Case DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_対数設定").ToString
                    Case "直接γ実f対数"
                        ' The γeo setting only affects the 直接γ実f対数 mode. With "0", strain drops to
                        ' 0 above fe. "直接指定" and "γmax倍率" share one formula that blends toward
                        ' γeo. Any other value prints no piecewise formula.
                        Select Case DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeo設定").ToString
                            Case "0"
                                sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d (f ＜ fp)\o", "ＭＳ 明朝", 10.0, TxtSize)
                                sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d∙{ 1 - (\o\clogf - logfp\c\mlogfe - logfp\m\o)\ua\u } (fp ≦ f ≦ fe)\o", "ＭＳ 明朝", 10.0, TxtSize)
                                sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ 0 (f ＞ fe)\o", "ＭＳ 明朝", 10.0, TxtSize)
                            Case "直接指定", "γmax倍率"
                                sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d (f ＜ fp)\o", "ＭＳ 明朝", 10.0, TxtSize)
                                sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d∙{ 1 - ( 1 - \o\cγeo\c\mγmax\m\o)(\o\clogf - logfp\c\mlogfe - logfp\m\o)\ua\u } (fp ≦ f ≦ fe)\o", "ＭＳ 明朝", 10.0, TxtSize)
                                If CDbl(DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeoべき")) = 0 Then
                                    sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γeo (f ＞ fe)\o", "ＭＳ 明朝", 10.0, TxtSize)
                                Else
                                    sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γeo・e\u-b(f-fe)\u (f ＞ fe)\o", "ＭＳ 明朝", 10.0, TxtSize)
                                End If
                        End Select
                    Case "直接γ実f実"
                        sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d (f ＜ fp)\o", "ＭＳ 明朝", 10.0, TxtSize)
                        sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d∙{ 1 - (\o\cf - fp\c\mfe - fp\m\o)\ua\u } (fp ≦ f ≦ fe)\o", "ＭＳ 明朝", 10.0, TxtSize)
                        sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ 0 (f ＞ fe)\o", "ＭＳ 明朝", 10.0, TxtSize)
                    Case "最小二乗γ対数f対数"
                        sentence &= Xml_TextboxMath("\o         logγ\de_m\d ＝ logγ\dmax_m\d (f ＜ fp)\o", "ＭＳ 明朝", 10.0, TxtSize)
                        sentence &= Xml_TextboxMath("\o         logγ\de_m\d ＝ logγ\dmax_m\d + A∙(logf - logfp)\ua\u (f ＞ fp)\o", "ＭＳ 明朝", 10.0, TxtSize)
                    Case "最小二乗γ実f対数"
                        sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d (f ＜ fp)\o", "ＭＳ 明朝", 10.0, TxtSize)
                        sentence &= Xml_TextboxMath("\o         γ\de_m\d ＝ γ\dmax_m\d + A∙(logf - logfp)\ua\u (f ＞ fp)\o", "ＭＳ 明朝", 10.0, TxtSize)
                End Select
                ' These legend lines are common to all four 対数設定 values and appear between the two
                ' passes.
                sentence &= Xml_TextboxMath("\oγ\dmax_m\d ：m層の最大ひずみ\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\of     ：周波数\o\o(Hz)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\ofp    ：m層の\o\oγ\dmax_m\d 時の周波数\o\o(Hz)\o", "ＭＳ 明朝", 10.0, TxtSize)
                Select Case DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_対数設定").ToString
                    Case "直接γ実f対数"
                        ' CStr(CDbl(...)) re-formats the stored fe as a number. For example, a
                        ' stored "15.0" prints as "15".
                        sentence &= Xml_TextboxMath("\ofe    ：高周波数弾性域移行時の周波数\o\o(Hz)  fe ＝ " & CStr(CDbl(DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_fe"))) & "\o\o(Hz)\o", "ＭＳ 明朝", 10.0, TxtSize)
                        ' Both γeo values are read whatever the γeo setting is. Both columns must
                        ' convert to Double even when the setting is "0", or the conversion throws
                        ' before the Select.
                        Dim DyneqγeoDirect As Double = DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeo直接指定")
                        Dim DyneqγeoBairitu As Double = DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeo倍率指定")
                        Select Case DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeo設定").ToString
                            ' With "0" no γeo line is printed, which matches the formula branch
                            ' above where γe becomes 0 beyond fe.
                            Case "0"
                            Case "直接指定"
                                ' Four decimals are used for a direct value, so 0.00123 prints as
                                ' "0.0012".
                                sentence &= Xml_TextboxMath("\oγeo  ：弾性域移行時有効ひずみ( )  γeo ＝ " & DyneqγeoDirect.ToString("0.0000") & "\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                            Case "γmax倍率"
                                ' Three decimals are used for a multiplier, so 0.5 prints as
                                ' "0.500・γmax".
                                sentence &= Xml_TextboxMath("\oγeo  ：弾性域移行時有効ひずみ( )  γeo ＝ " & DyneqγeoBairitu.ToString("0.000") & "・γmax\o", "ＭＳ 明朝", 10.0, TxtSize)
                        End Select
                        sentence &= Xml_TextboxMath("\oa     ：a ＝ " & DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_べき").ToString & " \o", "ＭＳ 明朝", 10.0, TxtSize)
                        If DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeo設定").ToString <> "0" AndAlso CDbl(DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeoべき")) <> 0 Then
                            sentence &= Xml_TextboxMath("\ob     ：b ＝ " & DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_γeoべき").ToString & "  \o", "ＭＳ 明朝", 10.0, TxtSize)
                        End If
                    ' The linear-frequency mode has no γeo variants and only lists fe and a.
                    Case "直接γ実f実"
                        sentence &= Xml_TextboxMath("\ofe    ：高周波数弾性域移行時の周波数\o\o(Hz)  fe ＝ " & CStr(CDbl(DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_fe"))) & "\o\o(Hz)\o", "ＭＳ 明朝", 10.0, TxtSize)
                        sentence &= Xml_TextboxMath("\oa     ：a ＝ " & DT詳細設定_有効ひずみ算定設定(0)("DYNEQ_べき").ToString & " \o", "ＭＳ 明朝", 10.0, TxtSize)
                    ' The two least-squares modes share one legend entry for the fitted slope A.
                    Case "最小二乗γ対数f対数", "最小二乗γ実f対数"
                        sentence &= Xml_TextboxMath("\oA     ：最小二乗法による傾き\o", "ＭＳ 明朝", 10.0, TxtSize)
                End Select
                sentence &= Xml_TextboxMath("\oG/G\dmax_m\d(f)：m層のせん断剛性比\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\o   \d     \d   　m層で設定した材料非線形\o\oG/G\dmax\d-γ関係において\o\oγ\de_m\d(f)に対応するG/Gmax\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oG\dmax_m\d     ：m層で設定した最大せん断弾性係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\u'\u\dm\d(f)    ：m層で設定した材料非線形h-γ関係において\o\oγ\de_m\d(f)に対応する減衰定数h\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\do_m\d      ：m層で設定した減衰定数\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
            Case "佐藤らの方法"
                sentence &= Xml_TextboxMath("\oG/G\dmax_m\d：m層のせん断剛性比\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\o        m層で設定した材料非線形\o\oG/G\dmax\d-γ関係において\o\oγ\de_m\dに対応するG/Gmax\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oG\dmax_m\d  ：m層で設定した最大せん断弾性係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\u'\u\dm\d    ：m層で設定した材料非線形h-γ関係において\o\oγ\de_m\dに対応する減衰定数h\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
                sentence &= Xml_TextboxMath("\oh\do_m\d   ：m層で設定した減衰定数\o\o( )\o", "ＭＳ 明朝", 10.0, TxtSize)
        End Select


        Return sentence
    End Function

    ''' <summary>
    ''' Writes subsection (2): the recurrence for incident and reflected wave amplitudes between
    ''' layers m and m+1, and its legend. The argument selects which complex-stiffness definition of
    ''' G* is printed.
    ''' </summary>
    Private Function 解析方法_EとFの計算(複素剛性計算方法 As String) As String
        Dim sentence As String
        Dim TxtSize As Double = 1.4


        indent = 1
        sentence = vbCrLf & Xml_Textbox("(2)入射波E及び反射波F", lineH, 10.0, "ＭＳ 明朝", 10.0)
        indent = 2
        ' E and F of layer m+1 are each a half-weighted sum of both waves of layer m. The
        ' impedance ratio α enters as (1 ± α), and the phase factors are e^(±i·k·H).
        sentence &= Xml_TextboxMath("\oE\dm+1\d ＝ \o\c1\c\m2\m\oE\dm\d∙(1 + \o\oα\dm\d)∙e\ui∙km∙Hm\u + \o\c1\c\m2\m\oF\dm\d∙(1 - \o\oα\dm\d)∙e\u-i∙km∙Hm\u\o", "ＭＳ 明朝", 10.0, TxtSize)
        sentence &= Xml_TextboxMath("\oF\dm+1\d ＝ \o\c1\c\m2\m\oE\dm\d∙(1 - \o\oα\dm\d)∙e\ui∙km∙Hm\u + \o\c1\c\m2\m\oF\dm\d∙(1 + \o\oα\dm\d)∙e\u-i∙km∙Hm\u\o", "ＭＳ 明朝", 10.0, TxtSize)
        ' Unlike subsection (1), line advances only once, after both formulas.
        line = line + 0.5

        sentence = sentence & vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10.0)
        indent = 3
        TxtSize = 1.1
        sentence &= Xml_TextboxMath("\oE\dm\d ：m層の入射波振幅\o", "ＭＳ 明朝", 10.0, TxtSize)
        sentence &= Xml_TextboxMath("\oF\dm\d ：m層の反射波振幅\o", "ＭＳ 明朝", 10.0, TxtSize)
        ' The ratio uses k·G* of layer m over that of layer m+1, so it ties the two recurrence
        ' lines to the stiffness model chosen below.
        sentence &= Xml_TextboxMath("\oα\dm\d：m層の複素インピーダンス比  \o\oα\dm\d ＝ \o\ck\dm\d∙G\dm\d\u*\u\c\mk\dm+1\d∙G\dm+1\d\u*\u\m", "ＭＳ 明朝", 10.0, TxtSize)
        sentence &= Xml_TextboxMath("\oi\d \d ：虚数\o", "ＭＳ 明朝", 10.0, TxtSize)
        sentence &= Xml_TextboxMath("\ok\dm\d ：m層の複素波数  k\dm\d ＝ ω√(\o\oρ\dm\d / G\dm\d\u*\u)\o", "ＭＳ 明朝", 10.0, TxtSize)
        sentence &= Xml_TextboxMath("\oH\dm\d ：m層の層厚\o\o(m)\o", "ＭＳ 明朝", 10.0, TxtSize)
        ' Matching is exact and case-sensitive. Any value other than the four listed, including an
        ' empty string, falls to Case Else, which prints the Sorokin form again.
        Select Case 複素剛性計算方法
            Case "Sorokin"
                sentence &= Xml_TextboxMath("\oG\dm\d\u*\u ：m層の複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10.0, TxtSize)
            Case "Lysmer"
                sentence &= Xml_TextboxMath("\oG\dm\d\u*\u ：m層の複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{1 - 2∙h\dm\d\u2\u + 2∙i∙h\dm\d√(1 - h\dm\d\u2\u)} (Lysmerモデル)\o", "ＭＳ 明朝", 10.0, TxtSize)
            Case "Maxwell"
                ' The Maxwell line shows both the quotient form and its rationalised equivalent,
                ' G(1+2ih)/(1+4h²).
                sentence &= Xml_TextboxMath("\oG\dm\d\u*\u ：m層の複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ \o\cG\dm\d\c\m1 - 2∙i∙h\dm\d\m\o ＝ G\dm\d\o\c1 + 2∙i∙h\dm\d\c\m1 + 4∙h\dm\d\u2\u\m\o (Maxwellモデル)\o", "ＭＳ 明朝", 10.0, TxtSize)
            Case "YAS"
                sentence &= Xml_TextboxMath("\oG\dm\d\u*\u ：m層の複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{√(1 - 4∙h\dm\d\u2\u) + 2∙i∙h\dm\d} (YASモデル)\o", "ＭＳ 明朝", 10.0, TxtSize)
            Case Else
                sentence &= Xml_TextboxMath("\oG\dm\d\u*\u ：m層の複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10.0, TxtSize)
        End Select
        ' ω is defined from f, which ties this subsection to the frequency used in subsection (1).
        sentence &= Xml_TextboxMath("\oω\d \d：角周波数\o\o(rad/s)  ω ＝ 2∙π∙f\o", "ＭＳ 明朝", 10.0, TxtSize)
        sentence &= Xml_TextboxMath("\oρ\dm\d：m層の密度\o\o(kN/m\u3\u)\o", "ＭＳ 明朝", 10.0, TxtSize)

        Return sentence
    End Function

#End Region

End Module
