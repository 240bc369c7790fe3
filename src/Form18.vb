''' <summary>
''' Shows a small overlay with the title, artist and album of what Form3's media player is playing,
''' and scrolls any text too long for its slot. Timer5 polls the player, copies its metadata into
''' the three labels, and closes the overlay once Form3 is gone. Each label's TextChanged handler
''' either fixes the label in place or widens it and starts its own scroll timer (Timer2–Timer4).
''' Timer1 keeps the overlay at the top-right corner of the screen, and Timer6 closes it on set
''' player states. Closing never disposes the form: it only moves the form off screen and stops
''' timers, so the same instance is shown again.
''' </summary>
Public Class Form18
    Private Sub Form18_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling keeps the instance alive. The form is moved to -1000,-1000 so that Timer5's
        ' on-screen check stops the label layout while it is hidden.
        e.Cancel = True
        Me.Left = -1000
        Me.Top = -1000
        Opacity = 1
        If Form2.IAmOpened Then
            Form2.ThemedLabel10.Text = "显示标题"
        End If
        ' Timer1 must stop, or it would pull the hidden form back to the screen corner on its next
        ' tick. Timer5 is left running.
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        ' Timer6 is restarted after the close, so it keeps checking the player and calling Close
        ' while the form is hidden.
        Timer6.Enabled = True
    End Sub

    Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Form1.SetColor(sender)
        ' The same setup runs here at load and again when the Shown event fires.
        Form18_Shown(sender, e)
    End Sub

    Sub Form18_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
    ''' <summary>
    ''' This handles Timer5 and runs every 3 ms.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Only non-scrolling labels are re-laid-out here. Calling the handler for a scrolling
        ' label would reset its position to Me.Width on every tick.
        If Me.Left > 0 And Me.Top > 0 Then
            If Not Timer2.Enabled Then
                ThemedLabel1_TextChanged(sender, e)
            End If
            If Not Timer3.Enabled Then
                ThemedLabel2_TextChanged(sender, e)
            End If
            If Not Timer4.Enabled Then
                ThemedLabel3_TextChanged(sender, e)
            End If
        End If
        If My.Application.OpenForms("Form3") IsNot Nothing Then
            ' The player values are padded as "  " & value & " " to match the stored label text.
            ' When any one of them differs, all three are reassigned, and each assignment fires
            ' its TextChanged layout.
            If ThemedLabel1.Text = "  " & Form3.AxWindowsMediaPlayer1.currentMedia.getItemInfo("Title") & " " = False Or ThemedLabel2.Text = "  " & Form3.AxWindowsMediaPlayer1.currentMedia.getItemInfo("Artist") & " " = False Or ThemedLabel3.Text = "  " & Form3.AxWindowsMediaPlayer1.currentMedia.getItemInfo("Album") & " " = False Then
                ThemedLabel1.Text = "  " & Form3.AxWindowsMediaPlayer1.currentMedia.getItemInfo("Title") & " "
                ThemedLabel2.Text = "  " & Form3.AxWindowsMediaPlayer1.currentMedia.getItemInfo("Artist") & " "
                ThemedLabel3.Text = "  " & Form3.AxWindowsMediaPlayer1.currentMedia.getItemInfo("Album") & " "
            End If
            ' The caption shows the current position and total length, joined by " / ".
            Me.Text = Form3.AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString & " / " & Form3.AxWindowsMediaPlayer1.currentMedia.durationString
        Else
            ' This Close is the shadowed one below, so it only hides the form.
            Me.Close()
        End If
    End Sub
    Private Sub ThemedLabel1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemedLabel1.TextChanged
        If Form2.LenC(ThemedLabel1.Text) > 24 Then
            ' The width grows about 11 px per LenC unit. For example, LenC 30 gives Int(331.5) =
            ' 331. The scroll then starts at the form's right edge.
            ThemedLabel1.Width = Int(11.05 * Form2.LenC(ThemedLabel1.Text))
            ThemedLabel1.Left = Me.Width
            Timer2.Enabled = True
        Else
            Timer2.Enabled = False
            ' Short text sits at a fixed slot (left 109, width 274) with scrolling off.
            ThemedLabel1.Left = 109
            ThemedLabel1.Width = 274
        End If
    End Sub
    Private Sub ThemedLabel2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemedLabel2.TextChanged
        If Form2.LenC(ThemedLabel2.Text) > 36 Then
            ' Artist and album use a smaller factor and a threshold of 36. For example, LenC 40
            ' gives Int(302.4) = 302.
            ThemedLabel2.Width = Int(7.56 * Form2.LenC(ThemedLabel2.Text))
            ThemedLabel2.Left = Me.Width
            Timer3.Enabled = True
        Else
            Timer3.Enabled = False
            ThemedLabel2.Left = 111
            ThemedLabel2.Width = 272
        End If
    End Sub
    Private Sub ThemedLabel3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemedLabel3.TextChanged
        If Form2.LenC(ThemedLabel3.Text) > 36 Then
            ThemedLabel3.Width = Int(7.56 * Form2.LenC(ThemedLabel3.Text))
            ThemedLabel3.Left = Me.Width
            Timer4.Enabled = True
        Else
            Timer4.Enabled = False
            ThemedLabel3.Left = 111
            ThemedLabel3.Width = 272
        End If
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Form2.LenC(Me.ThemedLabel1.Text) > 24 Then
            Me.ThemedLabel1.Left -= 1
            ' When the label's right edge passes PictureBox1's right edge, the label jumps back to
            ' the form's right side and scrolls across again.
            If Me.ThemedLabel1.Left + Me.ThemedLabel1.Width < Me.PictureBox1.Left + Me.PictureBox1.Width Then
                Me.ThemedLabel1.Left = Me.Width
            End If
        End If
    End Sub
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Form2.LenC(Me.ThemedLabel2.Text) > 36 Then
            Me.ThemedLabel2.Left -= 1
            If Me.ThemedLabel2.Left + Me.ThemedLabel2.Width < Me.PictureBox1.Left + Me.PictureBox1.Width Then
                Me.ThemedLabel2.Left = Me.Width
            End If
        End If
    End Sub
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If Form2.LenC(Me.ThemedLabel3.Text) > 36 Then
            Me.ThemedLabel3.Left -= 1
            If Me.ThemedLabel3.Left + Me.ThemedLabel3.Width < Me.PictureBox1.Left + Me.PictureBox1.Width Then
                Me.ThemedLabel3.Left = Me.Width
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The form sits 45 px from the right edge of the primary screen's working area and 45 px
        ' from the top.
        Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 45
        Me.Top = 45
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' The form closes once playback is past 21 seconds while Form2.AllowShut is set, or when
        ' the player is stopped, ended, ready or reconnecting.
        If (Form3.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition > 21 And Form2.AllowShut) Or Form3.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Or Form3.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsMediaEnded Or Form3.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsReady Or Form3.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsReconnecting Then Me.Close()
    End Sub

    ''' <summary>
    ''' Mono ignores Close on a disabled form, and the panel is disabled while shown (Form18_Shown),
    ''' so it is enabled for the close and disabled again.
    ''' </summary>
    Public Shadows Sub Close()
        Enabled = True
        MyBase.Close()
        Enabled = False
    End Sub

    Sub Form18_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The glass margins are set to the form's width and client height.
        VistaControls.Dwm.GlassHelper.HandleBackgroundPainting(Me, New VistaControls.Dwm.Margins(Me.Width, 0, ClientSize.Height, 0))
        VistaControls.Dwm.DwmManager.EnableGlassSheet(Me)
        Timer1.Enabled = True
        Timer5.Enabled = True
        Timer1.Interval = 35
        Timer2.Interval = 3
        Timer3.Interval = 3
        Timer4.Interval = 3
        Timer5.Interval = 3
        Timer6.Interval = 35
        ' The form is disabled while shown, so the overlay ignores input.
        Me.Enabled = False
        Opacity = 1
        For p As Double = Opacity To 100
            Opacity = p
        Next
        If Form2.IAmOpened Then
            Form2.ThemedLabel10.Text = "隐藏标题"
        End If
        ' Timer6 starts last, after the timer intervals are set.
        Timer6.Enabled = True
    End Sub

End Class
