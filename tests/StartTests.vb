Imports System.IO

' The program's start (issue 2): the main form TOP画面 that My.Application shows after the splash.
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

End Class
