Imports System.Numerics

' The analysis: TOP画面 一次元地盤応答解析, its convergence and the time-history window 出力01時刻歴.
Public Class AnalysisTests

    Private Const Clay As String = "非線形(土研式モデル,洪積粘土)"

    <Fact>
    Public Sub ElasticLayerAmplifiesTheSineAsTheClosedFormAndTheTimeHistoryWindowFindsTheSamePeaks()
        Dim top = TestModel.Analysed()
        Dim peak = top.DS1.DT解析結果_ピーク値
        Assert.True(CBool(top.DS1.DTデータ済(0)("一次元地盤応答解析")))
        ' Surface over base at the sine's frequency: 1/|cos(ωH/Vs*)|, Vs* = Vs√(1+2ih).
        Dim ω = 2 * Math.PI * TestModel.SineHz
        Dim closed = 1 / Complex.Abs(Complex.Cos(ω * TestModel.H / (TestModel.Vs * Complex.Sqrt(New Complex(1, 2 * TestModel.Damping)))))
        Assert.InRange(CDbl(peak(0)("加速度")) / CDbl(peak(1)("加速度")), closed * 0.99, closed * 1.01)

        ' Case 1 is layer 1 (Uavd E+F), case 3 its γτ: each maximum is TOP画面's peak of that layer.
        Using w = TestModel.Opened(Of 出力01時刻歴)()
            Dim uavd = CType(TestModel.Field(w, "DT時刻歴_最大値Uavd"), DataTable)(0)
            Dim γτ = CType(TestModel.Field(w, "DT時刻歴_最大値γτ"), DataTable)(0)
            For Each pair In {({"加速度", "Ua"}), ({"速度", "Uv"}), ({"変位", "Ud"}), ({"γmax", "γ"}), ({"τ", "τ"})}
                Dim row = If(pair(1).Length > 1, uavd, γτ)
                Dim windowMax = Math.Max(-CDbl(row(pair(1) & "_Min")), CDbl(row(pair(1) & "_Max")))
                Assert.InRange(windowMax / Math.Abs(CDbl(peak(0)(pair(0)))), 0.999, 1.001)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ConvergenceEndsWhenAPassChangesNothingAndStopsAtTheIterationLimit()
        ' Elastic: the second pass changes nothing, which counts as 0 %.
        TestModel.Analysed()
        Assert.StartsWith("試行回数：2 / 20", TestModel.LastProgress)
        ' A nonlinear layer with 収束最大回数 = 1: the progress window offers OK, not converged.
        Dim top = TestModel.Analysed(Clay, iterations:=1)
        Assert.EndsWith("最大回数に達しました（未収束） | OK", TestModel.LastProgress)
        Assert.True(CBool(top.DS1.DTデータ済(0)("一次元地盤応答解析")))
    End Sub

    <Fact>
    Public Sub TableModelGetsItsTableCodesAndRunsPastItsLastStrain()
        Dim top = TestModel.Loaded(Clay)
        ' 表_対数設定 対数 → 1, 表_超過時 接線連続 → 1 (the defaults).
        Assert.Equal({1.0, 1.0}, CType(TestModel.Invoke(top, "MAT_Parameter格納", Clay, 0), Double()))
        ' 土研式 砂質土 and 沖積粘土 are tables too: 自然 → 2, 完全塑性 → 2.
        top.DS1.DT詳細設定_基本設定(0)("表_対数設定") = "自然" : top.DS1.DT詳細設定_基本設定(0)("表_超過時") = "完全塑性"
        For Each model In {"非線形(土研式モデル,砂質土)", "非線形(土研式モデル,沖積粘土)"}
            Assert.Equal({2.0, 2.0}, CType(TestModel.Invoke(top, "MAT_Parameter格納", model, 0), Double()))
        Next
        top = TestModel.Analysed(Clay)
        Assert.True(CBool(top.DS1.DTデータ済(0)("一次元地盤応答解析")))
        Assert.True(CDbl(top.DS1.DT解析結果_ピーク値(0)("γmax")) > 0.0001)
    End Sub

    <Fact>
    Public Sub PeakGAndHAreTakenAtTheIterationsSHAKEαTimesTheirStrain()
        ' The layer keeps α 0.65 while 有効ひずみ算定設定's SHAKE_α, which the iteration uses, is 0.5.
        Dim top = TestModel.Loaded(Clay)
        top.DS1.DTGrand(0)("α") = 0.65 : top.DS1.DT詳細設定_有効ひずみ算定設定(0)("SHAKE_α") = 0.5
        TestModel.Invoke(top, "一次元地盤応答解析_Click", top, EventArgs.Empty)
        TestModel.Pump(Function() top.Enabled)
        ' Sorokin: the converged G* = G(1 + 2ih), from the strain one pass earlier (hence 1 %).
        Dim g = top.cG(1)(0)(0), peak = top.DS1.DT解析結果_ピーク値(0)
        Assert.InRange(CDbl(peak("G_γmax時")) / g.Real, 0.99, 1.01)
        Assert.InRange(CDbl(peak("h_γmax時")) / 100 / (g.Imaginary / 2 / g.Real), 0.99, 1.01)
    End Sub

    <Fact>
    Public Sub YASStiffnessKeepsTheMagnitudeOfG()
        ' G* = G(√(1 - 4h²) + 2ih), so |G*| = G.
        Dim top = TestModel.Loaded()
        top.DS1.DT詳細設定_基本設定(0)("複素剛性計算方法") = "YAS"
        TestModel.Invoke(top, "一次元地盤応答解析_Click", top, EventArgs.Empty)
        TestModel.Pump(Function() top.Enabled)
        Assert.InRange(Complex.Abs(top.cG(1)(0)(0)) / TestModel.Gmax, 0.999, 1.001)
    End Sub

    <Fact>
    Public Sub IntegrationWithACutOffBetweenTheFirstAndSecondBinGivesFiniteVelocityAndDisplacement()
        ' 1024 samples at 0.01 s last 10.24 s, so 0.15 Hz lies at bin 1.54 and the taper ends at bin 2.
        Dim acc = Enumerable.Range(0, 1024).Select(Function(i) Math.Sin(2 * Math.PI * 2 * i * 0.01)).ToArray()
        Dim vel(), dis(), fAcc(), fVel(), fDis() As Double
        a_vd変換.Integral(acc, vel, dis, fAcc, fVel, fDis, 0.01, 0.15)
        Assert.All(vel.Concat(dis).Concat(fVel).Concat(fDis), Sub(v) Assert.False(Double.IsNaN(v)))
    End Sub

    <Fact>
    Public Sub TimeHistoryRerunWithEveryShearCaseTickedKeepsTheMarkers()
        TestModel.Analysed()
        Using w = TestModel.Opened(Of 出力01時刻歴)()
            ' 選択範囲全てをON also ticks the base layer's "－" cell, which has no strain.
            Dim grid = w.DataGridView1
            grid.ClearSelection()
            For Each row As DataGridViewRow In grid.Rows
                row.Cells("γτ").Selected = True
            Next
            TestModel.Invoke(w, "TSM_Item_選択範囲全てをON_Click", w, EventArgs.Empty)
            For Each mark In {Nothing, "3.5"}
                If mark IsNot Nothing Then CType(TestModel.Field(w, "DTグラフマーカーUavd"), DataTable)(0)("time_Ua") = mark
                TestModel.Invoke(w, "BT解析_Click", w, EventArgs.Empty)
                TestModel.Pump(Function() w.BT解析.Enabled)
            Next
            Assert.Equal(3.5, CDbl(CType(TestModel.Field(w, "DTグラフマーカーUavd"), DataTable)(0)("time_Ua")))
        End Using
    End Sub

End Class
