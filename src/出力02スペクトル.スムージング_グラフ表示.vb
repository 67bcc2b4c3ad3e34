' The form's smoothing and chart-display logic. The trackbar and numeric box for each tab stay in
' step through paired link flags, and the recompute runs on mouse release or on a numeric change
' for the visible tab. That recompute rebuilds the smoothed result tables, extracts maxima,
' redraws the charts, reapplies axis ranges and refreshes the max tables. A shared isResizing
' flag, set by form resizing and tab switching, stops splitter syncing and tab-change recomputes
' from running while layout is changing. Axis-mode menu items and marker dialogs work on both
' chart groups through the same redraw and range helpers.
Option Explicit On

Imports System.Data
Imports System.Windows.Forms.DataVisualization.Charting.DataPointCollection
Imports NPOI.HPSF
Imports NPOI.XSSF.UserModel

Imports NPOI.SS.UserModel
Imports System.Math
Imports NPOI.HSSF.Util
Imports System.Threading.Tasks
Imports Microsoft.VisualBasic.FileIO

Partial Public Class 出力02スペクトル
    Inherits System.Windows.Forms.Form

#Region "関数, Subroutine 一覧"
    '① 平滑化+グラフ描画の処理

    ' Smoothing_γτ_Choice() : 平滑化選択処理 'by 加速度法 《追加》
    ' Smoothing_γτ() : 平滑化処理 'by 加速度法 《追加》

    ' SplitContainerUa_SplitterMoved() : SplitContainerUaの大きさが変わった時 'by 仮置き
    ' SplitContainerUv_SplitterMoved() : SplitContainerUvの大きさが変わった時 'by 仮置き
    ' SplitContainerUd_SplitterMoved() : SplitContainerUdの大きさが変わった時 'by 仮置き 
    ' SplitContainerγ_SplitterMoved() : SplitContainerγの大きさが変わった時 'by 仮置き
    ' SplitContainerτ_SplitterMoved() : SplitContainerτの大きさが変わった時 'by 仮置き
    ' 出力02スペクトル_ResizeBegin() : フォームが大きさが変わる直前 'by 仮置き
    ' 出力02スペクトル_ResizeEnd() : フォームが大きさが変わった直後 'by 仮置き
    ' TabControl1_Selecting() : 別のタブが選択される直前 'by 仮置き
    ' TabControl1_SelectedIndexChanged_Resize() : 別のタブが選択された時 'by 仮置き
    ' 速度グラフY軸タイトルセット() : 速度グラフY軸タイトルセット 'by 仮置き
    ' Y軸対数目盛ToolStripMenuItem_Click() : Y軸の対数表示の切り替え 'by 加速度法
    ' X軸対数目盛ToolStripMenuItem_Click() : X軸の対数表示の切り替え 'by 加速度法
    ' 周波数f表示ToolStripMenuItem_Click() : 横軸の周波数表示の切り替え 'by 加速度法
    ' 周期T表示ToolStripMenuItem_Click() : 横軸の周期表示の切り替え 'by 加速度法

    ' ラベル表示桁() : ラベル表示の書式文字列を求める

    ' TrackBarスムージングavd_ValueChanged() : TrackBarスムージングavd_ValueChanged 'by 仮置き
    ' TrackBarスムージングγτ_ValueChanged() : TrackBarスムージングγτ_ValueChanged 'by 仮置き
    ' TrackBarスムージングavd_MouseUp() : TrackBarスムージングavd_MouseUp 'by 仮置き
    ' TrackBarスムージングγτ_MouseUp() : TrackBarスムージングγτ_MouseUp 'by 仮置き
    ' NUDスムージングavd_ValueChanged() : NUDスムージングavd_ValueChanged 'by 仮置き
    ' NUDスムージングγτ_ValueChanged() : NUDスムージングγτ_ValueChanged 'by 仮置き
    ' UpdateSmoothingProcess_avd() : 平滑化処理の更新 'by 仮置き
    ' UpdateSmoothingProcess_γτ() : 平滑化処理の更新 'by 仮置き
    ' TabControl1_SelectedIndexChanged() : TabControlの選択が変更されたときの処理 'by 仮置き
    ' BTマーカー表示Uavd_Click() : マーカー表示ボタンクリック時の処理
    ' BTマーカー表示γτ_Click() : マーカー表示ボタンクリック時の処理
    ' グラフマーカー表示FormDataChanged() : グラフマーカー表示フォームからのデータ変更通知を受け取る

#End Region

#Region "関数, Subroutine"

    '' ------------------------------------------------------------------------------------------
    '' ◆「平滑化+グラフ描画＋凡例選択」の処理(γτグラフ用)  'by 加速度法 《追加》
    '' ------------------------------------------------------------------------------------------
    Private Sub Smoothing_γτ_Choice(ByVal NN As Integer, ByVal 平滑化周波数 As Double, ByVal dt As Double)
        ' N : 時刻歴波形の数
        ' 平滑化波形①～④の個数を決める
        Dim 平滑化波形γs(0)() As Double
        ' These parallel arrays start with one empty slot and are grown together with ReDim
        ' Preserve. Index 数 in each array always refers to the same selected case.
        Dim 平滑化波形τs(0)() As Double
        Dim 名称s(0) As String
        Dim 表示s(0) As Boolean
        ' Stays -1 when no combo yields a drawable case. The tables at the end are then not
        ' rebuilt, and DT結果γ and DT結果τ keep their previous contents.
        Dim 数 = -1 ' 平滑化波形の個数をカウントする用

        ' 方法Aの追加:層1追加分
        Dim 層1原波形数 As Integer = 0  ' 層1の原波形数（重複回避用）
        ' Offset into the shared case arrays. The γτ combos list only entries after the first
        ' 層1原波形数 cases, so their indexes are shifted by this amount. With no CB_Uavd_表示層1, or one
        ' with a single item, the offset is 0.
        If CB_Uavd_表示層1 IsNot Nothing Then
            層1原波形数 = Math.Max(0, CB_Uavd_表示層1.Items.Count - 1)
        End If

        ' CB_γτ_表示層1で選択(×)
        If CB_γτ_表示層1 IsNot Nothing AndAlso CB_γτ_表示層1.SelectedIndex > 0 Then
            ' Index 0 of the combo is the no-selection entry, so it is excluded by the > 0 test
            ' and removed by the -1. Example: CB_Uavd_表示層1 has 4 items, so the offset is 3;
            ' SelectedIndex 2 gives 2-1+3 = 4, labelled "ケース5".
            Dim selectedResultIndex = CB_γτ_表示層1.SelectedIndex - 1 + 層1原波形数
            ' 層番号を取得（表示ケース名表記への置き換え用）
            If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing _
           AndAlso selectedResultIndex < 層ケース(1).Length Then
                ' 層ケース(1) maps each case index to a layer number. Only cases whose layer is below
                ' 層数 are smoothed; other selections are silently dropped.
                Dim layerNumber As Integer = 層ケース(1)(selectedResultIndex)
                If layerNumber <= 層数 - 1 Then
                    数 += 1
                    ' Each ReDim Preserve grows an array by one and keeps earlier entries. A null
                    ' source spectrum gets an empty array rather than Nothing, so the table
                    ' builder always receives an array in that slot.
                    ReDim Preserve 平滑化波形γs(数)
                    平滑化波形γs(数) = If(cCγ(selectedResultIndex) IsNot Nothing, 平滑化_ラグウインドウF(cCγ(selectedResultIndex), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                    ReDim Preserve 平滑化波形τs(数)
                    平滑化波形τs(数) = If(cCτ(selectedResultIndex) IsNot Nothing, 平滑化_ラグウインドウF(cCτ(selectedResultIndex), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                    ReDim Preserve 名称s(数)
                    名称s(数) = "ケース" & (selectedResultIndex + 1).ToString()
                    ReDim Preserve 表示s(数)
                    表示s(数) = True
                End If
            End If
        End If

        ' CB_γτ_表示層2で選択
        If CB_γτ_表示層2 IsNot Nothing AndAlso CB_γτ_表示層2.SelectedIndex > 0 Then
            ' Same steps as the first combo. A second choice equal to the first is skipped so that
            ' one case is not drawn twice. This combo is only considered when CB_γτ_表示層1 exists.
            Dim selectedResultIndex = CB_γτ_表示層2.SelectedIndex - 1 + 層1原波形数
            ' 項目が異なっていればグラフに表示
            If CB_γτ_表示層1 IsNot Nothing AndAlso CB_γτ_表示層2.SelectedIndex <> CB_γτ_表示層1.SelectedIndex Then
                ' 層番号を取得
                If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing _
               AndAlso selectedResultIndex < 層ケース(1).Length Then
                    Dim layerNumber As Integer = 層ケース(1)(selectedResultIndex)
                    If layerNumber <= 層数 - 1 Then
                        数 += 1
                        ReDim Preserve 平滑化波形γs(数)
                        平滑化波形γs(数) = If(cCγ(selectedResultIndex) IsNot Nothing, 平滑化_ラグウインドウF(cCγ(selectedResultIndex), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                        ReDim Preserve 平滑化波形τs(数)
                        平滑化波形τs(数) = If(cCτ(selectedResultIndex) IsNot Nothing, 平滑化_ラグウインドウF(cCτ(selectedResultIndex), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                        ReDim Preserve 名称s(数)
                        名称s(数) = "ケース" & (selectedResultIndex + 1).ToString()
                        ReDim Preserve 表示s(数)
                        表示s(数) = True
                    End If
                End If
            End If
        End If

        ' CB_γτ_表示層3で選択
        If CB_γτ_表示層3 IsNot Nothing AndAlso CB_γτ_表示層3.SelectedIndex > 0 Then
            ' The third combo is added only if it differs from both earlier combos. Both earlier
            ' combos must exist for it to be considered at all.
            Dim selectedResultIndex = CB_γτ_表示層3.SelectedIndex - 1 + 層1原波形数
            ' 項目が異なっていればグラフに表示
            If CB_γτ_表示層1 IsNot Nothing AndAlso CB_γτ_表示層2 IsNot Nothing _
           AndAlso CB_γτ_表示層3.SelectedIndex <> CB_γτ_表示層1.SelectedIndex _
           AndAlso CB_γτ_表示層3.SelectedIndex <> CB_γτ_表示層2.SelectedIndex Then
                ' 層番号を取得
                If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing _
               AndAlso selectedResultIndex < 層ケース(1).Length Then
                    Dim layerNumber As Integer = 層ケース(1)(selectedResultIndex)
                    If layerNumber <= 層数 - 1 Then
                        数 += 1
                        ReDim Preserve 平滑化波形γs(数)
                        平滑化波形γs(数) = If(cCγ(selectedResultIndex) IsNot Nothing, 平滑化_ラグウインドウF(cCγ(selectedResultIndex), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                        ReDim Preserve 平滑化波形τs(数)
                        平滑化波形τs(数) = If(cCτ(selectedResultIndex) IsNot Nothing, 平滑化_ラグウインドウF(cCτ(selectedResultIndex), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                        ReDim Preserve 名称s(数)
                        名称s(数) = "ケース" & (selectedResultIndex + 1).ToString()
                        ReDim Preserve 表示s(数)
                        表示s(数) = True
                    End If
                End If
            End If
        End If


        If 数 >= 0 Then

            '①平滑化後の規格化したデータテーブルへの格納

            DT結果γ = CDataTableフーリエスペクトル用("DTスペクトル_結果γ", 名称s, 表示s, 列T, 列f, 平滑化波形γs)
            ' The strain and stress tables are built from the same names and visibility flags.
            ' Their columns therefore line up case for case.
            DT結果τ = CDataTableフーリエスペクトル用("DTスペクトル_結果τ", 名称s, 表示s, 列T, 列f, 平滑化波形τs)

            ' Fixed pair order: strain table first, stress table second. Code that indexes DT_γτs
            ' relies on this order.
            DT_γτs = {DT結果γ, DT結果τ}

        End If
    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆「平滑化+グラフ描画 」の処理(γτグラフ用)  'by 加速度法 《追加》
    '' ------------------------------------------------------------------------------------------
    Private Sub Smoothing_γτ(ByVal NN As Integer, ByVal DirectionSetting As Integer, ByVal 平滑化周波数 As Double, ByVal dt As Double)
        ' UB :平滑化波形の数

        If 層ケース IsNot Nothing AndAlso 層ケース.Length >= 2 AndAlso 層ケース(1) IsNot Nothing Then
            ' Unlike Smoothing_γτ_Choice, this smooths every case listed in 層ケース(1), not just the
            ' combo selections. UB is that case count. Nothing runs when 層ケース is missing or has
            ' fewer than two rows.
            Dim UB As Integer = UBound(層ケース(1)) + 1

            ' Sized to exactly UB slots, so each Parallel.For index 0..UB-1 has its own
            ' preallocated slot and no resizing happens during the loop.
            Dim 平滑化波形γs(UB - 1)() As Double, 平滑化波形τs(UB - 1)() As Double
            Dim 層Numbers As Integer() = 層ケース(0)
            ' Each parallel iteration writes only its own slot of the two result arrays, so the
            ' writes never overlap. cCγ and cCτ are indexed by case, like cCa, cCv and cCd.

            '①平滑化後の規格化したデータテーブルへの格納
            Parallel.For(0, UB, Sub(数)
                                    平滑化波形γs(数) = If(cCγ(数) IsNot Nothing, 平滑化_ラグウインドウF(cCγ(数), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                                    平滑化波形τs(数) = If(cCτ(数) IsNot Nothing, 平滑化_ラグウインドウF(cCτ(数), NN, dt, 平滑化周波数), System.Array.Empty(Of Double))
                                End Sub)


            ' Column names come from ケース名 and visibility from 列考慮γτ, so those arrays must line up
            ' with the UB smoothed spectra.
            DT結果γ = CDataTableフーリエスペクトル用("DTスペクトル_結果γ", ケース名, 列考慮γτ, 列T, 列f, 平滑化波形γs)
            DT結果τ = CDataTableフーリエスペクトル用("DTスペクトル_結果τ", ケース名, 列考慮γτ, 列T, 列f, 平滑化波形τs)

            ' Same strain-then-stress order as in Smoothing_γτ_Choice.
            DT_γτs = {DT結果γ, DT結果τ}
        End If


    End Sub


    '' ------------------------------------------------------------------------------------------
    '' ◆SplitContainerUaの大きさが変わった時 (仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub SplitContainerUa_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUa.SplitterMoved

        ' Setting another container's SplitterDistance raises that container's SplitterMoved. The
        ' flag makes those nested events return at once instead of syncing back and forth. It is
        ' also True during form resizing and tab switching, so splitter moves caused by layout are
        ' not copied.
        If Not isResizing Then  ' ★追加
            Try
                isResizing = True

                ' 同じ位置を維持するため、他のSplitContainerも調整
                Dim newDistance As Integer = SplitContainerUa.SplitterDistance

                ' 水平方向のSplitContainerの場合
                If SplitContainerUv IsNot Nothing Then
                    ' A distance is copied only when it fits the target's allowed range,
                    ' Panel1MinSize to Width - Panel2MinSize. Example: Width 600 with
                    ' Panel2MinSize 25 accepts up to 575. Out-of-range values are skipped rather
                    ' than forced onto the control.
                    If newDistance >= SplitContainerUv.Panel1MinSize AndAlso newDistance <= SplitContainerUv.Width - SplitContainerUv.Panel2MinSize Then
                        SplitContainerUv.SplitterDistance = newDistance
                    End If
                End If

                If SplitContainerUd IsNot Nothing Then
                    If newDistance >= SplitContainerUd.Panel1MinSize AndAlso newDistance <= SplitContainerUd.Width - SplitContainerUd.Panel2MinSize Then
                        SplitContainerUd.SplitterDistance = newDistance
                    End If
                End If

            Finally
                ' In Finally so that the guard is cleared even if setting a distance throws;
                ' otherwise all later syncing would stop.
                isResizing = False  ' ★追加
            End Try
        End If

    End Sub


    '' ------------------------------------------------------------------------------------------
    '' ◆SplitContainerUvの大きさが変わった時 (仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub SplitContainerUv_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUv.SplitterMoved

        ' Mirror of the Ua handler: the velocity splitter position is pushed to the acceleration
        ' and displacement containers.
        If Not isResizing Then  ' ★追加
            Try
                isResizing = True

                ' 同じ位置を維持するため、他のSplitContainerも調整
                Dim newDistance As Integer = SplitContainerUv.SplitterDistance

                ' 水平方向のSplitContainerの場合
                If SplitContainerUa IsNot Nothing Then
                    If newDistance >= SplitContainerUa.Panel1MinSize AndAlso newDistance <= SplitContainerUa.Width - SplitContainerUa.Panel2MinSize Then
                        SplitContainerUa.SplitterDistance = newDistance
                    End If
                End If

                If SplitContainerUd IsNot Nothing Then
                    If newDistance >= SplitContainerUd.Panel1MinSize AndAlso newDistance <= SplitContainerUd.Width - SplitContainerUd.Panel2MinSize Then
                        SplitContainerUd.SplitterDistance = newDistance
                    End If
                End If


            Finally
                isResizing = False  ' ★追加
            End Try
        End If

    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆SplitContainerUdの大きさが変わった時 (仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub SplitContainerUd_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUd.SplitterMoved

        ' Mirror of the Ua handler: the displacement splitter position is pushed to the
        ' acceleration and velocity containers.
        If Not isResizing Then  ' ★追加
            Try
                isResizing = True

                ' 同じ位置を維持するため、他のSplitContainerも調整
                Dim newDistance As Integer = SplitContainerUd.SplitterDistance

                ' 水平方向のSplitContainerの場合
                If SplitContainerUa IsNot Nothing Then
                    If newDistance >= SplitContainerUa.Panel1MinSize AndAlso newDistance <= SplitContainerUa.Width - SplitContainerUa.Panel2MinSize Then
                        SplitContainerUa.SplitterDistance = newDistance
                    End If
                End If

                If SplitContainerUv IsNot Nothing Then
                    If newDistance >= SplitContainerUv.Panel1MinSize AndAlso newDistance <= SplitContainerUv.Width - SplitContainerUv.Panel2MinSize Then
                        SplitContainerUv.SplitterDistance = newDistance
                    End If
                End If

            Finally
                isResizing = False  ' ★追加
            End Try
        End If


    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆SplitContainerγの大きさが変わった時 (仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub SplitContainerγ_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerγ.SplitterMoved

        ' Only the strain and stress containers are linked, and they mirror each other in both
        ' directions.
        If Not isResizing Then  ' ★追加
            Try
                isResizing = True


                ' 同じ位置を維持するため、他のSplitContainerも調整
                Dim newDistance As Integer = SplitContainerγ.SplitterDistance


                ' 水平方向のSplitContainerの場合
                If SplitContainerτ IsNot Nothing Then
                    If newDistance >= SplitContainerτ.Panel1MinSize AndAlso newDistance <= SplitContainerτ.Width - SplitContainerτ.Panel2MinSize Then
                        SplitContainerτ.SplitterDistance = newDistance
                    End If
                End If


            Finally
                isResizing = False  ' ★追加
            End Try
        End If


    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆SplitContainerτの大きさが変わった時 (仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub SplitContainerτ_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerτ.SplitterMoved

        If Not isResizing Then  ' ★追加
            Try
                isResizing = True


                ' 同じ位置を維持するため、他のSplitContainerも調整
                Dim newDistance As Integer = SplitContainerτ.SplitterDistance


                ' 水平方向のSplitContainerの場合
                If SplitContainerγ IsNot Nothing Then
                    If newDistance >= SplitContainerγ.Panel1MinSize AndAlso newDistance <= SplitContainerγ.Width - SplitContainerγ.Panel2MinSize Then
                        SplitContainerγ.SplitterDistance = newDistance
                    End If
                End If


            Finally
                isResizing = False  ' ★追加
            End Try
        End If


    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆フォームが大きさが変わる直前(仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub 出力02スペクトル_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Held True for the whole drag. Splitter events from the layout pass are not propagated,
        ' and the tab-change recompute is skipped meanwhile.
        isResizing = True

    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆フォームが大きさが変わった直後(仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub 出力02スペクトル_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Re-enables splitter syncing once the user finishes resizing.
        isResizing = False

    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆nTabControlの別のタブが選択される直前の処理(仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub TabControl1_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Selecting
        ' Set before the tab changes and cleared in TabControl1_SelectedIndexChanged_Resize. This
        ' blocks splitter syncing caused by the layout change.
        isResizing = True

    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆nTabControlの別のタブが選択された時の処理(仮置き)
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub TabControl1_SelectedIndexChanged_Resize(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Both this handler and TabControl1_SelectedIndexChanged handle SelectedIndexChanged. The
        ' latter exits while isResizing is True, so this reset must happen before it runs for the
        ' new tab's smoothing refresh to occur.
        isResizing = False

    End Sub

    ''' <summary>
    ''' Sets the velocity chart's Y-axis title from the first row of the analysis output settings.
    ''' Only the values "絶対" and "相対" change the title; any other value, a DBNull, or a missing
    ''' column, table or chart area leaves the title as it is.
    ''' </summary>
    Private Sub 速度グラフY軸タイトルセット()

        ' ■ Y軸タイトル設定
        If My.Forms.m_TOP画面 IsNot Nothing AndAlso TOP画面.DS1 IsNot Nothing _
            AndAlso TOP画面.DS1.DT詳細設定_解析出力設定 IsNot Nothing _
            AndAlso TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count > 0 Then

            Dim DR As DataRow = TOP画面.DS1.DT詳細設定_解析出力設定(0)

            '速度相対絶対
            If DR.Table.Columns.Contains("速度相対絶対") AndAlso Not IsDBNull(DR("速度相対絶対")) Then
                ' The value is compared as text, so it must match exactly, without surrounding
                ' spaces.
                Dim 速度相対絶対 As String = DR("速度相対絶対").ToString()

                If ChartスペクトルUv IsNot Nothing AndAlso ChartスペクトルUv.ChartAreas IsNot Nothing AndAlso ChartスペクトルUv.ChartAreas.Count > 0 Then

                    Select Case 速度相対絶対
                        Case "絶対"
                            ChartスペクトルUv.ChartAreas(0).AxisY.Title = "絶対速度" + System.Environment.NewLine + "フーリエスペクトル" + System.Environment.NewLine + "（m）"

                        Case "相対"
                            ChartスペクトルUv.ChartAreas(0).AxisY.Title = "相対速度" + System.Environment.NewLine + "フーリエスペクトル" + System.Environment.NewLine + "（m）"
                    End Select

                End If


            End If
        End If


    End Sub


    '' ------------------------------------------------------------------------------------------
    '' ◆Y軸の対数表示の切り替え
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub Y軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y軸対数目盛ToolStripMenuItem.Click

        ' Toggles the stored Y log flag from the menu check state. Both chart groups are then
        ' redrawn so that every chart picks up the new scale.
        If Y軸対数目盛ToolStripMenuItem IsNot Nothing Then
            ' 反転
            Y軸対数目盛ToolStripMenuItem.Checked = Not Y軸対数目盛ToolStripMenuItem.Checked
            Y軸対数表示 = Y軸対数目盛ToolStripMenuItem.Checked

            グラフ作図Uavd()
            グラフ作図γτ()

            ' Ranges are reapplied after redrawing using the previously stored max/min, so
            ' toggling the scale keeps the user's current zoom on all charts.
            Y軸範囲セット_既存maxmin_全Uavdグラフ()
            X軸範囲セット_既存maxmin_全Uavdグラフ()
            Y軸範囲セット_既存maxmin_全γτグラフ()
            X軸範囲セット_既存maxmin_全γτグラフ()

        End If
    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆X軸の対数表示の切り替え
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub X軸対数目盛ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X軸対数目盛ToolStripMenuItem.Click

        ' Same sequence as the Y toggle, driven by the X log flag.
        If X軸対数目盛ToolStripMenuItem IsNot Nothing Then
            ' 反転
            X軸対数目盛ToolStripMenuItem.Checked = Not X軸対数目盛ToolStripMenuItem.Checked
            X軸対数表示 = X軸対数目盛ToolStripMenuItem.Checked

            グラフ作図Uavd()
            グラフ作図γτ()

            Y軸範囲セット_既存maxmin_全Uavdグラフ()
            X軸範囲セット_既存maxmin_全Uavdグラフ()
            Y軸範囲セット_既存maxmin_全γτグラフ()
            X軸範囲セット_既存maxmin_全γτグラフ()

        End If
    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆横軸の周波数表示の切り替え
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub 周波数f表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周波数f表示ToolStripMenuItem.Click

        If 周波数f表示ToolStripMenuItem IsNot Nothing AndAlso 周期T表示ToolStripMenuItem IsNot Nothing Then
            ' The mode changes only when frequency is not already active. Clicking the checked
            ' item does nothing, so exactly one of the two items stays checked.
            If 周波数f表示ToolStripMenuItem.Checked = False Then

                ' "f" and "T" are the only values the marker buttons accept; any other value makes
                ' them return without opening a dialog.
                X軸TorF表示 = "f"
                周波数f表示ToolStripMenuItem.Checked = True
                周期T表示ToolStripMenuItem.Checked = False

                グラフ作図Uavd()
                グラフ作図γτ()

                Y軸範囲セット_既存maxmin_全Uavdグラフ()
                Y軸範囲セット_既存maxmin_全γτグラフ()

                ' Y ranges keep their stored limits, but X limits are recomputed because the
                ' horizontal quantity itself has changed.
                X軸範囲セット_新規maxmin_全グラフ()

                表f(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_f)
                表f(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max_f)

            End If

        End If

    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆横軸の周期表示の切り替え
    '' 
    '' ------------------------------------------------------------------------------------------
    Private Sub 周期T表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 周期T表示ToolStripMenuItem.Click

        If 周波数f表示ToolStripMenuItem IsNot Nothing AndAlso 周期T表示ToolStripMenuItem IsNot Nothing Then
            ' Mirror of the frequency handler. It acts only when period mode is not already
            ' checked, and then sets X軸TorF表示 to "T".
            If 周期T表示ToolStripMenuItem.Checked = False Then

                X軸TorF表示 = "T"
                周波数f表示ToolStripMenuItem.Checked = False
                周期T表示ToolStripMenuItem.Checked = True

                グラフ作図Uavd()
                グラフ作図γτ()

                Y軸範囲セット_既存maxmin_全Uavdグラフ()
                Y軸範囲セット_既存maxmin_全γτグラフ()

                X軸範囲セット_新規maxmin_全グラフ()

                表f(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_f)
                表f(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max_f)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns a numeric format string for axis labels from a fifth of the maximum value. Its
    ''' decimal places grow as that step gets smaller.
    ''' </summary>
    Private Shared Function ラベル表示桁(ByVal ValueMax As Double) As String


        ' Non-finite or non-positive maxima get a one-decimal default, so the exponent parsing
        ' below never sees NaN, infinity or a log of zero.
        If Double.IsNaN(ValueMax) OrElse Double.IsInfinity(ValueMax) OrElse ValueMax <= 0 Then
            Return "0.0"
        End If

        ' Formats the step in scientific notation and splits off the exponent. Example: 0.03/5 =
        ' 0.006 gives "6.0e-003", whose parts are "6.0" and "-003".
        Dim BuValueMax As String() = (ValueMax / 5.0).ToString("0.0e+000").Split("e"c)

        ' Guards against a formatted string without an "e" part.
        If BuValueMax.Length < 2 Then Return "0"

        Dim ordersOfMagnitude As Integer

        ' TryParse accepts the leading sign, so "-003" gives -3 and "+001" gives 1.
        If Int32.TryParse(BuValueMax(1), ordersOfMagnitude) Then
            Select Case ordersOfMagnitude
                Case Is < 0
                    ' One zero per negative order of magnitude. Example: exponent -3 gives
                    ' "0.000", and a maximum of 2 (step 0.4, exponent -1) gives "0.0". Steps of 10
                    ' or more (exponent ≥ 1), as from a maximum of 100, fall to "0".
                    Return "0." & StrDup(0 - ordersOfMagnitude, "0"c)
                Case 0
                    Return "0.0"
                Case Else
                    Return "0"
            End Select
        End If

        Return "0"


    End Function


    ''' <summary>
    ''' Dragging only mirrors the value into the numeric box and the shared frequency; it does not
    ''' recompute. The smoothing itself runs in the MouseUp handler, so it is not repeated for every
    ''' tick.
    ''' </summary>
    Private Sub TrackBarスムージングavd_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarスムージングavd.ValueChanged

        ' The link flags stop ping-pong between the paired controls. Clearing 連動_NUDスムージング makes
        ' the numeric box's ValueChanged, raised by the assignment below, return without doing
        ' anything.
        If 連動_TrackBarスムージング AndAlso NUDスムージングavd IsNot Nothing Then

            連動_NUDスムージング = False
            ' The value is clamped to the numeric box's Minimum and Maximum before being written
            ' back to both controls. Example: trackbar 120 with NUD Maximum 100 stores 100 in
            ' both.
            Try
                平滑化周波数 = Min(Max(TrackBarスムージングavd.Value, NUDスムージングavd.Minimum), NUDスムージングavd.Maximum)
                NUDスムージングavd.Value = 平滑化周波数
                TrackBarスムージングavd.Value = 平滑化周波数

            Finally
                連動_NUDスムージング = True

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Strain/stress counterpart of the avd trackbar handler, clamped against NUDスムージングγτ.
    ''' </summary>
    Private Sub TrackBarスムージングγτ_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarスムージングγτ.ValueChanged

        If 連動_TrackBarスムージング AndAlso NUDスムージングγτ IsNot Nothing Then

            連動_NUDスムージング = False
            Try
                平滑化周波数 = Min(Max(TrackBarスムージングγτ.Value, NUDスムージングγτ.Minimum), NUDスムージングγτ.Maximum)
                NUDスムージングγτ.Value = 平滑化周波数
                TrackBarスムージングγτ.Value = 平滑化周波数

            Finally
                連動_NUDスムージング = True

            End Try

        End If
    End Sub


    ''' <summary>
    ''' Runs the recompute when the mouse is released on the trackbar. Keyboard changes raise
    ''' ValueChanged only and so do not recompute here.
    ''' </summary>
    Private Sub TrackBarスムージングavd_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarスムージングavd.MouseUp


        If NUDスムージングavd IsNot Nothing Then

            Dim NewValue As Double = Min(Max(TrackBarスムージングavd.Value, NUDスムージングavd.Minimum), NUDスムージングavd.Maximum)

            ' If the numeric box already holds the clamped value, nothing needs syncing, but the
            ' recompute still runs so that releasing the mouse always refreshes the charts.
            If NUDスムージングavd.Value = NewValue Then
                ' 値が変わらなかった場合でも処理を実行したい場合
                UpdateSmoothingProcess_avd()
            Else
                連動_NUDスムージング = False

                Try
                    ' マウスを離した時に値を更新
                    NUDスムージングavd.Value = NewValue
                    TrackBarスムージングavd.Value = NewValue

                Finally

                    連動_NUDスムージング = True
                End Try

                ' Runs after the link flag is restored, so later numeric-box edits are linked
                ' again.
                UpdateSmoothingProcess_avd()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Strain/stress counterpart of the avd MouseUp handler, ending in UpdateSmoothingProcess_γτ.
    ''' </summary>
    Private Sub TrackBarスムージングγτ_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarスムージングγτ.MouseUp

        If NUDスムージングγτ IsNot Nothing Then

            Dim NewValue As Double = Min(Max(TrackBarスムージングγτ.Value, NUDスムージングγτ.Minimum), NUDスムージングγτ.Maximum)

            If NUDスムージングγτ.Value = NewValue Then
                ' 値が変わらなかった場合でも処理を実行したい場合
                UpdateSmoothingProcess_γτ()
            Else
                連動_NUDスムージング = False

                Try
                    ' マウスを離した時に値を更新
                    NUDスムージングγτ.Value = NewValue
                    TrackBarスムージングγτ.Value = NewValue

                Finally
                    連動_NUDスムージング = True

                End Try

                UpdateSmoothingProcess_γτ()


            End If
        End If
    End Sub

    ''' <summary>
    ''' Typing or spinning the numeric box recomputes straight away, unlike the trackbar. The value
    ''' is clamped to the trackbar's range, so both controls end up holding the same number.
    ''' </summary>
    Private Sub NUDスムージングavd_ValueChanged(sender As Object, e As EventArgs) Handles NUDスムージングavd.ValueChanged

        ' Runs only when the link flag is set. Trackbar handlers clear it while they write this
        ' box, so their writes do not start a second recompute here.
        If 連動_NUDスムージング AndAlso TrackBarスムージングavd IsNot Nothing Then

            連動_TrackBarスムージング = False
            Try
                平滑化周波数 = Min(Max(NUDスムージングavd.Value, TrackBarスムージングavd.Minimum), TrackBarスムージングavd.Maximum)
                NUDスムージングavd.Value = 平滑化周波数
                TrackBarスムージングavd.Value = 平滑化周波数

            Finally
                連動_TrackBarスムージング = True
            End Try

            ' Tab index 0 holds the acceleration/velocity/displacement charts. Recomputing only
            ' when that tab is visible avoids work for hidden charts; the tab-change handler
            ' catches up later.
            If TabControl1 IsNot Nothing AndAlso TabControl1.SelectedIndex = 0 Then
                UpdateSmoothingProcess_avd()
            End If

        End If
    End Sub

    Private Sub NUDスムージングγτ_ValueChanged(sender As Object, e As EventArgs) Handles NUDスムージングγτ.ValueChanged

        If 連動_NUDスムージング AndAlso TrackBarスムージングγτ IsNot Nothing Then

            連動_TrackBarスムージング = False
            Try
                平滑化周波数 = Min(Max(NUDスムージングγτ.Value, TrackBarスムージングγτ.Minimum), TrackBarスムージングγτ.Maximum)
                NUDスムージングγτ.Value = 平滑化周波数
                TrackBarスムージングγτ.Value = 平滑化周波数

            Finally
                連動_TrackBarスムージング = True
            End Try

            ' Tab index 1 holds the strain/stress charts; the same visibility rule as the avd
            ' handler applies.
            If TabControl1 IsNot Nothing AndAlso TabControl1.SelectedIndex = 1 Then
                UpdateSmoothingProcess_γτ()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Central recompute for the acceleration/velocity/displacement tab, triggered by trackbar
    ''' release and numeric edits.
    ''' </summary>
    Private Sub UpdateSmoothingProcess_avd()

        ' Exits when the chart is missing, has no series, or its first three series are all empty,
        ' which means no spectra have been drawn yet to smooth.
        If ChartスペクトルUa Is Nothing _
            OrElse (ChartスペクトルUa.Series IsNot Nothing AndAlso ChartスペクトルUa.Series.Count = 0) _
            OrElse (ChartスペクトルUa.Series(0).Points.Count = 0 AndAlso ChartスペクトルUa.Series(1).Points.Count = 0 AndAlso ChartスペクトルUa.Series(2).Points.Count = 0) Then
            Exit Sub
        End If

        If TrackBarスムージングavd Is Nothing Then Exit Sub
        平滑化周波数 = TrackBarスムージングavd.Value
        ' The steps run in data order: the selected spectra are smoothed into the result tables,
        ' maxima are extracted from them, and then the charts, axis ranges, max and frequency
        ' tables and row coloring are refreshed from those results.
        Smoothing_avd_Choice(NN, 平滑化周波数, dt)

        最大値抽出avd_Choice()

        グラフ作図Uavd()

        Y軸範囲セット_既存maxmin_全Uavdグラフ()
        X軸範囲セット_既存maxmin_全Uavdグラフ()

        表Max(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max)
        表f(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_f)

        表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)

    End Sub

    ''' <summary>
    ''' Strain/stress counterpart of UpdateSmoothingProcess_avd, gated on the strain chart having
    ''' drawn points.
    ''' </summary>
    Private Sub UpdateSmoothingProcess_γτ()

        If Chartスペクトルγ Is Nothing _
            OrElse (Chartスペクトルγ.Series IsNot Nothing AndAlso Chartスペクトルγ.Series.Count = 0) _
            OrElse (Chartスペクトルγ.Series(0).Points.Count = 0 AndAlso Chartスペクトルγ.Series(1).Points.Count = 0 AndAlso Chartスペクトルγ.Series(2).Points.Count = 0) Then
            Exit Sub
        End If

        If TrackBarスムージングγτ Is Nothing Then Exit Sub
        平滑化周波数 = TrackBarスムージングγτ.Value
        Smoothing_γτ_Choice(NN, 平滑化周波数, dt)

        最大値抽出γτ_Choice()

        グラフ作図γτ()

        Y軸範囲セット_既存maxmin_全γτグラフ()
        X軸範囲セット_既存maxmin_全γτグラフ()

        表Max(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max)
        表f(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max_f)

        表着色(DGV_γτs, CB_γτs, CHART_γτs)


    End Sub

    ''' <summary>
    ''' On a tab switch the other tab's smoothing value is carried over, clamped to this tab's
    ''' trackbar range, and this tab's spectra are recomputed so both tabs share one smoothing
    ''' frequency.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' フォームサイズ変更中または設定変更中の場合は処理をスキップ
        If TabControl1 Is Nothing OrElse isResizing OrElse isProgrammaticChange_NUDスムージング Then Exit Sub


        ' Index 0 is the acceleration/velocity/displacement tab, and every other index takes the
        ' strain/stress branch below.
        If TabControl1.SelectedIndex = 0 Then

            ' The value is read from the strain/stress numeric box, the tab being left, and
            ' applied to this tab's trackbar. Example: γτ box 3.0 with trackbar range 1 to 10 sets
            ' 3.
            If NUDスムージングavd IsNot Nothing AndAlso TrackBarスムージングavd IsNot Nothing Then
                平滑化周波数 = Min(Max(NUDスムージングγτ.Value, TrackBarスムージングavd.Minimum), TrackBarスムージングavd.Maximum)
                TrackBarスムージングavd.Value = 平滑化周波数

                ' Recomputes only when the result table has rows and more than two columns, so a
                ' tab without computed spectra is not processed.
                If DT結果Ua IsNot Nothing AndAlso DT結果Ua.Rows.Count <> 0 AndAlso DT結果Ua.Columns.Count > 2 Then
                    Smoothing_avd_Choice(NN, 平滑化周波数, dt)

                    最大値抽出avd_Choice()

                    グラフ作図Uavd()

                    Y軸範囲セット_既存maxmin_全Uavdグラフ()
                    X軸範囲セット_既存maxmin_全Uavdグラフ()

                    表Max(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max)
                    表f(DGV_Uavds, DTスペクトル_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_f)

                    表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)

                End If
            End If

            ' Prevents the strain/stress branch from also running for tab 0.
            Exit Sub

        End If


        ' Mirror of the tab-0 branch: the acceleration-side numeric value is clamped into the
        ' strain/stress trackbar and, if DT結果γ has data, the strain/stress spectra are recomputed.
        If NUDスムージングγτ IsNot Nothing AndAlso TrackBarスムージングγτ IsNot Nothing Then
            平滑化周波数 = Min(Max(NUDスムージングavd.Value, TrackBarスムージングγτ.Minimum), TrackBarスムージングγτ.Maximum)
            TrackBarスムージングγτ.Value = 平滑化周波数

            If DT結果γ IsNot Nothing AndAlso DT結果γ.Rows.Count <> 0 AndAlso DT結果γ.Columns.Count > 2 Then

                Smoothing_γτ_Choice(NN, 平滑化周波数, dt)

                最大値抽出γτ_Choice()

                グラフ作図γτ()

                Y軸範囲セット_既存maxmin_全γτグラフ()
                X軸範囲セット_既存maxmin_全γτグラフ()

                表Max(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max)
                表f(DGV_γτs, DTスペクトル_最大値γτ, DTケース名γτ, Fields_γτ_Max_f)

                表着色(DGV_γτs, CB_γτs, CHART_γτs)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the marker dialog for the acceleration/velocity/displacement charts and applies any
    ''' edits through the DataChanged event while the dialog is open.
    ''' </summary>
    Private Sub BTマーカー表示Uavd_Click(sender As Object, e As EventArgs) Handles BTマーカー表示Uavd.Click

        ' 表示用ヘッダーテキスト
        Dim 新しヘッダテキスト() As String = New String() {"ケース名",
                                                      "-加速度グラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)",
                                                      "-速度グラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)",
                                                      "-変位グラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)",
                                                      "-加速度グラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)",
                                                      "-速度グラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)",
                                                      "-変位グラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)"
                                                      }

        ' A visibility mask with one flag per header. Position 0 is the case name, 1–3 are the
        ' period columns and 4–6 are the frequency columns, so only the current axis mode's
        ' columns are shown.
        Dim 追加列名 As Boolean()

        ' 横軸の周期表示か周波数表示かで表示対象設定
        Select Case X軸TorF表示
            Case "T" ' 横軸の周期表示
                追加列名 = New Boolean() {True, True, True, True, False, False, False}

            Case "f" ' 横軸の周波数表示
                追加列名 = New Boolean() {True, False, False, False, True, True, True}

            Case Else
                Exit Sub

        End Select

        ' Checked after the mode test, so an unknown mode or missing marker table opens nothing.
        If DTグラフマーカーUavd Is Nothing Then Exit Sub

        ' The dialog is modal, and Using disposes it when ShowDialog returns.
        Using マーカーForm As New グラフマーカー表示(DTグラフマーカーUavd, 追加列名, 新しヘッダテキスト)

            Try
                ' DataChangedイベントを購読
                AddHandler マーカーForm.DataChanged, AddressOf グラフマーカー表示FormDataChanged
                マーカーForm.ShowDialog(Me)
            Finally
                ' Detaching in Finally means the disposed dialog no longer holds a reference to
                ' this form's handler, even if ShowDialog throws.
                RemoveHandler マーカーForm.DataChanged, AddressOf グラフマーカー表示FormDataChanged
            End Try

        End Using
    End Sub

    ''' <summary>
    ''' Strain/stress version of the marker dialog. It follows the same pattern with five columns.
    ''' </summary>
    Private Sub BTマーカー表示γτ_Click(sender As Object, e As EventArgs) Handles BTマーカー表示γτ.Click

        ' 表示用ヘッダーテキスト
        Dim 新しヘッダテキスト() As String = New String() {"ケース名",
                                                             "-ひずみグラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)",
                                                      "-応力グラフ-" & Environment.NewLine & "周期" & Environment.NewLine & "(s)",
                                                             "-ひずみグラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)",
                                                      "-応力グラフ-" & Environment.NewLine & "周波数" & Environment.NewLine & "(Hz)"
                                                      }

        ' Position 0 is the case name, 1–2 are period columns and 3–4 are frequency columns.
        Dim 追加列名 As Boolean()

        ' 横軸の周期表示か周波数表示かで表示対象設定
        Select Case X軸TorF表示
            Case "T" ' 横軸の周期表示
                追加列名 = New Boolean() {True, True, True, False, False}

            Case "f" ' 横軸の周波数表示
                追加列名 = New Boolean() {True, False, False, True, True}

            Case Else
                Exit Sub

        End Select

        If DTグラフマーカーγτ Is Nothing Then Exit Sub

        Using マーカーForm As New グラフマーカー表示(DTグラフマーカーγτ, 追加列名, 新しヘッダテキスト)

            Try
                AddHandler マーカーForm.DataChanged, AddressOf グラフマーカー表示FormDataChanged
                マーカーForm.ShowDialog(Me)
            Finally
                RemoveHandler マーカーForm.DataChanged, AddressOf グラフマーカー表示FormDataChanged
            End Try

        End Using
    End Sub

    '' ------------------------------------------------------------------------------------------
    '' ◆グラフマーカー表示フォームからのデータ変更通知を受け取る処理
    '' ------------------------------------------------------------------------------------------
    Private Sub グラフマーカー表示FormDataChanged(sender As Object, DT2 As DataTable)
        ' Both marker dialogs share this handler. A null table or missing tab control ignores the
        ' notification.
        If DT2 Is Nothing Then Exit Sub
        If TabControl1 Is Nothing Then Exit Sub

        ' The target is chosen by the currently selected tab rather than by the sender. This works
        ' because each dialog is modal and opened from its own tab.
        If TabControl1.SelectedIndex = 0 Then
            ' A copy is stored so that later edits to the dialog's table do not change the stored
            ' marker table before the next notification.
            DTグラフマーカーUavd = DT2.Copy
            グラフマーカー描画("Uavd")

        Else
            DTグラフマーカーγτ = DT2.Copy
            グラフマーカー描画("γτ")

        End If
    End Sub


#End Region

End Class
