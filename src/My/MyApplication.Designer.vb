Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        
        Private SplashScreenInstance As SplashScreen1 = Nothing
        
        Private SplashScreenStartTime As DateTime
        
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            SplashScreenStartTime = DateTime.Now
            SplashScreenInstance = New SplashScreen1()
            SplashScreenInstance.TopMost = True
            SplashScreenInstance.Show()
            SplashScreenInstance.Refresh()
        End Sub
        
        Public Sub SplashScreen表示終了()
            If SplashScreenInstance IsNot Nothing Then

                ' 最低3秒は表示する
                Dim elapsedMilliseconds As Double = (DateTime.Now - SplashScreenStartTime).TotalMilliseconds
                Dim remainingTime As Integer = CInt(Math.Max(0, 3000 - elapsedMilliseconds))

                If remainingTime <= 0 Then
                    ' すでに3秒以上表示されていれば即座に閉じる
                    SplashScreenInstance.TopMost = False
                    SplashScreenInstance.Close()
                    SplashScreenInstance.Dispose()
                    SplashScreenInstance = Nothing
                Else
                    ' 残り時間だけ待ってから閉じる
                    Dim timer As New Windows.Forms.Timer()
                    timer.Interval = remainingTime
                    AddHandler timer.Tick, Sub(sender As Object, e As EventArgs)
                                               timer.Stop()
                                               timer.Dispose()
                                               If SplashScreenInstance IsNot Nothing Then
                                                   SplashScreenInstance.TopMost = False
                                                   SplashScreenInstance.Close()
                                                   SplashScreenInstance.Dispose()
                                                   SplashScreenInstance = Nothing
                                               End If
                                           End Sub
                    timer.Start()
                End If
            End If
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox(e.Exception.ToString, vbCritical, "デバッグ用エラー表示")
            e.ExitApplication = True
        End Sub
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EVRATIX.TOP画面
        End Sub
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            ' アプリケーション初期化タイミングはさらに早い
            Me.MinimumSplashScreenDisplayTime = 0
            Return MyBase.OnInitialize(commandLineArgs)
        End Function
    End Class
End Namespace
