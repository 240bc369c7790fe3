Imports VistaControls.Dwm
Public Class Form11
    ' 万年历: a 27-pixel bar at the top of the screen (date, lunar date, time, solar term, CPU and
    ' memory). With the mouse on it, it opens to a month view and an analogue clock; a click on a
    ' day opens Form19. Once left by the mouse it hides at Top -27 until the mouse touches the top
    ' edge (Timer3); Timer4 is the hourly peek Form1 hands over to. The tables and GetYLDate,
    ' GetTerms and ReportTime work without the bar being shown.
    Public CityName As String = "北京"
    ' FestivalStr: first year (0000 = always), month, day, name. FestivalStr2: first year, month,
    ' week of the month, weekday (0 = Sunday), name. FestivalStr3: lunar month and day, 99 = last
    ' day of that month.
    Public FestivalStr() As String = {"00000101 元旦", "00000214 情人节", "00000308 妇女节", "19790312 植树节", "00000401 愚人节", "00000501 劳动节", "00000504 青年节", "00000601 儿童节", "19210701 建党节", "19270801 建军节", "19850910 教师节", "19491001 国庆节", "00001225 圣诞节"}
    Public FestivalStr2() As String = {"00000520 母亲节", "00000630 父亲节", "00001144 感恩节"}
    Public FestivalStr3() As String = {"0101 春节", "0115 元宵节", "0202 龙抬头", "0505 端午节", "0707 七夕", "0715 中元节", "0815 中秋节", "0909 重阳节", "1208 腊八节", "1223 小年", "1299 除夕"}
    Public WeekDays() As String = {"日", "一", "二", "三", "四", "五", "六"}
    ' jieqi(n) is the term at solar longitude 285° + 15° n: 0 = 小寒 of the year ... 23 = 冬至, 24 =
    ' 小寒 of the next year.
    Public jieqi() As String = {"小寒", "大寒", "立春", "雨水", "惊蛰", "春分", "清明", "谷雨", "立夏", "小满", "芒种", "夏至", "小暑", "大暑", "立秋", "处暑", "白露", "秋分", "寒露", "霜降", "立冬", "小雪", "大雪", "冬至", "小寒"}
    Public tiangan() As String = {"甲", "乙", "丙", "丁", "戊", "己", "庚", "辛", "壬", "癸"}
    Public dizhi() As String = {"子", "丑", "寅", "卯", "辰", "巳", "午", "未", "申", "酉", "戌", "亥"}
    Public ganzhi() As String = Enumerable.Range(0, 60).Select(Function(i) tiangan(i Mod 10) & dizhi(i Mod 12)).ToArray()
    Public Yearb, Monthb, Dayb, JieQiOrder As Integer
    Dim Shengxiao() As String = {"鼠", "牛", "虎", "兔", "龙", "蛇", "马", "羊", "猴", "鸡", "狗", "猪"}
    Dim Numbers As String = "一二三四五六七八九十", MonthNames As String = "正二三四五六七八九十冬腊"
    Dim Lunar As New Globalization.ChineseLunisolarCalendar
    Dim ShowYear, ShowMonth, Peek As Integer
    Dim Entered As Boolean

    ''' <summary>
    ''' Lunar date of a Gregorian date. mode 0: month and day ("闰二月初一"); 1: "MMDD" ("闰" in front
    ''' in a leap month); 3: the lunar month's own identifier; 4: "农历" + year stem and branch +
    ''' 生肖 + month and day; 5: month of the solar-term year, 1 = 寅月 (from 立春) ... 12 = 丑月.
    ''' </summary>
    Public Function GetYLDate(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, ByVal p4 As Boolean, ByVal mode As Integer, ByVal p6 As Boolean) As String
        Dim dt As New Date(y, m, d)
        Dim ly As Integer = Lunar.GetYear(dt), lm As Integer = Lunar.GetMonth(dt), ld As Integer = Lunar.GetDayOfMonth(dt)
        Dim leap As Integer = Lunar.GetLeapMonth(ly), Run As String = ""
        ' The calendar counts a leap month as a month of its own, right after the month it repeats.
        If leap > 0 And lm >= leap Then
            If lm = leap Then Run = "闰"
            lm = lm - 1
        End If
        Dim MonthDay As String = Run & Mid(MonthNames, lm, 1) & "月" & DayName(ld)
        Select Case mode
            Case 1
                Return Run & Format(lm, "00") & Format(ld, "00")
            Case 3
                Return ly & "-" & Lunar.GetMonth(dt)
            Case 4
                Return "农历" & ganzhi((ly - 4) Mod 60) & "年(" & Shengxiao((ly - 4) Mod 12) & ") " & MonthDay
            Case 5
                If dt < GetTerms(y, 0).Date Then Return "11"
                Dim k As Integer = 12
                For n = 2 To 22 Step 2
                    If dt >= GetTerms(y, n).Date Then k = n \ 2
                Next
                Return CStr(k)
        End Select
        Return MonthDay
    End Function

    Private Function DayName(ByVal d As Integer) As String
        If d = 10 Then Return "初十"
        If d = 20 Then Return "二十"
        If d = 30 Then Return "三十"
        Return Mid("初十廿", d \ 10 + 1, 1) & Mid(Numbers, d Mod 10, 1)
    End Function

    ''' <summary>
    ''' Beijing time of solar term n of the year (see jieqi): the moment the Sun's apparent
    ''' longitude reaches 285° + 15° n, found by Newton steps on SunLongitude (within a minute).
    ''' </summary>
    Public Function GetTerms(ByVal year As Integer, ByVal n As Integer) As Date
        Dim jd As Double = New Date(year, 1, 6).ToOADate() + 2415018.5 + n * 15.22
        For i = 1 To 20
            Dim diff As Double = 285 + 15 * n - SunLongitude(jd)
            diff = diff - 360 * Math.Floor((diff + 180) / 360)
            jd = jd + diff / 0.98564736
            If Math.Abs(diff) < 0.000001 Then Exit For
        Next
        ' jd is Terrestrial Time; ΔT (seconds, rough fit) brings it to UT, +8 h to Beijing time.
        Dim t As Double = year - 2000
        Dim DeltaT As Double = IIf(year >= 1986, 62.92 + 0.32217 * t + 0.005589 * t * t, 29.07 + 0.407 * (year - 1950))
        Return Date.FromOADate(jd - 2415018.5).AddSeconds(Math.Round(-DeltaT)).AddHours(8)
    End Function

    ' Terms of VSOP87 for the Earth's heliocentric longitude (series L0 ... L4, truncated): amplitude
    ' in 1e-8 rad, phase, frequency per Julian millennium.
    Dim Vsop()() As Double = {New Double() {175347046, 0, 0, 3341656, 4.6692568, 6283.07585, 34894, 4.6261, 12566.1517, 3497, 2.7441, 5753.3849, 3418, 2.8289, 3.5231, 3136, 3.6277, 77713.7715, 2676, 4.4181, 7860.4194, 2343, 6.1352, 3930.2097, 1324, 0.7425, 11506.7698, 1273, 2.0371, 529.691, 1199, 1.1096, 1577.3435, 990, 5.233, 5884.927, 902, 2.045, 26.298, 857, 3.508, 398.149, 780, 1.179, 5223.694, 753, 2.533, 5507.553, 505, 4.583, 18849.228, 492, 4.205, 775.523, 357, 2.92, 0.067, 317, 5.849, 11790.629, 284, 1.899, 796.298, 271, 0.315, 10977.079, 243, 0.345, 5486.778, 206, 4.806, 2544.314, 205, 1.869, 5573.143, 202, 2.458, 6069.777, 156, 0.833, 213.299, 132, 3.411, 2942.463, 126, 1.083, 20.775, 115, 0.645, 0.98, 103, 0.636, 4694.003, 102, 0.976, 15720.839, 102, 4.267, 7.114, 99, 6.21, 2146.17, 98, 0.68, 155.42, 86, 5.98, 161000.69, 85, 1.3, 6275.96, 85, 3.67, 71430.7, 80, 1.81, 17260.15},
        New Double() {628331966747, 0, 0, 206059, 2.678235, 6283.07585, 4303, 2.6351, 12566.1517, 425, 1.59, 3.523, 119, 5.796, 26.298, 109, 2.966, 1577.344, 93, 2.59, 18849.23, 72, 1.14, 529.69, 68, 1.87, 398.15, 67, 4.41, 5507.55, 59, 2.89, 5223.69, 56, 2.17, 155.42, 45, 0.4, 796.3, 36, 0.47, 775.52, 29, 2.65, 7.11, 21, 5.34, 0.98, 19, 1.85, 5486.78, 19, 4.97, 213.3, 17, 2.99, 6275.96, 16, 0.03, 2544.31},
        New Double() {52919, 0, 0, 8720, 1.0721, 6283.0758, 309, 0.867, 12566.152, 27, 0.05, 3.52, 16, 5.19, 26.3, 16, 3.68, 155.42, 10, 0.76, 18849.23, 9, 2.06, 77713.77, 7, 0.83, 775.52, 5, 4.66, 1577.34},
        New Double() {289, 5.844, 6283.076, 35, 0, 0, 17, 5.49, 12566.15},
        New Double() {114, 3.142, 0, 8, 4.13, 6283.08}}

    ' Apparent longitude of the Sun in degrees: VSOP87 (truncated) + 180°, FK5 correction, nutation
    ' in longitude and aberration; jde in Terrestrial Time.
    Private Function SunLongitude(ByVal jde As Double) As Double
        Dim t As Double = (jde - 2451545) / 365250, L As Double = 0, r As Double = Math.PI / 180
        For k = 4 To 0 Step -1
            Dim s As Double = 0
            For i = 0 To Vsop(k).Length - 1 Step 3
                s = s + Vsop(k)(i) * Math.Cos(Vsop(k)(i + 1) + Vsop(k)(i + 2) * t)
            Next
            L = L * t + s
        Next
        Dim Omega As Double = (125.04452 - 19341.36261 * t) * r
        Dim Nutation As Double = -17.2 * Math.Sin(Omega) - 1.32 * Math.Sin((280.4665 + 360007.698 * t) * 2 * r) - 0.23 * Math.Sin((218.3165 + 4812678.813 * t) * 2 * r) + 0.21 * Math.Sin(2 * Omega)
        Return L / 100000000.0 / r + 180 + (Nutation - 0.09033 - 20.4898) / 3600
    End Function

    ' Sets JieQiOrder to today's or the next term of Now.Year (24 = 小寒 of next year).
    Private Function NextTerm() As Integer
        JieQiOrder = 0
        Do While GetTerms(Now.Year, JieQiOrder).Date < Today
            JieQiOrder = JieQiOrder + 1
        Loop
        Return JieQiOrder
    End Function

    Public Function GetNumOfWeek(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        Return (d - 1) \ 7 + 1 & New Date(y, m, d).DayOfWeek
    End Function

    ' 干支 of a day, counted from 1900-12-17 as Form19 counts it.
    Private Function DayGanZhi(ByVal dt As Date) As Integer
        Return DateDiff(DateInterval.Day, #12/17/1900#, dt.Date) Mod 60
    End Function

    ''' <summary>Speaks the parts of now that the 20 flags of Form1.Settings(2) choose.</summary>
    Public Sub ReportTime()
        Dim f As String = Form1.Settings(2), s As String = "", dt As Date = Now
        If Mid(f, 1, 1) = "1" Then
            s = s & "今天是"
            If Mid(f, 2, 1) = "1" Then s = s & dt.Year & "年"
            If Mid(f, 3, 1) = "1" Then s = s & dt.Month & "月"
            If Mid(f, 4, 1) = "1" Then s = s & dt.Day & "日"
            If Mid(f, 5, 1) = "1" Then s = s & "星期" & WeekDays(dt.DayOfWeek)
            s = s & "，"
        End If
        If Mid(f, 6, 1) = "1" Then
            Dim YearText As String = GetYLDate(dt.Year, dt.Month, dt.Day, False, 4, False)
            Dim MonthDay As String = GetYLDate(dt.Year, dt.Month, dt.Day, False, 0, False)
            Dim Mon As Integer = Val(GetYLDate(dt.Year, dt.Month, dt.Day, False, 5, False))
            ' Month stem: 甲/己 years start 寅月 at 丙, 乙/庚 at 戊 ... (as Form19 counts it).
            Dim MonthStem As Integer = ((Array.IndexOf(tiangan, Mid(YearText, 3, 1)) Mod 5) * 2 + 2 + Mon - 1) Mod 10
            Dim Branch As Integer = ((dt.Hour + 1) \ 2) Mod 12
            s = s & "农历"
            If Mid(f, 7, 1) = "1" Then s = s & Mid(YearText, 3, 2) & "年"
            If Mid(f, 8, 1) = "1" Then s = s & "属" & Mid(YearText, 7, 1)
            If Mid(f, 9, 1) = "1" Then s = s & Mid(MonthDay, 1, InStr(MonthDay, "月"))
            If Mid(f, 10, 1) = "1" Then s = s & Mid(MonthDay, InStr(MonthDay, "月") + 1)
            If Mid(f, 11, 1) = "1" Then s = s & tiangan(MonthStem) & dizhi((Mon + 1) Mod 12) & "月"
            If Mid(f, 12, 1) = "1" Then s = s & ganzhi(DayGanZhi(dt)) & "日"
            If Mid(f, 13, 1) = "1" Then s = s & tiangan(((DayGanZhi(dt) Mod 5) * 2 + Branch) Mod 10) & dizhi(Branch) & "时"
            s = s & "，"
        End If
        If Mid(f, 14, 1) = "1" Then
            s = s & "现在时间"
            If Mid(f, 15, 1) = "1" Then
                s = s & dt.Hour & "点"
            Else
                s = s & IIf(dt.Hour < 12, "上午", IIf(dt.Hour = 12, "中午", "下午")) & Format(dt, "%h") & "点"
            End If
            If Mid(f, 16, 1) = "1" Then s = s & dt.Minute & "分"
            If Mid(f, 17, 1) = "1" Then s = s & dt.Second & "秒"
            s = s & "，"
        End If
        If Mid(f, 18, 1) = "1" Then
            Dim t As Date = GetTerms(dt.Year, NextTerm())
            s = s & IIf(t.Date = dt.Date, "今日节气", "下一节气")
            If Mid(f, 19, 1) = "1" Then s = s & jieqi(JieQiOrder)
            If Mid(f, 20, 1) = "1" Then s = s & "，" & t.Month & "月" & t.Day & "日" & t.Hour & "点" & t.Minute & "分"
            s = s & "。"
        End If
        Form1.TellTip(s)
    End Sub

    Private Sub Form11_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Form4 shows the bar again after every save, also with 万年历 off: then it closes at once
        ' (after Load, as a Close inside Load does not take under Mono).
        If Mid(Form1.Settings(1), 1, 1) <> "1" Then
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If
        CityName = Mid(Form1.Settings(1), InStr(Form1.Settings(1), "α") + 1, InStr(Form1.Settings(1), "β") - InStr(Form1.Settings(1), "α") - 1)
        DwmManager.EnableGlassSheet(Me)
        Left = Int((SystemInformation.PrimaryMonitorSize.Width - Width) / 2)
        Top = 0
        ShowYear = Now.Year : ShowMonth = Now.Month
        Timer1_Tick(sender, e)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ThemedLabel1.Text = Format(Now, "yyyy年M月d日") & " 星期" & WeekDays(Now.DayOfWeek)
        ThemedLabel2.Text = GetYLDate(Now.Year, Now.Month, Now.Day, False, 4, False)
        ThemedLabel3.Text = Format(Now, "HH:mm:ss")
        Dim t As Date = GetTerms(Now.Year, NextTerm())
        If t.Date = Today Then
            ThemedLabel6.Text = "今日" & jieqi(JieQiOrder) & " " & Format(t, "H:mm")
        Else
            ThemedLabel6.Text = "下一节气：" & jieqi(JieQiOrder) & " " & Format(t, "M月d日 H:mm")
        End If
        ' Form15 fills these once its counters run; AvailableMemory is NaN until it knows the total.
        If Form15.CPULoad >= 0 And Form15.CPULoad <= 100 Then ProgressBar3.Value = Form15.CPULoad
        If Form15.AvailableMemory >= 0 And Form15.AvailableMemory <= 100 Then ProgressBar2.Value = Form15.AvailableMemory
        ThemedLabel24.Text = "CPU使用率：" & ProgressBar3.Value & "%"
        ThemedLabel25.Text = "可用内存：" & ProgressBar2.Value & "%"
        If Height > 27 Then Invalidate()
    End Sub

    ' Normal docking: open while the mouse is on the bar (or at the top edge above it), slide up
    ' to Top -27 once the mouse has been on it and left. Top -27 is left alone otherwise, so
    ' Form1's hourly hand-over to Timer4 finds the bar where it put it.
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim p As Point = Cursor.Position
        If p.X >= Left And p.X < Left + Width And p.Y < Math.Max(Top + Height, 2) Then
            Entered = True
            If Top < 0 Then Top = Math.Min(Top + 3, 0)
            If Top = 0 And Height = 27 Then
                Height = 222
                Invalidate()
            End If
        Else
            If Height > 27 Then Height = 27
            If Entered And Top > -27 Then Top = Math.Max(Top - 3, -27)
        End If
    End Sub

    ' Hourly peek: slide down from Top -27, hold three seconds, slide back, return to Timer3.
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Peek = Peek + 1
        If Peek <= 27 Then
            Top = Peek - 27
        ElseIf Peek > 127 Then
            Top = 127 - Peek
        End If
        If Peek >= 154 Then
            Peek = 0
            Timer4.Enabled = False
            Timer3.Enabled = True
        End If
    End Sub

    ' The open part: month view (first weekday from Settings(1) char 2) and the analogue clock.
    Private Sub Form11_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Height <= 27 Then Exit Sub
        Dim g As Graphics = e.Graphics, FirstDay As Integer = Val(Mid(Form1.Settings(1), 2, 1))
        Dim Small As New Font(Font.FontFamily, 8), Center As New StringFormat With {.Alignment = StringAlignment.Center}
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.DrawString("◀", Font, Brushes.White, New RectangleF(300, 30, 60, 22), Center)
        g.DrawString(ShowYear & "年" & ShowMonth & "月", Font, Brushes.White, New RectangleF(300, 30, 434, 22), Center)
        g.DrawString("▶", Font, Brushes.White, New RectangleF(674, 30, 60, 22), Center)
        For i = 0 To 6
            g.DrawString(WeekDays((FirstDay + i) Mod 7), Font, Brushes.Silver, New RectangleF(300 + i * 62, 52, 62, 20), Center)
        Next
        Dim Offset As Integer = (New Date(ShowYear, ShowMonth, 1).DayOfWeek - FirstDay + 7) Mod 7
        For d = 1 To Date.DaysInMonth(ShowYear, ShowMonth)
            Dim Cell As New Rectangle(300 + ((Offset + d - 1) Mod 7) * 62, 72 + ((Offset + d - 1) \ 7) * 24, 62, 24)
            Dim MonthDay As String = GetYLDate(ShowYear, ShowMonth, d, False, 0, False)
            ' The 1st of a lunar month shows the month's name, other days the day's.
            If Lunar.GetDayOfMonth(New Date(ShowYear, ShowMonth, d)) > 1 Then MonthDay = Mid(MonthDay, InStr(MonthDay, "月") + 1) Else MonthDay = Mid(MonthDay, 1, InStr(MonthDay, "月"))
            If New Date(ShowYear, ShowMonth, d) = Today Then g.FillRectangle(Brushes.SteelBlue, Cell)
            g.DrawString(d, Font, IIf(New Date(ShowYear, ShowMonth, d).DayOfWeek Mod 6 = 0, Brushes.Tomato, Brushes.White), Cell.X + 2, Cell.Y + 2)
            g.DrawString(MonthDay, Small, Brushes.Silver, Cell.X + 24, Cell.Y + 6)
        Next
        Dim r As Integer = 90, c As New Point(860, 120), n As Date = Now
        g.DrawEllipse(Pens.White, c.X - r, c.Y - r, 2 * r, 2 * r)
        For i = 0 To 11
            g.DrawLine(New Pen(Color.White, IIf(i Mod 3 = 0, 3, 1)), c.X + CSng(Math.Sin(i * Math.PI / 6) * r * 0.88), c.Y - CSng(Math.Cos(i * Math.PI / 6) * r * 0.88), c.X + CSng(Math.Sin(i * Math.PI / 6) * r), c.Y - CSng(Math.Cos(i * Math.PI / 6) * r))
        Next
        Dim Angles() As Double = {(n.Hour Mod 12 + n.Minute / 60) * 30, (n.Minute + n.Second / 60) * 6, n.Second * 6}
        Dim Lengths() As Double = {0.5, 0.75, 0.9}, Widths() As Integer = {6, 4, 2}
        For i = 0 To IIf(Form1.ShowSecondNeedle, 2, 1)
            g.DrawLine(New Pen(Form1.NeedleColor(i), Widths(i)) With {.EndCap = Drawing2D.LineCap.Round}, c.X, c.Y, c.X + CSng(Math.Sin(Angles(i) * Math.PI / 180) * r * Lengths(i)), c.Y - CSng(Math.Cos(Angles(i) * Math.PI / 180) * r * Lengths(i)))
        Next
    End Sub

    ' ◀ / ▶ in the month view's title change the month; a day opens Form19 with that day.
    Private Sub Form11_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        If e.Y >= 30 And e.Y < 52 And (e.X < 360 Or e.X > 674) And e.X >= 300 And e.X < 734 Then
            Dim Shown As Date = New Date(ShowYear, ShowMonth, 1).AddMonths(IIf(e.X < 360, -1, 1))
            ShowYear = Shown.Year : ShowMonth = Shown.Month
            Invalidate()
        ElseIf e.Y >= 72 And e.X >= 300 And e.X < 734 Then
            Dim d As Integer = ((e.Y - 72) \ 24) * 7 + (e.X - 300) \ 62 + 1 - (New Date(ShowYear, ShowMonth, 1).DayOfWeek - Val(Mid(Form1.Settings(1), 2, 1)) + 7) Mod 7
            If d < 1 Or d > Date.DaysInMonth(ShowYear, ShowMonth) Then Exit Sub
            Yearb = ShowYear : Monthb = ShowMonth : Dayb = d
            Form19.Year = Yearb : Form19.Month = Monthb : Form19.Day = Dayb
            Form19.Show()
            ' Painted first, so the lines Execute draws are not painted over.
            Application.DoEvents()
            Form19.Refresh()
            Form19.Execute()
        End If
    End Sub
End Class
