' Fills a day-detail form for one date. It shows a heading with the weekday, then a line of
' lunar-calendar text with any solar term and festivals matched from Form11's tables, then five
' lines of sun and moon times. Those times come from calling the script function "test" in the
' page loaded in WebBrowser1. Year, Month and Day are form fields, and a Day of zero means today
' is used. The script's HTML-like output is patched so every time slot holds a value, split on
' "<br>" and sliced at fixed character positions into labels. The label texts are then drawn as
' theme text in the two rich text boxes' bounds, and CheckTodaysTask runs last.
Imports System.Management
Imports Microsoft.Win32
Partial Public Class Form19
    Inherits System.Windows.Forms.Form

    Sub Execute()
        ' Any runtime error jumps to Err at the end. That skips the remaining labels, the drawing
        ' and CheckTodaysTask, and leaves texts already set unchanged.
        On Error GoTo Err
        ' Day = 0 marks the date as unset, and all three fields are taken from Now together so
        ' they form one consistent date.
        If Me.Day = 0 Then
            Me.Year = Now.Year
            Me.Month = Now.Month
            Me.Day = Now.Day
        End If
        ' The date is rebuilt from text such as "2024-2-9"; an impossible combination throws and
        ' goes to Err.
        Dim ShownDate As Date = Convert.ToDateTime(Year & "-" & Month & "-" & Day)
        Me.ThemedLabel1.Text = Year & "年" & Month & "月" & Day & "日 星期" & Form11.WeekDays(ShownDate.DayOfWeek)
        Me.ThemedLabel2.Text = Form11.GetYLDate(Year, Month, Day, False, 4, False)
        ' Indexes 0 to 24 are passed to GetTerms. The first term that falls on the shown day is
        ' appended with its time, and Exit For stops after that one match.
        For i = 0 To 24
            If Format(Form11.GetTerms(Year, i), "yyyyMMdd") = Format(ShownDate, "yyyyMMdd") Then
                With Me.ThemedLabel2
                    .Text += " " + Form11.jieqi(i) + "(" + Format(Form11.GetTerms(Year, i), "H:mm") + ")"
                End With
                Exit For
            End If
        Next
        For i = 0 To Form11.FestivalStr3.Length - 1
            ' DateB works out to the day after the shown date. For 2024-2-9: 1900-12-1 plus 2
            ' months gives 1901-2-1, plus 123 years gives 2024-2-1, plus 9 days gives 2024-2-10.
            Dim DateB As Date = Convert.ToDateTime("1900-12-01")
            DateB = DateAdd(DateInterval.Month, Month, DateB)
            DateB = DateAdd(DateInterval.Year, Year - 1901, DateB)
            DateB = DateAdd(DateInterval.Day, Day, DateB)
            ' And binds tighter than Or. An entry matches when its first four characters equal the
            ' kind-1 lunar text. It also matches when its first two characters match, characters
            ' 3-4 are "99", and the kind-3 text differs between the shown date and DateB.
            If (Form11.GetYLDate(Year, Month, Day, False, 1, False) = Mid(Form11.FestivalStr3(i), 1, 4)) Or Not (Form11.GetYLDate(Year, Month, Day, False, 3, False) = Form11.GetYLDate(DateB.Year, DateB.Month, DateB.Day, False, 3, False)) And Mid(Form11.GetYLDate(Year, Month, Day, False, 1, False), 1, 2) = Mid(Form11.FestivalStr3(i), 1, 2) And Mid(Form11.FestivalStr3(i), 3, 2) = "99" Then
                With ThemedLabel2
                    .Text += " " & Mid(Form11.FestivalStr3(i), 6)
                End With
            End If
        Next
        For i = 0 To Form11.FestivalStr.Length - 1
            Dim Festival As String = Form11.FestivalStr(i)
            ' Entries are read as a start year in characters 1-4, a month in 5-6 and a day in 7-8,
            ' with the text from 10 on. Val drops leading zeros, so "05" and "01" give "5-1" for
            ' Month 5, Day 1. An entry applies only from its start year onward.
            If (Month & "-" & Day = Val(Mid(Festival, 5, 2)) & "-" & Val(Mid(Festival, 7, 2))) And Year >= Val(Mid(Festival, 1, 4)) Then
                With ThemedLabel2
                    .Text += " " & Mid(Festival, 10)
                End With
            End If
            ' FestivalStr2 is walked inside the same loop, guarded so a shorter array is not
            ' indexed past its end.
            If i < Form11.FestivalStr2.Length Then
                Dim WeekdayFestival As String = Form11.FestivalStr2(i)
                ' Characters 7-8 are compared with GetNumOfWeek's result. The month in characters
                ' 5-6 and the start year in 1-4 must also hold.
                If (Form11.GetNumOfWeek(Year, Month, Day) = Mid(WeekdayFestival, 7, 2)) And Year >= Val(Mid(WeekdayFestival, 1, 4)) And Month = Val(Mid(WeekdayFestival, 5, 2)) Then
                    With ThemedLabel2
                        .Text += " " & Mid(WeekdayFestival, 10)
                    End With
                End If
            End If
        Next
        ' Without a loaded page (no script engine) the sun and moon lines stay empty.
        If WebBrowser1.Document Is Nothing Then GoTo NoPage
        Dim SunMoonText As String = WebBrowser1.Document.InvokeScript("test", New Object() {Me.Year, Me.Month, Me.Day, Form11.CityName})
        ' When the moonrise slot is empty, the next day's time is fetched and its hour raised by
        ' 24, so "01:23:45" becomes "25:23:45". IndexOf is zero-based and Mid one-based, so +4
        ' skips the two-character label and its space.
        If SunMoonText.IndexOf("月出 <br>") <> -1 Then
            Dim NextDay As Date = DateAdd(DateInterval.Day, 1, Convert.ToDateTime(Me.Year & "-" & Me.Month & "-" & Me.Day))
            Dim NextDayText As String = WebBrowser1.Document.InvokeScript("test", New Object() {NextDay.Year, NextDay.Month, NextDay.Day, Form11.CityName})
            NextDayText = Mid(NextDayText, NextDayText.IndexOf("月出") + 4, 8)
            NextDayText = Trim(Str(Val(Mid(NextDayText, 1, 2)) + 24)) & Mid(NextDayText, 3)
            SunMoonText = Replace(SunMoonText, "月出 <br>", "月出 " & NextDayText & "<br>")
        End If
        If SunMoonText.IndexOf("月落 <br>") <> -1 Then
            Dim NextDay As Date = DateAdd(DateInterval.Day, 1, Convert.ToDateTime(Me.Year & "-" & Me.Month & "-" & Me.Day))
            Dim NextDayText As String = WebBrowser1.Document.InvokeScript("test", New Object() {NextDay.Year, NextDay.Month, NextDay.Day, Form11.CityName})
            NextDayText = Mid(NextDayText, NextDayText.IndexOf("月落") + 4, 8)
            NextDayText = Trim(Str(Val(Mid(NextDayText, 1, 2)) + 24)) & Mid(NextDayText, 3)
            SunMoonText = Replace(SunMoonText, "月落 <br>", "月落 " & NextDayText & "<br>")
        End If
        ' Same pattern for the four-character label, so +6 skips the label and its space.
        If SunMoonText.IndexOf("月上中天  月落") <> -1 Then
            Dim NextDay As Date = DateAdd(DateInterval.Day, 1, Convert.ToDateTime(Me.Year & "-" & Me.Month & "-" & Me.Day))
            Dim NextDayText As String = WebBrowser1.Document.InvokeScript("test", New Object() {NextDay.Year, NextDay.Month, NextDay.Day, Form11.CityName})
            NextDayText = Mid(NextDayText, NextDayText.IndexOf("月上中天") + 6, 8)
            NextDayText = Trim(Str(Val(Mid(NextDayText, 1, 2)) + 24)) & Mid(NextDayText, 3)
            SunMoonText = Replace(SunMoonText, "月上中天  月落", "月上中天 " & NextDayText & " 月落")
        End If

        ' Bold tags are removed first so the fixed slicing positions below line up.
        SunMoonText = Replace(SunMoonText, "<b>", "")
        SunMoonText = Replace(SunMoonText, "</b>", "")
        ' Empty slots get 00:00:00 so every line keeps the same layout. After that, two
        ' four-character labels are replaced by two-character words.
        SunMoonText = Replace(SunMoonText, "晨光开始  日出", "晨光开始 00:00:00 日出")
        SunMoonText = Replace(SunMoonText, "日上中天  日落", "日上中天 00:00:00 日落")
        SunMoonText = Replace(SunMoonText, "昏影终止  昼长", "昏影终止 00:00:00 昼长")

        SunMoonText = Replace(SunMoonText, "光照时间  月出", "光照时间 00:00:00 月出")
        SunMoonText = Replace(SunMoonText, "日出 <br>", "日出 00:00:00<br>")
        SunMoonText = Replace(SunMoonText, "日落 <br>", "日落 00:00:00<br>")
        SunMoonText = Replace(SunMoonText, "昼长 <br>", "昼长 00:00:00<br>")
        SunMoonText = Replace(SunMoonText, "晨光开始", "天亮")
        SunMoonText = Replace(SunMoonText, "昏影终止", "天黑")
        ' arr(0) is the text before the first "<br>" and is not displayed. arr(1) to arr(5) must
        ' exist, or the index error ends at Err.
        Dim arr() As String = Split(SunMoonText, "<br>")

        Me.ThemedLabel3.Text = "　" & Mid(arr(1), 1, 2) & "　 " & Mid(arr(1), 3, 9) & "　　" & Mid(arr(1), 13, 2) & " " & Mid(arr(1), 15)
        Me.ThemedLabel4.Text = Mid(arr(2), 1, 4) & " " & Mid(arr(2), 5, 9) & "　　" & Mid(arr(2), 15, 2) & " " & Mid(arr(2), 17)
        Me.ThemedLabel5.Text = "　" & Mid(arr(3), 1, 2) & "　 " & Mid(arr(3), 3, 9) & "　　" & Mid(arr(3), 13, 2) & " " & Mid(arr(3), 15)
        Me.ThemedLabel6.Text = Mid(arr(4), 1, 4) & " " & Mid(arr(4), 5, 9) & "　　" & Mid(arr(4), 15, 2) & " " & Mid(arr(4), 17)
        Me.ThemedLabel7.Text = Mid(arr(5), 1, 4) & " " & Mid(arr(5), 5, 9) & "　　" & Mid(arr(5), 15, 2) & " " & Mid(arr(5), 17)
' Reached after the sun and moon labels are set, or directly when no page is loaded.
NoPage:
        Me.ThemedLabel8.Text = Form11.CityName + " 日月升降情况"
        Me.ThemedLabel9.Text = QiuTGDZ(Year, Month, Day) & " 儒略日" & toJD(Year, Month, Day)
        ' The sun and moon block is drawn in RichTextBox2's bounds and the date block in
        ' RichTextBox1's, both with ThemedLabel2's font.
        MultiLineGlassText.ShowGlass.DrawMultiLineThemeText(Me.Handle, vbCrLf + Me.ThemedLabel8.Text + vbCrLf + Me.ThemedLabel3.Text + vbCrLf + Me.ThemedLabel4.Text + vbCrLf + Me.ThemedLabel5.Text + vbCrLf + Me.ThemedLabel6.Text + vbCrLf + Me.ThemedLabel7.Text, Me.ThemedLabel2.Font, Me.RichTextBox2.Bounds, 10, 1)
        MultiLineGlassText.ShowGlass.DrawMultiLineThemeText(Me.Handle, vbCrLf + Me.ThemedLabel1.Text + vbCrLf + Me.ThemedLabel2.Text + vbCrLf + Me.ThemedLabel9.Text, Me.ThemedLabel2.Font, Me.RichTextBox1.Bounds, 10, 1)
        CheckTodaysTask()
Err:


    End Sub
End Class
