Imports System.Reflection

Public Class MainTests
    <Fact>
    Public Sub MainAlarmIsSavedToTaskDbAndLoadedAtTheNextStart()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim db = Ui.DataFile("Task.db")
                   ' The original Task.db text is kept so the Finally block can put it back, and
                   ' Form1_Load reads the file into the form before any field is set.
                   Dim old = IO.File.ReadAllText(db)
                   Ui.CallPrivate(f, "Form1_Load", f, EventArgs.Empty)
                   Try
                       f.RadioButton1.Checked = True
                       ' Combo boxes 7, 30 and 5 give the saved time 073005, which appears right
                       ' after the leading Enable digit in the asserted line.
                       f.ComboBox1.SelectedIndex = 7
                       f.ComboBox2.SelectedIndex = 30
                       f.ComboBox3.SelectedIndex = 5
                       f.CheckBox1.Checked = True
                       f.TextBox4.Text = "起床"
                       f.TextBox1.Text = "3"
                       f.CheckBox3.Checked = True
                       f.RadioButton5.Checked = True
                       ' The expected line follows the Task.db layout: Enable 1, 073005, FreqType
                       ' 0, a 19-character Often field with seven leading 1s, LoopTime 3, then
                       ' Tip, empty MusicPath, 0000X, and TReadOrder 2 from RadioButton5.
                       f.Button2.PerformClick()
                       Assert.Equal("1073005011111110000000000003P|起床Q|R|0000XA|2(默认)", IO.File.ReadAllLines(db)(0))
                       ' The fields are scrambled before reloading so the next assertion can only
                       ' pass if Form1_Load restores them from the file.
                       f.ComboBox1.SelectedIndex = 0
                       f.TextBox4.Text = ""
                       f.TextBox1.Text = "1"
                       f.CheckBox3.Checked = False
                       f.RadioButton5.Checked = False
                       Ui.CallPrivate(f, "Form1_Load", f, EventArgs.Empty)
                       Assert.Equal(New Object() {7, 30, 5, "起床", "3", True}, New Object() {f.ComboBox1.SelectedIndex, f.ComboBox2.SelectedIndex, f.ComboBox3.SelectedIndex, f.TextBox4.Text, f.TextBox1.Text, f.RadioButton5.Checked})
                       ' A missing loop count is refused with its dialog and nothing is written.
                       f.TextBox1.Text = ""
                       ' The answer is queued before the click because the refusal dialog is
                       ' modal.
                       Ui.Answer("OK")
                       f.Button2.PerformClick()
                       Assert.Contains("请完成闹铃的设置", Ui.Dialogs.Last())
                       ' Character 28 is the LoopTime digit: 1 Enable, 6 time, 1 FreqType and 19
                       ' Often characters come before it. It is still 3, so the refused save left
                       ' the file as it was.
                       Assert.Equal("3", Mid(IO.File.ReadAllLines(db)(0), 28, 1))
                   Finally
                       IO.File.WriteAllText(db, old)
                       ' The form is reloaded from the restored file so later tests see the
                       ' original alarm.
                       Ui.CallPrivate(f, "Form1_Load", f, EventArgs.Empty)
                   End Try
               End Sub)
    End Sub

    ' One scan of Timer1 over a single task in slot 1: either it rings (AlertNumber 1, Form2
    ' shown) or Timer4 shows the next time it chose.
    <Theory>
    <InlineData("0", True)>
    <InlineData("0", False)>
    <InlineData("1", True)>
    <InlineData("1", False)>
    <InlineData("2", True)>
    <InlineData("2", False)>
    <InlineData("3", True)>
    <InlineData("3", False)>
    <InlineData("4", True)>
    <InlineData("4", False)>
    Public Sub TimerRingsEachKindAtItsTimeAndShowsTheNextTime(ByVal kind As String, ByVal due As Boolean)
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   ' The millisecond is kept between 100 and 700 so t, built from Now, and the
                   ' Timer1 scan fall in the same second.
                   Do While Now.Millisecond < 100 Or Now.Millisecond > 700
                       Threading.Thread.Sleep(20)
                   Loop
                   ' t is the current time cut to the whole second, which matches the HHmmss
                   ' precision of a task.
                   Dim t = Now.AddMilliseconds(-Now.Millisecond)
                   Dim at As Date, often As String = "", expect As Date
                   Select Case kind
                       Case "0" ' weekly: due today, else today's mark is past and the next marked day is 3 days on (wrapping the week)
                           ' Not due puts the alarm one minute before t, so today's mark has
                           ' already passed.
                           at = If(due, t, t.AddMinutes(-1))
                           Dim marks = "0000000".ToCharArray()
                           marks(t.DayOfWeek) = "1"c
                           ' Marking the day three ahead, modulo 7, keeps the index inside the
                           ' seven weekday characters. For example, Friday (5) marks Monday (1).
                           If Not due Then marks((t.DayOfWeek + 3) Mod 7) = "1"c
                           ' Seven weekday marks plus 12 zeros make the 19-character Often field.
                           often = New String(marks) & "000000000000"
                           expect = t.Date.AddDays(3) + at.TimeOfDay
                       Case "1" ' monthly: today's day; once past, that day in the next month that has it
                           at = If(due, t, t.AddSeconds(-1))
                           ' Sixteen zeros, the two-digit day and a trailing 0 make 19 characters.
                           often = "0000000000000000" & Format(t, "dd") & "0"
                           ' The expected date is the first of the next 12 months that has the
                           ' same day number. Starting from the 31st of January, AddMonths(1)
                           ' lands on the 28th or 29th, so the 31st of March is chosen.
                           expect = Enumerable.Range(1, 12).Select(Function(k) at.AddMonths(k)).First(Function(d) d.Day = at.Day)
                       Case "2" ' periodic every 600 s: rings on a multiple after the start, else at the next one
                           ' At 1200 s after the start, t is the second 600 s multiple, so it
                           ' rings. At 1450 s, the next multiple is 1800, which is 350 s after t.
                           at = t.AddSeconds(If(due, -1200, -1450))
                           ' The Often field is built from the period 0000000600, the start year
                           ' minus 1900 in three digits, MMdd and 00, 19 characters in all.
                           often = "0000000600" & Format(at.Year - 1900, "000") & Format(at, "MMdd") & "00"
                           expect = t.AddSeconds(350)
                       Case "3" ' one-time: on its date, else that date
                           at = If(due, t, t.AddDays(1))
                           ' The Often field is 1000, the year minus 1900, MMdd and eight zeros.
                           ' Not due puts the date one day ahead, and that date is the expected
                           ' next time.
                           often = "1000" & Format(at.Year - 1900, "000") & Format(at, "MMdd") & "00000000"
                           expect = at
                       Case "4" ' countdown: start plus the seconds, counted whole from a part-second past t
                           at = t.AddSeconds(If(due, -100, 0))
                           ' The Often field is the start date yyyyMMdd, the 100-second period in
                           ' ten digits and a trailing 0.
                           often = Format(at, "yyyyMMdd") & "0000000100" & "0"
                           ' Now is 0.1 to 0.7 s past t, so the time left, 100 s minus that
                           ' fraction, shows as 99 whole seconds.
                           expect = t.AddSeconds(99)
                   End Select
                   ' The per-task arrays are kept by reference. SetTask assigns new arrays, so the
                   ' saved ones keep their contents.
                   Dim saved = SaveTasks(f)
                   Try
                       SetTask(f, Format(at, "HHmmss"), kind, often)
                       ' -1 marks that nothing rang, so the assertions can tell whether the scan
                       ' chose slot 1.
                       f.AlertNumber = -1
                       Ui.CallPrivate(f, "Timer1_Tick", f, EventArgs.Empty)
                       If due Then
                           Assert.Equal(1, f.AlertNumber)
                           Assert.NotNull(Application.OpenForms("Form2"))
                       Else
                           Assert.Equal(-1, f.AlertNumber)
                           ' Timer4_Tick writes the next time that Timer1 chose into
                           ' ThemedLabel23.
                           Ui.CallPrivate(f, "Timer4_Tick", f, EventArgs.Empty)
                           Assert.Equal("下次闹铃：" & Format(expect, "yyyy-MM-dd HH:mm:ss"), f.ThemedLabel23.Text)
                           If kind = "0" Then ' a weekly time still ahead today is next today
                               ' Moving slot 1 one minute after t, with today still marked, makes
                               ' today the next weekly time.
                               f.Alert(1) = Format(t.AddMinutes(1), "HHmmss")
                               Ui.CallPrivate(f, "Timer1_Tick", f, EventArgs.Empty)
                               Ui.CallPrivate(f, "Timer4_Tick", f, EventArgs.Empty)
                               Assert.Equal("下次闹铃：" & Format(t.AddMinutes(1), "yyyy-MM-dd HH:mm:ss"), f.ThemedLabel23.Text)
                           End If
                       End If
                   Finally
                       ' The ring forms are closed before the arrays go back, so nothing still
                       ' refers to the test task.
                       CloseRing()
                       RestoreTasks(f, saved)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EarlyRingMinutesAndSecondsRingTheAlarmThatMuchSooner()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   ' Waiting until the millisecond is at most 700 keeps Now.AddSeconds(90) and the
                   ' scan within the same second.
                   Do While Now.Millisecond > 700
                       Threading.Thread.Sleep(50)
                   Loop
                   Dim saved = SaveTasks(f)
                   Try
                       f.BeforeMinute = 1
                       f.BeforeSecond = 30
                       ' The task is due in 90 s, and BeforeMinute 1 plus BeforeSecond 30 is 90 s
                       ' early, so it must ring on this scan.
                       SetTask(f, Format(Now.AddSeconds(90), "HHmmss"), "0", "1111111000000000000")
                       f.AlertNumber = -1
                       Ui.CallPrivate(f, "Timer1_Tick", f, EventArgs.Empty)
                       Assert.Equal(1, f.AlertNumber)
                   Finally
                       ' The early-ring offsets are reset first because they are not part of the
                       ' saved task arrays.
                       f.BeforeMinute = 0
                       f.BeforeSecond = 0
                       CloseRing()
                       RestoreTasks(f, saved)
                   End Try
               End Sub)
    End Sub

    ' Button2 turns a countdown into the time of day it ends: "in N seconds" via Button1's
    ' seconds box, and "to a time" that has passed today rings tomorrow.
    <Fact>
    Public Sub CountdownSetsTheAlarmToNowPlusTheTimeLeft()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim db = Ui.DataFile("Task.db")
                   Dim old = IO.File.ReadAllText(db)
                   Ui.CallPrivate(f, "Form1_Load", f, EventArgs.Empty)
                   Try
                       f.RadioButton2.Checked = True
                       f.RadioButton3.Checked = True
                       ' The first Button1 click opens the seconds entry, and the second click,
                       ' after the text is set, applies it.
                       f.Button1.PerformClick()
                       f.TextBox2.Text = "3725"
                       f.Button1.PerformClick()
                       ' 3725 s is 1 h 2 min 5 s, which gives combo indexes 1, 2 and 5.
                       Assert.Equal({1, 2, 5}, {f.ComboBox1.SelectedIndex, f.ComboBox2.SelectedIndex, f.ComboBox3.SelectedIndex})
                       f.Button2.PerformClick()
                       ' CountDown is 3725 s from the click. The lower bound allows one second to
                       ' pass before the check.
                       Assert.InRange(DateDiff(DateInterval.Second, Now, f.CountDown), 3724, 3725)
                       Assert.Equal(Format(f.CountDown, "HHmmss"), f.Alert(0))
                       Ui.Answer("OK")
                       f.Button1.PerformClick()
                       f.TextBox2.Text = "86400"
                       f.Button1.PerformClick()
                       ' 86400 s is refused, and the dialog names the value.
                       Assert.Contains("86400", Ui.Dialogs.Last())
                       ' Pasted text gets past the digit filter: a negative count is refused
                       ' too, and a fraction of a second is dropped.
                       Dim shown = Ui.Dialogs.Count
                       Ui.Answer("OK")
                       f.Button1.PerformClick()
                       f.TextBox2.Text = "-5"
                       f.Button1.PerformClick()
                       ' Exactly one new dialog shows that -5 was refused like 86400.
                       Assert.Equal(shown + 1, Ui.Dialogs.Count)
                       f.Button1.PerformClick()
                       f.TextBox2.Text = "59.5"
                       f.Button1.PerformClick()
                       ' 59.5 keeps only its whole 59 s.
                       Assert.Equal({0, 0, 59}, {f.ComboBox1.SelectedIndex, f.ComboBox2.SelectedIndex, f.ComboBox3.SelectedIndex})
                       f.RadioButton4.Checked = True
                       ' A target one hour in the past has already passed today, so the countdown
                       ' runs to that time tomorrow, 23 h away.
                       Dim target = Now.AddHours(-1)
                       f.ComboBox1.SelectedIndex = target.Hour
                       f.ComboBox2.SelectedIndex = target.Minute
                       f.ComboBox3.SelectedIndex = target.Second
                       f.Button2.PerformClick()
                       Assert.InRange(DateDiff(DateInterval.Second, Now, f.CountDown), 23 * 3600 - 1, 23 * 3600)
                       Ui.CallPrivate(f, "Timer4_Tick", f, EventArgs.Empty)
                       Assert.EndsWith("秒（倒计时模式）", f.ThemedLabel23.Text)
                   Finally
                       ' Countdown mode is switched off and CountDown reset before the reload, so
                       ' the main alarm is not left counting.
                       f.CountDown = Now
                       f.IsCountDown = False
                       f.RadioButton1.Checked = True
                       IO.File.WriteAllText(db, old)
                       Ui.CallPrivate(f, "Form1_Load", f, EventArgs.Empty)
                   End Try
               End Sub)
    End Sub

    ' The jump list built when the taskbar button is made counts a countdown task down to its
    ' own end (start plus period).
    <Fact>
    Public Sub JumpListCountsDownToTheCountdownTasksEnd()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim saved = SaveTasks(f)
                   ' Mono keeps Environment.OSVersion in its field os.
                   Dim os = GetType(Environment).GetField("os", BindingFlags.NonPublic Or BindingFlags.Static), real = Environment.OSVersion
                   Try
                       ' The countdown task started 86 s ago with a 171 s period in its Often
                       ' field, so 171 - 86 = 85 s remain, or 84 if a second passes. The regex
                       ' allows both.
                       Dim start = Now.AddSeconds(-86)
                       SetTask(f, Format(start, "HHmmss"), "4", Format(start, "yyyyMMdd") & "00000001710")
                       ' Slot 0 gets a plain main-alarm time so only the slot 1 countdown decides
                       ' the first jump-list entry.
                       f.Alert(0) = "070000"
                       Windows7.DesktopIntegration.TaskbarHost.Deliver(f, Windows7.DesktopIntegration.Windows7Taskbar.TaskbarButtonCreatedMessage, 0, 0)
                       Assert.Matches("剩余 8[45] / 171 秒", Windows7.DesktopIntegration.JumpListManager.Shown("小闹钟概念版")(0).Title)
                       ' A later system, such as version 7.0 (10.0 on Windows 10), builds it as well.
                       os.SetValue(Nothing, New OperatingSystem(real.Platform, New Version(7, 0)))
                       ' Tip(1) becomes the end of the entry title, so the 7.0 suffix proves the
                       ' list was rebuilt on the faked version.
                       f.Tip(1) = "7.0"
                       ' WndProc is called directly with the taskbar-created message, the same
                       ' path a real window message takes.
                       Ui.CallPrivate(f, "WndProc", Message.Create(f.Handle, Windows7.DesktopIntegration.Windows7Taskbar.TaskbarButtonCreatedMessage, IntPtr.Zero, IntPtr.Zero))
                       Assert.EndsWith("7.0", Windows7.DesktopIntegration.JumpListManager.Shown("小闹钟概念版")(0).Title)
                   Finally
                       ' The real OSVersion is put back, or later code in the process would see
                       ' the faked version.
                       os.SetValue(Nothing, real)
                       RestoreTasks(f, saved)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The thirteen per-task array fields are listed here. SaveTasks and RestoreTasks pair values
    ''' with names by position, so the order must match in both.
    ''' </summary>
    Private Shared ReadOnly Names() As String = {"Alert", "Tip", "MusicPath", "LoopTime", "FreqType", "Often", "Enable", "IsAutoX", "AutoCloseTime", "IsExec", "ExecPath", "TReadOrder", "PicturePath"}

    Private Shared Function SaveTasks(ByVal f As ClockNet.Form1) As Object()
        ' GetField fails with a null reference if a name is not a public field of Form1.
        Return Names.Select(Function(n) GetType(ClockNet.Form1).GetField(n).GetValue(f)).ToArray()
    End Function

    Private Shared Sub RestoreTasks(ByVal f As ClockNet.Form1, ByVal saved As Object())
        For i = 0 To Names.Length - 1
            GetType(ClockNet.Form1).GetField(Names(i)).SetValue(f, saved(i))
        Next
    End Sub

    ' Slot 0 empty (not scanned), the task in slot 1, the spare slot 2.
    Private Shared Sub SetTask(ByVal f As ClockNet.Form1, ByVal alert As String, ByVal kind As String, ByVal often As String)
        f.Alert = {"", alert, ""}
        f.Tip = {"", "", ""}
        f.MusicPath = {"", "(未设置)", ""}
        ' LoopTime, Enable and the other fields keep the same slot layout as Alert, so index 1
        ' describes one whole task.
        f.LoopTime = {1, 1, 0}
        f.FreqType = {"0", kind, ""}
        f.Often = {"", often, ""}
        f.Enable = {1, 1, 0}
        f.IsAutoX = {0, 0, 0}
        f.AutoCloseTime = {"00", "00", ""}
        f.IsExec = {0, 0, 0}
        f.ExecPath = {"X", "X", ""}
        f.TReadOrder = {0, 0, 0}
        f.PicturePath = {"(默认)", "(默认)", ""}
    End Sub

    Private Shared Sub CloseRing()
        If Application.OpenForms("Form2") IsNot Nothing Then
            ' Form2 is closed with RealClose set to 1 first, the same order WithTasks uses.
            ClockNet.My.MyProject.Forms.Form2.RealClose = 1
            ClockNet.My.MyProject.Forms.Form2.Close()
        End If
        ' Form3 is closed whether or not Form2 was open.
        ClockNet.My.MyProject.Forms.Form3.Close()
    End Sub
End Class
