Public Class Form3

    ''' <summary>
    ''' The player window is shown off-screen. Playback starts here, not on creation, because
    ''' other forms touch the player of the default instance without showing it.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' In count-down mode Form2 closes itself before showing this form, so the alarm number
        ' then comes from Form1.
        If Form2.IAmOpened Then
            i = Form2.MeAlertI
        Else
            i = Form1.AlertNumber
        End If
        AxWindowsMediaPlayer1.settings.playCount = Math.Max(1, Form1.LoopTime(i))
        AxWindowsMediaPlayer1.settings.autoStart = True
        ' "(未设置)" or "" plays the ringtone that ships with the program.
        If Form1.MusicPath(i) = "" Or Form1.MusicPath(i) = "(未设置)" Then
            AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Resources\ring.wav"
        Else
            AxWindowsMediaPlayer1.URL = Form1.MusicPath(i)
        End If
        ' 闹铃时全屏播放
        If Form1.Settings(4) = "1" Then
            AxWindowsMediaPlayer1.fullScreen = True
        End If
        If Form1.TReadOrder(i) = 1 And Form1.Tip(i) <> "" Then
            Form1.TellTip(Form1.Tip(i))
        End If
        Form18.Show()
        Form18.Form18_Shown(sender, e)
    End Sub

End Class
