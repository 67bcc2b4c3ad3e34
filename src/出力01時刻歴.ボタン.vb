' Button handlers on the time-history output form rerun the analysis in the background and then
' rebuild the layer combo boxes, charts, axis ranges and max/time tables from its results. Each
' handler reads the main form and its dataset first, passes them into 解析実行 through RunAsync, and
' redraws only when RunAsync returns True. The analyse button keeps the user's layer selections
' across the rebuild. The update button registers data and closes the form. The settings buttons
' rerun only when either of two output settings changed in the dialog.
Option Explicit On
Option Strict On

Partial Public Class 出力01時刻歴
    Inherits System.Windows.Forms.Form


    Private Async Sub BT解析_Click(sender As Object, e As EventArgs) Handles BT解析.Click
        BT解析.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Each array holds three entries, indices 0 to 2, one per layer combo box. The
            ' selected text is saved before the rerun replaces the items, and Nothing marks a box
            ' with no selection.
            Dim CBsel_Uavds(2) As String
            Dim CBsel_γτs(2) As String

            For i1 = 0 To 2
                If Me.CB_Uavds(i1).SelectedIndex >= 0 Then CBsel_Uavds(i1) = Me.CB_Uavds(i1).Text Else CBsel_Uavds(i1) = Nothing
                If Me.CB_γτs(i1).SelectedIndex >= 0 Then CBsel_γτs(i1) = Me.CB_γτs(i1).Text Else CBsel_γτs(i1) = Nothing
            Next

            ' The default instances are read here, and the lambda receives them as plain
            ' references.
            Dim ds As DS1 = TOP画面.DS1
            Dim topForm As TOP画面 = TOP画面

            If Await RunAsync(Me, Sub(p) 解析実行(p, ds, topForm), "エラー", "解析中にエラーが発生しました") Then

                Me.CB表示層アイテムセット(Me.CB_Uavds, Me.DT_CB表示層アイテム_Uavd)
                Me.CB表示層アイテムセット(Me.CB_γτs, Me.DT_CB表示層アイテム_γτ)

                If Me.DTChartSetting IsNot Nothing Then
                    ' Math.Min limits the reset to the first five rows. With 3 rows the loop runs
                    ' 0 to 2, and with 0 rows it runs from 0 to -1, so it does nothing.
                    For i = 0 To Math.Min(4, Me.DTChartSetting.Rows.Count - 1)
                        Me.DTChartSetting.AsEnumerable(i)("表示層1SelectedIndex") = -1
                        Me.DTChartSetting.AsEnumerable(i)("表示層2SelectedIndex") = -1
                        Me.DTChartSetting.AsEnumerable(i)("表示層3SelectedIndex") = -1
                    Next
                End If

                ' The items were regenerated above, so the saved texts are reapplied to bring back
                ' the earlier selections.
                Me.CB表示層セレクトセット_既存保持(Me.CB_Uavds, CBsel_Uavds)
                Me.CB表示層セレクトセット_既存保持(Me.CB_γτs, CBsel_γτs)

                '====速度グラフのY軸タイトル入力=============================
                Me.速度グラフY軸タイトルセット()

                'Markの配列を再生成
                DTグラフマーカー生成(Me.DTグラフマーカーUavd, Me.CB_Uavd_表示層1)
                ' Marker arrays are rebuilt from each layer-1 combo box, after its items and
                ' selection have been restored.
                DTグラフマーカー生成(Me.DTグラフマーカーγτ, Me.CB_γτ_表示層1)


                Me.グラフ作図Uavd()
                Me.グラフ作図γτ()

                ' There is one τ-γ correlation chart per γτ layer combo box, so each chart follows
                ' its own layer selection.
                Call グラフ作図相関共通(Me.Chart_τ_γ1, Me.DT結果γ, Me.DT結果τ, Me.DTケース名γτ, Me.CB_γτ_表示層1)
                Call グラフ作図相関共通(Me.Chart_τ_γ2, Me.DT結果γ, Me.DT結果τ, Me.DTケース名γτ, Me.CB_γτ_表示層2)
                Call グラフ作図相関共通(Me.Chart_τ_γ3, Me.DT結果γ, Me.DT結果τ, Me.DTケース名γτ, Me.CB_γτ_表示層3)
                Me.Y軸範囲セット_新規maxmin_全グラフ()
                Me.X軸範囲セット_新規maxmin_全グラフ()
                Me.Y軸範囲セット_全τγ関係グラフ()
                Me.X軸範囲セット_全τγ関係グラフ()

                ' Both tables are filled with maxima and then times before 表着色 colours them from
                ' the combo boxes and charts.
                Call 表Max(Me.DGV_Uavds, Me.DT時刻歴_最大値Uavd, Me.DTケース名Uavd, Fields_Uavd_Max)
                Call 表Time(Me.DGV_Uavds, Me.DT時刻歴_最大値Uavd, Me.DTケース名Uavd, Fields_Uavd_Max_Time)
                Call 表Max(Me.DGV_γτs, Me.DT時刻歴_最大値γτ, Me.DTケース名γτ, Fields_γτ_Max)
                Call 表Time(Me.DGV_γτs, Me.DT時刻歴_最大値γτ, Me.DTケース名γτ, Fields_γτ_Max_Time)
                Call 表着色(Me.DGV_Uavds, Me.CB_Uavds, Me.CHART_Uavds)
                Call 表着色(Me.DGV_γτs, Me.CB_γτs, Me.CHART_γτs)

            End If

        Catch ex As Exception
            MessageBox.Show("解析中にエラーが発生しました", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs even after a failure, so the button and cursor are never left in the busy
            ' state.
            BT解析.Enabled = True
            Me.Cursor = Cursors.Default
            Me.Refresh()
        End Try

    End Sub

    Private Async Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click

        ' Checking the backing field avoids the My.Forms property, which would create a new main
        ' form when none exists.
        If My.Forms.m_TOP画面 Is Nothing Then Exit Sub

        Dim ds As DS1 = TOP画面.DS1
        Dim topForm As TOP画面 = TOP画面

        'Button以外で呼ばれた場合の例外対応
        Dim btn As Button = TryCast(sender, Button)

        ' TryCast gives Nothing when the handler is called without a Button sender, so the
        ' enable/disable steps are skipped.
        If btn IsNot Nothing Then
            btn.Enabled = False
        End If

        Try

            If Await RunAsync(Me, Sub(p) 解析実行(p, ds, topForm), "エラー", "更新処理中にエラーが発生しました。") Then

                Me.データ登録()

                Me.Close()

            End If

        Catch ex As Exception
            MessageBox.Show("更新処理中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Close can dispose the button before Finally runs, hence the IsDisposed check.
            If btn IsNot Nothing AndAlso Not btn.IsDisposed Then
                btn.Enabled = True
            End If
        End Try

    End Sub


    Private Async Sub BT設定_Click(sender As Object, e As EventArgs) Handles BT設定1.Click, BT設定2.Click

        If My.Forms.m_TOP画面 Is Nothing Then Exit Sub
        ' Row 0 is read below, so an empty table ends the handler here.
        If TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count = 0 Then Exit Sub

        Try

            '設定変更前のデータを保持する
            Dim 速度相対絶対 As String
            ' These two values are captured before the dialog so that edits made in it can be
            ' detected afterwards.
            Dim せん断応力の算出方法 As String

            速度相対絶対 = TOP画面.DS1.DT詳細設定_解析出力設定(0)("速度相対絶対").ToString
            せん断応力の算出方法 = TOP画面.DS1.DT詳細設定_解析出力設定(0)("せん断応力の算出方法").ToString

            ' The dialog result is not checked; only the values in row 0 of the table decide
            ' whether to rerun.
            Using f As New 詳細設定03解析出力設定("時刻歴")

                f.StartPosition = FormStartPosition.CenterParent
                f.ShowDialog(Me)

            End Using

            '保存している相対絶対と設定の変更前のデータが一致しない場合
            'または
            'シア応力の算出方法が一致しない場合
            If (速度相対絶対 <> TOP画面.DS1.DT詳細設定_解析出力設定(0)("速度相対絶対").ToString _
                OrElse せん断応力の算出方法 <> TOP画面.DS1.DT詳細設定_解析出力設定(0)("せん断応力の算出方法").ToString) Then

                ' Unlike the analyse button, this path keeps the existing combo items, markers and
                ' correlation charts.
                Dim ds As DS1 = TOP画面.DS1
                Dim topForm As TOP画面 = TOP画面

                If Await RunAsync(Me, Sub(p) 解析実行(p, ds, topForm), "エラー", "解析中にエラーが発生しました") Then


                    Call 速度グラフY軸タイトルセット()
                    Call グラフ作図Uavd()
                    Call グラフ作図γτ()
                    Me.Y軸範囲セット_新規maxmin_全グラフ()
                    Me.X軸範囲セット_新規maxmin_全グラフ()
                    Me.Y軸範囲セット_全τγ関係グラフ()
                    Me.X軸範囲セット_全τγ関係グラフ()

                    Call 表Max(Me.DGV_Uavds, Me.DT時刻歴_最大値Uavd, Me.DTケース名Uavd, Fields_Uavd_Max)
                    Call 表Time(Me.DGV_Uavds, Me.DT時刻歴_最大値Uavd, Me.DTケース名Uavd, Fields_Uavd_Max_Time)
                    Call 表Max(Me.DGV_γτs, Me.DT時刻歴_最大値γτ, Me.DTケース名γτ, Fields_γτ_Max)
                    Call 表Time(Me.DGV_γτs, Me.DT時刻歴_最大値γτ, Me.DTケース名γτ, Fields_γτ_Max_Time)
                    Call 表着色(Me.DGV_Uavds, Me.CB_Uavds, Me.CHART_Uavds)
                    Call 表着色(Me.DGV_γτs, Me.CB_γτs, Me.CHART_γτs)

                End If

            End If

        Catch ex As Exception
            ' There is no Finally block because nothing was disabled or changed before the Try.
            MessageBox.Show("設定の反映中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
End Class
