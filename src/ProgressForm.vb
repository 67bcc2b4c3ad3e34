''' <summary>
''' Shows a small progress dialog over an owner form while caller-supplied work runs on a background
''' thread, then closes it and restores the owner. ExecuteWithProgressAsync builds and positions the
''' dialog on the owner's UI thread and locks the owner, then hands the dialog itself to the work.
''' The work reports back through UpdateProgress, SetProgressMax and UpdateButtonOK, which marshal
''' to the UI thread. It polls CancelRequested, which the Cancel button sets.
''' </summary>
Public Class ProgressForm
    ' 状態を保持
    Public CancelRequested As Boolean = False    ' ユーザーからのキャンセル要求

    ' =========================================================
    ' フォームのロード（初期表示）
    ' =========================================================
    Private Sub ProgressForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor      ' 自身にウェイトカーソルを設定
    End Sub

    ' =========================================================
    ' “Cancel” ボタンを押したとき
    ' =========================================================
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        CancelRequested = True           ' 中断フラグを立てる
        btnCancel.Enabled = False        ' 連続クリック防止
        lblStatus.Text = "中断しています..."
    End Sub

    ' =========================================================
    ' 進捗表示（ワーカースレッドから呼ばれた場合は UI スレッドへ回す）
    ' =========================================================
    Public Sub UpdateProgress(現在回数 As Integer, iMax As Integer, 収束率 As Double, 収束率表示 As String)
        ' BeginInvoke queues the update without making the worker wait; the queued call re-enters
        ' on the UI thread, where InvokeRequired is False.
        If InvokeRequired Then BeginInvoke(New Action(Sub() UpdateProgress(現在回数, iMax, 収束率, 収束率表示))) : Return
        lblCount.Text = $"試行回数：{現在回数} / {iMax}"
        lblError.Text = $"計算誤差：{収束率表示}"
    End Sub

    ' 収束しないまま最大回数に達したとき
    Public Sub UpdateButtonOK()
        ' Unlike the other updaters, Invoke blocks the worker until the status and button text
        ' have changed.
        If InvokeRequired Then Invoke(New Action(AddressOf UpdateButtonOK)) : Return
        lblStatus.Text = "最大回数に達しました（未収束）"
        btnCancel.Text = "OK"
    End Sub

    Public Sub SetProgressMax(最大値 As Integer)
        If InvokeRequired Then BeginInvoke(New Action(Sub() SetProgressMax(最大値))) : Return
        ' Shares lblCount with UpdateProgress, so the next progress update replaces this text.
        lblCount.Text = $"解析ケース数： {最大値}"
    End Sub

    ''' <summary>
    ''' 任意のアクションをバックグラウンドスレッドで実行し、
    ''' ホスト上で PROGRESS ダイアログを重ねて表示する共通処理
    ''' </summary>
    ''' <param name="parentForm">ダイアログをオーナーに設定する親フォーム</param>
    ''' <param name="action">進捗フォームを受け取り、処理を行うアクション</param>
    Public Shared Async Function ExecuteWithProgressAsync(
            parentForm As Form,
            action As Action(Of ProgressForm)) As Task

        Dim ownerForm As Form = parentForm
        Dim prog As ProgressForm

        ' Off the UI thread, the method reschedules itself on the owner's thread and copies that
        ' task's fault, cancellation or success into tcs for this caller to await.
        If ownerForm.InvokeRequired Then
            Dim tcs As New TaskCompletionSource(Of Boolean)()
            ownerForm.BeginInvoke(New Action(
           Sub()
               Dim t = ExecuteWithProgressAsync(parentForm, action)
               t.ContinueWith(
               Sub(finished)
                   If finished.IsFaulted Then
                       ' Passing the inner exceptions makes awaiting tcs.Task rethrow the first
                       ' one rather than an AggregateException.
                       tcs.SetException(finished.Exception.InnerExceptions)
                   ElseIf finished.IsCanceled Then
                       tcs.SetCanceled()
                   Else
                       tcs.SetResult(True)
                   End If
               End Sub)
           End Sub))
            Await tcs.Task
            Return
        End If

        ' 子フォームの生成と表示
        prog = Nothing
        ownerForm.SuspendLayout()
        prog = New ProgressForm()
        ' ロック
        ownerForm.UseWaitCursor = True    ' 親フォームのカーソルを待機状態へ
        ownerForm.Cursor = Cursors.WaitCursor
        prog.Owner = ownerForm
        prog.StartPosition = FormStartPosition.Manual
        ' Centres the dialog on the owner: Left 100, Width 800 and dialog Width 300 give 100 + 500
        ' \ 2 = 350.
        prog.Left = ownerForm.Left + (ownerForm.Width - prog.Width) \ 2
        prog.Top = ownerForm.Top + (ownerForm.Height - prog.Height) \ 2

        Dim wasEnabled As Boolean = ownerForm.Enabled
        ' The owner is disabled but the modeless dialog is not, so only Cancel stays clickable;
        ' the earlier Enabled state is restored afterwards.
        ownerForm.Enabled = False
        prog.Show()
        ' Show 済みフォームは “オーナーより手前に” 自動表示される
        Dim formError As Exception = Nothing
        ' Task.Run で処理を別スレッドに委譲
        Try

            ' Runs on the thread pool, so the action reaches the dialog's controls only through
            ' the marshalling update methods.
            Await Task.Run(Sub() action(prog))
        Catch ex As Exception
            formError = ex
        End Try
        If formError Is Nothing Then
            ' On success, pauses so the final progress text stays visible; a failure skips both
            ' pauses.
            Await Task.Delay(500)
        End If

        ' アンロック
        ownerForm.Enabled = wasEnabled
        ownerForm.UseWaitCursor = False
        ownerForm.Cursor = Cursors.Default

        If formError Is Nothing Then
            Await Task.Delay(500)
        End If

        ' プログレスフォームを閉じて破棄
        prog.Close()
        prog.Dispose()
        prog = Nothing

        ' 親ウィンドウを前面に
        ownerForm.ResumeLayout(True)
        ownerForm.BringToFront()
        ownerForm.Activate()

        If formError IsNot Nothing Then
            ' Rethrows only after cleanup, keeping the original stack trace.
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(formError).Throw()
        End If

    End Function

End Class
