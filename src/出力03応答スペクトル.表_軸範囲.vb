Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Public Class 出力03応答スペクトル
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three charts are drawn with the same combos and axis flags. The markers are drawn last,
    ''' so they are added after all three line charts.
    ''' </summary>
    Private Sub グラフ作図Uavd()

        グラフ作図共通(Chart応答スペクトルUa, DT結果Ua, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        グラフ作図共通(Chart応答スペクトルUv, DT結果Uv, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)
        グラフ作図共通(Chart応答スペクトルUd, DT結果Ud, DTケース名, CBs, X軸TorF表示, X軸対数表示, Y軸対数表示, True, True)

        グラフマーカー描画()

    End Sub

    ''' <summary>
    ''' Each grid gets one row per damping value of each usable case row. The first row carries the
    ''' label 層n:symbol; for example, damping {2,5} gives rows "2.0%" and "5.0%". GridCount doubles
    ''' as the row index into DT応答スペクトル_最大値, so that table's rows must follow the same
    ''' case-then-damping order. The extra damping rows are added only when the first row's maximum
    ''' exists.
    ''' </summary>
    Private Sub 表Max(ByVal DGVs As DataGridView(), ByVal MAX列名() As String, リスト名付加記号 As String())

        For i As Integer = 0 To UBound(DGVs)
            DGVs(i).Rows.Clear()
        Next
        If 減衰ケース IsNot Nothing AndAlso 減衰ケース.Length <> 0 AndAlso 層ケース(0) IsNot Nothing AndAlso 層ケース(1) IsNot Nothing Then
            For i As Integer = 0 To UBound(DGVs)
                Dim GridCount As Integer = -1
                For row As Integer = 0 To UBound(減衰ケース)
                    If row < 層ケース(0).Length AndAlso row < 層ケース(1).Length AndAlso 減衰ケース(row) IsNot Nothing AndAlso 減衰ケース(row).Length <> 0 Then

                        DGVs(i).Rows.Add()
                        GridCount += 1

                        ' リスト名付加記号(0) is used when 層ケース(0) is 1, and index 1 for any other value.
                        Dim SUV As String = If(層ケース(0)(row) = 1, リスト名付加記号(0), リスト名付加記号(1))
                        DGVs(i)(0, GridCount).Value = String.Format("層{0}:{1}", 層ケース(1)(row), SUV) 'ラベル用文字列のたのみ入れ
                        DGVs(i)(1, GridCount).Value = 減衰ケース(row)(0).ToString("0.0") & "%"
                        If DT応答スペクトル_最大値.Rows.Count - 1 >= GridCount Then
                            DGVs(i)(2, GridCount).Value = DT応答スペクトル_最大値.Rows(GridCount)(MAX列名(i))

                            For rowh As Integer = 1 To UBound(減衰ケース(row))

                                DGVs(i).Rows.Add()
                                GridCount += 1

                                DGVs(i)(1, GridCount).Value = 減衰ケース(row)(rowh).ToString("0.0") & "%"
                                If DT応答スペクトル_最大値.Rows.Count - 1 >= GridCount Then DGVs(i)(2, GridCount).Value = DT応答スペクトル_最大値.Rows(GridCount)(MAX列名(i))

                            Next
                        End If
                    End If
                Next
                DGVs(i).CurrentCell = Nothing
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fills column 3 with the period at which the maximum occurs, or with its reciprocal in f
    ''' mode. For example, 0.5 s is shown as 2 in f mode. The method writes into rows that 表Max
    ''' created, so 表Max must run first, as it does in the Shown handler.
    ''' </summary>
    Private Sub 表T(ByVal DGVs As DataGridView(), ByVal MAX_T列名() As String)
        If DTChartSetting Is Nothing Then Exit Sub

        ' Max時の周期（_Max時がMaxのindex.なので0からスタート）
        If 減衰ケース IsNot Nothing AndAlso 減衰ケース.Length > 0 Then
            For i As Integer = 0 To UBound(DGVs)
                Dim GridCount As Integer = -1
                For row As Integer = 0 To UBound(減衰ケース)
                    If 減衰ケース(row) IsNot Nothing Then

                        GridCount += 1
                        If DT応答スペクトル_最大値.Rows.Count - 1 >= GridCount Then
                            Dim 数値T As Double = DT応答スペクトル_最大値.Rows(GridCount)(MAX_T列名(i))
                            DGVs(i)(3, GridCount).Value = If(X軸TorF表示 = "T", 数値T, 逆数(数値T))

                            For rowh As Integer = 1 To UBound(減衰ケース(row))
                                GridCount += 1
                                If DT応答スペクトル_最大値.Rows.Count - 1 >= GridCount Then
                                    Dim 数値Tx As Double = DT応答スペクトル_最大値.Rows(GridCount)(MAX_T列名(i))
                                    DGVs(i)(3, GridCount).Value = If(X軸TorF表示 = "T", 数値Tx, 逆数(数値Tx))
                                End If
                            Next
                        End If
                    End If
                Next
                DGVs(i).CurrentCell = Nothing
            Next
        End If

        ' The column-3 header follows the same mode, showing T (s) or f (Hz).
        Dim SUV As String = If(X軸TorF表示 = "T", "T" & Environment.NewLine & "(s)", "f" & Environment.NewLine & "(Hz)")
        If DataGridView応答スペクトルUa.Columns.Count > 3 Then DataGridView応答スペクトルUa.Columns(3).HeaderText = SUV
        If DataGridView応答スペクトルUv.Columns.Count > 3 Then DataGridView応答スペクトルUv.Columns(3).HeaderText = SUV
        If DataGridView応答スペクトルUd.Columns.Count > 3 Then DataGridView応答スペクトルUd.Columns(3).HeaderText = SUV

    End Sub

    ''' <summary>
    ''' Resets the colours of columns 2 and 3, then colours the row selected by each combo with that
    ''' combo's series colour from the first chart. Combos are visited from last to first, so when
    ''' two combos select the same row, the lower-numbered combo's colour is applied last and wins.
    ''' Selection 1 maps to grid row 0.
    ''' </summary>
    Private Shared Sub 表着色(ByVal DGVs As DataGridView(), ByVal CBs As ComboBox(), ByVal CHARTs As DataVisualization.Charting.Chart())

        For row1 As Integer = 0 To UBound(DGVs)
            For i As Integer = 0 To DGVs(row1).Rows.Count - 1
                DGVs(row1)(2, i).Style.ForeColor = Nothing
                DGVs(row1)(3, i).Style.ForeColor = Nothing
            Next
        Next

        For CN1 As Integer = CBs.Length - 1 To 0 Step -1
            If CBs(CN1).SelectedIndex >= 1 Then
                For row2 As Integer = 0 To DGVs.Length - 1
                    If DGVs(row2).Rows.Count - 1 >= CBs(CN1).SelectedIndex - 1 Then
                        If CHARTs.Length > 0 AndAlso CHARTs(0).Series.Count > CN1 Then
                            Dim C1 As Color = CHARTs(0).Series(CN1).Color

                            DGVs(row2)(2, CBs(CN1).SelectedIndex - 1).Style.ForeColor = C1
                            DGVs(row2)(3, CBs(CN1).SelectedIndex - 1).Style.ForeColor = C1
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the combo lists from 減衰ケース and 層ケース while keeping the current selections by text.
    ''' The item table is reset to a single blank row with 層No 0, which matches the blank item 0 in
    ''' every combo. One row is then added per damping of each case row, so table row n matches
    ''' combo item n.
    ''' </summary>
    Private Sub CB表示層アイテムセット(ByVal CB_表示層 As ComboBox(), ByVal DT_CB表示層アイテム As DataTable)
        '//CBリスト内容セット//

        If CB_表示層 IsNot Nothing AndAlso CB_表示層.Length >= 3 AndAlso DT_CB表示層アイテム IsNot Nothing Then

            ' 現在の選択状態を保存し、保持すべき項目を記録
            Dim 現在の選択アイテム(CB_表示層.Length - 1) As String
            For i As Integer = 0 To CB_表示層.Length - 1
                If CB_表示層(i).SelectedIndex >= 0 Then
                    現在の選択アイテム(i) = CB_表示層(i).SelectedItem.ToString()
                Else
                    現在の選択アイテム(i) = ""  '選択されていない場合は空文字
                End If
            Next

            ' DBにNo=0でのNO選択を追加(DB上は最後に来る事になるが)
            With DT_CB表示層アイテム
                If .Columns.Contains("層No") AndAlso .Columns.Contains("項目") AndAlso .Columns.Contains("リスト名") Then
                    .Rows.Clear()
                    Dim newRow As DataRow = .NewRow()
                    newRow("層No") = 0
                    newRow("項目") = ""
                    newRow("リスト名") = ""
                    .Rows.Add(newRow)
                Else
                    ' 必要なカラムが存在しない場合のエラー処理
                    Exit Sub
                End If
            End With

            ' ComboBoxのリストセット
            For Each item In CB_表示層
                item.Items.Clear()
                item.Items.Add("")
            Next

            If 層ケース IsNot Nothing AndAlso 層ケース(0) IsNot Nothing AndAlso 減衰ケース IsNot Nothing Then

                With DT_CB表示層アイテム

                    Dim DT_Uavd = {"UavdEF", "UavdEE"}
                    Dim rowCount As Integer = 0
                    For ir As Integer = 0 To UBound(減衰ケース)

                        If 減衰ケース(ir) IsNot Nothing AndAlso ir < 層ケース(0).Length Then
                            For ia1 As Integer = 0 To 1

                                ' Case rows with 層ケース(0)=1 are labelled E+F (UavdEF), rows with 2
                                ' are labelled E (UavdEE), and rows with any other value add no
                                ' items. An example name is 層3:E+F:h=5.0%.
                                If 層ケース(0)(ir) = ia1 + 1 Then

                                    For ia2 As Integer = 0 To UBound(減衰ケース(ir))

                                        Dim EFE As String = If(DT_Uavd(ia1) = "UavdEF", ":E+F", ":E")
                                        .Rows.Add()
                                        rowCount += 1
                                        .Rows(rowCount)("ケースNo") = ir + 1
                                        .Rows(rowCount)("層No") = 層ケース(1)(ir)
                                        .Rows(rowCount)("項目") = DT_Uavd(ia1)
                                        .Rows(rowCount)("減衰No") = ia2 + 1
                                        .Rows(rowCount)("減衰率") = 減衰ケース(ir)(ia2)
                                        .Rows(rowCount)("リスト名") = String.Format("層{0}{1}:h={2:0.0}%", 層ケース(1)(ir), EFE, 減衰ケース(ir)(ia2))
                                    Next
                                End If
                            Next
                        End If
                    Next

                    'リストボックス登録（DB作成時既存（NOリストの無い）DBを使うため）
                    For rowCount = 1 To DT_CB表示層アイテム_Uavd.Rows.Count - 1
                        Dim リスト名 As String = .Rows(rowCount)("リスト名").ToString
                        For Each CBx In CB_表示層
                            CBx.Items.Add(リスト名)
                        Next
                    Next
                End With
            End If

            '選択状態の復元（前の選択状態が新しいリストに存在する場合） 
            For i As Integer = 0 To CB_表示層.Length - 1
                ' Selections are restored by text, so a case that disappeared leaves its combo
                ' unselected. The SelectedIndex changes here are not covered by
                ' IsUpdatingSelectedIndex, so they raise the combo change handler.
                If 現在の選択アイテム(i) <> "" Then
                    Dim newIndex As Integer = CB_表示層(i).Items.IndexOf(現在の選択アイテム(i))
                    If newIndex >= 0 Then
                        CB_表示層(i).SelectedIndex = newIndex  ' 新しいインデックスに選択を設定
                    Else
                        CB_表示層(i).SelectedIndex = -1 ' 以前選択されていた項目がない場合は未選択状態にする
                    End If
                Else
                    CB_表示層(i).SelectedIndex = -1 ' 以前選択されていた項目がない場合は未選択状態にする
                End If
            Next
        Else
            ' 引数が不正な場合のエラー処理
        End If

    End Sub

    ''' <summary>
    ''' Applies the saved selections from row 0 of DTChartSetting, where a missing value reads as
    ''' -1. IsUpdatingSelectedIndex suppresses the redraw handler while the three combos are set,
    ''' and Finally clears the flag even if setting an index throws.
    ''' </summary>
    Private Sub CB表示層セレクトセット_初期(ByVal CB_表示層 As ComboBox())
        If CB_表示層 Is Nothing OrElse CB_表示層.Length < 3 Then Return
        If CB_表示層(0) Is Nothing OrElse CB_表示層(1) Is Nothing OrElse CB_表示層(2) Is Nothing Then Return
        If DTChartSetting Is Nothing OrElse DTChartSetting.Rows.Count = 0 Then Return

        Dim indexArray(2) As Integer
        indexArray(0) = GetSafeDTtoInt(DTChartSetting, "表示層1SelectedIndex", 0, -1)
        indexArray(1) = GetSafeDTtoInt(DTChartSetting, "表示層2SelectedIndex", 0, -1)
        indexArray(2) = GetSafeDTtoInt(DTChartSetting, "表示層3SelectedIndex", 0, -1)

        IsUpdatingSelectedIndex = True
        Try
            ' SelectedIndexを設定（範囲外チェックも含む）
            For i As Integer = 0 To 2
                If CB_表示層(i) IsNot Nothing Then
                    If indexArray(i) <= CB_表示層(i).Items.Count - 1 Then
                        CB_表示層(i).SelectedIndex = indexArray(i)
                    Else
                        CB_表示層(i).SelectedIndex = -1  ' 範囲外の場合はデフォルトに
                    End If
                End If
            Next
            ' 全て選択されていない場合、最初の項目を選択
            If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 AndAlso CB_表示層(0).Items.Count - 1 >= 1 Then
                CB_表示層(0).SelectedIndex = 1  ' 1番目の項目を選択（0番目は空白項目と想定）
            End If
        Finally
            IsUpdatingSelectedIndex = False
        End Try
    End Sub

    ''' <summary>
    ''' This is the name-based variant of the method above: each combo is matched to the item whose
    ''' text equals 既存ケース名(i) exactly. A Nothing entry leaves that combo as it is, and 既存ケース名 needs
    ''' at least three entries.
    ''' </summary>
    Private Sub CB表示層セレクトセット_既存保持(ByVal CB_表示層 As ComboBox(), ByVal 既存ケース名 As String())

        If CB_表示層 Is Nothing OrElse 既存ケース名 Is Nothing Then Return

        IsUpdatingSelectedIndex = True
        Try
            ' SelectedIndexを設定（範囲外チェックも含む）
            For i As Integer = 0 To 2
                If 既存ケース名(i) IsNot Nothing Then
                    If 既存ケース名(i) Is Nothing Then
                        CB_表示層(i).SelectedIndex = -1  ' 項目がない場合は未選択状態にする
                    Else
                        ' 項目の検索と選択（存在しない場合は未選択にする）
                        Dim newIndex As Integer = CB_表示層(i).FindStringExact(既存ケース名(i))
                        If newIndex >= 0 Then
                            CB_表示層(i).SelectedIndex = newIndex  ' 新しいindexを選択
                        Else
                            CB_表示層(i).SelectedIndex = -1  ' アイテムが存在しない場合は未選択状態にする
                        End If
                    End If
                End If
            Next
            ' 全て選択されていない場合、最初の項目を選択
            If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 AndAlso CB_表示層(0).Items.Count - 1 >= 1 Then
                CB_表示層(0).SelectedIndex = 1  ' 1番目の項目を選択（0番目は空白項目と想定）
            End If
        Finally
            IsUpdatingSelectedIndex = False
        End Try
    End Sub

    Private Sub ContextMenuStrip2_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip2.Opening
        Dim contextMenu As ContextMenuStrip = CType(sender, ContextMenuStrip)
        'データグリッドビューを表すコントロールを取得する
        Dim dgv As Control = contextMenu.SourceControl
        ' The right-clicked control is stored on the top form so that menu actions handled there
        ' know which grid was the source.
        TOP画面.親コントロール = dgv
    End Sub

    ''' <summary>
    ''' Opens the numeric-data dialog for the chart that was right-clicked. The dialog receives a
    ''' copy of the matching result table, the X column name T or f according to the mode, and the
    ''' case display names taken from the combo item table from row 1, which skips the blank row. A
    ''' chart that is not one of the three leaves DTx as Nothing and exits.
    ''' </summary>
    Private Sub TSMI_数値データ_Click(sender As Object, e As EventArgs) Handles TSMI_数値データ.Click

        Dim menuItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If menuItem Is Nothing Then Exit Sub

        Dim menuStrip As ContextMenuStrip = TryCast(menuItem.Owner, ContextMenuStrip)
        If menuStrip Is Nothing Then Exit Sub

        Dim chart As DataVisualization.Charting.Chart = TryCast(menuStrip.SourceControl, DataVisualization.Charting.Chart)
        If chart Is Nothing Then Exit Sub

        Dim DTx As DataTable = Nothing
        Dim ケース表示名 As String()

        ' CHARTをキーワードで判定
        Select Case chart.Name
            Case Chart応答スペクトルUa?.Name
                DTx = DT結果Ua
            Case Chart応答スペクトルUv?.Name
                DTx = DT結果Uv
            Case Chart応答スペクトルUd?.Name
                DTx = DT結果Ud
        End Select

        ケース表示名 = ケース表示名fromDT(DT_CB表示層アイテム_Uavd, "リスト名", 1, -1)

        If DTx Is Nothing OrElse DTx.Columns.Count = 0 Then Exit Sub

        Using 数値取得 As New 数値取得

            数値取得.StartPosition = FormStartPosition.CenterParent
            数値取得.CHARTx = chart
            数値取得.DTx = DTx.Copy
            数値取得.xColName = X軸TorF表示
            数値取得.ケース表示名 = ケース表示名
            数値取得.yColStartID = 2
            数値取得.数値FormatX = "0.000"
            数値取得.数値FormatY = "0.000"
            数値取得.ShowDialog(Me)
        End Using

    End Sub

    ''' <summary>
    ''' The second argument, 0, 1 or 2, is both the DTChartSetting row and the chart's position. The
    ''' max and min columns are named after the quantity the chart shows.
    ''' </summary>
    Private Sub TSMI_Y軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_Y軸範囲自動.Click

        Dim chart As DataVisualization.Charting.Chart = CType(CType(CType(sender, ToolStripMenuItem).Owner, ContextMenuStrip).SourceControl, DataVisualization.Charting.Chart)
        Select Case chart.Name
            Case Chart応答スペクトルUa.Name
                Y軸範囲セット_新規maxmin(chart, 0, DTChartSetting, DT応答スペクトル_最大値, "Ua_Max", "Ua_Min")
            Case Chart応答スペクトルUv.Name
                Y軸範囲セット_新規maxmin(chart, 1, DTChartSetting, DT応答スペクトル_最大値, "Uv_Max", "Uv_Min")
            Case Chart応答スペクトルUd.Name
                Y軸範囲セット_新規maxmin(chart, 2, DTChartSetting, DT応答スペクトル_最大値, "Ud_Max", "Ud_Min")
        End Select

    End Sub

    Private Sub TSMI_X軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_X軸範囲自動.Click
        X軸範囲セット_新規maxmin_全グラフ()
    End Sub

    Private Sub Y軸範囲セット_新規maxmin_全グラフ()
        Y軸範囲セット_新規maxmin(Chart応答スペクトルUa, 0, DTChartSetting, DT応答スペクトル_最大値, "Ua_Max", "Ua_Min")
        Y軸範囲セット_新規maxmin(Chart応答スペクトルUv, 1, DTChartSetting, DT応答スペクトル_最大値, "Uv_Max", "Uv_Min")
        Y軸範囲セット_新規maxmin(Chart応答スペクトルUd, 2, DTChartSetting, DT応答スペクトル_最大値, "Ud_Max", "Ud_Min")
    End Sub

    ''' <summary>
    ''' The X range is measured from the Ua chart's points only and then applied to all three
    ''' charts, so they share one X scale.
    ''' </summary>
    Private Sub X軸範囲セット_新規maxmin_全グラフ()

        Dim 範囲 = X軸範囲設定_fromPoint範囲(Chart応答スペクトルUa)
        X軸範囲セット_指定maxmin(Chart応答スペクトルUa, 0, DTChartSetting, CeilingMath5(範囲.Item1, 0.5), 0, 範囲.Item1, 範囲.Item2)
        X軸範囲セット_指定maxmin(Chart応答スペクトルUv, 1, DTChartSetting, CeilingMath5(範囲.Item1, 0.5), 0, 範囲.Item1, 範囲.Item2)
        X軸範囲セット_指定maxmin(Chart応答スペクトルUd, 2, DTChartSetting, CeilingMath5(範囲.Item1, 0.5), 0, 範囲.Item1, 範囲.Item2)

    End Sub

    ''' <summary>
    ''' These two helpers reapply the ranges already stored in DTChartSetting rows 0 to 2 rather
    ''' than recomputing them from the data.
    ''' </summary>
    Private Sub Y軸範囲セット_既存maxmin_全グラフ()
        Y軸範囲セット_既存maxmin(Chart応答スペクトルUa, 0, DTChartSetting)
        Y軸範囲セット_既存maxmin(Chart応答スペクトルUv, 1, DTChartSetting)
        Y軸範囲セット_既存maxmin(Chart応答スペクトルUd, 2, DTChartSetting)
    End Sub

    Private Sub X軸範囲セット_既存maxmin_全グラフ()
        X軸範囲セット_既存maxmin(Chart応答スペクトルUa, 0, DTChartSetting)
        X軸範囲セット_既存maxmin(Chart応答スペクトルUv, 1, DTChartSetting)
        X軸範囲セット_既存maxmin(Chart応答スペクトルUd, 2, DTChartSetting)
    End Sub

    ''' <summary>
    ''' Seeds the settings dialog with the clicked chart's current axis limits, the colours of its
    ''' first three series and the alpha of series 0. On OK, the Y range is saved for the clicked
    ''' chart only, in the linear or log columns according to Y軸対数表示. The X range and colours are
    ''' saved and applied to every chart, so those settings are shared across the three charts.
    ''' </summary>
    Private Sub TSMI_グラフの設定_Click(sender As Object, e As EventArgs) Handles TSMI_グラフの設定.Click

        Dim menuItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If menuItem Is Nothing Then Exit Sub

        Dim menuStrip As ContextMenuStrip = TryCast(menuItem.Owner, ContextMenuStrip)
        If menuStrip Is Nothing Then Exit Sub

        Dim chart As DataVisualization.Charting.Chart = TryCast(menuStrip.SourceControl, DataVisualization.Charting.Chart)
        If chart Is Nothing OrElse chart.ChartAreas.Count = 0 Then Exit Sub

        ' 現在の設定を取得（グラフから）
        Dim currentYmin As Double = chart.ChartAreas(0).AxisY.Minimum
        Dim currentYmax As Double = chart.ChartAreas(0).AxisY.Maximum
        Dim currentXmin As Double = chart.ChartAreas(0).AxisX.Minimum
        Dim currentXmax As Double = chart.ChartAreas(0).AxisX.Maximum

        Dim initialColor1 As Integer = 0
        Dim initialColor2 As Integer = 0
        Dim initialColor3 As Integer = 0
        Dim currentAlpha As Byte = 255

        With chart
            If .Series.Count >= 1 Then
                initialColor1 = RGB(.Series(0).Color.R, .Series(0).Color.G, .Series(0).Color.B)
                currentAlpha = .Series(0).Color.A ' α値（透過率）
            End If
            If .Series.Count >= 2 Then
                initialColor2 = RGB(.Series(1).Color.R, .Series(1).Color.G, .Series(1).Color.B)
            End If
            If .Series.Count >= 3 Then
                initialColor3 = RGB(.Series(2).Color.R, .Series(2).Color.G, .Series(2).Color.B)
            End If
        End With

        ' 前の値をプロパティに設定
        Dim dlgResult As DialogResult
        Using dt As New グラフ設定

            dt.StartPosition = FormStartPosition.CenterParent
            dt.Ymin = currentYmin
            dt.Ymax = currentYmax
            dt.Xmin = currentXmin
            dt.Xmax = currentXmax
            dt.Yminimum = 0
            dt.Ymaximum = 10000
            dt.Xminimum = 0
            dt.Xmaximum = 1000
            dt.少数桁Y = 3
            dt.少数桁X = 3
            dt.クリック増分Y = 1
            dt.クリック増分X = 1
            dt.カラー1 = initialColor1
            dt.カラー2 = initialColor2
            dt.カラー3 = initialColor3
            dt.カラー透過率 = currentAlpha
            dlgResult = dt.ShowDialog(Me)


            ' OKボタンが押された場合のみ、設定を更新
            If dlgResult = DialogResult.OK Then
                currentYmin = dt.Ymin
                currentYmax = dt.Ymax
                currentXmin = dt.Xmin
                currentXmax = dt.Xmax
                initialColor1 = dt.カラー1
                initialColor2 = dt.カラー2
                initialColor3 = dt.カラー3
                currentAlpha = dt.カラー透過率

            End If
        End Using

        If dlgResult = DialogResult.OK Then

            Dim IndexCHART As Integer = Array.IndexOf(CHARTs, chart)
            If IndexCHART >= 0 Then


                If DTChartSetting IsNot Nothing AndAlso IndexCHART < DTChartSetting.Rows.Count Then
                    If Y軸対数表示 = False Then
                        DTChartSetting.Rows(IndexCHART)("Ymin線形軸用") = currentYmin
                        DTChartSetting.Rows(IndexCHART)("Ymax線形軸用") = currentYmax
                    Else
                        DTChartSetting.Rows(IndexCHART)("Ymin対数軸用") = currentYmin
                        DTChartSetting.Rows(IndexCHART)("Ymax対数軸用") = currentYmax
                    End If
                End If


                Select Case chart.Name
                    Case Chart応答スペクトルUa.Name
                        Y軸範囲セット_既存maxmin(Chart応答スペクトルUa, 0, DTChartSetting)
                    Case Chart応答スペクトルUv.Name
                        Y軸範囲セット_既存maxmin(Chart応答スペクトルUv, 1, DTChartSetting)
                    Case Chart応答スペクトルUd.Name
                        Y軸範囲セット_既存maxmin(Chart応答スペクトルUd, 2, DTChartSetting)
                End Select


                ' 色の整数値を Color オブジェクトに変換
                Dim rgbColor1 As Color = ColorTranslator.FromWin32(initialColor1)
                Dim rgbColor2 As Color = ColorTranslator.FromWin32(initialColor2)
                Dim rgbColor3 As Color = ColorTranslator.FromWin32(initialColor3)
                Dim rgbaColor1 As Color = Color.FromArgb(currentAlpha, rgbColor1)
                Dim rgbaColor2 As Color = Color.FromArgb(currentAlpha, rgbColor2)
                Dim rgbaColor3 As Color = Color.FromArgb(currentAlpha, rgbColor3)
                Dim rgbaColorL1 As Color = Color.FromArgb(255, rgbColor1)
                Dim rgbaColorL2 As Color = Color.FromArgb(255, rgbColor2)
                Dim rgbaColorL3 As Color = Color.FromArgb(255, rgbColor3)

                ' The loop stops at whichever is shorter, the chart array or the settings rows, so
                ' every row it indexes exists.
                For Index_直1 = 0 To Math.Min(CHARTs.Length - 1, If(DTChartSetting IsNot Nothing, DTChartSetting.Rows.Count - 1, -1))
                    Dim chartx1 As DataVisualization.Charting.Chart = CHARTs(Index_直1)
                    If chartx1 IsNot Nothing AndAlso chartx1.ChartAreas.Count <> 0 Then

                        If Not X軸対数表示 Then
                            DTChartSetting.Rows(Index_直1)("Xmin線形軸用") = currentXmin
                            DTChartSetting.Rows(Index_直1)("Xmax線形軸用") = currentXmax
                        Else
                            DTChartSetting.Rows(Index_直1)("Xmin対数軸用") = currentXmin
                            DTChartSetting.Rows(Index_直1)("Xmax対数軸用") = currentXmax
                        End If

                        With chartx1
                            DTChartSetting.Rows(Index_直1)("カラー1") = initialColor1
                            DTChartSetting.Rows(Index_直1)("カラー2") = initialColor2
                            DTChartSetting.Rows(Index_直1)("カラー3") = initialColor3
                            DTChartSetting.Rows(Index_直1)("カラー透過率") = currentAlpha


                            ' The line series 0 to 2 use the chosen alpha. The marker series 3 to
                            ' 5 take the same colours, but their labels are forced fully opaque so
                            ' the label text stays readable.
                            If .Series.Count >= 1 Then .Series(0).Color = rgbaColor1 '折れ線
                            If .Series.Count >= 2 Then .Series(1).Color = rgbaColor2 '折れ線
                            If .Series.Count >= 3 Then .Series(2).Color = rgbaColor3 '折れ線

                            If .Series.Count >= 4 Then
                                .Series(3).MarkerColor = rgbaColor1 '折れ線のマーカー
                                .Series(3).LabelForeColor = rgbaColorL1
                            End If

                            If .Series.Count >= 5 Then
                                .Series(4).MarkerColor = rgbaColor2 '折れ線のマーカー
                                .Series(4).LabelForeColor = rgbaColorL2
                            End If

                            If .Series.Count >= 6 Then
                                .Series(5).MarkerColor = rgbaColor3 '折れ線のマーカー
                                .Series(5).LabelForeColor = rgbaColorL3
                            End If


                        End With
                    End If
                Next

                ' The X limits were saved into every settings row above, so reapplying the stored
                ' ranges moves all three charts together.
                X軸範囲セット_既存maxmin_全グラフ()
                表着色(DGVs, CBs, CHARTs)

            End If
        End If

    End Sub

End Class
