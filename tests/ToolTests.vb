Imports ClockNet.My.MyProject

''' <summary>
''' Drives the toolbox forms through their default instances on the shared UI thread, pressing
''' buttons and filling boxes as a user would, and reads results from labels, text boxes and
''' answered dialogs.
''' </summary>
Public Class ToolTests
    ''' <summary>
    ''' Takes name and text pairs, so an odd count runs past the array. Find searches nested
    ''' controls and takes the first match, and an unknown name fails on the empty result. Setting
    ''' Text raises the control's change handlers, which the clamping and gap checks depend on.
    ''' </summary>
    Private Shared Sub Fill(ByVal f As Form, ByVal ParamArray boxesAndTexts() As String)
        For k = 0 To boxesAndTexts.Length - 1 Step 2
            f.Controls.Find(boxesAndTexts(k), True)(0).Text = boxesAndTexts(k + 1)
        Next
    End Sub

    <Fact>
    Public Sub ToolboxOpensDateCalculatorWhichGivesGapAndShift()
        Ui.Run(Sub()
                   Ui.MainForm()
                   Forms.Form8.Show()
                   Forms.Form8.Button1.PerformClick()
                   Dim f = Forms.Form9
                   Assert.True(f.Visible)
                   ' Start at year 2024, month 3, day 1 and end at year 2023, month 12, day 31.
                   Fill(f, "TextBox1", "2024", "TextBox2", "3", "TextBox3", "1", "TextBox4", "2023", "TextBox5", "12", "TextBox6", "31")
                   f.Button2.PerformClick()
                   ' Day gap: 31 days of January, 29 of leap February and 1 of March give 61.
                   Assert.Equal("按年 1" & vbNewLine & "年    按月 3" & vbNewLine & "月    按日 61天", f.TextBox7.Text)
                   ' Start is the 31st of month 1 at 08:00:05; the amount is 1 in the unit chosen
                   ' next.
                   Fill(f, "TextBox14", "2024", "TextBox13", "1", "TextBox12", "31", "TextBox11", "8", "TextBox10", "0", "TextBox9", "5", "TextBox15", "1")
                   f.ComboBox1.SelectedIndex = 1
                   f.Button1.PerformClick()
                   ' Moving one unit from the 31st of January must land on the 29th, because
                   ' February of a leap year has no 31st.
                   Assert.Equal("2024年02月29日 08:00:05", f.TextBox8.Text)
                   f.Close()
                   Forms.Form8.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Month and day are corrected as soon as the text changes. 1900 is divisible by 100 but not
    ''' 400, so it is no leap year and gets 28; 2000 is divisible by 400 and keeps 29. April has 30
    ''' days, and month 13 with day 32 is cut to 12 and 31.
    ''' </summary>
    <Theory>
    <InlineData("1900", "2", "29", "2", "28")>
    <InlineData("2000", "2", "29", "2", "29")>
    <InlineData("2023", "4", "31", "4", "30")>
    <InlineData("2023", "13", "32", "12", "31")>
    Public Sub DateCalculatorClampsMonthAndDay(ByVal y As String, ByVal m As String, ByVal d As String, ByVal wantM As String, ByVal wantD As String)
        Ui.Run(Sub()
                   Dim f = Forms.Form9
                   f.Show()
                   Fill(f, "TextBox1", y, "TextBox2", m, "TextBox3", d)
                   Assert.Equal(wantM & "-" & wantD, f.TextBox2.Text & "-" & f.TextBox3.Text)
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Year 99 is rejected as below 100, and an empty year as incomplete. Shifting from year 9999,
    ''' month 12, day 31 goes past the largest value DateTime can hold, so no date can be computed.
    ''' </summary>
    <Theory>
    <InlineData("Button2", "99", "年不能小于100")>
    <InlineData("Button2", "", "请完整填写有关项目")>
    <InlineData("Button1", "9999", "不能计算指定的日期")>
    Public Sub DateCalculatorRefusesWithDialog(ByVal button As String, ByVal year As String, ByVal want As String)
        Ui.Run(Sub()
                   Dim f = Forms.Form9
                   f.Show()
                   Fill(f, "TextBox1", year, "TextBox2", "1", "TextBox3", "1", "TextBox4", "2000", "TextBox5", "1", "TextBox6", "1",
                        "TextBox14", year, "TextBox13", "12", "TextBox12", "31", "TextBox11", "0", "TextBox10", "0", "TextBox9", "0", "TextBox15", "1")
                   ' The answer is queued before the click, because the dialog is modal and the
                   ' queued answer is pressed from the timer while it is open.
                   f.ComboBox1.SelectedIndex = 0
                   Ui.Answer("OK")
                   CType(f.Controls.Find(button, True)(0), Button).PerformClick()
                   ' Lets the dialog timer run so it can press the button and record the dialog's
                   ' texts.
                   Ui.Pump(200)
                   Assert.Contains(want, Ui.Dialogs.Last())
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DateCalculatorOfTheCountdownClearsTheGapOnceTheEndIsNotAfterTheStart()
        Ui.Run(Sub()
                   Dim f = Forms.Form17
                   f.Show()
                   ' Start and end differ by one minute at 08:00 and 08:01.
                   Fill(f, "TextBox14", "2024", "TextBox13", "1", "TextBox12", "1", "TextBox11", "8", "TextBox10", "0", "TextBox9", "0",
                        "TextBox6", "2024", "TextBox5", "1", "TextBox4", "1", "TextBox3", "8", "TextBox2", "1", "TextBox1", "0")
                   ' The gap is shown in seconds, so one minute reads 60.
                   Assert.Equal("60", f.TextBox7.Text)
                   ' Setting the end minute to 0 makes the end equal to the start, which must
                   ' clear the gap rather than show 0.
                   f.TextBox2.Text = "0"
                   Assert.Equal("", f.TextBox7.Text)
                   Ui.Answer("OK")
                   f.CommandLink1.PerformClick()
                   Ui.Pump(200)
                   Assert.Contains("请检查有关项目是否填写完整", Ui.Dialogs.Last())
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub StopwatchRecordsLapsFromGetTickCount()
        Ui.Run(Sub()
                   Ui.MainForm()
                   Forms.Form8.Show()
                   Forms.Form8.Button2.PerformClick()
                   Dim f = Forms.Form12
                   f.Button2.PerformClick()
                   Ui.Pump(300)
                   f.Button1.PerformClick()
                   Ui.Pump(500)
                   f.Button1.PerformClick()
                   f.Button3.PerformClick()
                   Assert.Matches("^00:00:00\.[2-9]\d\d$", f.ThemedLabel6.Text)
                   Assert.Matches("^00:00:0[01]\.\d{3}$", f.ThemedLabel11.Text)
                   Assert.Matches("^0:00\.[4-7]\d\d$", f.ThemedLabel9.Text)
                   f.Button4.PerformClick()
                   Assert.Equal("", f.ThemedLabel6.Text & f.ThemedLabel9.Text)
                   ' Lap and Stop pressed before the timer has shown the new second still give it.
                   f.Button2.PerformClick()
                   ' Sleeping blocks the UI thread, so the display timer cannot tick. The lap must
                   ' still show one second or more, which means the time is read when the button
                   ' is pressed.
                   Threading.Thread.Sleep(1200)
                   f.Button1.PerformClick()
                   Assert.Matches("^00:00:0[12]\.\d{3}$", f.ThemedLabel6.Text)
                   Threading.Thread.Sleep(1000)
                   f.Button3.PerformClick()
                   ' Stop after about 2.2 s must read 2 or 3 seconds even though the labels were
                   ' never refreshed.
                   Assert.Matches("^00:00:0[23]\.\d{3}$", f.ThemedLabel1.Text & f.ThemedLabel2.Text)
                   f.Close()
                   Forms.Form8.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub StopwatchSplitsInTwentyFifthsAndKeepsEightRecords()
        Ui.Run(Sub()
                   Dim f = Forms.Form12
                   f.Show()
                   f.RadioButton2.Checked = True
                   f.RadioButton3.Checked = True
                   f.Button2.PerformClick()
                   f.Button1.PerformClick()
                   Ui.Pump(500)
                   f.Button1.PerformClick()
                   ' The lap comes about 500 ms after the first, and the label must show it
                   ' signed, with two decimals, in the 0.1 range.
                   Assert.Matches("^\+0\.1\d$", f.ThemedLabel9.Text)
                   Assert.Matches("^00:00:00\.\d\d$", f.ThemedLabel11.Text)
                   ' Seven more laps make nine presses in all. After that the last record label
                   ' holds text and the lap button is disabled, so no more records are taken.
                   For k = 3 To 9
                       f.Button1.PerformClick()
                   Next
                   Assert.NotEqual("", f.ThemedLabel31.Text)
                   Assert.False(f.Button1.Enabled)
                   f.Button3.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GameTimeReminderCountsDownShowsForm14AndEndsTheProcess()
        ' A copy of the system sleep program under a test name gives a real process to be found
        ' and ended. The 600-second argument keeps it alive well past the test.
        Dim exe = IO.Path.Combine(IO.Path.GetTempPath(), "h8gametest")
        IO.File.Copy("/bin/sleep", exe, True)
        Dim p = Process.Start(exe, "600")
        Try
            Ui.Run(Sub()
                       Ui.MainForm()
                       Forms.Form8.Show()
                       Forms.Form8.Button3.PerformClick()
                       Dim f = Forms.Form13
                       ' A tick that comes only after the limit has passed (a stall), and a limit of 0,
                       ' end the watch with the reminder, not the permission dialog.
                       Ui.Answer("OK")
                       For Each limit In {"1", "0"}
                           Fill(f, "TextBox1", "h8gametest.exe", "TextBox4", limit)
                           f.ComboBox1.SelectedIndex = 2
                           f.Button2.PerformClick()
                           ' Calling the ticks by hand and disabling Timer2 keeps the order fixed.
                           ' The watch starts first, then the limit check runs once, after the
                           ' wait.
                           Ui.CallPrivate(f, "Timer1_Tick", f, EventArgs.Empty)
                           f.Timer2.Enabled = False
                           ' With a limit of 1 s, a 2.1 s wait puts the check past the limit. A
                           ' limit of 0 is already passed with no wait.
                           Threading.Thread.Sleep(If(limit = "1", 2100, 0))
                           Ui.CallPrivate(f, "Timer2_Tick_1", f, EventArgs.Empty)
                           Assert.NotNull(Application.OpenForms("Form14"))
                           Forms.Form14.Close()
                       Next
                       Fill(f, "TextBox4", "")
                       f.Button2.PerformClick()
                       Assert.Contains("请完成设置", Ui.Dialogs.Last())
                       Fill(f, "TextBox1", "h8gametest.exe", "TextBox4", "2")
                       f.ComboBox1.SelectedIndex = 2
                       ' With the checkbox on, the watched process is ended when the time runs
                       ' out; WaitForExit below confirms it.
                       f.CheckBox1.Checked = True
                       f.Button2.PerformClick()
                       Ui.Pump(300)
                       ' After about 300 ms of a 2-second limit, the countdown label can read 2 or
                       ' 1 seconds left.
                       Assert.Matches("^进程已被监视，剩余[12]秒$", f.ThemedLabel6.Text)
                       Dim until = Now.AddSeconds(4)
                       ' Waits at most 4 seconds for the reminder form, pumping messages so the
                       ' form's own timers run.
                       Do While Application.OpenForms("Form14") Is Nothing And Now < until
                           Ui.Pump(50)
                       Loop
                       Assert.True(p.WaitForExit(1000))
                       Assert.Equal("已监视进程：h8gametest.exe|时间：2秒|已自动结束进程", Forms.Form14.ThemedLabel2.Text & "|" & Forms.Form14.ThemedLabel4.Text & "|" & Forms.Form14.ThemedLabel5.Text)
                       Forms.Form14.Close()
                       f.Close()
                       Forms.Form8.Close()
                   End Sub)
        Finally
            ' The process and its copied file are removed even when an assertion fails.
            If Not p.HasExited Then p.Kill()
            IO.File.Delete(exe)
        End Try
    End Sub

    <Fact>
    Public Sub GameTimeReminderWaitsForTheProcessAndRefusesEmptySettings()
        Ui.Run(Sub()
                   Dim f = Forms.Form13
                   f.Show()
                   Fill(f, "TextBox1", "h8notrunning", "TextBox4", "")
                   Ui.Answer("OK")
                   f.Button2.PerformClick()
                   Ui.Pump(200)
                   Assert.Contains("请完成设置", Ui.Dialogs.Last())
                   Fill(f, "TextBox4", "1")
                   f.ComboBox1.SelectedIndex = 1
                   f.Button2.PerformClick()
                   Ui.Pump(300)
                   ' No process of that name runs, so the watch stays waiting.
                   Assert.Equal("正在等待进程启动...", f.ThemedLabel6.Text)
                   ' A second press cancels the watch. The label goes back to its first text and
                   ' both timers stop.
                   f.Button2.PerformClick()
                   Assert.Equal("请进行设置", f.ThemedLabel6.Text)
                   Assert.False(f.Timer1.Enabled Or f.Timer2.Enabled)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PerformanceMonitorStartedWithTheProgramKeepsCollecting()
        Ui.Run(Sub()
                   Ui.MainForm()
                   ' Opening the main form must also open the monitor form within a second with
                   ' its timer running.
                   Ui.Pump(1000)
                   Assert.NotNull(Application.OpenForms("Form15"))
                   Assert.True(Forms.Form15.Timer1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpacitySliderAppliesToTheMainWindow()
        Ui.Run(Sub()
                   Dim main = Ui.MainForm()
                   Ui.CallPrivate(main, "窗口透明度设置TToolStripMenuItem_Click", main, EventArgs.Empty)
                   Dim f = Forms.Form16
                   ' The slider opens at the main window's current opacity in percent.
                   Assert.Equal(CInt(main.Opacity * 100), f.TrackBar1.Value)
                   f.TrackBar1.Value = 45
                   f.Button2.PerformClick()
                   ' The second button applies the value as a fraction and closes the slider form.
                   Assert.Equal(0.45, main.Opacity, 2)
                   Assert.Null(Application.OpenForms("Form16"))
                   ' The main form is shared by later tests on the same thread, so its opacity is
                   ' put back.
                   main.Opacity = 1
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndBuildAndTheHiddenTextAfterSixClicks()
        Ui.Run(Sub()
                   Dim main = Ui.MainForm()
                   Ui.CallPrivate(main, "关于小闹钟AToolStripMenuItem_Click", main, EventArgs.Empty)
                   Dim f = Forms.AboutBox1
                   Assert.EndsWith(" Build 20100810-1237", f.ThemedLabel2.Text)
                   ' Six presses must reveal the hidden label, and both text boxes must lie fully
                   ' inside the form.
                   For k = 1 To 6
                       f.Button1.PerformClick()
                   Next
                   Assert.True(f.ThemedLabel67.Visible)
                   Assert.True(f.ClientRectangle.Contains(Rectangle.Union(f.RichTextBox1.Bounds, f.RichTextBox2.Bounds)))
                   f.Close()
               End Sub)
    End Sub

    ' Serves one page of the time server's form on a free port of this machine and returns the
    ' port; the program's request reaches it through the default proxy.
    Private Shared Function ServeOnce(ByVal page As String) As Integer
        ' Port 0 lets the system pick a free port; the listener accepts a single connection and
        ' then stops.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                   Using c = l.AcceptTcpClient(), s = c.GetStream()
                                                       Dim r As New IO.StreamReader(s)
                                                       ' Reads request lines up to the blank line that ends
                                                       ' the headers. In VB a Nothing string equals "", so
                                                       ' a closed stream also ends the loop.
                                                       Do While r.ReadLine() <> ""
                                                       Loop
                                                       ' An HTTP/1.0 reply with no headers, whose body ends
                                                       ' when the connection closes.
                                                       Dim b = Text.Encoding.UTF8.GetBytes("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & page)
                                                       s.Write(b, 0, b.Length)
                                                   End Using
                                                   l.Stop()
                                               End Sub)
        Return CType(l.LocalEndpoint, Net.IPEndPoint).Port
    End Function

    <Theory>
    <InlineData(True, "对时成功！")>
    <InlineData(False, "无法同步系统时间。")>
    Public Sub NetworkTimeParsesTheServedPageAndSetsTheClock(ByVal served As Boolean, ByVal balloon As String)
        Dim port As Integer
        If served Then
            ' The page carries the date in a document.write call and the time in hrs, min and sec
            ' variables.
            port = ServeOnce("<script>document.write('2031年1月2日');" & vbLf & "var hrs = 03;" & vbLf & "var min = 04;" & vbLf & "var sec = 05;</script>")
        Else
            ' Starting and stopping a listener yields a free port with nothing behind it, so the
            ' request is refused.
            Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            l.Start() : port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        End If
        ' The program's default proxy and console output are swapped here and restored in Finally,
        ' so later tests see the originals.
        Dim proxy = Net.WebRequest.DefaultWebProxy, out = Console.Out, report As New IO.StringWriter()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
        Console.SetOut(report)
        Try
            Ui.Run(Sub()
                       Ui.MainForm()
                       ' One answer is queued for a Yes/No question and one for the following OK
                       ' dialog.
                       Ui.Answer("Yes")
                       Ui.Answer("OK")
                       Forms.Form10.Show()
                       Ui.Pump(300)
                       Assert.Equal(balloon, Forms.Form1.NotifyIcon1.BalloonTipTitle)
                   End Sub)
        Finally
            Console.SetOut(out)
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        If served Then
            ' The captured console output must show the served date and time, zero-padded.
            Assert.Contains("date 2031-01-02", report.ToString())
            Assert.Contains("time 03:04:05", report.ToString())
        Else
            ' When the page cannot be fetched, the clock must not be set.
            Assert.DoesNotContain("SetLocalTime", report.ToString())
        End If
    End Sub
End Class
