Imports System.Reflection

''' <summary>
''' Each test hands its body to Ui.Run and uses the My.Forms default instances, which share state
''' with the main window Ui.MainForm returns; tests that change Form1's settings or task arrays put
''' the old values back.
''' </summary>
Public Class CalendarTests
    <Fact>
    Public Sub BarShowsAtStartWithLunarDatesAndSolarTerms()
        Ui.Run(Sub()
                   Ui.MainForm()
                   Assert.NotNull(ClockNet.My.MyProject.Application.OpenForms("Form11"))
                   Dim f = ClockNet.My.MyProject.Forms.Form11
                   ' Mode 4 gives the year's stem-branch, its animal in brackets, then month and
                   ' day; 2024-02-10 is the first day of the first month of 甲辰.
                   Assert.Equal("农历甲辰年(龙) 正月初一", f.GetYLDate(2024, 2, 10, False, 4, False))
                   ' Form1's title puts mode 0 into a date format: it must come back unchanged.
                   Assert.Equal("3-22 闰二月初一", Format(New Date(2023, 3, 22), "M-d " & f.GetYLDate(2023, 3, 22, False, 0, True)))
                   Assert.Equal("三月初一", f.GetYLDate(2023, 4, 20, False, 0, False))
                   Assert.Equal("立春", f.jieqi(2))
                   Assert.Equal(#2/4/2024#, f.GetTerms(2024, 2).Date)
                   ' Index 5 is the spring equinox; its moment must lie within one minute of 11:06
                   ' on 20 March 2024, so GetTerms keeps the time of day and not just the date.
                   Assert.InRange((f.GetTerms(2024, 5) - #3/20/2024 11:06:00 AM#).TotalMinutes, -1, 1)
                   Dim t = f.GetTerms(Now.Year, f.JieQiOrder)
                   ' JieQiOrder is the next term from today: its date is today or later and the
                   ' one before it is earlier. VB's And binds tighter than Or, so JieQiOrder = 0,
                   ' which has no term before it, skips both date checks.
                   Assert.True(t.Date >= Today And f.GetTerms(Now.Year, f.JieQiOrder - 1).Date < Today Or f.JieQiOrder = 0)
                   ' The label begins with "今日" plus the two-character term name when the term is
                   ' today, 4 characters, or with "下一节气：" plus the name otherwise, 7 characters.
                   Assert.Equal(If(t.Date = Today, "今日", "下一节气：") & f.jieqi(f.JieQiOrder), Mid(f.ThemedLabel6.Text, 1, If(t.Date = Today, 4, 7)))
               End Sub)
    End Sub

    ' Form4 closes and shows the bar after every save: with 万年历 off it closes itself, on it
    ' takes the city from Settings(1).
    <Fact>
    Public Sub BarReShownFollowsSettings()
        Ui.Run(Sub()
                   Dim f1 = Ui.MainForm()
                   Dim saved = f1.Settings(1), cities As New List(Of String)
                   ' First character "0" must leave the bar closed after Show and "1" open; the
                   ' user's own value comes last so the bar ends as it began, and each pass closes
                   ' and re-shows it as Form4 does after a save.
                   For Each s In {"03α上海β60", "13α上海β60", saved}
                       f1.Settings(1) = s
                       ClockNet.My.MyProject.Forms.Form11.Close()
                       ClockNet.My.MyProject.Forms.Form11.Show()
                       ' The pause gives the freshly shown bar time to close itself before
                       ' OpenForms is asked.
                       Ui.Pump(200)
                       Assert.Equal(s(0) = "1"c, ClockNet.My.MyProject.Application.OpenForms("Form11") IsNot Nothing)
                       cities.Add(ClockNet.My.MyProject.Forms.Form11.CityName)
                   Next
                   Assert.Equal("上海", cities(1))
               End Sub)
    End Sub

    ' Form1 parks the bar at Top -27 at hh:00:00 and hands Timer3 over to Timer4 at hh:00:05 if it
    ' is still there; Timer4 shows it, hides it again and gives control back to Timer3.
    <Fact>
    Public Sub HourPeekSlidesDownAndBackThenReturnsToTimer3()
        Ui.Run(Sub()
                   Ui.MainForm()
                   Dim f = ClockNet.My.MyProject.Forms.Form11
                   f.Left = Int((SystemInformation.PrimaryMonitorSize.Width - f.Width) / 2)
                   f.Top = -27
                   Ui.Pump(300)
                   Assert.Equal(-27, f.Top)
                   f.Timer3.Enabled = False
                   f.Timer4.Enabled = True
                   Ui.Pump(1500)
                   Assert.Equal(0, f.Top)
                   ' Waits at most 10 seconds for Timer4 to enable Timer3 again, so a peek that
                   ' never ends fails the asserts below instead of hanging the run.
                   Dim until = Now.AddSeconds(10)
                   Do Until f.Timer3.Enabled Or Now > until
                       Ui.Pump(100)
                   Loop
                   Assert.False(f.Timer4.Enabled)
                   Assert.Equal(-27, f.Top)
                   f.Top = 0
               End Sub)
    End Sub

    ' Mode 3 tells lunar months apart, a leap month included; mode 1 of a leap month matches no
    ' festival of the month it repeats.
    <Theory>
    <InlineData(2023, 3, 21, 2023, 3, 22, False)>
    <InlineData(2023, 3, 22, 2023, 4, 19, True)>
    <InlineData(2023, 4, 19, 2023, 4, 20, False)>
    <InlineData(2024, 2, 9, 2024, 2, 10, False)>
    Public Sub Mode3IsTheLunarMonth(ByVal y1 As Integer, ByVal m1 As Integer, ByVal d1 As Integer, ByVal y2 As Integer, ByVal m2 As Integer, ByVal d2 As Integer, ByVal same As Boolean)
        Ui.Run(Sub()
                   Dim f = ClockNet.My.MyProject.Forms.Form11
                   ' Equal mode-3 strings mean one lunar month: 2023-03-21 ends 二月 and 03-22 opens
                   ' 闰二月, 03-22 and 04-19 both lie in 闰二月, 04-20 opens 三月, and 2024-02-09 and
                   ' 02-10 straddle the new year.
                   Assert.Equal(same, f.GetYLDate(y1, m1, d1, False, 3, False) = f.GetYLDate(y2, m2, d2, False, 3, False))
                   ' The same check runs on every row: 闰二月初一 in mode 1 must not read "0201", so
                   ' nothing keyed to the first day of 二月 fires in the leap month.
                   Assert.NotEqual("0201", f.GetYLDate(2023, 3, 22, False, 1, False))
               End Sub)
    End Sub

    ' Form19's second line for a day: lunar festivals ("99" = last day of the lunar month),
    ' Gregorian ones from their first year, weekday-rule ones, and the solar term.
    <Theory>
    <InlineData(2024, 2, 9, "除夕", "春节")>
    <InlineData(2025, 1, 28, "除夕", "小年")>
    <InlineData(2025, 1, 27, "腊月廿八", "除夕")>
    <InlineData(2024, 2, 10, "春节", "除夕")>
    <InlineData(2023, 3, 23, "闰二月初二", "龙抬头")>
    <InlineData(2024, 10, 1, "国庆节", "除夕")>
    <InlineData(1948, 10, 1, "戊子", "国庆节")>
    <InlineData(2024, 5, 12, "母亲节", "父亲节")>
    <InlineData(2024, 2, 4, "立春(16:", "雨水")>
    Public Sub Form19ShowsTheDaysFestivals(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, ByVal shown As String, ByVal notShown As String)
        ' 2025's 腊月 ends on 廿九, so 01-28 is 除夕 by the "99" rule and 01-27, 廿八, is not; 2024-05-12
        ' is May's second Sunday; 1948-10-01 shows its 戊子 year but no 国庆节, which starts later.
        Ui.Run(Sub()
                   Dim f19 = ClockNet.My.MyProject.Forms.Form19
                   ' The day goes in through Year, Month and Day before Show and Execute, and both
                   ' texts are read before Close disposes the form.
                   f19.Year = y : f19.Month = m : f19.Day = d
                   f19.Show()
                   f19.Execute()
                   Dim text = f19.ThemedLabel2.Text
                   Dim tasks = f19.RichTextBox3.Text
                   f19.Close()
                   Assert.Contains(shown, text)
                   Assert.DoesNotContain(notShown, text)
                   Assert.StartsWith("该日提示任务(" & y & "-" & m & "-" & d & ")", tasks)
               End Sub)
    End Sub

    ' The month's stem follows the year's stem; 2029 is a 己 year. The Julian day carries the
    ' time of day (JD 2462210.5 is 2029-03-15 00:00).
    <Fact>
    Public Sub Form19ShowsTheMonthStemOfAJiYear()
        Ui.Run(Sub()
                   Dim f19 = ClockNet.My.MyProject.Forms.Form19
                   f19.Year = 2029 : f19.Month = 3 : f19.Day = 15
                   f19.Show()
                   f19.Execute()
                   Dim text = f19.ThemedLabel9.Text
                   f19.Close()
                   ' Month stems start from 丙 in a 己 year, so the first month is 丙寅 and 卯, the
                   ' month from 惊蛰 in early March, is 丁卯.
                   Assert.Contains("丁卯月", text)
                   ' IndexOf is 0-based and Mid 1-based, so +4 starts just past 儒略日; after
                   ' subtracting midnight's JD and today's fraction of a day, less than 0.0001
                   ' day, about 8.6 seconds, may remain.
                   Assert.InRange(Val(Mid(text, text.IndexOf("儒略日") + 4)) - 2462210.5 - Now.TimeOfDay.TotalDays, -0.0001, 0.0001)
               End Sub)
    End Sub

    ' An interval task every two days from 2029-03-10 08:00 rings on the 14th, not the 15th.
    <Fact>
    Public Sub Form19ListsAnIntervalTaskOnTheDaysItRings()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   ' Keeps references to the five arrays; the test assigns new arrays rather than
                   ' changing these, so Finally can put them back even when an assert fails.
                   Dim keep = {f.Alert, f.Enable, f.FreqType, f.Often, f.Tip}
                   Try
                       f.Alert = {"", "080000"} : f.Enable = {1, 1} : f.FreqType = {"0", "2"}
                       f.Often = {"", "0000172800129031000"} : f.Tip = {"", "interval"}
                       For Each d In {14, 15}
                           Dim f19 = ClockNet.My.MyProject.Forms.Form19
                           f19.Year = 2029 : f19.Month = 3 : f19.Day = d
                           f19.Show()
                           f19.Execute()
                           Assert.Equal(d = 14, f19.RichTextBox3.Text.Contains("interval"))
                           f19.Close()
                       Next
                   Finally
                       f.Alert = keep(0) : f.Enable = keep(1) : f.FreqType = keep(2) : f.Often = keep(3) : f.Tip = keep(4)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The four flag strings pick which parts ReportTime speaks; the expected text is chosen by the
    ''' row's position in the same list further down, so both lists must keep one order.
    ''' </summary>
    <Theory>
    <InlineData("11111000000000000000")>
    <InlineData("10011000000001110000")>
    <InlineData("00000111000000000000")>
    <InlineData("00000000000001000000")>
    Public Sub ReportTimeSpeaksTheChosenParts(ByVal flags As String)
        Ui.Run(Sub()
                   Dim f1 = Ui.MainForm()
                   Dim f = ClockNet.My.MyProject.Forms.Form11
                   Dim saved = f1.Settings(2)
                   f1.Settings(2) = flags
                   Dim n = Now
                   f.ReportTime()
                   f1.Settings(2) = saved
                   Dim spoken = GetType(ClockNet.Form1).GetField("SpeechText", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f1)
                   Dim lunar = f.GetYLDate(n.Year, n.Month, n.Day, False, 4, False)
                   ' "%h" gives the 12-hour hour without padding: 15:20 gives "下午3点，", 12:05
                   ' "中午12点，".
                   Dim hour12 = If(n.Hour < 12, "上午", If(n.Hour = 12, "中午", "下午")) & Format(n, "%h") & "点，"
                   ' Indexing "日一二三四五六" by DayOfWeek, Sunday being 0, picks the weekday character;
                   ' Mid(lunar, 3, 2) and Mid(lunar, 7, 1) take 甲辰 and 龙 from "农历甲辰年(龙) …".
                   Dim expected = {"今天是" & n.Year & "年" & n.Month & "月" & n.Day & "日星期" & "日一二三四五六"(n.DayOfWeek) & "，",
                                   "今天是" & n.Day & "日星期" & "日一二三四五六"(n.DayOfWeek) & "，现在时间" & n.Hour & "点" & n.Minute & "分，",
                                   "农历" & Mid(lunar, 3, 2) & "年属" & Mid(lunar, 7, 1) & "，",
                                   "现在时间" & hour12}
                   Assert.Equal(expected(Array.IndexOf({"11111000000000000000", "10011000000001110000", "00000111000000000000", "00000000000001000000"}, flags)), spoken)
               End Sub)
    End Sub
End Class
