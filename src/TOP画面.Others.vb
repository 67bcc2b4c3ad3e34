' Builds the numeric parameter arrays for each soil layer's material model and keeps the seismic
' input layer marking in the DS1 dataset in step with the 入力層 combo box. It also handles the
' dialog buttons, menu items, close confirmation and the one-dimensional ground response analysis
' run. DS1 is the state shared by all of these: layer rows in DTGrand, counts and the stored input
' layer in DTVarious, and the done flags in DTデータ済. Changing the input layer clears both first and
' second results. Running the analysis clears second results first.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a one-element array holding zero whenever the model is elastic, is not recognised,
    ''' or the data needed is missing. Otherwise it returns the model's parameters in a fixed order.
    ''' 材料ID is 1-based, so ID 3 reads row 2 of the chosen model table.
    ''' </summary>
    Private Function MAT_Parameter格納(ByVal 選択モデル As String, ByVal 層i As Integer) As Double()
        ' 戻り値は配列(Ko,...)
        Dim 値(0) As Double 'Noneの場合

        ' An out-of-range layer index or missing tables returns the default zero array, not an
        ' exception.
        If Me.DS1 Is Nothing OrElse Me.DS1.DTGrand Is Nothing OrElse 層i < 0 OrElse 層i >= Me.DS1.DTGrand.Rows.Count Then Return 値

        ' 材料ID
        Dim 取得 As Object = Me.DS1.DTGrand.Rows(層i)("材料ID")
        ' -1 marks an ID that is absent, DBNull or not an integer.
        Dim MatIndex As Integer = -1
        Dim 材料ID As Integer
        If 取得 IsNot Nothing AndAlso Not IsDBNull(取得) AndAlso Integer.TryParse(取得.ToString, 材料ID) Then
            MatIndex = 材料ID - 1
        End If

        ' An ID of 0 or below also ends up here, because MatIndex would be negative.
        If MatIndex < 0 Then Return 値

        ' The row index must fall inside the given table; a missing table counts as a failure.
        Dim 条件成立 As Func(Of DataTable, Integer, Boolean) = Function(dt, idx) dt IsNot Nothing AndAlso 0 <= idx AndAlso idx < dt.Rows.Count

        Select Case 選択モデル
            ' The elastic model takes no extra parameters, so the single zero is returned.
            Case "弾性"
            Case "非線形(双曲線モデル)"
                If Not 条件成立(Me.DS1.DTMat双曲線モデル, MatIndex) Then Exit Select

                ' Percent inputs are divided by 100 here and below, so an hmin of 2 is stored as
                ' 0.02.
                ReDim 値(3) ' 基準ひずみ γr, hmin[%], c, φ
                値(0) = Dbl0(Me.DS1.DTMat双曲線モデル.Rows(MatIndex)("基準ひずみ"))
                値(1) = Dbl0(Me.DS1.DTMat双曲線モデル.Rows(MatIndex)("hmin")) / 100
                値(2) = Dbl0(Me.DS1.DTMat双曲線モデル.Rows(MatIndex)("c"))
                Dim p As Double = Dbl0(Me.DS1.DTMat双曲線モデル.Rows(MatIndex)("φ"))
                ' φ is clamped to 0..89.9 degrees so the tangent stays finite. 30 gives about
                ' 0.577, and 95 is cut to 89.9, giving about 573.
                p = Math.Min(Math.Max(0, p), 89.9)
                値(3) = Math.Tan(p * Math.PI / 180)

            Case "非線形(H-Dモデル)"
                If Not 条件成立(Me.DS1.DTMatHDモデル, MatIndex) Then Exit Select

                ReDim 値(2) ' 基準ひずみ γr, hmax[%], hmin[%]
                値(0) = Dbl0(Me.DS1.DTMatHDモデル.Rows(MatIndex)("基準ひずみ"))
                値(1) = Dbl0(Me.DS1.DTMatHDモデル.Rows(MatIndex)("hmax")) / 100
                値(2) = Dbl0(Me.DS1.DTMatHDモデル.Rows(MatIndex)("hmin")) / 100

            Case "非線形(R-Oモデル)"
                If Not 条件成立(Me.DS1.DTMatROモデル, MatIndex) Then Exit Select
                ReDim 値(3) ' τf, α, β, hmin[%]
                値(0) = Dbl0(Me.DS1.DTMatROモデル.Rows(MatIndex)("τf"))
                値(1) = Dbl0(Me.DS1.DTMatROモデル.Rows(MatIndex)("α"))
                値(2) = Dbl0(Me.DS1.DTMatROモデル.Rows(MatIndex)("β"))
                値(3) = Dbl0(Me.DS1.DTMatROモデル.Rows(MatIndex)("hmin")) / 100

            ' The table-driven models do not read a material row. They use two codes from the
            ' first row of the basic settings table; if that table is empty, the zero array is
            ' returned.
            Case "非線形(直接表指定)", "非線形(土研式モデル,砂質土)", "非線形(土研式モデル,沖積粘土)", "非線形(土研式モデル,洪積粘土)", "非線形(建築基準法モデル,砂)", "非線形(建築基準法モデル,粘土)"

                If Me.DS1.DT詳細設定_基本設定 IsNot Nothing AndAlso Me.DS1.DT詳細設定_基本設定.Rows.Count > 0 Then
                    ReDim 値(1)
                    Dim Row基本設定 As DataRow = Me.DS1.DT詳細設定_基本設定.Rows(0)
                    Dim 選択 As String

                    ' Code 1 means a logarithmic table setting; any other text gives 2.
                    If Convert.ToString(Row基本設定("表_対数設定")).Trim = "対数" Then
                        値(0) = 1
                    Else
                        値(0) = 2
                    End If
                    選択 = Convert.ToString(Row基本設定("表_超過時")).Trim
                    Select Case 選択
                        Case "接線連続"
                            値(1) = 1
                        Case "完全塑性"
                            値(1) = 2
                        Case "同最大ひずみ"
                            値(1) = 3
                        Case "双曲線延長"
                            値(1) = 4
                        ' Unrecognised text falls back to 3, the same code as 同最大ひずみ.
                        Case Else
                            値(1) = 3
                    End Select
                End If

        End Select

        Return 値
    End Function

#Region "ボタンイベント"

    Private Sub BT解析方法設定_Click(sender As Object, e As EventArgs) Handles BT解析方法設定.Click

        ' The dialog is built with the currently selected analysis method. After it closes, the
        ' button states are refreshed.
        Using Dlg1 As New 詳細設定02有効ひずみ算定設定(Me.CB解析手法.Text)

            Dlg1.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Dlg1.ShowDialog(Me)

        End Using

        ボタンONOFF()

    End Sub

    ''' <summary>
    ''' Clears the input flag on every layer row, then sets only the selected one. A selection is
    ''' valid only if it is an integer from 1 to 層数 that also has a matching row. For example, "5"
    ''' with 層数 4 is invalid and resets the stored layer to 0.
    ''' </summary>
    Private Sub DTデータ済変更_地震波入力層変更()

        If Me.DS1 Is Nothing OrElse Me.DS1.DTGrand Is Nothing OrElse Me.DS1.DTVarious Is Nothing OrElse Me.DS1.DTVarious.Rows.Count = 0 Then Exit Sub
        Dim i As Integer

        For i = 0 To Me.DS1.DTGrand.Rows.Count - 1
            Me.DS1.DTGrand.Rows(i)("地震波入力層") = False
        Next

        Dim iSelect As Integer = 0
        Dim ok地震波入力層 As Boolean = Integer.TryParse(Me.CB入力層.Text, iSelect)
        Dim iLayerCount As Integer = CInt(GetSafeDouble(Me.DS1.DTVarious.Rows(0)("層数")))
        Dim iLayerWave As Integer = CInt(GetSafeDouble(Me.DS1.DTVarious.Rows(0)("地震波入力層")))
        If Not ok地震波入力層 OrElse iSelect < 1 OrElse iSelect > iLayerCount OrElse (iSelect - 1) >= Me.DS1.DTGrand.Rows.Count Then   '無効な場合
            ' Results are cleared only when the stored value actually changes, so reselecting the
            ' same layer keeps them.
            If iLayerWave <> 0 Then
                Me.DS1.DTVarious.Rows(0)("地震波入力層") = 0
                Call 計算結果消去_一次結果()
                Call 計算結果消去_二次結果()
            End If
        Else         '有効な場合
            ' The combo value is 1-based; row iSelect-1 is the selected layer.
            Me.DS1.DTGrand.Rows(iSelect - 1)("地震波入力層") = True  '行を指定してみる
            If iLayerWave <> iSelect Then
                Me.DS1.DTVarious.Rows(0)("地震波入力層") = iSelect
                Call 計算結果消去_一次結果()
                Call 計算結果消去_二次結果()
            End If
        End If


    End Sub

    Private Sub マニュアルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles マニュアルToolStripMenuItem.Click, HelpToolStripButton.Click

    End Sub

#End Region

#Region "このフォーム"
    Private Sub TOP画面_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled when ConfirmAndSaveIfChanged returns False.
        If Not ConfirmAndSaveIfChanged() Then
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "メニューバー"

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click

        Using Dlg1 As New AboutBox1()

            Dlg1.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Dlg1.ShowDialog(Me)

        End Using

    End Sub

    Private Sub ライセンス登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ライセンス登録ToolStripMenuItem.Click

        Using Dlg1 As New ライセンス認証()

            Dlg1.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Dlg1.ShowDialog(Me)

        End Using

    End Sub

    Private Sub TOP画面_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate

    End Sub

#End Region

#Region "解析計算と結果"

    Private Async Sub 一次元地盤応答解析_Click(sender As Object, e As EventArgs) Handles TSMI一次元地盤応答解析.Click, BT一次元地盤応答解析.Click
        ' The form stays disabled while the analysis is awaited, which blocks a second click
        ' during the run; Finally re-enables it even after an error.
        Me.Enabled = False
        Try
            Call 計算結果消去_二次結果()
            If Await 一次元地盤応答解析() Then

                ' The done flag is set only after a successful run and only if the status row
                ' exists.
                If Me.DS1.DTデータ済 IsNot Nothing AndAlso Me.DS1.DTデータ済.Rows.Count > 0 Then
                    Me.DS1.DTデータ済.Rows(0)("一次元地盤応答解析") = True
                End If
                Call グラフ描画_解析結果_ピーク値()

                ' Axis auto-ranging is skipped for any chart that is missing or has no chart area.
                For Each ChartX As Chart In New Chart() {Chart応答加速度, Chart応答速度, Chart応答変位, Chart応答せん断ひずみ, Chart応答せん断応力}
                    If ChartX IsNot Nothing AndAlso ChartX.ChartAreas.Count > 0 Then
                        Call Y軸範囲自動(ChartX)
                        Call X軸範囲自動(ChartX)
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any exception produces the same generic message; its details are not shown.
            MessageBox.Show("解析計算中にエラーが発生しました。", "計算エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Enabled = True
            Me.ボタンONOFF()
        End Try

    End Sub

#End Region

End Class
