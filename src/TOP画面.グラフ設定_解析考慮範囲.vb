' Lets the user edit chart axis ranges and series colours, and keeps the input-wave "considered
' time range" in step across two NumericUpDowns, RangeSlider1, grey strip lines on Chart入力波 and
' row 0 of DS1.DTVarious. Axis ranges and colours are held in the rows of
' DS1.DTTOP画面_ChartSetting, one row per chart (0 for the input wave, 1–5 for the response charts),
' and are reapplied to the charts from those rows. Time-range edits are clamped by 入力規制 and then
' pushed in turn to the NUDs, the slider, the strip lines and the table. The shared flag
' 連動_解析考慮範囲NUDxRangeSlider is set to False while one control updates the others, so their change
' events do not call back into each other. 開始Time_old and 終了Time_old hold the last range written
' to the table, and results are cleared only when the range really moves.
Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads Xmin/Xmax from row CHARTi of the settings table and applies them to the first chart
    ''' area's X axis. It is Shared because everything it uses comes in through its parameters.
    ''' </summary>
    Private Shared Sub X軸範囲セット_既存maxmin(ByVal CHARTx As DataVisualization.Charting.Chart, ByVal CHARTi As Integer, ByVal DT_ChartSetting As DataTable)

        If CHARTx Is Nothing OrElse CHARTx.ChartAreas.Count = 0 Then Exit Sub

        If DT_ChartSetting Is Nothing OrElse CHARTi < 0 OrElse CHARTi >= DT_ChartSetting.Rows.Count Then Exit Sub

        Dim Xmax As Double = GetSafeDouble(DT_ChartSetting.Rows(CHARTi)("Xmax"))
        Dim Xmin As Double = GetSafeDouble(DT_ChartSetting.Rows(CHARTi)("Xmin"))
        ' Keeps the axis at a positive width when the stored range is empty or reversed, e.g.
        ' Xmin=5, Xmax=5 gives 5–6, and Xmin=8, Xmax=3 gives 8–9.
        If Xmax <= Xmin Then Xmax = Xmin + 1

        CHARTx.ChartAreas(0).AxisX.Maximum = Xmax
        CHARTx.ChartAreas(0).AxisX.Minimum = Xmin

        グラフ軸最適化セット(CHARTx, "X")
    End Sub

    ''' <summary>
    ''' One context menu item serves every chart that shares the menu: SourceControl gives the chart
    ''' that was right-clicked, and any other control is ignored.
    ''' </summary>
    Private Sub TSMI_グラフの設定_Click右クリック(sender As Object, e As EventArgs) Handles TSMI_グラフの設定.Click
        Dim item = TryCast(sender, ToolStripMenuItem)
        If item Is Nothing OrElse item.Owner Is Nothing Then Exit Sub

        Dim cms = TryCast(item.Owner, ContextMenuStrip)
        If cms Is Nothing Then Exit Sub

        Dim ctrl = TryCast(cms.SourceControl, DataVisualization.Charting.Chart)
        If ctrl Is Nothing Then Exit Sub
        グラフの設定(ctrl)
    End Sub
    Private Sub TSMI_グラフの設定_Clickメニューバー(sender As Object, e As EventArgs) Handles 入力波グラフToolStripMenuItem.Click, 解析結果速度グラフToolStripMenuItem.Click, 解析結果変位グラフToolStripMenuItem.Click, 解析結果せん断ひずみグラフToolStripMenuItem.Click, 解析結果せん断応力グラフToolStripMenuItem.Click, 解析結果加速度グラフToolStripMenuItem.Click
        Dim item = TryCast(sender, ToolStripMenuItem)
        If item Is Nothing Then Exit Sub
        Dim ctrl As DataVisualization.Charting.Chart = Nothing
        ' Maps the menu-bar item's Name to its chart; an unknown name leaves ctrl Nothing, so
        ' nothing happens.
        Select Case item.Name
            Case Is = "入力波グラフToolStripMenuItem" : ctrl = Chart入力波
            Case Is = "解析結果加速度グラフToolStripMenuItem" : ctrl = Chart応答加速度
            Case Is = "解析結果速度グラフToolStripMenuItem" : ctrl = Chart応答速度
            Case Is = "解析結果変位グラフToolStripMenuItem" : ctrl = Chart応答変位
            Case Is = "解析結果せん断ひずみグラフToolStripMenuItem" : ctrl = Chart応答せん断ひずみ
            Case Is = "解析結果せん断応力グラフToolStripMenuItem" : ctrl = Chart応答せん断応力
        End Select
        If ctrl IsNot Nothing AndAlso Not ctrl.IsDisposed Then
            グラフの設定(ctrl)
        End If
    End Sub


    ''' <summary>
    ''' Opens the settings dialog for one chart, starting from the chart's current axes and
    ''' first-series colour. Accepted values go into the settings table and are reapplied from
    ''' there. Y ranges are shared by the five response charts, while the X range and colour belong
    ''' to the edited chart only.
    ''' </summary>
    Private Sub グラフの設定(ByVal グラフ As DataVisualization.Charting.Chart)
        If グラフ Is Nothing Then Exit Sub
        If グラフ.IsDisposed = True Then Exit Sub
        If グラフ.ChartAreas.Count = 0 OrElse グラフ.Series.Count = 0 Then Exit Sub
        If DS1 Is Nothing OrElse DS1.DTTOP画面_ChartSetting Is Nothing Then Exit Sub

        'フォームの設定内容(Y軸、X軸最大最小、カラー、透過率)を読み取り
        Dim Yminx As Double = グラフ.ChartAreas(0).AxisY.Minimum
        Dim Ymaxx As Double = グラフ.ChartAreas(0).AxisY.Maximum

        Dim Xminx As Double = グラフ.ChartAreas(0).AxisX.Minimum
        Dim Xmaxx As Double = グラフ.ChartAreas(0).AxisX.Maximum

        Dim Color1x As Color = グラフ.Series(0).Color

        ' Packs the colour as a Win32 COLORREF, R + G*256 + B*65536, e.g. (255,0,0) gives 255.
        ' Alpha is kept apart because this format cannot hold it, and ColorTranslator.FromWin32
        ' reverses the packing later.
        Dim RGBx As Integer = RGB(Color1x.R, Color1x.G, Color1x.B)
        Dim ColorTransparencyx As Byte = Color1x.A

        'フォームのコントロールの初期値
        Dim Yminimum As Double = 0.0R
        ' These are the widest values the dialog will accept, not the axis values; the Select Case
        ' below narrows them per chart, and an unmatched chart keeps them.
        Dim Ymaximum As Double = 10000.0R
        Dim Xminimum As Double = 0.0R
        Dim Xmaximum As Double = 10000.0R
        Dim 少数桁Y As Integer = 3 : Dim 少数桁X As Integer = 3
        Dim クリック増分Y As Double = 1.0R : Dim クリック増分X As Double = 1.0R

        Select Case グラフ.Name
            Case Is = Chart入力波.Name '-10000～10000

                ' Only the input wave may take negative Y values, since acceleration swings both
                ' ways.
                Yminimum = -10000.0R : Ymaximum = 10000.0R
                Xminimum = 0.0R : Xmaximum = 10000.0R

            Case Is = Chart応答加速度.Name, Chart応答速度.Name, Chart応答変位.Name, Chart応答せん断応力.Name

                Yminimum = 0.0R : Ymaximum = 10000.0R
                Xminimum = 0.0R : Xmaximum = 10000.0R

            Case Is = Chart応答せん断ひずみ.Name 'X軸が単位なし(少数が2ケタのときも有)

                Yminimum = 0.0R : Ymaximum = 10000.0R
                ' Shear strain uses a 0–100 X range with 5 decimals and a 0.01 step, so small
                ' strain values stay editable.
                Xminimum = 0.0R : Xmaximum = 100.0R
                少数桁X = 5 : クリック増分X = 0.01R
        End Select
        'フォームの設定内容のうち、値域、小数位を設定
        Using f As New グラフ設定TOP

            f.StartPosition = FormStartPosition.CenterParent

            f.Ymin = Yminx : f.Ymax = Ymaxx : f.Xmin = Xminx : f.Xmax = Xmaxx
            f.Yminimum = Yminimum : f.Ymaximum = Ymaximum : f.Xminimum = Xminimum : f.Xmaximum = Xmaximum
            f.少数桁Y = 少数桁Y : f.少数桁X = 少数桁X : f.クリック増分Y = クリック増分Y : f.クリック増分X = クリック増分X
            f.カラー1 = RGBx : f.カラー透過率 = ColorTransparencyx
            ' Cancelling leaves before anything is written, so neither the table nor the charts
            ' change; Using disposes the dialog on either path.
            If f.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

            'フォームの設定パラメーターをYmin,Ymax,Xmin,Xmax,RGBx,ColorTransparencyx変数に読み込み
            Yminx = f.Ymin : Ymaxx = f.Ymax : Xminx = f.Xmin : Xmaxx = f.Xmax
            RGBx = f.カラー1 : ColorTransparencyx = f.カラー透過率
        End Using

        ' The input wave keeps its own Y range in row 0 and does not affect the response charts.
        If グラフ.Name = Chart入力波.Name Then
            '入力波はY軸個別セット
            If DS1.DTTOP画面_ChartSetting.Rows.Count > 0 Then
                DS1.DTTOP画面_ChartSetting(0)("Ymin") = Yminx
                DS1.DTTOP画面_ChartSetting(0)("Ymax") = Ymaxx

                Y軸範囲セット_既存maxmin(Chart入力波, 0, DS1.DTTOP画面_ChartSetting)

            End If
        Else
            'Y軸は、応答加速度、速度、変位、せん断応力、せん断ひずみで揃える。
            For i As Integer = 1 To Math.Min(5, DS1.DTTOP画面_ChartSetting.Rows.Count - 1)
                ' The loop runs 1 to Min(5, Rows.Count-1), so a short table is never indexed past
                ' its end, e.g. 4 rows give i = 1..3.
                DS1.DTTOP画面_ChartSetting(i)("Ymin") = Yminx
                DS1.DTTOP画面_ChartSetting(i)("Ymax") = Ymaxx
            Next
            ' All five response charts are reapplied, not just the one edited, so they keep a
            ' common Y range. Note that row 4 is shear stress and row 5 is shear strain.
            Y軸範囲セット_既存maxmin(Chart応答加速度, 1, DS1.DTTOP画面_ChartSetting)
            Y軸範囲セット_既存maxmin(Chart応答速度, 2, DS1.DTTOP画面_ChartSetting)
            Y軸範囲セット_既存maxmin(Chart応答変位, 3, DS1.DTTOP画面_ChartSetting)
            Y軸範囲セット_既存maxmin(Chart応答せん断応力, 4, DS1.DTTOP画面_ChartSetting)
            Y軸範囲セット_既存maxmin(Chart応答せん断ひずみ, 5, DS1.DTTOP画面_ChartSetting)
        End If
        ' Finds the chart's own row for the X range and colour; -1 means no match, and then
        ' nothing is written.
        Dim CHARTi As Integer = -1
        Select Case グラフ.Name
            Case Is = Chart入力波.Name : CHARTi = 0
            Case Is = Chart応答加速度.Name : CHARTi = 1
            Case Is = Chart応答速度.Name : CHARTi = 2
            Case Is = Chart応答変位.Name : CHARTi = 3
            Case Is = Chart応答せん断応力.Name : CHARTi = 4
            Case Is = Chart応答せん断ひずみ.Name : CHARTi = 5
        End Select
        If CHARTi >= 0 AndAlso CHARTi < DS1.DTTOP画面_ChartSetting.Rows.Count Then

            DS1.DTTOP画面_ChartSetting(CHARTi)("Xmin") = Xminx
            DS1.DTTOP画面_ChartSetting(CHARTi)("Xmax") = Xmaxx
            DS1.DTTOP画面_ChartSetting(CHARTi)("カラー") = RGBx
            ' Transparency is stored apart from the packed RGB and joined back with Color.FromArgb
            ' when the series colour is reapplied below.
            DS1.DTTOP画面_ChartSetting(CHARTi)("カラー透過率") = ColorTransparencyx

            '軸範囲を現在のDTデータのMinMaxベースで確定
            X軸範囲セット_既存maxmin(グラフ, CHARTi, DS1.DTTOP画面_ChartSetting)
            '色の1ケタ目はAだがAは0～255
            グラフ.Series(0).Color = Color.FromArgb(ColorTransparencyx, ColorTranslator.FromWin32((RGBx)))
        End If

        ' Changing the input wave's X axis can leave the considered range outside it. The NUD and
        ' slider limits are reset first so the new values will be accepted; then the range is
        ' clamped (ByRef) and pushed to every view and to the table.
        If グラフ.Name = Chart入力波.Name AndAlso Not DS1.DTVarious Is Nothing AndAlso DS1.DTVarious.Rows.Count > 0 Then
            Dim 開始 As Double = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲_開始"))
            Dim 終了 As Double = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲_終了"))
            If Chart入力波.ChartAreas.Count > 0 Then
                ' Read after X軸範囲セット_既存maxmin, so these are the newly applied limits.
                Dim TimeMin As Double = Chart入力波.ChartAreas(0).AxisX.Minimum
                Dim TimeMax As Double = Chart入力波.ChartAreas(0).AxisX.Maximum

                解析考慮範囲_MaxMin設定(TimeMin, TimeMax)
                入力規制(開始, 終了, TimeMin, TimeMax)
                解析考慮範囲_NUDセット(開始, 終了)
                解析考慮範囲_スライダーセット(開始, 終了)
                解析考慮範囲_Chartスプリットセット(開始, 終了)
                解析考慮範囲_DTセット(開始, 終了)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the three input-wave labels from row 0 of DTVarious. The exit inside the If skips the
    ''' "-" fallback, which is used when there is no row or when dT or the step count is not
    ''' positive.
    ''' </summary>
    Private Sub 入力波情報更新()
        Dim TimeDT As DataRow = Nothing
        If Not DS1 Is Nothing AndAlso Not DS1.DTVarious Is Nothing AndAlso DS1.DTVarious.Rows.Count > 0 Then
            TimeDT = DS1.DTVarious.Rows(0)
            Dim 最大加速度 As Double = GetSafeDouble(TimeDT("最大加速度"))
            Dim 入力Ave = GetSafeDouble(TimeDT("dT"))
            Dim 入力NUM = GetSafeDouble(TimeDT("入力波STEP数"))
            If 入力Ave > 0 AndAlso 入力NUM > 0 Then

                Label加速度MAX.Text = String.Format("加速度MAX: {0:0.000}(m/s2)", 最大加速度)

                Labelデータ間隔.Text = String.Format("データ間隔: {0:0.000}(s)", 入力Ave)
                ' Duration is the step interval times the step count, e.g. 0.01 s × 2000 steps
                ' shows "継続時間: 20.00(s)".
                Dim 入力時間 As Double = 入力Ave * 入力NUM
                Label継続時間.Text = String.Format("継続時間: {0:0.00}(s)", 入力時間)
                Exit Sub
            End If
        End If
        Label加速度MAX.Text = "加速度MAX: -"
        Labelデータ間隔.Text = "データ間隔: -"
        Label継続時間.Text = "継続時間: -"
    End Sub
    ''' <summary>
    ''' Takes a snapshot of the four frequency-range values, shows the dialog, then rereads the same
    ''' fields after OK. Results are cleared and redrawn only when at least one field differs.
    ''' </summary>
    Private Sub BT周波数範囲_Click(sender As Object, e As EventArgs) Handles BT周波数範囲.Click, 解析周波数範囲ToolStripMenuItem.Click
        If Not DS1 Is Nothing AndAlso Not DS1.DTVarious Is Nothing AndAlso DS1.DTVarious.Rows.Count > 0 Then

            '入力波考慮範囲f_開始, 入力波考慮範囲f_終了：解析考慮範囲(周波数),入力波考慮範囲f_開始遷移帯幅,入力波考慮範囲f_終了遷移帯幅

            Dim f_Start = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_開始"))
            Dim f_End = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_終了"))

            Dim f_Start遷移幅 = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_開始遷移帯幅"))
            Dim f_End遷移幅 = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_終了遷移帯幅"))

            ' The OK result is kept in a flag so the dialog is disposed before the heavier
            ' clearing and redrawing run.
            Dim ISOK As Boolean = False
            Using f As New 解析考慮周波数範囲の設定

                f.StartPosition = FormStartPosition.CenterParent
                If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ISOK = True
                End If
            End Using

            If ISOK = True Then

                Dim f_Start2 = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_開始"))
                Dim f_End2 = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_終了"))

                Dim f_Start遷移幅2 = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_開始遷移帯幅"))
                Dim f_End遷移幅2 = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲f_終了遷移帯幅"))

                ' Exact comparison, so any change at all, even a tiny one, clears the results.
                If f_Start <> f_Start2 OrElse f_End <> f_End2 OrElse f_Start遷移幅 <> f_Start遷移幅2 OrElse f_End遷移幅 <> f_End遷移幅2 Then


                    計算結果消去_一次結果()
                    計算結果消去_二次結果()

                    グラフ描画_解析結果_ピーク値()

                    ボタンONOFF() '解析遅延対策

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the velocity chart's X title from 速度相対絶対; an empty, missing or unknown value falls back
    ''' to the relative title.
    ''' </summary>
    Private Sub 速度グラフX軸タイトルセット()
        If Chart応答速度 Is Nothing OrElse Chart応答速度.ChartAreas.Count = 0 Then Exit Sub
        Dim xtitle As String = "相対速度(m/s)"

        If Not DS1 Is Nothing AndAlso Not DS1.DT詳細設定_解析出力設定 Is Nothing AndAlso
                DS1.DT詳細設定_解析出力設定.Rows.Count > 0 Then
            Select Case Convert.ToString(DS1.DT詳細設定_解析出力設定(0)("速度相対絶対")).Trim
                Case Is = "絶対" : xtitle = "絶対速度(m/s)"
                Case Is = "相対" : xtitle = "相対速度(m/s)"
                Case Else
                    xtitle = "相対速度(m/s)"
            End Select
        End If

        Chart応答速度.ChartAreas(0).AxisX.Title = xtitle
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Skipped while minimized, when the chart's plot area has no usable size to align with.
        If Me.WindowState <> FormWindowState.Minimized Then
            UpdateRangeSliderPosition()
        End If
    End Sub
    ''' <summary>
    ''' Moving either splitter can shift the input-wave chart, so the slider is realigned.
    ''' </summary>
    Private Sub SplitContainer_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved, SplitContainer2.SplitterMoved
        UpdateRangeSliderPosition()
    End Sub

    ''' <summary>
    ''' Places RangeSlider1 just above the input chart's plot area, matching its width. The slider
    ''' is hidden when the chart has neither a DataSource nor any points in its first series.
    ''' </summary>
    Private Sub UpdateRangeSliderPosition()
        If Chart入力波 Is Nothing OrElse Chart入力波.IsDisposed Then Exit Sub
        If RangeSlider1 Is Nothing OrElse RangeSlider1.IsDisposed Then Exit Sub

        Dim hasData As Boolean = (Chart入力波.DataSource IsNot Nothing)
        If Not hasData AndAlso Chart入力波.Series.Count > 0 Then
            hasData = (Chart入力波.Series(0).Points.Count > 0)
        End If

        If Not hasData Then
            RangeSlider1.Visible = False
            Exit Sub
        End If

        RangeSlider1.Visible = True

        Dim plotRectF As RectangleF = GetChartPlotRectangle(Chart入力波)
        If plotRectF.IsEmpty Then Exit Sub
        If plotRectF.Width <= 0 Then Exit Sub

        ' Goes through screen coordinates because the slider's parent need not be the chart, so
        ' the plot corner is converted into the parent's client space.
        Dim pScreen As Point = Chart入力波.PointToScreen(New Point(CInt(plotRectF.X), CInt(plotRectF.Y)))
        Dim tbParent = RangeSlider1.Parent
        If tbParent Is Nothing Then Exit Sub
        Dim pClient As Point = tbParent.PointToClient(pScreen)

        ' The slider extends 10 px past each side of the plot, e.g. plot left 50 and width 400
        ' gives Left 40 and Width 420. Top is the plot top minus the slider height minus 1, so it
        ' sits just above.
        Dim margin As Integer = 10
        Dim newX As Integer = pClient.X - margin
        Dim newY As Integer = pClient.Y - RangeSlider1.Height - 1
        Dim newW As Integer = CInt(plotRectF.Width) + (margin * 2)

        ' Location and Width are assigned only when they differ, avoiding needless relayout on
        ' every resize event.
        If RangeSlider1.Left <> newX OrElse RangeSlider1.Top <> newY Then
            RangeSlider1.Location = New Point(newX, newY)
        End If

        If RangeSlider1.Width <> newW Then
            RangeSlider1.Width = newW
        End If
    End Sub

    Private Sub NUD時刻_ValueChanged(sender As Object, e As EventArgs) Handles NUD終了時刻.ValueChanged, NUD開始時刻.ValueChanged
        ' Runs only when not triggered by this file's own updates. The flag is cleared while the
        ' other views are set, since setting them raises ValueChanged/RangeChanged again, and
        ' Finally restores it even after an exception.
        If 連動_解析考慮範囲NUDxRangeSlider = True Then
            '入力波考慮範囲が変わった場合

            If DS1 Is Nothing OrElse DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then Exit Sub

            連動_解析考慮範囲NUDxRangeSlider = False
            Try
                Dim Time1 As Double = Convert.ToDouble(NUD開始時刻.Value)
                Dim Time2 As Double = Convert.ToDouble(NUD終了時刻.Value)

                If Chart入力波 IsNot Nothing AndAlso Chart入力波.ChartAreas.Count > 0 Then
                    Dim TimeMin As Double = Chart入力波.ChartAreas(0).AxisX.Minimum
                    Dim TimeMax As Double = Chart入力波.ChartAreas(0).AxisX.Maximum
                    入力規制(Time1, Time2, TimeMin, TimeMax)
                    解析考慮範囲_NUDセット(Time1, Time2)
                    解析考慮範囲_スライダーセット(Time1, Time2)
                    解析考慮範囲_Chartスプリットセット(Time1, Time2)
                    解析考慮範囲_DTセット(Time1, Time2)
                End If
            Finally
                連動_解析考慮範囲NUDxRangeSlider = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fires continuously while dragging, so only the strip lines and NUDs follow. The table, and
    ''' with it the clearing of results, waits until MouseUp.
    ''' </summary>
    Private Sub RangeSlider1_RangeChanged(sender As Object, e As EventArgs) Handles RangeSlider1.RangeChanged
        If 連動_解析考慮範囲NUDxRangeSlider = False Then Exit Sub


        If Chart入力波 Is Nothing OrElse Chart入力波.ChartAreas.Count = 0 Then Exit Sub

        連動_解析考慮範囲NUDxRangeSlider = False
        Try
            Dim Time1 As Double = RangeSlider1.StartValue '開始時間
            Dim Time2 As Double = RangeSlider1.EndValue '終了時間

            解析考慮範囲_Chartスプリットセット(Time1, Time2)
            解析考慮範囲_NUDセット(Time1, Time2)
        Finally
            連動_解析考慮範囲NUDxRangeSlider = True
        End Try
    End Sub


    ''' <summary>
    ''' When the drag ends, the range is clamped and pushed to every view under the flag guard, then
    ''' written to the table, which may clear results.
    ''' </summary>
    Private Sub RangeSlider1_MouseUp(sender As Object, e As MouseEventArgs) Handles RangeSlider1.MouseUp
        If DS1 Is Nothing OrElse DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then Exit Sub

        Dim Time1 As Double = RangeSlider1.StartValue '開始時間
        Dim Time2 As Double = RangeSlider1.EndValue '終了時間
        If Chart入力波 IsNot Nothing AndAlso Chart入力波.ChartAreas.Count > 0 Then
            Dim TimeMin As Double = Chart入力波.ChartAreas(0).AxisX.Minimum
            Dim TimeMax As Double = Chart入力波.ChartAreas(0).AxisX.Maximum
            入力規制(Time1, Time2, TimeMin, TimeMax)
            連動_解析考慮範囲NUDxRangeSlider = False
            Try
                解析考慮範囲_NUDセット(Time1, Time2)
                解析考慮範囲_スライダーセット(Time1, Time2)
                解析考慮範囲_Chartスプリットセット(Time1, Time2)
            Finally
                連動_解析考慮範囲NUDxRangeSlider = True
            End Try
        End If
        解析考慮範囲_DTセット(Time1, Time2)
    End Sub

    ''' <summary>
    ''' Shades the parts of the axis outside [Time1, Time2] with translucent grey strips. For
    ''' example, axis 0–60 and range 5–40 gives a strip at 0 of width 5 and one at 40 of width 20.
    ''' Clear removes every X strip line first, so strips from earlier calls do not pile up.
    ''' </summary>
    Private Sub 解析考慮範囲_Chartスプリットセット(ByVal Time1 As Double, ByVal Time2 As Double)
        If Chart入力波 IsNot Nothing AndAlso Chart入力波.ChartAreas.Count <> 0 Then
            Dim DRA As DataVisualization.Charting.ChartArea = Chart入力波.ChartAreas(0)

            DRA.AxisX.StripLines.Clear() 'X軸のStripLineコレクションをクリア

            Dim TimeMin As Double = DRA.AxisX.Minimum
            Dim TimeMax As Double = DRA.AxisX.Maximum

            If Time1 < TimeMin Then Time1 = TimeMin
            Dim 考慮範囲外左幅 As Double = Time1 - TimeMin
            If 考慮範囲外左幅 > 0 Then
                Dim CsgStripLine As New DataVisualization.Charting.StripLine()
                CsgStripLine.BackColor = Color.FromArgb(64, Color.Gray)
                ' With the default Interval of 0, the strip is drawn once, starting at
                ' IntervalOffset.
                CsgStripLine.IntervalOffset = TimeMin      '左に隙間
                CsgStripLine.StripWidth = 考慮範囲外左幅 'StripLineの幅

                DRA.AxisX.StripLines.Add(CsgStripLine) 'X軸に追加
            End If

            If Time2 > TimeMax Then Time2 = TimeMax
            Dim 考慮範囲外右幅 As Double = TimeMax - Time2
            If 考慮範囲外右幅 > 0 Then
                Dim CsgStripLine2 As New DataVisualization.Charting.StripLine()
                CsgStripLine2.BackColor = Color.FromArgb(64, Color.Gray)
                CsgStripLine2.IntervalOffset = Time2 '右に隙間
                CsgStripLine2.StripWidth = 考慮範囲外右幅 'StripLineの幅

                DRA.AxisX.StripLines.Add(CsgStripLine2) 'X軸に追加
            End If

        End If
    End Sub

    ''' <summary>
    ''' Writes the range to row 0 only if either end moved more than 0.0001 from the last written
    ''' value. This tolerance absorbs the 4-decimal NUD rounding and the Single precision of the
    ''' slider.
    ''' </summary>
    Private Sub 解析考慮範囲_DTセット(ByVal Time1 As Double, ByVal Time2 As Double)

        If DS1 Is Nothing OrElse DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then Exit Sub

        Dim ISOK As Boolean = False
        If Math.Abs(開始Time_old - Time1) > 0.0001 Then
            DS1.DTVarious(0)("入力波考慮範囲_開始") = Time1

            DS1.DTVarious(0)("入力波変更") = True ' 前にOKだったけど、解析実行時に入力チェックされるからここでコメントでOK

            ISOK = True
        End If

        If Math.Abs(終了Time_old - Time2) > 0.0001 Then
            DS1.DTVarious(0)("入力波考慮範囲_終了") = Time2

            DS1.DTVarious(0)("入力波変更") = True ' 前にOKだったけど、解析実行時に入力チェックされるからここでコメントでOK

            ISOK = True
        End If

        ' Any change marks the input wave as changed and clears both result sets. The old values
        ' are updated only here, so an unchanged range never triggers clearing.
        If ISOK = True Then

            計算結果消去_一次結果()
            計算結果消去_二次結果()

            グラフ描画_解析結果_ピーク値()

            ボタンONOFF() '解析遅延対策

            開始Time_old = Time1
            終了Time_old = Time2
        End If
    End Sub

    ''' <summary>
    ''' Clamps both times (ByRef, so callers see the result) into each NUD's Minimum–Maximum. A
    ''' NumericUpDown throws if Value is set outside that range; e.g. Time1 = -1 with Minimum 0
    ''' becomes 0.
    ''' </summary>
    Private Sub 解析考慮範囲_NUDセット(ByRef Time1 As Double, ByRef Time2 As Double)
        Time1 = Math.Min(Math.Max(Convert.ToDouble(NUD開始時刻.Minimum), Time1), Convert.ToDouble(NUD開始時刻.Maximum))
        Time2 = Math.Min(Math.Max(Convert.ToDouble(NUD終了時刻.Minimum), Time2), Convert.ToDouble(NUD終了時刻.Maximum))

        'NumericUpDownのDecimalPlacesが小数点2桁だと表示は***.00だが、0.01多い数字を入力可能になる。
        'DecimalPlaces4にしたエラーが消える
        Dim NUD入力値1 As Decimal = Decimal.Round(CType(Time1, Decimal), 4)
        Dim NUD入力値2 As Decimal = Decimal.Round(CType(Time2, Decimal), 4)

        ' Value is assigned only when it differs, which avoids raising ValueChanged for no change.
        If NUD開始時刻.Value <> NUD入力値1 Then
            NUD開始時刻.Value = NUD入力値1
        End If
        If NUD終了時刻.Value <> NUD入力値2 Then
            NUD終了時刻.Value = NUD入力値2
        End If

    End Sub
    ''' <summary>
    ''' The slider takes Single values, so times lose precision beyond about seven significant
    ''' digits; Invalidate forces a redraw with the new handles.
    ''' </summary>
    Private Sub 解析考慮範囲_スライダーセット(ByVal Time1 As Double, ByVal Time2 As Double)
        RangeSlider1.ResetToOuterBounds()
        RangeSlider1.StartValue = CSng(Time1)
        RangeSlider1.EndValue = CSng(Time2)
        RangeSlider1.Invalidate()
    End Sub

    ''' <summary>
    ''' The slider spans the whole axis, but each NUD range is cut by one dT at one end so the start
    ''' always stays before the end. For example, axis 0–20 with dT 0.01 gives a start of 0–19.99
    ''' and an end of 0.01–20.
    ''' </summary>
    Private Sub 解析考慮範囲_MaxMin設定(ByVal TimeMin As Double, ByVal TimeMax As Double)
        If DS1 Is Nothing OrElse DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then Exit Sub

        Dim dT As Double = GetSafeDouble(DS1.DTVarious(0)("dT"))
        ' A missing or non-positive step interval falls back to 0.01 so the limits stay ordered.
        If dT <= 0.0R Then dT = 0.01

        RangeSlider1.Minimum = CSng(TimeMin)
        RangeSlider1.Maximum = CSng(TimeMax)
        RangeSlider1.ResetToOuterBounds() 'スライダー＾中が左右どっちつかずなのでふりわける

        NUD開始時刻.Minimum = CDec(TimeMin)
        NUD開始時刻.Maximum = CDec(TimeMax - dT)

        NUD終了時刻.Minimum = CDec(TimeMin + dT)
        NUD終了時刻.Maximum = CDec(TimeMax)
    End Sub

    ''' <summary>
    ''' Clamps a start/end pair (ByRef) to the axis, keeping the start at least one dT before the
    ''' end. For example, axis 0–20, dT 0.01, Time1=25 and Time2=10 give Time1=19.99 and then
    ''' Time2=20.
    ''' </summary>
    Private Sub 入力規制(ByRef Time1 As Double, ByRef Time2 As Double, ByVal TimeMin As Double, ByVal TimeMax As Double)
        If DS1 Is Nothing OrElse DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then Exit Sub

        Dim dT As Double = GetSafeDouble(DS1.DTVarious(0)("dT"))
        If dT <= 0.0R Then dT = 0.01

        ' A negative start becomes 0 even when the axis itself begins below zero.
        If Time1 < 0.0R Then Time1 = 0.0R

        If Time1 < TimeMin Then Time1 = TimeMin
        If Time1 > TimeMax - dT Then Time1 = TimeMax - dT

        If Time2 < TimeMin + dT Then Time2 = TimeMin + dT
        If Time2 > TimeMax Then Time2 = TimeMax

        ' Applied last, so an end at or before the start is moved to one dT after it.
        If Time2 <= Time1 Then Time2 = Time1 + dT
    End Sub

End Class
