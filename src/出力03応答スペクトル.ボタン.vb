' Three button handlers on the response spectrum form run the analysis on TOP画面.DS1 through
' Mod_ツール制御.RunAsync and refresh the form only when that call returns True. The analysis button
' keeps the three combo selections by their text, rebuilds the layer items, clears the stored
' chart-setting indices, then redraws the charts, axes and tables. The update button builds cases,
' analyses, registers the data and closes the form. The settings button reruns the analysis only
' if the dialog changed one of the three period settings.
Option Strict Off
Imports System.Numerics
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class 出力03応答スペクトル
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 計算ボタンを押した場合の処理
    ''' </summary>
    Private Async Sub BT解析_Click(sender As Object, e As EventArgs) Handles BT解析.Click
        Me.BT解析.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Records each combo's text before the rebuild; a combo with no selection (index -1)
            ' records Nothing, so that combo is left without a selection afterwards.
            Dim CBTexts(2) As String
            For i = 0 To 2
                If Me.CBs(i).SelectedIndex >= 0 Then
                    CBTexts(i) = Me.CBs(i).Text
                Else
                    CBTexts(i) = Nothing
                End If
            Next
            Dim 解析DS As DS1 = TOP画面.DS1
            If Await Mod_ツール制御.RunAsync(Me, Sub(p) Me.解析実行(p, 解析DS), "エラー", "解析中にエラーが発生しました") Then
                Me.CB表示層アイテムセット(Me.CBs, Me.DT_CB表示層アイテム_Uavd)
                If Me.DTChartSetting IsNot Nothing Then
                    For ib = 0 To 2
                        If Me.DTChartSetting.Rows.Count > ib Then
                            ' Old indices would point into the rebuilt item lists, so they are
                            ' cleared; the Rows.Count guard skips rows a shorter table lacks.
                            Me.DTChartSetting(ib)!表示層1SelectedIndex = -1
                            Me.DTChartSetting(ib)!表示層2SelectedIndex = -1
                            Me.DTChartSetting(ib)!表示層3SelectedIndex = -1
                        End If
                    Next
                End If
                ' With the indices cleared, the text saved above is the only thing that carries
                ' each selection across the rebuild.
                Me.CB表示層セレクトセット_既存保持(Me.CBs, CBTexts)
                '▽表示グラフマーカー設定
                Me.DTグラフマーカー生成(CB_Uavd_表示層1)

                ' Drawing comes first, then the axis ranges, then the tables; colouring takes the
                ' tables, combos and charts together, so it runs last.
                Me.グラフ作図Uavd()
                Me.Y軸範囲セット_新規maxmin_全グラフ()
                Me.X軸範囲セット_新規maxmin_全グラフ()
                Me.表Max(Me.DGVs, 出力03応答スペクトル.Fields_Uavd_Max, 出力03応答スペクトル.Fields_EF)
                Me.表T(Me.DGVs, 出力03応答スペクトル.Fields_Uavd_Max_T)
                出力03応答スペクトル.表着色(Me.DGVs, Me.CBs, Me.CHARTs)
            End If
        Catch ex As Exception
            MessageBox.Show("解析中にエラーが発生しました", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally runs after success, a False result or an exception, so every chart is passed
            ' to 対数軸安全化 and the button and cursor are always restored.
            If Me.CHARTs IsNot Nothing Then
                For Each cht In Me.CHARTs
                    対数軸安全化(cht)
                Next
            End If
            Me.BT解析.Enabled = True
            Me.Cursor = Cursors.Default
            Me.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' 更新ボタンを押した場合の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Async Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        ' With no top form the handler returns before disabling the button.
        If TOP画面 Is Nothing Then Exit Sub
        Dim btn = TryCast(sender, Button)
        If btn IsNot Nothing Then btn.Enabled = False
        Try
            ' An exception here skips the analysis and the registration.
            Me.ケース作成()
            Dim 解析DS As DS1 = TOP画面.DS1
            Dim canUpdate As Boolean = Await Mod_ツール制御.RunAsync(Me, Sub(p) Me.解析実行(p, 解析DS), "エラー", "更新処理中にエラーが発生しました。")
            If canUpdate Then
                Me.データ登録()
                ' The form closes only after registration succeeds; otherwise it stays open.
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("更新処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Close may already have disposed the button, so it is re-enabled only if it still
            ' exists.
            If btn IsNot Nothing AndAlso Not btn.IsDisposed Then btn.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' 設定ボタンを押した場合の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Async Sub BT設定_Click(sender As Object, e As EventArgs) Handles BT設定.Click
        If TOP画面 Is Nothing OrElse TOP画面.DS1 Is Nothing OrElse TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count = 0 Then Exit Sub
        Try
            Dim 設定Row As DS1.DT詳細設定_解析出力設定Row = TOP画面.DS1.DT詳細設定_解析出力設定(0)
            ' Values are compared as strings, so DBNull and an empty string count as the same
            ' value.
            Dim 解析設定_応答スペクトル計算開始周期 As String = 設定Row!応答スペクトル計算開始周期.ToString
            Dim 解析設定_応答スペクトル計算終了周期 As String = 設定Row!応答スペクトル計算終了周期.ToString
            Dim 解析設定_応答スペクトル計算周期間隔 As String = 設定Row!応答スペクトル計算周期間隔.ToString
            Using 詳細 As New 詳細設定03解析出力設定("応答スペクトル")
                詳細.StartPosition = FormStartPosition.CenterParent
                詳細.ShowDialog(Me)
            End Using
            Dim r As DataRow = TOP画面.DS1.DT詳細設定_解析出力設定(0)
            ' The empty Then branch means nothing happens when all three periods are unchanged;
            ' any single difference reruns the analysis.
            If 解析設定_応答スペクトル計算開始周期 = r!応答スペクトル計算開始周期.ToString AndAlso 解析設定_応答スペクトル計算終了周期 = r!応答スペクトル計算終了周期.ToString AndAlso 解析設定_応答スペクトル計算周期間隔 = r!応答スペクトル計算周期間隔.ToString Then
            Else
                Dim 解析DS As DS1 = TOP画面.DS1
                ' Unlike the analysis button, this path keeps the existing combo items and
                ' selections.
                If Await Mod_ツール制御.RunAsync(Me, Sub(p) Me.解析実行(p, 解析DS), "エラー", "解析中にエラーが発生しました") Then
                    '▽描画軸延長 15/09/04
                    Me.グラフ作図Uavd()
                    Me.Y軸範囲セット_新規maxmin_全グラフ()
                    Me.X軸範囲セット_新規maxmin_全グラフ()
                    Me.表Max(Me.DGVs, 出力03応答スペクトル.Fields_Uavd_Max, 出力03応答スペクトル.Fields_EF)
                    Me.表T(Me.DGVs, 出力03応答スペクトル.Fields_Uavd_Max_T)
                    出力03応答スペクトル.表着色(Me.DGVs, Me.CBs, Me.CHARTs)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("設定の反映中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
