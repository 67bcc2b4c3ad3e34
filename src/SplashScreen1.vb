' 起動画面: My.Application が起動時に表示し、TOP画面 が My.Application.SplashScreen表示終了 で閉じる。
Public NotInheritable Class SplashScreen1

End Class
