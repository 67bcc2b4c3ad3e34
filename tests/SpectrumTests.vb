' The Fourier-spectrum window 出力02スペクトル and the response-spectrum window 出力03応答スペクトル,
' opened after TestModel's analysis: case 1 is layer 1 (E+F), case 3 layer 1's γτ.
Public Class SpectrumTests

    ''' <summary>
    ''' Angular frequency of the test sine: for a sine, the velocity amplitude is the acceleration
    ''' amplitude divided by ω, which the first test checks.
    ''' </summary>
    Private Shared ReadOnly ω As Double = 2 * Math.PI * TestModel.SineHz

    ''' <summary>
    ''' Reads a window's DataTable member by name through TestModel.Field; the cast throws if the
    ''' member holds anything else.
    ''' </summary>
    Private Shared Function Table(w As Form, name As String) As DataTable
        Return CType(TestModel.Field(w, name), DataTable)
    End Function

    <Fact>
    Public Sub FourierSpectraPeakAtTheSineWithVelocityAccelerationOverOmegaAndStressOverStrainG()
        Dim top = TestModel.Analysed()
        ' Changed on TOP画面's data set before the window is opened, so the window is built with 絶対
        ' as its velocity setting.
        top.DS1.DT詳細設定_解析出力設定(0)("速度相対絶対") = "絶対"
        Using w = TestModel.Opened(Of 出力02スペクトル)()
            Dim uavd = Table(w, "DTスペクトル_最大値Uavd")(0)
            Assert.Equal(TestModel.SineHz, CDbl(uavd("Ua_Max_f")), 9)
            Assert.InRange(CDbl(uavd("Uv_Max")) / CDbl(uavd("Ua_Max")) * ω, 0.99, 1.01)
            Dim γτ = Table(w, "DTスペクトル_最大値γτ")(0)
            Assert.True(Table(w, "DT結果γ").Rows.Count > 0 AndAlso Table(w, "DT結果τ").Rows.Count > 0)
            ' In the elastic layer τ = Gmax·γ at every frequency, so τ_Max / γ_Max / Gmax must be
            ' 1 within 1 %.
            Assert.InRange(CDbl(γτ("τ_Max")) / CDbl(γτ("γ_Max")) / TestModel.Gmax, 0.99, 1.01)
        End Using
    End Sub

    <Fact>
    Public Sub WiderSmoothingLowersTheSineSpikeByTheRootOfTheBandwidths()
        TestModel.Analysed()
        Using w = TestModel.Opened(Of 出力02スペクトル)()
            ' Smoothed at DTSetting's 1 Hz; the user sets 3 Hz on each tab.
            Dim before = {CDbl(Table(w, "DTスペクトル_最大値Uavd")(0)("Ua_Max")), CDbl(Table(w, "DTスペクトル_最大値γτ")(0)("γ_Max"))}
            ' Checks that the field and the one control found under that name are the same object,
            ' so setting Value reaches the shown control.
            Assert.Same(w.NUDスムージングavd, Assert.Single(w.Controls.Find("NUDスムージングavd", True)))
            w.NUDスムージングavd.Value = 3
            w.TabControl1.SelectedIndex = 1
            TestModel.Pump(Function() True)
            Dim after = {CDbl(Table(w, "DTスペクトル_最大値Uavd")(0)("Ua_Max")), CDbl(Table(w, "DTスペクトル_最大値γτ")(0)("γ_Max"))}
            For i = 0 To 1
                ' A spike's smoothed height falls as one over the root of the bandwidth: going
                ' from 1 Hz to 3 Hz leaves √(1/3) ≈ 0.577 of it, within 1 %.
                Assert.InRange(after(i) / before(i), Math.Sqrt(1 / 3) * 0.99, Math.Sqrt(1 / 3) * 1.01)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ResponseSpectrumStartsAtThePeakAccelerationAndResonatesAtTheSinesPeriod()
        Dim top = TestModel.Analysed()
        Dim pga = Math.Abs(CDbl(top.DS1.DT解析結果_ピーク値(0)("加速度")))
        Using w = TestModel.Opened(Of 出力03応答スペクトル)()
            Dim ua = Table(w, "DT結果Ua")
            Assert.Equal(pga, CDbl(ua(0)("C1h1")), 9)
            Assert.Equal(0.5, CDbl(Table(w, "DT応答スペクトル_最大値")(0)("Ua_Max_T")), 9)
            ' Steady state of the 5 % oscillator at T = 0.5 s: √(1+(2hr)²) / √((1-r²)²+(2hr)²).
            Dim r = TestModel.SineHz * 0.5, h2r = 2 * 0.05 * r
            ' With the sine's period at 0.5 s, r = 1 and 2hr = 0.1, so the gain is √1.01 / 0.1 ≈
            ' 10.05.
            Dim gain = Math.Sqrt(1 + h2r * h2r) / Math.Sqrt((1 - r * r) ^ 2 + h2r * h2r)
            Assert.InRange(CDbl(ua.Select("T = 0.5")(0)("C1h1")) / (pga * gain), 0.99, 1.01)
        End Using
    End Sub

    <Fact>
    Public Sub ZeroInputGivesZeroResponseSpectra()
        TestModel.Analysed(amplitude:=0)
        Using w = TestModel.Opened(Of 出力03応答スペクトル)()
            For Each name In {"DT結果Ua", "DT結果Uv", "DT結果Ud"}
                Dim t = Table(w, name)
                ' Assert.All would pass on no rows at all, so each table must first hold at least
                ' one row.
                Assert.NotEmpty(t.Rows)
                Assert.All(t.AsEnumerable(), Sub(row) Assert.Equal(0.0, CDbl(row("C1h1"))))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub BothSpectrumWindowsKeepACasesMarkerWhenRerun()
        TestModel.Analysed()
        For Each w As Form In {New 出力02スペクトル(), New 出力03応答スペクトル()}
            Dim marks = If(TypeOf w Is 出力02スペクトル, "DTグラフマーカーUavd", "DTグラフマーカー")
            w.Show()
            ' Waits on the window's own isResizing flag before its 解析 button is used.
            TestModel.Pump(Function() Not CBool(TestModel.Field(w, "isResizing")))
            Dim analyse = CType(w.Controls.Find("BT解析", True).Single(), Button)
            ' The first 解析 builds the marker table; the user's marker must survive the second.
            For Each mark In {Nothing, "0.5"}
                ' The marker row exists only after the first 解析, so the user's value is typed on
                ' the second pass.
                If mark IsNot Nothing Then Table(w, marks)(0)("T_Ua") = mark
                TestModel.Invoke(w, "BT解析_Click", w, EventArgs.Empty)
                TestModel.Pump(Function() analyse.Enabled)
            Next
            Assert.Equal(0.5, CDbl(Table(w, marks)(0)("T_Ua")))
            w.Dispose()
        Next
    End Sub

End Class
