' Runs a license activation dialog. The typed key is checked against TOP画面.SerialKey. Key and name
' are then joined with a tab, encoded as UTF-8 Base64 and written to TOP画面.ConfPath. State is
' shared through TOP画面's license flag and registered name. ツールONOFF reads that state to lock or
' unlock the inputs; it runs on load and again after a successful save.
Imports System.IO
Imports System.Text

Public Class ライセンス認証

    Private Sub ライセンス認証_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ツールONOFF()
    End Sub

    ''' <summary>
    ''' When licensed, both text boxes and the authenticate button are disabled and the other button
    ''' becomes a return button; otherwise the fields are cleared and left editable.
    ''' </summary>
    Private Sub ツールONOFF()
        If TOP画面.ライセンス状態 = True Then
            TBライセンスキー.Text = "認証済"
            TBライセンスキー.Enabled = False
            TB登録者名.Text = TOP画面.ライセンス登録名
            TB登録者名.Enabled = False
            認証_Button.Enabled = False
            後で_Button.Text = "戻る"
        Else
            TBライセンスキー.Text = ""
            TBライセンスキー.Enabled = True
            TB登録者名.Text = ""
            TB登録者名.Enabled = True
            認証_Button.Enabled = True
            後で_Button.Text = "後で"
            TBライセンスキー.SelectAll()
        End If
    End Sub

    ' 「認証」ボタンが押された時
    Private Sub OK_認証_Click(sender As Object, e As EventArgs) Handles 認証_Button.Click
        ' 入力された名前
        Dim inputName As String = TB登録者名.Text.Trim()
        ' The name is checked before the key, so an empty name fails even with a correct key;
        ' because of Trim, a name of only spaces counts as empty.
        If String.IsNullOrEmpty(inputName) Then
            MessageBox.Show("登録者名を入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TB登録者名.Focus()
            Exit Sub
        End If

        ' 入力されたキー
        Dim inputKey As String = TBライセンスキー.Text.Trim()

        ' TOP画面で定義されたキーと比較
        If inputKey <> TOP画面.SerialKey Then
            MessageBox.Show("ライセンスキーが正しくありません。", "認証失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TBライセンスキー.Focus()
            Exit Sub
        End If

        ' 設定フォルダ作成
        Try
            ' GetDirectoryName drops the file name, so the folder exists before the file is opened
            ' below.
            Dim dir As String = System.IO.Path.GetDirectoryName(TOP画面.ConfPath)
            If Not System.IO.Directory.Exists(dir) Then
                System.IO.Directory.CreateDirectory(dir)
            End If
        Catch ex As Exception
            MessageBox.Show("設定フォルダの作成に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' 認証情報の書込み
        Dim sCC As Boolean = False
        Dim maxRetries As Integer = 3
        ' Up to three attempts: an IOException waits 200 ms and retries, and on the third failure
        ' the user is warned and nothing is saved; any other exception aborts at once.
        For attempt As Integer = 1 To maxRetries
            Try
                ' FileMode.Create truncates an existing file, so each save replaces the previous
                ' record.
                Using fileStream As New FileStream(TOP画面.ConfPath, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
                    Using writer As New StreamWriter(fileStream, Encoding.UTF8)
                        ' For example, key "ABC" and name "Taro" become "ABC", a tab, then "Taro",
                        ' stored as one Base64 line.
                        Dim combined As String = inputKey & vbTab & inputName
                        Dim base64Text As String = System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(combined))
                        writer.WriteLine(base64Text)
                    End Using
                End Using
                sCC = True
            Catch ex As IOException
                If attempt < maxRetries Then
                    System.Threading.Thread.Sleep(200)
                Else
                    MessageBox.Show("設定ファイルが他のプログラムでロックされているため上書きできませんでした。" & vbCrLf & "ファイルを閉じてから再度お試しください。", "ファイル上書きエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Continue For
            Catch ex As Exception
                MessageBox.Show("設定ファイルの保存中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            ' This is reached only after a successful write, so no further attempts run.
            Exit For
        Next

        ' TOP画面's license state changes only after the file is written; the form then relocks
        ' itself and the registration menu item is hidden.
        If sCC = True Then
            TOP画面.ライセンス状態 = True
            TOP画面.ライセンス登録名 = inputName
            Call ツールONOFF()
            TOP画面.ライセンス登録ToolStripMenuItem.Visible = False
            MessageBox.Show("ライセンス認証に成功しました。", "認証完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
