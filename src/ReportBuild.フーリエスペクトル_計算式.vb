' Builds the text of one report section: the frequency-domain formulas for layer responses,
' followed by a legend of their symbols, returned as one concatenated string of textbox fragments.
' The wave kind picks the denominator of each formula. The three case flags pick which formula
' groups and which legend entries appear. The shear-stress method and the complex-stiffness model
' pick the stress formula and the stiffness definition. The function writes the module-level
' indent and line fields as it goes, so both keep the values it sets.
Imports NPOI.XWPF.UserModel
Imports EVRATIX.Publics

Partial Module ReportBuild

#Region "余震動の作成 計算式"
    ''' <summary>
    ''' Fragments come back in a fixed order: acceleration, velocity and displacement formulas, then
    ''' strain and stress formulas, then the "ここに、" lead-in, then the legend. Each flag adds its own
    ''' group independently. With all three flags false, only the lead-in and the unconditional
    ''' legend entries (C_a, E_m, E, T, N, dt, i, ω) are returned.
    ''' </summary>
    Private Function フーリエスペクトル_計算式(
                                            波の種類 As String,
                                            せん断応力の算出方法 As String,
                                            複素剛性計算方法 As String,
                                            有効ひずみ倍率α As String,
                                            ケース有無_EF As Boolean,
                                            ケース有無_EE As Boolean,
                                            ケース有無_γτ As Boolean
                                            ) As String
        ' Fragments in the formula block are prefixed with vbCrLf; legend entries are appended
        ' directly.
        Dim Str_Text As String = ""

        ' indent is a module-level field. It is 2.0 for the formula block and changed to 3.0
        ' before the legend, and it is not restored on return.
        indent = 2.0
        ' fontsize is the last argument to Xml_TextboxMath: 1.4 here for formulas, reset to 1.1
        ' for legend entries.
        Dim fontsize As Double = 1.4

        ' The acceleration, velocity and displacement formulas exist for either the E+F case or
        ' the E case, and the wave kind only changes the denominator. A wave kind other than the
        ' three listed strings produces no formulas here, but the legend is still appended.
        If ケース有無_EF Or ケース有無_EE Then

            Select Case 波の種類
                Case "入射波（E）"
                    ' Select Case True takes the first case whose expression is true, so the
                    ' both-flags case must stay first. If it were moved below, the EF case alone
                    ' would catch it and the incident-wave lines would be dropped.
                    Select Case True

                        ' With both cases on, six lines are emitted: three with the E_m + F_m
                        ' numerator tagged for composite output, then three with the E_m numerator
                        ' tagged for incident output.
                        Case ケース有無_EF And ケース有無_EE
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\da\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dv\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dd\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)

                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\da\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dv\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dd\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)

                        ' With only one case on, three lines are emitted without the output-wave
                        ' note.
                        Case ケース有無_EF
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\da\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dv\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE\m\o∙C\dd\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)

                        Case ケース有無_EE
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\da\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dv\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d\c\mE\m\o∙C\dd\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                    End Select

                ' Same structure as above, but the denominator is the input-layer E + F.
                Case "複合波（E+F）"
                    Select Case True
                        Case ケース有無_EF And ケース有無_EE
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\da\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dv\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dd\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)

                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\da\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dv\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dd\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)

                        Case ケース有無_EF
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\da\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dv\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\mE + F\m\o∙C\dd\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)

                        Case ケース有無_EE
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\da\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dv\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d\c\mE + F\m\o∙C\dd\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                    End Select

                ' Same structure, with denominator 2∙E. Example: EF only gives three lines with
                ' E_m + F_m over 2∙E and no note.
                Case "解放基盤波（2E）"
                    Select Case True
                        Case ケース有無_EF And ケース有無_EE
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\da\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dv\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dd\d∙T （出力波:複合波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)

                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\da\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dv\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dd\d∙T （出力波:入射波の場合）\o", "ＭＳ 明朝", 10.0F, fontsize)

                        Case ケース有無_EF
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\da\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dv\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d + F\dm\d\c\m2∙E\m\o∙C\dd\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)

                        Case ケース有無_EE
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\da_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\da\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dv_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dv\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                            Str_Text &= vbCrLf & Xml_TextboxMath("\of\dd_m \d ＝ \o\cE\dm\d\c\m2∙E\m\o∙C\dd\d∙T\o", "ＭＳ 明朝", 10.0F, fontsize)
                    End Select
            End Select

        End If


        ' ケース３：せん断ひずみ－せん断応力規定値
        If ケース有無_γτ Then
            ' The strain formula is emitted once, with the same denominator choice as the spectra
            ' (E, E + F or 2∙E). An unrecognised wave kind emits no strain line, but the stress
            ' line below still appears.
            Select Case 波の種類
                Case "入射波（E）"
                    ' These strain lines pass 1 rather than fontsize and are appended without a
                    ' leading vbCrLf.
                    Str_Text &= Xml_TextboxMath("\of\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙E\m\o・C\da\d∙T\o", "ＭＳ 明朝", 10.0F, 1)
                Case "複合波（E+F）"
                    Str_Text &= Xml_TextboxMath("\of\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙(E + F)\m\o・C\da\d∙T\o", "ＭＳ 明朝", 10.0F, 1)
                Case "解放基盤波（2E）"
                    Str_Text &= Xml_TextboxMath("\of\dγ_m\d ＝ -\o\ci∙k\dm\d∙(E\dm\d∙e\ui∙km∙zm\u - F\dm\d∙e\u-i∙km∙zm\u)\c\mω\u2\u∙(2∙E)\m\o・C\da\d∙T\o", "ＭＳ 明朝", 10.0F, 1)
            End Select

            ' せん断応力
            If せん断応力の算出方法 = "せん断弾性係数" Then

                ' Any value of せん断応力の算出方法 other than "せん断弾性係数" selects the complex-stiffness form
                ' G*. The legend applies the same test, so the two stay in step.
                Str_Text &= vbCrLf & Xml_TextboxMath("\of\dτ_m\d ＝ G∙f\dγ_m\d\o", "ＭＳ 明朝", 10.0F, fontsize)

            Else

                Str_Text &= vbCrLf & Xml_TextboxMath("\of\dτ_m\d ＝ G\dm\d\u*\u∙f\dγ_m\d\o", "ＭＳ 明朝", 10.0F, fontsize)

            End If

        End If

        ' line is a module-level field; half a unit is added before the lead-in, and the increment
        ' accumulates across calls.
        line += 0.5

        ' Unlike the formula helper, Xml_Textbox takes lineH and a fixed 3.0 here.
        Str_Text &= vbCrLf & Xml_Textbox("ここに、", lineH, 3.0, "ＭＳ 明朝", 10.0)


        ' From here on, entries are legend lines at indent 3.0 and scale 1.1.
        indent = 3.0
        fontsize = 1.1

        ' 共通する係数の説明
        If ケース有無_EF Or ケース有無_EE Then
            ' Legend entries mirror the formula blocks: each symbol is listed only when a formula
            ' using it was emitted above.
            Str_Text &= Xml_TextboxMath("\of\da_m \d：m層の加速度複素フーリエスペクトル\o\o(m/s)\o", "ＭＳ 明朝", 10.0F, fontsize)
            Str_Text &= Xml_TextboxMath("\of\dv_m \d：m層の速度複素フーリエスペクトル\o\o(m)\o", "ＭＳ 明朝", 10.0F, fontsize)
            Str_Text &= Xml_TextboxMath("\of\dd_m \d：m層の変位複素フーリエスペクトル\o\o(m∙s)\o", "ＭＳ 明朝", 10.0F, fontsize)
        End If
        If ケース有無_γτ Then
            Str_Text &= Xml_TextboxMath("\of\dγ_m\d：m層のせん断ひずみ複素フーリエスペクトル\o\o(s)\o", "ＭＳ 明朝", 10.0F, fontsize)
            Str_Text &= Xml_TextboxMath("\of\dτ_m\d：m層のせん断応力複素フーリエスペクトル\o\o(kN/m\u2\u∙s)\o", "ＭＳ 明朝", 10.0F, fontsize)
        End If

        ' C_a is listed regardless of the flags. C_v and C_d, defined as C_a divided by i∙ω once
        ' or twice, appear only alongside the spectra formulas.
        Str_Text &= Xml_TextboxMath("\oC\da\d ：地震波入力層の加速度複素フーリエ係数\o\o(m/s\u2\u)\o", "ＭＳ 明朝", 10.0F, fontsize)

        If ケース有無_EF Or ケース有無_EE Then
            Str_Text &= Xml_TextboxMath("\oC\dv\d ：地震波入力層の速度複素フーリエ係数\o\o(m/s)  C\dv\d ＝ C\da\d / (i∙ω)\o", "ＭＳ 明朝", 10.0F, fontsize)
            Str_Text &= Xml_TextboxMath("\oC\dd\d ：地震波入力層の変位複素フーリエ係数\o\o(m)  C\dd\d ＝ C\da\d / (i∙ω)\u2\u\o", "ＭＳ 明朝", 10.0F, fontsize)
        End If

        Str_Text &= Xml_TextboxMath("\oE\dm\d ：m層の入射波振幅\o", "ＭＳ 明朝", 10.0F, fontsize)
        ' F_m appears in the E+F formulas and in the strain formula, so it is listed for EF or γτ
        ' but not for EE alone.
        If ケース有無_EF Or ケース有無_γτ Then
            Str_Text &= Xml_TextboxMath("\oF\dm\d ：m層の反射波振幅\o", "ＭＳ 明朝", 10.0F, fontsize)
        End If

        Str_Text &= Xml_TextboxMath("\oE\d \d ：地震波入力層の入射波振幅\o", "ＭＳ 明朝", 10.0F, fontsize)
        ' The input-layer F is listed only when it appears in a denominator, which is only for the
        ' composite wave kind.
        If 波の種類 = "複合波（E+F）" Then
            Str_Text &= Xml_TextboxMath("\oF\d \d ：地震波入力層の反射波振幅\o", "ＭＳ 明朝", 10.0F, fontsize)
        End If

        ' T is defined as N∙dt, and N is described as the input count extended to a power of two,
        ' so T spans the padded length.
        Str_Text &= Xml_TextboxMath("\oT\d \d ：継続時間 (s)  T ＝ N∙dt\o", "ＭＳ 明朝", 10.0F, fontsize)

        Str_Text &= Xml_TextboxMath("\oN\d \d ：地震波データ数\o\o(個)  入力した地震波データ数を2のべき乗に拡張した個数\o", "ＭＳ 明朝", 10.0F, fontsize)
        Str_Text &= Xml_TextboxMath("\odt\d \d：地震波データ間隔\o\o(s)\o", "ＭＳ 明朝", 10.0F, fontsize)

        If ケース有無_γτ Then
            ' k_m, z_m, the stiffness description and ρ_m appear only in the strain and stress
            ' formulas, so this block is gated by γτ.
            Str_Text &= Xml_TextboxMath("\ok\dm\d ：m層の複素波数  k\dm\d ＝ ω√(\o\oρ\dm\d / G\dm\d\u*\u)\o", "ＭＳ 明朝", 10.0F, fontsize)
            Str_Text &= Xml_TextboxMath("\oz\dm\d ：各層の層厚の1/2(m)\o", "ＭＳ 明朝", 10.0F, fontsize)

            ' This mirrors the stress-formula test above. Plain G is explained through the
            ' effective strain γe = α∙γmax; otherwise G* is defined by the chosen stiffness model.
            If せん断応力の算出方法 = "せん断弾性係数" Then

                Str_Text &= Xml_TextboxMath("\oG     ：設定した材料モデルG/Gmax-γ関係においてγeに対応するG/GmaxにGmaxを乗じたもの\o", "ＭＳ 明朝", 10.0F, fontsize)
                Str_Text &= Xml_TextboxMath("\oγe   ：有効せん断ひずみ( ) γe＝α∙γmax\o", "ＭＳ 明朝", 10.0F, fontsize)
                Str_Text &= Xml_TextboxMath("\oγmax ：最大せん断ひずみ( ) \o", "ＭＳ 明朝", 10.0F, fontsize)
                ' The caller's α text is concatenated unchanged, without parsing or formatting.
                Str_Text &= Xml_TextboxMath("\oα    ：最大ひずみに対する有効ひずみの倍率  α＝" & 有効ひずみ倍率α & " \o", "ＭＳ 明朝", 10.0F, fontsize)
            Else
                ' Model names are matched against these exact strings.
                Select Case 複素剛性計算方法
                    Case "Sorokin"
                        Str_Text &= Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10.0F, fontsize)
                    Case "Lysmer"
                        Str_Text &= Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{1 - 2∙h\dm\d\u2\u + 2∙i∙h\dm\d√(1 - h\dm\d\u2\u)} (Lysmerモデル)\o", "ＭＳ 明朝", 10.0F, fontsize)
                    Case "Maxwell"
                        ' Maxwell's two-part fraction passes 0.8 instead of fontsize.
                        Str_Text &= Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ \o\cG\dm\d\c\m1 - 2∙i∙h\dm\d\m\o ＝ G\dm\d\o\c1 + 2∙i∙h\dm\d\c\m1 + 4∙h\dm\d\u2\u\m\o (Maxwellモデル)\o", "ＭＳ 明朝", 10.0F, 0.8)
                    Case "YAS"
                        Str_Text &= Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d{√(1 - 4∙h\dm\d\u2\u) + 2∙i∙h\dm\d} (YASモデル)\o", "ＭＳ 明朝", 10.0F, fontsize)
                    ' Any other model name prints the Sorokin definition, exactly as the "Sorokin"
                    ' case does.
                    Case Else
                        Str_Text &= Xml_TextboxMath("\oG\dm\d\u*\u ：複素剛性\o\o(kN/m\u2\u)  G\dm\d\u*\u ＝ G\dm\d(1 + 2∙i∙h\dm\d) (Sorokinモデル)\o", "ＭＳ 明朝", 10.0F, fontsize)
                End Select


            End If
            Str_Text &= Xml_TextboxMath("\oρ\dm\d：m層の密度\o\o(kN/m\u3\u)\o", "ＭＳ 明朝", 10.0F, fontsize)

        End If
        ' The i and ω entries close every legend, whatever the flags.
        Str_Text &= Xml_TextboxMath("\oi\d \d ：虚数\o", "ＭＳ 明朝", 10.0F, fontsize)
        Str_Text &= Xml_TextboxMath("\oω\d \d：角周波数\o\o(rad/s)  ω ＝ 2∙π∙f\o", "ＭＳ 明朝", 10.0F, fontsize)

        ' The caller receives the whole section as one string and decides where to place it.
        Return Str_Text

    End Function

#End Region

End Module
