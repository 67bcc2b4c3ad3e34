' Builds report sections that describe a one-dimensional ground response analysis, with its
' formulas and result tables, by concatenating the strings returned by Xml_Textbox,
' Xml_TextboxMath, Xml_Tablix and Xml_Chart最大値Build. Each function changes the module-level indent
' and line values between appends, so the order of statements matters: a moved append runs with a
' different indent or line offset. The option strings passed in pick which formula lines are
' emitted, such as the stiffness model, wave type, stress method and T-or-f axis. Each function
' only returns its built-up String.
Partial Module ReportBuild

#Region "解析方法_せん断ひずみの計算"
    ''' <summary>
    ''' Builds the shear-strain part as a heading, two formula lines, a convergence sentence and a
    ''' symbol legend whose G* line depends on 複素剛性計算方法. 許容誤差 is joined in as plain text, with no
    ''' parsing or range check, so "5" gives the text "5%以内となるように…".
    ''' </summary>
    Private Function 解析方法_せん断ひずみの計算(複素剛性計算方法 As String, 許容誤差 As String) As String
        ' Indent levels step from 1 for the heading to 2 for formulas to 3 for the legend, and
        ' each value stays in effect for every append until the next assignment.
        indent = 1
        解析方法_せん断ひずみの計算 = vbCrLf & Xml_Textbox("(3)せん断ひずみ", lineH, 10, "ＭＳ 明朝", 10)
        indent = 2
        ' Formula lines use spacing 1.4, and the legend lines below switch to 1.1 once the
        ' variable is reassigned.
        Dim lineSpace As Double = 1.4
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oX\dγ_m\d ＝ \o\oFFT\u-1\u(C\dγ_m\d)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oC\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u(E + F)\m\o・C\da\d\o", "ＭＳ 明朝", 10, lineSpace)

        ' The offset is advanced before the prose sentence, so it sits 0.3 below the formula block
        ' rather than directly under it.
        line += 0.3
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oこのせん断ひずみ時刻歴\o\oX\dγ_m\dの最大値と前段の\o\oG\dm\d,h\dm\d計算で想定した\o\oγ\dmax_m\dとの誤差が\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\o" & 許容誤差 & "%以内となるように収束計算を行う。\o", "ＭＳ 明朝", 10, lineSpace)

        ' A larger 0.5 step separates the "ここに、" legend from the convergence text above.
        line += 0.5
        解析方法_せん断ひずみの計算 += vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)
        ' Legend entries are indented one level deeper and packed more tightly than the formulas.
        indent = 3
        lineSpace = 1.1
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oX\dγ_m\d：m層のせん断ひずみ時刻歴\o\o( )\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oC\dγ_m\d：m層のせん断ひずみ複素フーリエ係数\o\o( )\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oC\da\d ：地震波入力層の加速度複素フーリエ係数\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oE\dm\d ：m層の入射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oF\dm\d ：m層の反射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oE\d \d ：地震波入力層の入射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oF\d \d ：地震波入力層の反射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oi\d \d ：虚数\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\ok\dm\d ：m層の複素波数  k\dm\d ＝ ω√(\o\oρ\dm\d / G\dm\d\u*\u)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oz\dm\d ：m層の層厚\o\o(m)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oω\d \d：角周波数\o\o(rad/s)  ω ＝ 2∙π∙f\o", "ＭＳ 明朝", 10, lineSpace)

        ' Exact string match on the model name. Any other value, including an empty string,
        ' reaches Case Else and prints the Sorokin formula. A new model therefore needs a Case
        ' here and in the matching Select in 解析方法_解析結果.
        Select Case 複素剛性計算方法
            Case "Sorokin"
                解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10, lineSpace)
            Case "Lysmer"
                解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{1 - 2∙h\dm\d\u2\u + 2∙i∙h\dm\d√(1 - h\dm\d\u2\u)} (Lysmerモデル)\o", "ＭＳ 明朝", 10, lineSpace)
            Case "Maxwell"
                解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ \o\cG\dm\d\c\m1 - 2∙i∙h\dm\d\m\o ＝ G\dm\d\o\c1 + 2∙i∙h\dm\d\c\m1 + 4∙h\dm\d\u2\u\m\o (Maxwellモデル)\o", "ＭＳ 明朝", 10, lineSpace)
            Case "YAS"
                解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{√(1 - 4∙h\dm\d\u2\u) + 2∙i∙h\dm\d} (YASモデル)\o", "ＭＳ 明朝", 10, lineSpace)
            ' This fallback repeats the Sorokin line word for word, so an unrecognised option
            ' still produces one G* legend entry.
            Case Else
                解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10, lineSpace)
        End Select
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\of\d \d ：周波数\o\o(Hz)  f ＝ 1/(N∙dt)～N/(N∙dt)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\oN\d \d ：地震波データ数\o\o(個)  入力した地震波データ数を2のべき乗に拡張した個数\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_せん断ひずみの計算 += Xml_TextboxMath("\odt\d \d：地震波データ間隔\o\o(s)\o", "ＭＳ 明朝", 10, lineSpace)

    End Function
#End Region

#Region "解析方法_解析結果"
    ''' <summary>
    ''' Builds the results part from three choices. 波の種類 selects the denominator in the transfer
    ''' formulas. せん断応力の算出方法 selects both the τ formula and its legend. 複素剛性計算方法 selects the G*
    ''' legend line only when the stress method is not "せん断弾性係数". 有効ひずみ倍率α is inserted as text
    ''' without conversion.
    ''' </summary>
    Private Function 解析方法_解析結果(波の種類 As String, せん断応力の算出方法 As String, 複素剛性計算方法 As String, 有効ひずみ倍率α As String) As String
        ' Same indent pattern as the shear-strain part: 1 for the heading, 2 for formulas and 3
        ' for the legend.
        indent = 1
        解析方法_解析結果 = vbCrLf & Xml_Textbox("(4)解析結果", lineH, 10, "ＭＳ 明朝", 10)
        indent = 2
        Dim lineSpace As Double = 1.4
        解析方法_解析結果 += Xml_TextboxMath("\oX\da_m \d ＝ \o\oFFT\u-1\u(C\da_m\d)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dv_m \d ＝ \o\oFFT\u-1\u(C\dv_m\d)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dd_m \d ＝ \o\oFFT\u-1\u(C\dd_m\d)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dγ_m\d ＝ \o\oFFT\u-1\u(C\dγ_m\d)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dτ_m\d ＝ \o\oFFT\u-1\u(C\dτ_m\d)\o", "ＭＳ 明朝", 10, lineSpace)

        ' The wave type sets the denominator of every coefficient formula: E for "入射波（E）", E + F
        ' for "複合波（E+F）" and 2∙E for "解放基盤波（2E）". A value matching none of the three emits none of
        ' these four lines, yet the τ formula and the legend are still written.
        Select Case 波の種類
            ' In each branch the γ line has no vbCrLf prefix and is passed a fixed spacing of 1
            ' instead of lineSpace, unlike the three lines before it.
            Case "入射波（E）"
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\da\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += Xml_TextboxMath("\oC\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙E\m\o・C\da\d\o", "ＭＳ 明朝", 10, 1)
            Case "複合波（E+F）"
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\da\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += Xml_TextboxMath("\oC\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙(E + F)\m\o・C\da\d\o", "ＭＳ 明朝", 10, 1)
            Case "解放基盤波（2E）"
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\da\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dv\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dd\d\o", "ＭＳ 明朝", 10, lineSpace)
                解析方法_解析結果 += Xml_TextboxMath("\oC\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙(2∙E)\m\o・C\da\d\o", "ＭＳ 明朝", 10, 1)
        End Select

        ' This test and the one further down use the same literal, so both must change together.
        ' Otherwise the τ formula and its legend would describe different methods.
        If せん断応力の算出方法 = "せん断弾性係数" Then
            解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dτ_m\d ＝ G∙γmax\o", "ＭＳ 明朝", 10, lineSpace)
        Else
            解析方法_解析結果 += vbCrLf & Xml_TextboxMath("\oC\dτ_m\d ＝ G\dm\d\u*\u∙C\dγ_m\d\o", "ＭＳ 明朝", 10, lineSpace)
        End If

        ' Half a line of space is added before the legend, as in the shear-strain part.
        line += 0.5
        解析方法_解析結果 += vbCrLf & Xml_Textbox("ここに、", lineH, 3, "ＭＳ 明朝", 10)
        indent = 3
        ' From here on, legend lines use the tighter 1.1 spacing.
        lineSpace = 1.1
        解析方法_解析結果 += Xml_TextboxMath("\oX\da_m \d：m層の加速度時刻歴\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dv_m \d：m層の速度時刻歴\o\o(m/s)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dd_m \d：m層の変位時刻歴\o\o(m)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dγ_m\d：m層のせん断ひずみ時刻歴\o\o( )\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oX\dτ_m\d：m層のせん断応力時刻歴\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\da_m \d：m層の加速度複素フーリエ係数\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\dv_m \d：m層の速度複素フーリエ係数\o\o(m/s)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\dd_m \d：m層の変位複素フーリエ係数\o\o(m)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\dγ_m\d：m層のせん断ひずみ複素フーリエ係数\o\o( )\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\dτ_m\d：m層のせん断応力複素フーリエ係数\o\o(kN/m\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\da\d ：地震波入力層の加速度複素フーリエ係数\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\dv\d ：地震波入力層の速度複素フーリエ係数\o\o(m/s)  C\dv\d ＝ C\da\d / (i∙ω)\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oC\dd\d ：地震波入力層の変位複素フーリエ係数\o\o(m)  C\dd\d ＝ C\da\d / (i∙ω)\u2\u\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oE\dm\d ：m層の入射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oF\dm\d ：m層の反射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oE\d \d ：地震波入力層の入射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oF\d \d ：地震波入力層の反射波振幅\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oz\dm\d ：各層の層厚の1/2(m)\o", "ＭＳ 明朝", 10, lineSpace)
        ' This branch lists G, γe, γmax and α in place of the G* model line. The α text is joined
        ' as given, so "0.65" prints "α＝0.65".
        If せん断応力の算出方法 = "せん断弾性係数" Then
            解析方法_解析結果 += Xml_TextboxMath("\oG     ：設定した材料モデルG/Gmax-γ関係においてγeに対応するG/GmaxにGmaxを乗じたもの\o", "ＭＳ 明朝", 10, lineSpace)
            解析方法_解析結果 += Xml_TextboxMath("\oγe   ：有効せん断ひずみ( ) γe＝α∙γmax\o", "ＭＳ 明朝", 10, lineSpace)
            解析方法_解析結果 += Xml_TextboxMath("\oγmax ：最大せん断ひずみ( ) \o", "ＭＳ 明朝", 10, lineSpace)
            解析方法_解析結果 += Xml_TextboxMath("\oα    ：最大ひずみに対する有効ひずみの倍率  α＝" & 有効ひずみ倍率α & " \o", "ＭＳ 明朝", 10, lineSpace)
        Else
            ' Mirrors the model Select in 解析方法_解析結果_せん断ひずみの計算, including the Sorokin fallback, but
            ' only runs when the stress method is not "せん断弾性係数".
            Select Case 複素剛性計算方法
                Case "Sorokin"
                    解析方法_解析結果 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10, lineSpace)
                Case "Lysmer"
                    解析方法_解析結果 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{1 - 2∙h\dm\d\u2\u + 2∙i∙h\dm\d√(1 - h\dm\d\u2\u)} (Lysmerモデル)\o", "ＭＳ 明朝", 10, lineSpace)
                ' The Maxwell entry passes a fixed spacing of 0.8 rather than lineSpace, so its
                ' line spacing differs from the other legend lines.
                Case "Maxwell"
                    解析方法_解析結果 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ \o\cG\dm\d\c\m1 - 2∙i∙h\dm\d\m\o ＝ G\dm\d\o\c1 + 2∙i∙h\dm\d\c\m1 + 4∙h\dm\d\u2\u\m\o (Maxwellモデル)\o", "ＭＳ 明朝", 10, 0.8)
                Case "YAS"
                    解析方法_解析結果 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{√(1 - 4∙h\dm\d\u2\u) + 2∙i∙h\dm\d} (YASモデル)\o", "ＭＳ 明朝", 10, lineSpace)
                Case Else
                    解析方法_解析結果 += Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10, lineSpace)
            End Select
        End If
        解析方法_解析結果 += Xml_TextboxMath("\oi\d \d ：虚数\o", "ＭＳ 明朝", 10, lineSpace)
        解析方法_解析結果 += Xml_TextboxMath("\oω\d \d：角周波数\o\o(rad/s)\o", "ＭＳ 明朝", 10, lineSpace)
    End Function
#End Region

#Region "一次元地盤応答解析"
    ''' <summary>
    ''' Builds the peak-value output for the analysis: a chart from DS_Report.DT解析結果_ピーク値_avd,
    ''' followed by a table over the same data name. The table is described by six parallel arrays
    ''' in which index i refers to the same column in each.
    ''' </summary>
    Private Function 一次元地盤応答解析(DS_Report As DS_Report) As String
        ' The result starts empty and grows by appends. Each append is prefixed with vbCrLf, so
        ' the chart and the table are separated by line breaks.
        Dim Builder As String = ""

        ' Indent 0.5 is set once and applies to both the chart and the table.
        indent = 0.5
        Builder += vbCrLf & Xml_Chart最大値Build(DS_Report.DT解析結果_ピーク値_avd)

        ' Every array below is declared with upper bound 5, giving six entries. Adding or removing
        ' a column means changing all six arrays at the same index.
        Dim Columns(5) As String
        Columns(0) = "深度"
        Columns(1) = "加速度"
        Columns(2) = "速度"
        Columns(3) = "変位"
        Columns(4) = "γmax"
        Columns(5) = "τ"

        ' A jagged array: each element is a two-string pair of label and unit, such as {"変位",
        ' "(mm)"}.
        Dim Headers(5)() As String
        Headers(0) = {"深度", "(m)"}
        Headers(1) = {"加速度", "(m/s²)"}
        Headers(2) = {"速度", "(m/s)"}
        Headers(3) = {"変位", "(mm)"}
        Headers(4) = {"せん断ひずみ", "(%)"}
        Headers(5) = {"せん断応力", "(kN/m²)"}

        ' All six columns get the same width, 2.4.
        Dim Widths(5) As Double
        Widths(0) = 2.4
        Widths(1) = 2.4
        Widths(2) = 2.4
        Widths(3) = 2.4
        Widths(4) = 2.4
        Widths(5) = 2.4

        ' Depth, acceleration and velocity use a three-decimal pattern, while displacement, strain
        ' and stress use one decimal.
        Dim Formats(5) As String
        Formats(0) = "0.000"
        Formats(1) = "0.000"
        Formats(2) = "0.000"
        Formats(3) = "0.0"
        Formats(4) = "0.0"
        Formats(5) = "0.0"

        ' Every column is right-aligned.
        Dim Aligns(5) As String
        Aligns(0) = "Right"
        Aligns(1) = "Right"
        Aligns(2) = "Right"
        Aligns(3) = "Right"
        Aligns(4) = "Right"
        Aligns(5) = "Right"

        ' Never assigned, so all six entries keep the Boolean default False.
        Dim RowSpanPositions(5) As Boolean

        ' The row count comes from the module-level 層数, which this function does not set, so it
        ' must already hold the intended value.
        Builder += vbCrLf & Xml_Tablix("DT解析結果_ピーク値_avd", Columns, Headers, RowSpanPositions, Widths, Formats, Aligns, 層数)

        Return Builder
    End Function
#End Region

#Region "応答スペクトル_計算式"
    ''' <summary>
    ''' Builds the response-spectrum method text: the recurrence coefficients A and B, the symbol
    ''' legend, the step formulas and a closing sentence. The wording switches between natural
    ''' period T and natural frequency f.
    ''' </summary>
    Private Function 応答スペクトル_計算式(DT_ChartSetting As DataTable) As String
        ' Only the first row of the settings table is read. Any value other than "T" is treated as
        ' the frequency form.
        Dim TorF As String = DT_ChartSetting(0)("X軸TorF表示")
        indent = 2
        応答スペクトル_計算式 = ""

        ' The same TorF test is repeated for the legend and for the closing sentence, so all three
        ' places switch together.
        If TorF = "T" Then
            応答スペクトル_計算式 += Xml_Textbox("固有周期T、減衰定数hのとき、", 0.5, 9, "ＭＳ 明朝", 10)
        Else
            応答スペクトル_計算式 += Xml_Textbox("固有振動数f、減衰定数hのとき、", 0.5, 9, "ＭＳ 明朝", 10)
        End If

        ' A gap of 0.3 and a deeper indent set the coefficient formulas apart from the lead-in
        ' text.
        line += 0.3
        indent = 3
        Dim lineSpace As Double = 1.4
        応答スペクトル_計算式 += Xml_TextboxMath("\oA\d11\d ＝ e\u-h∙ω∙dt\u{ cos(ω\dd\d∙dt) + \o\ch∙ω\c\mω\dd\d\m\osin(ω\dd\d∙dt) }\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oA\d12\d ＝ e\u-h∙ω∙dt\u\o\c1\c\mω\dd\d\m\osin(ω\dd\d∙dt)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oA\d21\d ＝ -e\u-h∙ω∙dt\u\o\cω\u2\u\c\mω\dd\d\m\osin(ω\dd\d∙dt)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oA\d22\d ＝ e\u-h∙ω∙dt\u{ cos(ω\dd\d∙dt) - \o\chω\c\mω\dd\d\m\osin(ω\dd\d∙dt) }\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oB\d11\d ＝ e\u-h∙ω∙dt\u{(\o\c1\c\mω\u2\u\m\o+\o\c2h\c\mω\u3\u∙dt\m\o)cos(ω\dd\d∙dt)+(\o\ch\c\mω∙ω\dd\d\m\o-\o\c1 - 2h\u2\u\c\mω\u2\u∙ω\dd\d·dt\m\o)sin(ω\dd\d∙dt)}-\o\c2h\c\mω\u3\u∙dt\m", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oB\d12\d ＝ e\u-h∙ω∙dt\u{ -\o\c2h\c\mω\u3\u∙dt\m\ocos(ω\dd\d∙dt) + \o\c1 - 2h\u2\u\c\mω\u2\u∙ω\dd\d∙dt\m\osin(ω\dd\d∙dt) } - \o\c1\c\mω\u2\u\m\o + \o\c2h\c\mω\u3\u∙dt\m", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oB\d21\d ＝ e\u-h∙ω∙dt\u{ -\o\c1\c\mω\u2\u∙dt\m\ocos(ω\dd\d∙dt) - (\o\ch\c\mω∙ω\dd\d∙dt\m\o + \o\c1\c\mω\dd\d\m\o) sin(ω\dd\d∙dt) } + \o\c1\c\mω\u2\u∙dt\m", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oB\d22\d ＝ e\u-h∙ω∙dt\u{ \o\c1\c\mω\u2\u∙dt\m\ocos(ω\dd\d∙dt) + \o\ch\c\mω∙ω\dd\d∙dt\m\osin(ω\dd\d∙dt) } - \o\c1\c\mω\u2\u∙dt\m", "ＭＳ 明朝", 10, lineSpace)

        ' The legend follows a 0.5 gap at indent 4, with the tighter 1.1 spacing.
        line += 0.5
        応答スペクトル_計算式 += vbCrLf & Xml_Textbox("ここに、", 0.5, 3, "ＭＳ 明朝", 10)
        indent = 4
        lineSpace = 1.1
        ' Only the first legend pair depends on TorF. It gives ω as 2π／T or 2π∙f, while the ω_d, h
        ' and dt entries are shared.
        If TorF = "T" Then
            応答スペクトル_計算式 += Xml_TextboxMath("\oT \d \d：固有周期(s)\u \u\o", "ＭＳ 明朝", 10, lineSpace)
            応答スペクトル_計算式 += Xml_TextboxMath("\oω\d \d：固有円振動数(rad/s)　ω ＝ 2π／T\u \u\o", "ＭＳ 明朝", 10, lineSpace)
        Else
            応答スペクトル_計算式 += Xml_TextboxMath("\of \d \d：固有周波数(Hz)\u \u\o", "ＭＳ 明朝", 10, lineSpace)
            応答スペクトル_計算式 += Xml_TextboxMath("\oω\d \d：固有円振動数(rad/s)　ω ＝ 2π∙f\u \u\o", "ＭＳ 明朝", 10, lineSpace)
        End If
        応答スペクトル_計算式 += Xml_TextboxMath("\oω\dd\d：(rad/s)　ω\dd\d ＝ ω√(1 - h²)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oh \d \d：減衰定数( )\u \u\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\odt\d \d：時間間隔(s)\u \u\o", "ＭＳ 明朝", 10, lineSpace)

        ' Indent returns to 2 and the offset advances by 1.2 before the connecting sentence, which
        ' is wider than the earlier gaps.
        indent = 2
        line += 1.2
        応答スペクトル_計算式 += Xml_Textbox("上記各係数及び時刻tにおける応答値より、時刻t+dtにおける応答値が下式より得られる。", 0.5, 15, "ＭＳ 明朝", 10)

        indent = 3
        ' Adding 0 leaves the offset unchanged, so the step formulas follow the sentence directly.
        line += 0
        lineSpace = 1.4
        応答スペクトル_計算式 += Xml_TextboxMath("\oX\u \u\dt+dt\d ＝ A\d11\d∙X\dt\d + A\d12\d∙Y\u''\u\dt\d + B\d11\d∙Y\u''\u\dt\d + B\d12\d∙Y\u''\u\dt+dt\d  (ただし、X\d0\d ＝ 0)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oX\u'\u\dt+dt\d ＝ A\d21\d∙X\dt\d + A\d22\d∙Y\u''\u\dt\d + B\d21\d∙Y\u''\u\dt\d + B\d22\d∙Y\u''\u\dt+dt\d  (ただし、X\u''\u\d0\d ＝ -Y\u''\u\d0\d∙dt)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\o(X\u''\u + Y\u''\u)\dt+dt\d ＝ -(2∙h∙ω∙X\u'\u\dt+dt\d + ω\u2\u∙X\dt+dt\d)  (ただし、(X\u''\u + Y\u''\u)\d0\d ＝ 2∙h∙ω∙Y\u''\u\d0\d∙dt)\o", "ＭＳ 明朝", 10, lineSpace)

        ' The legend for the step formulas uses the same 0.7 gap, indent 4 and 1.1 spacing pattern
        ' as the earlier legend.
        line += 0.7
        応答スペクトル_計算式 += vbCrLf & Xml_Textbox("ここに、", 0.5, 3, "ＭＳ 明朝", 10)
        indent = 4
        lineSpace = 1.1
        応答スペクトル_計算式 += Xml_TextboxMath("\oX\dt\d：変位時刻歴応答(相対)\o\o(m)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oX\u'\u\dt\d：速度時刻歴応答(相対)\o\o(m/s)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\o(X\u''\u + Y\u''\u)\dt\d：加速度時刻歴応答(絶対)\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)
        応答スペクトル_計算式 += Xml_TextboxMath("\oY\u''\u\dt\d：入力地震波の加速度時刻歴\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10, lineSpace)

        ' The closing explanation is split across two Xml_Textbox calls at indent 2. Each branch
        ' breaks its sentence at a different point, so editing the wording means editing both
        ' calls.
        indent = 2
        line += 1.1
        If TorF = "T" Then
            応答スペクトル_計算式 += Xml_Textbox("上式により順次全時刻歴を計算した後、最大値をとって当該固有周期Tにおける最大応答値", 0.5, 15, "ＭＳ 明朝", 10)
            応答スペクトル_計算式 += Xml_Textbox("とする。この最大応答値の計算を各固有周期T毎に行うことで応答スペクトルが得られる。", 0.5, 15, "ＭＳ 明朝", 10)
        Else
            応答スペクトル_計算式 += Xml_Textbox("上式により順次全時刻歴を計算した後、最大値をとって当該固有振動数fにおける最大応答", 0.5, 15, "ＭＳ 明朝", 10)
            応答スペクトル_計算式 += Xml_Textbox("値とする。この最大応答値の計算を各固有振動数f毎に行うことで応答スペクトルが得られる。", 0.5, 15, "ＭＳ 明朝", 10)
        End If

    End Function
#End Region


End Module
