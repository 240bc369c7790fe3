Imports WMPLib

' The ringing job: Form1's Timer1 shows Form2, Form2 shows Form3 that plays the alarm; snooze,
' auto-close and dismiss.
Public Class RingingTests
    ' The default form instances belong to the UI thread (Ui.Run).
    Private Shared ReadOnly Property M As ClockNet.My.MyProject.MyForms
        Get
            ' These default instances are only used inside Ui.Run, on the UI thread that owns
            ' them.
            Return ClockNet.My.MyProject.Forms
        End Get
    End Property

    ' A Task.db line (Enable, HHmmss, FreqType, 19-char Often, LoopTime P| Tip Q| MusicPath R|
    ' IsAutoX AutoCloseTime IsExec ExecPath A| TReadOrder PicturePath).
    Private Shared Function Task(ByVal enable As String, ByVal alert As String, ByVal freq As String, ByVal often As String, ByVal loops As Integer, ByVal tip As String, ByVal music As String, Optional ByVal autoClose As String = "000", Optional ByVal read As String = "1") As String
        ' autoClose fills IsAutoX and the two AutoCloseTime characters, and "0X" adds IsExec 0 and
        ' ExecPath X. With the defaults, the tail is R|0000XA|1(默认).
        Return enable & alert & freq & often & loops & "P|" & tip & "Q|" & music & "R|" & autoClose & "0XA|" & read & "(默认)"
    End Function

    ' Loads the main alarm and the given tasks from Task.db, runs the body, then ends any ring and
    ' puts Task.db and the arrays back.
    Private Shared Sub WithTasks(ByVal lines As String(), ByVal body As Action(Of ClockNet.Form1))
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   ' The main-alarm CheckBox2 state is saved because several tests check it, and
                   ' the Finally block restores it.
                   Dim path = Ui.DataFile("Task.db"), saved = IO.File.ReadAllText(path), master = f.CheckBox2.Checked
                   Try
                       ' The first line is a disabled 07:00 main alarm, so the given lines load as
                       ' tasks 1, 2 and so on, the indexes that Ring and the assertions use.
                       IO.File.WriteAllText(path, Task("0", "070000", "0", "1111111000000000000", 1, "", "(未设置)") & vbCrLf & String.Join(vbCrLf, lines) & vbCrLf)
                       ' ReadTask rebuilds the task arrays from the file just written.
                       Ui.CallPrivate(f, "ReadTask")
                       body(f)
                   Finally
                       ' Snooze is cleared before the forms close so Form1 does not bring the ring
                       ' back.
                       f.TanShui = False
                       f.CheckBox2.Checked = master
                       If M.Form2.IAmOpened Then
                           M.Form2.RealClose = 1
                           M.Form2.Close()
                       End If
                       M.Form3.Close()
                       IO.File.WriteAllText(path, saved)
                       ' Reading the restored file resets the arrays for the next test.
                       Ui.CallPrivate(f, "ReadTask")
                   End Try
               End Sub)
    End Sub

    Private Shared Function Ring(ByVal f As ClockNet.Form1, ByVal i As Integer) As AxWMPLib.AxWindowsMediaPlayer
        f.AlertNumber = i
        M.Form2.Show()
        ' Pumping 300 ms gives Form2 time to open Form3 and start the player before the player is
        ' returned.
        Ui.Pump(300)
        Return M.Form3.AxWindowsMediaPlayer1
    End Function

    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XTranslateCoordinates(ByVal display As IntPtr, ByVal source As IntPtr, ByVal target As IntPtr, ByVal x As Integer, ByVal y As Integer, ByRef targetX As Integer, ByRef targetY As Integer, ByRef child As IntPtr) As Boolean
    End Function
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    ' The X window that a click at the middle of the control reaches: the deepest one there.
    Private Shared Function WindowOnTop(ByVal c As Control) As IntPtr
        ' The control's middle point is taken in its parent's coordinates, which is where the
        ' search starts.
        Dim display = XOpenDisplay(IntPtr.Zero), window = c.Parent.Handle, child As IntPtr, x = c.Left + c.Width \ 2, y = c.Top + c.Height \ 2
        ' The first translation only finds which child of the parent lies under the point.
        XTranslateCoordinates(display, window, window, x, y, x, y, child)
        Do While child <> IntPtr.Zero
            Dim inner As IntPtr
            ' Each step moves x and y into the child's coordinates and finds the next child under
            ' them, until none is left.
            XTranslateCoordinates(display, window, child, x, y, x, y, inner)
            window = child
            child = inner
        Loop
        XCloseDisplay(display)
        Return window
    End Function

    <Fact>
    Public Sub DueOneTimeAlarmRingsItsFileAndDismissRemovesItFromTaskDb()
        ' The file is copied under a known name so the player's Title reads "ringing-test".
        Dim song = IO.Path.Combine(IO.Path.GetTempPath(), "ringing-test.wav")
        IO.File.Copy(Ui.DataFile("Resources/ring.wav"), song, True)
        ' A one-time Often field is built for a date two seconds ahead.
        Dim due = Now.AddSeconds(2)
        Dim often = "1000" & Format(due.Year - 1900, "000") & Format(due, "MMdd") & "00000000"
        ' Only the first task is enabled. The disabled 留下 task checks that dismissing removes just
        ' the rung line.
        WithTasks({Task("1", Format(due, "HHmmss"), "3", often, 2, "起床", song), Task("0", "080000", "0", "1111111000000000000", 1, "留下", "(未设置)")},
                  Sub(f)
                      Assert.NotEqual(WMPPlayState.wmppsPlaying, M.Form3.AxWindowsMediaPlayer1.playState)
                      f.CheckBox2.Checked = True
                      ' 3.5 s covers the 2 s until the task is due plus the time for Form3 to
                      ' start.
                      Ui.Pump(3500)
                      Assert.True(M.Form2.IAmOpened)
                      Assert.NotNull(Application.OpenForms("Form3"))
                      Dim p = M.Form3.AxWindowsMediaPlayer1
                      Assert.Equal(WMPPlayState.wmppsPlaying, p.playState)
                      Assert.Equal("ringing-test", p.currentMedia.getItemInfo("Title"))
                      ' playCount follows the task's LoopTime of 2.
                      Assert.Equal(2, p.settings.playCount)
                      M.Form2.Button1.PerformClick()
                      Assert.Null(Application.OpenForms("Form3"))
                      Assert.False(M.Form2.IAmOpened)
                      Dim lines = IO.File.ReadAllLines(Ui.DataFile("Task.db"))
                      ' The main line and 留下 are left, so the one-time task's line was removed.
                      Assert.Equal(2, lines.Length)
                      Assert.Contains("留下", lines(1))
                  End Sub)
    End Sub

    <Theory>
    <InlineData("(未设置)")>
    <InlineData("")>
    Public Sub UnsetMusicPlaysTheDefaultRingtone(ByVal music As String)
        WithTasks({Task("0", "080000", "0", "1111111000000000000", 0, "", music)},
                  Sub(f)
                      ' LoopTime 0 still gives one play, as the playCount assertion checks.
                      Dim p = Ring(f, 1)
                      Assert.Equal(WMPPlayState.wmppsPlaying, p.playState)
                      Assert.Equal("ring", p.currentMedia.getItemInfo("Title"))
                      Assert.Equal(1, p.settings.playCount)
                  End Sub)
    End Sub

    ' Form4's 闹铃时全屏播放 (Settings(4) = "1").
    <Theory>
    <InlineData("1", True)>
    <InlineData("0", False)>
    Public Sub RingPlaysFullScreenOnlyWhenSet(ByVal setting As String, ByVal full As Boolean)
        WithTasks({Task("0", "080000", "0", "1111111000000000000", 1, "", "(未设置)")},
                  Sub(f)
                      Dim saved = f.Settings(4)
                      ' Settings(4) is set before Ring so Form3 reads it when it starts playing.
                      f.Settings(4) = setting
                      Try
                          Assert.Equal(full, Ring(f, 1).fullScreen)
                      Finally
                          f.Settings(4) = saved
                      End Try
                  End Sub)
    End Sub

    ' Form18 (what plays) comes on screen at every ring of a run, not only the first.
    <Fact>
    Public Sub EveryRingShowsWhatPlays()
        ' Twenty loops keep the ring playing when it is dismissed in each round.
        WithTasks({Task("0", "080000", "0", "1111111000000000000", 20, "", "(未设置)")},
                  Sub(f)
                      For n = 1 To 2
                          Ring(f, 1)
                          ' Form18 is on screen, and after dismissing it moves to a negative Left,
                          ' off screen.
                          Assert.True(M.Form18.Left > 0 And M.Form18.Top > 0)
                          M.Form2.Button1.PerformClick()
                          Ui.Pump(300)
                          Assert.True(M.Form18.Left < 0)
                      Next
                  End Sub)
    End Sub

    <Fact>
    Public Sub SnoozePausesAndHidesThenFormOneCountsDownAndRingsAgain()
        WithTasks({Task("0", "080000", "0", "1111111000000000000", 20, "", "(未设置)")},
                  Sub(f)
                      f.CheckBox2.Checked = True
                      Dim p = Ring(f, 1)
                      Assert.True(M.Form2.ClientRectangle.Contains(M.Form2.GroupBox1.Bounds))
                      ' The deepest X window at the snooze box's middle must be the box or its
                      ' label, not something covering it.
                      Assert.Contains(WindowOnTop(M.Form2.TextBox1), {M.Form2.TextBox1.Handle, M.Form2.ThemedLabel8.Handle})
                      M.Form2.TextBox1.Text = "2"
                      M.Form2.Button2.PerformClick()
                      Assert.False(M.Form2.Visible)
                      Assert.Equal(WMPPlayState.wmppsPaused, p.playState)
                      Ui.Pump(700)
                      Dim left = Val(Text.RegularExpressions.Regex.Match(f.ThemedLabel23.Text, "贪睡：剩余 *(\d+)秒").Groups(1).Value)
                      ' Two snooze minutes make 120 s. After the 700 ms pump, the label may show
                      ' 118 to 120.
                      Assert.InRange(left, 118, 120)
                      ' Later is moved to one second ahead so the snooze ends within the next
                      ' pump.
                      f.Later = Format(Now.AddSeconds(1), "HHmmss")
                      Ui.Pump(2000)
                      Assert.False(f.TanShui)
                      Assert.True(M.Form2.Visible)
                      Assert.Equal(WMPPlayState.wmppsPlaying, p.playState)
                  End Sub)
    End Sub

    ' "102": 2 s after the alarm time while the minute-long ring goes on; "1-1": when the
    ' 3-second ring ends.
    <Theory>
    <InlineData("102", 20)>
    <InlineData("1-1", 1)>
    Public Sub PromptClosesItselfOnAutoClose(ByVal autoClose As String, ByVal loops As Integer)
        WithTasks({Task("0", Format(Now, "HHmmss"), "0", "1111111000000000000", loops, "", "(未设置)", autoClose)},
                  Sub(f)
                      Ring(f, 1)
                      Assert.True(M.Form2.IAmOpened)
                      ' 4.5 s is past both the 2 s after the alarm time and the end of the
                      ' 3-second ring.
                      Ui.Pump(4500)
                      Assert.False(M.Form2.IAmOpened)
                      Assert.Null(Application.OpenForms("Form3"))
                  End Sub)
    End Sub

    ' TReadOrder 1 reads the tip (speech stand-in output) when ringing starts, 2 once when the
    ' 3-second ring has ended.
    <Theory>
    <InlineData("1", 1)>
    <InlineData("2", 0)>
    Public Sub TipIsReadOnceAtTheStartOrAfterTheRing(ByVal read As String, ByVal readAtStart As Integer)
        ' The tip's speech goes to the console, so it is captured in a StringWriter and counted.
        Dim out = Console.Out, said As New IO.StringWriter()
        Console.SetOut(said)
        Try
            WithTasks({Task("0", Format(Now, "HHmmss"), "0", "1111111000000000000", 1, "吃药", "(未设置)", "108", read)},
                      Sub(f)
                          Ring(f, 1)
                          Assert.Equal(readAtStart, Text.RegularExpressions.Regex.Matches(said.ToString(), "吃药").Count)
                          Ui.Pump(4000)
                          ' Once the ring has ended, the tip has been read exactly once in both
                          ' orders.
                          Assert.Equal(1, Text.RegularExpressions.Regex.Matches(said.ToString(), "吃药").Count)
                      End Sub)
        Finally
            Console.SetOut(out)
        End Try
    End Sub

    <Theory>
    <InlineData("3", "1000126121500000000", True)>
    <InlineData("3", "0000126121500000000", False)>
    <InlineData("4", "2026121500000006000", True)>
    Public Sub DismissDeletesOnlyOneTimeAlarmsAndKeepsTheOthersPaired(ByVal freq As String, ByVal often As String, ByVal deleted As Boolean)
        Dim a = Task("0", "080000", "0", "1111111000000000000", 1, "甲", "/tmp/a.mp3")
        ' Task b is loaded into slot 2, the one rung below. Only its FreqType and Often differ
        ' between the cases.
        Dim b = Task("0", "083000", freq, often, 2, "乙", "/tmp/b.mp3")
        Dim c = Task("0", "090000", "0", "0111110000000000000", 3, "丙", "/tmp/c.mp3")
        WithTasks({a, b, c},
                  Sub(f)
                      Ring(f, 2)
                      M.Form2.Button1.PerformClick()
                      Dim lines = IO.File.ReadAllLines(Ui.DataFile("Task.db"))
                      If deleted Then
                          ' After the deletion, c moves from slot 3 to slot 2, and its tip, music
                          ' and loop count move with it.
                          Assert.Equal({a, c}, lines.Skip(1))
                          Assert.Equal({"甲", "丙"}, {f.Tip(1), f.Tip(2)})
                          Assert.Equal({"/tmp/a.mp3", "/tmp/c.mp3"}, {f.MusicPath(1), f.MusicPath(2)})
                          Assert.Equal({1, 3}, {f.LoopTime(1), f.LoopTime(2)})
                      Else
                          ' A FreqType 3 task whose Often begins with 0 is kept, so the file is
                          ' unchanged.
                          Assert.Equal({a, b, c}, lines.Skip(1))
                      End If
                  End Sub)
    End Sub
End Class
