' The alarm pop-up window: it reads one alarm's data from Form1's parallel arrays by the index
' MeAlertI, copied from Form1.AlertNumber at load, and drives Form3's media player for the sound.
' When shown, it either rings at once or, when the early-reminder settings ask for it, starts one
' action now and the other after a delay. Timer1 refreshes the time labels and the auto-close
' countdown, Timer2 slides the window up from the bottom-right and scrolls long tips, and Timer3
' waits out the delay. Closing is cancelled unless RealClose is 1, so dismissal goes through
' Button1_Click, which may delete a one-time alarm and save.
Imports Microsoft.VisualBasic
Imports WMPLib

Public Class Form2

    ''' <summary>
    ''' Primary screen captured at load; every position and slide step is measured against its
    ''' WorkingArea.
    ''' </summary>
    Private myscr As Screen
    ''' <summary>
    ''' 0 makes FormClosing cancel the close; code sets 1 right before calling Close for a real
    ''' close, and FormClosed puts it back to 0.
    ''' </summary>
    Public RealClose As Int32
    ''' <summary>
    ''' Index into all of Form1's per-alarm arrays (Alert, Tip, ExecPath and so on) for the alarm
    ''' this window shows.
    ''' </summary>
    Public MeAlertI As Integer
    Public IAmOpened As Boolean = False
    ''' <summary>
    ''' Set by Button3_Click: True when Form18 is closed, False when it is shown.
    ''' </summary>
    Public AllowShut As Boolean = True
    ''' <summary>
    ''' Lets Timer2 re-enable glass only once, after ShowInTaskbar has been changed.
    ''' </summary>
    Dim IsDWMed As Boolean = False
    ''' <summary>
    ''' Set after the tip has been read aloud once.
    ''' </summary>
    Dim TipTold As Boolean = False

    Private Sub Form2_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
    End Sub
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only reached when the close was not cancelled; clearing RealClose makes any later close
        ' of this instance cancel again unless re-armed.
        RealClose = 0
        IAmOpened = False
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Unless RealClose was set to 1, the window stays open, so the title-bar close button does
        ' nothing.
        If RealClose = 0 Then
            e.Cancel = True
        End If
        ' A "1" in the third position of this setting (闹铃后自动退出) makes closing this window
        ' shut Form1 too. That check runs even when this close is cancelled.
        If Mid(Form1.Settings(0), 3, 1) = "1" Then
            Form1.RealClose = 1
            Form1.Close()
        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.SetColor(sender)
        IAmOpened = True
        ' Copied once here; Button2_Click reads AlertNumber again.
        Me.MeAlertI = Form1.AlertNumber
        ' When the path is empty or the "(默认)" marker, PictureBox1 keeps its designed image.
        If Form1.PicturePath(MeAlertI) <> "" And Form1.PicturePath(MeAlertI) <> "(默认)" Then
            Me.PictureBox1.ImageLocation = Form1.PicturePath(MeAlertI)
        End If
        myscr = Screen.PrimaryScreen
        ' LenC counts wide characters as 2, so a tip of 15 Chinese characters is 30 units, over
        ' 24: the label becomes 450 px wide and starts past the right edge for Timer2 to scroll.
        If LenC(Form1.Tip(MeAlertI)) > 24 Then
            Me.ThemedLabel1.Width = 15 * LenC(Form1.Tip(MeAlertI))
            Me.ThemedLabel1.Left = Me.Width
        End If
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 35
        ' Margins wider and taller than the form extend the glass over the whole client area.
        VistaControls.Dwm.GlassHelper.HandleBackgroundPainting(Me, New VistaControls.Dwm.Margins(Me.Width + 10, 0, Me.ClientSize.Height + 10, 0))
        VistaControls.Dwm.DwmManager.EnableGlassSheet(Me)
        Me.RealClose = 0
        ' When this changes the state, CheckBox1_CheckedChanged makes the window TopMost.
        Me.CheckBox1.CheckState = CheckState.Checked
        ' Mono scales the form's height down more than its controls; the window keeps room for
        ' GroupBox1, the snooze row, as designed.
        Me.ClientSize = New Size(ClientSize.Width, Math.Max(ClientSize.Height, GroupBox1.Bottom + 5))
    End Sub

    ''' <summary>
    ''' Failures from Shell jump to err and show a task dialog instead of raising.
    ''' </summary>
    Private Sub SeeIfExec()
        On Error GoTo err
        ' Runs only when IsExec is 1 and the path is neither empty nor "X"; And evaluates all
        ' three tests.
        If Form1.IsExec(Me.MeAlertI) = 1 And Form1.ExecPath(Me.MeAlertI) <> "" And Form1.ExecPath(Me.MeAlertI) <> "X" Then
            Shell(Form1.ExecPath(MeAlertI), AppWinStyle.MinimizedFocus)
        End If
        Exit Sub
err:
        VistaControls.TaskDialog.TaskDialog.Show("无法执行指定的程序", "错误", "无法执行指定的程序，请检查您的设置是否正确。", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
    End Sub

    ''' <summary>
    ''' An empty tip keeps the label's existing text; the title always copies the label.
    ''' </summary>
    Public Sub ShowTip()
        If Form1.Tip(MeAlertI) <> "" Then
            Me.ThemedLabel1.Text = Form1.Tip(MeAlertI)
        End If
        Me.Text = Me.ThemedLabel1.Text
    End Sub

    Public Sub Form2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Alert entries are HHMMSS digits, so "073005" is shown as 07:30:05.
        Me.ThemedLabel2.Text = "闹铃时间：" & Mid(Form1.Alert(Me.MeAlertI), 1, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 3, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 5, 2) & Format(Now(), "  现在时间：HH:mm:ss")
        If Form1.IsAutoX(MeAlertI) Then
            '自动关闭
            If Form1.AutoCloseTime(MeAlertI) <> -1 Then
                If Mid(Form1.Settings(0), 8, 1) = "1" Then
                    ' Remaining = AutoCloseTime minus seconds since today's alarm time;
                    ' AutoCloseTime 60, alarm 07:30:05, now 07:30:25 gives "剩余 40 / 60". When
                    ' early reminders are on, the BeforeMinute*60+BeforeSecond offset is appended.
                    Me.ThemedLabel9.Text = "自动关闭：已设置，剩余 " & Trim(Str(Form1.AutoCloseTime(MeAlertI) - DateDiff(DateInterval.Second, Convert.ToDateTime(Mid(Form1.Alert(Me.MeAlertI), 1, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 3, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 5, 2)), Now()))) & " / " & Trim(Str(Form1.AutoCloseTime(MeAlertI))) & "+" & Trim(Str(Form1.BeforeMinute * 60 + Form1.BeforeSecond)) & " 秒"
                Else
                    Me.ThemedLabel9.Text = "自动关闭：已设置，剩余 " & Trim(Str(Form1.AutoCloseTime(MeAlertI) - DateDiff(DateInterval.Second, Convert.ToDateTime(Mid(Form1.Alert(Me.MeAlertI), 1, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 3, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 5, 2)), Now()))) & " / " & Trim(Str(Form1.AutoCloseTime(MeAlertI))) & " 秒"
                End If
                ' Once the countdown passes zero, the window dismisses itself exactly as if
                ' Button1 were clicked.
                If Form1.AutoCloseTime(MeAlertI) - DateDiff(DateInterval.Second, Convert.ToDateTime(Mid(Form1.Alert(Me.MeAlertI), 1, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 3, 2) & ":" & Mid(Form1.Alert(Me.MeAlertI), 5, 2)), Now()) < 0 Then
                    Button1_Click(sender, e)
                End If
                ' Form3 is checked to be open before its player is touched.
                If Application.OpenForms("Form3") IsNot Nothing Then
                    If Form3.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped Then
                        ' The tip is read once, not on every tick until the window closes.
                        If Form1.TReadOrder(MeAlertI) = 2 And Not TipTold Then
                            Form1.TellTip(Form1.Tip(MeAlertI))
                            TipTold = True
                        End If
                    End If
                End If
            Else
                ' AutoCloseTime -1 means close when the sound ends: once the player stops, the tip
                ' is read if TReadOrder is 2, then the window dismisses itself.
                Me.ThemedLabel9.Text = "自动关闭：已设置，响铃完毕后自动关闭"
                If Application.OpenForms("Form3") IsNot Nothing Then
                    If Form3.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsStopped Then
                        If Form1.TReadOrder(MeAlertI) = 2 Then
                            Form1.TellTip(Form1.Tip(MeAlertI))
                        End If
                        Button1_Click(sender, e)
                    End If
                End If
            End If

        Else
            Me.ThemedLabel9.Text = "自动关闭：未设置"
        End If
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        Me.ThemedLabel8.Visible = False
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Only digits (48 to 57) and backspace (8) reach TextBox1, so the snooze minutes stay
        ' numeric.
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                e.Handled = False
            Case 8
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' ThemedLabel8 overlays the box and shows its text while the box is not focused.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        Me.ThemedLabel8.Visible = True

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Me.ThemedLabel8.Text = Me.TextBox1.Text
    End Sub

    Private Sub Form2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        '先排除计时器响铃
        If Form1.IsCountDown Then
            RealClose = 1
            Me.Close()
        Else
            Form3.Close()
        End If
        Me.ShowTip()
        ' Starting only when neither timer runs keeps the ring sequence from starting twice.
        If Me.Timer2.Enabled = False And Me.Timer3.Enabled = False Then
            ' Settings character 8 enables the early reminder and character 9 (1 to 3) picks what
            ' starts now; DateCorrect is now plus the offset, e.g. 07:00:00 plus 2 min 30 s is
            ' 07:02:30.
            If Mid(Form1.Settings(0), 8, 1) = "1" And (Mid(Form1.Settings(0), 9, 1) = "1" Or Mid(Form1.Settings(0), 9, 1) = "2" Or Mid(Form1.Settings(0), 9, 1) = "3") Then
                DateCorrect = Now()
                DateCorrect = DateAdd(DateInterval.Minute, Form1.BeforeMinute, DateCorrect)
                DateCorrect = DateAdd(DateInterval.Second, Form1.BeforeSecond, DateCorrect)
                ' 1 starts the sound now, 2 runs the program now, 3 does both; Timer3 does the
                ' rest and pops the window at DateCorrect.
                If Mid(Form1.Settings(0), 9, 1) = "1" Then
                    Form3.Show()
                ElseIf Mid(Form1.Settings(0), 9, 1) = "2" Then
                    SeeIfExec()
                ElseIf Mid(Form1.Settings(0), 9, 1) = "3" Then
                    Form3.Show()
                    SeeIfExec()
                End If
                Me.Timer3.Enabled = True
                Me.Timer3.Interval = 500
            Else
                ' No delay: sound and program start together, and the window is placed
                ' right-aligned just below the working area so Timer2 can slide it up.
                Form3.Show()
                SeeIfExec()
                Me.Left = Me.myscr.WorkingArea.Right - Me.Width
                Me.Top = Me.myscr.WorkingArea.Bottom
                Me.Timer2.Enabled = True
                Me.Timer2.Interval = 10
            End If
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Changing ShowInTaskbar recreates the window handle, which is why glass is enabled again
        ' on the first tick.
        Me.ShowInTaskbar = False
        If IsDWMed = False Then
            VistaControls.Dwm.DwmManager.EnableGlassSheet(Me)
            IsDWMed = True
            ' Mono stacks the controls of the window remade for ShowInTaskbar in reverse; the snooze
            ' row gets its designed order back, so its label no longer covers the minutes box.
            For Each c As Control In GroupBox1.Controls.Cast(Of Control).Reverse().ToList()
                c.BringToFront()
            Next
        End If
        ' Rises 5 px every 10 ms until its bottom meets the working area; a 200 px window takes 40
        ' ticks. Timer2 keeps running, so later ticks keep pulling the window back inside the
        ' screen edges.
        If Me.Top > (Me.myscr.WorkingArea.Bottom - Me.Height) Then
            Me.Top -= 5
        End If
        If Me.Left > (Me.myscr.WorkingArea.Width - Me.Width) Then
            Me.Left -= 5
        End If
        If Me.Left < 0 Then
            Me.Left += 5
        End If
        If Me.Top < 0 Then
            Me.Top += 5
        End If
        ' Keeps the label in step with Form1.Tip, skipping empty tips.
        If Me.ThemedLabel1.Text <> Form1.Tip(MeAlertI) And Form1.Tip(MeAlertI) <> "" Then
            Me.ThemedLabel1.Text = Form1.Tip(MeAlertI)
        End If
        ' Long tips move 1 px per tick and wrap to the right edge once fully off the left.
        If LenC(Form1.Tip(MeAlertI)) > 24 Then
            Me.ThemedLabel1.Left -= 1
            If Me.ThemedLabel1.Left + Me.ThemedLabel1.Width < 0 Then
                Me.ThemedLabel1.Left = Me.Width
            End If
        End If
    End Sub

    ''' <summary>
    ''' Width units: characters with codes above 256 count 2, others 1, so "Hi闹钟" is 6 and an empty
    ''' string is 0.
    ''' </summary>
    Function LenC(ByVal ps As String) As Integer
        Dim Units As Int32 = 0
        For i As Int32 = 1 To Len(ps)
            If AscW(Mid(ps, i, 1)) > 256 Then
                Units += 2
            Else
                Units += 1
            End If
        Next
        Return Units
    End Function

    Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Stops the sound and disposes Form3 before deciding whether the alarm is removed.
        Form3.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Form3.Dispose()
        Form3.Close()
        ' FreqType 3 with Often starting "1", or FreqType 4, marks an alarm that is removed after
        ' ringing.
        If (Form1.FreqType(MeAlertI) = 3 And Val(Mid(Form1.Often(MeAlertI), 1, 1)) = 1) Or Form1.FreqType(MeAlertI) = 4 Then
            ' Every per-alarm array is shifted the same way so the entries stay aligned by index;
            ' with five slots and MeAlertI 1, slots 2 and 3 move to 1 and 2.
            For X As Int32 = MeAlertI To Form1.Alert.Length - 3
                Form1.Alert(X) = Form1.Alert(X + 1)
                Form1.Tip(X) = Form1.Tip(X + 1)
                Form1.MusicPath(X) = Form1.MusicPath(X + 1)
                Form1.LoopTime(X) = Form1.LoopTime(X + 1)
                Form1.FreqType(X) = Form1.FreqType(X + 1)
                Form1.Often(X) = Form1.Often(X + 1)
                Form1.Enable(X) = Form1.Enable(X + 1)
                Form1.IsAutoX(X) = Form1.IsAutoX(X + 1)
                Form1.AutoCloseTime(X) = Form1.AutoCloseTime(X + 1)
                Form1.IsExec(X) = Form1.IsExec(X + 1)
                Form1.ExecPath(X) = Form1.ExecPath(X + 1)
                Form1.TReadOrder(X) = Form1.TReadOrder(X + 1)
                Form1.PicturePath(X) = Form1.PicturePath(X + 1)
            Next
            '最后一条闹钟已过
            ReDim Preserve Form1.Alert(Form1.Alert.Length - 2)
            ReDim Preserve Form1.Tip(Form1.Tip.Length - 2)
            ReDim Preserve Form1.MusicPath(Form1.MusicPath.Length - 2)
            ReDim Preserve Form1.LoopTime(Form1.LoopTime.Length - 2)
            ReDim Preserve Form1.FreqType(Form1.FreqType.Length - 2)
            ReDim Preserve Form1.Often(Form1.Often.Length - 2)
            ReDim Preserve Form1.Enable(Form1.Enable.Length - 2)
            ReDim Preserve Form1.IsAutoX(Form1.IsAutoX.Length - 2)
            ReDim Preserve Form1.AutoCloseTime(Form1.AutoCloseTime.Length - 2)
            ReDim Preserve Form1.IsExec(Form1.IsExec.Length - 2)
            ReDim Preserve Form1.ExecPath(Form1.ExecPath.Length - 2)
            ReDim Preserve Form1.TReadOrder(Form1.TReadOrder.Length - 2)
            ReDim Preserve Form1.PicturePath(Form1.PicturePath.Length - 2)
            ' The shortened arrays are written to Task.db in the program folder.
            Form1.RealSave(Application.StartupPath & "\Task.db")
        End If
        Form1.ReadForForm2()
        ' Arms RealClose so the following Close is not cancelled.
        Me.RealClose = 1
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Val turns an empty box into 0; the end time is kept as HHMMSS, so 23:58:10 plus 5 min
        ' becomes "000310" and the date is dropped.
        Dim SnoozeEnd As DateTime = DateAdd(DateInterval.Minute, Val(Me.TextBox1.Text), Now())
        Form1.Later = Format(SnoozeEnd, "HH") & Format(SnoozeEnd, "mm") & Format(SnoozeEnd, "ss")
        Form1.TanShui = True
        Me.MeAlertI = Form1.AlertNumber
        If Form3.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            Form3.AxWindowsMediaPlayer1.Ctlcontrols.pause()
        End If
        ' Hiding rather than closing keeps this instance and its state for the snooze ring.
        Form18.Hide()
        Me.Hide()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked = False Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' Set in Form2_Shown; Timer3 waits until Now reaches it.
    ''' </summary>
    Dim DateCorrect As DateTime
    ''' <summary>
    ''' Polled every 500 ms; it does the half that Form2_Shown left (1 runs the program, 2 starts
    ''' the sound, 3 nothing more), then starts the slide-in and stops itself.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Now() >= DateCorrect Then
            If Mid(Form1.Settings(0), 9, 1) = "1" Then
                SeeIfExec()
            ElseIf Mid(Form1.Settings(0), 9, 1) = "2" Then
                Form3.Show()
            End If
            Me.Left = Me.myscr.WorkingArea.Right - Me.Width
            Me.Top = Me.myscr.WorkingArea.Bottom
            Me.Timer2.Enabled = True
            Me.Timer2.Interval = 10
            Timer3.Enabled = False
        End If

    End Sub
    Dim APP_ID As String = "小闹钟.Net Aero"
    ''' <summary>
    ''' WM_COMMAND carries taskbar thumbnail button clicks, with THBN_CLICKED in the high word of
    ''' WParam.
    ''' </summary>
    Dim WM_COMMAND As Object = &H111
    Dim THBN_CLICKED As Object = &H1800
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Runs for every message this window receives whenever the version test passes, not just
        ' once.
        If Environment.OSVersion.Version.Major >= 6 And Environment.OSVersion.Version.Minor >= 1 Then
            'Set the App ID for Win7 taskbar grouping before you do anything else, to be sure it is set.  If you don't set this, they will assume your .exe name is your app ID
            Windows7.DesktopIntegration.Windows7Taskbar.SetCurrentProcessAppId(APP_ID)
            Dim jumpListMngr As New Windows7.DesktopIntegration.JumpListManager(APP_ID)
        End If

        Select Case m.Msg
            Case WM_COMMAND
                ' Low-word ids 1, 2 and 3 match the thumbnail buttons made below: previous,
                ' play/pause toggle and next; ignored when Form3 is closed.
                If Form1.HiWord(m.WParam) = THBN_CLICKED And Application.OpenForms("Form3") IsNot Nothing Then
                    If Form1.LoWord(m.WParam) = 1 Then
                        Form3.AxWindowsMediaPlayer1.Ctlcontrols.previous()
                        Exit Select
                    ElseIf Form1.LoWord(m.WParam) = 2 Then
                        If Form3.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
                            Form3.AxWindowsMediaPlayer1.Ctlcontrols.pause()
                        Else
                            Form3.AxWindowsMediaPlayer1.Ctlcontrols.play()
                        End If
                        Exit Select
                    ElseIf Form1.LoWord(m.WParam) = 3 Then
                        Form3.AxWindowsMediaPlayer1.Ctlcontrols.next()
                        Exit Select
                    End If
                End If
            ' Sent once the taskbar button exists, so the thumbnail buttons are created here;
            ' button2s is made only when Form3 is open.
            Case Windows7.DesktopIntegration.Windows7Taskbar.TaskbarButtonCreatedMessage
                Dim btnMngr As New Windows7.DesktopIntegration.ThumbButtonManager(Me.Handle)
                button1s = btnMngr.CreateThumbButton(1, My.Resources.prev, "上一项")
                If Application.OpenForms("Form3") IsNot Nothing Then
                    If Form3.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
                        button2s = btnMngr.CreateThumbButton(2, My.Resources.play, "播放")
                    Else
                        button2s = btnMngr.CreateThumbButton(2, My.Resources.pause, "暂停")
                    End If
                End If
                button3s = btnMngr.CreateThumbButton(3, My.Resources._next, "下一项")
                btnMngr.AddThumbButtons(button1s, button2s, button3s)
        End Select
        ' Every message, handled or not, still goes to the base procedure.
        MyBase.WndProc(m)
    End Sub

    Private WithEvents button1s As Windows7.DesktopIntegration.ThumbButton
    Private WithEvents button2s As Windows7.DesktopIntegration.ThumbButton
    Private WithEvents button3s As Windows7.DesktopIntegration.ThumbButton

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Toggles Form18: when it is open with positive Left and Top it is closed; otherwise it is
        ' shown and its Shown handler is called directly.
        If Application.OpenForms("Form18") IsNot Nothing Then
            If Form18.Left > 0 And Form18.Top > 0 Then
                AllowShut = True
                Form18.Close()
            Else
                AllowShut = False
                Form18.Show()
                Form18.Form18_Shown(sender, e)
            End If
        Else
            AllowShut = True
            Form18.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Menu media controls act only while Form3 is open.
        If Application.OpenForms("Form3") IsNot Nothing Then
            If Form3.AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
                Form3.AxWindowsMediaPlayer1.Ctlcontrols.pause()
            Else
                Form3.AxWindowsMediaPlayer1.Ctlcontrols.play()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        If Application.OpenForms("Form3") IsNot Nothing Then
            Form3.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        If Application.OpenForms("Form3") IsNot Nothing Then
            Form3.AxWindowsMediaPlayer1.Ctlcontrols.previous()
        End If
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        If Application.OpenForms("Form3") IsNot Nothing Then
            Form3.AxWindowsMediaPlayer1.Ctlcontrols.next()
        End If
    End Sub

    ''' <summary>
    ''' TextBox1's number is read as a timer code: 1 to 3 stop that timer and 0 stops all, 11 to 13
    ''' start one and 10 starts all; other values do nothing.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Select Case Val(TextBox1.Text)
            Case 1
                Me.Timer1.Enabled = False
            Case 2
                Me.Timer2.Enabled = False
            Case 3
                Me.Timer3.Enabled = False
            Case 0
                Me.Timer1.Enabled = False
                Me.Timer2.Enabled = False
                Me.Timer3.Enabled = False
            Case 11
                Me.Timer1.Enabled = True
            Case 12
                Me.Timer2.Enabled = True
            Case 13
                Me.Timer3.Enabled = True
            Case 10
                Me.Timer1.Enabled = True
                Me.Timer2.Enabled = True
                Me.Timer3.Enabled = True
        End Select
    End Sub
End Class
