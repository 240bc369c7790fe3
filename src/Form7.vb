Public Class Form7
    ' Hourly chime: Form1's Timer1 shows it at hh:00:00 when Settings(0) chars 6-7 are not both
    ' 0. It plays the chime once and closes when the chime has ended.
    Private Sub Form7_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ThemedLabel1.Text = "整点报时 " & Format(Now, "HH:mm")
        ' Char 6 = 1 takes the file from char 14 on; else char 7 picks 闹铃音乐1-4, shipped beside
        ' the program.
        If Mid(Form1.Settings(0), 6, 1) = "1" Then
            AxWindowsMediaPlayer1.URL = Mid(Form1.Settings(0), 14)
        Else
            AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Resources\chime" & Mid(Form1.Settings(0), 7, 1) & ".wav"
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If AxWindowsMediaPlayer1.playState <> WMPLib.WMPPlayState.wmppsPlaying Then Me.Close()
    End Sub

    Private Sub Form7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
    End Sub
End Class
