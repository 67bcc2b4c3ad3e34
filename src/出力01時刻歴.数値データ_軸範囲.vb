Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class 出力01時刻歴
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The clicked chart is found through the context menu's SourceControl, so this single menu
    ''' item serves all eight charts. Every Select Case below switches on that chart's name. A chart
    ''' that matches no case leaves DTx as Nothing, and then no dialog opens.
    ''' </summary>
    Private Sub TSMI_数値データ_Click(sender As Object, e As System.EventArgs) Handles TSMI_数値データ.Click
        Dim tsmi = TryCast(sender, ToolStripMenuItem)

        If tsmi IsNot Nothing Then
            Dim cms = TryCast(tsmi.Owner, ContextMenuStrip)
            If cms IsNot Nothing Then
                Dim Chartx = TryCast(cms.SourceControl, System.Windows.Forms.DataVisualization.Charting.Chart)
                If Chartx IsNot Nothing Then
                    ' Both axes default to three fixed decimals. Strain values use exponent format
                    ' instead: the γ time history on Y and the τ-γ charts on X. For example,
                    ' 0.000123 shows as "1.230E-4" rather than "0.000".
                    Dim 数値FormatX As String = "0.000"
                    Dim 数値FormatY As String = "0.000"

                    Select Case Chartx.Name
                        Case Chart時刻歴γ?.Name
                            数値FormatY = "0.000E+0"
                        Case Chart_τ_γ1?.Name, Chart_τ_γ2?.Name, Chart_τ_γ3?.Name
                            数値FormatX = "0.000E+0"
                    End Select

                    ' The five time history charts hand over their stored result tables. The three
                    ' τ-γ charts have their data rebuilt from the chart itself, with γ and τ
                    ' column names.
                    Dim DTx As DataTable = Nothing
                    Select Case Chartx.Name
                        Case Chart時刻歴Ua?.Name : DTx = DT結果Ua
                        Case Chart時刻歴Uv?.Name : DTx = DT結果Uv
                        Case Chart時刻歴Ud?.Name : DTx = DT結果Ud
                        Case Chart時刻歴γ?.Name : DTx = DT結果γ
                        Case Chart時刻歴τ?.Name : DTx = DT結果τ
                        Case Chart_τ_γ1?.Name : DTx = グラフデータ取得(Chart_τ_γ1, "γ", "τ")
                        Case Chart_τ_γ2?.Name : DTx = グラフデータ取得(Chart_τ_γ2, "γ", "τ")
                        Case Chart_τ_γ3?.Name : DTx = グラフデータ取得(Chart_τ_γ3, "γ", "τ")
                    End Select

                    ' The time history charts take their case labels from the display-layer item
                    ' tables, Uavd or γτ. Each τ-γ chart has one stress column, so it gets one
                    ' fixed label.
                    Dim ケース表示名 As String() = Nothing
                    Select Case Chartx.Name
                        Case Chart時刻歴Ua?.Name : ケース表示名 = ケース表示名fromDT(DT_CB表示層アイテム_Uavd, "リスト名", 1, -1)
                        Case Chart時刻歴Uv?.Name : ケース表示名 = ケース表示名fromDT(DT_CB表示層アイテム_Uavd, "リスト名", 1, -1)
                        Case Chart時刻歴Ud?.Name : ケース表示名 = ケース表示名fromDT(DT_CB表示層アイテム_Uavd, "リスト名", 1, -1)
                        Case Chart時刻歴γ?.Name : ケース表示名 = ケース表示名fromDT(DT_CB表示層アイテム_γτ, "リスト名", 1, -1)
                        Case Chart時刻歴τ?.Name : ケース表示名 = ケース表示名fromDT(DT_CB表示層アイテム_γτ, "リスト名", 1, -1)
                        Case Chart_τ_γ1?.Name : ケース表示名 = {"応力（kN/m2）"}
                        Case Chart_τ_γ2?.Name : ケース表示名 = {"応力（kN/m2）"}
                        Case Chart_τ_γ3?.Name : ケース表示名 = {"応力（kN/m2）"}
                    End Select

                    ' Time history tables are built with a "Time" first column, so that is their X
                    ' column. The τ-γ tables use the γ column.
                    Dim xColName As String = Nothing
                    Select Case Chartx.Name
                        Case Chart時刻歴Ua?.Name : xColName = "Time"
                        Case Chart時刻歴Uv?.Name : xColName = "Time"
                        Case Chart時刻歴Ud?.Name : xColName = "Time"
                        Case Chart時刻歴γ?.Name : xColName = "Time"
                        Case Chart時刻歴τ?.Name : xColName = "Time"
                        Case Chart_τ_γ1?.Name : xColName = "γ"
                        Case Chart_τ_γ2?.Name : xColName = "γ"
                        Case Chart_τ_γ3?.Name : xColName = "γ"
                    End Select

                    ' Y data starts at column 1 in the time history tables because column 0 holds
                    ' Time. In the τ-γ tables it starts at column 0.
                    Dim yColStartID As Integer
                    Select Case Chartx.Name
                        Case Chart時刻歴Ua?.Name : yColStartID = 1
                        Case Chart時刻歴Uv?.Name : yColStartID = 1
                        Case Chart時刻歴Ud?.Name : yColStartID = 1
                        Case Chart時刻歴γ?.Name : yColStartID = 1
                        Case Chart時刻歴τ?.Name : yColStartID = 1
                        Case Chart_τ_γ1?.Name : yColStartID = 0
                        Case Chart_τ_γ2?.Name : yColStartID = 0
                        Case Chart_τ_γ3?.Name : yColStartID = 0
                    End Select

                    ' Sorting is switched on for the five time history charts and off for the
                    ' three τ-γ charts.
                    Dim ソートSW As Boolean
                    Select Case Chartx.Name
                        Case Chart時刻歴Ua?.Name : ソートSW = True
                        Case Chart時刻歴Uv?.Name : ソートSW = True
                        Case Chart時刻歴Ud?.Name : ソートSW = True
                        Case Chart時刻歴γ?.Name : ソートSW = True
                        Case Chart時刻歴τ?.Name : ソートSW = True
                        Case Chart_τ_γ1?.Name : ソートSW = False
                        Case Chart_τ_γ2?.Name : ソートSW = False
                        Case Chart_τ_γ3?.Name : ソートSW = False
                    End Select


                    ' The dialog opens only when a table exists and has at least one column, so an
                    ' unknown chart or an empty table shows nothing.
                    If DTx IsNot Nothing AndAlso DTx.Columns.Count <> 0 Then
                        Using F As New 数値取得
                            F.StartPosition = FormStartPosition.CenterParent
                            F.CHARTx = Chartx
                            ' The dialog gets a copy, so anything it does to its table leaves this
                            ' form's result table unchanged. The Using block disposes the dialog
                            ' once the modal call returns.
                            F.DTx = DTx.Copy
                            F.xColName = xColName

                            F.ケース表示名 = ケース表示名
                            F.yColStartID = yColStartID
                            F.数値FormatX = 数値FormatX
                            F.数値FormatY = 数値FormatY
                            F.ソートSW = ソートSW
                            F.ShowDialog(Me)

                        End Using
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' The clicked chart's Y range is recomputed from the maxima table. The index passed (0 to 4,
    ''' order Ua, Uv, Ud, γ, τ) is the same one the all-chart helpers use for DTChartSetting.
    ''' </summary>
    Private Sub TSMI_Y軸範囲自動_Click(sender As Object, e As System.EventArgs) Handles TSMI_Y軸範囲自動.Click
        Dim tsmi = TryCast(sender, ToolStripMenuItem)

        If tsmi IsNot Nothing Then
            Dim cms = TryCast(tsmi.Owner, ContextMenuStrip)
            If cms IsNot Nothing Then
                Dim Chartx = TryCast(cms.SourceControl, System.Windows.Forms.DataVisualization.Charting.Chart)

                If Chartx IsNot Nothing Then
                    Select Case Chartx.Name
                        Case Chart時刻歴Ua.Name : Y軸範囲セット_時刻歴_新規maxmin(Chartx, 0, DTChartSetting, DT時刻歴_最大値Uavd, "Ua_Max", "Ua_Min")
                        Case Chart時刻歴Uv.Name : Y軸範囲セット_時刻歴_新規maxmin(Chartx, 1, DTChartSetting, DT時刻歴_最大値Uavd, "Uv_Max", "Uv_Min")
                        Case Chart時刻歴Ud.Name : Y軸範囲セット_時刻歴_新規maxmin(Chartx, 2, DTChartSetting, DT時刻歴_最大値Uavd, "Ud_Max", "Ud_Min")
                        ' The τ-γ charts plot strain on X, so after the γ chart's Y range changes,
                        ' their X axes are copied from it.
                        Case Chart時刻歴γ.Name
                            Y軸範囲セット_時刻歴_新規maxmin(Chartx, 3, DTChartSetting, DT時刻歴_最大値γτ, "γ_Max", "γ_Min")
                            X軸範囲セット_全τγ関係グラフ()

                        ' The τ-γ charts share the τ chart's stress range on Y, so they are
                        ' refreshed right after it.
                        Case Chart時刻歴τ.Name
                            Y軸範囲セット_時刻歴_新規maxmin(Chartx, 4, DTChartSetting, DT時刻歴_最大値γτ, "τ_Max", "τ_Min")
                            Y軸範囲セット_全τγ関係グラフ()
                        ' Clicking a τ-γ chart resets the τ time history chart first, because
                        ' Y軸範囲セット_τγ関係グラフ copies from that chart. All three τ-γ charts then
                        ' follow.
                        Case Chart_τ_γ1.Name, Chart_τ_γ2.Name, Chart_τ_γ3.Name
                            Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴τ, 4, DTChartSetting, DT時刻歴_最大値γτ, "τ_Max", "τ_Min")
                            Y軸範囲セット_全τγ関係グラフ()

                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' For a time history chart, all five charts get one common time range. For a τ-γ chart, the γ
    ''' time history's Y range is recomputed and then copied to every τ-γ X axis.
    ''' </summary>
    Private Sub TSMI_X軸範囲自動_Click(sender As Object, e As System.EventArgs) Handles TSMI_X軸範囲自動.Click
        Dim tsmi = TryCast(sender, ToolStripMenuItem)

        If tsmi IsNot Nothing Then
            Dim cms = TryCast(tsmi.Owner, ContextMenuStrip)
            If cms IsNot Nothing Then
                Dim Chartx = TryCast(cms.SourceControl, System.Windows.Forms.DataVisualization.Charting.Chart)

                If Chartx IsNot Nothing Then
                    Select Case Chartx.Name
                        Case Chart時刻歴Ua.Name, Chart時刻歴Uv.Name, Chart時刻歴Ud.Name, Chart時刻歴γ.Name, Chart時刻歴τ.Name
                            X軸範囲セット_新規maxmin_全グラフ()
                        Case Chart_τ_γ1.Name, Chart_τ_γ2.Name, Chart_τ_γ3.Name
                            Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴γ, 3, DTChartSetting, DT時刻歴_最大値γτ, "γ_Max", "γ_Min")
                            X軸範囲セット_全τγ関係グラフ()
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index and maxima columns line up chart by chart: 0 to 2 use the Uavd maxima table, and 3 to
    ''' 4 use the γτ table.
    ''' </summary>
    Private Sub Y軸範囲セット_新規maxmin_全グラフ()
        Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴Ua, 0, DTChartSetting, DT時刻歴_最大値Uavd, "Ua_Max", "Ua_Min")
        Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴Uv, 1, DTChartSetting, DT時刻歴_最大値Uavd, "Uv_Max", "Uv_Min")
        Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴Ud, 2, DTChartSetting, DT時刻歴_最大値Uavd, "Ud_Max", "Ud_Min")
        Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴γ, 3, DTChartSetting, DT時刻歴_最大値γτ, "γ_Max", "γ_Min")
        Y軸範囲セット_時刻歴_新規maxmin(Chart時刻歴τ, 4, DTChartSetting, DT時刻歴_最大値γτ, "τ_Max", "τ_Min")
    End Sub
    Private Sub X軸範囲セット_新規maxmin_全グラフ()
        ' The upper bound is the step length times the number of steps considered. For example, dT
        ' 0.01 with 4096 steps gives 0 to 40.96 s on every time history chart.
        Dim XMax As Double = CDbl(TOP画面.DS1.DTVarious(0).Item("dT")) * CDbl(TOP画面.DS1.DTVarious(0).Item("入力波STEP数_考慮範囲"))
        Dim XMin As Double = 0
        X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴Ua, 0, DTChartSetting, XMax, XMin)
        X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴Uv, 1, DTChartSetting, XMax, XMin)
        X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴Ud, 2, DTChartSetting, XMax, XMin)
        X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴γ, 3, DTChartSetting, XMax, XMin)
        X軸範囲セット_時刻歴_指定maxmin(Chart時刻歴τ, 4, DTChartSetting, XMax, XMin)
    End Sub
    ''' <summary>
    ''' These 既存 variants pass only the chart and its setting index, with no maxima table or
    ''' explicit bounds.
    ''' </summary>
    Private Sub Y軸範囲セット_既存maxmin_全Uavdグラフ()
        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Ua, 0, DTChartSetting)
        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Uv, 1, DTChartSetting)
        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Ud, 2, DTChartSetting)
    End Sub
    Private Sub Y軸範囲セット_既存maxmin_全γτグラフ()
        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴γ, 3, DTChartSetting)
        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴τ, 4, DTChartSetting)
    End Sub
    Private Sub X軸範囲セット_既存maxmin_全Uavdグラフ()
        X軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Ua, 0, DTChartSetting)
        X軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Uv, 1, DTChartSetting)
        X軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Ud, 2, DTChartSetting)
    End Sub
    Private Sub X軸範囲セット_既存maxmin_全γτグラフ()
        X軸範囲セット_時刻歴_既存maxmin(Chart時刻歴γ, 3, DTChartSetting)
        X軸範囲セット_時刻歴_既存maxmin(Chart時刻歴τ, 4, DTChartSetting)
    End Sub


    ''' <summary>
    ''' All three τ-γ charts are synced to the τ time history chart, so that chart's Y axis must
    ''' already be set when this runs.
    ''' </summary>
    Private Sub Y軸範囲セット_全τγ関係グラフ()
        Y軸範囲セット_τγ関係グラフ(Chart_τ_γ1)
        Y軸範囲セット_τγ関係グラフ(Chart_τ_γ2)
        Y軸範囲セット_τγ関係グラフ(Chart_τ_γ3)
    End Sub
    Private Sub X軸範囲セット_全τγ関係グラフ()
        X軸範囲セット_τγ関係グラフ(Chart_τ_γ1)
        X軸範囲セット_τγ関係グラフ(Chart_τ_γ2)
        X軸範囲セット_τγ関係グラフ(Chart_τ_γ3)
    End Sub

    ''' <summary>
    ''' Maximum, minimum, major interval and minor grid interval are copied first. グラフ軸最適化セット is
    ''' then applied to the Y axis.
    ''' </summary>
    Private Sub Y軸範囲セット_τγ関係グラフ(Chart_τ_γx As DataVisualization.Charting.Chart)
        Chart_τ_γx.ChartAreas(0).AxisY.Maximum = Chart時刻歴τ.ChartAreas(0).AxisY.Maximum
        Chart_τ_γx.ChartAreas(0).AxisY.Minimum = Chart時刻歴τ.ChartAreas(0).AxisY.Minimum
        Chart_τ_γx.ChartAreas(0).AxisY.Interval = Chart時刻歴τ.ChartAreas(0).AxisY.Interval
        Chart_τ_γx.ChartAreas(0).AxisY.MinorGrid.Interval = Chart時刻歴τ.ChartAreas(0).AxisY.MinorGrid.Interval
        グラフ軸最適化セット(Chart_τ_γx, "Y")
    End Sub
    Private Sub X軸範囲セット_τγ関係グラフ(Chart_τ_γx As DataVisualization.Charting.Chart)
        ' The τ-γ X axis shows strain, which the γ time history plots on its Y axis. That is why
        ' AxisY values are read into AxisX here.
        Chart_τ_γx.ChartAreas(0).AxisX.Maximum = Chart時刻歴γ.ChartAreas(0).AxisY.Maximum
        Chart_τ_γx.ChartAreas(0).AxisX.Minimum = Chart時刻歴γ.ChartAreas(0).AxisY.Minimum
        Chart_τ_γx.ChartAreas(0).AxisX.Interval = Chart時刻歴γ.ChartAreas(0).AxisY.Interval
        Chart_τ_γx.ChartAreas(0).AxisX.MinorGrid.Interval = Chart時刻歴γ.ChartAreas(0).AxisY.MinorGrid.Interval
        グラフ軸最適化セット(Chart_τ_γx, "X")
    End Sub
End Class
