Public NotInheritable Class SplashScreen
    ' Form1_Load moves ProgressBar1 on through start-up (30, 60, 100) from its own thread.
    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = "小闹钟  " & Application.ProductVersion
    End Sub
End Class
