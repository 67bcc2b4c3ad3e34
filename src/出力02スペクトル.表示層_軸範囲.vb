Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class 出力02スペクトル
    Inherits System.Windows.Forms.Form

    ' ======================================================================
    ' 定数、変数
    ' ======================================================================
    ' 入力データ

    ' コントロール配列

    ' 本処理に関すること

    Private Sub CB_γτ_表示層_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_γτ_表示層1.SelectedIndexChanged, CB_γτ_表示層2.SelectedIndexChanged, CB_γτ_表示層3.SelectedIndexChanged
        ' Runs only when no resize is in progress, no programmatic selection update is running
        ' (the list and selection methods below set IsUpdatingSelectedIndex while they change
        ' items) and the smoothing control is not being changed by code; otherwise the whole
        ' redraw is skipped.
        If isResizing = False AndAlso IsUpdatingSelectedIndex = False AndAlso isProgrammaticChange_NUDスムージング = False Then
            ' The order matters: smoothing, then maximum extraction, then table colouring, then
            ' the chart redraw, and last the axis ranges.
            Smoothing_γτ(NN, DirectionSetting, 平滑化周波数, dt)
            ' まず最大値抽出
            最大値抽出γτ_Choice()
            '表着色
            表着色(DGV_γτs, CB_γτs, CHART_γτs)
            ' グラフ書き直し
            グラフ作図γτ()
            ' After the redraw, the Y and X ranges of the γ and τ charts are read back from
            ' DTChartSetting rows 3 and 4, so the redraw does not keep its own axis limits.
            Y軸範囲セット_既存maxmin_全γτグラフ()
            X軸範囲セット_既存maxmin_全γτグラフ()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the item table and the item lists of the three layer combo boxes. The table gets a
    ''' blank first row, then one row per layer marked "○" in DataGridView1, grouped by column and
    ''' then by layer. Example for the Uavd boxes: layers 1 and 3 marked in UavdEF and layer 2 in
    ''' UavdEE give the items "", "1:E+F", "3:E+F", "2:E".
    ''' </summary>
    Private Sub CB表示層アイテムセット(CB_表示層() As ComboBox, DT_CB表示層アイテム As DataTable)

        ' The item loop below indexes boxes 0 to 2, so fewer than three boxes, or no table, ends
        ' the method with nothing changed.
        If CB_表示層 Is Nothing OrElse CB_表示層.Length < 3 OrElse DT_CB表示層アイテム Is Nothing Then Exit Sub

        ' --- 列の存在確認 ---
        With DT_CB表示層アイテム

            ' If any of these columns is missing, the method returns before the table is cleared,
            ' so the old rows and combo items stay.
            Dim requiredCols As String() = {"層No", "項目", "リスト名"}
            For Each col As String In requiredCols
                If Not .Columns.Contains(col) Then
                    Exit Sub
                End If
            Next

            ' --- DT_CB表示層アイテム初期化 ---
            .Rows.Clear()

            ' Row 0 is a blank placeholder (layer 0, empty name), so combo index 0 is always the
            ' empty entry; this is why the selection methods fall back to index 1, the first real
            ' layer.
            .Rows.Add()

            .Rows(0)("層No") = 0
            .Rows(0)("項目") = ""
            .Rows(0)("リスト名") = ""


            Dim SelectColumns As String()

            ' The kind of list is chosen by comparing the first box's name with CB_Uavd_表示層1: Uavd
            ' boxes list two columns per layer, every other set lists only γτ.
            If CB_表示層(0) IsNot Nothing AndAlso CB_表示層(0).Name = CB_Uavd_表示層1.Name Then
                SelectColumns = {"UavdEF", "UavdEE"}
            Else
                SelectColumns = {"γτ"}
            End If

            ' With an empty grid the table now holds only the blank row, but the combo boxes are
            ' not refilled and keep their previous items.
            If DataGridView1 Is Nothing OrElse DataGridView1.RowCount = 0 Then

                Exit Sub

            End If

            ' --- データ追加ループ ---
            Dim rowCnt As Integer = 0
            ' The outer loop over columns puts all E+F entries before all E entries in the list.
            For i As Integer = 0 To UBound(SelectColumns)
                For L = 0 To 層数 - 1
                    ' Layers beyond the grid's row count, or a column the grid lacks, are skipped
                    ' one by one instead of ending the loop.
                    If L >= DataGridView1.Rows.Count OrElse Not DataGridView1.Columns.Contains(SelectColumns(i)) Then
                        Continue For
                    End If
                    Dim JUDGE As Object = DataGridView1(SelectColumns(i), L).Value
                    ' Only a cell whose text is exactly "○" adds an entry; empty or Nothing cells
                    ' are skipped.
                    If JUDGE IsNot Nothing AndAlso JUDGE.ToString = "○" Then
                        Dim TUKA As String = ""
                        ' The suffix keeps the E+F and E entries of the same layer apart, e.g.
                        ' "2:E+F" and "2:E"; γτ entries are the plain layer number.
                        Select Case SelectColumns(i)
                            Case "UavdEF"
                                TUKA = ":E+F"
                            Case "UavdEE"
                                TUKA = ":E"
                            Case "γτ"
                                TUKA = ""
                        End Select
                        Dim NewRow1 As DataRow = .NewRow
                        NewRow1("層No") = L + 1
                        NewRow1("項目") = SelectColumns(i)
                        NewRow1("リスト名") = (L + 1).ToString & TUKA
                        .Rows.Add(NewRow1)
                        rowCnt += 1
                    End If
                Next
            Next

            ' --- 描画抑止開始 ---
            IsUpdatingSelectedIndex = True
            ' The flag is raised before Items.Clear, because clearing and refilling can raise
            ' SelectedIndexChanged; Finally lowers it even if filling fails.
            Try
                ' --- CB.itemのセット(CB_表示層(0～2)) ---
                For k As Integer = 0 To 2
                    If CB_表示層(k) Is Nothing Then
                        Continue For
                    End If
                    ' Clearing drops the current selection. The two selection methods below
                    ' restore it afterwards, either from stored indexes or by matching the
                    ' previous names.
                    CB_表示層(k).Items.Clear()
                    Dim IKU As Integer = .Rows.Count - 1
                    For j As Integer = 0 To IKU
                        Dim リスト名 As String = GetSafeDRtoString(.Rows(j), "リスト名", "")
                        CB_表示層(k).Items.Add(リスト名)
                    Next
                Next

            Finally
                ' --- 描画抑止解除 ---
                IsUpdatingSelectedIndex = False
            End Try

        End With
    End Sub
    ''' <summary>
    ''' Sets the initial selection of the three boxes from the stored indexes in DTChartSetting.
    ''' Uavd boxes read row 0 and the others read row 3; a missing or unreadable value gives -1 (no
    ''' selection).
    ''' </summary>
    Private Sub CB表示層セレクトセット_初期(CB_表示層() As ComboBox)

        If CB_表示層 Is Nothing OrElse CB_表示層.Length < 3 OrElse CB_表示層(0) Is Nothing OrElse CB_表示層(1) Is Nothing OrElse CB_表示層(2) Is Nothing OrElse DTChartSetting Is Nothing Then Exit Sub

        Dim RowIndex As Integer
        If CB_表示層(0).Name = CB_Uavd_表示層1.Name Then
            RowIndex = 0
        Else
            RowIndex = 3
        End If

        ' Without the chosen settings row there is nothing to restore, so the selection stays as
        ' it is.
        If RowIndex >= DTChartSetting.Rows.Count Then Exit Sub

        Dim selectIndexes(2) As Integer
        selectIndexes(0) = GetSafeDTtoInt(DTChartSetting, "表示層1SelectedIndex", RowIndex, -1)
        selectIndexes(1) = GetSafeDTtoInt(DTChartSetting, "表示層2SelectedIndex", RowIndex, -1)
        selectIndexes(2) = GetSafeDTtoInt(DTChartSetting, "表示層3SelectedIndex", RowIndex, -1)

        IsUpdatingSelectedIndex = True
        Try

            For k As Integer = 0 To 2
                If CB_表示層(k) Is Nothing Then Continue For

                ' itemが足りない場合の対策
                If selectIndexes(k) <= CB_表示層(k).Items.Count - 1 Then
                    CB_表示層(k).SelectedIndex = selectIndexes(k)
                Else
                    CB_表示層(k).SelectedIndex = -1
                End If
            Next

            ' --- 全項目有効でない場合、0及び1を有効化 ---
            If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 AndAlso CB_表示層(0).Items.Count - 1 >= 1 Then
                CB_表示層(0).SelectedIndex = 1
            End If

        Finally
            ' Lowered in Finally so the SelectedIndexChanged handlers work again even after a
            ' failure.
            IsUpdatingSelectedIndex = False
        End Try

    End Sub

    ''' <summary>
    ''' Restores the selection after a rebuild by looking up each box's previous item text. Both
    ''' arrays need at least three elements. Example: a previous "2:E" now at position 3 selects 3;
    ''' a name no longer listed, or Nothing, gives -1.
    ''' </summary>
    Private Sub CB表示層セレクトセット_既存保持(CB_表示層() As ComboBox, 既存ケース名() As String)
        If CB_表示層 Is Nothing OrElse 既存ケース名 Is Nothing Then Exit Sub

        IsUpdatingSelectedIndex = True
        Try
            For k As Integer = 0 To 2
                If CB_表示層(k) Is Nothing Then Continue For

                If 既存ケース名(k) Is Nothing Then
                    CB_表示層(k).SelectedIndex = -1
                    Continue For
                End If

                ' An exact text match is needed because the new list can hold entries in a
                ' different order than before.
                Dim index As Integer = CB_表示層(k).FindStringExact(既存ケース名(k))

                If index >= 0 Then
                    CB_表示層(k).SelectedIndex = index
                Else
                    CB_表示層(k).SelectedIndex = -1
                End If

            Next

            ' --- 全項目有効でない場合、0及び1を有効化 ---
            If CB_表示層(0).SelectedIndex = -1 AndAlso CB_表示層(1).SelectedIndex = -1 AndAlso CB_表示層(2).SelectedIndex = -1 AndAlso CB_表示層(0).Items.Count - 1 >= 1 Then
                ' Same fallback as in the initial selection: when nothing matched, the first box
                ' takes the first real layer.
                CB_表示層(0).SelectedIndex = 1
            End If

        Finally
            IsUpdatingSelectedIndex = False
        End Try
    End Sub

    ''' <summary>
    ''' Records which control the context menu was opened on into TOP画面.親コントロール. Checking m_TOP画面
    ''' tests the My.Forms field directly, so no default TOP画面 instance is created just for this.
    ''' </summary>
    Private Sub ContextMenuStrip2_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening

        Dim cms As ContextMenuStrip = TryCast(sender, ContextMenuStrip)
        If cms IsNot Nothing AndAlso cms.SourceControl IsNot Nothing AndAlso My.Forms.m_TOP画面 IsNot Nothing Then
            My.Forms.TOP画面.親コントロール = cms.SourceControl
        End If
    End Sub

    ''' <summary>
    ''' Opens the numeric value dialog for the chart the menu was opened on, passing that chart's
    ''' result table and the display names of its layer list.
    ''' </summary>
    Private Sub TSMI_数値データ_Click(sender As Object, e As EventArgs) Handles TSMI_数値データ.Click

        Const Y軸数値_Displayγ As String = "0.000E+0"
        Const Y軸数値_Display As String = "0.000"
        Const X軸数値_Display As String = "0.000"

        Dim TSMI As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If TSMI Is Nothing Then Exit Sub
        Dim CMS As ContextMenuStrip = TryCast(TSMI.Owner, ContextMenuStrip)
        If CMS Is Nothing Then Exit Sub
        Dim 対象CHART As DataVisualization.Charting.Chart = TryCast(CMS.SourceControl, DataVisualization.Charting.Chart)
        If 対象CHART Is Nothing Then Exit Sub

        Dim Y軸数値_Display_Ex As String

        ' Only the γ chart uses the exponent format "0.000E+0" for Y; every other chart uses three
        ' fixed decimals.
        If Chartスペクトルγ IsNot Nothing AndAlso 対象CHART.Name = Chartスペクトルγ.Name Then
            Y軸数値_Display_Ex = Y軸数値_Displayγ
        Else
            Y軸数値_Display_Ex = Y軸数値_Display
        End If

        Dim DT結果 As DataTable = Nothing
        Dim DT_CB表示層アイテム As DataTable = Nothing
        Dim ケース表示名() As String

        ' The ?. lookups keep a missing chart from throwing. If no name matches, DT結果 stays
        ' Nothing and the method ends at the check below.
        Select Case 対象CHART.Name
            Case ChartスペクトルUa?.Name
                DT結果 = DT結果Ua
                DT_CB表示層アイテム = DT_CB表示層アイテム_Uavd
            Case ChartスペクトルUv?.Name
                DT結果 = DT結果Uv
                DT_CB表示層アイテム = DT_CB表示層アイテム_Uavd
            Case ChartスペクトルUd?.Name
                DT結果 = DT結果Ud
                DT_CB表示層アイテム = DT_CB表示層アイテム_Uavd
            Case Chartスペクトルγ?.Name
                DT結果 = DT結果γ
                DT_CB表示層アイテム = DT_CB表示層アイテム_γτ
            Case Chartスペクトルτ?.Name
                DT結果 = DT結果τ
                DT_CB表示層アイテム = DT_CB表示層アイテム_γτ
        End Select
        ケース表示名 = ケース表示名fromDT(DT_CB表示層アイテム, "リスト名", 1, -1)


        If DT結果 Is Nothing OrElse DT結果.Columns.Count = 0 Then Exit Sub

        Using frm As New 数値取得
            frm.StartPosition = FormStartPosition.CenterParent
            frm.CHARTx = 対象CHART
            frm.DTx = DT結果.Copy ' 次元的に参照渡しでも問題はないが、一応コピーで渡す
            frm.xColName = X軸TorF表示
            frm.ケース表示名 = ケース表示名
            ' Column 2 is passed as the first Y column of the copied table.
            frm.yColStartID = 2
            frm.数値FormatX = X軸数値_Display
            frm.数値FormatY = Y軸数値_Display_Ex
            frm.ShowDialog(Me)
        End Using

    End Sub

    ''' <summary>
    ''' Recomputes the Y range only for the chart the menu was opened on. The number passed (0 to 4)
    ''' is the chart's row in DTChartSetting, in the order Ua, Uv, Ud, γ, τ, which every call in
    ''' this file uses.
    ''' </summary>
    Private Sub TSMI_Y軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_Y軸範囲自動.Click
        Dim TSMI As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If TSMI Is Nothing Then Exit Sub
        Dim CMS As ContextMenuStrip = TryCast(TSMI.Owner, ContextMenuStrip)
        If CMS Is Nothing Then Exit Sub
        Dim 対象CHART As DataVisualization.Charting.Chart = TryCast(CMS.SourceControl, DataVisualization.Charting.Chart)
        If 対象CHART Is Nothing Then Exit Sub

        Select Case 対象CHART.Name
            Case ChartスペクトルUa.Name
                Y軸範囲セット_新規maxmin(対象CHART, 0, DTChartSetting, DTスペクトル_最大値Uavd, "Ua_Max", "Ua_Min")
            Case ChartスペクトルUv.Name
                Y軸範囲セット_新規maxmin(対象CHART, 1, DTChartSetting, DTスペクトル_最大値Uavd, "Uv_Max", "Uv_Min")
            Case ChartスペクトルUd.Name
                Y軸範囲セット_新規maxmin(対象CHART, 2, DTChartSetting, DTスペクトル_最大値Uavd, "Ud_Max", "Ud_Min")
            Case Chartスペクトルγ.Name
                Y軸範囲セット_新規maxmin(対象CHART, 3, DTChartSetting, DTスペクトル_最大値γτ, "γ_Max", "γ_Min")
            Case Chartスペクトルτ.Name
                Y軸範囲セット_新規maxmin(対象CHART, 4, DTChartSetting, DTスペクトル_最大値γτ, "τ_Max", "τ_Min")
        End Select
    End Sub

    ''' <summary>
    ''' Unlike the Y menu item, automatic X range applies to all five charts.
    ''' </summary>
    Private Sub TSMI_X軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_X軸範囲自動.Click
        X軸範囲セット_新規maxmin_全グラフ()
    End Sub

    ''' <summary>
    ''' Recomputes the Y ranges of all five charts from their maximum tables: Ua, Uv and Ud from the
    ''' Uavd table, γ and τ from the γτ table.
    ''' </summary>
    Private Sub Y軸範囲セット_新規maxmin_全グラフ()
        '全グラフ描画範囲
        Y軸範囲セット_新規maxmin(ChartスペクトルUa, 0, DTChartSetting, DTスペクトル_最大値Uavd, "Ua_Max", "Ua_Min")
        Y軸範囲セット_新規maxmin(ChartスペクトルUv, 1, DTChartSetting, DTスペクトル_最大値Uavd, "Uv_Max", "Uv_Min")
        Y軸範囲セット_新規maxmin(ChartスペクトルUd, 2, DTChartSetting, DTスペクトル_最大値Uavd, "Ud_Max", "Ud_Min")
        Y軸範囲セット_新規maxmin(Chartスペクトルγ, 3, DTChartSetting, DTスペクトル_最大値γτ, "γ_Max", "γ_Min")
        Y軸範囲セット_新規maxmin(Chartスペクトルτ, 4, DTChartSetting, DTスペクトル_最大値γτ, "τ_Max", "τ_Min")
    End Sub

    ''' <summary>
    ''' A single X range is measured from the Ua chart's points and applied to all five charts. The
    ''' rounded maximum from CeilingMath5 and a minimum of 0 are passed along with the raw measured
    ''' maximum and minimum.
    ''' </summary>
    Private Sub X軸範囲セット_新規maxmin_全グラフ()
        '全グラフのX軸範囲
        Dim MaxMin周期 As (最大値 As Double, 最小値 As Double) = X軸範囲設定_fromPoint範囲(ChartスペクトルUa)
        X軸範囲セット_指定maxmin(ChartスペクトルUa, 0, DTChartSetting, CeilingMath5(MaxMin周期.最大値, 0.5), 0, MaxMin周期.最大値, MaxMin周期.最小値)
        X軸範囲セット_指定maxmin(ChartスペクトルUv, 1, DTChartSetting, CeilingMath5(MaxMin周期.最大値, 0.5), 0, MaxMin周期.最大値, MaxMin周期.最小値)
        X軸範囲セット_指定maxmin(ChartスペクトルUd, 2, DTChartSetting, CeilingMath5(MaxMin周期.最大値, 0.5), 0, MaxMin周期.最大値, MaxMin周期.最小値)
        X軸範囲セット_指定maxmin(Chartスペクトルγ, 3, DTChartSetting, CeilingMath5(MaxMin周期.最大値, 0.5), 0, MaxMin周期.最大値, MaxMin周期.最小値)
        X軸範囲セット_指定maxmin(Chartスペクトルτ, 4, DTChartSetting, CeilingMath5(MaxMin周期.最大値, 0.5), 0, MaxMin周期.最大値, MaxMin周期.最小値)
    End Sub

    ''' <summary>
    ''' Reapplies the stored Y ranges of rows 0 to 2 to the Uavd charts without recomputing them.
    ''' </summary>
    Private Sub Y軸範囲セット_既存maxmin_全Uavdグラフ()
        Y軸範囲セット_既存maxmin(ChartスペクトルUa, 0, DTChartSetting)
        Y軸範囲セット_既存maxmin(ChartスペクトルUv, 1, DTChartSetting)
        Y軸範囲セット_既存maxmin(ChartスペクトルUd, 2, DTChartSetting)
    End Sub

    ''' <summary>
    ''' Same for the γ and τ charts, rows 3 and 4.
    ''' </summary>
    Private Sub Y軸範囲セット_既存maxmin_全γτグラフ()
        Y軸範囲セット_既存maxmin(Chartスペクトルγ, 3, DTChartSetting)
        Y軸範囲セット_既存maxmin(Chartスペクトルτ, 4, DTChartSetting)
    End Sub

    ''' <summary>
    ''' Reapplies stored X ranges to the Uavd charts from rows 0 to 2.
    ''' </summary>
    Private Sub X軸範囲セット_既存maxmin_全Uavdグラフ()
        '全グラフのX軸範囲
        X軸範囲セット_既存maxmin(ChartスペクトルUa, 0, DTChartSetting)
        X軸範囲セット_既存maxmin(ChartスペクトルUv, 1, DTChartSetting)
        X軸範囲セット_既存maxmin(ChartスペクトルUd, 2, DTChartSetting)
    End Sub

    ''' <summary>
    ''' Reapplies stored X ranges to the γ and τ charts from rows 3 and 4.
    ''' </summary>
    Private Sub X軸範囲セット_既存maxmin_全γτグラフ()
        '全グラフのX軸範囲
        X軸範囲セット_既存maxmin(Chartスペクトルγ, 3, DTChartSetting)
        X軸範囲セット_既存maxmin(Chartスペクトルτ, 4, DTChartSetting)
    End Sub

    ''' <summary>
    ''' Shows the chart settings dialog for the clicked chart. The new Y range goes only to that
    ''' chart's settings row, while the X range and colours are written to every chart and its row.
    ''' </summary>
    Private Sub TSMI_グラフの設定_Click(sender As Object, e As EventArgs) Handles TSMI_グラフの設定.Click

        Dim TSMI As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If TSMI Is Nothing Then Exit Sub
        Dim CMS As ContextMenuStrip = TryCast(TSMI.Owner, ContextMenuStrip)
        If CMS Is Nothing Then Exit Sub
        Dim 対象CHART As DataVisualization.Charting.Chart = TryCast(CMS.SourceControl, DataVisualization.Charting.Chart)
        If 対象CHART Is Nothing OrElse 対象CHART.ChartAreas.Count = 0 Then Exit Sub

        ' The dialog starts from the axis limits currently shown on the first chart area.
        Dim Ymin As Double = 対象CHART.ChartAreas(0).AxisY.Minimum
        Dim Ymax As Double = 対象CHART.ChartAreas(0).AxisY.Maximum
        Dim Xmin As Double = 対象CHART.ChartAreas(0).AxisX.Minimum
        Dim Xmax As Double = 対象CHART.ChartAreas(0).AxisX.Maximum
        ' Colours are held as Win32 RGB integers (R + G*256 + B*65536), with alpha kept apart;
        ' pure red R=255,G=0,B=0 is 255. Series that do not exist stay 0 (black) with full
        ' opacity.
        Dim カラー1 As Integer = 0
        Dim カラー2 As Integer = 0
        Dim カラー3 As Integer = 0
        Dim カラー透過率 As Byte = 255

        With 対象CHART
            If .Series.Count >= 1 Then
                カラー1 = RGB(.Series(0).Color.R, .Series(0).Color.G, .Series(0).Color.B)
                カラー透過率 = .Series(0).Color.A
            End If
            If .Series.Count >= 2 Then
                カラー2 = RGB(.Series(1).Color.R, .Series(1).Color.G, .Series(1).Color.B)
            End If
            If .Series.Count >= 3 Then
                カラー3 = RGB(.Series(2).Color.R, .Series(2).Color.G, .Series(2).Color.B)
            End If

        End With

        ' Input limits, decimal places and click steps for the dialog's fields. The γ chart is
        ' limited to 0 to 100 on Y with 5 decimals and a 0.01 step; every other chart gets 0 to
        ' 10000 with 3 decimals and a step of 1.
        Dim 設定Ymin As Double = 0
        Dim 設定Ymax As Double = 10000
        Dim 設定Xmin As Double = 0
        Dim 設定Xmax As Double = 1000
        Dim 設定少数桁Y As Integer = 3
        Dim 設定少数桁X As Integer = 3
        Dim 設定クリック増分Y As Double = 1
        Dim 設定クリック増分X As Double = 1

        Select Case 対象CHART.Name
            Case ChartスペクトルUa?.Name, ChartスペクトルUv?.Name, ChartスペクトルUd?.Name, Chartスペクトルτ?.Name
                設定Ymin = 0
                設定Ymax = 10000
                設定Xmin = 0
                設定Xmax = 1000
                設定少数桁Y = 3
                設定少数桁X = 3
                設定クリック増分Y = 1
                設定クリック増分X = 1
            Case Chartスペクトルγ?.Name
                設定Ymin = 0
                設定Ymax = 100
                設定Xmin = 0
                設定Xmax = 1000
                設定少数桁Y = 5
                設定少数桁X = 3
                設定クリック増分Y = 0.01
                設定クリック増分X = 1
        End Select

        Using frm As New グラフ設定
            frm.StartPosition = FormStartPosition.CenterParent
            frm.Ymin = Ymin
            frm.Ymax = Ymax
            frm.Xmin = Xmin
            frm.Xmax = Xmax
            frm.Yminimum = 設定Ymin
            frm.Ymaximum = 設定Ymax
            frm.Xminimum = 設定Xmin
            frm.Xmaximum = 設定Xmax
            frm.少数桁Y = 設定少数桁Y
            frm.少数桁X = 設定少数桁X
            frm.クリック増分Y = 設定クリック増分Y
            frm.クリック増分X = 設定クリック増分X
            frm.カラー1 = カラー1
            frm.カラー2 = カラー2
            frm.カラー3 = カラー3
            frm.カラー透過率 = カラー透過率
            ' Cancelling leaves the charts and DTChartSetting unchanged.
            If frm.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Ymin = frm.Ymin
            Ymax = frm.Ymax
            Xmin = frm.Xmin
            Xmax = frm.Xmax
            カラー1 = frm.カラー1
            カラー2 = frm.カラー2
            カラー3 = frm.カラー3
            カラー透過率 = frm.カラー透過率
        End Using

        'ここからグラフ設定反映処理
        Dim CHARTS As New List(Of DataVisualization.Charting.Chart)
        ' The position in this list is used as the DTChartSetting row index. With all five charts
        ' present that gives 0 to 4 in the same order as the other calls in this file.
        If ChartスペクトルUa IsNot Nothing Then CHARTS.Add(ChartスペクトルUa)
        If ChartスペクトルUv IsNot Nothing Then CHARTS.Add(ChartスペクトルUv)
        If ChartスペクトルUd IsNot Nothing Then CHARTS.Add(ChartスペクトルUd)
        If Chartスペクトルγ IsNot Nothing Then CHARTS.Add(Chartスペクトルγ)
        If Chartスペクトルτ IsNot Nothing Then CHARTS.Add(Chartスペクトルτ)

        Dim PoppedCHARTs As DataVisualization.Charting.Chart() = CHARTS.ToArray

        Dim Index As Integer = Array.IndexOf(PoppedCHARTs, 対象CHART)

        ' A chart not in the list has no settings row, so nothing is written.
        If Index < 0 Then Exit Sub

        'データテーブル2を更新
        If DTChartSetting IsNot Nothing AndAlso Index < DTChartSetting.Rows.Count Then

            ' The Y range is stored in the linear or the logarithmic columns according to the
            ' current Y scale mode, so each mode keeps its own range.
            If Not Y軸対数表示 Then
                DTChartSetting.Rows(Index)("Ymin線形軸用") = Ymin
                DTChartSetting.Rows(Index)("Ymax線形軸用") = Ymax
            Else
                DTChartSetting.Rows(Index)("Ymin対数軸用") = Ymin
                DTChartSetting.Rows(Index)("Ymax対数軸用") = Ymax
            End If

        End If

        '表設定に合わせたY軸範囲更新
        Select Case 対象CHART.Name
            Case ChartスペクトルUa?.Name
                ' The chart is redrawn from the table it was just written to, not from the dialog
                ' values directly.
                Y軸範囲セット_既存maxmin(ChartスペクトルUa, 0, DTChartSetting)
            Case ChartスペクトルUv?.Name
                Y軸範囲セット_既存maxmin(ChartスペクトルUv, 1, DTChartSetting)
            Case ChartスペクトルUd?.Name
                Y軸範囲セット_既存maxmin(ChartスペクトルUd, 2, DTChartSetting)
            Case Chartスペクトルγ?.Name
                Y軸範囲セット_既存maxmin(Chartスペクトルγ, 3, DTChartSetting)
            Case Chartスペクトルτ?.Name
                Y軸範囲セット_既存maxmin(Chartスペクトルτ, 4, DTChartSetting)
        End Select

        ' --- RGBを使ってColor構造体を作成 ---
        Dim color1 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(カラー1)
        Dim color2 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(カラー2)
        Dim color3 As System.Drawing.Color = System.Drawing.ColorTranslator.FromWin32(カラー3)
        Dim color変更 As System.Drawing.Color = System.Drawing.Color.FromArgb(カラー透過率, color1)
        Dim color変更2 As System.Drawing.Color = System.Drawing.Color.FromArgb(カラー透過率, color2)
        Dim color変更3 As System.Drawing.Color = System.Drawing.Color.FromArgb(カラー透過率, color3)
        'テキスト色
        Dim color頭 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, color1)
        Dim color頭2 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, color2)
        Dim color頭3 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, color3)

        ' The bound is the smaller of the chart count and the settings row count. With no settings
        ' table the bound is -1, so the loop does not run.
        For I = 0 To Math.Min(PoppedCHARTs.Length - 1, If(DTChartSetting IsNot Nothing, DTChartSetting.Rows.Count - 1, -1))
            Dim CHARTadd As DataVisualization.Charting.Chart = PoppedCHARTs(I)
            If CHARTadd Is Nothing OrElse CHARTadd.ChartAreas.Count = 0 Then Continue For
            ' As with Y, the X range is stored per scale mode, but here in every chart's row.
            If Not X軸対数表示 Then
                DTChartSetting.Rows(I)("Xmin線形軸用") = Xmin
                DTChartSetting.Rows(I)("Xmax線形軸用") = Xmax
            Else
                DTChartSetting.Rows(I)("Xmin対数軸用") = Xmin
                DTChartSetting.Rows(I)("Xmax対数軸用") = Xmax
            End If
            'データテーブルを更新
            With CHARTadd
                ' The colours are saved to each row, so every chart ends up with the same three
                ' colours and transparency.
                DTChartSetting.Rows(I)("カラー1") = カラー1
                DTChartSetting.Rows(I)("カラー2") = カラー2
                DTChartSetting.Rows(I)("カラー3") = カラー3
                DTChartSetting.Rows(I)("カラー透過率") = カラー透過率

                If .Series.Count >= 1 Then .Series(0).Color = color変更
                If .Series.Count >= 2 Then .Series(1).Color = color変更2
                If .Series.Count >= 3 Then .Series(2).Color = color変更3
                ' Series 3 to 5 carry markers and labels that take the colours of series 0 to 2 in
                ' order.
                If .Series.Count >= 4 Then
                    .Series(3).MarkerColor = color変更
                    .Series(3).LabelForeColor = color頭
                End If
                If .Series.Count >= 5 Then
                    .Series(4).MarkerColor = color変更2
                    .Series(4).LabelForeColor = color頭2
                End If
                If .Series.Count >= 6 Then
                    .Series(5).MarkerColor = color変更3
                    .Series(5).LabelForeColor = color頭3
                End If

            End With
        Next

        '共通の処理
        'グラフ描画範囲
        'データテーブルに合わせてX軸範囲更新
        X軸範囲セット_既存maxmin_全Uavdグラフ()
        ' The X ranges are reapplied from the table for all charts, and the tables are recoloured
        ' for both groups so they match the new colours.
        X軸範囲セット_既存maxmin_全γτグラフ()
        表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
        表着色(DGV_γτs, CB_γτs, CHART_γτs)


    End Sub


End Class
