''' <summary>
''' Builds strain-dependent curves of shear modulus ratio (G/Gmax) and damping (h) for several soil
''' models. Each curve is written as rows of γ, G/Gmax and h into a caller-supplied DataTable
''' through FillDataTable. The 土研 sand and alluvial clay routines derive their points from tables of
''' γ, A and B scaled by σm / 単位変換. The diluvial clay and old-code routines copy fixed tables. The
''' hysteresis routines (hyperbolic, HD, RO) rebuild G/Gmax and h from the γ values already in the
''' table. Each routine reports its point count through リニア数, and every h is floored at no less than
''' hmin.
''' </summary>
Module Mod_材料非線形モデル


    ' ------------------------------------------------------------
    ' 構造体：プロット用の点（γ, G/Gmax, h）
    ' ------------------------------------------------------------
    Private Structure PlotPoint
        ''' <summary>
        ''' Shear strain. FillDataTable writes it to the γ column, and the hysteresis routines read
        ''' it back from there.
        ''' </summary>
        Public γ As Double
        Public G_Gmax As Double
        ''' <summary>
        ''' Damping value. Every routine floors it with Math.Max against hmin, or a larger minimum,
        ''' before storing it.
        ''' </summary>
        Public H As Double
    End Structure

    ' ---------------------------------------------------------------------
    ' ヘルパー：PlotPoint配列をデータテーブルに転記する
    ' ---------------------------------------------------------------------
    Private Sub FillDataTable(ByRef dt As DataTable, points As PlotPoint())
        ' Existing rows are discarded first, so the table ends up with exactly points.Length rows.
        ' The columns γ, G/Gmax and h must already exist in dt, or the row indexer assignments
        ' throw.
        dt.Rows.Clear()
        For i As Integer = 0 To points.Length - 1
            Dim row As DataRow = dt.NewRow()
            row("γ") = points(i).γ
            row("G/Gmax") = points(i).G_Gmax
            row("h") = points(i).H
            dt.Rows.Add(row)
        Next
    End Sub

    ' ------------------------------------------------------------
    ' 土研式の非線形マテリアル作成（砂質土）
    ' ------------------------------------------------------------
    Public Sub Matモデル_土研砂質土(
        ByVal σm As Double,
        ByVal hmax As Double,
        ByVal hmin As Double,
        ByVal 単位変換 As Double,
        ByRef リニア数 As Integer,
        ByRef DTグラフ As DataTable
    )
        リニア数 = 16
        ' Sixteen points, matching the length of each table in Matモデル_土研砂質土_定数. A larger count
        ' would read rows past the tables, and those rows return 0.
        Dim points(リニア数 - 1) As PlotPoint
        ' --- G/G0 計算 ---
        Dim φ As Double = σm / 単位変換
        For kk As Integer = 0 To リニア数 - 1
            points(kk).γ = Matモデル_土研砂質土_定数("γ", kk)

            Dim A_v As Double = Matモデル_土研砂質土_定数("A", kk)
            Dim B_v As Double = Matモデル_土研砂質土_定数("B", kk)
            ' Row 0 is pinned to 1.0 regardless of φ, and other rows scale A by φ^B. Example with
            ' σm equal to 単位変換 (φ = 1): row 1 gives 0.989 × 1^0.018 = 0.989, and row 15 gives
            ' 0.058.
            Dim YZ As Double = If(kk = 0, 1.0, A_v * φ ^ B_v)
            ' Caps the ratio at 1, because a larger φ with positive B can push A·φ^B above 1. For
            ' example, row 1 with φ = 2 gives 0.989 × 2^0.018 ≈ 1.0014, which is stored as 1.0.
            points(kk).G_Gmax = Math.Min(1.0, YZ)

            ' Damping falls linearly from hmax as the ratio rises, then is floored by hmin. With
            ' hmax = 20 and hmin = 1, a ratio of 0.5 gives 10, while a ratio of 0.989 gives 0.22
            ' and is raised to 1.
            Dim canopy As Double = hmax * (1.0 - points(kk).G_Gmax)
            points(kk).H = Math.Max(hmin, canopy)
        Next
        ' --- 図 ---
        FillDataTable(DTグラフ, points)

    End Sub

    ''' <summary>
    ''' Returns one cell of the sand table, chosen by column name (γ, A or B) and row 0 to 15. Rows
    ''' outside a column's range give 0, and an unknown column name gives 0.000001 rather than 0.
    ''' </summary>
    Public Function Matモデル_土研砂質土_定数(colName As String, rowID As Integer) As Double
        ' rowID が範囲外の場合は 0 を返す
        Dim ys1 As Double() = New Double() {
        0.000001, 0.000002, 0.000005, 0.00001, 0.00002, 0.00003, 0.00005, 0.0001, 0.0002, 0.0003, 0.0005, 0.001, 0.002, 0.003, 0.005, 0.01
    }
        Dim ys2 As Double() = New Double() {1.0, 0.989, 0.978, 0.959, 0.928, 0.905, 0.867, 0.789, 0.689, 0.606, 0.5, 0.356, 0.228, 0.17, 0.108, 0.058}
        Dim ys3 As Double() = New Double() {0.0, 0.018, 0.028, 0.04, 0.058, 0.064, 0.08, 0.116, 0.156, 0.19, 0.26, 0.35, 0.422, 0.448, 0.476, 0.48}


        Select Case colName
            Case "γ"
                If (rowID < 0 OrElse rowID >= ys1.Length) Then Return 0
                Return ys1(rowID)
            Case "A"
                If (rowID < 0 OrElse rowID >= ys2.Length) Then Return 0
                Return ys2(rowID)
            Case "B"
                If (rowID < 0 OrElse rowID >= ys3.Length) Then Return 0
                Return ys3(rowID)

            Case Else
                Return 0.000001
        End Select
    End Function

    ' ------------------------------------------------------------
    ' 土研式の非線形マテリアル作成（粘性土）
    ' ------------------------------------------------------------
    Public Sub Matモデル_土研沖積粘土(
        ByVal σm As Double,
        ByVal hmin As Double,
        ByVal 単位変換 As Double,
        ByRef リニア数 As Integer,
        ByRef DTグラフ As DataTable
    )
        リニア数 = 16
        ' Sixteen points. Rows 0–8 use the A/B power formula, rows 9–15 use the K factors, and all
        ' 16 take h from the table.
        Dim points(リニア数 - 1) As PlotPoint
        ' --- G/G0 計算 ---
        Dim φ As Double = σm / 単位変換
        ' Row 8's A and B give the ratio at the junction, and rows 9–15 scale this value by K. At
        ' φ = 1, row 9 is 0.705 × 0.831 ≈ 0.586.
        Dim G0 As Double = Matモデル_土研沖積粘土_定数("A", 8)
        Dim B4 As Double = Matモデル_土研沖積粘土_定数("B", 8)
        ' Uses the same cap and formula that the loop applies to row 8, so GG0 equals row 8's
        ' stored ratio and the K branch continues from it.
        Dim GG0 As Double = Math.Min(1.0, G0 * (φ ^ B4))

        For kk As Integer = 0 To リニア数 - 1
            points(kk).γ = Matモデル_土研沖積粘土_定数("γ", kk)
            ' Index 8 still takes the formula branch, so K index 0 (value 1.0) is never read by
            ' this loop.
            If kk <= 8 Then
                Dim A_v As Double = Matモデル_土研沖積粘土_定数("A", kk)
                Dim B_v As Double = Matモデル_土研沖積粘土_定数("B", kk)
                Dim YZ As Double = If(kk = 0, 1.0, A_v * φ ^ B_v)
                points(kk).G_Gmax = Math.Min(1.0, YZ)
            Else
                ' Matモデル_土研沖積粘土_定数 shifts this row by 8, so kk = 9 reads the second K entry and kk
                ' = 15 reads the last one (0.03).
                Dim K_v As Double = Matモデル_土研沖積粘土_定数("K", kk)
                points(kk).G_Gmax = GG0 * K_v
            End If

            ' Damping comes straight from the table rather than from hmax and the ratio; only the
            ' hmin floor is applied.
            Dim makt As Double = Matモデル_土研沖積粘土_定数("h", kk)
            points(kk).H = Math.Max(hmin, makt)
        Next
        ' --- 図 ---
        FillDataTable(DTグラフ, points)
    End Sub

    ' ------------------------------------------------------------
    ' 土研式の粘性土　材料データ（物性値）
    ' ------------------------------------------------------------
    Public Function Matモデル_土研沖積粘土_定数(ByVal colName As String, ByVal rowID As Integer) As Double
        ' The γ and h columns have 16 rows, A and B have 9 (rows 0–8), and K has 8 entries
        ' addressed as rows 8–15. Anything outside these ranges, or an unknown column name,
        ' returns 0.
        Dim ys1() As Double = {
        0.000001, 0.000002, 0.000005, 0.00001, 0.00002, 0.00005,
        0.0001, 0.0002, 0.0005, 0.001, 0.002, 0.005,
        0.01, 0.02, 0.05, 0.1
    }
        Dim ys2() As Double = {
        1.0, 0.991, 0.965, 0.938, 0.908, 0.863, 0.82, 0.78, 0.705
    }
        Dim ys3() As Double = {
        0.0, 0.00258, 0.016, 0.0275, 0.0443, 0.0727, 0.101, 0.129, 0.185
    }
        Dim ys4() As Double = {
        1.0, 0.831, 0.655, 0.431, 0.282, 0.17, 0.06, 0.03
    }
        Dim ys5() As Double = {
        2, 2.3, 2.8, 3.2, 3.6, 4.4, 5.1, 5.7,
        7.3, 9.2, 11, 14, 16.1, 17.6, 19.2, 20
    }

        Select Case colName
            Case "γ"
                If rowID < 0 OrElse rowID >= ys1.Length Then Return 0
                Return ys1(rowID)
            Case "A"
                If rowID < 0 OrElse rowID >= ys2.Length Then Return 0
                Return ys2(rowID)
            Case "B"
                If rowID < 0 OrElse rowID >= ys3.Length Then Return 0
                Return ys3(rowID)
            Case "K"
                ' K is stored from row 8 onward, so row 8 maps to index 0 and row 15 maps to index
                ' 7.
                Dim idx As Integer = rowID - 8
                If idx < 0 OrElse idx >= ys4.Length Then Return 0
                Return ys4(idx)
            Case "h"
                If rowID < 0 OrElse rowID >= ys5.Length Then Return 0
                Return ys5(rowID)
            Case Else
                Return 0.0
        End Select
    End Function
    ' ------------------------------------------------------------
    ' 土研式の非線形マテリアル作成（粘土）
    ' ------------------------------------------------------------
    Public Sub Matモデル_土研洪積粘土(ByVal hmin As Double, ByRef リニア数 As Integer, ByRef DTグラフ As DataTable)
        ' Fixed 19-point curve. All three tables must hold 19 values, because the loop indexes
        ' each of them with the same kk up to リニア数 - 1.
        Dim points(18) As PlotPoint
        リニア数 = 19
        Dim ys1() As Double = {
        0.000001, 0.000002, 0.000005, 0.00001, 0.00002, 0.00003, 0.00005, 0.0001, 0.0002, 0.0003,
        0.0005, 0.0007, 0.001, 0.0015, 0.002, 0.003, 0.005, 0.007, 0.01
    }

        Dim ys2() As Double = {
        1.0, 0.99, 0.97, 0.95, 0.928, 0.908, 0.88, 0.834, 0.769, 0.715,
        0.627, 0.563, 0.491, 0.415, 0.362, 0.288, 0.2, 0.145, 0.085
    }

        Dim ys3() As Double = {
        0.7, 0.9, 1.3, 1.6, 1.9, 2.3, 2.8, 3.7, 5, 6.3,
        8.4, 9.9, 11.9, 14.2, 15.8, 18.3, 21.7, 23.3, 26.4
    }
        ' --- 図 ---
        For kk As Integer = 0 To リニア数 - 1
            points(kk).γ = ys1(kk)
            points(kk).G_Gmax = ys2(kk)
            ' Only damping is adjusted, raised to hmin where the table is lower. For example, hmin
            ' = 1 lifts the first entry 0.7 to 1. γ and G/Gmax are copied unchanged.
            points(kk).H = Math.Max(hmin, ys3(kk))
        Next
        FillDataTable(DTグラフ, points)
    End Sub
    ' ------------------------------------------------------------
    ' 旧建築基準法の非線形マテリアル作成（砂質土）
    ' ------------------------------------------------------------
    Public Sub Matモデル_旧建築基準砂(ByVal hmin As Double, ByRef リニア数 As Integer, ByRef DTグラフ As DataTable)
        ' 37 points. As in the clay routine, the array bound, リニア数 and every table length must
        ' agree, or indexing throws.
        Dim points(36) As PlotPoint
        リニア数 = 37
        Dim ys1() As Double = {0.00001, 0.00002, 0.00003, 0.00004, 0.00005, 0.00006, 0.00007, 0.00008, 0.00009, 0.0001, 0.0002, 0.0003, 0.0004, 0.0005, 0.0006, 0.0007, 0.0008, 0.0009, 0.001, 0.002, 0.003, 0.004, 0.005, 0.006, 0.007, 0.008, 0.009, 0.01, 0.02, 0.03, 0.04, 0.05, 0.06, 0.07, 0.08, 0.09, 0.1}
        Dim ys2() As Double = {1.0, 0.979, 0.962, 0.942, 0.922, 0.901, 0.881, 0.861, 0.842, 0.823, 0.678, 0.583, 0.517, 0.468, 0.429, 0.398, 0.373, 0.351, 0.333, 0.23, 0.183, 0.155, 0.137, 0.123, 0.112, 0.104, 0.097, 0.091, 0.06, 0.047, 0.04, 0.035, 0.031, 0.028, 0.026, 0.024, 0.023}
        Dim ys3() As Double = {2.0, 2.0, 2.0, 2.0, 2.2, 2.8, 3.4, 3.9, 4.5, 5.0, 9.1, 11.8, 13.7, 15.1, 16.2, 17.0, 17.7, 18.4, 18.9, 21.8, 23.1, 23.9, 24.4, 24.8, 25.1, 25.4, 25.6, 25.7, 26.6, 27.0, 27.2, 27.3, 27.4, 27.5, 27.6, 27.6, 27.7}
        ' --- 図 ---
        For kk As Integer = 0 To リニア数 - 1
            points(kk).γ = ys1(kk)
            points(kk).G_Gmax = ys2(kk)
            ' Table damping below hmin is replaced by hmin. For example, hmin = 3 turns the first
            ' four 2.0 entries into 3.
            points(kk).H = Math.Max(hmin, ys3(kk))
        Next
        FillDataTable(DTグラフ, points)
    End Sub
    ' ------------------------------------------------------------
    ' 旧建築基準法の非線形マテリアル作成（粘性土）
    ' ------------------------------------------------------------
    Public Sub Matモデル_旧建築基準粘土(ByVal hmin As Double, ByRef リニア数 As Integer, ByRef DTグラフ As DataTable)
        ' Same layout as the old-code sand routine: 37 strains, with clay ratios and damping.
        Dim points(36) As PlotPoint
        リニア数 = 37
        Dim ys1() As Double = {0.00001, 0.00002, 0.00003, 0.00004, 0.00005, 0.00006, 0.00007, 0.00008, 0.00009, 0.0001, 0.0002, 0.0003, 0.0004, 0.0005, 0.0006, 0.0007, 0.0008, 0.0009, 0.001, 0.002, 0.003, 0.004, 0.005, 0.006, 0.007, 0.008, 0.009, 0.01, 0.02, 0.03, 0.04, 0.05, 0.06, 0.07, 0.08, 0.09, 0.1}
        Dim ys2() As Double = {1.0, 0.99, 0.983, 0.975, 0.966, 0.957, 0.948, 0.939, 0.93, 0.92, 0.834, 0.763, 0.706, 0.659, 0.62, 0.587, 0.558, 0.533, 0.511, 0.377, 0.311, 0.269, 0.24, 0.219, 0.202, 0.188, 0.176, 0.167, 0.114, 0.091, 0.077, 0.068, 0.062, 0.056, 0.052, 0.049, 0.046}
        Dim ys3() As Double = {2.0, 2.0, 2.0, 2.0, 2.0, 2.0, 2.0, 2.0, 2.0, 2.1, 4.4, 6.2, 7.7, 8.9, 10.0, 10.8, 11.6, 12.2, 12.8, 16.3, 18.1, 19.2, 19.9, 20.5, 20.9, 21.3, 21.6, 21.8, 23.2, 23.8, 24.2, 24.4, 24.8, 24.7, 24.8, 24.9, 25.0}
        ' --- 図 ---
        For kk As Integer = 0 To リニア数 - 1
            points(kk).γ = ys1(kk)
            points(kk).G_Gmax = ys2(kk)
            ' With hmin = 2.5, the first ten entries (2.0 and 2.1) become 2.5 and the rest stay as
            ' tabulated.
            points(kk).H = Math.Max(hmin, ys3(kk))
        Next
        FillDataTable(DTグラフ, points)
    End Sub
    ' ------------------------------------------------------------
    ' 履歴モデル　双曲線モデル
    ' ------------------------------------------------------------
    Public Sub Mat_モデル_双曲線(ByVal γr As Double, ByVal hmin As Double, ByRef リニア数 As Integer, ByRef DTグラフ As DataTable)
        リニア数 = DTグラフ.Rows.Count
        ' The curve is rebuilt from the γ column of the rows already in DTグラフ, so the caller must
        ' pass in a table filled by one of the routines above. An empty table is left unchanged
        ' and リニア数 becomes 0.
        If リニア数 = 0 Then Return

        Dim points(リニア数 - 1) As PlotPoint
        Const h_const As Double = 63.66197723675813

        ' The damping floor is at least 0.1, even when hmin is smaller.
        Dim minH As Double = Math.Max(0.1, hmin)
        ' Lower bounds on the reference strain and on each γ keep the ratio t finite and positive,
        ' so there is no division by zero.
        Dim refStrain As Double = Math.Max(0.0000001, γr)

        For i As Integer = 0 To リニア数 - 1
            Dim rawGamma As Double = Math.Max(0.0000001, CDbl(DTグラフ.Rows(i)("γ")))
            points(i).γ = rawGamma

            Dim t As Double = rawGamma / refStrain
            ' Hyperbolic ratio: γ equal to γr gives t = 1 and G/Gmax = 0.5, and γ = 9γr gives 0.1.
            points(i).G_Gmax = 1.0R / (1.0R + t)

            ' For t above 0.001 the closed form is used. At t = 1 it gives 2·2·(1 − ln 2) − 1 ≈
            ' 0.2274, which times h_const is ≈ 14.48 before the floor.
            If t > 1.0R / 1000.0R Then
                Dim tt_besuto As Double = 1.0R / t
                points(i).H = Math.Max(minH, h_const * (2.0R * (1.0R + tt_besuto) * (1.0R - tt_besuto * Math.Log(1.0R + t)) - 1.0R))
            Else
                ' For t ≤ 0.001 the polynomial times h_const stays below about 0.022. Since minH
                ' is at least 0.1, this branch always yields minH.
                points(i).H = Math.Max(minH, h_const * (t * 0.3333333333333333R - t * t * 0.16666666666666666R + t * t * t * 0.1R - t * t * t * t * 0.4R))
            End If
        Next

        ' Replaces the rows with the recomputed points. Any γ below 1e-7 comes back raised to
        ' 1e-7.
        FillDataTable(DTグラフ, points)
    End Sub
    ' ------------------------------------------------------------
    ' 履歴モデル　Hardin-Drnevichモデル
    ' ------------------------------------------------------------
    Public Sub Mat_モデル_HD(ByVal γr As Double, ByVal hmax As Double, ByVal hmin As Double, ByRef リニア数 As Integer, ByRef DTグラフ As DataTable)
        リニア数 = DTグラフ.Rows.Count
        ' Like the hyperbolic model, this reads γ from the existing rows and returns early on an
        ' empty table.
        If リニア数 = 0 Then Return

        Dim points(リニア数 - 1) As PlotPoint
        Dim minH As Double = Math.Max(0.1, hmin)
        Dim refStrain As Double = Math.Max(0.0000001, γr)

        For i As Integer = 0 To リニア数 - 1
            Dim rawGamma As Double = Math.Max(0.0000001, CDbl(DTグラフ.Rows(i)("γ")))
            points(i).γ = rawGamma

            ' Same hyperbolic ratio as Mat_モデル_双曲線.
            points(i).G_Gmax = 1.0R / (1.0R + rawGamma / refStrain)

            ' Equals hmax × γ/(γ + γr), which is hmax × (1 − G/Gmax). At γ = γr it gives 0.5·hmax
            ' and approaches hmax as γ grows; the result is floored by max(0.1, hmin).
            points(i).H = Math.Max(minH, hmax * (1.0R / (1.0R + refStrain / rawGamma)))
        Next

        FillDataTable(DTグラフ, points)
    End Sub

    ' ------------------------------------------------------------
    ' 履歴モデル　Ramberg-Osgoodモデル
    ' ------------------------------------------------------------
    Public Sub Mat_モデル_RO(ByVal γr As Double, ByVal α As Double, ByVal β As Double, ByVal hmin As Double, ByRef リニア数 As Integer, ByRef DTグラフ As DataTable)
        リニア数 = DTグラフ.Rows.Count
        If リニア数 = 0 Then Return

        Dim points(リニア数 - 1) As PlotPoint
        Const h_const As Double = 63.66197723675813

        Dim minH As Double = Math.Max(0.1R, hmin)
        Dim refStrain As Double = Math.Max(0.0000001R, γr)
        ' The damping ceiling depends only on β. β = 2 gives h_const/3 ≈ 21.2, and β = 1 gives 0,
        ' so every h falls to minH.
        Dim h_max As Double = h_const * ((β - 1.0R) / (β + 1.0R))
        Dim gj As Double = β - 1.0R

        For i As Integer = 0 To リニア数 - 1
            Dim rawGamma As Double = Math.Max(0.0000001R, CDbl(DTグラフ.Rows(i)("γ")))
            points(i).γ = rawGamma

            Dim lb As Double = 0.0000001R
            Dim ub As Double = 1.0R
            Dim ans As Double = 0.5R
            ' t is γ over γr. In the equation below, the unknown ratio x multiplies t before the
            ' exponent gj is applied.
            Dim t As Double = rawGamma / refStrain

            ' Bisection on x in [1e-7, 1] for x = 1/(1 + α(x·t)^gj). fa holds the residual at the
            ' current lower bound, so its sign can be compared with each midpoint.
            Dim fa As Double = lb - 1.0R / (1.0R + α * (lb * t) ^ gj)
            ' Twenty-four halvings narrow the bracket to about 6e-8. There is no convergence test,
            ' so the result is the last midpoint.
            For Iteration As Integer = 1 To 24
                ans = (lb + ub) / 2.0R
                Dim fn As Double = ans - 1.0R / (1.0R + α * (ans * t) ^ gj)

                ' If the midpoint residual has the same sign as the lower end, the root lies above
                ' the midpoint and the lower bound moves up; otherwise the upper bound moves down.
                ' With α = 0 every residual is negative, lb keeps rising, and ans ends near
                ' 0.99999994.
                If (fa >= 0.0R AndAlso fn >= 0.0R) OrElse (fa < 0.0R AndAlso fn < 0.0R) Then
                    lb = ans
                    fa = fn
                Else
                    ub = ans
                End If
            Next

            points(i).G_Gmax = ans
            ' Damping grows as the ratio drops: ans = 0.5 gives half of h_max.
            points(i).H = Math.Max(minH, h_max * (1.0R - ans))
        Next

        FillDataTable(DTグラフ, points)
    End Sub

End Module
