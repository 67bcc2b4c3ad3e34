' Fills and normalises the derived columns of the layer grid DGV地盤データ, one row per soil layer,
' over the first 層メモリ数 rows. Editing N値, 土質, 単重 or Vs recomputes Vs and Gmax for that row, and
' editing モデル resets the row's モデル設定 marker. The layer-wide 自動設定_ methods compute effective
' overburden σv, confining-pressure-corrected Gmax and model IDs, and fill defaults for α, damping
' and frequency-exponent columns. The isEventEnabled flag is shared: each writer turns it off so
' its own cell writes do not re-enter the change handler, then restores it. Order matters: Vs
' feeds Gmax, σv and Gmax feed Gmax拘束圧考慮, and σv reads the 水位層 value that 水位層No抽出 stores in
' DTVarious.
Imports FastColoredTextBoxNS
Partial Public Class 地盤入力
    Inherits System.Windows.Forms.Form

    ' 【基本設定】

    ' ------------------------------------------------------------------ DataGridView イベント
    Private Sub イベント_DGV_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV地盤データ.CellValueChanged ' セル値変更

        If Me.isEventEnabled = True Then

            Dim iRow As Integer = e.RowIndex
            Dim iColumn As Integer = e.ColumnIndex
            ' Header cells and row headers report negative indices. This check runs before the
            ' flag is cleared, so nothing needs restoring on this path.
            If iRow < 0 OrElse iColumn < 0 Then
                Exit Sub
            End If

            Dim RestoreIsEventEnabled As Boolean = Me.isEventEnabled
            ' Turned off so the Vs, Gmax and モデル設定 writes below, which raise CellValueChanged
            ' again, are ignored instead of recursing.
            Me.isEventEnabled = False

            Try
                Select Case Me.DGV地盤データ.Columns(iColumn).Name
                    Case "N値", "土質"
                        ' Vs is recomputed first because Gmax is derived from the new Vs value.
                        Call Me.自動設定_Vs(iRow)
                        Call Me.自動設定_Gmax(iRow)
                        ' Exit Sub inside the Try still runs the Finally block, so the flag is
                        ' restored on every exit.
                        Exit Sub
                    Case "単重", "Vs"
                        Call Me.自動設定_Gmax(iRow)
                        Exit Sub
                    Case "モデル" : GoTo Jump_Create_SetBTN
                    Case Else
                        Exit Sub
                End Select


Jump_Create_SetBTN:
                Dim NewV As Object = Me.DGV地盤データ("モデル", iRow).Value
                ' A blank model clears the marker. Any other model marks the row 未設定 in red until
                ' its parameters are set elsewhere.
                If NewV Is Nothing OrElse IsDBNull(NewV) OrElse NewV.ToString() = "" Then
                    Me.DGV地盤データ("モデル設定", iRow).Value = ""
                    Me.DGV地盤データ("モデル設定", iRow).Style.ForeColor = Color.Empty
                    Exit Sub

                Else
                    Me.DGV地盤データ("モデル設定", iRow).Value = "未設定"
                    Me.DGV地盤データ("モデル設定", iRow).Style.ForeColor = Color.Red

                End If

            Finally
                Me.isEventEnabled = RestoreIsEventEnabled
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Orders nulls and DBNull after every number in ascending order and compares everything else
    ''' as Double. For example, 3.5 against Nothing gives -1 and Nothing against Nothing gives 0.
    ''' </summary>
    Private Sub DGV地盤データ_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles DGV地盤データ.SortCompare

        If IsDBNull(e.CellValue1) OrElse e.CellValue1 Is Nothing Then

            If IsDBNull(e.CellValue2) OrElse e.CellValue2 Is Nothing Then
                e.SortResult = 0

            Else
                e.SortResult = 1

            End If

        Else

            If IsDBNull(e.CellValue2) OrElse e.CellValue2 Is Nothing Then
                e.SortResult = -1

            Else
                Dim d1 As Double = Convert.ToDouble(e.CellValue1)
                Dim d2 As Double = Convert.ToDouble(e.CellValue2)
                e.SortResult = d1.CompareTo(d2)

            End If

        End If

        ' Tells the grid to use SortResult instead of its default comparison.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Mono's DataGridView.Sort(column, direction) raises no SortCompare and compares the depths as
    ''' text when a blank row is present, so the rows are sorted through DGV地盤データ_SortCompare here.
    ''' </summary>
    Private Class 深度比較
        Implements IComparer
        Private ReadOnly f As 地盤入力
        Public Sub New(f As 地盤入力)
            Me.f = f
        End Sub
        ''' <summary>
        ''' Always compares the cells at column index 1 of both rows, whatever column the grid is
        ''' sorted on, by building event args and running them through the grid's SortCompare
        ''' handler.
        ''' </summary>
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim r1 = DirectCast(x, DataGridViewRow), r2 = DirectCast(y, DataGridViewRow)
            Dim e As New DataGridViewSortCompareEventArgs(f.DGV地盤データ.Columns(1), r1.Cells(1).Value, r2.Cells(1).Value, r1.Index, r2.Index)
            f.DGV地盤データ_SortCompare(f.DGV地盤データ, e)
            Return e.SortResult
        End Function
    End Class

    ' ------------------------------------------------------------------ メソッド
    Private Sub 層Noリナンバー()

        ' Numbers the first 層メモリ数 rows 1, 2, 3… in their current grid order, so it is meant to run
        ' after rows are sorted, inserted or deleted.
        Dim i As Integer
        For i = 0 To 層メモリ数 - 1
            Me.DGV地盤データ("層No", i).Value = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Keeps only the first checked 水位層 row. For example, if rows at indices 1 and 3 are checked,
    ''' 水位層No becomes 2 and the clearing loop starts at index 2, unchecking index 3. If no row is
    ''' checked, 水位層No stays 0 and every row is cleared.
    ''' </summary>
    Private Sub 水位層No抽出()

        Me.水位層No = 0
        Dim i As Integer

        For i = 0 To 層メモリ数 - 1
            Dim NewV As Object = Me.DGV地盤データ("水位層", i).Value
            If NewV IsNot Nothing AndAlso IsDBNull(NewV) = False Then
                If CBool(NewV) = True Then
                    Me.水位層No = i + 1
                    Exit For

                End If
            End If
        Next

        For i = Me.水位層No To 層メモリ数 - 1
            Me.DGV地盤データ("水位層", i).Value = False
        Next

        ' Stores the 1-based layer number in DTVarious row 0, which 自動設定_σv reads. It is skipped
        ' when the table has no row.
        If Me.DTVarious IsNot Nothing AndAlso Me.DTVarious.Rows.Count > 0 Then Me.DTVarious(0)("水位層") = Me.水位層No

    End Sub

    ''' <summary>
    ''' Same rule as 水位層No抽出: only the first checked row survives, its 1-based number is kept, and 0
    ''' means none is checked.
    ''' </summary>
    Private Sub 地震波入力層No抽出()

        Me.地震波入力層No = 0
        Dim i As Integer
        For i = 0 To 層メモリ数 - 1

            Dim NewV As Object = Me.DGV地盤データ("地震波入力層", i).Value
            If NewV IsNot Nothing AndAlso IsDBNull(NewV) = False Then
                If CBool(NewV) = True Then
                    Me.地震波入力層No = i + 1
                    Exit For

                End If
            End If
        Next

        For i = Me.地震波入力層No To 層メモリ数 - 1
            Me.DGV地盤データ("地震波入力層", i).Value = False
        Next

        If Me.DTVarious IsNot Nothing AndAlso Me.DTVarious.Rows.Count > 0 Then Me.DTVarious(0)("地震波入力層") = Me.地震波入力層No

    End Sub

    Private Sub 自動設定_Vs(ByVal 層i As Integer)

        ' Only a read-only Vs column is auto-filled. Otherwise the user's typed Vs is left alone.
        If Me.DGV地盤データ.Columns("Vs").ReadOnly = True Then
            Dim N値 As Object = Me.DGV地盤データ("N値", 層i).Value
            Dim dv_土質 As Object = Me.DGV地盤データ("土質", 層i).Value
            Dim 土質 As String = If(dv_土質 IsNot Nothing AndAlso IsDBNull(dv_土質) = False, dv_土質.ToString(), "")

            ' Select Case True takes the first checked radio button. If none is checked, Vs is not
            ' touched.
            Select Case True

                Case Me.RB_Vs_道示.Checked
                    If IsNumeric(N値) AndAlso 土質 <> "" Then
                        Dim 算定N値 As Double = Convert.ToDouble(N値)

                        Select Case 土質
                            ' N is clamped to 1–50 for sand. For example, N=8 gives
                            ' 80×8^(1/3)=160, and N=0 is treated as 1, giving 80.
                            Case "沖積砂質土", "洪積砂質土"
                                算定N値 = Math.Max(1, Math.Min(50, 算定N値))
                                Me.DGV地盤データ("Vs", 層i).Value = 80 * (算定N値 ^ (1 / 3))

                            Case "沖積粘性土", "洪積粘性土"
                                算定N値 = Math.Max(1, Math.Min(25, 算定N値))
                                Me.DGV地盤データ("Vs", 層i).Value = 100 * (算定N値 ^ (1 / 3))

                            ' An unrecognised 土質 leaves the existing Vs unchanged, while a missing
                            ' N値 or 土質 clears it.
                            Case Else

                        End Select
                    Else
                        Me.DGV地盤データ("Vs", 層i).Value = DBNull.Value
                    End If

                Case Me.RB_Vs_今井式.Checked
                    If IsNumeric(N値) Then
                        Dim 算定N値 As Double = Convert.ToDouble(N値)
                        ' No clamping and no soil type are used here. For example, N=0 gives 0 and
                        ' N=10 gives about 97×2.06≈200.
                        Me.DGV地盤データ("Vs", 層i).Value = 97 * (算定N値 ^ 0.314)
                    Else
                        Me.DGV地盤データ("Vs", 層i).Value = DBNull.Value
                    End If

                Case Me.RB_Vs_水道指針.Checked

                    If IsNumeric(N値) AndAlso 土質 <> "" Then
                        Dim 算定N値 As Double = Convert.ToDouble(N値)

                        ' Each soil class has its own coefficient and exponent, and N is not
                        ' clamped. For example, 洪積砂質土 with N=16 gives 205×16^0.125≈243.8.
                        Select Case 土質
                            Case "洪積粘性土"
                                Me.DGV地盤データ("Vs", 層i).Value = 172 * (算定N値 ^ 0.183)
                            Case "洪積砂質土"
                                Me.DGV地盤データ("Vs", 層i).Value = 205 * (算定N値 ^ 0.125)
                            Case "沖積粘性土"
                                Me.DGV地盤データ("Vs", 層i).Value = 143 * (算定N値 ^ 0.0777)
                            Case "沖積砂質土"
                                Me.DGV地盤データ("Vs", 層i).Value = 103 * (算定N値 ^ 0.211)
                            Case Else

                        End Select
                    Else
                        Me.DGV地盤データ("Vs", 層i).Value = DBNull.Value
                    End If

            End Select

        End If

    End Sub

    Private Sub 自動設定_Gmax(ByVal 層i As Integer)

        ' Recomputes when Gmax is auto-managed, or when the user column holds no number yet, so a
        ' typed numeric Gmax survives.
        If Me.DGV地盤データ.Columns("Gmax").ReadOnly = True OrElse IsNumeric(Me.DGV地盤データ("Gmax", 層i).Value) = False Then

            Dim v_Vs As Object = Me.DGV地盤データ("Vs", 層i).Value
            Dim v_単重 As Object = Me.DGV地盤データ("単重", 層i).Value

            If IsNumeric(v_Vs) AndAlso IsNumeric(v_単重) Then

                ' 単重W receives the Vs cell and 単重Vs receives the unit weight, so the expression
                ' below is (unit weight / g) × Vs².
                Dim 単重W As Double = Convert.ToDouble(v_Vs)
                Dim 単重Vs As Double = Convert.ToDouble(v_単重)

                Select Case True
                    Case Me.RB_Gmax_Vs推定.Checked
                        ' For example, 単重 18 and Vs 200 give 18×40000/g. With any other Gmax
                        ' option, an existing value is kept.
                        Me.DGV地盤データ("Gmax", 層i).Value = (単重Vs / g) * (単重W ^ 2)
                    Case Else

                End Select

            Else
                ' A missing Vs or 単重 clears Gmax.
                Me.DGV地盤データ("Gmax", 層i).Value = DBNull.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Computes σv at the mid-depth of each layer as the running sum of effective weight ×
    ''' thickness above it plus half the layer's own.
    ''' </summary>
    Private Sub 自動設定_σv()

        Dim RestoreIsEventEnabled As Boolean = Me.isEventEnabled
        Me.isEventEnabled = False
        Try
            Dim 累加合計値 As Double = 0
            Dim 水位層No As Integer = GetSafeDTtoInt(Me.DTVarious, "水位層", 0, 0)
            Dim 水単重 As Double = GetSafeDTtoDouble(Me.DT詳細設定_基本設定, "水単重", 0, 9.81)

            For Count As Integer = 0 To 層メモリ数 - 1
                Dim v_層厚 As Object = Me.DGV地盤データ("層厚", Count).Value
                Dim v_単重 As Object = Me.DGV地盤データ("単重", Count).Value

                If IsNumeric(v_層厚) AndAlso IsNumeric(v_単重) Then
                    Dim d層厚 As Double = Convert.ToDouble(v_層厚)
                    Dim d単重 As Double = Convert.ToDouble(v_単重)
                    Dim d有効単重 As Double = d単重

                    If 水位層No > 0 Then
                        ' 水位層No is 1-based, so index 水位層No-1 and every deeper layer use submerged
                        ' weight, floored at 0. If 水位層No is 0, no layer is submerged.
                        If Count >= 水位層No - 1 Then
                            d有効単重 = Math.Max(0.0, d単重 - 水単重)
                        End If
                    End If

                    ' Worked case with 水単重 9.81: layer 1 (2 m, 18) with the water layer at 2 gives
                    ' σv=18 and a running total of 36; layer 2 (3 m, 19→9.19) gives
                    ' 36+9.19×1.5=49.785.
                    Dim 平均有効単重 As Double = 累加合計値 + d有効単重 * d層厚 / 2
                    累加合計値 += d有効単重 * d層厚
                    Me.DGV地盤データ("σv", Count).Value = 平均有効単重

                Else
                    ' A row lacking 層厚 or 単重 adds nothing to the running total, so deeper layers
                    ' omit its weight.
                    Me.DGV地盤データ("σv", Count).Value = DBNull.Value

                End If

            Next

        Finally
            Me.isEventEnabled = RestoreIsEventEnabled
        End Try

    End Sub

    ''' <summary>
    ''' Needs current Gmax and σv, so it belongs after 自動設定_Gmax and 自動設定_σv. Any non-numeric input
    ''' clears the result.
    ''' </summary>
    Private Sub 自動設定_Gmax拘束圧考慮()

        Dim RestoreIsEventEnabled As Boolean = Me.isEventEnabled
        Me.isEventEnabled = False
        Try

            For 層i As Integer = 0 To 層メモリ数 - 1

                Dim v_Gmax As Object = Me.DGV地盤データ("Gmax", 層i).Value
                Dim v_σv As Object = Me.DGV地盤データ("σv", 層i).Value
                Dim v_拘束圧 As Object = Me.DGV地盤データ("拘束圧", 層i).Value
                Dim v_拘束圧べき As Object = Me.DGV地盤データ("拘束圧べき", 層i).Value

                If IsNumeric(v_Gmax) AndAlso
                   IsNumeric(v_σv) AndAlso
                   IsNumeric(v_拘束圧) AndAlso
                   IsNumeric(v_拘束圧べき) Then

                    Dim Gmax As Double = Convert.ToDouble(v_Gmax)
                    Dim σv As Double = Convert.ToDouble(v_σv)
                    Dim 拘束圧 As Double = Convert.ToDouble(v_拘束圧)
                    Dim 拘束圧べき As Double = Convert.ToDouble(v_拘束圧べき)

                    Dim Gmax拘束圧考慮 As Double = 0

                    ' A zero or negative reference pressure, including the 0 that 自動設定_拘束圧 writes,
                    ' leaves Gmax uncorrected.
                    Select Case 拘束圧
                        Case 0
                            Gmax拘束圧考慮 = Gmax
                        Case Is < 0
                            Gmax拘束圧考慮 = Gmax
                        Case Is > 0
                            ' A negative σv/拘束圧 ratio is excluded so a fractional exponent is
                            ' never applied to a negative base. For example, Gmax 50000, σv 50,
                            ' 拘束圧 100 and exponent 0.5 give 50000×√0.5≈35355.
                            If (拘束圧 > 0 AndAlso σv / 拘束圧 >= 0) = True Then
                                Gmax拘束圧考慮 = Gmax * ((σv / 拘束圧) ^ 拘束圧べき)
                            Else
                                Gmax拘束圧考慮 = Gmax
                            End If
                    End Select
                    Me.DGV地盤データ("Gmax拘束圧考慮", 層i).Value = Gmax拘束圧考慮

                Else
                    Me.DGV地盤データ("Gmax拘束圧考慮", 層i).Value = DBNull.Value

                End If

            Next

        Finally
            Me.isEventEnabled = RestoreIsEventEnabled
        End Try

    End Sub

    Private Sub 自動設定_モデルID()
        Dim RestoreIsEventEnabled As Boolean = Me.isEventEnabled
        Me.isEventEnabled = False

        Try
            For 層i As Integer = 0 To 層メモリ数 - 1

                Dim v_モデル As Object = Me.DGV地盤データ("モデル", 層i).Value
                Dim モデル As String = If(v_モデル IsNot Nothing AndAlso Not IsDBNull(v_モデル), v_モデル.ToString(), "")

                If Not String.IsNullOrEmpty(モデル) Then

                    Dim newID As Integer

                    ' Maps model labels to numeric IDs. An unknown non-blank label falls to 0, the
                    ' same ID as 弾性, and a blank model clears the ID.
                    Select Case モデル
                        Case "弾性"
                            newID = 0
                        Case "非線形(H-Dモデル)"
                            newID = 1
                        Case "非線形(双曲線モデル)"
                            newID = 2
                        Case "非線形(R-Oモデル)"
                            newID = 3
                        Case "非線形(直接表指定)"
                            newID = 10
                        Case "非線形(土研式モデル,沖積粘土)"
                            newID = 14
                        Case "非線形(土研式モデル,洪積粘土)"
                            newID = 15
                        Case "非線形(土研式モデル,砂質土)"
                            newID = 16
                        Case "非線形(建築基準法モデル,粘土)"
                            newID = 17
                        Case "非線形(建築基準法モデル,砂)"
                            newID = 18
                        Case "次世代モデル（拡張用）"
                            newID = 99
                        Case Else
                            newID = 0
                    End Select

                    Me.DGV地盤データ("モデルID", 層i).Value = newID
                Else
                    Me.DGV地盤データ("モデルID", 層i).Value = DBNull.Value
                End If
            Next

        Finally
            Me.isEventEnabled = RestoreIsEventEnabled
        End Try
    End Sub

    Private Sub 自動設定_α()
        ' Reads the default from the shared TOP画面 dataset. The ?. keeps a missing dataset from
        ' throwing before the helper is called, with 0.65 passed as its fallback argument.
        Dim αDEFAULT As Double = GetSafeDTtoDouble(TOP画面.DS1?.DT詳細設定_有効ひずみ算定設定, "SHAKE_α", 0, 0.65)

        For 層i As Integer = 0 To 層メモリ数 - 1
            Dim NewValue As Object = Me.DGV地盤データ("α", 層i).Value
            ' Only missing, non-numeric or non-positive α values are replaced. Positive entries
            ' are kept.
            If Not (NewValue IsNot Nothing AndAlso IsNumeric(NewValue) AndAlso Convert.ToDouble(NewValue) > 0) Then
                Me.DGV地盤データ("α", 層i).Value = αDEFAULT
            End If
        Next
    End Sub

    Private Sub 自動設定_hxω()
        Dim 層数 As Integer = GetSafeDTtoInt(Me.DTVarious, "層数", 0, 0)

        ' Zeroes rows 0 through 層数, limited to existing rows. When 層数 is 0 only row 0 is touched.
        For 層i As Integer = 0 To 層数

            If 層i < 層メモリ数 Then
                Me.DGV地盤データ("hxω", 層i).Value = 0

            End If
        Next

        If 層数 > 0 Then
            ' Starts at 層数-1 and runs to the last row. With the first loop, this covers every row
            ' whenever 層数 is positive.
            For 層i As Integer = 層数 - 1 To 層メモリ数 - 1

                If 層i >= 0 AndAlso 層i < 層メモリ数 Then
                    Me.DGV地盤データ("hxω", 層i).Value = 0

                End If
            Next

        End If
    End Sub

    Private Sub 自動設定_h_ω()
        Dim 層数 As Integer = GetSafeDTtoInt(Me.DTVarious, "層数", 0, 0)

        ' Same two-range zeroing as 自動設定_hxω, applied to the h_ω column.
        For 層i As Integer = 0 To 層数
            If 層i < 層メモリ数 Then
                Me.DGV地盤データ("h_ω", 層i).Value = 0
            End If
        Next

        If 層数 > 0 Then
            For 層i As Integer = 層数 - 1 To 層メモリ数 - 1
                If 層i >= 0 AndAlso 層i < 層メモリ数 Then
                    Me.DGV地盤データ("h_ω", 層i).Value = 0
                End If
            Next
        End If
    End Sub

    Private Sub 自動設定_拘束圧()
        ' Unconditionally overwrites every row, so calling this discards any user-entered
        ' reference pressure and disables the correction in 自動設定_Gmax拘束圧考慮.
        For 層i As Integer = 0 To 層メモリ数 - 1
            Me.DGV地盤データ("拘束圧", 層i).Value = 0
        Next
    End Sub

    Private Sub 自動設定_拘束圧べき()
        For 層i As Integer = 0 To 層メモリ数 - 1
            Me.DGV地盤データ("拘束圧べき", 層i).Value = 0
        Next
    End Sub

    Private Sub 自動設定_散乱減衰Type()
        For 層i As Integer = 0 To 層メモリ数 - 1
            Dim obj As Object = Me.DGV地盤データ("散乱減衰Type", 層i).Value
            ' Null and any label outside the five accepted ones are both reset to 考慮しない.
            If obj Is Nothing OrElse IsDBNull(obj) Then
                Me.DGV地盤データ("散乱減衰Type", 層i).Value = "考慮しない"
                Continue For
            End If
            Dim ダイアログ値 As String = obj.ToString()
            Select Case ダイアログ値
                Case "考慮しない", "f上下限で制御", "f上限で制御", "極大値低周波側減少", "上限値低周波側減少"
                    ' 正常、何もしない
                Case Else
                    Me.DGV地盤データ("散乱減衰Type", 層i).Value = "考慮しない"
            End Select
        Next
    End Sub

    Private Sub 自動設定_f依存べき()
        ' Returns without changes unless both shared tables exist and have a first row, because
        ' 解析手法 and the defaults are read from row 0.
        If TOP画面.DS1?.DTVarious Is Nothing OrElse TOP画面.DS1.DTVarious.Rows.Count = 0 Then Return
        If TOP画面.DS1?.DT詳細設定_有効ひずみ算定設定 Is Nothing OrElse TOP画面.DS1.DT詳細設定_有効ひずみ算定設定.Rows.Count = 0 Then Return

        Dim obj As Object = TOP画面.DS1.DTVarious(0)("解析手法")
        Dim 解析手法 As String = If(obj IsNot Nothing AndAlso Not IsDBNull(obj), obj.ToString(), "")
        Dim drDet As DataRow = TOP画面.DS1.DT詳細設定_有効ひずみ算定設定(0)

        Select Case 解析手法
            Case "SHAKE"
                For 層i As Integer = 0 To 層メモリ数 - 1
                    ' SHAKE always forces 0 into every row, overwriting user values.
                    Me.DGV地盤データ("f依存べき", 層i).Value = 0
                Next

            Case "FDEL"
                Dim obj_fdel As Object = drDet("FDEL_べき")
                For 層i As Integer = 0 To 層メモリ数 - 1
                    Dim val As Object = Me.DGV地盤データ("f依存べき", 層i).Value
                    ' FDEL and DYNEQ replace only missing, non-numeric or non-positive exponents,
                    ' keeping positive user values.
                    If Not (val IsNot Nothing AndAlso IsNumeric(val) AndAlso Convert.ToDouble(val) > 0) Then
                        Me.DGV地盤データ("f依存べき", 層i).Value = obj_fdel
                    End If
                Next

            Case "DYNEQ"
                Dim obj_dynant As Object = drDet("DYNEQ_べき")
                For 層i As Integer = 0 To 層メモリ数 - 1
                    Dim val As Object = Me.DGV地盤データ("f依存べき", 層i).Value
                    If Not (val IsNot Nothing AndAlso IsNumeric(val) AndAlso Convert.ToDouble(val) > 0) Then
                        Me.DGV地盤データ("f依存べき", 層i).Value = obj_dynant
                    End If
                Next

            Case "佐藤らの方法"
                Dim 佐藤_defaultデフォルト As Object = drDet("佐藤_hのf依存べき")
                For 層i As Integer = 0 To 層メモリ数 - 1
                    Dim val As Object = Me.DGV地盤データ("f依存べき", 層i).Value
                    ' This branch replaces only missing, non-numeric or exactly-zero values, so a
                    ' negative exponent is kept here, unlike in the FDEL and DYNEQ branches. Any
                    ' other 解析手法 leaves the column untouched.
                    If val Is Nothing OrElse Not IsNumeric(val) OrElse Convert.ToDouble(val) = 0 Then
                        Me.DGV地盤データ("f依存べき", 層i).Value = 佐藤_defaultデフォルト
                    End If
                Next

        End Select
    End Sub

End Class
