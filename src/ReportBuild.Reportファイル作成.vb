' Builds the report body as one string by concatenating XML fragments returned by helper
' functions, section by section: analysis conditions, analysis method, then analysis results. The
' finished string is passed to 最終処理, whose value is returned. The helpers share module-level state
' with this method (line, indent, the ID counters, 層数), so that state is reset at the start of
' every call. Row 0 of DT報告書表示項目 holds the user's section choices, and row 1 holds availability
' flags. A failing section clears its own flag in row 1 and the flags of the sections that depend
' on it, so the order of the sections matters.
Partial Module ReportBuild

    ''' <summary>
    ''' DT報告書表示項目 is ByRef and its row 1 is changed when a section fails. The caller can therefore
    ''' see afterwards which sections were dropped.
    ''' </summary>
    Public Function Reportファイル作成(ByVal AppPath As String, ByRef DT報告書表示項目 As DataTable, ByRef DS_Report As DS_Report) As String
        '■ 処理開始
        Dim Report内容 As String = Nothing
        ' Module-level position and counters are reset here. Without this, a second call would
        ' continue from the values left by the previous report.
        line = 0
        ID = -1
        ID_TB = 0
        ID_LB = 0
        ID_CT = 0
        ID_TL = 0
        ID_L = 0
        ID_RC = 0
        ID_IMG = 0
        ID_GRP = 0

        '項目数
        Dim Num As Integer = 0

#Region "データ読み込み"
        ' All source tables come from TOP画面.DS1. Several later lookups read only row 0 of a table,
        ' so these tables are expected to hold at least one row.
        Dim DTデータ済 As DataTable = TOP画面.DS1.DTデータ済()
        Dim DT報告書設定 As DataTable = TOP画面.DS1.DT報告書設定()
        Dim DTVarious As DataTable = TOP画面.DS1.DTVarious()
        Dim DTSetting As DataTable = TOP画面.DS1.DTSetting()
        Dim DT詳細設定_基本設定 As DataTable = TOP画面.DS1.DT詳細設定_基本設定()
        Dim DT詳細設定_有効ひずみ算定設定 As DataTable = TOP画面.DS1.DT詳細設定_有効ひずみ算定設定()
        Dim DT詳細設定_解析出力設定 As DataTable = TOP画面.DS1.DT詳細設定_解析出力設定()

#End Region

        '■地盤層数
        層数 = DTVarious(0)("層数")

#Region "解析条件"
        '解析条件
        If DT報告書表示項目(0)("入力波") OrElse DT報告書表示項目(0)("地盤条件") Then
            ' Num is the top-level section number. It is raised only when a section heading is
            ' about to be written.
            Num += 1
            Dim 項目数 As Integer = 0
            indent = 0
            ' The heading is written before either subsection runs, so it stays in the report even
            ' if both subsections later fail.
            Report内容 &= vbCrLf & Xml_Textbox($"{Num}.解析条件", lineH, 10, "ＭＳ 明朝", 14)
            line += 0.5
            '入力波
            If DT報告書表示項目(0)("入力波") Then
                ' Each subsection builds its text in a local string and appends it to Report内容
                ' only as its last step. An exception partway through therefore leaves no partial
                ' fragment in the report.
                Try
                    Dim 入力波 As String = ""
                    項目数 += 1
                    indent = lineH
                    入力波 &= vbCrLf & Xml_Textbox($"{Num}.{項目数} 入力波", lineH, 10, "ＭＳ 明朝", 12)
                    入力波 &= 地震波情報(DTVarious)
                    line += 1
                    入力波 &= 地震波(TOP画面.DS1.DT使用入力波, DTVarious, TOP画面.DS1.DTTOP画面_ChartSetting)
                    Report内容 &= 入力波
                Catch ex As Exception
                    項目数 -= 1
                    MessageBox.Show($"入力波データ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT報告書表示項目(1)("入力波") = False
                    DT報告書表示項目(1)("解析方法") = False
                    DT報告書表示項目(1)("一次元地盤応答解析") = False
                    DT報告書表示項目(1)("応答スペクトル") = False
                    DT報告書表示項目(1)("時刻歴") = False
                    DT報告書表示項目(1)("フーリエスペクトル") = False
                    DT報告書表示項目(1)("増幅比") = False
                End Try
            End If
            '地盤条件
            If DT報告書表示項目(0)("地盤条件") Then
                Try
                    Dim 地盤条件計 As String = ""
                    項目数 += 1
                    ' 項目数 >= 2 means an earlier subsection in this section was actually emitted,
                    ' so a break is needed. If 入力波 failed, 項目数 went back to 0 and became 1 here,
                    ' so no break is written.
                    If 項目数 >= 2 Then 地盤条件計 &= vbCrLf & Xml_Linebreak()
                    indent = lineH
                    地盤条件計 &= vbCrLf & Xml_Textbox($"{Num}.{項目数} 地盤条件", lineH, 10, "ＭＳ 明朝", 12)
                    地盤条件計 &= 地盤条件(TOP画面.DS1.DTGrand設定)
                    line += 1
                    地盤条件計 &= 地盤条件_地盤表(TOP画面.DS1.DTGrand設定)
                    ' One material block is written per layer, indexed from 0 to 層数 - 1. When 層数
                    ' is 0, no material blocks are written.
                    For layer As Integer = 0 To 層数 - 1
                        地盤条件計 &= 材料条件(TOP画面.DS1.DTGrand(layer)("モデル").ToString, DS_Report, layer)
                    Next
                    Report内容 &= 地盤条件計
                Catch ex As Exception
                    項目数 -= 1
                    MessageBox.Show($"地盤データ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' This section is gated only on row 0, so clearing 地盤条件 in row 1 does not
                    ' affect its own test. It only records the failure for the caller.
                    DT報告書表示項目(1)("地盤条件") = False
                    DT報告書表示項目(1)("解析方法") = False
                    DT報告書表示項目(1)("一次元地盤応答解析") = False
                    DT報告書表示項目(1)("応答スペクトル") = False
                    DT報告書表示項目(1)("時刻歴") = False
                    DT報告書表示項目(1)("フーリエスペクトル") = False
                    DT報告書表示項目(1)("増幅比") = False
                End Try
            End If
        End If
#End Region

#Region "解析方法"
        ' This section needs both the user's choice and availability. The row 1 flag may already
        ' have been cleared by a failure in 入力波 or 地盤条件 above.
        If DT報告書表示項目(0)("解析方法") AndAlso DT報告書表示項目(1)("解析方法") Then
            Try
                Dim 解析方法 As String = ""
                Num += 1
                ' Num >= 2 means a previous top-level section was written, so a break separates
                ' the two.
                If Num >= 2 Then 解析方法 &= vbCrLf & Xml_Linebreak()
                indent = 0
                解析方法 &= vbCrLf & Xml_Textbox($"{Num}.解析方法", lineH, 16, "ＭＳ 明朝", 14)
                line += 0.5
                'G,hの計算
                解析方法 &= 解析方法_Gとhの計算(DTVarious, DT詳細設定_有効ひずみ算定設定)
                line += 1
                'EとFの計算
                解析方法 &= 解析方法_EとFの計算(DT詳細設定_基本設定(0)("複素剛性計算方法").ToString)
                line += 1
                'せん断ひずみの計算
                解析方法 &= 解析方法_せん断ひずみの計算(DT詳細設定_基本設定(0)("複素剛性計算方法").ToString, DT詳細設定_基本設定(0)("収束誤差"))
                line += 1
                '解析結果
                解析方法 &= 解析方法_解析結果(DTVarious(0)("波の種類").ToString, DT詳細設定_解析出力設定(0)("せん断応力の算出方法").ToString, DT詳細設定_基本設定(0)("複素剛性計算方法").ToString, DT詳細設定_有効ひずみ算定設定(0)("SHAKE_α").ToString)
                Report内容 &= 解析方法
            Catch ex As Exception
                ' The section number is given back so that the results section takes this number
                ' instead of leaving a gap.
                Num -= 1
                MessageBox.Show($"解析方法データ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DT報告書表示項目(1)("解析方法") = False
                DT報告書表示項目(1)("一次元地盤応答解析") = False
                DT報告書表示項目(1)("応答スペクトル") = False
                DT報告書表示項目(1)("時刻歴") = False
                DT報告書表示項目(1)("フーリエスペクトル") = False
                DT報告書表示項目(1)("増幅比") = False
            End Try
        End If
#End Region

#Region "解析結果"
        ' In VB, AndAlso binds tighter than OrElse. The condition therefore means that at least
        ' one of the five result items is both selected and still available. Only then is the
        ' results heading written.
        If DT報告書表示項目(0)("一次元地盤応答解析") AndAlso DT報告書表示項目(1)("一次元地盤応答解析") OrElse
           DT報告書表示項目(0)("応答スペクトル") AndAlso DT報告書表示項目(1)("応答スペクトル") OrElse
           DT報告書表示項目(0)("時刻歴") AndAlso DT報告書表示項目(1)("時刻歴") OrElse
           DT報告書表示項目(0)("フーリエスペクトル") AndAlso DT報告書表示項目(1)("フーリエスペクトル") OrElse
            DT報告書表示項目(0)("増幅比") AndAlso DT報告書表示項目(1)("増幅比") Then
            indent = 0
            Num += 1
            Dim 項目数 As Integer = 0
            If Num >= 2 Then Report内容 &= vbCrLf & Xml_Linebreak()
            indent = 0
            Report内容 &= vbCrLf & Xml_Textbox($"{Num}.解析結果", lineH, 10, "ＭＳ 明朝", 14)
            line += 0.5
            '解析結果_一次元地盤応答解析
            If DT報告書表示項目(0)("一次元地盤応答解析") AndAlso DT報告書表示項目(1)("一次元地盤応答解析") Then
                Try
                    Dim 一次元地盤応答解析計 As String = ""
                    項目数 += 1
                    indent = 1
                    一次元地盤応答解析計 &= vbCrLf & Xml_Textbox($"{Num}.{項目数} 一次元地盤応答解析", lineH, 10, "ＭＳ 明朝", 12)
                    一次元地盤応答解析計 &= 一次元地盤応答解析(DS_Report)
                    Report内容 &= 一次元地盤応答解析計
                Catch ex As Exception
                    項目数 -= 1
                    MessageBox.Show($"一次元地盤応答解析データ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT報告書表示項目(1)("一次元地盤応答解析") = False
                    DT報告書表示項目(1)("応答スペクトル") = False
                    DT報告書表示項目(1)("時刻歴") = False
                    DT報告書表示項目(1)("フーリエスペクトル") = False
                    DT報告書表示項目(1)("増幅比") = False
                End Try
            End If
            '解析結果_応答スペクトル
            If DT報告書表示項目(0)("応答スペクトル") AndAlso DT報告書表示項目(1)("応答スペクトル") Then
                ' The count is saved before the Try and restored on failure. This restores it
                ' correctly whether the exception came before or after the increment, unlike the
                ' -= 1 used in the conditions section.
                Dim 保持_項目数 As Integer = 項目数
                Try
                    Dim 応答スペクトル As String = ""
                    ' At least one column besides the first is required. With only one column, the
                    ' block is skipped, 項目数 is unchanged and an empty string is appended.
                    If TOP画面.DS1.DT応答スペクトル_結果Ua.Columns.Count - 1 >= 1 Then
                        項目数 += 1
                        If 項目数 >= 2 Then 応答スペクトル &= vbCrLf & Xml_Linebreak()
                        indent = 1
                        応答スペクトル &= vbCrLf & Xml_Textbox($"{Num}.{項目数} 応答スペクトル", lineH, 10, "ＭＳ 明朝", 12)
                        line += 0.5
                        With TOP画面.DS1
                            '応答スペクトル_計算式.txt
                            応答スペクトル &= 応答スペクトル_計算式(.DT応答スペクトル_ChartSetting)
                            '応答スペクトル_グラフ.txt
                            応答スペクトル &= 応答スペクトル_グラフ(.DT応答スペクトル_結果Ua, .DT応答スペクトル_結果Uv, .DT応答スペクトル_結果Ud, .DT応答スペクトル_ケース名, .DT応答スペクトル_最大値, .DT応答スペクトル_グラフマーカーUavd, .DT応答スペクトル_ChartSetting)
                        End With
                    End If
                    Report内容 &= 応答スペクトル
                Catch ex As Exception
                    項目数 = 保持_項目数
                    MessageBox.Show($"応答スペクトルデータ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Only this item's flag is cleared. The other result items do not depend on
                    ' the response spectrum and still run.
                    DT報告書表示項目(1)("応答スペクトル") = False
                End Try
            End If
            '解析結果_時刻歴
            If DT報告書表示項目(0)("時刻歴") AndAlso DT報告書表示項目(1)("時刻歴") Then
                Dim 保持_項目数 As Integer = 項目数
                Try
                    Dim 時刻歴計 As String = ""
                    ' The Ua and γ tables each count their columns beyond the first, and the item
                    ' is written if the total is at least 1. For example, Ua with 1 column and γ
                    ' with 2 columns gives 0 + 1 = 1, so the item is written.
                    If TOP画面.DS1.DT時刻歴_結果Ua.Columns.Count - 1 + (TOP画面.DS1.DT時刻歴_結果γ.Columns.Count - 1) >= 1 Then
                        項目数 += 1
                        If 項目数 >= 2 Then 時刻歴計 &= vbCrLf & Xml_Linebreak()
                        indent = 1
                        時刻歴計 &= vbCrLf & Xml_Textbox($"{Num}.{項目数} 時刻歴", lineH, 10, "ＭＳ 明朝", 12)
                        line += 0.5
                        With TOP画面.DS1
                            '時刻歴ケース無し場合の処理
                            Dim CaseX As Boolean = False, CaseY As Boolean = False, Stress As Boolean = False
                            時刻歴_ケース有無flg(CaseX, CaseY, Stress, .DT時刻歴_ケース)
                            '時刻歴_計算式.txt
                            時刻歴計 &= 時刻歴_計算式(DTVarious(0)("波の種類").ToString, DT詳細設定_解析出力設定(0)("せん断応力の算出方法").ToString, DT詳細設定_基本設定(0)("複素剛性計算方法").ToString, DT詳細設定_有効ひずみ算定設定(0)("SHAKE_α").ToString,
                            CaseX, CaseY, Stress)
                            '時刻歴_グラフ.txt
                            時刻歴計 &= 時刻歴_グラフ(.DT時刻歴_結果Ua, .DT時刻歴_結果Uv, .DT時刻歴_結果Ud, .DT時刻歴_結果γ, .DT時刻歴_結果τ,
                                                   .DT時刻歴_ケース名Uavd, .DT時刻歴_ケース名γτ, .DT時刻歴_最大値Uavd, .DT時刻歴_最大値γτ, .DT時刻歴_グラフマーカーUavd, .DT時刻歴_グラフマーカーγτ, .DT時刻歴_ChartSetting)
                        End With
                    End If
                    Report内容 &= 時刻歴計
                Catch ex As Exception
                    項目数 = 保持_項目数
                    MessageBox.Show($"時刻歴データ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT報告書表示項目(1)("時刻歴") = False
                End Try
            End If
            '解析結果_フーリエスペクトル
            If DT報告書表示項目(0)("フーリエスペクトル") AndAlso DT報告書表示項目(1)("フーリエスペクトル") Then
                Dim 保持_項目数 As Integer = 項目数
                Try
                    Dim フーリエスペクトル計 As String = ""
                    ' This uses the same column test as 時刻歴. The Ua and γ spectrum tables must
                    ' together have at least one column beyond the first in each.
                    If TOP画面.DS1.DTスペクトル_結果Ua.Columns.Count - 1 + (TOP画面.DS1.DTスペクトル_結果γ.Columns.Count - 1) >= 1 Then
                        項目数 += 1
                        If 項目数 >= 2 Then フーリエスペクトル計 &= vbCrLf & Xml_Linebreak()
                        indent = 1
                        フーリエスペクトル計 &= vbCrLf & Xml_Textbox($"{Num}.{項目数} フーリエスペクトル", lineH, 10, "ＭＳ 明朝", 12)
                        line += 0.5
                        With TOP画面.DS1
                            'フーリエスペクトルケース無し場合の処理
                            Dim CaseX As Boolean = False, CaseY As Boolean = False, Stress As Boolean = False
                            フーリエスペクトル_ケース有無flg(CaseX, CaseY, Stress, .DTスペクトル_ケース)
                            'フーリエスペクトル_計算式.txt
                            フーリエスペクトル計 &= フーリエスペクトル_計算式(DTVarious(0)("波の種類"), DT詳細設定_解析出力設定(0)("せん断応力の算出方法").ToString, DT詳細設定_基本設定(0)("複素剛性計算方法").ToString, DT詳細設定_有効ひずみ算定設定(0)("SHAKE_α").ToString,
                            CaseX, CaseY, Stress)
                            'フーリエスペクトル_グラフ.txt
                            フーリエスペクトル計 &= フーリエスペクトル_グラフ(.DTスペクトル_結果Ua, .DTスペクトル_結果Uv, .DTスペクトル_結果Ud, .DTスペクトル_結果γ, .DTスペクトル_結果τ,
                                                   .DTスペクトル_ケース名Uavd, .DTスペクトル_ケース名γτ, .DTスペクトル_最大値Uavd, .DTスペクトル_最大値γτ, .DTスペクトル_グラフマーカーUavd, .DTスペクトル_グラフマーカーγτ, .DTスペクトル_ChartSetting)
                        End With
                    End If
                    Report内容 &= フーリエスペクトル計
                Catch ex As Exception
                    項目数 = 保持_項目数
                    MessageBox.Show($"フーリエスペクトルデータ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT報告書表示項目(1)("フーリエスペクトル") = False
                End Try
            End If
            '解析結果_増幅比
            If DT報告書表示項目(0)("増幅比") AndAlso DT報告書表示項目(1)("増幅比") Then
                Dim 保持_項目数 As Integer = 項目数
                Try
                    Dim 増幅倍率 As String = ""
                    ' Two columns of the result table are excluded from the count of response
                    ' points. For example, 5 columns gives 3 points, and 2 or fewer columns skips
                    ' the item.
                    Dim 応答点列数 As Integer = TOP画面.DS1.DT増幅比_結果.Columns.Count - 2
                    If 応答点列数 >= 1 Then
                        項目数 += 1
                        If 項目数 >= 2 Then 増幅倍率 &= vbCrLf & Xml_Linebreak()
                        indent = 1
                        増幅倍率 &= vbCrLf & Xml_Textbox($"{Num}.{項目数} 増幅倍率", lineH, 10, "ＭＳ 明朝", 12)
                        line += 0.5
                        With TOP画面.DS1
                            '増幅倍率ケース無し場合の処理
                            Dim case_flg As Boolean() = {False, False, False, False}    '1:max_Case_flg.  2:max_Nhalf_flg.  3:max_coefficient_flg.  4.sum_of_squares_flg.
                            Dim max_Case_flg As Boolean = False
                            Dim max_Nhalf_flg As Boolean = False
                            Dim max_coefficient As Boolean = False
                            Dim sum_of_squares As Boolean = False
                            増幅倍率_ケース有無flg(case_flg, max_Case_flg, max_Nhalf_flg, max_coefficient, sum_of_squares, .DT増幅比_ケース, 応答点列数)
                            '増幅倍率_計算式.txt
                            増幅倍率 &= 増幅倍率_計算式(case_flg, max_Case_flg, max_Nhalf_flg, max_coefficient, sum_of_squares)

                            '増幅倍率_グラフ.txt
                            Dim ピーク出力個数 As Integer = DT詳細設定_解析出力設定(0)("ピーク出力個数")
                            増幅倍率 &= 増幅倍率_グラフ(.DT増幅比_結果, .DT増幅比_ケース名, .DT増幅比_ピーク値, ピーク出力個数, .DT増幅比_グラフマーカー, .DT増幅比_ChartSetting)
                        End With
                    End If
                    Report内容 &= 増幅倍率
                Catch ex As Exception
                    項目数 = 保持_項目数
                    MessageBox.Show($"増幅倍率データ エラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DT報告書表示項目(1)("増幅比") = False
                End Try
            End If
        End If
#End Region

        ' Report内容 begins as Nothing. VB treats it as an empty string when &= is used, but if no
        ' section was written at all, Nothing itself is passed to 最終処理.
        Return 最終処理(Report内容, 層数, DS_Report, AppPath)
    End Function


End Module
