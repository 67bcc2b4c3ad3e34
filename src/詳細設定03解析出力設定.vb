''' <summary>
''' A dialog for the analysis output settings: it loads the first row of the shared dataset's
''' output-settings table into radio buttons and numeric fields, checks them, and writes them back
''' when the update button is pressed. The tab shown first depends on the analysis method passed to
''' the constructor. Writing compares each setting group with its stored value; only the result
''' tables that depend on a changed group are emptied, and the matching completion flags in DTデータ済
''' are set to False. Two ValueChanged handlers keep the start period below the end period by
''' restoring the last accepted value.
''' </summary>
Public Class 詳細設定03解析出力設定
    ReadOnly 選択中解析手法 As String

    ''' <summary>
    ''' Last accepted start and end periods, used to put a field back when an edit breaks start &lt;
    ''' end; both are 0 until データ読込 syncs them with the loaded values.
    ''' </summary>
    Dim 応答スペクトル計算開始周期 As Decimal
    Dim 応答スペクトル計算終了周期 As Decimal


    Public Sub New(SelectedAnalysisMethod As String)
        InitializeComponent()

        ' InitializeComponentの呼び出しの後で初期化を追加します。
        選択中解析手法 = SelectedAnalysisMethod
    End Sub

    Private Sub 詳細設定03解析出力設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '選択中手法を表示する
        Select Case 選択中解析手法
            Case "時刻歴"
                TabControl1.SelectedIndex = 0
            Case "フーリエ"
                TabControl1.SelectedIndex = 0
            Case "応答スペクトル"
                TabControl1.SelectedIndex = 1
            Case "増幅比"
                TabControl1.SelectedIndex = 2
            Case Else
                TabControl1.SelectedIndex = 0
        End Select

        データ読込()
    End Sub

    Private Sub 戻るボタン_Click(sender As Object, e As EventArgs) Handles 戻るボタン.Click
        Me.Close()
    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        Dim エラー As Boolean = False

        エラーチェック(エラー)
        If エラー = True Then
            Exit Sub
        Else
            データ登録()
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Stops at the first radio group with neither button checked, so at most one message is shown.
    ''' </summary>
    Private Sub エラーチェック(ByRef エラー As Boolean)
        エラー = False
        If RB_絶対速度.Checked = False AndAlso RB_相対速度.Checked = False Then
            MessageBox.Show("最大速度の出力設定の入力に不備があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
            Exit Sub
        End If
        If RB_せん断応力_せん断弾性係数より.Checked = False AndAlso RB_せん断応力_複素剛性より.Checked = False Then
            MessageBox.Show("最大せん断応力の算出方法の入力に不備があります。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            エラー = True
            Exit Sub
        End If

    End Sub
    Private Sub データ読込()
        Dim DS1ALT As DS1 = TOP画面?.DS1
        ' When the dataset or table is missing, the controls keep their designer state, so the
        ' radio groups may start unchecked and only エラーチェック catches that.
        If DS1ALT Is Nothing Then Exit Sub
        If DS1ALT.DT詳細設定_解析出力設定 Is Nothing = True Then Exit Sub

        With DS1ALT

            '速度相対絶対
            Select Case GetSafeDTtoString(.DT詳細設定_解析出力設定, "速度相対絶対", 0, "絶対")
                Case "絶対"
                    RB_絶対速度.Checked = True
                Case "相対"
                    RB_相対速度.Checked = True
                Case Else
                    RB_絶対速度.Checked = True
            End Select
            'せん断応力の算出方法
            Select Case GetSafeDTtoString(.DT詳細設定_解析出力設定, "せん断応力の算出方法", 0, "複素剛性")
                Case "せん断弾性係数"
                    RB_せん断応力_せん断弾性係数より.Checked = True
                Case "複素剛性"
                    RB_せん断応力_複素剛性より.Checked = True
                Case Else
                    RB_せん断応力_複素剛性より.Checked = True
            End Select

            ' Start is set before end, so its ValueChanged handler compares against the end
            ' field's previous value; the fields below are then copied from whatever the controls
            ' finally hold.
            NUD_応答スペクトル計算開始周期.Value = GetSafeDTtoDecimal(.DT詳細設定_解析出力設定, "応答スペクトル計算開始周期", 0, 0D)
            NUD_応答スペクトル計算終了周期.Value = GetSafeDTtoDecimal(.DT詳細設定_解析出力設定, "応答スペクトル計算終了周期", 0, 0D)
            NUD_応答スペクトル計算周期間隔.Value = GetSafeDTtoDecimal(.DT詳細設定_解析出力設定, "応答スペクトル計算周期間隔", 0, 0D)

            応答スペクトル計算開始周期 = NUD_応答スペクトル計算開始周期.Value
            応答スペクトル計算終了周期 = NUD_応答スペクトル計算終了周期.Value

            NUD_ピーク振動数出力個数.Value = GetSafeDTtoDecimal(.DT詳細設定_解析出力設定, "ピーク出力個数", 0, 3D)

        End With
    End Sub


    Private Sub データ登録()

        Dim DS1ALT As DS1 = TOP画面?.DS1
        If DS1ALT Is Nothing Then Exit Sub
        If DS1ALT.DT詳細設定_解析出力設定 Is Nothing Then Exit Sub
        ' With no row there is nothing to compare or write, so the edits are dropped without a
        ' message.
        If DS1ALT.DT詳細設定_解析出力設定.Rows.Count = 0 Then Exit Sub

        With DS1ALT
            Dim dt = .DT詳細設定_解析出力設定
            Dim dr = dt.Rows(0)
            ' Snapshot taken before the new values are written at the end, so the comparisons
            ' below see the stored values.
            Dim oldValues = CType(dr.ItemArray.Clone, Object())

            '古い値の列位置を取得
            Dim iSokudo = dt.Columns.IndexOf("速度相対絶対")
            Dim iSekidan = dt.Columns.IndexOf("せん断応力の算出方法")
            Dim iStartT = dt.Columns.IndexOf("応答スペクトル計算開始周期")
            Dim iEndT = dt.Columns.IndexOf("応答スペクトル計算終了周期")
            Dim iStepT = dt.Columns.IndexOf("応答スペクトル計算周期間隔")
            Dim iPeakCount = dt.Columns.IndexOf("ピーク出力個数")

            '新しい値を取得
            Dim newSokudo As String = If(RB_絶対速度.Checked, "絶対", "相対")
            ' Each radio pair maps to one of two strings, so an unchecked first button always
            ' means the second option.
            Dim newSekidan As String = If(RB_せん断応力_せん断弾性係数より.Checked, "せん断弾性係数", "複素剛性")
            Dim newStartT As Double = CDbl(NUD_応答スペクトル計算開始周期.Value)
            Dim newEndT As Double = CDbl(NUD_応答スペクトル計算終了周期.Value)
            Dim newStepT As Double = CDbl(NUD_応答スペクトル計算周期間隔.Value)
            Dim newPeakCount As Integer = CInt(NUD_ピーク振動数出力個数.Value)

            '古い値と新しい値を比較して処理が必要か検討する
            If Not Object.Equals(oldValues(iSokudo), newSokudo) _
               OrElse Not Object.Equals(oldValues(iSekidan), newSekidan) Then

                ' 設定の変更に影響される出力データをクリアする。
                '時刻歴
                DS1ALT.DT時刻歴_結果Ua.Rows.Clear()
                DS1ALT.DT時刻歴_結果Uv.Rows.Clear()
                DS1ALT.DT時刻歴_結果Ud.Rows.Clear()
                DS1ALT.DT時刻歴_結果γ.Rows.Clear()
                DS1ALT.DT時刻歴_結果τ.Rows.Clear()

                'フーリエ
                DS1ALT.DTスペクトル_結果Ua.Rows.Clear()
                DS1ALT.DTスペクトル_結果Uv.Rows.Clear()
                DS1ALT.DTスペクトル_結果Ud.Rows.Clear()
                DS1ALT.DTスペクトル_結果γ.Rows.Clear()
                DS1ALT.DTスペクトル_結果τ.Rows.Clear()

                DS1ALT.DT時刻歴_最大値Uavd.Rows.Clear()
                DS1ALT.DT時刻歴_最大値γτ.Rows.Clear()
                DS1ALT.DTスペクトル_最大値Uavd.Rows.Clear()
                DS1ALT.DTスペクトル_最大値γτ.Rows.Clear()

                'データ済の更新
                DS1ALT.DTデータ済(0)("時刻歴") = False
                DS1ALT.DTデータ済(0)("フーリエスペクトル") = False
            End If

            ' Only the period range and step feed the response spectrum, so only its results and
            ' flag are reset here.
            If Not Object.Equals(oldValues(iStartT), newStartT) _
             OrElse Not Object.Equals(oldValues(iEndT), newEndT) _
             OrElse Not Object.Equals(oldValues(iStepT), newStepT) Then
                '応答スペクトル
                DS1ALT.DT応答スペクトル_結果Ua.Rows.Clear()
                DS1ALT.DT応答スペクトル_結果Uv.Rows.Clear()
                DS1ALT.DT応答スペクトル_結果Ud.Rows.Clear()

                DS1ALT.DT応答スペクトル_最大値.Rows.Clear()

                'データ済の更新
                DS1ALT.DTデータ済(0)("応答スペクトル") = False
            End If
            ' A new peak count affects only the amplification-ratio results and peaks.
            If Not Object.Equals(oldValues(iPeakCount), newPeakCount) Then
                '増幅倍率

                DS1ALT.DT増幅比_結果.Rows.Clear()
                DS1ALT.DT増幅比_ピーク値.Rows.Clear()

                'データ済の更新
                DS1ALT.DTデータ済(0)("増幅比") = False
            End If

            '更新用データの書込み
            dr("速度相対絶対") = newSokudo
            ' All six columns are written on every update, even when nothing changed.
            dr("せん断応力の算出方法") = newSekidan
            dr("応答スペクトル計算開始周期") = newStartT
            dr("応答スペクトル計算終了周期") = newEndT
            dr("応答スペクトル計算周期間隔") = newStepT
            dr("ピーク出力個数") = newPeakCount

        End With

    End Sub

    Private Sub NUD_応答スペクトル計算開始周期_ValueChanged(sender As Object, e As EventArgs) Handles NUD_応答スペクトル計算開始周期.ValueChanged

        ' Example: start 0.1, end 5; typing 6 fails the test and restores 0.1, which raises
        ' ValueChanged again but then passes.
        If NUD_応答スペクトル計算開始周期.Value < NUD_応答スペクトル計算終了周期.Value Then
            応答スペクトル計算開始周期 = NUD_応答スペクトル計算開始周期.Value
        Else
            NUD_応答スペクトル計算開始周期.Value = 応答スペクトル計算開始周期
        End If

    End Sub

    Private Sub NUD_応答スペクトル計算終了周期_ValueChanged(sender As Object, e As EventArgs) Handles NUD_応答スペクトル計算終了周期.ValueChanged
        ' Mirrors the start handler: an end not above the start is put back to the last accepted
        ' end.
        If NUD_応答スペクトル計算終了周期.Value > NUD_応答スペクトル計算開始周期.Value Then
            応答スペクトル計算終了周期 = NUD_応答スペクトル計算終了周期.Value
        Else
            NUD_応答スペクトル計算終了周期.Value = 応答スペクトル計算終了周期
        End If
    End Sub
End Class
