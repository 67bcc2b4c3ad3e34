Imports System.IO

' The program's start: the main form TOP画面 that My.Application shows after the splash.
Public Class StartTests

    <Fact>
    Public Sub MainFormLoadsUnlicensedWithItsChartsAndTheRegistrationMenu()
        ' Load opens a file named on the command line, here the runner's own arguments: they must name
        ' no existing file, or Load would reach its MessageBox.
        Assert.False(File.Exists(String.Join(" ", Global.EVRATIX.My.MyProject.Application.CommandLineArgs).Trim(""""c)))
        ' An error in Load comes here instead of the runtime's error dialog.
        Dim errors As New List(Of Exception)
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, onError
        Using f As New TOP画面()
            Try
                f.Show()
                Application.DoEvents()
            Finally
                RemoveHandler Application.ThreadException, onError
            End Try
            Assert.Empty(errors)

            Assert.False(f.ライセンス状態)
            Assert.True(f.ライセンス登録ToolStripMenuItem.Available)
            Assert.Equal(1, f.Chart入力波.ChartAreas.Count)
            Assert.Equal("加速度", f.Chart入力波.Series(0).Name)
            For Each depthChart In {f.Chart応答加速度, f.Chart応答速度, f.Chart応答変位, f.Chart応答せん断ひずみ, f.Chart応答せん断応力}
                Assert.Equal("深度", depthChart.Series(0).Name)
                Assert.True(depthChart.ChartAreas(0).AxisY.IsReversed)
            Next
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StartTypedAtTheRangesEndMovesBothSliderThumbs()
        ' The wave drawn 0–20.47 s, the range typed 1–4 s, then a start of 4.5 s.
        Dim top = TestModel.Loaded()
        TestModel.Invoke(top, "グラフ描画_入力波")
        TestModel.Invoke(top, "X軸範囲自動", top.Chart入力波)
        TestModel.Invoke(top, "解析考慮範囲_MaxMin設定", top.Chart入力波.ChartAreas(0).AxisX.Minimum, top.Chart入力波.ChartAreas(0).AxisX.Maximum)
        top.NUD開始時刻.Value = 1D : top.NUD終了時刻.Value = 4D
        top.NUD開始時刻.Value = 4.5D
        ' The end follows at start + dT, 4.51 s; the slider holds tenths 0.1 apart.
        Assert.Equal(4.51D, top.NUD終了時刻.Value)
        Assert.Equal(4.5F, top.RangeSlider1.StartValue)
        Assert.Equal(4.6F, top.RangeSlider1.EndValue)
    End Sub

    <Fact>
    Public Sub NewProjectShowsNoWaveOverTheWaveChart()
        ' A model with its wave drawn and saved (no unsaved changes, so no question).
        Dim top = TestModel.Loaded()
        TestModel.Invoke(top, "グラフ描画_入力波")
        top.DS1.AcceptChanges()
        TestModel.Invoke(top, "新規作成_Click", top, EventArgs.Empty)
        TestModel.Pump(Function() True)
        Assert.Equal({"加速度MAX: -", "データ間隔: -", "継続時間: -"}, {top.Label加速度MAX.Text, top.Labelデータ間隔.Text, top.Label継続時間.Text})
    End Sub

End Class
