' Draws the layer-by-layer peak response values against depth on the five response charts, and
' handles commits of the input-layer combo box by running a fixed refresh sequence: 地震波入力層 update,
' 地層断面図, the peak graphs, then ボタンONOFF. It turns buttons and menus on or off from the flags in
' row 0 of DTデータ済. It also opens the report, numeric-data and peak-value dialogs. Automatic
' axis-range handlers work out new limits and write them to both the chart axes and the matching
' row of DTTOP画面_ChartSetting. Shared state lives in DS1, oldCB入力層Text (the last committed layer
' text), IsInitializing (which mutes the combo box handlers) and 親コントロール.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports FastColoredTextBoxNS
Imports System.Net.Sockets
Imports System.Linq


Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the 深度 series of the five peak charts from DTGrand (depth and layer thickness) and
    ''' DT解析結果_ピーク値 (peaks), row by row, so row r in both tables must describe the same layer. Every
    ''' exit path either fills the charts or leaves them holding a single NaN point.
    ''' </summary>
    Public Sub グラフ描画_解析結果_ピーク値()
        Dim rtrn As Integer, rtrn1 As Integer
        Dim 各Chart(4) As Chart
        Dim r As Integer, 描画深さWK As Double, 層区分No As Double, 層数 As Integer
        Dim 深さwk As Double, 深さinput As Double

        各Chart = {Chart応答加速度, Chart応答速度, Chart応答変位, Chart応答せん断ひずみ, Chart応答せん断応力}

        ' Layout is suspended while points are replaced and resumed at the end of every path,
        ' including the early exit at the missing-table check. Old points are cleared first so a
        ' redraw never appends to the previous result.
        For Each ch As Chart In 各Chart
            If ch Is Nothing Then Continue For
            With ch
                .SuspendLayout()
                If .Series.IndexOf("深度") <> -1 Then .Series("深度").Points.Clear()
            End With
        Next

        ' If any table is missing or DTVarious has no rows, the charts get the placeholder point
        ' instead of data.
        If DS1 Is Nothing OrElse DS1.DT解析結果_ピーク値 Is Nothing OrElse
               DS1.DTGrand Is Nothing OrElse DS1.DTVarious Is Nothing OrElse
               DS1.DTVarious.Rows.Count = 0 Then

            ClearPeakCharts(各Chart)
            For Each ch As Chart In 各Chart
                If ch Is Nothing Then Continue For
                ch.ResumeLayout(True)
            Next
            速度グラフX軸タイトルセット()
            Exit Sub
        End If

        rtrn = DS1.DT解析結果_ピーク値.Rows.Count
        層数 = 0
        ' 層数 comes from row 0 of DTVarious. Unparsable text becomes 0, which sends the method into
        ' the clearing branch below.
        If Not Integer.TryParse(DS1.DTVarious(0)("層数").ToString(), 層数) Then 層数 = 0

        ' DTGrand must have at least 層数 rows, because both loops index DTGrand with r up to 層数-1
        ' without further checks.
        If rtrn > 0 AndAlso 層数 > 0 AndAlso DS1.DTGrand.Rows.Count >= 層数 Then
            Dim arrData(4) As Double

            ' The loop stops at whichever table is shorter. For example, 層数=5 with 3 peak rows
            ' plots rows 0..2.
            rtrn1 = Math.Min(層数, rtrn) - 1
            Try

                ' Acceleration, velocity and displacement get one point per layer, at the layer's
                ' upper depth, 深度 − 層厚. For example, 深度 10 and 層厚 2 plot at 8.
                For r = 0 To rtrn1
                    ' 深度と層厚を GetSafeDouble で取得
                    深さinput = GetSafeDouble(DS1.DTGrand(r)("深度"))
                    層区分No = GetSafeDouble(DS1.DTGrand(r)("層厚"))
                    描画深さWK = 深さinput - 層区分No

                    arrData(0) = Math.Abs(GetSafeDouble(DS1.DT解析結果_ピーク値(r)("加速度")))
                    arrData(1) = Math.Abs(GetSafeDouble(DS1.DT解析結果_ピーク値(r)("速度")))
                    ' Absolute values are plotted. Displacement is also multiplied by 1000 before
                    ' plotting, so its chart scale differs from the stored value.
                    arrData(2) = Math.Abs(GetSafeDouble(DS1.DT解析結果_ピーク値(r)("変位"))) * 1000
                    ' 層上面（上点)
                    If 各Chart(0).Series.IndexOf("深度") <> -1 Then 各Chart(0).Series("深度").Points.AddXY(arrData(0), 描画深さWK)
                    ' The series-existence test is repeated for each chart, so a chart without a
                    ' 深度 series is skipped and the others still draw.
                    If 各Chart(1).Series.IndexOf("深度") <> -1 Then 各Chart(1).Series("深度").Points.AddXY(arrData(1), 描画深さWK)
                    If 各Chart(2).Series.IndexOf("深度") <> -1 Then 各Chart(2).Series("深度").Points.AddXY(arrData(2), 描画深さWK)
                Next

                ' --- ループ2：層上面と層下面の2点 ---
                Dim rtrn2 As Integer = Math.Min(層数 - 1, rtrn) - 1
                ' Strain and stress stop one layer earlier, at min(層数-1, rows)-1; for example,
                ' 層数=4 with 4 rows gives r 0..2. Each layer adds two points with the same X, one
                ' at the upper depth and one at 深度, so the line draws a constant value across the
                ' whole layer.
                For r = 0 To rtrn2
                    arrData(3) = Math.Abs(GetSafeDouble(DS1.DT解析結果_ピーク値(r)("γmax")))
                    arrData(4) = Math.Abs(GetSafeDouble(DS1.DT解析結果_ピーク値(r)("τ")))

                    深さwk = GetSafeDouble(DS1.DTGrand(r)("深度"))
                    層区分No = GetSafeDouble(DS1.DTGrand(r)("層厚"))

                    描画深さWK = 深さwk - 層区分No

                    If 各Chart(3).Series.IndexOf("深度") <> -1 Then 各Chart(3).Series("深度").Points.AddXY(arrData(3), 描画深さWK)
                    If 各Chart(4).Series.IndexOf("深度") <> -1 Then 各Chart(4).Series("深度").Points.AddXY(arrData(4), 描画深さWK)

                    描画深さWK = 深さwk
                    If 各Chart(3).Series.IndexOf("深度") <> -1 Then 各Chart(3).Series("深度").Points.AddXY(arrData(3), 描画深さWK)
                    If 各Chart(4).Series.IndexOf("深度") <> -1 Then 各Chart(4).Series("深度").Points.AddXY(arrData(4), 描画深さWK)
                Next
            Catch ex As Exception
                ' Any failure while reading rows resets all five charts to the placeholder, so a
                ' half-drawn profile is never left on screen.
                ClearPeakCharts(各Chart)
            End Try
        Else
            ClearPeakCharts(各Chart)
        End If

        ' Runs after both the data and the clearing branches, balancing the SuspendLayout calls
        ' made at the start.
        For Each ch As Chart In 各Chart
            If ch Is Nothing Then Continue For
            ch.ResumeLayout(True)
        Next

        速度グラフX軸タイトルセット()
    End Sub

    '============================================================================
    ' チャートにデータがない場合の処理 (共通クリア処理)
    '============================================================================
    Private Shared Sub ClearPeakCharts(ByVal charts As Chart())
        ' Each chart's series is not left empty: it keeps exactly one point whose X and Y are NaN.
        ' Charts without a 深度 series and Nothing entries are passed over.
        For Each ch As Chart In charts
            If ch Is Nothing Then Continue For

            If ch.Series.IndexOf("深度") <> -1 Then
                ch.Series("深度").Points.Clear()
                ch.Series("深度").Points.AddXY(Double.NaN, Double.NaN)
            End If
        Next

    End Sub



    ''' <summary>
    ''' Chooses the f依存べき exponent from the analysis method text: SHAKE and unrecognised text give
    ''' 0. FDEL, DYNEQ and 佐藤らの方法 each read their own column of DT詳細設定_有効ひずみ算定設定 through
    ''' GetSafeDTtoDouble. The chosen value is then written to DTGrand.
    ''' </summary>
    Private Sub 自動設定_f依存べき()

        If CB解析手法 Is Nothing OrElse String.IsNullOrWhiteSpace(CB解析手法.Text) Then Exit Sub

        ' --- f依存べきの値を決定 (最新DTから) ---
        Dim f依存べき値 As Double
        Select Case CB解析手法.Text.Trim()
            Case "SHAKE"
                f依存べき値 = 0.0
            Case "FDEL"
                f依存べき値 = GetSafeDTtoDouble(DS1.DT詳細設定_有効ひずみ算定設定, "FDEL_べき", 0, 0)
            Case "DYNEQ"
                f依存べき値 = GetSafeDTtoDouble(DS1.DT詳細設定_有効ひずみ算定設定, "DYNEQ_べき", 0, 0)
            Case "佐藤らの方法"
                f依存べき値 = GetSafeDTtoDouble(DS1.DT詳細設定_有効ひずみ算定設定, "佐藤_hのf依存べき", 0, 0)
            Case Else
                f依存べき値 = 0.0
        End Select

        ' --- DTGrand の f依存べき 列に値をセット (ループ回数を層数に制限) ---
        If DS1 IsNot Nothing AndAlso DS1.DTGrand IsNot Nothing AndAlso DS1.DTGrand.Rows.Count <> 0 Then
            ' 層数ループ（層メモリ数が条件）
            For ループ数 As Integer = 0 To Math.Min(層メモリ数, DS1.DTGrand.Rows.Count) - 1
                ' Every written row gets the same value, and only the first min(層メモリ数, DTGrand row
                ' count) rows are touched.
                DS1.DTGrand(ループ数)("f依存べき") = f依存べき値
            Next
        End If
    End Sub


    '=== ここから報告書設定関連 ================================================================

    Private Sub 報告書の作成_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripButton.Click,
        PrintPreviewToolStripMenuItem.Click, TSMI報告書作成.Click, BT報告書作成.Click
        ' The Static flag keeps its value between calls. Because four controls share this handler,
        ' it stops a second report dialog from opening while one is still active.
        Static 起動中 As Boolean = False

        ' 多重起動を防ぐ
        If 起動中 OrElse Me.IsDisposed OrElse Me.Disposing Then Exit Sub

        ' The Finally block clears the flag even when opening the dialog throws, so a failed
        ' attempt does not block later ones.
        Try
            起動中 = True
            Using 報告書設定フォーム As New 報告書設定()
                報告書設定フォーム.StartPosition = FormStartPosition.CenterParent
                報告書設定フォーム.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MessageBox.Show("報告書設定画面の起動中にエラーが発生しました。", "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            起動中 = False
        End Try
    End Sub

    ''' <summary>
    ''' Enter commits the typed text. The key is marked handled and suppressed so the combo box does
    ''' not process it further. Escape restores the last committed text.
    ''' </summary>
    Private Sub CB入力層_KeyDown(sender As Object, e As KeyEventArgs) Handles CB入力層.KeyDown
        If IsInitializing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                Dim 確定 As Boolean = CB入力層確定(CB入力層.Text)
                e.Handled = True
                e.SuppressKeyPress = True
                ' Moving focus raises Leave. By then CB入力層確定 has already updated oldCB入力層Text, so
                ' Leave sees no difference and does not repeat the refresh sequence.
                If 確定 Then
                    ' フォーカスを隣のコントロールへ移す
                    Me.SelectNextControl(CB入力層, True, True, True, True)
                    DTデータ済変更_地震波入力層変更()
                    地層断面図(ShiftX, ShiftY, RateXY)
                    グラフ描画_解析結果_ピーク値()
                    ボタンONOFF()
                End If
            Case Keys.Escape
                CB入力層.Text = oldCB入力層Text
                e.Handled = True
                e.SuppressKeyPress = True
        End Select
    End Sub

    ''' <summary>
    ''' Commits on focus loss only when the text differs from the last committed value. The refresh
    ''' sequence matches the one run for Enter and for a list selection.
    ''' </summary>
    Private Sub CB入力層_Leave(sender As Object, e As EventArgs) Handles CB入力層.Leave
        If IsInitializing Then Exit Sub
        If CB入力層.Text <> oldCB入力層Text Then
            If CB入力層確定(CB入力層.Text) Then
                DTデータ済変更_地震波入力層変更()
                地層断面図(ShiftX, ShiftY, RateXY)
                グラフ描画_解析結果_ピーク値()
                ボタンONOFF()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the selected list item when there is one and falls back to Text otherwise. A commit
    ''' that changes the value runs the same refresh sequence.
    ''' </summary>
    Private Sub CB入力層_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB入力層.SelectionChangeCommitted
        If IsInitializing Then Exit Sub
        Dim 入力text As String = If(CB入力層.SelectedItem IsNot Nothing, CB入力層.SelectedItem.ToString(), CB入力層.Text)
        If CB入力層確定(入力text) Then
            DTデータ済変更_地震波入力層変更()
            地層断面図(ShiftX, ShiftY, RateXY)
            グラフ描画_解析結果_ピーク値()
            ボタンONOFF()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when a new value was accepted. The trimmed text is rejected if it equals
    ''' oldCB入力層Text. Empty text clears the box and counts as a change. An integer from 1 to 層数 is
    ''' written back in normalised form; for example, " 5 " with 層数 8 becomes "5". Anything else,
    ''' including any number when 層数 is 0, restores the previous text and returns False.
    ''' </summary>
    Private Function CB入力層確定(入力text As String) As Boolean
        Dim newText As String = 入力text.Trim()

        If oldCB入力層Text = newText Then Return False

        If String.IsNullOrEmpty(newText) Then
            CB入力層.Text = ""
            oldCB入力層Text = ""
            Return True
        End If

        Dim newValue As Integer
        If Integer.TryParse(newText, newValue) Then
            Dim maxLayer = GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0)
            If newValue >= 1 AndAlso newValue <= maxLayer Then
                CB入力層.Text = newValue.ToString()
                oldCB入力層Text = CB入力層.Text
                Return True
            End If
        End If

        CB入力層.Text = oldCB入力層Text
        Return False
    End Function

    ''' <summary>
    ''' Refills the combo box with the layer numbers 1..層数 and shows the stored 地震波入力層 when it falls
    ''' in that range. IsInitializing stays True throughout so the Text changes here do not trigger
    ''' the commit handlers.
    ''' </summary>
    Private Sub CB入力層設定()
        Dim maxLayer As Integer
        Dim newValue As Integer

        Try
            IsInitializing = True
            CB入力層.Items.Clear()
            CB入力層.Text = Nothing
            oldCB入力層Text = Nothing

            ' 安全な型変換を使用
            maxLayer = GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0)
            ' Exit Sub inside Try still runs Finally, so IsInitializing is reset even when there
            ' are no layers and the list stays empty.
            If maxLayer < 1 Then Exit Sub

            With CB入力層
                .BeginUpdate()
                For i As Integer = 0 To maxLayer - 1
                    .Items.Add(i + 1)
                Next
                .EndUpdate()

                ' 安全な型変換を使用
                newValue = GetSafeDTtoInt(DS1.DTVarious, "地震波入力層", 0, 0)
                ' An out-of-range stored layer leaves both the text and oldCB入力層Text empty.
                If newValue >= 1 AndAlso newValue <= maxLayer Then
                    .Text = newValue.ToString()
                    oldCB入力層Text = .Text
                End If
            End With
        Finally
            IsInitializing = False
        End Try
    End Sub

    ''' <summary>
    ''' Reads three flags from row 0 of DTデータ済, with a missing table or row counting as all False.
    ''' Analysis is enabled when 入力波 and 地盤条件 are both set. The result buttons also need 一次元地盤応答解析.
    ''' The input-layer box follows 地盤条件 alone, and the report button is enabled when either 入力波 or
    ''' 地盤条件 is set.
    ''' </summary>
    Private Sub ボタンONOFF()
        Dim 入力波 As Boolean = False
        Dim 地盤条件 As Boolean = False
        Dim 一次元地盤応答解析 As Boolean = False

        Dim f_一次元地盤応答解析Ena As Boolean
        Dim f_解析結果活性Ena As Boolean

        If DS1 Is Nothing OrElse DS1.DTデータ済 Is Nothing OrElse DS1.DTデータ済.Rows.Count = 0 Then
            f_一次元地盤応答解析Ena = False
            f_解析結果活性Ena = False
        Else
            入力波 = GetSafeBoolean(DS1.DTデータ済(0)("入力波"), False)
            地盤条件 = GetSafeBoolean(DS1.DTデータ済(0)("地盤条件"), False)
            一次元地盤応答解析 = GetSafeBoolean(DS1.DTデータ済(0)("一次元地盤応答解析"), False)
            f_一次元地盤応答解析Ena = 入力波 AndAlso 地盤条件
            ' Result views depend on the analysis flag together with both input flags, so clearing
            ' either input turns them off even when an analysis result exists.
            f_解析結果活性Ena = f_一次元地盤応答解析Ena AndAlso 一次元地盤応答解析
        End If

        ' 1次元地盤応答解析と関連ボタン/メニューの 有効/無効 を切り替える
        BT一次元地盤応答解析.Enabled = f_一次元地盤応答解析Ena
        TSMI一次元地盤応答解析.Enabled = f_一次元地盤応答解析Ena

        '解析結果
        BT応答スペクトル.Enabled = f_解析結果活性Ena
        BT時刻歴.Enabled = f_解析結果活性Ena
        BTフーリエスペクトル.Enabled = f_解析結果活性Ena
        BT増幅倍率.Enabled = f_解析結果活性Ena
        TSMI応答スペクトル.Enabled = f_解析結果活性Ena
        TSMI時刻歴.Enabled = f_解析結果活性Ena
        TSMIフーリエスペクトル.Enabled = f_解析結果活性Ena
        TSMI増幅倍率.Enabled = f_解析結果活性Ena

        '入力波
        CB入力層.Enabled = 地盤条件

        ' 報告書作成ボタン
        BT報告書作成.Enabled = If(入力波, True, 地盤条件)
    End Sub
    ''' <summary>
    ''' The time range and frequency range controls follow only the 入力波 flag, with no data counting
    ''' as False.
    ''' </summary>
    Private Sub ボタンONOFF_考慮範囲()
        Dim has_data As Boolean = False

        ' DS1 と DTデータ済 の存在チェック
        If DS1 IsNot Nothing AndAlso DS1.DTデータ済 IsNot Nothing AndAlso DS1.DTデータ済.Rows.Count > 0 Then
            has_data = GetSafeBoolean(DS1.DTデータ済(0)("入力波"), False)
        End If
        '応答
        Label開始時刻.Enabled = has_data
        Label終了時刻.Enabled = has_data
        NUD開始時刻.Enabled = has_data
        NUD終了時刻.Enabled = has_data

        '考慮範囲 / 周波数範囲
        BT周波数範囲.Enabled = has_data
        解析周波数範囲ToolStripMenuItem.Enabled = has_data
    End Sub

    '=== ここから右クリックメニュー関連 ================================================================
    Private Sub ContextMenuStrip2_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        'イベントから生成元のContextMenuStripを取得
        Dim menu As System.Windows.Forms.ContextMenuStrip = DirectCast(sender, System.Windows.Forms.ContextMenuStrip)
        '右クリックされたコントロールを記憶
        If menu IsNot Nothing Then
            親コントロール = menu.SourceControl
        Else
            親コントロール = Nothing
        End If
    End Sub

    ''' <summary>
    ''' 親コントロール is the control the context menu was opened on, recorded when the menu opens. Only
    ''' Chart入力波 opens the input wave dialog. Any other control, or none, opens the peak-value
    ''' dialog.
    ''' </summary>
    Private Sub TSMI_数値データ_Click_右クリック(sender As Object, e As EventArgs) Handles TSMI_数値データ.Click
        ' 右クリック「数値データ」クリック時の処理 (親コントロールで判別)
        If 親コントロール Is Nothing OrElse 親コントロール.IsDisposed Then
            ' 親コントロールがない場合は最大値を表示
            起動_数値取得_最大値()
            Exit Sub
        ElseIf 親コントロール.Name = "Chart入力波" Then
            起動_数値取得_入力波()
        Else
            起動_数値取得_最大値()
        End If

    End Sub

    Private Sub TSMI_数値データ_Click_メニューバー入力波(sender As Object, e As EventArgs) Handles 入力波ToolStripMenuItem.Click
        起動_数値取得_入力波()
    End Sub

    Private Sub TSMI_数値データ_Click_メニューバー解析結果(sender As Object, e As EventArgs) Handles 解析結果ToolStripMenuItem.Click
        起動_数値取得_最大値()
    End Sub

    ''' <summary>
    ''' The dialog receives a copy of DT使用入力波, so the dataset's table is not the one the dialog
    ''' works on. X comes from the Time column and Y columns start at index 1.
    ''' </summary>
    Private Sub 起動_数値取得_入力波()
        If Chart入力波 Is Nothing OrElse Chart入力波.IsDisposed Then Exit Sub
        Try
            Using 数値取得_F As New 数値取得()
                数値取得_F.StartPosition = FormStartPosition.CenterParent
                数値取得_F.CHARTx = Chart入力波
                数値取得_F.DTx = DS1.DT使用入力波.Copy()
                数値取得_F.xColName = "Time"
                数値取得_F.ケース表示名 = {"加速度"}
                数値取得_F.yColStartID = 1
                数値取得_F.数値FormatX = "0.000"
                数値取得_F.数値FormatY = "0.000"
                数値取得_F.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MessageBox.Show("数値取得画面の起動中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the peak-value dialog modally. Errors are reported in a message box rather than
    ''' propagated.
    ''' </summary>
    Private Sub 起動_数値取得_最大値()
        Try
            Using 数値取得_最大値F As New 数値取得_最大値()
                数値取得_最大値F.StartPosition = FormStartPosition.CenterParent
                数値取得_最大値F.ShowDialog(Me)
            End Using
        Catch ex As Exception
            MessageBox.Show("最大値数値取得画面の起動中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Works only when the item sits directly in a ContextMenuStrip, because the target chart is
    ''' taken from that menu's SourceControl. Any response chart rescales all five response charts
    ''' together. The input wave chart rescales only itself.
    ''' </summary>
    Private Sub TSMI_Y軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_Y軸範囲自動.Click
        ' 1. クリックされたメニューアイテムを取得
        Dim clickedItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If clickedItem Is Nothing OrElse clickedItem.Owner Is Nothing Then Exit Sub

        ' 2. 親のコンテキストメニューを取得 (右クリック起動の場合)
        Dim parentMenu As ContextMenuStrip = TryCast(clickedItem.Owner, ContextMenuStrip)
        If parentMenu Is Nothing Then Exit Sub

        ' 3. 親のコントロール（＝右クリックされたChart）を取得
        Dim targetChart As Chart = TryCast(parentMenu.SourceControl, Chart)

        If targetChart IsNot Nothing Then
            If targetChart.Name = Chart入力波.Name Then
                Y軸範囲自動(Chart入力波)
            Else
                Y軸範囲自動(Chart応答加速度)
                Y軸範囲自動(Chart応答速度)
                Y軸範囲自動(Chart応答変位)
                Y軸範囲自動(Chart応答せん断ひずみ)
                Y軸範囲自動(Chart応答せん断応力)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rescales only the chart the menu was opened on. For the input wave chart, it reads the
    ''' stored consideration range and the new X axis limits. It sets the limits first, passes the
    ''' range through 入力規制 with those limits, and then pushes it to the NUD, slider, chart split and
    ''' data table.
    ''' </summary>
    Private Sub TSMI_X軸範囲自動_Click(sender As Object, e As EventArgs) Handles TSMI_X軸範囲自動.Click
        Dim clickedItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If clickedItem Is Nothing OrElse clickedItem.Owner Is Nothing Then Exit Sub

        Dim parentMenu As ContextMenuStrip = TryCast(clickedItem.Owner, ContextMenuStrip)
        If parentMenu Is Nothing Then Exit Sub

        Dim targetChart As Chart = TryCast(parentMenu.SourceControl, Chart)
        If targetChart IsNot Nothing Then
            ' 1. 共通処理: 右クリックされたChartのX軸範囲を自動調整
            X軸範囲自動(targetChart)

            ' 2. 個別処理: 入力波Chartの場合、 NUD/Slider の解析考慮範囲を更新
            If targetChart.Name = Chart入力波.Name AndAlso DS1 IsNot Nothing AndAlso DS1.DTVarious IsNot Nothing AndAlso DS1.DTVarious.Rows.Count > 0 Then
                Dim 入力波考慮範囲開始 As Double = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲_開始"))
                Dim 入力波考慮範囲終了 As Double = GetSafeDouble(DS1.DTVarious(0)("入力波考慮範囲_終了"))

                If Chart入力波.ChartAreas.Count > 0 Then
                    Dim X_Min As Double = Chart入力波.ChartAreas(0).AxisX.Minimum
                    Dim X_Max As Double = Chart入力波.ChartAreas(0).AxisX.Maximum

                    解析考慮範囲_MaxMin設定(X_Min, X_Max)   '最大最小設定
                    入力規制(入力波考慮範囲開始, 入力波考慮範囲終了, X_Min, X_Max)
                    解析考慮範囲_NUDセット(入力波考慮範囲開始, 入力波考慮範囲終了)
                    解析考慮範囲_スライダーセット(入力波考慮範囲開始, 入力波考慮範囲終了)
                    解析考慮範囲_Chartスプリットセット(入力波考慮範囲開始, 入力波考慮範囲終了)
                    解析考慮範囲_DTセット(入力波考慮範囲開始, 入力波考慮範囲終了)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Menu-bar version: applies the Y auto range to all six charts and skips any that are Nothing
    ''' or disposed.
    ''' </summary>
    Private Sub Y軸範囲自動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Y軸範囲自動ToolStripMenuItem.Click
        Dim ChartArray() As Chart = {Chart入力波, Chart応答加速度, Chart応答速度, Chart応答変位, Chart応答せん断ひずみ, Chart応答せん断応力}

        For Each chartN In ChartArray
            If chartN IsNot Nothing AndAlso Not chartN.IsDisposed Then
                Y軸範囲自動(chartN)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Menu-bar version of the X auto range, also over all six charts and skipping Nothing or
    ''' disposed ones. The input wave consideration range is not updated here.
    ''' </summary>
    Private Sub X軸範囲自動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X軸範囲自動ToolStripMenuItem.Click
        Dim ChartArray() As Chart = {Chart入力波, Chart応答加速度, Chart応答速度, Chart応答変位, Chart応答せん断ひずみ, Chart応答せん断応力}

        For Each chartN In ChartArray
            If chartN IsNot Nothing AndAlso Not chartN.IsDisposed Then
                X軸範囲自動(chartN)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Computes new Y limits for one chart, writes them to the chart's axis and, when the row
    ''' exists, to DTTOP画面_ChartSetting. It then tunes the tick marks through グラフ軸最適化セット.
    ''' </summary>
    Private Sub Y軸範囲自動(CHARTn As Chart)
        ' nullチェックを追加
        If CHARTn Is Nothing OrElse CHARTn.ChartAreas.Count = 0 OrElse
       DS1 Is Nothing OrElse DS1.DTTOP画面_ChartSetting Is Nothing Then
            Exit Sub
        End If


        ' Row 0 is the input wave chart and rows 1 to 5 are the five response charts, in the same
        ' order as the other handlers use. An unmatched chart keeps -1, so its axis changes but no
        ' row is written.
        Dim 行インデックス As Integer = -1
        Dim NEW_maxY As Double = 1
        Dim NEW_minY As Double = 0

        ' The input wave range is symmetric, ±(rounded 最大加速度). A non-positive result falls back to
        ' ±1.
        If CHARTn.Name = Chart入力波.Name Then
            行インデックス = 0
            NEW_maxY = CeilingMath5(GetSafeDTtoDouble(DS1.DTVarious, "最大加速度", 0, 0), 1)
            NEW_minY = -NEW_maxY
            If NEW_maxY <= 0 Then
                NEW_maxY = 1
                NEW_minY = -1
            End If
        Else
            Dim WK層数 As Integer
            Dim WK層厚 As Double
            Dim WK深度 As Double

            Select Case CHARTn.Name
                Case Chart応答加速度.Name
                    行インデックス = 1
                Case Chart応答速度.Name
                    行インデックス = 2
                Case Chart応答変位.Name
                    行インデックス = 3
                Case Chart応答せん断ひずみ.Name
                    行インデックス = 4
                Case Chart応答せん断応力.Name
                    行インデックス = 5
            End Select

            'グラフセット時に減算予定なので、最大値は一番下の層下端に設定
            WK層数 = GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0)
            ' For the depth charts, the maximum is the upper depth of the last layer, computed as
            ' 深度 − 層厚 the same way the plotted points are. When 層数 is 0 or exceeds the DTGrand
            ' rows, the defaults 0..1 stay.
            If WK層数 > 0 AndAlso DS1.DTGrand IsNot Nothing Then
                ' インデックスであることを確認してから使用
                Dim maxLayerIndex As Integer = WK層数 - 1
                If maxLayerIndex >= 0 AndAlso maxLayerIndex < DS1.DTGrand.Rows.Count Then
                    WK深度 = GetSafeDouble(DS1.DTGrand(maxLayerIndex)("深度"))
                    WK層厚 = GetSafeDouble(DS1.DTGrand(maxLayerIndex)("層厚"))

                    NEW_maxY = CeilingMath5(WK深度 - WK層厚, 0.5)
                    If NEW_maxY <= 0 Then
                        NEW_maxY = 1
                    End If
                    NEW_minY = 0
                End If
            End If
        End If

        ' MaxYの設定とセット
        If 行インデックス >= 0 AndAlso 行インデックス < DS1.DTTOP画面_ChartSetting.Rows.Count Then
            ' The stored limits let Y軸範囲セット_既存maxmin reapply the same range later.
            DS1.DTTOP画面_ChartSetting(行インデックス)("Ymax") = NEW_maxY
            DS1.DTTOP画面_ChartSetting(行インデックス)("Ymin") = NEW_minY
        End If

        CHARTn.ChartAreas(0).AxisY.Maximum = NEW_maxY
        CHARTn.ChartAreas(0).AxisY.Minimum = NEW_minY

        '目盛り最適化
        グラフ軸最適化セット(CHARTn, "Y")
    End Sub

    ''' <summary>
    ''' Computes new X limits for one chart and stores them the same way as the Y version. Xmin is
    ''' always 0 because NEW_minX is never changed.
    ''' </summary>
    Private Sub X軸範囲自動(CHARTn As Chart)
        If CHARTn Is Nothing OrElse CHARTn.ChartAreas.Count = 0 OrElse
       DS1 Is Nothing OrElse DS1.DTTOP画面_ChartSetting Is Nothing OrElse
       DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim 行インデックス As Integer = -1
        Dim NEW_maxX As Double = 0
        Dim NEW_minX As Double = 0
        Dim T_Interval As Double, T_points As Double

        ' 入力波の場合
        If CHARTn.Name = Chart入力波.Name Then
            行インデックス = 0

            ' DTVariousから時間間隔とステップ数を取得
            T_Interval = GetSafeDouble(DS1.DTVarious.Rows(0)("dT"))
            ' The input wave's maximum is its duration, dT × 入力波STEP数, before rounding. For
            ' example, dT 0.01 with 2000 steps gives 20.
            T_points = GetSafeDouble(DS1.DTVarious.Rows(0)("入力波STEP数"))

            NEW_maxX = CeilingMath5(T_Interval * T_points, 1)
            If NEW_maxX <= 0 Then
                NEW_maxX = 1
            End If
        Else
            Select Case CHARTn.Name
                Case Chart応答加速度.Name
                    行インデックス = 1
                Case Chart応答速度.Name
                    行インデックス = 2
                Case Chart応答変位.Name
                    行インデックス = 3
                Case Chart応答せん断ひずみ.Name
                    行インデックス = 4
                Case Chart応答せん断応力.Name
                    行インデックス = 5
            End Select

            ' For response charts, the maximum is the largest X in the first series. The search
            ' starts from 0, so an empty series or all-NaN points end at 0 and then fall back to
            ' 1.
            If CHARTn.Series.Count > 0 AndAlso CHARTn.Series(0).Points.Count > 0 Then
                For Each pt As DataPoint In CHARTn.Series(0).Points
                    If NEW_maxX < pt.XValue Then
                        NEW_maxX = pt.XValue
                    End If
                Next
            End If

            NEW_maxX = CeilingMath5(NEW_maxX, 0.5)
            If NEW_maxX <= 0 Then
                NEW_maxX = 1
            End If
        End If

        ' MaxXの設定とセット
        If 行インデックス >= 0 AndAlso 行インデックス < DS1.DTTOP画面_ChartSetting.Rows.Count Then
            DS1.DTTOP画面_ChartSetting.Rows(行インデックス)("Xmax") = NEW_maxX
            DS1.DTTOP画面_ChartSetting.Rows(行インデックス)("Xmin") = NEW_minX
        End If

        CHARTn.ChartAreas(0).AxisX.Maximum = NEW_maxX
        CHARTn.ChartAreas(0).AxisX.Minimum = NEW_minX

        '目盛り最適化
        グラフ軸最適化セット(CHARTn, "X")
    End Sub

    ''' <summary>
    ''' Reapplies Ymax and Ymin from row CHARTi of the settings table. An invalid chart or row index
    ''' is ignored.
    ''' </summary>
    Private Shared Sub Y軸範囲セット_既存maxmin(CHARTx As Chart, CHARTi As Integer, DT_ChartSetting As DataTable)
        If CHARTx Is Nothing OrElse CHARTx.ChartAreas.Count = 0 OrElse
           DT_ChartSetting Is Nothing OrElse CHARTi < 0 OrElse CHARTi >= DT_ChartSetting.Rows.Count Then
            Exit Sub
        End If

        Dim CHART_Ymax As Double = GetSafeDouble(DT_ChartSetting.Rows(CHARTi)("Ymax"))
        Dim CHART_Ymin As Double = GetSafeDouble(DT_ChartSetting.Rows(CHARTi)("Ymin"))

        ' Guarantees a positive span. For example, a stored Ymax 0 and Ymin 0 become 0..1, and
        ' Ymax 2 with Ymin 5 becomes 5..6.
        If CHART_Ymax <= CHART_Ymin Then
            CHART_Ymax = CHART_Ymin + 1
        End If

        CHARTx.ChartAreas(0).AxisY.Maximum = CHART_Ymax
        CHARTx.ChartAreas(0).AxisY.Minimum = CHART_Ymin

        '目盛り最適化
        グラフ軸最適化セット(CHARTx, "Y")
    End Sub

End Class
