' Runs a one-dimensional ground response analysis for the form. It checks the input, reads
' per-layer soil properties and settings from DS1, runs 収束計算 through Mod_ツール制御.RunAsync, then
' builds each layer's wave field and detects peaks with 応答ピーク値検出. The form's result fields are
' assigned only at the very end, so any earlier return of False leaves the previous results
' untouched. Per-direction arrays use indices 1 to 入力波数 and leave element 0 empty, and per-layer
' arrays run from 0 to 層数 - 1.
Option Strict Off

Imports System.Numerics

Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    Private Async Function 一次元地盤応答解析() As Task(Of Boolean)

        If Not 一次元地盤応答解析_入力データチェック() Then
            Return False
        End If

        ' Each of these four tables must exist and hold at least one row, because row 0 of each is
        ' read below without further checks.
        If Me.DS1.DTVarious Is Nothing OrElse Me.DS1.DTVarious.Rows.Count = 0 Then
            Return False
        End If
        If Me.DS1.DTGrand Is Nothing OrElse Me.DS1.DTGrand.Rows.Count = 0 Then
            Return False
        End If
        If Me.DS1.DT詳細設定_基本設定 Is Nothing OrElse Me.DS1.DT詳細設定_基本設定.Rows.Count = 0 Then
            Return False
        End If
        If Me.DS1.DT詳細設定_解析出力設定 Is Nothing OrElse Me.DS1.DT詳細設定_解析出力設定.Rows.Count = 0 Then
            Return False
        End If

        Dim Nstep As Integer
        Dim DT As Double
        Dim iStart As Integer
        Dim iEndJ As Integer
        Dim c入力波スペクトル()() As Complex = Nothing
        Dim c補助スペクトル()() As Complex = Nothing
        Dim 周波数() As Double = Nothing
        Dim ω配列() As Double = Nothing
        Dim iω配列() As Complex = Nothing
        Dim negω2配列() As Double = Nothing
        Dim 入力波数 As Integer

        準備計算(Nstep, DT, iStart, iEndJ, c入力波スペクトル, c補助スペクトル, 周波数, ω配列, iω配列, negω2配列, 入力波数)
        ' The arrays declared above are handed to 準備計算 and checked afterwards. If the input
        ' spectrum is still Nothing, the run ends with False.
        If c入力波スペクトル Is Nothing Then
            Return False
        End If

        層数 = Mod_func.GetSafeDTtoInt(Me.DS1.DTVarious, "層数", 0, 0)
        If 層数 <= 0 Then
            Return False
        End If

        Dim cE計算(入力波数)()() As Complex
        Dim cF計算(入力波数)()() As Complex
        Dim cK計算(入力波数)()() As Complex
        Dim cG計算(入力波数)()() As Complex
        Dim c入力波Ca_EF(入力波数)() As Complex
        Dim cCγ計算(入力波数)()() As Complex

        Dim bCCγ有効 As Boolean = True
        ' The previous run's cCγ is reused only if its shape matches exactly: 入力波数 as the
        ' direction bound, 層数 - 1 as the layer bound and iEndJ as the frequency bound. Any
        ' mismatch clears bCCγ有効, and a zero-filled array of the same shape is built instead.
        If Me.cCγ IsNot Nothing AndAlso UBound(Me.cCγ) = 入力波数 Then
            For iDir As Integer = 1 To 入力波数
                If Me.cCγ(iDir) IsNot Nothing AndAlso UBound(Me.cCγ(iDir)) = 層数 - 1 Then
                    For iLayer As Integer = 0 To 層数 - 1
                        If Me.cCγ(iDir)(iLayer) Is Nothing OrElse UBound(Me.cCγ(iDir)(iLayer)) <> iEndJ Then
                            bCCγ有効 = False
                            Exit For
                        End If
                    Next
                Else
                    bCCγ有効 = False
                End If
                If Not bCCγ有効 Then
                    Exit For
                End If
            Next
        Else
            bCCγ有効 = False
        End If

        If bCCγ有効 Then
            ReDim cCγ計算(入力波数)
            For iDir As Integer = 1 To 入力波数
                cCγ計算(iDir) = New Complex(層数 - 1)() {}
                For iLayer As Integer = 0 To 層数 - 1
                    ' Each layer's array is cloned so the iteration works on its own copy, and
                    ' Me.cCγ changes only when the run completes.
                    cCγ計算(iDir)(iLayer) = CType(Me.cCγ(iDir)(iLayer).Clone(), Complex())
                Next
            Next
        Else
            ReDim cCγ計算(入力波数)
            For iDir As Integer = 1 To 入力波数
                cCγ計算(iDir) = New Complex(層数 - 1)() {}
                For iLayer As Integer = 0 To 層数 - 1
                    cCγ計算(iDir)(iLayer) = New Complex(iEndJ) {}
                Next
            Next
        End If

        Dim c入力波Cd_EF(2)() As Complex
        Dim 入力動_地震波入力層 As Integer = CInt(Me.DS1.DTVarious(0)("地震波入力層"))

        Dim i波の種類 As Integer
        ' Display strings from the settings tables are mapped to integer codes for the analysis
        ' routines. Any unrecognised string falls back to the Case Else code.
        Select Case Me.DS1.DTVarious(0)("波の種類").ToString()
            Case "入射波（E）"
                i波の種類 = 1
            Case "複合波（E+F）"
                i波の種類 = 2
            Case "解放基盤波（2E）"
                i波の種類 = 3
            Case Else
                i波の種類 = 2
        End Select

        Dim i二方向平均方法 As Integer
        Select Case Me.DS1.DT詳細設定_基本設定(0)("二方向平均方法").ToString()
            Case "√(γxmax^2 + γymax^2)"
                i二方向平均方法 = 1
            Case "(√(γx^2 + γy^2))max"
                i二方向平均方法 = 2
            Case "ベクトルスペクトル"
                i二方向平均方法 = 3
            Case Else
                i二方向平均方法 = 1
        End Select

        Dim i複素剛性計算方法 As Integer
        Select Case Me.DS1.DT詳細設定_基本設定(0)("複素剛性計算方法").ToString()
            Case "Sorokin"
                i複素剛性計算方法 = 1
            Case "Lysmer"
                i複素剛性計算方法 = 3
            Case "Maxwell"
                i複素剛性計算方法 = 2
            Case "YAS"
                i複素剛性計算方法 = 4
            Case Else
                i複素剛性計算方法 = 1
        End Select

        ' The largest 表指定リニア数 over all layers sizes every layer's dGAMA, dG_Gmax and dH arrays, so
        ' all layers share one length even when a layer's own count is smaller.
        Dim iLinearCount_max As Integer = CInt(Convert.ToDouble(If(Me.DS1.DTGrand.Compute("MAX(表指定リニア数)", Nothing), 0)))
        Dim d重力加速度 As Double = CDbl(Me.DS1.DT詳細設定_基本設定(0)("重力加速度"))

        Dim i解析手法 As Integer
        Select Case Me.DS1.DTVarious(0)("解析手法").ToString()
            Case "SHAKE"
                i解析手法 = 1
            Case "FDEL"
                i解析手法 = 3
            Case "DYNEQ"
                i解析手法 = 2
            Case "佐藤らの方法"
                i解析手法 = 4
            Case Else
                i解析手法 = 1
        End Select

        Dim sせん断応力の算出方法 As String = Me.DS1.DT詳細設定_解析出力設定(0)("せん断応力の算出方法").ToString()
        Dim i使用入力波数 As Integer = Me.DS1.DT使用入力波.Rows.Count

        Dim LayerThick(層数 - 1) As Double
        Dim dα(層数 - 1) As Double
        Dim d密度(層数 - 1) As Double
        Dim dGmax(層数 - 1) As Double
        Dim hmin(層数 - 1) As Double
        Dim σv(層数 - 1) As Double
        Dim iLinearCount(層数 - 1) As Integer
        Dim iModelID(層数 - 1) As Integer
        Dim dMaterialID(層数 - 1) As Double
        Dim iCalcModel(層数 - 1) As Integer
        Dim hxω(層数 - 1) As Double
        Dim h_ω(層数 - 1) As Double
        Dim dGAMA(層数 - 1)() As Double
        Dim dG_Gmax(層数 - 1)() As Double
        Dim dH(層数 - 1)() As Double
        Dim MatParam(層数 - 1)() As Double
        Dim 散乱減衰Param(層数 - 1)() As Double
        Dim ピーク値(3)() As Double
        Dim ピーク時刻(3)() As Integer

        For iDir As Integer = 1 To 3
            ピーク値(iDir) = New Double(層数 - 1) {}
            ピーク時刻(iDir) = New Integer(層数 - 1) {}
        Next

        For iLayer As Integer = 0 To 層数 - 1
            dGAMA(iLayer) = New Double(iLinearCount_max - 1) {}
            dG_Gmax(iLayer) = New Double(iLinearCount_max - 1) {}
            dH(iLayer) = New Double(iLinearCount_max - 1) {}
            MatParam(iLayer) = New Double(9) {}
            散乱減衰Param(iLayer) = New Double(9) {}
        Next

        If Me.DS1.DT解析結果_ピーク値 IsNot Nothing Then
            ' Pads the peak table up to 層数 rows: with 3 existing rows and 5 layers it adds 2, and
            ' a table that is already long enough gets none. Empty or zero γmax cells become
            ' 0.0001, so ピーク値(1) is seeded with a non-zero value.
            For iRow As Integer = Me.DS1.DT解析結果_ピーク値.Rows.Count To 層数 - 1
                Me.DS1.DT解析結果_ピーク値.Rows.Add()
            Next
            For iRow As Integer = 0 To 層数 - 1
                If IsDBNull(Me.DS1.DT解析結果_ピーク値(iRow)("γmax")) Then
                    Me.DS1.DT解析結果_ピーク値(iRow)("γmax") = 0.0001
                ElseIf CDbl(Me.DS1.DT解析結果_ピーク値(iRow)("γmax")) = 0 Then
                    Me.DS1.DT解析結果_ピーク値(iRow)("γmax") = 0.0001
                End If
            Next
        End If

        For iLayer As Integer = 0 To 層数 - 1
            ' If DTGrand has fewer rows than 層数, the remaining layers keep their zero-initialised
            ' values.
            If iLayer >= Me.DS1.DTGrand.Rows.Count Then
                Exit For
            End If
            LayerThick(iLayer) = Mod_func.Dbl0(Me.DS1.DTGrand(iLayer)("層厚"))
            dα(iLayer) = Mod_func.Dbl0(Me.DS1.DTGrand(iLayer)("α"))
            ' Density is unit weight divided by the gravity setting. hmin and the tabulated h are
            ' divided by 100, so a value of 5 becomes 0.05.
            d密度(iLayer) = Mod_func.Dbl0(CDbl(Me.DS1.DTGrand(iLayer)("単重")) / d重力加速度)
            dGmax(iLayer) = Mod_func.Dbl0(Me.DS1.DTGrand(iLayer)("Gmax"))
            hmin(iLayer) = Mod_func.Dbl0(CDbl(Me.DS1.DTGrand(iLayer)("hmin")) / 100)
            σv(iLayer) = Mod_func.Dbl0(Me.DS1.DTGrand(iLayer)("σv"))
            iLinearCount(iLayer) = CInt(Me.DS1.DTGrand(iLayer)("表指定リニア数"))
            iModelID(iLayer) = CInt(Me.DS1.DTGrand(iLayer)("モデルID"))
            dMaterialID(iLayer) = Mod_func.Dbl0(Me.DS1.DTGrand(iLayer)("材料ID"))
            iCalcModel(iLayer) = 0
            hxω(iLayer) = Mod_func.Dbl0(Me.DS1.DTGrand(iLayer)("hxω"))
            h_ω(iLayer) = Mod_func.Dbl0(Me.DS1.DTGrand(iLayer)("h_ω"))
            ピーク値(1)(iLayer) = Mod_func.Dbl0(Me.DS1.DT解析結果_ピーク値(iLayer)("γmax"))

            ' 材料ID is shifted down by one to index the rows of the 表指定 tables. Layers whose 材料ID
            ' is 0 or that have no table points skip the copy, and points beyond iLinearCount_max
            ' are dropped.
            Dim iMat As Integer = CInt(Me.DS1.DTGrand(iLayer)("材料ID")) - 1
            If iMat >= 0 AndAlso iLinearCount(iLayer) > 0 Then
                For iLinear As Integer = 0 To iLinearCount(iLayer) - 1
                    If iLinear < iLinearCount_max Then
                        dGAMA(iLayer)(iLinear) = Mod_func.Dbl0(Me.DS1.DT表指定γ(iMat)(iLinear))
                        dG_Gmax(iLayer)(iLinear) = Mod_func.Dbl0(Me.DS1.DT表指定G_Gmax(iMat)(iLinear))
                        dH(iLayer)(iLinear) = Mod_func.Dbl0(CDbl(Me.DS1.DT表指定h(iMat)(iLinear)) / 100)
                    End If
                Next
            End If

            MatParam(iLayer) = MAT_Parameter格納(Me.DS1.DTGrand(iLayer)("モデル").ToString(), iLayer)
            For iParam As Integer = 0 To 9
                散乱減衰Param(iLayer)(iParam) = Mod_func.Dbl0(Me.DS1.DT散乱減衰Parameter(iLayer)(iParam))
            Next
        Next

        If Not Await Mod_ツール制御.RunAsync(Me, Sub(p)
                                                     収束計算(p, Nstep, iStart, iEndJ, 層数, LayerThick, 入力動_地震波入力層, i波の種類, i複素剛性計算方法, i解析手法, 入力波数, i二方向平均方法, DT, ω配列, 周波数,
                                                           iModelID, iLinearCount, dα, dGAMA, dG_Gmax, dH, MatParam, dGmax, d密度, hxω, h_ω, hmin, σv, c補助スペクトル, iCalcModel, 散乱減衰Param,
                                                           ピーク値, ピーク時刻, cE計算, cF計算, cK計算, cG計算, c入力波Cd_EF, cCγ計算)
                                                     ' Cancellation is checked only after 収束計算 returns,
                                                     ' and it surfaces as OperationCanceledException. A
                                                     ' False result from RunAsync, which receives the
                                                     ' caption and message given here, makes the whole
                                                     ' function return False.
                                                     If p.CancelRequested Then
                                                         Throw New OperationCanceledException()
                                                     End If
                                                 End Sub, "エラー", "一次元地盤応答解析中にエラーが発生しました。") Then
            Return False
        End If

        '-------------------------------------------------------------------------
        'H28 修正 収束計算の直後に基準層の波動場Eを求める
        For iDir As Integer = 1 To 入力波数
            ' 地震波入力層 is a one-based layer number, hence the - 1 when picking that layer's E and F
            ' for each direction.
            c入力波Ca_EF(iDir) = Mod_02ReponseAnalysis.入力波C_EF計算(i波の種類, c入力波スペクトル(iDir), cE計算(iDir)(入力動_地震波入力層 - 1), cF計算(iDir)(入力動_地震波入力層 - 1), iStart, iEndJ)
        Next

        Dim c波動場(入力波数)()() As Complex
        For iDir As Integer = 1 To 入力波数
            c波動場(iDir) = New Complex(層数 - 1)() {}
            For iLayer As Integer = 0 To 層数 - 1
                c波動場(iDir)(iLayer) = New Complex(iEndJ) {}
            Next
        Next

        For iDir As Integer = 1 To 入力波数
            For iLayer As Integer = 0 To 層数 - 1
                ' Each layer's wave field is (E + F) times the input-layer amplitude at every
                ' index from iStart to iEndJ. Indices outside that band stay zero.
                For j As Integer = iStart To iEndJ
                    c波動場(iDir)(iLayer)(j) = (cE計算(iDir)(iLayer)(j) + cF計算(iDir)(iLayer)(j)) * c入力波Ca_EF(iDir)(j)
                Next
            Next
        Next

        Dim i速度相対絶対 As Integer
        Select Case Me.DS1.DT詳細設定_解析出力設定(0)("速度相対絶対").ToString()
            Case "絶対"
                i速度相対絶対 = 0
            Case "相対"
                i速度相対絶対 = 1
            Case Else
                i速度相対絶対 = 1
        End Select

        ' The peak G and h are taken at the α that the iteration used (FDEL_α for FDEL, else SHAKE_α).
        Dim 算定α = Enumerable.Repeat(GetSafeDTtoDouble(Me.DS1.DT詳細設定_有効ひずみ算定設定, If(i解析手法 = 3, "FDEL_α", "SHAKE_α"), 0, 0.65), 層数).ToArray()
        応答ピーク値検出(ピーク値, ピーク時刻, c波動場, 層数, LayerThick, 算定α, iModelID, iLinearCount, dGmax, dGAMA, dG_Gmax, dH, σv, MatParam,
                  cE計算, cF計算, cK計算, cG計算, c入力波Cd_EF, iω配列, negω2配列, Nstep, DT, 入力波数, sせん断応力の算出方法, i速度相対絶対)

        ' Stored only after peak detection succeeds, and the cCγ saved here is what the next
        ' call's shape check may reuse.
        Me.cE = cE計算
        Me.cF = cF計算
        Me.cK = cK計算
        Me.cG = cG計算
        Me.c入力波Ca_EF_基準層 = c入力波Ca_EF
        Me.c入力波Cd_EF_基準層 = c入力波Cd_EF
        Me.ω = ω配列
        Me._iω = iω配列
        Me._negω2 = negω2配列
        Me.cCγ = cCγ計算

        Return True
    End Function

End Class
