' 地盤入力 > a layer with 建築砂 / 建築粘土 > 材料入力05建築砂 / 材料入力06建築粘土.
Public Class MaterialFormTests

    Private Const 砂 As String = "非線形(建築基準法モデル,砂)"
    Private Const 粘土 As String = "非線形(建築基準法モデル,粘土)"

    ' 地盤入力 loaded from the shared model with layers 1 and 2 given these models, each with its own
    ' material row and hmin; the material form is shown over it as 地盤入力 opens it, but not modally.
    ' 地盤入力 itself is only loaded: its Shown asks for a licence in a MessageBox.
    Private Shared Sub WithMaterialForm(form As Form, layers As (モデル As String, hmin As Object)(), check As Action)
        Dim top = TestModel.Loaded()
        For i = 0 To layers.Length - 1
            top.DS1.DTGrand(i)("モデル") = layers(i).モデル
            top.DS1.DTMat建築砂(i)("hmin") = layers(i).hmin
            top.DS1.DTMat建築粘土(i)("hmin") = layers(i).hmin
        Next
        Using ground As New 地盤入力()
            TestModel.Invoke(ground, "地盤入力_Load", ground, EventArgs.Empty)
            Using form
                form.Show(ground)
                TestModel.Pump(Function() True)
                check()
            End Using
        End Using
    End Sub

    ' The chart's curve is the model's table for that hmin.
    Private Shared Sub AssertCurve(form As 材料入力05建築砂, clay As Boolean, hmin As Double)
        Dim table As New DataTable
        table.Columns.Add("γ", GetType(Double))
        table.Columns.Add("G/Gmax", GetType(Double))
        table.Columns.Add("h", GetType(Double))
        Dim count As Integer
        If clay Then Matモデル_旧建築基準粘土(hmin, count, table) Else Matモデル_旧建築基準砂(hmin, count, table)
        For Each series In {"G/Gmax", "h"}
            Assert.Equal(table.AsEnumerable().Select(Function(r) r.Field(Of Double)(series)), form.Chart1.Series(series).Points.Select(Function(p) p.YValues(0)))
        Next
    End Sub

    <Fact>
    Public Sub SandFormShowsTheLayersHminAndCurveWithUpdateRefusedUnlicensed()
        Dim form As New 材料入力05建築砂()
        WithMaterialForm(form, {("弾性", DBNull.Value), (砂, 3.0)},
            Sub()
                Assert.True(form.CB_hmin.Checked)
                Assert.Equal(3.0, form.DataGridView1("hmin", 1).Value)
                Assert.True(form.DataGridView1("hmin", 0).ReadOnly)
                Assert.False(form.DataGridView1("hmin", 1).ReadOnly)
                ' The curve of layer 2, its h raised to hmin 3 % where the model's is lower.
                AssertCurve(form, False, 3.0)
                Assert.Equal(3.0, form.Chart1.Series("h").Points(0).YValues(0))
                ' The test runs unlicensed, as TOP画面 found at its start.
                Assert.False(Global.EVRATIX.My.MyProject.Forms.TOP画面.ライセンス状態)
                Assert.False(form.更新ボタン.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClayFormTakesOnlyClayLayersAndDrawsTheClayCurve()
        Dim form As New 材料入力06建築粘土()
        WithMaterialForm(form, {(砂, 3.0), (粘土, DBNull.Value)},
            Sub()
                ' The sand layer is not this form's; the clay layer has no hmin, so hmin is not offered.
                Assert.True(form.DataGridView1("hmin", 0).ReadOnly)
                Assert.False(form.DataGridView1("hmin", 1).ReadOnly)
                Assert.False(form.CB_hmin.Checked)
                Assert.True(form.Label設定項目はありません.Visible)
                Assert.Equal(1, form.DataGridView1.CurrentCell.RowIndex)
                AssertCurve(form, True, 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub SandySoilFormKeepsTheLayerNumberOfAnotherModelsRowOnDelete()
        Dim form As New 材料入力02土研砂質土()
        WithMaterialForm(form, {("弾性", DBNull.Value), ("非線形(土研式モデル,砂質土)", DBNull.Value)},
            Sub()
                form.DataGridView1.ClearSelection()
                form.DataGridView1("Ko", 0).Selected = True
                TestModel.Invoke(form, "セル内削除")
                Assert.Equal(1, form.DataGridView1("層No", 0).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub TableFormKeepsItsLabelColumnWhenItsHeaderAsksToDeleteTheColumn()
        Dim form As New 材料入力10直接表指定()
        WithMaterialForm(form, {("非線形(直接表指定)", DBNull.Value)},
            Sub()
                Dim click As New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)
                TestModel.Invoke(form, "DataGridView1_CellMouseDown", form.DataGridView1, New DataGridViewCellMouseEventArgs(0, -1, 0, 0, click))
                TestModel.Invoke(form, "ToolStripMenuItem列を削除_Click", form, EventArgs.Empty)
                Assert.Equal("", form.DataGridView1.Columns(0).Name)
            End Sub)
    End Sub

End Class
