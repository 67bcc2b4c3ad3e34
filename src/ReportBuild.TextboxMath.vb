Partial Module ReportBuild

    ''' <summary>
    ''' Returns "" when no row marker is found. Otherwise the returned XML depends on module state
    ''' (lineH, line, indent, ID, ID_GRP), and the function advances line, so calls must be made in
    ''' output order.
    ''' </summary>
    Private Function Xml_TextboxMath(ByVal 値 As String, フォント As String, フォントサイズ As Single, Optional lineShift As Double = 1) As String '*****'******************************'******************************
        '改行制御文字
        'O(\o)：上付き
        'U(\u)：下付き
        'D(\d)：下線
        'M(\m)：「M」以前の記載と以降の記載で線を引く

        'XMLへ書き込み
        '----戻り値
        Xml_TextboxMath = ""

        '----最小単位を1とする比率
        Dim baseS As Single = 0.6   '脚本は幅にして0.6

        '**** 行番号の取得 ※配列の行番号と上下の"文字"の開始位置、縦にズレを把握するための行番号
        '----元データ
        Dim 値2 As String = 値

        '----変数
        Dim 行(), 行制御() As String, 行カウント As Integer

        '----取得用文字格納
        行カウント = -1
        行 = {} : 行制御 = {}

        '----取得
        Do While Not String.IsNullOrEmpty(値2)

            '----2行に分けていく
            If 値2.Length < 2 Then Exit Do
            ' The first two characters must be a row marker; the text after it runs up to the next
            ' occurrence of the same marker, or to the end if there is none. Example: "\cAB\c\mCD"
            ' gives a c row "AB" and an m row "CD".
            Dim 行制御2 As String = 値2.Substring(0, 2)

            '残りを変数に
            値2 = 値2.Substring(2)

            ' Declared inside the loop but only assigned in the three marker cases; any other pair
            ' of characters skips to the next iteration before it is read.
            Dim 改行位置 As Integer

            '行制御文字から文字を分割しながら取得
            Select Case 行制御2
                ' Each marker adds one row to the parallel arrays 行 and 行制御, so a row and its kind
                ' always share an index.
                Case "\o"
                    改行位置 = 値2.IndexOf("\o")
                    行カウント += 1
                    ReDim Preserve 行(行カウント), 行制御(行カウント)
                    行制御(行カウント) = "o"

                Case "\c"
                    改行位置 = 値2.IndexOf("\c")
                    行カウント += 1
                    ReDim Preserve 行(行カウント), 行制御(行カウント)
                    行制御(行カウント) = "c"

                Case "\m"
                    改行位置 = 値2.IndexOf("\m")
                    行カウント += 1
                    ReDim Preserve 行(行カウント), 行制御(行カウント)
                    行制御(行カウント) = "m"

                ' Any other two characters have already been cut off above, so unknown pairs are
                ' silently dropped and parsing resumes at the following pair.
                Case Else
                    'iが1になる時があるので
                    If 値2.Length <= 0 Then
                        Exit Do
                    Else
                        Continue Do
                    End If
            End Select

            '----5/4 取得
            If 改行位置 < 0 Then
                '今回の値を行に格納
                行(行カウント) = 値2
                値2 = ""
            Else
                '今回の値を行に格納
                行(行カウント) = 値2.Substring(0, 改行位置)
                値2 = 値2.Substring(改行位置 + 2)
            End If

        Loop

        'データが1文字もない場合
        If 行カウント = -1 Then Return ""

        '**** 行制御文字で分ける
        Dim 文字(UBound(行))() As String
        Dim 文字制御(UBound(行))() As String
        For i = 0 To UBound(行)

            '文字を格納する変数
            Dim 文字KAI() As String, 文字制御KAI() As String
            ' ReDim to -1 gives zero-length arrays, so UBound(...) + 1 below creates slot 0 for
            ' the first segment.
            ReDim 文字KAI(-1), 文字制御KAI(-1)

            '制御文字が無い場合
            値2 = 行(i)
            If 値2.IndexOf("\u") >= 0 OrElse 値2.IndexOf("\d") >= 0 Then
            Else
                ReDim Preserve 文字KAI(UBound(文字KAI) + 1), 文字制御KAI(UBound(文字制御KAI) + 1)

                '今回の値を行に格納
                文字KAI(UBound(文字KAI)) = 値2
                文字制御KAI(UBound(文字制御KAI)) = "o"
                値2 = ""

            End If

            Do Until String.IsNullOrEmpty(値2)

                ReDim Preserve 文字KAI(UBound(文字KAI) + 1), 文字制御KAI(UBound(文字制御KAI) + 1)

                Dim 下0, 下1 As Integer
                下0 = 値2.IndexOf("\u")   '下付き
                下1 = 値2.IndexOf("\d")   '下線付き
                ' Whichever marker appears first decides the branch. Text between a marker and its
                ' next occurrence is tagged with that marker's letter; an unclosed marker takes
                ' the rest of the row.
                Select Case True

                    Case (下0 < 0 And 下1 < 0)
                        文字KAI(UBound(文字KAI)) = 値2
                        文字制御KAI(UBound(文字制御KAI)) = "o"
                        値2 = ""

                    Case (下0 >= 0 And 下1 < 0) OrElse (下0 >= 0 And 下1 >= 0 AndAlso 下0 < 下1)
                        If 下0 <> 0 Then
                            '通常文字
                            文字KAI(UBound(文字KAI)) = 値2.Substring(0, 下0)
                            文字制御KAI(UBound(文字制御KAI)) = "o"
                            ' The plain text takes the current slot, so a new slot is opened for
                            ' the marked text that follows. When the marker is at position 0, no
                            ' empty plain segment is created.
                            ReDim Preserve 文字KAI(UBound(文字KAI) + 1), 文字制御KAI(UBound(文字制御KAI) + 1)
                        End If

                        '通常制御↓
                        値2 = 値2.Substring(下0 + 2)
                        下0 = 値2.IndexOf("\u")   '下付き
                        If 下0 < 0 Then
                            文字KAI(UBound(文字KAI)) = 値2
                            文字制御KAI(UBound(文字制御KAI)) = "u"
                            値2 = ""
                        Else
                            文字KAI(UBound(文字KAI)) = 値2.Substring(0, 下0)
                            文字制御KAI(UBound(文字制御KAI)) = "u"
                            値2 = 値2.Substring(下0 + 2)
                        End If

                    Case (下0 < 0 And 下1 >= 0) OrElse (下0 >= 0 And 下1 >= 0 AndAlso 下0 > 下1)
                        If 下1 <> 0 Then
                            '通常文字
                            文字KAI(UBound(文字KAI)) = 値2.Substring(0, 下1)
                            文字制御KAI(UBound(文字制御KAI)) = "o"
                            ReDim Preserve 文字KAI(UBound(文字KAI) + 1), 文字制御KAI(UBound(文字制御KAI) + 1)
                        End If

                        '通常制御↓
                        値2 = 値2.Substring(下1 + 2)
                        下1 = 値2.IndexOf("\d")   '下線付き
                        If 下1 < 0 Then
                            文字KAI(UBound(文字KAI)) = 値2
                            文字制御KAI(UBound(文字制御KAI)) = "d"
                            値2 = ""
                        Else
                            文字KAI(UBound(文字KAI)) = 値2.Substring(0, 下1)
                            文字制御KAI(UBound(文字制御KAI)) = "d"
                            値2 = 値2.Substring(下1 + 2)
                        End If

                End Select

            Loop

            文字(i) = 文字KAI
            文字制御(i) = 文字制御KAI
        Next 'For i = 0 To UBound(行)

        '**** 幅と高さの取得 ※GetTextWHで回転していないのが前提
        Dim 文字w(UBound(文字制御))(), 文字h(UBound(文字制御))() As Double
        For i = 0 To UBound(文字制御)
            ReDim 文字w(i)(UBound(文字制御(i))), 文字h(i)(UBound(文字制御(i)))
            For i2 = 0 To UBound(文字制御(i))

                Select Case 文字制御(i)(i2)
                    ' Segment kinds are only ever "o", "u" or "d", so here the plain text is
                    ' measured at full size.
                    Case "o", "c", "m"

                        'ページ数に制限が出る為、直接Textからピッタリサイズを取得
                        GetTextWH(文字(i)(i2), フォント, フォントサイズ, 文字w(i)(i2), 文字h(i)(i2))

                    ' Marked segments are measured at baseS (0.6) times the font size, matching
                    ' the smaller font they are emitted with below.
                    Case "u", "d"
                        'ページ数に制限が出る為、直接Textからピッタリサイズを取得
                        GetTextWH(文字(i)(i2), フォント, フォントサイズ * baseS, 文字w(i)(i2), 文字h(i)(i2))

                End Select

            Next
        Next

        '■1 行毎の全文字の長さ格納
        Dim 行幅(UBound(文字制御)) As Double
        ' A row's width counts each segment once, except that a "u" and a "d" next to each other
        ' are stacked, so only the wider of the pair adds width. Example: o 0.2, u 0.15, d 0.12
        ' gives 0.2 + 0.15 + 0 = 0.35.
        For i = 0 To UBound(文字制御)

            '行単位で文字幅を格納する変数
            Dim 文字幅(UBound(文字制御(i))) As Double

            '行内の文字列を取得
            For i2 = 0 To UBound(文字制御(i))
                Select Case 文字制御(i)(i2)
                    Case "o"

                        文字幅(i2) = 文字w(i)(i2)

                    Case "u"
                        ' i2 is used as a Boolean, so this is true for every segment after the
                        ' first.
                        If i2 Then
                            If 文字制御(i)(i2 - 1) = "d" Then
                                If 文字w(i)(i2) > 文字w(i)(i2 - 1) Then
                                    文字幅(i2 - 1) = 0
                                    文字幅(i2) = 文字w(i)(i2)
                                Else
                                    文字幅(i2) = 0
                                End If
                            Else
                                文字幅(i2) = 文字w(i)(i2)
                            End If
                        Else
                            文字幅(i2) = 文字w(i)(i2)
                        End If

                    Case "d"
                        If i2 Then
                            If 文字制御(i)(i2 - 1) = "u" Then
                                If 文字w(i)(i2) > 文字w(i)(i2 - 1) Then
                                    文字幅(i2 - 1) = 0
                                    文字幅(i2) = 文字w(i)(i2)
                                Else
                                    文字幅(i2) = 0
                                End If
                            Else
                                文字幅(i2) = 文字w(i)(i2)
                            End If
                        Else
                            文字幅(i2) = 文字w(i)(i2)
                        End If
                End Select
            Next i2

            ' Sums the adjusted widths. 行幅 is read later to centre \c and \m rows against each
            ' other and to size the dividing line.
            For i2 = 0 To UBound(文字制御(i))
                行幅(i) += 文字幅(i2)
            Next i2
        Next

        '■1 文字毎のX座標(Left)を取得 ※左上基準
        Dim 文字X(UBound(文字制御))() As Double
        ' Cursor state shared across all rows. xx0 is the left of the current segment and xx2 the
        ' right edge so far. xx4 is the right edge of the last plain segment, where "u" and "d"
        ' segments start, so a pair stacks at one x. xx1 is the left of the last \c row, and xx3
        ' the widest extent reached by \c and \m rows. 項目区切字間 is the gap in cm around a \c/\m
        ' stack.
        Dim xx0 As Double = 0, xx1 As Double = 0, xx2 As Double = 0, xx3 As Double = 0, xx4 As Double = 0, 項目区切字間 As Double = 0.14
        For i = 0 To UBound(文字制御)

            '行単位で文字長を格納する変数
            ReDim 文字X(i)(UBound(文字制御(i)))

            '文字単位で文字幅を格納する変数
            For i2 = 0 To UBound(文字制御(i))
                ' The row kind selects where the first segment starts; segments after the first
                ' continue from the cursor in the same way for every kind.
                Select Case 行制御(i)
                    Case "o"

                        '2行目から処理を分ける
                        xx2 = Math.Max(xx3, xx2)

                        Select Case 文字制御(i)(i2)
                            ' Plain text advances the cursor and records its end in xx4. Example:
                            ' o "a" at 0 with width 0.2 sets xx0 = 0 and xx2 = xx4 = 0.2.
                            Case "o"
                                xx0 = xx2
                                xx2 = xx0 + 文字w(i)(i2)
                                xx4 = xx2

                            ' Marked text starts at xx4, so consecutive "u" and "d" segments share
                            ' the same left. xx2 only grows to cover the wider of the two.
                            Case "u", "d"
                                xx0 = xx4
                                xx2 = Math.Max(xx2, xx0 + 文字w(i)(i2))
                        End Select

                    Case "c"
                        ' A \c row begins one gap past the content so far and remembers that left
                        ' in xx1 for the \m row below. Example: xx2 = 3.0 with a row 1.0 wide over
                        ' a row 2.0 wide gives 3.14 + 0.5 = 3.64.
                        If i2 = 0 Then
                            xx0 = xx2 + 項目区切字間
                            xx1 = xx0
                            Select Case 文字制御(i)(i2)
                                Case "o"
                                    ' Centres this row over a wider following row by shifting it
                                    ' right by half the width difference. The bound check covers a
                                    ' \c row that is the last row.
                                    If i + 1 <= UBound(行幅) AndAlso 行幅(i + 1) > 行幅(i) Then
                                        xx0 += (行幅(i + 1) - 行幅(i)) / 2
                                    End If
                                    xx2 = xx0 + 文字w(i)(i2)
                                    xx4 = xx2
                                Case "u", "d"
                                    If i + 1 <= UBound(行幅) AndAlso 行幅(i + 1) > 行幅(i) Then
                                        xx0 += (行幅(i + 1) - 行幅(i)) / 2
                                    End If
                                    xx2 = Math.Max(xx2, xx0 + 文字w(i)(i2))
                            End Select
                        Else
                            Select Case 文字制御(i)(i2)
                                Case "o"
                                    xx0 = xx2
                                    xx2 = xx0 + 文字w(i)(i2)
                                    xx4 = xx2
                                Case "u", "d"
                                    xx0 = xx4
                                    xx2 = Math.Max(xx2, xx0 + 文字w(i)(i2))
                            End Select
                        End If
                        xx3 = Math.Max(xx3, xx2)
                    Case "m"
                        ' A \m row starts at the same left as the preceding \c row, so the two
                        ' rows align before centring.
                        If i2 = 0 Then
                            xx0 = xx1
                            Select Case 文字制御(i)(i2)
                                Case "o"
                                    ' Centres this row under a wider preceding row. The i > 0
                                    ' check keeps a leading \m row from reading index -1.
                                    If i > 0 AndAlso 行幅(i - 1) > 行幅(i) Then
                                        xx0 += (行幅(i - 1) - 行幅(i)) / 2
                                    End If
                                    xx2 = xx0 + 文字w(i)(i2)
                                    xx4 = xx2
                                Case "u", "d"
                                    If i > 0 AndAlso 行幅(i - 1) > 行幅(i) Then
                                        xx0 += (行幅(i - 1) - 行幅(i)) / 2
                                    End If
                                    xx2 = Math.Max(xx2, xx0 + 文字w(i)(i2))
                            End Select
                        Else
                            Select Case 文字制御(i)(i2)
                                Case "o"
                                    xx0 = xx2
                                    xx2 = xx0 + 文字w(i)(i2)
                                    xx4 = xx2
                                Case "u", "d"
                                    xx0 = xx4
                                    xx2 = Math.Max(xx2, xx0 + 文字w(i)(i2))
                            End Select
                        End If
                        xx3 = Math.Max(xx3, xx2)

                        '2行目から処理を分ける
                        If i2 = UBound(文字制御(i)) Then
                            ' After the last segment of a \m row, the gap is added to xx3, so a
                            ' following \o row starts past the stack plus the gap.
                            xx3 += 項目区切字間
                        End If
                End Select
                文字X(i)(i2) = xx0
            Next
        Next

        ' Converts the point size to centimetres (1 pt ≈ 0.035278 cm), because all positions here
        ' are in cm. Example: 10 pt gives 0.35278.
        Dim baseHH As Double = フォントサイズ * 0.035278
        Dim pndN As Double = baseHH * 0.2

        '■1 文字毎のY座標(Top)を取得 ※文字の最大高さを中央に配置
        Dim 文字Y(UBound(文字制御))() As Double
        ' Track the highest top and lowest bottom of all segments relative to the row baseline, to
        ' size the group symmetrically.
        Dim 文字最小上 As Double = 0, 文字最大下 As Double = 0
        For i = 0 To UBound(文字制御)

            '行単位で文字長を格納する変数
            ReDim 文字Y(i)(UBound(文字制御(i)))

            Select Case 行制御(i)
                ' In a plain row, "u" text sits 0.2 of the height above the baseline and "d" text
                ' 0.4 below it (1 - baseS).
                Case "o"
                    For i2 = 0 To UBound(文字制御(i))
                        Select Case 文字制御(i)(i2)
                            Case "o"
                                文字Y(i)(i2) = 0
                            Case "u"
                                文字Y(i)(i2) = -baseHH * 0.2
                            Case "d"
                                文字Y(i)(i2) = baseHH * (1 - baseS)
                        End Select
                        '最小UP最大DOWN
                        文字最小上 = Math.Min(文字最小上, 文字Y(i)(i2))
                        文字最大下 = Math.Max(文字最大下, 文字Y(i)(i2) + 文字h(i)(i2))
                    Next
                ' A \c row is lifted by half the height plus half of pndN. Example: at 10 pt,
                ' plain text sits at -0.0353 - 0.1764 = -0.2117 cm.
                Case "c"
                    For i2 = 0 To UBound(文字制御(i))
                        Select Case 文字制御(i)(i2)
                            Case "o"
                                文字Y(i)(i2) = -pndN * 0.5 - baseHH / 2
                            Case "u"
                                文字Y(i)(i2) = -pndN * 0.5 - baseHH / 2 - baseHH * 0.2
                            Case "d"
                                文字Y(i)(i2) = -pndN * 0.5 - baseHH / 2 + baseHH * (1 - baseS)
                        End Select
                        '最小UP最大DOWN
                        文字最小上 = Math.Min(文字最小上, 文字Y(i)(i2))
                        文字最大下 = Math.Max(文字最大下, 文字Y(i)(i2) + 文字h(i)(i2))
                    Next
                ' A \m row is lowered by half the height plus the full pndN, leaving room for the
                ' dividing line between the two rows.
                Case "m"
                    For i2 = 0 To UBound(文字制御(i))
                        Select Case 文字制御(i)(i2)
                            Case "o"
                                文字Y(i)(i2) = pndN + baseHH / 2
                            Case "u"
                                文字Y(i)(i2) = pndN + baseHH / 2 - baseHH * 0.2
                            Case "d"
                                文字Y(i)(i2) = pndN + baseHH / 2 + baseHH * (1 - baseS)
                        End Select
                        '最小UP最大DOWN
                        文字最小上 = Math.Min(文字最小上, 文字Y(i)(i2))
                        文字最大下 = Math.Max(文字最大下, 文字Y(i)(i2) + 文字h(i)(i2))
                    Next
            End Select

        Next

        ' Extents above and below the centre line baseHH / 2; twice the larger one gives a height
        ' that keeps that centre in the middle.
        Dim w0 As Double = baseHH / 2 - 文字最小上
        Dim w1 As Double = 文字最大下 - baseHH / 2
        Dim w2 As Double = Math.Max(w0, w1) * 2

        ' lineShift is never reduced: it is only raised to the number of lines (of lineH cm each)
        ' that the formula needs.
        If lineShift < w2 / lineH Then
            lineShift = w2 / lineH
        End If

        ' Vertical padding that centres the baseHH-high baseline band within lineShift lines; it
        ' is added to every segment y and to the dividing line.
        Dim mrg As Double = (lineShift * lineH - baseHH) / 2
        Dim フォントサイズ0 As Double
        Dim socode00 As String = ""
        For i = 0 To UBound(文字制御)
            For i2 = 0 To UBound(文字制御(i))
                If 文字制御(i)(i2) = "u" OrElse 文字制御(i)(i2) = "d" Then
                    フォントサイズ0 = フォントサイズ * baseS
                Else
                    フォントサイズ0 = フォントサイズ
                End If
                ' Each text box is 0.2 cm wider than the measured text and left-aligned, so its
                ' left edge matches the computed x.
                Dim socode As Double = 文字w(i)(i2) + 0.2
                socode00 &= vbCrLf & Xml_TextboxMath_Text(文字(i)(i2), 文字X(i)(i2), 文字Y(i)(i2) + mrg, socode, 文字h(i)(i2), フォント, フォントサイズ0, "Left")
            Next
        Next

        'アンダーライン
        Dim w As Double = 0.07
        Dim L As Double = 0, l1 As Double = 0

        For i = 0 To UBound(文字制御)
            L += 行幅(i)

            ' i is used as a Boolean, so a \m row at index 0 gets no line. Otherwise the line
            ' spans the \m row and the row above it.
            If 行制御(i) = "m" AndAlso i Then
                ' Starts 0.07 cm left of the leftmost of the two rows and extends 0.07 cm past the
                ' wider row on the right. The same y, the centre line, is passed for both ends.
                l1 = Math.Min(文字X(i)(0), 文字X(i - 1)(0)) - w
                L = l1 + Math.Max(行幅(i), 行幅(i - 1)) + w * 2
                socode00 &= vbCrLf & Xml_Line(l1, L, baseHH / 2 + mrg, baseHH / 2 + mrg, "Black")
            End If

        Next
        ' Group position comes from the module's indent and line counters, with lineH converting
        ' lines to cm.
        Dim gX As Double = indent * 0.5
        Dim gY As Double = line * lineH

        ' The group has a fixed width of 12 and a height of the lines this formula occupies.
        socode00 = Xml_グループ化(socode00, gX, gY, 12, lineShift * lineH)
        ' Advances the shared line counter so the next item is placed below this formula.
        line += lineShift

        '出力用XMLテキストへの変換
        Xml_TextboxMath = socode00
    End Function

    Private Function Xml_グループ化(オブジェクト As String, X As Double, Y As Double, W As Double, H As Double) As String
        ' ID also serves as the ZIndex, so every group (and every other item that increments ID)
        ' gets a new stacking order; ID_GRP keeps group names unique.
        ID += 1 : ID_GRP += 1
        Dim 指定名 As String = "Group" & ID_GRP
        ' Emits a borderless report Rectangle holding the child items, with Top, Left, Height and
        ' Width in centimetres; KeepTogether keeps the group's contents together.
        Xml_グループ化 = "<Rectangle Name=""" & 指定名 & """>" & vbCrLf &
         "<ReportItems>" & vbCrLf & オブジェクト & vbCrLf &
         "</ReportItems>" & vbCrLf &
         "<Top>" & Y & "cm</Top>" & vbCrLf &
         "<Left>" & X & "cm</Left>" & vbCrLf &
         "<Height>" & H & "cm</Height>" & vbCrLf &
         "<Width>" & W & "cm</Width>" & vbCrLf &
         "<ZIndex>" & ID & "</ZIndex>" & vbCrLf &
         "<KeepTogether>true</KeepTogether>" & vbCrLf &
         "<Style>" & vbCrLf &
         "  <Border>" & vbCrLf &
         "    <Style>None</Style>" & vbCrLf &
         "  </Border>" & vbCrLf &
         "</Style>" & vbCrLf &
         "</Rectangle>"
    End Function


End Module
