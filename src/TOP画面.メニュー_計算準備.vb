' Builds the main form's preparation steps for a one-dimensional ground-response analysis: menu
' and toolbar handlers open the input dialogs, and a change in ground or input-wave data clears
' earlier results. 中間変数DT復元 rebuilds the complex spectra and ω from paired real/imaginary tables
' in DS1, and 二次計算前チェック requires those arrays before any output form opens through ShowOutputForm.
' 準備計算 trims, base-line corrects, transforms and band-limits the selected input wave, and returns
' the frequency axes and integration factors through ByRef parameters. Complex arrays of this kind
' are sized two or more, with only index 1 filled, so readers and checks look at index 1.
Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.IO
Imports System.Linq

Imports System.Numerics
Imports EVRATIX.Mod_グラフ出力

Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    '地盤条件の確認
    Public 層数 As Integer

    '一次元波動論

    Public c入力波Ca_EF_基準層 As Complex()()

    'フーリエ変換関連変数
    Public ω() As Double
    ''' <summary>
    ''' Per-frequency integration factors filled by 準備計算: _iω(k) = 1/(iωk) = -i/ωk and _negω2(k) =
    ''' -1/ωk², set only inside the band-pass index range and zero elsewhere, including at k = 0.
    ''' </summary>
    Public _iω() As Complex, _negω2() As Double

    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents TSMI応答スペクトル As ToolStripMenuItem
    Friend WithEvents TSMI時刻歴 As ToolStripMenuItem
    Friend WithEvents TSMIフーリエスペクトル As ToolStripMenuItem
    Friend WithEvents TSMI増幅倍率 As ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusStrip As StatusStrip

#Region "中間変数DT復元"
    ''' <summary>
    ''' Rebuilds the complex intermediate results from their DataTables in DS1, so the secondary
    ''' outputs can run without recomputing; any table that fails to convert leaves Nothing in its
    ''' slot, which 二次計算前チェック then rejects.
    ''' </summary>
    Private Sub 中間変数DT復元()
        '複数列のデータテーブルから複素数配列へ変換
        Dim lMulti = Function(dtRe As System.Data.DataTable, dtIm As System.Data.DataTable) As Complex()()
                         If dtRe Is Nothing OrElse dtRe.Columns.Count = 0 OrElse dtRe.Rows.Count = 0 Then
                             Return Nothing
                         End If

                         Dim colsCount = dtRe.Columns.Count
                         Dim rowsCount = dtRe.Rows.Count

                         ' dst の初期化
                         Dim dst As Complex()()
                         ReDim dst(colsCount - 1)
                         For j = 0 To colsCount - 1
                             ReDim dst(j)(rowsCount - 1)
                         Next

                         ' データの格納
                         For j = 0 To colsCount - 1
                             For i = 0 To rowsCount - 1
                                 Dim valRe = dtRe.Rows(i)(j)
                                 If valRe Is Nothing OrElse IsDBNull(valRe) Then Return Nothing
                                 Dim valReD As Double
                                 If Not Double.TryParse(valRe.ToString, valReD) Then Return Nothing

                                 Dim valImD As Double = 0
                                 ' The imaginary table is optional; when it is missing or smaller
                                 ' than the real table, the imaginary part of the cells it lacks
                                 ' stays 0.
                                 If dtIm IsNot Nothing AndAlso
                                    j < dtIm.Columns.Count AndAlso
                                    i < dtIm.Rows.Count Then

                                     Dim valIm = dtIm.Rows(i)(j)
                                     If valIm Is Nothing OrElse IsDBNull(valIm) Then Return Nothing
                                     If Not Double.TryParse(valIm.ToString, valImD) Then Return Nothing
                                 End If

                                 dst(j)(i) = New Complex(valReD, valImD)

                             Next
                         Next

                         Return dst
                     End Function
        '----------------------------------------------------------------------
        '1列のデータテーブルから複素数配列へ変換
        Dim lSpecial = Function(dtRe As System.Data.DataTable, dtIm As System.Data.DataTable) As Complex()
                           If dtRe Is Nothing OrElse dtRe.Rows.Count = 0 OrElse dtRe.Columns.Count = 0 Then
                               Return Nothing
                           End If

                           Dim rowsCount = dtRe.Rows.Count
                           Dim dst As Complex()
                           ReDim dst(rowsCount - 1)

                           For i = 0 To rowsCount - 1
                               Dim valRe = dtRe.Rows(i)(0)
                               If valRe Is Nothing OrElse IsDBNull(valRe) Then Return Nothing
                               Dim valReD As Double
                               If Not Double.TryParse(valRe.ToString, valReD) Then Return Nothing


                               Dim valImD As Double = 0
                               If dtIm IsNot Nothing AndAlso
                                  dtIm.Rows.Count > i AndAlso
                                  dtIm.Columns.Count > 0 Then

                                   Dim valIm = dtIm.Rows(i)(0)
                                   If valIm Is Nothing OrElse IsDBNull(valIm) Then Return Nothing
                                   If Not Double.TryParse(valIm.ToString, valImD) Then Return Nothing
                               End If

                               dst(i) = New Complex(valReD, valImD)
                           Next

                           Return dst
                       End Function


        '----------------------------------------------------------------------

        ReDim cE(1) : ReDim cF(1) : ReDim cK(1) : ReDim cG(1) : ReDim cCγ(1)
        ' Size 1 gives slots 0 and 1; only slot 1 is filled, matching the index-1 checks in
        ' 二次計算前チェック.
        ReDim c入力波Ca_EF_基準層(1) : ReDim c入力波Cd_EF_基準層(1)

        ' Real and imaginary parts come from separate tables with the same row and column layout.
        cE(1) = lMulti.Invoke(Me.DS1.DT入射波E_RE, Me.DS1.DT入射波E_IM)
        cF(1) = lMulti.Invoke(Me.DS1.DT反射波F_RE, Me.DS1.DT反射波F_IM)
        cK(1) = lMulti.Invoke(Me.DS1.DT複素波数K_RE, Me.DS1.DT複素波数K_IM)
        cG(1) = lMulti.Invoke(Me.DS1.DT複素剛性G_RE, Me.DS1.DT複素剛性G_IM)
        cCγ(1) = lMulti.Invoke(Me.DS1.DTcfγ_RE, Me.DS1.DTcfγ_IM)
        c入力波Ca_EF_基準層(1) = lSpecial.Invoke(Me.DS1.DTc入力波Ca_EF_基準層_RE, Me.DS1.DTc入力波Ca_EF_基準層_IM)
        c入力波Cd_EF_基準層(1) = lSpecial.Invoke(Me.DS1.DTc入力波Cd_EF_基準層_RE, Me.DS1.DTc入力波Cd_EF_基準層_IM)

        ' === 角周波数 ω の復元 ===
        '必要な変数
        If Me.DS1.DTω IsNot Nothing AndAlso
        Me.DS1.DTω.Rows.Count > 0 AndAlso
        Me.DS1.DTω.Columns.Count > 0 Then

            ' Values are parsed into a temporary array, so ω is replaced only when every row
            ' parses; otherwise it becomes Nothing instead of a partly filled axis.
            Dim tmpω(Me.DS1.DTω.Rows.Count - 1) As Double
            Dim success As Boolean = True

            For i = 0 To Me.DS1.DTω.Rows.Count - 1
                Dim valω = Me.DS1.DTω.Rows(i)(0)
                If valω Is Nothing OrElse IsDBNull(valω) OrElse Not Double.TryParse(valω.ToString, tmpω(i)) Then
                    success = False
                    Exit For
                End If
            Next

            If success Then
                ω = tmpω
            Else
                ω = Nothing
            End If

        Else
            ω = Nothing
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Builds the window title as "file name - ", then SoftName, then "    |    " and the
    ''' registered input-wave name; each part is dropped when its source is empty, "None" or
    ''' invalid.
    ''' </summary>
    Private Sub フォームタイトル()
        Dim res As String               '出力フォーム名
        Dim res2 As String = ""         '入力波名称

        '出力フォーム名の設定
        If Not String.IsNullOrEmpty(Me.OpenFilePath) AndAlso
            Me.OpenFilePath <> "None" Then
            Try
                ' GetFileNameWithoutExtension can throw on a malformed path; the catch drops the
                ' file-name part instead of failing the title update.
                res = System.IO.Path.GetFileNameWithoutExtension(Me.OpenFilePath) & " - "
            Catch ex As Exception
                'ファイルパスで問題があった場合
                res = ""
            End Try
        Else
            res = ""
        End If

        If Me.DS1.DTVarious IsNot Nothing AndAlso Me.DS1.DTVarious.Rows.Count > 0 Then
            With Me.DS1.DTVarious(0)
                '入力波名称
                If Not IsDBNull(.Item("入力波登録名")) AndAlso .Item("入力波登録名").ToString <> "" Then
                    res2 = "    |    " & .Item("入力波登録名").ToString
                End If
            End With
        End If

        Me.Text = res & Me.SoftName & res2
    End Sub

    '終了
    Private Sub ExitToolsStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#Region "cntメニュー 表示"

    '切り取り
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub
    'コピー
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    '貼り付け
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Closing runs from the last child backwards, because each successful Close removes an entry
    ''' from MdiChildren.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' 子フォームを後ろから順に閉じる
        For i = Me.MdiChildren.Length - 1 To 0 Step -1
            Dim child = Me.MdiChildren(i)
            child.Close()

            ' 閉じられなかった場合はループを終了
            If Not child.IsDisposed AndAlso Me.MdiChildren.Contains(child) Then Exit For
        Next
    End Sub

#End Region

#Region "解析準備　> 地盤データ入力"
    Private Sub 地盤データ入力_Click(sender As Object, e As EventArgs) Handles 地盤データ入力ToolStripMenuItem.Click, BT地盤データ.Click
        '入力前のデータテーブルのコピーを保持
        Dim dtBefore As System.Data.DataTable = Me.DS1.DTGrand.Copy()

        Using dataEntryForm As New 地盤入力()
            With dataEntryForm
                .StartPosition = FormStartPosition.CenterParent
                .ShowDialog(Me)
            End With
        End Using

        ' Primary and secondary results are cleared only when the ground table actually changed,
        ' so opening and cancelling the dialog keeps existing results.
        If Not CompareDataTable(dtBefore, Me.DS1.DTGrand) Then
            Mod_初期化.計算結果消去_一次結果()
            Mod_初期化.計算結果消去_二次結果()
        End If

        'グラフの書式設定
        PictureBox1_Init()

        '画面コントロールのセット
        CB入力層設定()

        ボタンONOFF()
    End Sub

    '１入力波登録
    Private Sub 入力波登録_Click(sender As Object, e As EventArgs) Handles 入力波登録ToolStripMenuItem.Click
        Using dataEntryForm As New 入力波データベース登録
            With dataEntryForm
                .StartPosition = FormStartPosition.CenterParent
                .ShowDialog(Me)
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Opens the input-wave selection and, when the selection changed, clears results, resets the
    ''' frequency range to defaults and syncs every range control with the redrawn chart's X axis.
    ''' </summary>
    Private Sub 入力波選択_Click(sender As Object, e As EventArgs) Handles 入力波選択ToolStripMenuItem.Click, BT入力波選択.Click
        ' 入力波選択前のDTのコピーを保持
        Dim dtBefore As System.Data.DataTable = Me.DS1.DT使用入力波.Copy()

        Using form As New 入力波選択
            With form
                .StartPosition = FormStartPosition.CenterParent
                .ShowDialog(Me)
            End With
        End Using

        If Not CompareDataTable(dtBefore, Me.DS1.DT使用入力波) Then
            Mod_初期化.計算結果消去_一次結果()
            Mod_初期化.計算結果消去_二次結果()

            If Me.DS1.DTVarious IsNot Nothing AndAlso
                    Me.DS1.DTVarious.Rows.Count > 0 Then

                With Me.DS1.DTVarious(0)
                    .Item("入力波変更") = True
                    ' Default band: 0.1 to 20 with transition widths 0.1 and 5, which 準備計算 widens
                    ' to an outer band of 0 to 25.
                    .Item("入力波考慮範囲f_開始") = 0.1
                    .Item("入力波考慮範囲f_終了") = 20
                    .Item("入力波考慮範囲f_開始遷移帯幅") = 0.1
                    .Item("入力波考慮範囲f_終了遷移帯幅") = 5
                End With
            End If


            グラフ描画_入力波()
            グラフ描画_解析結果_ピーク値()

            If Not Chart入力波 Is Nothing AndAlso
                Chart入力波.ChartAreas.Count > 0 Then
                ' Axes are auto-ranged first, so the Minimum and Maximum read below match the
                ' newly drawn wave.
                Y軸範囲自動(Chart入力波)
                X軸範囲自動(Chart入力波)

                Dim minB As Double = Chart入力波.ChartAreas(0).AxisX.Minimum
                Dim maxB As Double = Chart入力波.ChartAreas(0).AxisX.Maximum

                解析考慮範囲_MaxMin設定(minB, maxB)

                Call 解析考慮範囲_NUDセット(minB, maxB)
                解析考慮範囲_スライダーセット(minB, maxB)
                解析考慮範囲_Chartスプリットセット(minB, maxB)

                解析考慮範囲_DTセット(minB, maxB)

                UpdateRangeSliderPosition()

            End If

            ボタンONOFF()
            ボタンONOFF_考慮範囲()

            フォームタイトル()

        End If
    End Sub

#End Region

#Region "詳細設定"
    Private Sub 基本設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSMI基本設定.Click
        Using dataEntryForm As New 詳細設定01基本設定
            With dataEntryForm
                .StartPosition = FormStartPosition.CenterParent
                .ShowDialog(Me)
            End With
        End Using
        ボタンONOFF()

    End Sub

    Private Sub 有効ひずみ算定設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSMI有効ひずみ算定設定.Click
        Dim strWaveTX As String = ""
        ' strWaveTX is passed to the dialog as an empty string and is not read afterwards.
        Using dataEntryForm As New 詳細設定02有効ひずみ算定設定(strWaveTX)
            With dataEntryForm
                .StartPosition = FormStartPosition.CenterParent
                .ShowDialog(Me)
            End With
        End Using
        ボタンONOFF()
    End Sub

    Private Sub TSMI解析出力設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSMI解析出力設定.Click
        Dim strWaveTX As String = ""
        Using dataEntryForm As New 詳細設定03解析出力設定(strWaveTX)
            With dataEntryForm
                .StartPosition = FormStartPosition.CenterParent
                .ShowDialog(Me)
            End With
        End Using
        ボタンONOFF()
    End Sub

#End Region

#Region "解析実行　> 時刻歴"

    Private Sub 時刻歴_Click(sender As Object, e As EventArgs) Handles TSMI時刻歴.Click, BT時刻歴.Click
        Me.ShowOutputForm(Of 出力01時刻歴)()
    End Sub

#End Region

#Region "解析実行　> スペクトル"

    Private Sub スペクトル_Click(sender As Object, e As EventArgs) Handles TSMIフーリエスペクトル.Click, BTフーリエスペクトル.Click
        Me.ShowOutputForm(Of 出力02スペクトル)()
    End Sub

#End Region

#Region "解析実行　> 応答スペクトル"

    Private Sub 応答スペクトル_Click(sender As Object, e As EventArgs) Handles TSMI応答スペクトル.Click, BT応答スペクトル.Click
        Me.ShowOutputForm(Of 出力03応答スペクトル)()
    End Sub

#End Region

#Region "解析実行　> 増幅比"

    Private Sub 増幅比_Click(sender As Object, e As EventArgs) Handles TSMI増幅倍率.Click, BT増幅倍率.Click
        Me.ShowOutputForm(Of 出力04増幅比)()
    End Sub

    ''' <summary>
    ''' Opens any output form type modally, but only after 二次計算前チェック confirms the intermediate
    ''' arrays exist; T needs a parameterless constructor because Activator.CreateInstance builds
    ''' it.
    ''' </summary>
    Private Sub ShowOutputForm(Of T As {New, Windows.Forms.Form})()
        If 二次計算前チェック() = True Then
            Try
                Using form As T = Activator.CreateInstance(Of T)()
                    form.StartPosition = FormStartPosition.CenterParent
                    form.ShowDialog(Me)
                End Using
            Catch ex As InvalidOperationException
                ' データテーブル未定義、行なしなどデータエラー
                MessageBox.Show("データエラー", "表示エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Catch ex As Exception
                ' その他の予期しないエラー
                MessageBox.Show("画面の表示中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when slot 1 of cE, cF, cK, cG and both input-wave arrays is present; cCγ
    ''' is not part of this check. On failure it warns, clears the computed flags in DTデータ済 and
    ''' disables every output button and menu item.
    ''' </summary>
    Private Function 二次計算前チェック() As Boolean
        '---------------------------------------
        '念のため、軽くデータチェック
        If cE IsNot Nothing AndAlso cE.Length > 1 AndAlso cE(1) IsNot Nothing AndAlso
            cF IsNot Nothing AndAlso cF.Length > 1 AndAlso cF(1) IsNot Nothing AndAlso
            cK IsNot Nothing AndAlso cK.Length > 1 AndAlso cK(1) IsNot Nothing AndAlso
            cG IsNot Nothing AndAlso cG.Length > 1 AndAlso cG(1) IsNot Nothing AndAlso
            c入力波Ca_EF_基準層 IsNot Nothing AndAlso c入力波Ca_EF_基準層.Length > 1 AndAlso c入力波Ca_EF_基準層(1) IsNot Nothing AndAlso
            c入力波Cd_EF_基準層 IsNot Nothing AndAlso c入力波Cd_EF_基準層.Length > 1 AndAlso c入力波Cd_EF_基準層(1) IsNot Nothing Then
            Return True
        Else
            '計算を行っていない場合、解析ボタンをOFF
            MessageBox.Show("実行できませんでした。一次元地盤応答解析を実行してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '------------------------------------------------------------------------------
            '計算処理を実行したかを更新
            If Not Me.DS1?.DTデータ済 Is Nothing AndAlso Me.DS1.DTデータ済.Rows.Count > 0 Then
                With Me.DS1.DTデータ済.Rows(0)
                    .Item("一次元地盤応答解析") = False
                    .Item("応答スペクトル") = False
                    .Item("時刻歴") = False
                    .Item("フーリエスペクトル") = False
                    .Item("増幅比") = False
                End With
            End If
            '---------------------------------
            '出力ボタンは無効化
            For Each ctrl As Control In {BT応答スペクトル, BT時刻歴, BTフーリエスペクトル, BT増幅倍率}
                If Not ctrl Is Nothing Then ctrl.Enabled = False
            Next

            For Each item As ToolStripItem In {TSMI応答スペクトル, TSMI時刻歴, TSMIフーリエスペクトル, TSMI増幅倍率}
                If Not item Is Nothing Then item.Enabled = False
            Next
            '------------------------------------------------------------------------------

            Return False
        End If
    End Function
#End Region

#Region " 削除候補 - CaseOpen - CaseClose - 表示更新 "

    ''' <summary>
    ''' Shows the stored analysis-method value in CB解析手法, or blank text when DTVarious has no row or
    ''' the value is null.
    ''' </summary>
    Private Sub 表示更新()
        If Me.DS1 Is Nothing OrElse Me.DS1.DTVarious Is Nothing OrElse Me.DS1.DTVarious.Rows.Count = 0 Then
            CB解析手法.Text = String.Empty
            Exit Sub
        End If

        Dim dr As DS1.DTVariousRow = Me.DS1.DTVarious(0)
        If Not dr Is Nothing AndAlso Not dr.IsNull("解析手法") Then
            CB解析手法.Text = dr.Item("解析手法").ToString()
        Else
            CB解析手法.Text = String.Empty
        End If
    End Sub

#Region "大本:起動時＆プロジェクトNone時の初期設定"

    ''' <summary>
    ''' Returns &lt;special folder&gt;\&lt;CompanyName&gt;\&lt;ProductName&gt; and creates that
    ''' folder when it does not exist. The first result is cached in the shared _cachedPath, so
    ''' later calls return it whatever folder they pass.
    ''' </summary>
    Private Shared Function GetFileSystemPath(folder As Environment.SpecialFolder) As String
        ' キャッシュが存在する場合は即座に返す
        If Not String.IsNullOrEmpty(_cachedPath) Then
            Return _cachedPath
        End If
        ' Double-checked locking: the path is rebuilt under _directoryLock only when no other
        ' thread has already filled the cache.
        SyncLock _directoryLock
            ' ロック内で再度チェックしてからパスを生成
            If String.IsNullOrEmpty(_cachedPath) Then
                Dim basePath As String = System.Environment.GetFolderPath(folder)
                Dim company As String = If(Application.CompanyName, "DefaultCompany")
                Dim product As String = If(Application.ProductName, "DefaultProduct")

                ' パスの生成
                Dim generatedPath As String = System.IO.Path.Combine(basePath, company, product)

                ' ディレクトリが存在しない場合は作成
                If Not System.IO.Directory.Exists(generatedPath) Then
                    System.IO.Directory.CreateDirectory(generatedPath)
                End If

                ' キャッシュに保存
                _cachedPath = generatedPath
            End If
        End SyncLock

        ' ロック外で結果を返す
        Return _cachedPath
    End Function

#End Region

    ''' <summary>
    ''' Accepts the data only when 層数 and 地震波入力層 both parse as integers, with 層数 ≥ 1 and 1 ≤ 地震波入力層
    ''' ≤ 層数; for example 5 layers with input layer 6 fails.
    ''' </summary>
    Private Function 一次元地盤応答解析_入力データチェック() As Boolean
        If Me.DS1 Is Nothing OrElse Me.DS1.DTVarious Is Nothing OrElse Me.DS1.DTVarious.Rows.Count = 0 Then
            Return False
        Else
            Dim dr As DS1.DTVariousRow
            dr = Me.DS1.DTVarious(0)

            If dr Is Nothing Then
                Return False
            End If

            ' 地盤条件、または地震波入力層のデータが存在しない場合のチェック
            If dr.IsNull("層数") OrElse dr.IsNull("地震波入力層") Then
                ShowWarning(Me, "地盤条件、または地震波入力層のデータが存在しません。", "エラー")
                Return False
            End If

            ' 層数と地震波入力層の数値チェック
            Dim Sou As Integer = 0
            Dim IN_Sou As Integer = 0

            Dim parsedSou As Boolean = Integer.TryParse(dr.Item("層数").ToString, Sou)
            Dim parsedInSou As Boolean = Integer.TryParse(dr.Item("地震波入力層").ToString, IN_Sou)

            If Not parsedSou OrElse Not parsedInSou Then
                ShowWarning(Me, "設定値が正しい数値ではありません。", "エラー")
                Return False
            End If

            If Sou <= 0 Then
                ShowWarning(Me, "地盤条件（層数）に不備があります。", "エラー")
                Return False
            End If

            If IN_Sou <= 0 OrElse IN_Sou > Sou Then
                ShowWarning(Me, "地震波の入力層Noに不備があります。", "エラー")
                Return False
            End If

            ' ここに到達した場合、すべてのチェックに合格
            Return True

        End If

    End Function

#End Region

#Region "計算準備"
    ''' <summary>
    ''' Turns the selected input wave into a band-limited spectrum: it picks the time window,
    ''' zero-pads to NN, base-line corrects, runs the FFT, applies the band-pass, divides by NN and
    ''' derives Cd. Results go back only through ByRef arguments, which hide the fields of the same
    ''' names; if any required value is missing, it exits before assigning any of them.
    ''' </summary>
    Private Sub 準備計算(ByRef NN As Integer, ByRef dt As Double,
                      ByRef kStart As Integer, ByRef kEnd As Integer,
                      ByRef c入力波Ca As Complex()(), ByRef c入力波Cd As Complex()(),
                      ByRef f() As Double, ByRef ω() As Double,
                      ByRef _iω() As Complex, ByRef _negω2() As Double, ByRef DirectionSetting As Integer)

        Dim 使用入力波STEP数 As Integer
        'ループカウンタ
        Dim i As Integer, j As Integer
        Dim st As Integer, en As Integer
        Dim waveTableCount As Integer '使用入力波データの行数
        Dim dfft() As Double '入力波に基線補正を施し、フーリエ変換を実施 用変数
        Dim cfft() As Complex

        '未定義変数の定義
        Dim f0 As Double, df As Double, dω As Double 'フーリエ変換
        '----入力波のバンドパスフィルター関連の変数
        Dim FH As Double, FL As Double 'フィルター終了周波数、フィルター開始周波数
        Dim dFH As Double, dFL As Double 'フィルター終了周波数、フィルター開始周波数の遷移帯幅
        Dim FL2 As Double, FH2 As Double 'フィルター開始周波数、フィルター終了周波数（遷移帯幅を含む）
        Dim k1 As Integer, k2 As Integer, k3 As Integer, k4 As Integer

        If Me.DS1 Is Nothing OrElse Me.DS1.DTVarious Is Nothing OrElse Me.DS1.DTVarious.Rows.Count = 0 OrElse
            Me.DS1.DT使用入力波 Is Nothing OrElse Me.DS1.DT使用入力波.Rows.Count = 0 OrElse
            Me.DS1.DT詳細設定_基本設定 Is Nothing OrElse Me.DS1.DT詳細設定_基本設定.Rows.Count = 0 OrElse
            IsDBNull(Me.DS1.DTVarious(0)("dT")) OrElse
            IsDBNull(Me.DS1.DTVarious(0)("入力波考慮範囲_開始")) OrElse
            IsDBNull(Me.DS1.DTVarious(0)("入力波考慮範囲_終了")) OrElse
            IsDBNull(Me.DS1.DT使用入力波(0)("加速度")) OrElse
            IsDBNull(Me.DS1.DTVarious(0)("入力波考慮範囲f_開始")) OrElse
            IsDBNull(Me.DS1.DTVarious(0)("入力波考慮範囲f_終了")) OrElse
            IsDBNull(Me.DS1.DTVarious(0)("入力波考慮範囲f_開始遷移帯幅")) OrElse
            IsDBNull(Me.DS1.DTVarious(0)("入力波考慮範囲f_終了遷移帯幅")) OrElse
            IsDBNull(Me.DS1.DT詳細設定_基本設定(0)("解析方向数")) Then
            Exit Sub
        End If

        dt = CDbl(Me.DS1.DTVarious(0)("dT"))
        waveTableCount = Me.DS1.DT使用入力波.Rows.Count

        '考慮範囲の開始・終了ステップ
        st = Math.Max(0, Math.Min(waveTableCount - 2, CInt(CDbl(Me.DS1.DTVarious(0)("入力波考慮範囲_開始")) / dt)))
        en = Math.Max(0, Math.Min(waveTableCount - 1, CInt(CDbl(Me.DS1.DTVarious(0)("入力波考慮範囲_終了")) / dt) - 1))
        If st > en Then
            en = st
        End If
        使用入力波STEP数 = en - st + 1

        ' NN is the transform length chosen for the step count; positions past the copied samples
        ' keep the array's default 0, so the wave is zero-padded.
        NN = Mod_func.NN計算(使用入力波STEP数)
        If NN > 0 Then
            ReDim dfft(NN - 1)
            j = -1
            For i = st To en
                ' Stops at the table end or when NN slots are filled, so a step count above NN is
                ' cut off instead of overflowing dfft.
                If i >= Me.DS1.DT使用入力波.Rows.Count OrElse j + 1 >= NN Then
                    Exit For
                End If
                j += 1
                If Not IsDBNull(Me.DS1.DT使用入力波(i)("加速度")) Then
                    dfft(j) = CDbl(Me.DS1.DT使用入力波(i)("加速度"))
                Else
                    dfft(j) = 0
                End If
            Next

            '基線補正
            dfft = Mod_基線補正.基線補正(dfft, dt)
            cfft = Array.ConvertAll(dfft, Function(xx As Double) New Complex(xx, 0))

            'バンドパスフィルターの設定
            FL = CDbl(Me.DS1.DTVarious(0)("入力波考慮範囲f_開始"))
            FH = CDbl(Me.DS1.DTVarious(0)("入力波考慮範囲f_終了"))
            dFL = CDbl(Me.DS1.DTVarious(0)("入力波考慮範囲f_開始遷移帯幅"))
            dFH = CDbl(Me.DS1.DTVarious(0)("入力波考慮範囲f_終了遷移帯幅"))
            ' Outer band edges including the transition widths; with the defaults, FL2 = 0.1 - 0.1
            ' = 0 and FH2 = 20 + 5 = 25.
            FL2 = FL - dFL
            FH2 = FH + dFH

            f0 = 1 / dt
            ' Sets the four band-edge indices k1..k4 from NN and the sampling frequency f0 = 1/dt;
            ' k1 and k4 bound the frequency range kept downstream.
            Mod_func.バンドパスフィルターk設定(NN, f0, FL, FH, dFL, dFH, k1, k2, k3, k4)
            kStart = k1
            kEnd = k4
            ' Clamps the index range to the FFT length and keeps kStart ≤ kEnd, so the loops below
            ' and the ReDim Preserve stay in bounds.
            If kEnd >= NN Then
                kEnd = NN - 1
            End If
            If kStart > kEnd Then
                kStart = kEnd
            End If

            Me.DS1.DTVarious(0)("NN") = NN
            Me.DS1.DTVarious(0)("入力波STEP数_考慮範囲") = 使用入力波STEP数

            '周波数・角周波数
            df = 1 / (NN * dt)
            dω = 2 * Math.PI * df

            ReDim f(NN - 1)
            ReDim ω(NN - 1)
            ReDim _iω(NN - 1)
            ReDim _negω2(NN - 1)

            For i = 0 To NN - 1
                f(i) = i * df
                ω(i) = i * dω
            Next

            ' Index 0 is ω = 0, where 1/ω is undefined, so both factors are fixed at zero there
            ' and the loop starts at 1 or later.
            _iω(0) = Complex.Zero
            _negω2(0) = 0
            For i = Math.Max(1, kStart) To kEnd
                If i >= NN Then
                    Exit For
                End If
                Dim ωk As Double = ω(i)
                If Math.Abs(ωk) > Double.Epsilon Then
                    ' New Complex(0, -1/ω) equals 1/(iω), one time integration in the frequency
                    ' domain; _negω2 = -1/ω² is the double integration. Example: ω = 0.307 gives
                    ' _iω ≈ -3.26i and _negω2 ≈ -10.6.
                    _iω(i) = New Complex(0, -1 / ωk)
                    _negω2(i) = 1 / -(ωk * ωk)
                Else
                    _iω(i) = Complex.Zero
                    _negω2(i) = 0
                End If
            Next

            ' A zero or negative direction count is raised to 1, so the arrays always have slot 1;
            ' only slot 1 is filled here.
            DirectionSetting = CInt(Me.DS1.DT詳細設定_基本設定(0)("解析方向数"))
            If DirectionSetting <= 0 Then
                DirectionSetting = 1
            End If

            ReDim c入力波Ca(DirectionSetting)
            ReDim c入力波Cd(DirectionSetting)

            'フーリエ変換
            c入力波Ca(1) = Mod_FFT.FFTc(cfft, -1)
            If c入力波Ca(1) IsNot Nothing Then
                If kEnd >= c入力波Ca(1).Length Then
                    kEnd = c入力波Ca(1).Length - 1
                End If
                ReDim Preserve c入力波Ca(1)(kEnd)
                c入力波Ca(1) = Mod_func.バンドパスフィルターComplex(c入力波Ca(1), df, FL2, FL, FH, FH2, k1, k2, k3, k4)
                c入力波Ca(1) = Mod_WaveConvert.NN除算(c入力波Ca(1), NN, kStart, kEnd)
                c入力波Cd(1) = Mod_WaveConvert.入力波Cd算定(c入力波Ca(1), kStart, kEnd, ω)
            End If
        End If
    End Sub
#End Region

End Class
