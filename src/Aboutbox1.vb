''' <summary>
''' Dialog that fills its caption and labels from the running assembly's metadata when it loads, and
''' closes on OK. The version suffix and the license line come from shared members of TOP画面, so the
''' dialog shows whatever those members hold at load time.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' プロジェクトのプロパティからダイアログを初期化する

        ' タイトルを設定する。
        Dim ApplicationTitle As String
        ' An empty title falls back to the assembly name with any extension stripped.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("バージョン情報 {0}", ApplicationTitle)
        ' ラベルをプロジェクトのアセンブリ情報から取得した情報で設定する
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("バージョン {0}", My.Application.Info.Version.ToString) & TOP画面.ベータ版
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description & vbCrLf & vbCrLf &
            "端末制限：本製品は、1ライセンスにつき1台のコンピューターに対して設置・使用が許諾されます。" & vbCrLf & vbCrLf &
            "禁止事項：本製品の全部または一部を、権利者の許可なく複製、変更、譲渡、貸与することを禁じます。" & vbCrLf & vbCrLf &
            "免責事項：本製品の動作、あるいは運用の結果として発生した直接的・間接的損害について、開発元は一切の法的責任を負わないものとします。"
        ' Only a True license state shows the registered name; any other state prints the literal
        ' text Nothing.
        If TOP画面.ライセンス状態 = True Then
            Me.LabelLicennse.Text = "ユーザー認証：" & TOP画面.ライセンス登録名 & " [認証済]"
        Else
            Me.LabelLicennse.Text = "ユーザー認証：Nothing"
        End If

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
