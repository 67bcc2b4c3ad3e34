Imports System.Numerics

Partial Public Class 出力01時刻歴
    Inherits System.Windows.Forms.Form

#Region "コントロール"
#End Region

#Region "デザイナ定義コントロール配列"
#End Region

#Region "データセット Dt***"
    'UI

    '作図のためのコレクション

#End Region
#Region "作図／表制御"

#Region "pub     TimeHistoryCalculation"
    Public Sub TimeHistoryCalculation(fProgress As ProgressForm,
                                     DTVarious As DataTable,
                                     層数 As Integer, LAY_Hi() As Double, LAY_G() As Double,
                                     DirectionSetting As Integer,
                                     速度相対絶対SW As String,
                                     せん断応力の算出方法 As String,
                                     cE()()() As Complex, cF()()() As Complex, cK()()() As Complex, cG()()() As Complex,
                                     c入力波Ca_EF_基準層()() As Complex, c入力波Cd_EF_基準層()() As Complex)
        ' With no settings row there is nothing to size the transform from, so the method returns
        ' and leaves all result tables as they were.
        If DTVarious Is Nothing OrElse DTVarious.Rows.Count = 0 Then Exit Sub
        ' Row 0 of 層ケース holds each case's type and row 1 its 1-based layer, and the case count is
        ' taken from row 1.
        If 層ケース Is Nothing OrElse 層ケース.Length < 2 OrElse 層ケース(1) Is Nothing Then Exit Sub

        'DT_Various
        Dim NN As Integer = CInt(DTVarious(0)("NN"))
        ' The / operator yields a Double before CInt. For example, NN = 4096 gives NHalf = 2049,
        ' the count of non-negative frequency bins.
        Dim NHalf As Integer = CInt(NN / 2 + 1)
        Dim dT As Double = CDbl(DTVarious(0)("dT"))
        ' For example, dT = 0.01 gives 100 Hz sampling, and with NN = 4096 the bin spacing Hz間隔 is
        ' about 0.0244 Hz.
        Dim サンプリング周波数 As Double = 1.0 / dT
        Dim Hz間隔 As Double = サンプリング周波数 / NN
        Dim 考慮範囲maxSTEP As Integer = CInt(DTVarious(0)("入力波STEP数_考慮範囲"))
        Dim 考慮範囲f_開始 As Double = CDbl(DTVarious(0)("入力波考慮範囲f_開始"))
        Dim 考慮範囲f_終了 As Double = CDbl(DTVarious(0)("入力波考慮範囲f_終了"))
        Dim 考慮範囲f_開始遷移帯幅 As Double = CDbl(DTVarious(0)("入力波考慮範囲f_開始遷移帯幅"))
        Dim 考慮範囲f_終了遷移帯幅 As Double = CDbl(DTVarious(0)("入力波考慮範囲f_終了遷移帯幅"))

        ' The outer filter edges widen the pass band by the transition widths. For example, a
        ' start of 0.1 with width 0.05 gives f初期 = 0.05, and an end of 20 with width 5 gives f5 =
        ' 25.
        Dim f初期 As Double = 考慮範囲f_開始 - 考慮範囲f_開始遷移帯幅
        Dim f1 As Double = 考慮範囲f_開始
        Dim f4 As Double = 考慮範囲f_終了
        Dim f5 As Double = 考慮範囲f_終了 + 考慮範囲f_終了遷移帯幅
        '帯域通過フィルター定数の計算
        Dim Fn初期 As Integer
        Dim Fn1 As Integer
        Dim Fn4 As Integer
        Dim Fn5 As Integer
        ' The four Fn bounds are declared without values, handed to this call, and then used as
        ' frequency-index limits for every loop and filter below.
        Call バンドパスフィルターk設定(NN, サンプリング周波数, f1, f4, 考慮範囲f_開始遷移帯幅, 考慮範囲f_終了遷移帯幅, Fn初期, Fn1, Fn4, Fn5)
        'GUI操作に必要な作図コントロール用の配列　例　UavdSTEP・・・各QキーにUavSTEP・・・
        Dim ケースNo As Integer = UBound(層ケース(1)) + 1
        'データ保持用の作図用変数
        Dim q結果Uavdstep(ケースNo - 1)() As Double
        ' Each q結果 array has one slot per case, and ケース計算 writes slot CASEi. Types 1 and 2 fill
        ' only the Ua/Uv/Ud arrays, and types 3 and 4 fill only γ/τ, so each case leaves the other
        ' group's slots as Nothing.
        Dim q結果Uvstep(ケースNo - 1)() As Double
        Dim q結果Udstep(ケースNo - 1)() As Double
        Dim q結果γstep(ケースNo - 1)() As Double
        Dim q結果τstep(ケースNo - 1)() As Double
        Dim q結果単位 As Integer = 0
        '進捗表示
        If fProgress IsNot Nothing AndAlso Not fProgress.IsDisposed Then
            ' BeginInvoke queues the maximum-setting call on the progress form's thread and
            ' returns without waiting.
            fProgress.BeginInvoke(Sub()
                                      fProgress.SetProgressMax(ケースNo)
                                  End Sub)
        End If

        '前計算
        Dim c入力波_基準層Ca(2)() As Complex
        Dim c入力波_基準層Vb_WA(2)() As Complex
        ' Direction indices start at 1 and the arrays have three slots, so slot 0 stays Nothing
        ' and DirectionSetting must be at most 2.
        For b As Integer = 1 To DirectionSetting
            ' Each direction gets Fn5 + 1 bins, and bins below Fn初期 keep their zero default.
            ReDim c入力波_基準層Ca(b)(Fn5)
            ReDim c入力波_基準層Vb_WA(b)(Fn5)
        Next
        For b As Integer = 1 To DirectionSetting
            For Fn As Integer = Fn初期 To Fn5
                ' These reference-layer series use the last layer (層数 - 1). The E + F product is
                ' the ratio that ケース計算 uses for type-1 cases, and the E-only product is the one it
                ' uses for type-2 cases.
                c入力波_基準層Ca(b)(Fn) = (cE(b)(層数 - 1)(Fn) + cF(b)(層数 - 1)(Fn)) * c入力波Ca_EF_基準層(b)(Fn)
                c入力波_基準層Vb_WA(b)(Fn) = cE(b)(層数 - 1)(Fn) * c入力波Ca_EF_基準層(b)(Fn)
            Next
        Next
        ' The result arrays are passed as references, so what the workers write into their slots
        ' is visible in the local arrays used further down.
        Dim 計算 As New ケース並列計算 With {.fProgress = fProgress, .ケース数 = ケースNo, .DirectionSetting = DirectionSetting, .層数 = 層数, .Fn5 = Fn5, .Fn初期 = Fn初期,
            .cE = cE, .cF = cF, .c入力波Ca_EF_基準層 = c入力波Ca_EF_基準層, .c入力波_基準層Ca = c入力波_基準層Ca, .c入力波_基準層Vb_WA = c入力波_基準層Vb_WA,
            .Hz間隔 = Hz間隔, .f初期 = f初期, .f1 = f1, .f4 = f4, .f5 = f5, .Fn1 = Fn1, .Fn4 = Fn4, .NN = NN, .NHalf = NHalf,
            .q結果Uavdstep = q結果Uavdstep, .q結果Uvstep = q結果Uvstep, .q結果Udstep = q結果Udstep, .q結果γstep = q結果γstep, .q結果τstep = q結果τstep,
            .速度相対絶対SW = 速度相対絶対SW, .せん断応力の算出方法 = せん断応力の算出方法, .cK = cK, .c入力波Cd_EF_基準層 = c入力波Cd_EF_基準層, .LAY_Hi = LAY_Hi, .LAY_G = LAY_G, .cG = cG, .親フォーム = Me}
        ' Parallel.For runs ケース計算 once for each index from 0 to ケースNo - 1, and it returns only
        ' after every started iteration has finished.
        Dim ParallelOut = Parallel.For(0, ケースNo, AddressOf 計算.ケース計算)
        ' A worker that sees a cancel request calls state.Stop, which leaves IsCompleted False. A
        ' request made after the last case has finished is also caught through CancelRequested.
        If (fProgress IsNot Nothing AndAlso fProgress.CancelRequested) OrElse Not ParallelOut.IsCompleted Then
            Throw New OperationCanceledException("ユーザーにより中断されました。")
        End If

        '時系列データ　X軸
        Dim TimeArray(考慮範囲maxSTEP - 1) As Double
        ' The time axis covers only the considered step count, not NN. For example, 2000 steps at
        ' dT = 0.01 run from 0 to 19.99 s.
        For i As Integer = 0 To 考慮範囲maxSTEP - 1
            TimeArray(i) = i * dT
        Next
        'グラフ名
        Dim グラフ名() As String = New String(ケースNo - 1) {}
        Dim No_Uavd As Integer = -1
        Dim No_γτ As Integer = -1
        DTケース名Uavd.Rows.Clear()
        DTケース名γτ.Rows.Clear()
        ' Types 1 and 2 add a row to the Uavd name table and type 3 adds one to the γτ table,
        ' while type 4 is added to neither. The No_ counters track the row just added.
        For i As Integer = 0 To ケースNo - 1
            グラフ名(i) = "ケース" & (i + 1).ToString
            Select Case 層ケース(0)(i)
                Case 1, 2 'UavMAX
                    DTケース名Uavd.Rows.Add()
                    No_Uavd += 1
                    DTケース名Uavd(No_Uavd)("ケース名") = グラフ名(i)
                    DTケース名Uavd(No_Uavd)("層") = 層ケース(1)(i)
                    ' Type 1 is labelled "EF" and type 2 "E", matching the E + F and E-only
                    ' products used for them.
                    DTケース名Uavd(No_Uavd)("EForE") = If(層ケース(0)(i) = 1, "EF", "E")
                Case 3
                    DTケース名γτ.Rows.Add()
                    No_γτ += 1
                    DTケース名γτ(No_γτ)("ケース名") = グラフ名(i)
                    DTケース名γτ(No_γτ)("層") = 層ケース(1)(i)
            End Select
        Next
        '表示・非表示
        Dim 表示非表示(ケースNo - 1) As Boolean
        ' The same flag array is used twice. It first shows only types 1 and 2 in the Ua/Uv/Ud
        ' tables, and is then refilled to show only types 3 and 4 in the γ/τ tables.
        For i As Integer = 0 To ケースNo - 1
            表示非表示(i) = 層ケース(0)(i) <= 2
        Next
        ' The previous run's tables are disposed before new ones replace them.
        DT結果Ua?.Dispose()
        DT結果Uv?.Dispose()
        DT結果Ud?.Dispose()
        DT結果Ua = CDataTable時刻歴用("DT時刻歴_結果Ua", "Time", グラフ名, 表示非表示, TimeArray, q結果Uavdstep)
        DT結果Uv = CDataTable時刻歴用("DT時刻歴_結果Uv", "Time", グラフ名, 表示非表示, TimeArray, q結果Uvstep)
        DT結果Ud = CDataTable時刻歴用("DT時刻歴_結果Ud", "Time", グラフ名, 表示非表示, TimeArray, q結果Udstep)
        For i As Integer = 0 To ケースNo - 1
            表示非表示(i) = 層ケース(0)(i) >= 3
        Next
        DT結果γ?.Dispose()
        DT結果τ?.Dispose()
        DT結果γ = CDataTable時刻歴用("DT時刻歴_結果γ", "Time", グラフ名, 表示非表示, TimeArray, q結果γstep)
        DT結果τ = CDataTable時刻歴用("DT時刻歴_結果τ", "Time", グラフ名, 表示非表示, TimeArray, q結果τstep)

        ' The order within these arrays must match the column order used in グラフマーカー描画, that is Ua,
        ' Uv, Ud and γ, τ.
        DT_Uavds = {DT結果Ua, DT結果Uv, DT結果Ud}
        DT_γτs = {DT結果γ, DT結果τ}
    End Sub
#End Region

#Region " form     出力01時刻歴_ShownAsync"
    Private Async Sub 出力01時刻歴_ShownAsync(sender As Object, e As EventArgs)
        ' Removing the handler first makes the initial analysis run only on the first Shown event.
        RemoveHandler Me.Shown, AddressOf 出力01時刻歴_ShownAsync
        Try
            Me.Cursor = Cursors.WaitCursor
            初期設定_DGV1()
            初期設定_CHART()
            初期設定_DGV最大表()
            初期設定_OTHER()
            ケース作成()
            CB表示層アイテムセット(CB_Uavds, DT_CB表示層アイテム_Uavd)
            CB表示層アイテムセット(CB_γτs, DT_CB表示層アイテム_γτ)
            CB表示層セレクトセット_初期(CB_Uavds)
            CB表示層セレクトセット_初期(CB_γτs)
            Me.Refresh()
            ' Awaiting the delay returns control to the message loop so the refreshed form can
            ' paint before the analysis starts.
            Await Task.Delay(100)
            ' The data set and top form are captured here so the lambda passed to RunAsync uses
            ' these references.
            Dim DS As EVRATIX.DS1 = TOP画面.DS1
            Dim TOPForm As TOP画面 = TOP画面
            ' RunAsync returns False when the analysis does not succeed, and then no plotting is
            ' attempted.
            Dim 解析成功 As Boolean = Await Mod_ツール制御.RunAsync(Me, Sub(fProgress As ProgressForm) 解析実行(fProgress, DS, TOPForm), "エラー", "初期解析中にエラーが発生しました。")
            If Not 解析成功 Then Exit Sub
            グラフ作図Uavd()
            グラフ作図γτ()
            ' Each of the three τ-γ charts is paired with its own layer combo box.
            Mod_ツール制御.グラフ作図相関共通(Chart_τ_γ1, DT結果γ, DT結果τ, DTケース名γτ, CB_γτ_表示層1)
            Mod_ツール制御.グラフ作図相関共通(Chart_τ_γ2, DT結果γ, DT結果τ, DTケース名γτ, CB_γτ_表示層2)
            Mod_ツール制御.グラフ作図相関共通(Chart_τ_γ3, DT結果γ, DT結果τ, DTケース名γτ, CB_γτ_表示層3)
            Y軸範囲セット_既存maxmin_全Uavdグラフ()
            X軸範囲セット_既存maxmin_全Uavdグラフ()
            Y軸範囲セット_既存maxmin_全γτグラフ()
            X軸範囲セット_既存maxmin_全γτグラフ()
            Y軸範囲セット_全τγ関係グラフ()
            X軸範囲セット_全τγ関係グラフ()
            表Max(DGV_Uavds, DT時刻歴_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max)
            表Time(DGV_Uavds, DT時刻歴_最大値Uavd, DTケース名Uavd, Fields_Uavd_Max_Time)
            表Max(DGV_γτs, DT時刻歴_最大値γτ, DTケース名γτ, Fields_γτ_Max)
            表Time(DGV_γτs, DT時刻歴_最大値γτ, DTケース名γτ, Fields_γτ_Max_Time)
            表着色(DGV_Uavds, CB_Uavds, CHART_Uavds)
            表着色(DGV_γτs, CB_γτs, CHART_γτs)
        Catch ex As Exception
            ' Any exception from setup or plotting ends here with a fixed message, and the
            ' exception text is not shown.
            MessageBox.Show("作図処理中にエラーが発生しました。", "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            ' Clearing isResizing in Finally lets the splitter handlers resume even after a
            ' failure.
            isResizing = False
        End Try
    End Sub

    ''' <summary>
    ''' The three Ua/Uv/Ud splitters are kept at the same distance, and moves are ignored while
    ''' isResizing is set.
    ''' </summary>
    Private Sub SplitContainerUa_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUa.SplitterMoved
        'フラグが立っている場合は処理中とみなして何もしない
        If isResizing Then
            Return
        End If
        SplitContainerUv.SplitterDistance = SplitContainerUa.SplitterDistance
        SplitContainerUd.SplitterDistance = SplitContainerUa.SplitterDistance
    End Sub
    Private Sub SplitContainerUv_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUv.SplitterMoved
        'フラグが立っている場合は処理中とみなして何もしない
        If isResizing Then
            Return
        End If
        SplitContainerUa.SplitterDistance = SplitContainerUv.SplitterDistance
        SplitContainerUd.SplitterDistance = SplitContainerUv.SplitterDistance
    End Sub
    Private Sub SplitContainerUd_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerUd.SplitterMoved
        'フラグが立っている場合は処理中とみなして何もしない
        If isResizing Then
            Return
        End If
        SplitContainerUa.SplitterDistance = SplitContainerUd.SplitterDistance
        SplitContainerUv.SplitterDistance = SplitContainerUd.SplitterDistance
    End Sub
    ''' <summary>
    ''' The γ and τ splitters mirror each other in the same way.
    ''' </summary>
    Private Sub SplitContainerγ_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerγ.SplitterMoved
        'フラグが立っている場合は処理中とみなして何もしない
        If isResizing Then
            Return
        End If
        SplitContainerτ.SplitterDistance = SplitContainerγ.SplitterDistance
    End Sub
    Private Sub SplitContainerτ_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainerτ.SplitterMoved
        'フラグが立っている場合は処理中とみなして何もしない
        If isResizing Then
            Return
        End If
        SplitContainerγ.SplitterDistance = SplitContainerτ.SplitterDistance
    End Sub

    ''' <summary>
    ''' Selecting sets the flag and SelectedIndexChanged clears it, so splitter moves that happen
    ''' while tabs switch are not copied across.
    ''' </summary>
    Private Sub TabControl1_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Selecting
        ' リサイズ中 / コントロール再構成中状態にする
        isResizing = True
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        isResizing = False ' リサイズ中 / コントロール再構成中状態を解除する 
    End Sub
    ''' <summary>
    ''' The title follows the 速度相対絶対 setting, and any other value leaves the current title
    ''' unchanged.
    ''' </summary>
    Private Sub 速度グラフY軸タイトルセット()
        If TOP画面.DS1.DT詳細設定_解析出力設定.Rows.Count > 0 Then
            Select Case TOP画面.DS1.DT詳細設定_解析出力設定(0)("速度相対絶対").ToString()
                Case "絶対"
                    Chart時刻歴Uv.ChartAreas(0).AxisY.Title = "絶対速度（m/s）"
                Case "相対"
                    Chart時刻歴Uv.ChartAreas(0).AxisY.Title = "相対速度（m/s）"
                Case Else
                    Exit Sub
            End Select
        End If
    End Sub
#End Region


#Region "サブルーチン"
    Private Sub BTマーカー表示Uavd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTマーカー表示Uavd.Click
        ' There are four columns: the case name plus one time column each for acceleration,
        ' velocity and displacement.
        Dim ColumnSwitch() As Boolean = {True, True, True, True}
        Dim ColumnNames() As String = {"ケース名", "-加速度グラフ-" & vbCr & "時間" & vbCr & "(s)", "-速度グラフ-" & vbCr & "時間" & vbCr & "(s)",
                                       "-変位グラフ-" & vbCr & "時間" & vbCr & "(s)"}
        ' Using disposes the dialog, and the Finally block unsubscribes first so no handler stays
        ' attached to it.
        Using Gマーカー As New グラフマーカー表示(DTグラフマーカーUavd, ColumnSwitch, ColumnNames)
            Try
                AddHandler Gマーカー.DataChanged, AddressOf グラフマーカー表示FormDataChanged
                Gマーカー.ShowDialog(Me)
            Finally
                ' 念のため、フォームが閉じられる時に再度解除（2重登録防止）
                RemoveHandler Gマーカー.DataChanged, AddressOf グラフマーカー表示FormDataChanged
            End Try
        End Using

    End Sub
    Private Sub BTマーカー表示γτ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTマーカー表示γτ.Click
        Dim ColumnSwitch() As Boolean = {True, True, True}
        Dim ColumnNames() As String = {"ケース名", "-ひずみグラフ-" & vbCr & "時間" & vbCr & "(s)", "-応力グラフ-" & vbCr & "時間" & vbCr & "(s)"}
        Using Gマーカー As New グラフマーカー表示(DTグラフマーカーγτ, ColumnSwitch, ColumnNames)
            Try
                AddHandler Gマーカー.DataChanged, AddressOf グラフマーカー表示FormDataChanged
                Gマーカー.ShowDialog(Me)
            Finally
                ' 念のため、フォームが閉じられる時に再度解除（2重登録防止）
                RemoveHandler Gマーカー.DataChanged, AddressOf グラフマーカー表示FormDataChanged
            End Try
        End Using

    End Sub
    ''' <summary>
    ''' Tab 0 selects the Uavd marker table and any other tab selects γτ. DT2 is copied so the
    ''' stored table does not belong to the dialog.
    ''' </summary>
    Private Sub グラフマーカー表示FormDataChanged(sender As Object, DT2 As DataTable)
        If TabControl1.SelectedIndex = 0 Then
            DTグラフマーカーUavd?.Dispose()
            DTグラフマーカーUavd = DT2.Copy()
            グラフマーカー描画("Uavd")
        Else
            DTグラフマーカーγτ?.Dispose()
            DTグラフマーカーγτ = DT2.Copy()
            グラフマーカー描画("γτ")
        End If

    End Sub


    ''' <summary>
    ''' グラフ群の中の１つを選択して、選択したグラフ中にdtDataTableを使用した時刻歴にcbComboBoxで選択されたケースのマーカーを描画する
    ''' </summary>
    Private Sub グラフマーカー描画(ByVal グループ As String)
        Dim cbs() As ComboBox
        Dim dts() As DataTable
        Dim charts() As DataVisualization.Charting.Chart
        Dim DT_mark As DataTable
        Dim dt_Casename As DataTable
        Dim column() As String
        If グループ = "Uavd" Then
            cbs = CB_Uavds
            dts = DT_Uavds
            charts = CHART_Uavds
            DT_mark = DTグラフマーカーUavd
            dt_Casename = DTケース名Uavd
            column = {"time_Ua", "time_Uv", "time_Ud"}
        Else
            cbs = CB_γτs
            dts = DT_γτs
            charts = CHART_γτs
            DT_mark = DTグラフマーカーγτ
            dt_Casename = DTケース名γτ
            column = {"time_γ", "time_τ"}
        End If
        If cbs Is Nothing Then Exit Sub
        If dts Is Nothing Then Exit Sub
        If charts Is Nothing Then Exit Sub
        If DT_mark Is Nothing Then Exit Sub
        If dt_Casename Is Nothing Then Exit Sub

        'マーカー描画前にマーカーをクリア
        グラフマーカー消去(charts)
        For MarkNo As Integer = 0 To cbs.Length - 1
            If cbs(MarkNo) Is Nothing Then Continue For
            '選択層
            Dim RowNo As Integer = cbs(MarkNo).SelectedIndex - 1
            If RowNo < 0 OrElse RowNo >= DT_mark.Rows.Count OrElse RowNo >= dt_Casename.Rows.Count Then Continue For
            Dim NameDR As DataRow = dt_Casename.Rows(RowNo)
            Dim MarkDR As DataRow = DT_mark.Rows(RowNo)
            Dim CaseName As String = GetSafeDRtoString(NameDR, "ケース名", "")
            'マーカー描画
            For i1 As Integer = 0 To charts.Length - 1
                If i1 >= column.Length Then Continue For
                If i1 >= dts.Length Then Continue For
                If charts(i1) Is Nothing Then Continue For
                Dim Field As String = column(i1)
                If Not DT_mark.Columns.Contains(Field) Then Continue For
                If MarkDR.IsNull(Field) Then Continue For
                Dim TimeX As Double = GetSafeDRtoDouble(MarkDR, Field, 0.0)

                ' The Y value is taken from the chart's data table at TimeX, using the "Time"
                ' column and this case's column.
                Dim MarkerY As Double = マーカーY値取得(dts(i1), TimeX, "Time", CaseName, False, False)
                ' Marker series follow three fixed series, so combo box 0 draws into series 3,
                ' combo box 1 into series 4, and so on. グラフマーカー消去 clears the same range.
                Dim SeriesIndex As Integer = 3 + MarkNo '3カラム（x,y,notation)のあと
                If SeriesIndex >= charts(i1).Series.Count Then Continue For
                charts(i1).Series(SeriesIndex).Points.AddXY(TimeX, MarkerY)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Combobox選択肢にケースが追加されたので、DT_Uavdsの選択肢に合わせて「DT_Uavds TAG詳細設定_Graph設定」を追加
    ''' </summary>
    ''' <param name="DT">対象コレクション</param>
    ''' <param name="CB_表示層">対象コンボボックス</param>
    Private Shared Sub DTグラフマーカー生成(ByRef DT As DataTable, ByVal CB_表示層 As ComboBox)
        ' The table is rebuilt with one row per combo item after item 0. Each row copies the
        ' existing row with the same ケース名, or holds only the name if there is none. Because DT is
        ' ByRef, the caller's variable receives the new table.
        Dim DTworks As DataTable = DT.Clone
        For i1 As Integer = 1 To CB_表示層.Items.Count - 1
            Dim DR As DataRow = DTworks.NewRow
            Dim ケース名 As String = CB_表示層.Items(i1).ToString
            DR("ケース名") = ケース名
            'ケース名で検索してDRデータを流し込む
            Dim RowNo As Integer = DT検索(DT, "ケース名", ケース名)
            If RowNo >= 0 Then
                ' Copying starts at column 1, which leaves the ケース名 already set from the combo
                ' item.
                For i2 As Integer = 1 To DT.Columns.Count - 1
                    Dim FieldName As String = DT.Columns(i2).ColumnName 'Tag名（例：地盤増幅nn1）
                    DR(FieldName) = DT.Rows(RowNo)(FieldName)
                Next
            End If
            DTworks.Rows.Add(DR)
        Next
        'DTを空にして入れ替え
        DT?.Dispose()
        ' A copy is stored and the working table is disposed.
        DT = DTworks.Copy
        DTworks.Dispose()
    End Sub
    ''' <summary>
    ''' CHART配列の各チャートのマーカー全消去
    ''' </summary>
    ''' <param name="CHARTs">CHART配列</param>
    Private Shared Sub グラフマーカー消去(ByVal CHARTs() As DataVisualization.Charting.Chart)
        For Each CHART As DataVisualization.Charting.Chart In CHARTs
            ' Marker series 3 to 5 are cleared only when the chart has more than five series.
            ' Charts with five or fewer series are left unchanged.
            If CHART.Series.Count > 5 Then
                'マーカーはseries3～5に入っている
                CHART.Series(3).Points.Clear()
                CHART.Series(4).Points.Clear()
                CHART.Series(5).Points.Clear()
            End If
        Next
    End Sub

    Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        ' Cell painting is handed to the shared drawing routine in Mod_ツール制御.
        Mod_ツール制御.TryDrawButtonSelection(DataGridView1, e, Nothing, Nothing)
    End Sub
#End Region
#End Region
End Class
