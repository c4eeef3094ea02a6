' Application-wide event handlers: startup shows a splash screen for two seconds, then makes the
' login form the main window; a second launch brings the running instance forward; any unhandled
' exception is reported in a message box.
Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Application.SplashScreen = SpsSelvaLia
            Application.SplashScreen.Show()
            Application.SplashScreen.Refresh()
            ' Sleep blocks the UI thread, so pending paint messages are processed first to draw
            ' the splash.
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(2000)
            Application.SplashScreen.Close()
            Application.MainForm = frmLogin

        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            e.BringToForeground = True
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' Shows the full exception text, including the stack trace.
            MsgBox("Unhandled Exception " & e.Exception.ToString, MsgBoxStyle.Critical, "SelvaLia")

        End Sub
    End Class
End Namespace
