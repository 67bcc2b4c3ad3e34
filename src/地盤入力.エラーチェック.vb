' Validates and completes the layer rows of the ground-data grid DGV地盤データ, and opens the
' material-detail dialog for a layer's model. Each check scans the rows, shows its own message
' when it finds a problem, and returns the outcome through a ByRef flag, so callers test it after
' each call and stop at the first True. The 自動設定 routines write derived or default values back
' into the grid with isEventEnabled switched off, and restore the earlier value in Finally so
' handlers gated by that flag ignore these writes. The cell-click handler for column 14 chains
' these steps: the blank, order and duplicate depth checks run first, then water-layer extraction,
' thickness and σv are derived, and then the modal dialog for the row's model opens.
Option Strict On
Imports System.ComponentModel
Imports NPOI.OpenXmlFormats.Dml
Imports NPOI.OpenXmlFormats.Wordprocessing
Imports NPOI.SS.Formula.Functions
Imports NPOI.SS.UserModel

Imports ts = EVRATIX
Imports table = System.Data


Partial Public Class 地盤入力
    Inherits System.Windows.Forms.Form

#Region "エラーチェック"

    '全てのセルの指定列が空白の場合、それを検出する
    Private Sub エラーチェック_深度単重空白(ByRef エラー判定 As Boolean)

        '全てのセルにおいて、
        '　深度、単重、土質、Vs,Gmax、モデルのうち、１つでも空白セルがあれば、エラーメッセージ表示
        'すべての空白行においてエラー判定を行う
        Dim ローカルエラー判定(層メモリ数 - 1) As Boolean
        ' This first pass marks a row as in use when any of its nine cells holds a value: a
        ' numeric depth, unit weight, N value, Vs or Gmax, a non-empty soil or model text, or a
        ' water-level or input-layer cell that is a Boolean True. Rows with nothing entered stay
        ' False and are ignored by the scans below.
        For I = 0 To 層メモリ数 - 1
            Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
            Dim 水位層 As Object = DGV地盤データ.Item("水位層", I).Value
            Dim 単重 As Object = DGV地盤データ.Item("単重", I).Value
            Dim N値 As Object = DGV地盤データ.Item("N値", I).Value
            Dim 土質 As Object = DGV地盤データ.Item("土質", I).Value
            Dim Vs As Object = DGV地盤データ.Item("Vs", I).Value
            Dim Gmax As Object = DGV地盤データ.Item("Gmax", I).Value
            Dim モデル As Object = DGV地盤データ.Item("モデル", I).Value
            Dim 地震波入力層 As Object = DGV地盤データ.Item("地震波入力層", I).Value

            ' bool is always True, so each If/ElseIf below only tests one flag. The chain sets the
            ' row's mark as soon as any flag is True, and the order of the branches does not
            ' change the result.
            Dim bool As Boolean = True  'ブール演算のための記述、苦肉の策
            Dim bool深度 As Boolean = (深度 IsNot Nothing) AndAlso (IsNumeric(深度))
            ' A check box counts only when its value is a Boolean True. An unchecked box, or a
            ' value that is not Boolean, adds nothing to the row's mark.
            Dim bool水位層 As Boolean = (水位層 IsNot Nothing) AndAlso (TypeOf 水位層 Is Boolean) AndAlso (CType(水位層, Boolean))
            Dim bool単重 As Boolean = (単重 IsNot Nothing) AndAlso (IsNumeric(単重))
            Dim boolN値 As Boolean = (N値 IsNot Nothing) AndAlso (IsNumeric(N値))
            Dim bool土質 As Boolean = (土質 IsNot Nothing) AndAlso (土質.ToString <> "")
            Dim boolVs As Boolean = (Vs IsNot Nothing) AndAlso (IsNumeric(Vs))
            Dim boolGmax As Boolean = (Gmax IsNot Nothing) AndAlso (IsNumeric(Gmax))
            Dim boolモデル As Boolean = (モデル IsNot Nothing) AndAlso (モデル.ToString <> "")
            Dim bool地震波入力層 As Boolean = (地震波入力層 IsNot Nothing) AndAlso (TypeOf 地震波入力層 Is Boolean) AndAlso (CType(地震波入力層, Boolean))

            'いずれか１つでも入力があればエラー判定は成立(=TRUE)
            If (bool = bool深度) Then
                ローカルエラー判定(I) = True
            ElseIf bool = bool水位層 Then
                ローカルエラー判定(I) = True
            ElseIf (bool = bool単重) Then
                ローカルエラー判定(I) = True
            ElseIf (bool = boolN値) Then
                ローカルエラー判定(I) = True
            ElseIf (bool = bool土質) Then
                ローカルエラー判定(I) = True
            ElseIf (bool = boolVs) Then
                ローカルエラー判定(I) = True
            ElseIf (bool = boolGmax) Then
                ローカルエラー判定(I) = True
            ElseIf (bool = boolモデル) Then
                ローカルエラー判定(I) = True
            ElseIf (bool = bool地震波入力層) Then
                ローカルエラー判定(I) = True
            Else
                '未入力により、エラー判定は不成立(=False)
            End If
        Next

        ' This pass reports at most one name per column. The first marked row whose depth is
        ' missing, DBNull or not numeric appends 深度 and ends the loop. Example: row 3 has 土質 粘土
        ' but an empty depth, so 未入力列 becomes "深度 " and the message reads 深度 に未入力セルがあります。
        Dim 未入力列 As String = ""
        For I = 0 To 層メモリ数 - 1
            Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
            If ローカルエラー判定(I) Then
                If (深度 Is Nothing) OrElse (IsDBNull(深度)) OrElse (IsNumeric(深度) = False) Then
                    未入力列 &= "深度 "
                    Exit For
                End If
            End If
        Next
        ' This is the same scan for unit weight, appended after any depth entry, so one message
        ' can name both columns, e.g. 深度 単重 に未入力セルがあります。
        For I = 0 To 層メモリ数 - 1
            Dim 単重 As Object = DGV地盤データ.Item("単重", I).Value
            If ローカルエラー判定(I) Then
                If (単重 Is Nothing) OrElse (IsDBNull(単重)) OrElse (IsNumeric(単重) = False) Then
                    未入力列 &= "単重 "
                    Exit For
                End If
            End If
        Next

        ' エラー判定 is assigned on both branches, so the caller's earlier value never survives this
        ' check.
        If 未入力列 = "" Then   'エラーなし
            エラー判定 = False
        Else                    'エラー発生
            エラー判定 = True
            ShowError(Me, 未入力列 & "に未入力セルがあります。", "エラー")
        End If
    End Sub

    '深度の順位チェック
    Private Sub エラーチェック_深度順序(ByRef エラー判定 As Boolean)
        エラー判定 = False

        ' A depth that is missing or not numeric is read as 99999. Trailing blank rows therefore
        ' never break the ascending order, but a number after a blank does: depths 5, blank, 10
        ' give 10 < 99999 and raise the error.
        Dim 前セルの値 As Double
        Dim 深度 As Object = DGV地盤データ.Item("深度", 0).Value
        If (深度 IsNot Nothing) AndAlso (IsNumeric(深度)) Then
            前セルの値 = CDbl(深度)
        Else
            前セルの値 = 99999
        End If

        ' Only a strict decrease is an error. Equal neighbours pass here and are left to
        ' エラーチェック_深度重複.
        For I = 1 To 層メモリ数 - 1
            深度 = DGV地盤データ.Item("深度", I).Value
            Dim 着目セルの値 As Double
            If (深度 IsNot Nothing) AndAlso (IsNumeric(深度)) Then
                着目セルの値 = CDbl(深度)
            Else
                着目セルの値 = 99999
            End If

            If 着目セルの値 < 前セルの値 Then
                エラー判定 = True
                Exit For
            End If
            前セルの値 = 着目セルの値
        Next

        If エラー判定 Then
            Dim result As DialogResult
            ' Button2 (Cancel) is the default, so pressing Enter keeps the error. Only an explicit
            ' OK sorts the rows.
            result = MessageBox.Show(
            Me, "深度が昇順となっていません。" & vbCrLf & "深度のソート行いますか？", "エラー",
            MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)

            If result = DialogResult.OK Then
                ' Events are switched off while rows move so that handlers gated by isEventEnabled
                ' do not react to the reordering. The earlier value is kept in e and put back in
                ' Finally.
                Dim e As Boolean = isEventEnabled
                isEventEnabled = False
                Try
                    ' Rows are ordered by the 深度比較 comparer, which receives this form. After the
                    ' refresh, 層Noリナンバー runs and the error is cleared, so the caller continues on
                    ' the sorted rows.
                    DGV地盤データ.Sort(New 深度比較(Me))

                    DGV地盤データ.Refresh()
                    層Noリナンバー()
                    エラー判定 = False
                Finally
                    ' Messages queued by the sort and refresh are processed while events are still
                    ' off, before the flag is restored.
                    Application.DoEvents()
                    isEventEnabled = e
                End Try
            End If
        End If
    End Sub

    '深度の重複チェック
    Private Sub エラーチェック_深度重複(ByRef エラー判定 As Boolean)
        エラー判定 = False
        ' Only neighbouring rows are compared, so duplicates are found reliably only in ascending
        ' depths. This is why the click handler runs エラーチェック_深度順序 first.
        For I = 0 To 層メモリ数 - 2
            Dim 深度_i As Object = DGV地盤データ.Item("深度", I).Value
            Dim 深度_i1 As Object = DGV地盤データ.Item("深度", I + 1).Value
            Dim value_i As Double
            Dim value_i1 As Double

            If (深度_i IsNot Nothing) AndAlso (IsNumeric(深度_i)) Then
                value_i = CDbl(深度_i)
            Else
                value_i = 99999
            End If

            If (深度_i1 IsNot Nothing) AndAlso (IsNumeric(深度_i1)) Then
                value_i1 = CDbl(深度_i1)
            Else
                value_i1 = 99999
            End If

            ' Blank cells map to 99999 and are excluded, so two empty rows are not a duplicate; a
            ' depth entered as 99999 is treated the same way. Example: 2.0 and 2.0 give an error,
            ' but blank and blank do not.
            If (value_i = value_i1) AndAlso (value_i1 <> 99999) Then
                エラー判定 = True
                Exit For
            End If
        Next

        If エラー判定 Then
            ShowError(Me, "深度が重複しています。", "エラー")
        End If
    End Sub

    '詳細未入力エラー：いずれかの層でモデル詳細入力されていない場合、それを検出する
    Private Sub エラーチェック_材料詳細未入力(ByRef エラー判定 As Boolean)
        エラー判定 = False
        For I = 0 To 層メモリ数 - 1
            Dim モデル設定 As Object = DGV地盤データ.Item("モデル設定", I).Value
            ' Only the exact text 未設定 counts. An empty cell, or any other text in モデル設定, passes.
            If モデル設定 IsNot Nothing AndAlso モデル設定.ToString = "未設定" Then
                エラー判定 = True
                Exit For
            End If
        Next
        If エラー判定 Then
            ShowError(Me, "モデル詳細設定がなされていない層があります。", "エラー")
        End If
    End Sub

    'Gmax未入力判定(モデル毎)
    Private Sub エラーチェック_セル空白_Gmax(選択モデル As String, ByRef エラー判定 As Boolean)

        'Gmax未入力がある時エラーとする
        エラー判定 = False
        For I = 0 To 層メモリ数 - 1
            ' For an empty cell, ?.ToString gives Nothing, which VB string comparison treats like
            ' an empty string, so rows without a model never match a named model.
            Dim モデル As String = DGV地盤データ.Item("モデル", I).Value?.ToString
            If モデル = 選択モデル Then
                Dim Gmax As Object = DGV地盤データ.Item("Gmax", I).Value
                ' Only rows of the chosen model are checked, and a DBNull, missing or non-numeric
                ' Gmax in any of them is an error. Rows of other models are ignored.
                If Gmax Is Nothing OrElse IsDBNull(Gmax) OrElse (IsNumeric(Gmax) = False) Then
                    'Gmaxが空白?
                    エラー判定 = True
                    Exit For
                End If
            End If
        Next
        If エラー判定 Then
            ShowError(Me, "Gmaxが不明な箇所があります。", "エラー")
        End If
    End Sub

    'Gmax未入力判定
    Private Sub エラーチェック_Gmax空白ALL(ByRef エラー判定 As Boolean)

        'Gmax未入力がある時エラーとする
        エラー判定 = False
        For I = 0 To 層メモリ数 - 1
            Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
            Dim Gmax As Object = DGV地盤データ.Item("Gmax", I).Value
            ' Every row with a numeric depth must have a numeric Gmax, whatever its model. Rows
            ' without a numeric depth are skipped.
            If (深度 IsNot Nothing) AndAlso (IsNumeric(深度)) Then
                'どのモデルも使われている?
                If Gmax Is Nothing OrElse IsDBNull(Gmax) OrElse (IsNumeric(Gmax) = False) Then
                    'Gmaxが空白?
                    エラー判定 = True
                    Exit For
                End If
            End If
        Next
        If エラー判定 Then
            ShowError(Me, "Gmaxが不明な箇所があります。", "エラー")
        End If
    End Sub

    'モデルの未入力判定
    Private Sub エラーチェック_モデル未入力(ByRef エラー判定 As Boolean)

        'モデル未入力がある時エラーとする
        エラー判定 = False
        For I = 0 To 層メモリ数 - 1
            Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
            ' A row is in scope only when its depth is numeric, the same rule 層数カウント uses when
            ' counting layers.
            If (深度 IsNot Nothing) AndAlso (IsNumeric(深度)) Then
                Dim モデル As Object = DGV地盤データ.Item("モデル", I).Value
                If モデル Is Nothing OrElse IsDBNull(モデル) OrElse モデル.ToString = "" Then
                    エラー判定 = True
                    Exit For
                End If
            End If
        Next
        If エラー判定 Then
            ShowError(Me, "モデルが選択されていない層があります。", "エラー")
        End If
    End Sub

    '地震波入力層指定がなされていないときエラーとする
    Private Sub エラーチェック_地震波入力層未選択(ByRef エラー判定 As Boolean)

        '深度が入力された層が１行でもある場合のみチェック
        '　１　深度が入力されていない場合、チェックをしない
        '　２　深度が入力された行があり、かつ、地震波入力層にチェックが１つもない場合、エラー     ⇒エラーメッセージ
        '　３　深度が入力された行があり、かつ、地震波入力層にチェックが２つ以上ある場合、エラー   ⇒エラーメッセージ
        Dim 深度入力行の数 As Integer = 0
        ' This holds a count of checked rows, not a yes/no flag, so both none and more than one
        ' can be detected.
        Dim いずれかの行の地震波入力層チェックあり As Integer = 0

        ' Unlike the other checks, this loop covers every grid row rather than 層メモリ数 rows, and
        ' skips the uncommitted new row.
        For I = 0 To DGV地盤データ.Rows.Count - 1
            If DGV地盤データ.Rows(I).IsNewRow Then Continue For

            Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
            ' Here a depth counts as entered when its text is not blank; it need not be numeric.
            If 深度 IsNot Nothing AndAlso Not IsDBNull(深度) AndAlso Not String.IsNullOrWhiteSpace(深度.ToString()) Then
                深度入力行の数 += 1

                Dim 地震波入力層の値 As Object = DGV地盤データ.Item("地震波入力層", I).Value
                ' CType converts the cell value at run time, so a checked box adds one and an
                ' unchecked or DBNull cell adds nothing.
                If 地震波入力層の値 IsNot Nothing AndAlso Not IsDBNull(地震波入力層の値) AndAlso CType(地震波入力層の値, Boolean) Then
                    いずれかの行の地震波入力層チェックあり += 1
                End If
            End If
        Next

        ' 深度入力なしならチェックしない
        If 深度入力行の数 = 0 Then Exit Sub

        ' エラー判定 is only set to True here. When no depth is entered, or exactly one row is checked,
        ' the caller's value is left unchanged, so the caller must start it at False.
        If いずれかの行の地震波入力層チェックあり = 0 Then
            ShowError(Me, "地震波入力層が選択されていません。" & vbCrLf & "深度が入力されている層のいずれか1つを、地震波入力層として選択してください。", "エラー")
            エラー判定 = True
        ElseIf いずれかの行の地震波入力層チェックあり > 1 Then
            ShowError(Me, "地震波入力層は1つだけ選択してください。", "エラー")
            エラー判定 = True
        End If
    End Sub

#End Region

#Region "自動設定"

    ''' <summary>
    ''' Each layer thickness is derived as its depth minus the previous numeric depth, starting from
    ''' 0 at the surface.
    ''' </summary>
    Private Sub 自動設定_層厚()
        Dim e As Boolean = isEventEnabled
        isEventEnabled = False
        Try

            'まず、深度から層厚を計算する
            Dim 前層深度 As Double = 0
            ' Example: depths 2, 5, blank, 9 give thicknesses 2, 3, DBNull, 4, because a blank row
            ' neither gets a thickness nor moves 前層深度. Unsorted depths would give negative
            ' thicknesses, which is why callers check the order first.
            For I = 0 To 層メモリ数 - 1
                Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
                If (深度 Is Nothing) OrElse (IsDBNull(深度)) OrElse (IsNumeric(深度) = False) Then
                    DGV地盤データ.Item("層厚", I).Value = DBNull.Value
                Else
                    Dim 着目層深度 As Double = CDbl(深度)
                    DGV地盤データ.Item("層厚", I).Value = 着目層深度 - 前層深度
                    前層深度 = CDbl(深度)
                End If
            Next
        Finally
            ' The caller's event state is restored rather than forced to True, so this routine can
            ' run inside a handler that has already switched events off.
            isEventEnabled = e
        End Try

    End Sub

    ''' <summary>
    ''' hmin is kept consistent with the model column: rows without a model get DBNull, and rows
    ''' with a model keep a numeric hmin or get 0.
    ''' </summary>
    Private Sub 自動設定_hmin()
        Dim e As Boolean = isEventEnabled
        isEventEnabled = False
        Try
            For I = 0 To 層メモリ数 - 1
                If String.IsNullOrEmpty(DGV地盤データ.Item("モデル", I).Value?.ToString) Then
                    DGV地盤データ.Item("hmin", I).Value = DBNull.Value
                    Continue For
                End If

                'hminに何か入っている場合、チェックをしない
                Dim hmin As Object = DGV地盤データ.Item("hmin", I).Value
                ' An existing numeric hmin is never overwritten; only a missing, DBNull or
                ' non-numeric value becomes 0.
                If (hmin Is Nothing) OrElse (IsDBNull(hmin)) OrElse (IsNumeric(hmin) = False) Then
                    DGV地盤データ.Item("hmin", I).Value = 0
                End If
            Next
        Finally
            isEventEnabled = e
        End Try
    End Sub

    ''' <summary>
    ''' Every row whose depth is empty is reset, so values left in a row whose depth was deleted do
    ''' not reach later checks or counts.
    ''' </summary>
    Private Sub 自動設定_深度空欄行クリア()
        Dim e As Boolean = isEventEnabled
        isEventEnabled = False
        Try
            For I = 0 To 層メモリ数 - 1
                Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
                ' A depth that is only whitespace is not empty by this test, so its row is kept.
                If (深度 Is Nothing) OrElse (IsDBNull(深度)) OrElse (深度.ToString = "") Then
                    DGV地盤データ.Item("層厚", I).Value = DBNull.Value
                    ' Check boxes are reset to False, text columns to an empty string and numeric
                    ' columns to DBNull, so the IsDBNull tests in 自動設定_空欄セル埋め see these cells as
                    ' blank.
                    DGV地盤データ.Item("水位層", I).Value = False
                    DGV地盤データ.Item("単重", I).Value = DBNull.Value
                    DGV地盤データ.Item("N値", I).Value = DBNull.Value
                    DGV地盤データ.Item("c", I).Value = DBNull.Value
                    DGV地盤データ.Item("φ", I).Value = DBNull.Value
                    DGV地盤データ.Item("土質", I).Value = ""
                    DGV地盤データ.Item("Vs", I).Value = DBNull.Value
                    DGV地盤データ.Item("Gmax", I).Value = DBNull.Value
                    DGV地盤データ.Item("モデル", I).Value = ""
                    DGV地盤データ.Item("モデル設定", I).Value = ""
                    DGV地盤データ.Item("hmin", I).Value = DBNull.Value
                    DGV地盤データ.Item("地震波入力層", I).Value = False
                End If
            Next
        Finally
            isEventEnabled = e
        End Try
    End Sub

    ''' <summary>
    ''' Only rows with a numeric depth receive defaults, and only in cells that are empty. Rows
    ''' without a numeric depth are left entirely untouched.
    ''' </summary>
    Private Sub 自動設定_空欄セル埋め()
        Dim e As Boolean = isEventEnabled
        isEventEnabled = False
        Try
            For I = 0 To 層メモリ数 - 1
                ' まず、深度の有無のみをチェック
                If Not IsNumeric(DGV地盤データ.Item("深度", I).Value) Then
                    ' 深度が空欄 or 非数値 の行には一切触れない
                    Continue For
                End If

                ' 深度がある行には自動補完を適用
                If IsDBNull(DGV地盤データ.Item("単重", I).Value) Then
                    ' Only DBNull counts as blank here; a cell holding Nothing keeps its value.
                    DGV地盤データ.Item("単重", I).Value = 18
                End If

                If IsDBNull(DGV地盤データ.Item("N値", I).Value) Then
                    DGV地盤データ.Item("N値", I).Value = 0
                End If

                If String.IsNullOrEmpty(DGV地盤データ.Item("土質", I).Value?.ToString) Then
                    DGV地盤データ.Item("土質", I).Value = "沖積砂質土"
                End If

                ' Vs and Gmax are filled after unit weight, N value and soil type, so those three
                ' cells of the row already hold values when 自動設定_Vs and 自動設定_Gmax run.
                If IsDBNull(DGV地盤データ.Item("Vs", I).Value) Then
                    自動設定_Vs(I)
                End If

                If IsDBNull(DGV地盤データ.Item("Gmax", I).Value) Then
                    自動設定_Gmax(I)
                End If

                If String.IsNullOrEmpty(DGV地盤データ.Item("モデル", I).Value?.ToString) Then
                    ' A row with no model becomes 弾性 with its setting marked 設定. Color.Empty makes
                    ' the cell inherit the grid's default text colour.
                    DGV地盤データ.Item("モデル", I).Value = "弾性"
                    DGV地盤データ.Item("モデル設定", I).Value = "設定"
                    DGV地盤データ.Item("モデル設定", I).Style.ForeColor = Color.Empty

                    ' 材料ID is used as a row index into DTMat弾性 only when it is numeric and between
                    ' 0 and Rows.Count-1. Otherwise no material row's h is set.
                    Dim matId As Object = DGV地盤データ.Item("材料ID", I).Value
                    If (matId IsNot Nothing) AndAlso IsNumeric(matId) Then
                        Dim id As Integer = CInt(matId)
                        If id >= 0 AndAlso id < DTMat弾性.Rows.Count Then
                            DTMat弾性(id)("h") = 0
                        End If
                    End If
                End If

                If IsDBNull(DGV地盤データ.Item("hmin", I).Value) Then
                    DGV地盤データ.Item("hmin", I).Value = 0
                End If
            Next
        Finally
            isEventEnabled = e
        End Try
    End Sub


    ''' <summary>
    ''' Only the unit-weight default of 18 from 自動設定_空欄セル埋め is applied here, to rows with a numeric
    ''' depth and a DBNull unit weight. Every other column is left untouched.
    ''' </summary>
    Private Sub 自動設定_空欄セル埋め_単重()
        Dim e As Boolean = isEventEnabled
        isEventEnabled = False
        Try
            For I = 0 To 層メモリ数 - 1
                ' 深度が入力されていて、単重が空欄の場合にのみ補完
                If IsNumeric(DGV地盤データ.Item("深度", I).Value) Then
                    If IsDBNull(DGV地盤データ.Item("単重", I).Value) Then
                        DGV地盤データ.Item("単重", I).Value = 18
                    End If
                End If
            Next
        Finally
            isEventEnabled = e
        End Try
    End Sub


#End Region

#Region "層数設定"
    ''' <summary>
    ''' Every row with a numeric depth is counted, wherever it sits among the 層メモリ数 rows, and the
    ''' total goes into 層数 of the first DTVarious row. Example: numeric depths in rows 0, 1 and 4
    ''' give 3.
    ''' </summary>
    Private Sub 層数カウント()
        Dim カウント数 As Integer = 0
        For I = 0 To 層メモリ数 - 1
            Dim 深度 As Object = DGV地盤データ.Item("深度", I).Value
            If IsNumeric(深度) Then カウント数 += 1
        Next
        DTVarious(0)("層数") = カウント数
    End Sub
#End Region

    '非線形モデル設定ボタンクリックイベント
    Private Sub イベント_DGV_材料詳細ボタン(sender As Object, e As DataGridViewCellEventArgs) Handles DGV地盤データ.CellContentClick

        ' Clicks are ignored while another routine has events switched off, and on the header row,
        ' whose RowIndex is -1.
        If isEventEnabled = False OrElse e.RowIndex < 0 Then Exit Sub

        ' Only column index 14 opens a dialog; clicks in other columns do nothing.
        If e.ColumnIndex = 14 Then
            ' Events stay off for the whole check, derive and dialog sequence. Finally always sets
            ' isEventEnabled to True, not to its earlier value, and it also runs on each Exit Sub
            ' below.
            isEventEnabled = False
            Try
                ' The dialog is chosen by the exact model text of the clicked row. A text that is
                ' not listed, or an empty cell, matches no Case and nothing opens.
                Select Case DGV地盤データ.Item("モデル", e.RowIndex).Value?.ToString
                    Case "弾性"
                        '-------------------------------------------------------------
                        'モデルが弾性のとき
                        '　―>"弾性材料入力"に入力し、Gmaxを取得するフォーム起動
                        '-------------------------------------------------------------
                        Using Gmax入力ダイアログ As New 材料入力01弾性
                            Gmax入力ダイアログ.StartPosition = FormStartPosition.CenterParent
                            ' Each dialog is built without arguments and shown modally with this
                            ' form as owner, and its result is not read here. Exit Select leaves
                            ' through End Using, which disposes the dialog.
                            Gmax入力ダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                    ' For this model, 水位層No抽出, 自動設定_層厚 and 自動設定_σv run only after all three depth
                    ' checks pass, so the thicknesses come from complete, ascending, distinct
                    ' depths before the dialog opens.
                    Case "非線形(土研式モデル,砂質土)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、土研式モデル、かつ、砂質土のとき
                        '　―>"非線形(土研式モデル,砂質土)"に入力し、Gmaxを取得するフォーム起動
                        '-------------------------------------------------------------
                        '深度、単重の未入力をチェック
                        Dim エラー判定 As Boolean = False
                        エラーチェック_深度単重空白(エラー判定)
                        ' Each check has already shown its own message, so the handler just stops;
                        ' the Finally block still re-enables events.
                        If エラー判定 Then Exit Sub

                        '深度の順序性をチェック
                        エラーチェック_深度順序(エラー判定)
                        ' エラーチェック_深度順序 returns False when the user accepts its sort, so the chain
                        ' continues on the reordered rows.
                        If エラー判定 Then Exit Sub

                        '深度の重複をチェック
                        エラーチェック_深度重複(エラー判定)
                        If エラー判定 Then Exit Sub

                        '水位層層番号を抽出
                        水位層No抽出()

                        '層厚を自動設定とする
                        自動設定_層厚()

                        'σVを自動設定とする
                        自動設定_σv()

                        Using 土研砂質土ダイアログ As New 材料入力02土研砂質土
                            土研砂質土ダイアログ.StartPosition = FormStartPosition.CenterParent
                            土研砂質土ダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                    Case "非線形(土研式モデル,沖積粘土)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、土研式モデル、かつ、沖積粘土のとき
                        '　―>"非線形(土研式モデル,沖積粘土)"に入力し、Gmaxを取得するフォーム起動
                        '-------------------------------------------------------------
                        '深度、単重の未入力をチェック
                        Dim エラー判定 As Boolean = False
                        エラーチェック_深度単重空白(エラー判定)
                        If エラー判定 Then Exit Sub

                        '深度の順序性をチェック
                        エラーチェック_深度順序(エラー判定)
                        If エラー判定 Then Exit Sub

                        '深度の重複をチェック
                        エラーチェック_深度重複(エラー判定)
                        If エラー判定 Then Exit Sub

                        '水位層層番号を抽出
                        水位層No抽出()

                        '層厚を自動設定とする
                        自動設定_層厚()

                        'σVを自動設定とする
                        自動設定_σv()

                        Using 土研沖積粘土ダイアログ As New 材料入力03土研沖積粘土
                            土研沖積粘土ダイアログ.StartPosition = FormStartPosition.CenterParent
                            土研沖積粘土ダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                    ' The 洪積粘土 dialog, like the two 建築基準法 ones, the 直接表指定 one and the elastic one,
                    ' opens without the depth and Gmax checks and without updating thickness or
                    ' σv.
                    Case "非線形(土研式モデル,洪積粘土)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、土研式モデル、かつ、洪積粘土のとき
                        '　―>"非線形(土研式モデル,洪積粘土)"に入力し、Gmaxを取得するフォーム起動
                        '-------------------------------------------------------------
                        Using 土研洪積粘土ダイアログ As New 材料入力04土研洪積粘土
                            土研洪積粘土ダイアログ.StartPosition = FormStartPosition.CenterParent
                            土研洪積粘土ダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                    Case "非線形(建築基準法モデル,砂)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、建築基準法モデル,砂のとき
                        '　―>"非線形(建築基準法モデル,砂)"に入力し、Gmaxを取得するフォーム起動
                        '-------------------------------------------------------------
                        Using 建築砂ダイアログ As New 材料入力05建築砂
                            建築砂ダイアログ.StartPosition = FormStartPosition.CenterParent
                            建築砂ダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する

                            Exit Select
                        End Using

                    Case "非線形(建築基準法モデル,粘土)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、建築基準法モデル,粘土のとき
                        '　―>"非線形(建築基準法モデル,粘土)"に入力し、Gmaxを取得するフォーム起動
                        '-------------------------------------------------------------
                        Using 建築粘土ダイアログ As New 材料入力06建築粘土
                            建築粘土ダイアログ.StartPosition = FormStartPosition.CenterParent
                            建築粘土ダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                    ' The hyperbolic and H-D models add a Gmax check restricted to rows of that
                    ' model. It runs after the depth checks and before the derived columns are
                    ' computed.
                    Case "非線形(双曲線モデル)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、
                        '　―>"非線形(双曲線モデル)"に入力
                        '-------------------------------------------------------------
                        '深度、単重の未入力をチェック
                        Dim エラー判定 As Boolean = False
                        エラーチェック_深度単重空白(エラー判定)
                        If エラー判定 Then Exit Sub

                        '深度の順序性をチェック
                        エラーチェック_深度順序(エラー判定)
                        If エラー判定 Then Exit Sub

                        '深度の重複をチェック
                        エラーチェック_深度重複(エラー判定)
                        If エラー判定 Then Exit Sub

                        'Gmax未入力判定(モデル毎)
                        エラーチェック_セル空白_Gmax("非線形(双曲線モデル)", エラー判定)
                        If エラー判定 Then Exit Sub

                        '水位層層番号を抽出
                        水位層No抽出()

                        '層厚を自動設定とする
                        自動設定_層厚()

                        'σVを自動設定とする
                        自動設定_σv()

                        '双曲線モデル入力フォーム起動
                        Using 双曲線モデルダイアログ As New 材料入力07双曲線モデル
                            双曲線モデルダイアログ.StartPosition = FormStartPosition.CenterParent
                            双曲線モデルダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                    Case "非線形(H-Dモデル)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、
                        '　―>"非線形(H-Dモデル)"に入力
                        '-------------------------------------------------------------
                        '深度、単重の未入力をチェック
                        Dim エラー判定 As Boolean = False
                        エラーチェック_深度単重空白(エラー判定)
                        If エラー判定 Then Exit Sub

                        '深度の順序性をチェック
                        エラーチェック_深度順序(エラー判定)
                        If エラー判定 Then Exit Sub

                        '深度の重複をチェック
                        エラーチェック_深度重複(エラー判定)
                        If エラー判定 Then Exit Sub

                        'Gmax未入力判定(モデル毎)
                        エラーチェック_セル空白_Gmax("非線形(H-Dモデル)", エラー判定)
                        If エラー判定 Then Exit Sub

                        '水位層層番号を抽出
                        水位層No抽出()

                        '層厚を自動設定とする
                        自動設定_層厚()

                        'σVを自動設定とする
                        自動設定_σv()

                        'H-Dモデル入力フォーム起動
                        Using HDモデルダイアログ As New 材料入力08HDモデル
                            HDモデルダイアログ.StartPosition = FormStartPosition.CenterParent
                            HDモデルダイアログ.ShowDialog(Me)
                            'Gmaxは更新せず、地盤-材料物性タブのプレビューボタンにより更新
                            Exit Select
                        End Using

                    ' R-O needs only the Gmax check for its own rows. It skips the depth checks
                    ' and the thickness and σv updates.
                    Case "非線形(R-Oモデル)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、
                        '　―>"非線形(R-Oモデル)"に入力
                        '-------------------------------------------------------------
                        'Gmax未入力判定(モデル毎)
                        Dim エラー判定 As Boolean = False
                        エラーチェック_セル空白_Gmax("非線形(R-Oモデル)", エラー判定)
                        If エラー判定 Then Exit Sub

                        'R-Oモデル入力フォーム起動
                        Using ROモデルダイアログ As New 材料入力09ROモデル
                            ROモデルダイアログ.StartPosition = FormStartPosition.CenterParent
                            ROモデルダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                    Case "非線形(直接表指定)"
                        '-------------------------------------------------------------
                        '非線形モデル、かつ、
                        '　―>"非線形(直接表指定)"に入力
                        '-------------------------------------------------------------
                        Using 直接表指定ダイアログ As New 材料入力10直接表指定
                            直接表指定ダイアログ.StartPosition = FormStartPosition.CenterParent
                            直接表指定ダイアログ.ShowDialog(Me)
                            'ここでは、Gmaxを更新しない。保証プレビューにて更新する
                            Exit Select
                        End Using

                End Select
            Finally
                ' Messages queued during the dialog and grid updates are processed before events
                ' are re-enabled, so their handlers still see the flag off.
                Application.DoEvents()
                isEventEnabled = True
            End Try
        End If
    End Sub

End Class
