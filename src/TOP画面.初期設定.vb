' Prepares the TOP画面 form's charts and inputs from dataset DS1, and does nothing unless both
' DTVarious and DTTOP画面_ChartSetting have rows. It loads the analysis method from the first
' DTVarious row. It then builds the input-wave chart and five depth-profile response charts.
' Chart-setting row 0 colors the input-wave series, and rows 1 to 5 color the response charts in
' array order. It finishes with text alignments, numeric inputs, PictureBox1_Init and the two
' button-state routines, so those calls run only after every chart and alignment is in place.
Option Explicit On '宣言必須

Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports NPOI
Imports NPOI.SS.UserModel

Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    '動的プロパティはコード内で設定する

    Private Sub 初期設定()

        ' Both tables are read by row index below, so an empty table would make DS1.DTVarious(0)
        ' or DTTOP画面_ChartSetting(0) throw; the early exit skips all setup in that case.
        If DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then
            Exit Sub
        End If
        If DS1.DTTOP画面_ChartSetting Is Nothing OrElse DS1.DTTOP画面_ChartSetting.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim v As Object
        v = DS1.DTVarious(0)("解析手法")
        ' A Nothing or DBNull cell leaves the combo box text empty instead of keeping an earlier
        ' value.
        If v IsNot Nothing AndAlso Not IsDBNull(v) Then
            CB解析手法.Text = v.ToString
        Else
            CB解析手法.Text = ""
        End If

        ToolStripStatusLabel.Text = "" 'メッセージをクリア

        With Chart入力波
            .DataSource = Nothing
            .Series.Clear() '念のためグラフをクリア
            .Series.Add("加速度")
            .Series(0).YValueMembers = "加速度"      '縦軸に使われるデータメンバーをセットする
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
            .Series(0).IsVisibleInLegend = False '凡例には表示しない
            .Series(0).BorderWidth = 1    '線幅を設定
            .Series(0).Points.AddXY(Double.NaN, Double.NaN) '先頭に意味のないデータがあると線が表示されない現象の暫定回避
            .Series(0).LegendText = "加速度(m/s2)"

            With .ChartAreas(0)
                .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet  '描画エリアの外枠線のスタイルを指定
                .AxisY.MinorGrid.Enabled = True  '横補助線
                .AxisX.MinorGrid.Enabled = True  '縦補助線
                .AxisY.MinorGrid.LineColor = Color.LightGray  '補助点線の色
                .AxisX.MinorGrid.LineColor = Color.LightGray  '補助点線の色
                .AxisY.Minimum = -100    '縦軸の最小値を設定
                .AxisY.Maximum = 100      '縦軸の最大値を設定
                .AxisX.Minimum = 0
                .AxisX.Maximum = 100      '横軸の最大値を設定
                .AxisY.LabelStyle.Format = "0.0"    '表示書式を指定
                .AxisY.IsLogarithmic = False    '対数表示指定
                .AxisX.IsLogarithmic = False    '対数表示指定
                .AxisX.Title = "時間 (s)"
                .AxisY.Title = "加速度（m/s2）"
                '可視域の座標
                .InnerPlotPosition.Auto = False   ' 「プロット領域内の位置とサイズを自動的に計算するかどうかを決める」
                ' These values are percentages of the chart area: X 10 plus Width 85 leaves 5% on
                ' the right, and Y 5 plus Height 80 leaves 15% below the plot.
                .InnerPlotPosition.X = 10         ' X軸の位置(最小X座標からプロット領域までの相対距離を%で指定)
                .InnerPlotPosition.Y = 5     ' Y軸の位置(最大Y座標からプロット領域までの相対距離を%で指定)
                .InnerPlotPosition.Width = 85     ' X軸の長さ(最小X座標からプロット領域の最大X座標の 長さを%で指定)
                .InnerPlotPosition.Height = 80    ' Y軸の長さ(最大Y座標からプロット領域の最大Y座標の長さを%で指定)
                .AxisX.IsLabelAutoFit = False    ' 自動計算での軸配置するかどうかを設定
            End With

        End With

        'データセットから既定値設定
        Dim col As Integer = DS1.DTTOP画面_ChartSetting(0)("カラー")
        ' The cells are converted implicitly at run time, so the transparency must fit a Byte (0
        ' to 255). FromArgb replaces the alpha of the Win32 color with it: 255 is opaque and 0 is
        ' invisible.
        Dim tran As Byte = DS1.DTTOP画面_ChartSetting(0)("カラー透過率")
        Chart入力波.Series(0).Color = Color.FromArgb(tran, ColorTranslator.FromWin32(col))

        Chart応答加速度.ChartAreas(0).AxisX.Title = "絶対加速度(m/s2)"
        速度グラフX軸タイトルセット()
        Chart応答変位.ChartAreas(0).AxisX.Title = "相対変位(mm)"
        Chart応答せん断ひずみ.ChartAreas(0).AxisX.Title = "せん断ひずみ( )"
        Chart応答せん断応力.ChartAreas(0).AxisX.Title = "せん断応力(kN/m2)"

        '応答値グラフの設定
        Dim DTChart() As DataVisualization.Charting.Chart = {Chart応答加速度, Chart応答速度, Chart応答変位, Chart応答せん断ひずみ, Chart応答せん断応力}      '応答値グラフ
        ' These arrays run parallel to DTChart by index, so chart i takes Mark(i) and
        ' LabelFormat(i); for example, the shear-strain chart gets no marker and the "0e+0"
        ' format. Keep all three in the same order, and match the loop's upper bound of 4 when
        ' adding a chart.
        Dim Mark() As DataVisualization.Charting.MarkerStyle = {MarkerStyle.Circle, MarkerStyle.Circle, MarkerStyle.Circle, MarkerStyle.None, MarkerStyle.None}
        Dim LabelFormat() As String = {"0.0", "0.0", "0", "0e+0", "0"}
        Dim Fnt As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim DTindx As Integer
        With DS1
            ' Response chart i reads setting row i+1, so six rows are needed to color all five
            ' charts. With three rows, charts 0 and 1 take rows 1 and 2, and charts 2 to 4 fall
            ' back to blue.
            Dim SeriesYmax As Integer = .DTTOP画面_ChartSetting.Rows.Count

            For DTindx = 0 To 4 '応答値5系列
                With DTChart(DTindx)
                    .DataSource = Nothing
                    '系列を作成
                    With .Series
                        .Clear()
                        .Add("深度")
                        With .Item("深度")
                            .ChartType = DataVisualization.Charting.SeriesChartType.Line
                            .BorderWidth = 1    '線幅を設定
                            .MarkerStyle = Mark(DTindx)
                            .MarkerSize = 7
                            .Points.AddXY(Double.NaN, Double.NaN)
                            Dim SeriesY As Integer = DTindx + 1
                            If SeriesY < SeriesYmax Then
                                Dim col1 As Integer = DS1.DTTOP画面_ChartSetting(SeriesY)("カラー")
                                Dim tran1 As Byte = DS1.DTTOP画面_ChartSetting(SeriesY)("カラー透過率")
                                .Color = Color.FromArgb(tran1, ColorTranslator.FromWin32(col1))
                            Else
                                .Color = Color.Blue
                            End If
                        End With

                    End With

                    'グラフ描画エリアの設定
                    With .ChartAreas(0)
                        .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid  '外枠線付加
                        .AxisY.Title = "深度(m)"
                        .AxisX.LabelStyle.Format = LabelFormat(DTindx)    '表示書式を指定
                        .AxisY.LabelStyle.Format = "0"
                        .AxisX.Maximum = 1D         '横軸の最大値を設定
                        ' Reversing the Y axis puts depth 0 at the top and the 50 m maximum set
                        ' below at the bottom, so the profile reads downward like a borehole.
                        .AxisY.IsReversed = True    '縦軸を反転（最大値を下に表示）
                        '可視域の座標
                        .Position.X = 5      ' X軸の位置(最小X座標からプロット領域までの相対距離を%で指定)
                        .Position.Width = 90 ' X軸の長さ(最小X座標からプロット領域の最大X座標の 長さを%で指定)
                        .Position.Y = 5      ' Y軸の位置(最小Y座標からプロット領域までの相対距離を%で指定)
                        .Position.Height = 90   ' Y軸の長さ(最小Y座標からプロット領域の最大Y座標の長さを%で指定)

                        .AxisX.LabelStyle.Font = Fnt     '表示フォント
                        .AxisY.LabelStyle.Font = Fnt     '表示フォント
                        .AxisX.TitleFont = Fnt     'タイトルフォント
                        .AxisY.TitleFont = Fnt     'タイトルフォント

                        .AxisY.MinorGrid.Enabled = True  '横補助線
                        .AxisX.MinorGrid.Enabled = True  '縦補助線
                        .AxisY.MinorGrid.LineColor = Color.LightGray  '補助点線の色
                        .AxisX.MinorGrid.LineColor = Color.LightGray  '補助点線の色
                        .AxisX.Minimum = 0
                        .AxisX.Maximum = 1     '横軸の最大値を設定
                        .AxisY.Minimum = 0
                        .AxisY.Maximum = 50

                    End With

                End With
            Next

            ' All five response charts and the input-wave chart share the same ContextMenuStrip2
            ' instance.
            For Each Chart As DataVisualization.Charting.Chart In DTChart
                Chart.ContextMenuStrip = ContextMenuStrip2
            Next
            Chart入力波.ContextMenuStrip = ContextMenuStrip2

        End With


        'フレームボックスにテキスト表示のためのpictureboxの背景色白
        PictureBox1.BackColor = Color.White
        'ピクチャボックスにマーカーを表示するためのテキスト表示用の文字の向き設定
        '右中央揃えレイアウトの格納
        Align_RC.Alignment = StringAlignment.Far
        Align_RC.LineAlignment = StringAlignment.Center
        'ピクチャボックスにマーカーを表示するためのテキスト表示用の文字の向き設定
        '左中央揃えレイアウトの格納
        Align_LC.Alignment = StringAlignment.Near
        Align_LC.LineAlignment = StringAlignment.Center

        PictureBox1_Init()

        '数値入力のプロパティ設定
        NUD開始時刻.DecimalPlaces = 2   '小数点以下の桁数
        NUD開始時刻.Increment = 1        '整数で加減算の単位
        NUD終了時刻.DecimalPlaces = 2   '小数点以下の桁数
        NUD終了時刻.Increment = 1        '整数で加減算の単位

        'CB入力層のプロパティ
        CB入力層.DropDownStyle = ComboBoxStyle.DropDownList

        ボタンONOFF()
        ボタンONOFF_考慮範囲()

    End Sub


End Class
