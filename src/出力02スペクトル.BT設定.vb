' Handles both settings buttons on the spectrum form by opening the analysis-output settings
' dialog, then rerunning the analysis and redrawing charts and tables only when the velocity
' relative/absolute value or the shear stress method changed. Both values are read from the first
' row of the top form's settings table before and after the dialog, so a change is seen only if
' the dialog edits that row.
Imports System.Runtime

Partial Public Class 出力02スペクトル
    Inherits System.Windows.Forms.Form

    '==================================================================================
    '詳細設定
    '==================================================================================
    Private Async Sub BT設定_Click(sender As Object, e As EventArgs) Handles BT設定1.Click, BT設定2.Click
        ' If the top form, its dataset or the settings table is missing or empty, the click does
        ' nothing and no dialog opens.
        If My.Forms.TOP画面 Is Nothing OrElse My.Forms.TOP画面.DS1 Is Nothing OrElse My.Forms.TOP画面.DS1.DT詳細設定_解析出力設定 Is Nothing OrElse My.Forms.TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count = 0 Then Exit Sub
        Try
            Dim row As DataRow = My.Forms.TOP画面.DS1.DT詳細設定_解析出力設定(0)
            ' DBNull is read as an empty string, so a null value and an empty value compare as
            ' equal.
            Dim val速度相対絶対 As String = If(Not IsDBNull(row("速度相対絶対")), row("速度相対絶対").ToString, "")
            Dim valねせん断応力の算出方法 As String = If(Not IsDBNull(row("せん断応力の算出方法")), row("せん断応力の算出方法").ToString, "")
            Using F As New 詳細設定03解析出力設定("フーリエ")
                F.StartPosition = FormStartPosition.CenterParent
                F.ShowDialog(Me)
            End Using
            Dim val速度相対絶対2 As String = If(Not IsDBNull(row("速度相対絶対")), row("速度相対絶対").ToString, "")
            Dim valねせん断応力の算出方法2 As String = If(Not IsDBNull(row("せん断応力の算出方法")), row("せん断応力の算出方法").ToString, "")
            ' With neither value changed, nothing is recomputed.
            If val速度相対絶対 = val速度相対絶対2 AndAlso valねせん断応力の算出方法 = valねせん断応力の算出方法2 Then
                Exit Sub
            Else
                Dim ds As DS1 = My.Forms.TOP画面.DS1
                Dim top As TOP画面 = My.Forms.TOP画面
                Dim result As Boolean = Await RunAsync(Me, Sub(p) 解析実行(p, ds, top), "エラー", "解析中にエラーが発生しました")
                ' Charts and tables are refreshed only when RunAsync returns True.
                If result Then       '解析実行あり
                    速度グラフY軸タイトルセット()
                    グラフ作図Uavd()
                    グラフ作図γτ()
                    Y軸範囲セット_新規maxmin_全グラフ()
                    X軸範囲セット_新規maxmin_全グラフ()
                    表Max(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max)
                    表f(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_f)
                    表Max(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max)
                    表f(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max_f)
                    表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
                    表着色(DGV_γτs, CB_γτs, CHART_γτs)

                End If
            End If


        Catch ex As Exception
            ' Any exception, including one raised while redrawing, ends here with a generic
            ' message and its details are not shown.
            MessageBox.Show("設定の反映中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

End Class
