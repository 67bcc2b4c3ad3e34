' Shows the chart-settings dialog for the chart whose context menu was used, then writes the
' result back to the form and saves the form's tables to the main screen. The settings handler
' reads the clicked chart's axis range and series colors, shows one of two dialogs, and writes the
' answers into rows 0–4 of DTChartSetting. It then rebuilds axis ranges and colors on every chart
' from that table, so the table is the shared state that links the time-history charts and the τ–γ
' charts. データ登録 copies the working tables into TOP画面.DS1, and FormClosed disposes each working
' table that is set.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class 出力01時刻歴
    Inherits System.Windows.Forms.Form

    ' TOP（修正版）用スナップショット：[ケース][層]


#Region "グラフ設定"
    ''' <summary>
    ''' The chart is found through sender, then the owning ContextMenuStrip, then its SourceControl.
    ''' If any link is missing, or the chart has no chart area, the handler exits without doing
    ''' anything.
    ''' </summary>
    Private Sub TSMI_グラフの設定_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_グラフの設定.Click
        Dim mi As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If mi Is Nothing Then Exit Sub
        Dim cms As ContextMenuStrip = TryCast(mi.Owner, ContextMenuStrip)
        If cms Is Nothing Then Exit Sub
        Dim ch As DataVisualization.Charting.Chart = TryCast(cms.SourceControl, DataVisualization.Charting.Chart)
        If ch Is Nothing Then Exit Sub
        If ch.ChartAreas.Count = 0 Then Exit Sub

        ' A chart's position in this array is used as its DTChartSetting row index when its Y
        ' range is stored, and as the row index when colors are applied in the loop below.
        Dim targetCharts As DataVisualization.Charting.Chart() = CHART_Uavds.Concat(CHART_γτs).ToArray
        Dim chartName() As String = {Chart時刻歴Ua.Name, Chart時刻歴Uv.Name, Chart時刻歴Ud.Name, Chart時刻歴γ.Name, Chart時刻歴τ.Name}
        Dim chartName_τγ() As String = {Chart_τ_γ1.Name, Chart_τ_γ2.Name, Chart_τ_γ3.Name}

        ' The dialog opens showing the first chart area's current axis limits.
        Dim Ymin As Double = ch.ChartAreas(0).AxisY.Minimum
        Dim Ymax As Double = ch.ChartAreas(0).AxisY.Maximum
        Dim Xmin As Double = ch.ChartAreas(0).AxisX.Minimum
        Dim Xmax As Double = ch.ChartAreas(0).AxisX.Maximum
        ' Colors are held as Win32 integers built with RGB, with red in the low byte, which is why
        ' FromWin32 converts them back later. For example, pure red R=255, G=0, B=0 gives 255. A
        ' series that does not exist leaves 0, which is black. Alpha is read only from series 0
        ' and is shared by all series.
        Dim Col1 As Integer = 0
        Dim Col2 As Integer = 0
        Dim Col3 As Integer = 0
        Dim ColTrans As Byte = 255

        With ch
            If .Series.Count >= 1 Then
                Col1 = RGB(.Series(0).Color.R, .Series(0).Color.G, .Series(0).Color.B)
                ColTrans = .Series(0).Color.A
            End If
            If .Series.Count >= 2 Then
                Col2 = RGB(.Series(1).Color.R, .Series(1).Color.G, .Series(1).Color.B)
            End If
            If .Series.Count >= 3 Then
                Col3 = RGB(.Series(2).Color.R, .Series(2).Color.G, .Series(2).Color.B)
            End If
        End With

        ' This branch handles the five time-history charts. Any other chart name skips both
        ' branches and only gets the shared τ–γ recoloring below.
        If chartName.Contains(ch.Name) Then
            ' These are the limits and step sizes the dialog allows. The γ chart narrows Y to
            ' ±100, with 5 decimals and a 0.01 click step.
            Dim Yminimum As Double = -10000
            Dim Ymaximum As Double = 10000
            Dim Xminimum As Double = 0
            Dim Xmaximum As Double = 10000
            Dim 少数桁Y As Integer = 3
            Dim 少数桁X As Integer = 3
            Dim クリック増分Y As Double = 1
            Dim クリック増分X As Double = 1
            If ch.Name = Chart時刻歴γ.Name Then
                Yminimum = -100
                Ymaximum = 100
                少数桁Y = 5
                クリック増分Y = 0.01
            End If
            Using GS As New グラフ設定
                GS.StartPosition = FormStartPosition.CenterParent
                GS.Ymin = Ymin
                GS.Ymax = Ymax
                GS.Xmin = Xmin
                GS.Xmax = Xmax
                GS.Yminimum = Yminimum
                GS.Ymaximum = Ymaximum
                GS.Xminimum = Xminimum
                GS.Xmaximum = Xmaximum
                GS.少数桁Y = 少数桁Y
                GS.少数桁X = 少数桁X
                GS.クリック増分Y = クリック増分Y
                GS.クリック増分X = クリック増分X
                GS.カラー1 = Col1
                GS.カラー2 = Col2
                GS.カラー3 = Col3
                GS.カラー透過率 = ColTrans
                ' If the dialog is cancelled, the handler exits before any table or chart is
                ' changed.
                If GS.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                Ymin = GS.Ymin
                Ymax = GS.Ymax
                Xmin = GS.Xmin
                Xmax = GS.Xmax
                Col1 = GS.カラー1
                Col2 = GS.カラー2
                Col3 = GS.カラー3
                ColTrans = GS.カラー透過率
            End Using

            ' Only the Y range is stored per chart. The X range and the colors are written to
            ' every row in the loop below, so all time-history charts share them.
            Dim idx As Integer = Array.IndexOf(targetCharts, ch)
            If idx >= 0 AndAlso DTChartSetting IsNot Nothing AndAlso idx < DTChartSetting.Rows.Count Then
                DTChartSetting.Rows(idx).Item("Ymin線形軸用") = Ymin
                DTChartSetting.Rows(idx).Item("Ymax線形軸用") = Ymax
                ' The second argument is the DTChartSetting row, and it follows the same order as
                ' chartName.
                Select Case ch.Name
                    Case Chart時刻歴Ua.Name
                        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Ua, 0, DTChartSetting)
                    Case Chart時刻歴Uv.Name
                        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Uv, 1, DTChartSetting)
                    Case Chart時刻歴Ud.Name
                        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴Ud, 2, DTChartSetting)
                    Case Chart時刻歴γ.Name
                        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴γ, 3, DTChartSetting)
                    Case Chart時刻歴τ.Name
                        Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴τ, 4, DTChartSetting)
                End Select
            End If

            Dim color1 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(Col1)
            Dim color2 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(Col2)
            Dim color3 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(Col3)
            ' Lines use the chosen transparency, while label text uses the same color fully opaque
            ' so it stays readable.
            Dim col_1 As System.Drawing.Color = System.Drawing.Color.FromArgb(ColTrans, color1)
            Dim col_2 As System.Drawing.Color = System.Drawing.Color.FromArgb(ColTrans, color2)
            Dim col_3 As System.Drawing.Color = System.Drawing.Color.FromArgb(ColTrans, color3)
            Dim mcolor1 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, color1)
            Dim mcolor2 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, color2)
            Dim mcolor3 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, color3)
            ' The upper bound is min(4, rows − 1), so at most rows 0–4 are touched. A table with 3
            ' rows gives i = 0..2. A missing table gives a bound of −1, so the loop does not run.
            For i = 0 To Math.Min(4, If(DTChartSetting IsNot Nothing, DTChartSetting.Rows.Count - 1, -1))
                DTChartSetting.Rows(i).Item("Xmin線形軸用") = Xmin
                DTChartSetting.Rows(i).Item("Xmax線形軸用") = Xmax
                DTChartSetting.Rows(i).Item("カラー1") = Col1
                DTChartSetting.Rows(i).Item("カラー2") = Col2
                DTChartSetting.Rows(i).Item("カラー3") = Col3
                DTChartSetting.Rows(i).Item("カラー透過率") = ColTrans
                ' Row i's colors are applied to targetCharts(i), so the array order must match the
                ' row order.
                If i < targetCharts.Length Then
                    Dim targetChart As DataVisualization.Charting.Chart = targetCharts(i)
                    If targetChart IsNot Nothing AndAlso targetChart.ChartAreas.Count > 0 Then
                        With targetChart
                            If .Series.Count >= 1 Then .Series(0).Color = col_1
                            If .Series.Count >= 2 Then .Series(1).Color = col_2
                            If .Series.Count >= 3 Then .Series(2).Color = col_3
                            ' Series 3–5 take only marker and label colors, paired in turn with
                            ' the colors of series 0–2.
                            If .Series.Count >= 4 Then
                                .Series(3).MarkerColor = col_1
                                .Series(3).LabelForeColor = mcolor1
                            End If
                            If .Series.Count >= 5 Then
                                .Series(4).MarkerColor = col_2
                                .Series(4).LabelForeColor = mcolor2
                            End If
                            If .Series.Count >= 6 Then
                                .Series(5).MarkerColor = col_3
                                .Series(5).LabelForeColor = mcolor3
                            End If
                        End With
                    End If
                End If
            Next

            ' Both X-axis refreshes run after the rows are updated, so they read the new Xmin and
            ' Xmax.
            X軸範囲セット_既存maxmin_全Uavdグラフ()
            X軸範囲セット_既存maxmin_全γτグラフ()

        ElseIf chartName_τγ.Contains(ch.Name) Then
            ' The τ–γ branch uses a dialog with a single color, because each τ–γ chart draws one
            ' series.
            Using GS As New グラフ設定TOP
                GS.StartPosition = FormStartPosition.CenterParent

                GS.Ymin = Ymin
                GS.Ymax = Ymax
                GS.Xmin = Xmin
                GS.Xmax = Xmax

                ' The bounds are fixed here: Y is ±10000 with 3 decimals and a step of 1, and X is
                ' ±100 with 5 decimals and a step of 0.01.
                GS.Yminimum = -10000
                GS.Ymaximum = 10000
                GS.Xminimum = -100
                GS.Xmaximum = 100
                GS.少数桁Y = 3
                GS.少数桁X = 5
                GS.クリック増分Y = 1
                GS.クリック増分X = 0.01

                GS.カラー1 = Col1
                GS.カラー透過率 = ColTrans

                If GS.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

                Ymin = GS.Ymin
                Ymax = GS.Ymax
                Xmin = GS.Xmin
                Xmax = GS.Xmax

                Col1 = GS.カラー1
                ColTrans = GS.カラー透過率
            End Using

            ' At least five rows are required. The τ–γ X range is stored as the Y range of row 3,
            ' and its Y range as the Y range of row 4. This makes the τ–γ charts share their
            ' ranges with the time-history γ and τ charts.
            If DTChartSetting IsNot Nothing AndAlso DTChartSetting.Rows.Count >= 5 Then
                DTChartSetting.Rows(3).Item("Ymin線形軸用") = Xmin
                DTChartSetting.Rows(3).Item("Ymax線形軸用") = Xmax
                DTChartSetting.Rows(4).Item("Ymin線形軸用") = Ymin
                DTChartSetting.Rows(4).Item("Ymax線形軸用") = Ymax

                ' The chart's position picks the color column. For example, Chart_τ_γ2 gives idx
                ' 1, so the column is "カラー2". The color is written to all five rows, so the
                ' matching series in the time-history charts changes too.
                Dim idx As Integer = Array.IndexOf(chartName_τγ, ch.Name)
                If idx >= 0 Then
                    Dim ColN As String = "カラー" & (idx + 1).ToString
                    For i = 0 To 4
                        DTChartSetting.Rows(i).Item(ColN) = Col1
                    Next
                End If

                For i = 0 To 4
                    DTChartSetting.Rows(i).Item("カラー透過率") = ColTrans
                Next
            End If

            ' Rows 3 and 4 have just been rewritten, so the γ and τ time-history Y axes are
            ' reapplied.
            Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴γ, 3, DTChartSetting)
            Y軸範囲セット_時刻歴_既存maxmin(Chart時刻歴τ, 4, DTChartSetting)

            ' All three colors are re-read from row 0, because only one column was changed and the
            ' other two keep their stored values.
            If DTChartSetting IsNot Nothing AndAlso DTChartSetting.Rows.Count > 0 Then
                Dim color1 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(CInt(DTChartSetting.Rows(0).Item("カラー1")))
                Dim color2 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(CInt(DTChartSetting.Rows(0).Item("カラー2")))
                Dim color3 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(CInt(DTChartSetting.Rows(0).Item("カラー3")))
                Dim col_1 As System.Drawing.Color = System.Drawing.Color.FromArgb(ColTrans, color1)
                Dim col_2 As System.Drawing.Color = System.Drawing.Color.FromArgb(ColTrans, color2)
                Dim col_3 As System.Drawing.Color = System.Drawing.Color.FromArgb(ColTrans, color3)

                Dim timeHistoryCharts As DataVisualization.Charting.Chart() = {Chart時刻歴Ua, Chart時刻歴Uv, Chart時刻歴Ud, Chart時刻歴γ, Chart時刻歴τ}
                For i = 0 To timeHistoryCharts.Length - 1
                    Dim targetChart As DataVisualization.Charting.Chart = timeHistoryCharts(i)
                    If targetChart IsNot Nothing AndAlso targetChart.ChartAreas.Count > 0 Then
                        With targetChart
                            If .Series.Count >= 1 Then .Series(0).Color = col_1
                            If .Series.Count >= 2 Then .Series(1).Color = col_2
                            If .Series.Count >= 3 Then .Series(2).Color = col_3
                        End With
                    End If
                Next
            End If
        End If

        ' This runs after either branch. Chart i takes the color in column カラー(i+1) of row 3, with
        ' ColTrans as its alpha.
        If DTChartSetting IsNot Nothing AndAlso DTChartSetting.Rows.Count >= 4 Then
            Dim colors As Integer() = {CInt(DTChartSetting.Rows(3).Item("カラー1")), CInt(DTChartSetting.Rows(3).Item("カラー2")), CInt(DTChartSetting.Rows(3).Item("カラー3"))}
            Dim tauGammaCharts As DataVisualization.Charting.Chart() = {Chart_τ_γ1, Chart_τ_γ2, Chart_τ_γ3}
            For i = 0 To tauGammaCharts.Length - 1
                If tauGammaCharts(i) IsNot Nothing AndAlso tauGammaCharts(i).Series.Count >= 1 Then
                    tauGammaCharts(i).Series(0).Color = System.Drawing.Color.FromArgb(ColTrans, System.Drawing.ColorTranslator.FromWin32(colors(i)))
                End If
            Next
        End If

        ' All τ–γ axes and both tables are refreshed last, after DTChartSetting and the series
        ' colors are final.
        Y軸範囲セット_全τγ関係グラフ()
        X軸範囲セット_全τγ関係グラフ()

        表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
        表着色(DGV_γτs, CB_γτs, CHART_γτs)
    End Sub
#End Region

    ''' <summary>
    ''' Copies every working table of the form into TOP画面.DS1. It does nothing if TOP画面 or DS1 is
    ''' not set.
    ''' </summary>
    Private Sub データ登録()
        If TOP画面 IsNot Nothing AndAlso TOP画面.DS1 IsNot Nothing Then
            If True Then
                DTコピー_列固定(DTケース, TOP画面.DS1.DT時刻歴_ケース)   '底面は保持
                DTコピー_列固定(DTケース名Uavd, TOP画面.DS1.DT時刻歴_ケース名Uavd)
                DTコピー_列固定(DTケース名γτ, TOP画面.DS1.DT時刻歴_ケース名γτ)

                ' The selected layer indices are stored before DTChartSetting is copied below, so
                ' the copy includes them. Rows 0–2 take the Uavd combo boxes and rows 3–4 take the
                ' γτ ones. A missing combo box stores −1.
                If DTChartSetting IsNot Nothing AndAlso DTChartSetting.Rows.Count > 0 Then
                    For i = 0 To 2
                        If DTChartSetting.Rows.Count > i Then
                            DTChartSetting(i).Item("表示層1SelectedIndex") = If(CB_Uavd_表示層1 IsNot Nothing, CB_Uavd_表示層1.SelectedIndex, -1)
                            DTChartSetting(i).Item("表示層2SelectedIndex") = If(CB_Uavd_表示層2 IsNot Nothing, CB_Uavd_表示層2.SelectedIndex, -1)
                            DTChartSetting(i).Item("表示層3SelectedIndex") = If(CB_Uavd_表示層3 IsNot Nothing, CB_Uavd_表示層3.SelectedIndex, -1)
                        End If
                    Next
                    For i = 3 To 4
                        If DTChartSetting.Rows.Count > i Then
                            DTChartSetting(i).Item("表示層1SelectedIndex") = If(CB_γτ_表示層1 IsNot Nothing, CB_γτ_表示層1.SelectedIndex, -1)
                            DTChartSetting(i).Item("表示層2SelectedIndex") = If(CB_γτ_表示層2 IsNot Nothing, CB_γτ_表示層2.SelectedIndex, -1)
                            DTChartSetting(i).Item("表示層3SelectedIndex") = If(CB_γτ_表示層3 IsNot Nothing, CB_γτ_表示層3.SelectedIndex, -1)
                        End If
                    Next
                End If
            End If

            ' The result tables go through DTコピー_列変化 with 1 as the last argument, while the
            ' remaining tables use DTコピー_列固定.
            DTコピー_列変化(DT結果Ua, TOP画面.DS1.DT時刻歴_結果Ua, 1)
            DTコピー_列変化(DT結果Uv, TOP画面.DS1.DT時刻歴_結果Uv, 1)
            DTコピー_列変化(DT結果Ud, TOP画面.DS1.DT時刻歴_結果Ud, 1)
            DTコピー_列変化(DT結果γ, TOP画面.DS1.DT時刻歴_結果γ, 1)
            DTコピー_列変化(DT結果τ, TOP画面.DS1.DT時刻歴_結果τ, 1)

            DTコピー_列固定(DT時刻歴_最大値Uavd, TOP画面.DS1.DT時刻歴_最大値Uavd)  '各周波数（３つの表示層）のスカラーされた最大値
            DTコピー_列固定(DT時刻歴_最大値γτ, TOP画面.DS1.DT時刻歴_最大値γτ)

            DTコピー_列固定(DTChartSetting, TOP画面.DS1.DT時刻歴_ChartSetting)

            DTコピー_列固定(DTグラフマーカーUavd, TOP画面.DS1.DT時刻歴_グラフマーカーUavd)
            DTコピー_列固定(DTグラフマーカーγτ, TOP画面.DS1.DT時刻歴_グラフマーカーγτ)

            ' The flag is true only when 層ケース has at least two elements and element 1 is set. It
            ' is written only if DTデータ済 has a row.
            Dim DT時刻歴有り As Boolean = (層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing)
            If TOP画面.DS1.DTデータ済 IsNot Nothing AndAlso TOP画面.DS1.DTデータ済.Rows.Count > 0 Then
                TOP画面.DS1.DTデータ済.Rows(0).Item("時刻歴") = DT時刻歴有り
            End If
        End If
    End Sub



    ''' <summary>
    ''' Each working table is disposed only if it is set, so closing before any data has been loaded
    ''' does not throw.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        If DTケース IsNot Nothing Then DTケース.Dispose()
        If DT結果Ua IsNot Nothing Then DT結果Ua.Dispose()
        If DT結果Uv IsNot Nothing Then DT結果Uv.Dispose()
        If DT結果Ud IsNot Nothing Then DT結果Ud.Dispose()
        If DT結果γ IsNot Nothing Then DT結果γ.Dispose()
        If DT結果τ IsNot Nothing Then DT結果τ.Dispose()
        If DTケース名Uavd IsNot Nothing Then DTケース名Uavd.Dispose()
        If DTケース名γτ IsNot Nothing Then DTケース名γτ.Dispose()
        If DT時刻歴_最大値Uavd IsNot Nothing Then DT時刻歴_最大値Uavd.Dispose()
        If DT時刻歴_最大値γτ IsNot Nothing Then DT時刻歴_最大値γτ.Dispose()
        If DTChartSetting IsNot Nothing Then DTChartSetting.Dispose()
        If DTグラフマーカーUavd IsNot Nothing Then DTグラフマーカーUavd.Dispose()
        If DTグラフマーカーγτ IsNot Nothing Then DTグラフマーカーγτ.Dispose()
        If DT_CB表示層アイテム_Uavd IsNot Nothing Then DT_CB表示層アイテム_Uavd.Dispose()
        If DT_CB表示層アイテム_γτ IsNot Nothing Then DT_CB表示層アイテム_γτ.Dispose()
        If DT周波数 IsNot Nothing Then DT周波数.Dispose()
    End Sub


End Class
