Imports System.Numerics
Imports System.Reflection

' The other windows, on TestModel's model: 出力04増幅比 with its marker window グラフマーカー表示,
' 地盤入力 (its sort and its direct-table form 材料入力10直接表指定), 入力波選択 and 解析考慮周波数範囲の設定.
Public Class WindowTests

    Private Shared ReadOnly ω As Double = 2 * Math.PI * TestModel.SineHz
    ' Surface over base at the sine's frequency: 1/|cos(ωH/Vs*)|, Vs* = Vs√(1+2ih).
    Private Shared ReadOnly Closed As Double = 1 / Complex.Abs(Complex.Cos(ω * TestModel.H / (TestModel.Vs * Complex.Sqrt(New Complex(1, 2 * TestModel.Damping)))))

    ''' <summary>TestModel's analysis with one amplification case, layer 1 over layer 2 (both E+F).</summary>
    Private Shared Function Amplification() As 出力04増幅比
        ' The case row goes into TOP画面's data set before the amplification window is opened on it.
        TestModel.Analysed().DS1.DT増幅比_ケース.Rows.Add(1, "複合波E+F", 2, "複合波E+F")
        Return TestModel.Opened(Of 出力04増幅比)()
    End Function

    <Fact>
    Public Sub AmplificationOfTheElasticLayerAtTheSineIsTheClosedForm()
        Using w = Amplification()
            Dim result = CType(TestModel.Field(w, "DT結果"), DataTable)
            ' The result rows need not contain the sine's frequency, so the row nearest to it is
            ' taken; on a tie, OrderBy keeps the earlier row.
            Dim row = result.AsEnumerable().OrderBy(Function(r) Math.Abs(CDbl(r("f")) - TestModel.SineHz)).First()
            Assert.InRange(CDbl(row("ケース1")), Closed * 0.99, Closed * 1.01)
            Assert.Equal(result.Rows.Count, w.Chart増幅比.Series(0).Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MarkerTypedInTheMarkerWindowIsDrawnOnTheAmplificationCurve()
        Using w = Amplification()
            TestModel.Invoke(w, "DTグラフマーカー生成", w.CB_表示ケース1)   ' as 出力>>> builds it
            ' The dialog is built on the table just read from the window's DTグラフマーカー field, and
            ' the third header passed to it is 周波数.
            Using d As New グラフマーカー表示(CType(TestModel.Field(w, "DTグラフマーカー"), DataTable), {True, False, True}, {"ケース名", "周期", "周波数"})
                ' The handler is attached here, so the dialog's DataChanged reaches the window's
                ' グラフマーカー表示FormDataChanged.
                AddHandler d.DataChanged, Sub(s, t) TestModel.Invoke(w, "グラフマーカー表示FormDataChanged", s, t)
                d.Show() : TestModel.Pump(Function() True)
                ' The user types the frequency and clicks 適用.
                Dim g = d.DataGridView1
                ' Cell (2, 0) is row 0's third column, the one that matches the 周波数 header.
                g.CurrentCell = g(2, 0) : g.BeginEdit(True)
                ' The "R" format round-trips the double, so the typed text parses back to SineHz
                ' exactly and the nine-place check can hold.
                g.EditingControl.Text = TestModel.SineHz.ToString("R") : g.NotifyCurrentCellDirty(True)
                TestModel.Invoke(d, "BT適用_Click", d.BT適用, EventArgs.Empty)
                ' Series 3 must hold exactly one point, the marker; Single throws on none or
                ' several.
                Dim marker = w.Chart増幅比.Series(3).Points.Single()
                Assert.Equal(TestModel.SineHz, marker.XValue, 9)
                Assert.InRange(marker.YValues(0), Closed * 0.99, Closed * 1.01)
            End Using
            ' 解析 rebuilds the marker table for its cases and keeps the case's marker.
            TestModel.Invoke(w, "BT解析_Click", w, EventArgs.Empty)
            ' Pumps messages until BT解析 is enabled again, which marks the end of 解析.
            TestModel.Pump(Function() w.BT解析.Enabled)
            Assert.Equal(TestModel.SineHz, w.Chart増幅比.Series(3).Points.Single().XValue, 9)
        End Using
    End Sub

    <Fact>
    Public Sub PeakTableHoldsOneRowPerPeakAfterSwitchingToPeriods()
        Using w = Amplification()
            TestModel.Invoke(w, "周期T表示ToolStripMenuItem_Click", w, EventArgs.Empty)
            ' Only non-null ピークTorf values of zero or more count as peaks, and they are compared
            ' in table order with the grid's third column.
            Dim peaks = CType(TestModel.Field(w, "DT増幅比_ピーク値"), DataTable).AsEnumerable().Select(Function(r) r("ピークTorf")).
                Where(Function(t) Not IsDBNull(t) AndAlso CDbl(t) >= 0).Select(Function(t) CDbl(t)).ToArray()
            ' The axis range changes with T, and so does the number of peaks found in it.
            Assert.Equal(peaks, w.DataGridView増幅比.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CDbl(r.Cells(2).Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub DirectTableFormDrawsTheLayersTableWhenItOpens()
        Dim top = TestModel.Loaded("非線形(土研式モデル,洪積粘土)")
        ' Both the model name and the モデルID of layer 1 are switched, on top of the clay layer's
        ' data.
        top.DS1.DTGrand(0)("モデル") = "非線形(直接表指定)" : top.DS1.DTGrand(0)("モデルID") = 10
        Using g As New 地盤入力()
            TestModel.Invoke(g, "地盤入力_Load", g, EventArgs.Empty)   ' Shown would ask for a licence
            ' Row 0's モデル設定 cell is made current before the direct-table form opens with this
            ' window as its Owner.
            g.DGV地盤データ.CurrentCell = g.DGV地盤データ("モデル設定", 0)
            Using f As New 材料入力10直接表指定() With {.Owner = g}
                f.Show() : TestModel.Pump(Function() True)
                Dim pts = f.Chart1.Series("G/Gmax").Points
                Assert.Equal({0.000001, 0.00001, 0.00003, 0.0001}, pts.Select(Function(p) p.XValue).ToArray())
                ' At γ = 0.0001 the expected ratio is 1 / (1 + 0.2) ≈ 0.833, checked to three
                ' places.
                Assert.Equal(1 / (1 + 0.0001 / 0.0005), pts(3).YValues(0), 3)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SortButtonOrdersTheLayersByDepthWithBlankRowsLast()
        TestModel.Loaded().DS1.DTGrand設定(0)("RB_Vs") = 4   ' Vs entered directly
        Using g As New 地盤入力()
            TestModel.Invoke(g, "地盤入力_Load", g, EventArgs.Empty)
            Dim d = g.DGV地盤データ
            ' One depth is a Double and the other a string, so the sort has to compare them as
            ' numbers; as text, "20" would come before "5".
            d("深度", 0).Value = 20.0 : d("深度", 1).Value = "5"   ' typed text, as a new cell holds it
            ' isEventEnabled is a private field and is set through reflection, because the form is
            ' loaded without Shown.
            g.GetType().GetField("isEventEnabled", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(g, True)   ' set by Shown
            TestModel.Invoke(g, "BT_ソート_Click", g, EventArgs.Empty)
            Assert.Equal({5.0, 20.0}, {CDbl(d("深度", 0).Value), CDbl(d("深度", 1).Value)})
            Assert.Equal(500.0, CDbl(d("Vs", 0).Value))   ' the row moved with its depth
            ' Row 2 has no depth, so it must stay after the two filled rows.
            Assert.True(IsDBNull(d("深度", 2).Value))
        End Using
    End Sub

    <Fact>
    Public Sub LayerCopiedFromItsNumberCellPastesIntoTheSameColumnsOfAnotherRow()
        TestModel.Loaded().DS1.DTGrand設定(0)("RB_Vs") = 4   ' Vs entered directly
        Using g As New 地盤入力()
            TestModel.Invoke(g, "地盤入力_Load", g, EventArgs.Empty)
            g.GetType().GetField("isEventEnabled", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(g, True)   ' set by Shown
            Dim d = g.DGV地盤データ
            ' A right click on 層No selects the row's visible cells; hidden columns lie between them.
            For Each r In {0, 3}
                ' Row r's 層No cell, column 0, gets a right-button mouse-down; row 0 is then copied
                ' and pasted into row 3.
                TestModel.Invoke(g, "DGV地盤データ_CellMouseDown", d, New DataGridViewCellMouseEventArgs(0, r, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
                TestModel.Invoke(g, If(r = 0, "クリップボードコピー", "クリップボード貼り付け"))
            Next
            ' Each of these columns must show the same text in row 3 as in row 0.
            For Each column In {"深度", "単重", "Vs", "モデル"}
                Assert.Equal(d(column, 0).Value.ToString(), d(column, 3).Value.ToString())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub VsFromNBy道示FollowsClayOrSand()
        TestModel.Loaded()   ' RB_Vs 1: 道示
        Using g As New 地盤入力()
            TestModel.Invoke(g, "地盤入力_Load", g, EventArgs.Empty)
            ' DTGrand設定's RB_Vs of 1 appears as the 道示 radio button being checked.
            Assert.True(g.RB_Vs_道示.Checked)
            g.GetType().GetField("isEventEnabled", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(g, True)   ' set by Shown
            Dim d = g.DGV地盤データ
            ' The cells are set after isEventEnabled is on, so the grid's own change handling
            ' fills in Vs; here 8^(1/3) = 2.
            d("N値", 0).Value = 8.0 : d("土質", 0).Value = "沖積粘性土"
            d("N値", 1).Value = 8.0 : d("土質", 1).Value = "洪積砂質土"
            ' 粘性土 100·N^(1/3), 砂質土 80·N^(1/3).
            Assert.Equal(200.0, CDbl(d("Vs", 0).Value), 6)
            ' 80 · 2 = 160 for the 洪積砂質土 layer, against 100 · 2 = 200 for the clay.
            Assert.Equal(160.0, CDbl(d("Vs", 1).Value), 6)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingARegisteredWaveLoadsIt()
        Dim top = TestModel.Loaded()
        Dim path = IO.Path.Combine(top.WavePath, "WindowTests.trw")
        IO.Directory.CreateDirectory(top.WavePath)
        ' Written in Shift_JIS; after the blank line come the three samples 0.1, −0.5 and 0.2.
        IO.File.WriteAllLines(path, {"trw-file", "clicked", "複合波（E+F）", "0.01", "3", "0.5", "", "0.1", "-0.5", "0.2"}, Text.Encoding.GetEncoding("Shift_JIS"))
        ' Finally deletes the wave file whether or not the assertions pass, so it does not stay in
        ' WavePath for other tests.
        Try
            Using f As New 入力波選択()
                f.Show() : TestModel.Pump(Function() True)
                Dim d = f.DGV登録入力波一覧
                Dim row = d.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("ファイル名").Value) = "WindowTests.trw").Index
                ' The click lands 5 px inside the displayed rectangle of that row's 登録名 cell.
                Dim cell = d.GetCellDisplayRectangle(d.Columns("登録名").Index, row, False)
                ' The user's click, through the grid's own mouse handling.
                GetType(DataGridView).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).
                    Invoke(d, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)})
                ' 0.500 is shown to three decimals, matching both the 0.5 in the file and the
                ' largest |sample|, |−0.5|.
                Assert.Equal("加速度MAX:0.500(m/s2)", f.Label加速度MAX.Text)
                Assert.Equal({0.1, -0.5, 0.2}, CType(TestModel.Field(f, "DT使用入力波"), DataTable).AsEnumerable().Select(Function(r) CDbl(r("加速度"))).ToArray())
            End Using
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub WaveReachedWithTheKeysAndAppliedStaysAdoptedAfterASort()
        Dim top = TestModel.Loaded()
        IO.Directory.CreateDirectory(top.WavePath)
        Dim paths = {"a", "b"}.Select(Function(n) IO.Path.Combine(top.WavePath, "WindowTests_" & n & ".trw")).ToArray()
        For Each p In paths
            IO.File.WriteAllLines(p, {"trw-file", IO.Path.GetFileNameWithoutExtension(p), "複合波（E+F）", "0.01", "1", "0.5", "", "0.5"}, Text.Encoding.GetEncoding("Shift_JIS"))
        Next
        Try
            Using f As New 入力波選択()
                f.Show() : TestModel.Pump(Function() True)
                Dim d = f.DGV登録入力波一覧
                ' The index is looked up again on each call, so after the sort it finds the row's
                ' new place.
                Dim row = Function(n As String) d.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("ファイル名").Value) = "WindowTests_" & n & ".trw").Index
                ' Moving the current cell from a to b leaves b current, as the arrow keys would.
                d.CurrentCell = d("登録名", row("a")) : d.CurrentCell = d("登録名", row("b"))   ' the arrow keys
                f.適用ボタン.PerformClick()
                d.Sort(d.Columns("登録名"), ComponentModel.ListSortDirection.Descending)
                ' LightSkyBlue marks the adopted wave, and it must follow row b through the
                ' descending sort.
                Assert.Equal(Drawing.Color.LightSkyBlue, d.Rows(row("b")).DefaultCellStyle.BackColor)
            End Using
        Finally
            For Each p In paths
                IO.File.Delete(p)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub FrequencyRangeWindowOpensOnTheWaveAndFindsTheSine()
        ' As in a file saved once the band was set; the first paint then comes before Shown has given
        ' the charts their data.
        TestModel.Loaded().DS1.DTVarious(0)("入力波変更") = False
        Using f As New 解析考慮周波数範囲の設定()
            f.Show()
            ' Waits until the form's isResizing flag is false before its arrays are read.
            TestModel.Pump(Function() Not CBool(TestModel.Field(f, "isResizing")))
            Dim spectrum = CType(TestModel.Field(f, "Ca_ORG平滑化"), Double())
            Dim f軸 = CType(TestModel.Field(f, "列f"), Double())
            ' Array.IndexOf returns the first index of the maximum; Ca_ORG平滑化 and 列f are read as
            ' parallel arrays.
            Dim peak = Array.IndexOf(spectrum, spectrum.Max())
            Assert.InRange(f軸(peak), TestModel.SineHz - 0.1, TestModel.SineHz + 0.1)
            ' The Fourier chart must be drawn from data, not left with one point or none.
            Assert.True(f.Chartフーリエa.Series(0).Points.Count > 1)
        End Using
    End Sub

    <Fact>
    Public Sub FrequencyRangeSliderShowsTheBandAfterTheTimeHistoryIsRecalculated()
        TestModel.Loaded()
        Using f = TestModel.Opened(Of 解析考慮周波数範囲の設定)()
            ' A 5–15 Hz band, set before the time history is recalculated.
            f.NUD開始.Value = 5 : f.NUD終了.Value = 15
            TestModel.Invoke(f, "BT時刻歴計算_Click", f, EventArgs.Empty)
            TestModel.Pump(Function() f.BT時刻歴計算.Enabled)
            ' The log axis re-set from the points: a thumb's place along the track is its place on the axis.
            Dim s = f.RangeSlider1, x = f.Chartフーリエa.ChartAreas(0).AxisX
            ' The thumb's fraction of the slider range is passed to LOGfromRATIO with the axis
            ' maximum and minimum; for example, 25 on a 0–100 slider gives 0.25.
            Dim at = Function(v As Single) LOGfromRATIO((v - s.Minimum) / (s.Maximum - s.Minimum), x.Maximum, x.Minimum)
            Assert.InRange(at(s.StartValue), CDbl(f.NUD開始.Value) - 0.05, CDbl(f.NUD開始.Value) + 0.05)
            Assert.InRange(at(s.EndValue), CDbl(f.NUD終了.Value) - 0.05, CDbl(f.NUD終了.Value) + 0.05)
        End Using
    End Sub

    <Fact>
    Public Sub GraphSettingsOpenOnAPositiveRangeAndKeepTheTypedYmax()
        TestModel.Loaded()
        Using f As New グラフ設定 With {.Yminimum = 1, .Ymaximum = 1000, .Ymin = 5, .Ymax = 500, .Xmaximum = 100, .Xmax = 10}
            TestModel.Invoke(f, "グラフ設定_Load", f, EventArgs.Empty)
            f.NUD_Ymax.Value = 800
            TestModel.Invoke(f, "更新ボタン_Click", f, EventArgs.Empty)
            ' Ymin keeps its 5 while Ymax takes the typed 800.
            Assert.Equal({5.0, 800.0}, {f.Ymin, f.Ymax})
        End Using
    End Sub

End Class
