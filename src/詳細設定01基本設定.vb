' Edits the single row of basic analysis settings held in TOP画面.DS1.DT詳細設定_基本設定 and shows, on two
' charts, how a stiffness curve is continued past its last defined strain. Load copies the row
' into radio buttons and numeric controls, builds the sample chart series, then draws the
' extension for the selected method. The isInitializing flag keeps the CheckedChanged handlers and
' the left chart's PostPaint idle until that setup is done. The update button checks that every
' radio group has a choice, writes the controls back to the row, and clears computed results when
' any stored value changed. PostPaint handlers overlay arrows and labels through two shared
' drawing helpers.
Option Explicit On
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Public Class 詳細設定01基本設定
    ''' <summary>
    ''' Stays True while データ読込 sets radio buttons, so their CheckedChanged handlers and the left
    ''' chart's PostPaint do nothing before InitializeCharts has created the series they read; Load
    ''' clears it once setup is done.
    ''' </summary>
    Private isInitializing As Boolean = True
    ''' <summary>
    ''' Eight ascending values from 1e-6 to 1e-2, spaced about half a decade apart (0.0000316 is
    ''' roughly 10^-4.5).
    ''' </summary>
    Private ReadOnly 表指定_γ() As Double = {0.000001, 0.00001, 0.0000316, 0.0001, 0.000316, 0.001, 0.00316, 0.01}

    ' フォームロード時
    Private Sub 詳細設定01基本設定_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        データ読込()      ' まず値を設定
        InitializeCharts()   ' 次にチャートを初期化
        ' The flag is cleared only after both steps, so the radio changes made while loading drew
        ' nothing, and the extension for the loaded choice has to be drawn explicitly next.
        isInitializing = False
        ApplyCurrentMaterialExcessMethod()
    End Sub
    ''' <summary>
    ''' Gives each chart a solid sample series with markers plus a dashed series for the part beyond
    ''' the last point, and fixes both axes. The left chart's dashed series starts empty and is
    ''' filled by the UpdateExcessG_ methods. The right (stress) chart gets a fixed flat segment and
    ''' stays hidden until the perfect-plasticity option is chosen.
    ''' </summary>
    Private Sub InitializeCharts()
        ' --- Chart材料剛性用の処理 ---
        With Chart材料剛性
            ' ★★ 元のシリーズ ★★
            With .Series("G_Gmax")
                .ChartType = SeriesChartType.Line
                .IsVisibleInLegend = False
                .BorderWidth = 2
                .Color = Color.FromArgb(127, Color.Blue)
                .LegendText = "G_Gmax"
                .MarkerStyle = MarkerStyle.Circle
                .MarkerSize = 6
                .MarkerColor = Color.FromArgb(127, Color.Blue)
                ' Two sample points, (0.004, 0.111) and (0.005, 0.074); the last one is the
                ' starting point of every extension curve drawn below.
                Dim xSampleData As Double() = {0.004, 0.005}
                Dim ySampleData As Double() = {0.111, 0.074}
                .Points.DataBindXY(xSampleData, ySampleData)
            End With
            .ChartAreas(0).AxisX.Minimum = 0.002
            .ChartAreas(0).AxisX.Maximum = 0.015
            .ChartAreas(0).AxisY.Minimum = 0.0
            .ChartAreas(0).AxisY.Maximum = 0.1

            ' ★★ 超過部分を描画するためのシリーズを追加 ★★
            If Not .Series.Any(Function(s) s.Name = "超過_G_Gmax") Then
                .Series.Add("超過_G_Gmax")
            End If
            ' 新しいシリーズのプロパティを設定
            With .Series("超過_G_Gmax")
                .ChartType = SeriesChartType.Line
                .IsVisibleInLegend = False
                .BorderWidth = 2
                .BorderDashStyle = ChartDashStyle.Dash
                .Color = Color.FromArgb(127, Color.Blue)
                .LegendText = "超過_G_Gmax"
            End With
        End With
        ' --- Chart材料剛性_応力用の処理 ---
        With Chart材料剛性_応力
            ' ★★ 元のシリーズ ★★
            With .Series("τ")
                .ChartType = SeriesChartType.Line
                .IsVisibleInLegend = False
                .BorderWidth = 2
                .Color = Color.FromArgb(127, Color.Blue)
                .LegendText = "τ"
                .MarkerStyle = MarkerStyle.Circle
                .MarkerSize = 6
                .MarkerColor = Color.FromArgb(127, Color.Blue)
                Dim xSampleData As Double() = {-3.5, -3.0, -2.5, -2.0}
                Dim ySampleData As Double() = {0.000227, 0.000444, 0.000638, 0.00074}
                .Points.DataBindXY(xSampleData, ySampleData)
            End With
            .ChartAreas(0).AxisX.Minimum = -3.3
            .ChartAreas(0).AxisX.Maximum = -1.0
            .ChartAreas(0).AxisY.Minimum = 0.0
            .ChartAreas(0).AxisY.Maximum = 0.001

            ' ★★ 超過部分を描画するためのシリーズを追加 ★★
            If Not .Series.Any(Function(s) s.Name = "超過_τ") Then
                .Series.Add("超過_τ")
            End If
            ' 新しいシリーズのプロパティを設定
            With .Series("超過_τ")
                .ChartType = SeriesChartType.Line
                .IsVisibleInLegend = False
                .BorderWidth = 2
                .BorderDashStyle = ChartDashStyle.Dash
                .Color = Color.FromArgb(127, Color.Blue)
                .LegendText = "超過_τ"

                ' ★★ 「超過_τ」のサンプルデータを追加 ★★
                Dim xSampleDataExcess As Double() = {-2.0, -1.1}
                Dim ySampleDataExcess As Double() = {0.00074, 0.00074}
                .Points.DataBindXY(xSampleDataExcess, ySampleDataExcess)
            End With
            .Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Draws the extension for whichever method is checked; needed after Load because the
    ''' CheckedChanged handlers ignored the changes made while loading. Only the perfect-plasticity
    ''' branch shows the stress chart. With no option checked, nothing is drawn.
    ''' </summary>
    Private Sub ApplyCurrentMaterialExcessMethod()
        If RB_材料超過_接線接続双曲線延長.Checked Then
            UpdateExcessG_TangentHyperbola()
        ElseIf RB_材料超過_完全塑性.Checked Then
            UpdateExcessG_PerfectPlasticity()
            Chart材料剛性_応力.Visible = True
        ElseIf RB_材料超過_最終値スライド.Checked Then
            UpdateExcessG_FinalValueSlide()
        ElseIf RB_材料超過_双曲線延長.Checked Then
            UpdateExcessG_HyperbolaExtension()
        End If
    End Sub
    ' 戻るボタンクリック
    Private Sub 戻るボタン_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 戻るボタン.Click
        Me.Close()
    End Sub

    ' 更新ボタンクリック
    Private Sub 更新ボタン_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 更新ボタン.Click
        ' A failed check leaves the form open with the row untouched; only a passing check writes
        ' the row and closes the form.
        Dim エラー As Boolean = False
        エラーチェック(エラー)
        If エラー Then Exit Sub
        データ登録()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the five radio groups in order and stops at the first one with no selection, showing
    ''' that group's message and setting エラー to True; the numeric controls are not checked here.
    ''' </summary>
    Private Sub エラーチェック(ByRef エラー As Boolean)
        エラー = False
        If Not (RB_Sorokin.Checked Or RB_Lysmer.Checked Or RB_Maxwell.Checked Or RB_YAS.Checked) Then
            MessageBox.Show("複素剛性の計算方法の入力に不備があります。",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
            Exit Sub
        ElseIf Not (RB_入力地震波_最大値フィット.Checked Or RB_入力地震波_倍率指定.Checked) Then
            MessageBox.Show("入力地震波の調整の入力に不備があります。",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
            Exit Sub
        ElseIf Not (RB_2方向合成_γmaxを二乗平均.Checked Or
                    RB_2方向合成_γを二乗平均してmax.Checked Or
                    RB_2方向合成_ベクトル.Checked) Then
            MessageBox.Show("2方向解析における合成方法の入力に不備があります。",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
            Exit Sub
        ElseIf Not (RB_材料超過_接線接続双曲線延長.Checked Or
                    RB_材料超過_完全塑性.Checked Or
                    RB_材料超過_最終値スライド.Checked Or
                    RB_材料超過_双曲線延長.Checked) Then
            MessageBox.Show("材料剛性で定義したひずみを超過した場合の入力に不備があります。",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
            Exit Sub
        ElseIf Not (RB_表_対数軸補間.Checked Or RB_表_自然軸補間.Checked) Then
            MessageBox.Show("材料特性表指定時の中間補間の入力に不備があります。",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
            Exit Sub
        End If
    End Sub

    ' --- データ読込 ---
    Private Sub データ読込()
        ' Returns without touching the controls when the dataset, the table or its rows are
        ' missing, so the designer defaults stay in place. Only row 0 is ever read.
        If TOP画面.DS1?.DT詳細設定_基本設定 Is Nothing OrElse TOP画面.DS1.DT詳細設定_基本設定.Rows.Count = 0 Then Exit Sub

        With TOP画面.DS1.DT詳細設定_基本設定.Rows(0)

            ' Unrecognised stored text falls back to the first option of the group, as it does in
            ' the other Select Case blocks below, so each of these groups ends up with one
            ' selection.
            Select Case .Item("複素剛性計算方法").ToString
                Case "Sorokin"
                    RB_Sorokin.Checked = True
                Case "Lysmer"
                    RB_Lysmer.Checked = True
                Case "Maxwell"
                    RB_Maxwell.Checked = True
                Case "YAS"
                    RB_YAS.Checked = True
                Case Else
                    RB_Sorokin.Checked = True
            End Select

            ' Setting a NumericUpDown Value outside its Minimum–Maximum range throws
            ' ArgumentOutOfRangeException, so each stored value must lie within its control's
            ' range.
            NUD_収束最大回数.Value = CDec(.Item("収束最大回数"))
            NUD_収束誤差判定率.Value = CDec(.Item("収束誤差"))
            NUD_重力加速度.Value = CDec(.Item("重力加速度"))
            NUD_水の単位体積重量.Value = CDec(.Item("水単重"))

            ' Any text other than 最大値フィット selects 倍率指定.
            If .Item("入力地震波調整SW").ToString = "最大値フィット" Then
                RB_入力地震波_最大値フィット.Checked = True
            Else
                RB_入力地震波_倍率指定.Checked = True
            End If
            NUD_入力地震波_倍率指定.Value = CDec(.Item("入力地震波調整値"))
            NUD_解析方向数.Value = CDec(.Item("解析方向数"))

            ' Codes 1, 2 and 3 match the flg values written back by データ登録.
            Select Case Convert.ToInt32(.Item("二方向平均方法"))
                Case 1
                    RB_2方向合成_γmaxを二乗平均.Checked = True
                Case 2
                    RB_2方向合成_γを二乗平均してmax.Checked = True
                Case 3
                    RB_2方向合成_ベクトル.Checked = True
                Case Else
                    RB_2方向合成_γmaxを二乗平均.Checked = True
            End Select

            ' These stored texts select the four extension methods drawn on the stiffness chart.
            ' データ登録 writes back the same texts, so a load-then-save round trip leaves the cell
            ' unchanged.
            Select Case .Item("表_超過時").ToString
                Case "接線連続"
                    RB_材料超過_接線接続双曲線延長.Checked = True
                Case "完全塑性"
                    RB_材料超過_完全塑性.Checked = True
                Case "同最大ひずみ"
                    RB_材料超過_最終値スライド.Checked = True
                Case "双曲線延長"
                    RB_材料超過_双曲線延長.Checked = True
                Case Else
                    RB_材料超過_接線接続双曲線延長.Checked = True
            End Select

            Select Case .Item("表_対数設定").ToString
                Case "対数"
                    RB_表_対数軸補間.Checked = True
                Case "自然"
                    RB_表_自然軸補間.Checked = True
                Case Else
                    RB_表_対数軸補間.Checked = True
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Writes the controls back into row 0 and clears the first and second results only when the
    ''' row's contents differ from what they were before. A missing dataset or an empty table makes
    ''' it a no-op.
    ''' </summary>
    Private Sub データ登録()
        Dim dt As DataTable = TOP画面?.DS1?.DT詳細設定_基本設定
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        With dt.Rows(0)

            ' Snapshot of the row's values before editing; cloning the array lets the later
            ' SequenceEqual still see the old values after the row is overwritten. The comparison
            ' is element by element with Equals. For example, changing only 重力加速度 from 9.8 to 9.81
            ' is enough to clear both result sets, while saving unchanged values clears nothing.
            Dim before As Object() = CType(.ItemArray.Clone(), Object())

            ' 各項目を設定
            Dim S As String = "Sorokin"
            ' The radio buttons in a group exclude each other, so at most one of these lines
            ' overrides the Sorokin default.
            If RB_Lysmer.Checked Then S = "Lysmer"
            If RB_Maxwell.Checked Then S = "Maxwell"
            If RB_YAS.Checked Then S = "YAS"
            .Item("複素剛性計算方法") = S
            ' The numeric controls hold Decimal values; they are stored in the row as Double.
            .Item("収束最大回数") = CDbl(NUD_収束最大回数.Value)
            .Item("収束誤差") = CDbl(NUD_収束誤差判定率.Value)
            .Item("重力加速度") = CDbl(NUD_重力加速度.Value)
            .Item("水単重") = CDbl(NUD_水の単位体積重量.Value)
            Dim SS As String = If(RB_入力地震波_最大値フィット.Checked, "最大値フィット", "倍率指定")
            .Item("入力地震波調整SW") = SS
            .Item("入力地震波調整値") = CDbl(NUD_入力地震波_倍率指定.Value)
            .Item("解析方向数") = CDbl(NUD_解析方向数.Value)
            Dim flg As Integer = 1
            If RB_2方向合成_γを二乗平均してmax.Checked Then flg = 2
            If RB_2方向合成_ベクトル.Checked Then flg = 3
            .Item("二方向平均方法") = flg

            Dim SSS As String = "接線連続"
            If RB_材料超過_完全塑性.Checked Then SSS = "完全塑性"
            If RB_材料超過_最終値スライド.Checked Then SSS = "同最大ひずみ"
            If RB_材料超過_双曲線延長.Checked Then SSS = "双曲線延長"
            Dim 補間設定 As String = If(RB_表_対数軸補間.Checked, "対数", "自然")
            .Item("表_超過時") = SSS
            .Item("表_対数設定") = 補間設定

            ' DB登録時、設定が変更される場合、解析データを消去
            If Not dt.Rows(0).ItemArray.SequenceEqual(before) Then
                計算結果消去_一次結果()
                計算結果消去_二次結果()
            End If
        End With
    End Sub


    ' --- 材料剛性チャートを描画する ---
    Private Sub UpdateExcessG_FinalValueSlide()
        ' 対象のチャートシリーズを取得
        Dim series As DataVisualization.Charting.Series = Chart材料剛性.Series("G_Gmax")

        ' The extension starts at the last point, so with an empty series the dashed series keeps
        ' whatever points it had.
        If series.Points.Count = 0 Then Exit Sub

        ' 最後の点を取得
        Dim nearestPoint As DataVisualization.Charting.DataPoint = series.Points(series.Points.Count - 1)
        Dim xValue As Double = nearestPoint.XValue
        Dim yValue As Double = nearestPoint.YValues(0)

        ' 超過区間のデータポイントを生成
        Dim exceedancePointsX As Double() = {xValue, xValue + 0.0085}
        ' Horizontal segment of width 0.0085 at the last value: with (0.005, 0.074) it runs to
        ' (0.0135, 0.074). That is the same span covered by the 18 points at 0.0005 spacing in the
        ' other methods.
        Dim exceedancePointsY As Double() = {yValue, yValue}

        ' 超過データの点を生成
        Chart材料剛性.Series("超過_G_Gmax").Points.DataBindXY(exceedancePointsX, exceedancePointsY)
    End Sub
    ' --- 材料剛性チャート超過時を描画する関連メソッド ---
    ' ★ サブルーチン: 接線連続＋双曲線延長
    Private Sub UpdateExcessG_TangentHyperbola()
        ' 左チャートの描画
        Dim series As DataVisualization.Charting.Series = Chart材料剛性.Series("G_Gmax")

        ' Two points are needed to take the slope; with fewer, the dashed series keeps its
        ' previous points.
        If series.Points.Count < 2 Then Exit Sub

        ' 最後とその一つ前の点を取得し、接線の傾きを計算
        Dim p2 As DataVisualization.Charting.DataPoint = series.Points(series.Points.Count - 1)
        Dim p1 As DataVisualization.Charting.DataPoint = series.Points(series.Points.Count - 2)

        Dim x2 As Double = p2.XValue
        Dim x1 As Double = p1.XValue
        Dim y2 As Double = p2.YValues(0)
        Dim y1 As Double = p1.YValues(0)

        ' y = C/(1+x/D) の形の曲線を計算
        Dim C_num As Double = (x2 * y2)
        Dim C_den As Double = (x1 * y1)
        Dim slope_num As Double = (x2 - x1)
        Dim slope_den As Double = (C_num - C_den)
        ' A zero denominator in slope, D or C is replaced by 0.001; in that case the curve need
        ' not pass through the last point.
        Dim slope As Double = If(slope_num = 0, 0.001, slope_den / slope_num)
        Dim D_den As Double = (C_num / x2 / slope) - 1
        Dim D As Double = If(D_den = 0, 0.001, x2 / D_den)
        Dim C As Double = If(slope = 0, 0.001, (y2 ^ 2) / slope)

        ' 超過部分のデータポイントを生成
        Dim excessNum As Integer = 18
        Dim excessHIntervals As Double = 0.0005
        Dim exceedancePointsX(excessNum - 1) As Double
        Dim exceedancePointsY(excessNum - 1) As Double

        ' 18 points from x2 in steps of 0.0005, ending at x2 + 0.0085. The first point coincides
        ' with the last sample point, so the dashed line joins the solid one.
        For exI As Integer = 0 To excessNum - 1
            exceedancePointsX(exI) = x2 + (exI * excessHIntervals)
            exceedancePointsY(exI) = C / (1.0 + (exceedancePointsX(exI) / D))
        Next

        ' シリーズにデータを設定
        Chart材料剛性.Series("超過_G_Gmax").Points.DataBindXY(exceedancePointsX, exceedancePointsY)
    End Sub

    Private Sub UpdateExcessG_HyperbolaExtension()
        Dim series As DataVisualization.Charting.Series = Chart材料剛性.Series("G_Gmax")
        If series.Points.Count = 0 Then Exit Sub

        ' 最後の点を取得
        Dim p As DataVisualization.Charting.DataPoint = series.Points(series.Points.Count - 1)
        Dim x As Double = p.XValue
        Dim y As Double = p.YValues(0)

        ' y = 1 / (1 + x/D) の形で、点(x, y)を通る曲線を計算
        Dim D_den As Double = (1 / y - 1)
        Dim D As Double = If(D_den = 0, 0.001, x / D_den)

        ' 超過部分のデータポイントを生成
        Dim excessNum As Integer = 18
        Dim excessHIntervals As Double = 0.0005
        Dim exceedancePointsX(excessNum - 1) As Double
        Dim exceedancePointsY(excessNum - 1) As Double

        For exI As Integer = 0 To excessNum - 1
            exceedancePointsX(exI) = x + (exI * excessHIntervals)
            exceedancePointsY(exI) = 1.0 / (1.0 + (exceedancePointsX(exI) / D))
        Next

        ' シリーズにデータを設定
        Chart材料剛性.Series("超過_G_Gmax").Points.DataBindXY(exceedancePointsX, exceedancePointsY)
    End Sub

    ''' <summary>
    ''' Switching options raises CheckedChanged on both the old and the new button, so the event for
    ''' the unchecked button is ignored and the newly checked button's handler does the drawing.
    ''' </summary>
    Private Sub RB_材料超過_最終値スライド_CheckedChanged(sender As Object, e As EventArgs) Handles RB_材料超過_最終値スライド.CheckedChanged
        If isInitializing OrElse Not RB_材料超過_最終値スライド.Checked Then Exit Sub
        UpdateExcessG_FinalValueSlide()
    End Sub
    Private Sub UpdateExcessG_PerfectPlasticity()
        Dim series As DataVisualization.Charting.Series = Chart材料剛性.Series("G_Gmax")
        If series.Points.Count = 0 Then Exit Sub

        ' 最後の点を取得
        Dim p As DataVisualization.Charting.DataPoint = series.Points(series.Points.Count - 1)
        Dim x As Double = p.XValue
        Dim y As Double = p.YValues(0)
        ' x*y is held constant along the extension, so each value is tau / x. With (0.005, 0.074),
        ' tau = 0.00037 and the value at x = 0.0135 is about 0.0274. An x of zero yields 0 instead
        ' of dividing.
        Dim tau As Double = x * y

        ' 超過部分のデータポイントを生成（応力一定）
        Dim excessNum As Integer = 18
        Dim excessHIntervals As Double = 0.0005
        Dim exceedancePointsX(excessNum - 1) As Double
        Dim exceedancePointsY(excessNum - 1) As Double

        For i As Integer = 0 To excessNum - 1
            exceedancePointsX(i) = x + (i * excessHIntervals)
            exceedancePointsY(i) = If(exceedancePointsX(i) = 0, 0, tau / exceedancePointsX(i))
        Next

        ' シリーズにデータを設定
        Chart材料剛性.Series("超過_G_Gmax").Points.DataBindXY(exceedancePointsX, exceedancePointsY)
    End Sub
    ''' <summary>
    ''' Unlike the other option handlers, this one also acts when its button is unchecked: the
    ''' stress chart is visible only while perfect plasticity is selected.
    ''' </summary>
    Private Sub RB_材料超過_完全塑性_CheckedChanged(sender As Object, e As EventArgs) Handles RB_材料超過_完全塑性.CheckedChanged
        If isInitializing Then Exit Sub
        If RB_材料超過_完全塑性.Checked = True Then
            UpdateExcessG_PerfectPlasticity()
            Chart材料剛性_応力.Visible = True
        Else
            Chart材料剛性_応力.Visible = False
        End If
    End Sub

    Private Sub RB_材料超過_双曲線延長_CheckedChanged(sender As Object, e As EventArgs) Handles RB_材料超過_双曲線延長.CheckedChanged
        If isInitializing OrElse Not RB_材料超過_双曲線延長.Checked Then Exit Sub
        UpdateExcessG_HyperbolaExtension()
    End Sub

    Private Sub RB_材料超過_接線接続双曲線延長_CheckedChanged(sender As Object, e As EventArgs) Handles RB_材料超過_接線接続双曲線延長.CheckedChanged
        If isInitializing OrElse Not RB_材料超過_接線接続双曲線延長.Checked Then Exit Sub
        UpdateExcessG_TangentHyperbola()
    End Sub
    ''' <summary>
    ''' 超過部分に矢印と注記文字を描画するPostPaintイベント処理
    ''' </summary>
    Private Sub Chart材料剛性_PostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ChartPaintEventArgs) Handles Chart材料剛性.PostPaint
        ' Skips drawing until Load finishes. The branch below is chosen by the checked option, and
        ' each branch requires enough extension points for the indices it reads.
        If isInitializing Then Exit Sub
        ' --- データポイント取得 ---
        Dim seriesExcess As Series = Chart材料剛性.Series("超過_G_Gmax")
        If seriesExcess.Points.Count = 0 Then Exit Sub

        ' --- 左チャートの描画ロジック ---
        Dim nums(3), numd(3) As Double

        ' 最終値スライド
        If RB_材料超過_最終値スライド.Checked AndAlso seriesExcess.Points.Count >= 2 Then
            ' 調整変数群------
            Dim offsetSlideX As Double = 0.002 ' スライドの起点値の控除幅
            Dim offsetSlideY As Double = 0.005 ' 矢印の高さ方向のずらし幅
            ' 起点・終点---------------
            nums(0) = seriesExcess.Points(0).XValue + offsetSlideX
            nums(3) = seriesExcess.Points(1).XValue - offsetSlideX
            ' 1/3点・2/3点-------------
            nums(1) = nums(0) + (nums(3) - nums(0)) / 3
            nums(2) = nums(1) + (nums(3) - nums(0)) / 3
            numd(0) = seriesExcess.Points(0).YValues(0) + offsetSlideY
            numd(1) = seriesExcess.Points(0).YValues(0) + offsetSlideY
            numd(2) = seriesExcess.Points(1).YValues(0) + offsetSlideY
            numd(3) = seriesExcess.Points(1).YValues(0) + offsetSlideY
            ' --- 矢印の描画 ---
            Chart材料剛性_矢印(Chart材料剛性.ChartAreas(0), e.ChartGraphics.Graphics, nums, numd)
            ' --- 文字の描画 ---
            Chart材料剛性_文字(Chart材料剛性.ChartAreas(0), e.ChartGraphics.Graphics, "スライド", nums(1) + 0.0007, numd(1) + 0.007, 0)
        ElseIf RB_材料超過_完全塑性.Checked AndAlso seriesExcess.Points.Count >= 8 Then
            ' --- 調整パラメータ ---
            Const offsetX As Double = -0.001
            Const offsetY As Double = -0.01
            ' --- 文字の位置 ---
            nums(1) = seriesExcess.Points(7).XValue + offsetX
            numd(1) = seriesExcess.Points(7).YValues(0) + offsetY
            ' --- 文字の描画 ---
            Chart材料剛性_文字(Chart材料剛性.ChartAreas(0), e.ChartGraphics.Graphics, "（右図より算定）", nums(1), numd(1), 30)
        ElseIf (RB_材料超過_双曲線延長.Checked Or RB_材料超過_接線接続双曲線延長.Checked) AndAlso seriesExcess.Points.Count >= 14 Then
            ' --- 矢印の描画 ---
            nums(0) = seriesExcess.Points(4).XValue + -0.0005
            nums(1) = seriesExcess.Points(7).XValue + -0.0005
            nums(2) = seriesExcess.Points(10).XValue + -0.0005
            nums(3) = seriesExcess.Points(13).XValue + -0.0005

            numd(0) = seriesExcess.Points(4).YValues(0) + -0.005
            numd(1) = seriesExcess.Points(7).YValues(0) + -0.005
            numd(2) = seriesExcess.Points(10).YValues(0) + -0.005
            numd(3) = seriesExcess.Points(13).YValues(0) + -0.005

            Chart材料剛性_矢印(Chart材料剛性.ChartAreas(0), e.ChartGraphics.Graphics, nums, numd)

            ' --- 双曲線延長の矢印の文字の描画 ---
            Dim angle As Single = If(RB_材料超過_双曲線延長.Checked, 27, 28)
            Chart材料剛性_文字(Chart材料剛性.ChartAreas(0), e.ChartGraphics.Graphics, "双曲線延長", nums(1) + 0.0002, numd(1) - 0.009, angle)

            ' --- 接線接続の文字の描画 --- ★ 親シリーズからデータを取得 ★
            If RB_材料超過_接線接続双曲線延長.Checked Then
                Dim seriesParent As Series = Chart材料剛性.Series("G_Gmax")
                If seriesParent.Points.Count >= 2 Then
                    ' A second arrow built from the first two G_Gmax points: it starts midway
                    ' between them, passes the second point, and ends half a step beyond it, with
                    ' the end point repeated. With the samples, the x values are 0.004, 0.0045,
                    ' 0.005 and 0.005 after the -0.0005 shift.
                    nums(0) = (seriesParent.Points(0).XValue + seriesParent.Points(1).XValue) / 2 + -0.0005
                    nums(1) = seriesParent.Points(1).XValue + -0.0005
                    nums(2) = seriesParent.Points(1).XValue - (seriesParent.Points(0).XValue - seriesParent.Points(1).XValue) / 2 + -0.0005
                    nums(3) = nums(2)
                    numd(0) = (seriesParent.Points(0).YValues(0) + seriesParent.Points(1).YValues(0)) / 2 + -0.005
                    numd(1) = seriesParent.Points(1).YValues(0) + -0.005
                    numd(2) = seriesParent.Points(1).YValues(0) - (seriesParent.Points(0).YValues(0) - seriesParent.Points(1).YValues(0)) / 2 + -0.005
                    numd(3) = numd(2)
                    Chart材料剛性_矢印(Chart材料剛性.ChartAreas(0), e.ChartGraphics.Graphics, nums, numd)
                    Chart材料剛性_文字(Chart材料剛性.ChartAreas(0), e.ChartGraphics.Graphics, "接線接続", nums(1) - 0.0008, numd(1) - 0.001, 75)
                End If
            End If
        End If
    End Sub
    Private Sub Chart材料剛性_応力_PostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ChartPaintEventArgs) Handles Chart材料剛性_応力.PostPaint
        ' --- データポイント取得 ---
        Dim seriesExcess As Series = Chart材料剛性_応力.Series("超過_τ")
        ' Both ends of the flat stress segment are needed to place the arrow.
        If seriesExcess.Points.Count < 2 Then Exit Sub

        ' --- 右チャートの描画ロジック ---
        Dim nums(3), numd(3) As Double
        ' With the sample segment from -2.0 to -1.1 at 0.00074, the arrow passes x = -1.85, -1.65,
        ' -1.45 and -1.25 at height 0.00079, and the label is centred at (-1.53, 0.00086).
        nums(0) = seriesExcess.Points(0).XValue + 0.15
        nums(3) = seriesExcess.Points(1).XValue - 0.15
        nums(1) = nums(0) + (nums(3) - nums(0)) / 3
        nums(2) = nums(1) + (nums(3) - nums(0)) / 3
        numd(0) = seriesExcess.Points(0).YValues(0) + 0.00005
        numd(1) = seriesExcess.Points(0).YValues(0) + 0.00005
        numd(2) = seriesExcess.Points(1).YValues(0) + 0.00005
        numd(3) = seriesExcess.Points(1).YValues(0) + 0.00005

        ' --- 矢印の描画 ---
        Chart材料剛性_矢印(Chart材料剛性_応力.ChartAreas(0), e.ChartGraphics.Graphics, nums, numd)

        ' --- 文字の描画 ---
        Chart材料剛性_文字(Chart材料剛性_応力.ChartAreas(0), e.ChartGraphics.Graphics, "完全塑性", nums(1) + 0.12, numd(1) + 0.00007, 0)
    End Sub
    ''' <summary>
    ''' Draws a blue curve with an arrowhead at its end through four points given in axis units,
    ''' which are first converted to chart-area pixels. The clip is lifted while drawing so the
    ''' arrow may extend outside the plot area; the saved region is then restored and disposed. Both
    ''' arrays must hold at least four values.
    ''' </summary>
    Private Shared Sub Chart材料剛性_矢印(ca As ChartArea, g As Drawing.Graphics, AnoPointX As Double(), AnoPointY As Double())
        g.SmoothingMode = SmoothingMode.AntiAlias
        Dim InnerMarginPtArr(3) As PointF
        InnerMarginPtArr(0) = New PointF(AnoPointX(0), AnoPointY(0))
        InnerMarginPtArr(1) = New PointF(AnoPointX(1), AnoPointY(1))
        InnerMarginPtArr(2) = New PointF(AnoPointX(2), AnoPointY(2))
        InnerMarginPtArr(3) = New PointF(AnoPointX(3), AnoPointY(3))
        Dim AnoPointArr(InnerMarginPtArr.Length - 1) As PointF
        For I As Integer = 0 To InnerMarginPtArr.Length - 1
            '注釈の位置ピクセル取得
            AnoPointArr(I) = New PointF(ca.AxisX.ValueToPixelPosition(InnerMarginPtArr(I).X), ca.AxisY.ValueToPixelPosition(InnerMarginPtArr(I).Y))
        Next I
        Dim cliprctbk = g.Clip
        g.ResetClip()
        Using gp As New GraphicsPath()
            ' AddCurve passes through every point, so the arrow bends with the data instead of
            ' being a straight line; the end cap turns the last point into the arrowhead.
            gp.AddCurve(AnoPointArr)
            Using myPen As New Pen(Color.Blue, 1)
                Using myCap As AdjustableArrowCap = New AdjustableArrowCap(4, 5, True)
                    '矢印サイズを作成
                    myPen.CustomEndCap = myCap
                    g.DrawPath(myPen, gp)
                End Using
            End Using
        End Using
        g.SetClip(cliprctbk, CombineMode.Replace)
        cliprctbk.Dispose()
    End Sub
    ''' <summary>
    ''' Draws text centred on a point given in axis units and rotated by angle degrees about that
    ''' point. The origin is moved to the pixel position before rotating, so the rotation pivots on
    ''' the label centre. ResetTransform afterwards returns the transform to identity for the rest
    ''' of the paint. Clipping is lifted and restored as in Chart材料剛性_矢印.
    ''' </summary>
    Private Shared Sub Chart材料剛性_文字(ca As ChartArea, g As Drawing.Graphics, labelText As String, xData As Double, yData As Double, angle As Single)
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        Dim xPixelPosition As Single = CType(ca.AxisX.ValueToPixelPosition(xData), Single)
        Dim yPixelPosition As Single = CType(ca.AxisY.ValueToPixelPosition(yData), Single)
        Dim cliprctbk = g.Clip()
        g.ResetClip()
        Using cFont As New Font("Meiryo UI", 10, FontStyle.Regular)
            Using cBrush As New SolidBrush(Color.Blue)
                g.TranslateTransform(xPixelPosition, yPixelPosition)
                g.RotateTransform(angle)
                Dim stringSize As SizeF = g.MeasureString(labelText, cFont)
                ' Offsetting by half the measured size centres the text on the origin set by
                ' TranslateTransform.
                g.DrawString(labelText, cFont, cBrush, -stringSize.Width / 2, -stringSize.Height / 2)
                g.ResetTransform()
            End Using
        End Using
        g.SetClip(cliprctbk, CombineMode.Replace)
        cliprctbk.Dispose()
    End Sub

End Class
