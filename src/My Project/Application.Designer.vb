Namespace My
    ' The application framework: Form1 is the main form, SplashScreen shows while it loads.
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ClockNet.Form1
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.ClockNet.SplashScreen
        End Sub
    End Class
End Namespace
