Imports System.Numerics

' The windows no issue names, opened after TestModel's analysis or on its model: 出力04増幅比, 地盤入力 and
' its material forms, 入力波選択, the detailed settings, the frequency range and the chart dialogs.
Public Class WindowTests

    Private Shared ReadOnly ω As Double = 2 * Math.PI * TestModel.SineHz

    <Fact>
    Public Sub AmplificationOfTheElasticLayerAtTheSineIsTheClosedForm()
        Dim top = TestModel.Analysed()
        top.DS1.DT増幅比_ケース.Rows.Add(1, "複合波E+F", 2, "複合波E+F")
        Using w = TestModel.Opened(Of 出力04増幅比)()
            Dim result = CType(TestModel.Field(w, "DT結果"), DataTable)
            Dim row = result.AsEnumerable().OrderBy(Function(r) Math.Abs(CDbl(r("f")) - TestModel.SineHz)).First()
            Dim closed = 1 / Complex.Abs(Complex.Cos(ω * TestModel.H / (TestModel.Vs * Complex.Sqrt(New Complex(1, 2 * TestModel.Damping)))))
            Assert.InRange(CDbl(row("ケース1")), closed * 0.99, closed * 1.01)
            Dim marker = CType(TestModel.Field(w, "DTグラフマーカー"), DataTable)
            Console.WriteLine("DBG marker rows=" & marker.Rows.Count & " cols=" & String.Join(",", marker.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            TestModel.Invoke(w, "DTグラフマーカー生成", w.CB_表示ケース1)
            marker = CType(TestModel.Field(w, "DTグラフマーカー"), DataTable).Copy()
            marker.Rows(0)("f") = 2.0 : marker.Rows(0)("T") = 0.5
            Using d As New グラフマーカー表示(marker, {True, False, True}, {"a", "b", "c"})
                AddHandler d.DataChanged, Sub(snd, t) Console.WriteLine("DBG changed f=" & t.Rows(0)("f").ToString & " T=" & t.Rows(0)("T").ToString & " copyf=" & t.Copy().Rows(0)("f").ToString & " state=" & t.Rows(0).RowState.ToString & " prop=" & t.Rows(0).HasVersion(DataRowVersion.Proposed))
                d.Show() : TestModel.Pump(Function() True)
                Dim g = CType(TestModel.Field(d, "_DataGridView1"), DataGridView)
                g.CurrentCell = g(2, 0) : g.BeginEdit(True) : g.EditingControl.Text = "2.5" : g.NotifyCurrentCellDirty(True)
                TestModel.Invoke(d, "BT適用_Click", d, EventArgs.Empty)
            End Using
            Dim s3 = w.Chart増幅比.Series(3)
            Console.WriteLine("DBG rows=" & marker.Rows.Count & " name=" & marker.Rows(0)(0).ToString & " pts=" & s3.Points.Count & " " & If(s3.Points.Count > 0, s3.Points(0).XValue & "," & s3.Points(0).YValues(0), "") & " sel=" & w.CB_表示ケース1.SelectedIndex & " kn=" & CType(TestModel.Field(w, "DTケース名"), DataTable).Rows.Count)
        End Using
    End Sub

End Class
