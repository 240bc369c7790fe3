' Works out calendar text and the alarm list for a day chosen on Form11. Timer1 polls Form11's
' Yearb, Monthb and Dayb and, when they differ from this form's Year, Month and Day, copies them
' over and calls Execute. toJD returns a Julian day number with the current clock time added, and
' QiuTGDZ builds month and day stem-branch text from Form11's tables. CheckTodaysTask takes the
' date from the shared Year, Month and Day fields rather than from parameters. It reads Form1's
' parallel arrays Alert, Enable, FreqType, Often and Tip by the same index to list that day's
' alarms in RichTextBox3.
Partial Public Class Form19
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Runs only while cad is 1. And binds tighter than Or, so a Dayb of 0 never counts as a
        ' change on its own, while a different year or month always does.
        If cad = 1 AndAlso (Form11.Yearb <> Year Or Form11.Monthb <> Month Or Form11.Dayb <> Day And Form11.Dayb <> 0) Then
            Year = Form11.Yearb : Month = Form11.Monthb : Day = Form11.Dayb
            Execute()
        End If
    End Sub

    ''' <summary>
    ''' January and February count as months 13 and 14 of the previous year, which puts the leap day
    ''' at the end of the counted year.
    ''' </summary>
    Private Function toJD(ByVal Year_ As Integer, ByVal Month_ As Integer, ByVal Day_ As Integer) As Double
        Dim Y As Integer
        Dim M As Integer
        Dim B As Double
        Y = Year_
        M = Month_
        B = 0
        If M <= 2 Then
            M = M + 12
            Y = Y - 1
        End If
        ' 1582*372 + 10*31 + 15 = 588829, so only dates from 15 October 1582 onward are computed.
        ' Earlier dates return 0.
        If Y * 372 + M * 31 + Day_ >= 588829 Then
            B = Int(Y / 100)
            ' Gregorian correction of 2 minus the century plus a quarter of the century. Worked:
            ' 2000-01-01 gives Y=1999 and M=13, so B = 2-19+4 = -13. Adding 2452653 and 429 and
            ' subtracting 1524.5 gives 2451544.5 at midnight.
            B = 2 - B + Int(B / 4)
            B = B + Int(365.25 * (Y + 4716) + 0.01)
            B = B + (Int(30.6 * (M + 1)) + Day_)
            ' Adds the current time of day as a fraction of a day, so two calls for the same date
            ' can differ.
            B = B + (((Now.Second / 60 + Now.Minute) / 60 + Now.Hour) / 24 - 1524.5)
        End If
        Return B
    End Function

    Private Function QiuTGDZ(ByVal Year_ As Integer, ByVal Month_ As Integer, ByVal Day_ As Integer) As String
        ' AddMon is a field, so the value GetYLDate returns in mode 5 stays set after this call.
        ' It drives both the branch and the stem offsets below.
        AddMon = Form11.GetYLDate(Year_, Month_, Day_, False, 5, False)
        Dim tn As Integer = 0
        ' Takes the third character of GetYLDate's mode-4 text and maps stem pairs to a base of 0,
        ' 2, 4, 6 or 8. A character matching none leaves 0.
        Select Case Mid(Mid(Form11.GetYLDate(Year_, Month_, Day_, False, 4, False), 3, 2), 1, 1)
            Case "甲", "己" : tn = tn + 2
            Case "乙", "庚" : tn = tn + 4
            Case "丙", "辛" : tn = tn + 6
            Case "丁", "壬" : tn = tn + 8
            Case "戊", "癸" : tn = tn + 0
        End Select
        ' Each wrap subtracts only once, so dn stays in 0..11 and tn in 0..9 only while AddMon is
        ' 1 to 12.
        Dim dn As Integer = AddMon + 1
        If dn > 11 Then
            dn = dn - 12
        End If
        ' Example: AddMon 1 with 甲 gives tn = 2 + 0 = 2 and dn = 2.
        tn = tn + (AddMon - 1)
        If tn > 9 Then
            tn = tn - 10
        End If
        ' The day index is the number of days since 1900-12-17, modulo 60. That date and every
        ' 60th day after it, such as 1901-02-15, get ganzhi(0).
        QiuTGDZ = Form11.tiangan(tn) & Form11.dizhi(dn) & "月 " & Form11.ganzhi(DateDiff(DateInterval.Day, #12/17/1900#, Convert.ToDateTime(Year_ & "-" & Month_ & "-" & Day_)) Mod 60) & "日 "
    End Function

    Private Sub CheckTodaysTask()
        Dim NowDay As DateTime
        Dim NowStr As String, Result As String, TaskText As String
        Dim F As Integer, K As Integer, AlreadyListed As Boolean, Exist() As String
        Dim Ksj As DateTime
        Dim Elapsed As Integer, ListedAlarms As String
        ' The chosen day at midnight, shifted by Form1's BeforeMinute and BeforeSecond, is the
        ' reference moment for every frequency type below.
        NowDay = Convert.ToDateTime(Year & "-" & Month & "-" & Day)
        NowDay = DateAdd(DateInterval.Minute, Form1.BeforeMinute, NowDay)
        NowDay = DateAdd(DateInterval.Second, Form1.BeforeSecond, NowDay)
        ' The header is rebuilt at the end to detect that nothing was appended.
        Result = "该日提示任务(" & Year & "-" & Month & "-" & Day & ")" & vbCrLf : TaskText = "" : ListedAlarms = "0"
        ' Index 0 is skipped. Alert holds HHMMSS text, which Mid splits into HH:MM:SS.
        For F = 1 To Form1.Alert.Length - 1
            If Form1.Alert(F) <> "" AndAlso Form1.Enable(F) = 1 Then
                Select Case Form1.FreqType(F)
                    Case 0
                        ' Weekly: Often is a flag string indexed by DayOfWeek+1, with Sunday
                        ' first. For example, "0111110" lists Monday to Friday.
                        If Mid(Form1.Often(F), NowDay.DayOfWeek + 1, 1) = 1 Then
                            If Form1.Tip(F) = "" Then
                                TaskText = "　　[" & F & "]" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & " (未定义响铃提示)" & vbCrLf
                            Else
                                TaskText = "　　[" & F & "]" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & " " & Form1.Tip(F) & vbCrLf
                            End If
                            Result = Result & TaskText
                        End If
                    Case 1
                        ' Monthly: Often packs up to nine two-digit day numbers in characters
                        ' 1–18, and each pair is compared with NowDay's day.
                        For K = 1 To 18 Step 2
                            If Val(Mid(Form1.Often(F), K, 2)) = NowDay.Day Then
                                ' ListedAlarms starts as "0", so the split always has an element, and
                                ' alarm numbers start at 1, so that seed never matches. The list
                                ' stops an alarm whose day appears twice in Often from being
                                ' listed twice.
                                Exist = Split(ListedAlarms, ",")
                                AlreadyListed = False
                                For i = 0 To Exist.Length - 1
                                    If F = Exist(i) Then
                                        AlreadyListed = True
                                    End If
                                Next
                                ' Continue For moves on to the next K pair, not to the next alarm.
                                If AlreadyListed Then Continue For
                                If Form1.Tip(F) = "" Then
                                    TaskText = "　　[" & F & "]" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & " (未定义响铃提示)" & vbCrLf
                                Else
                                    TaskText = "　　[" & F & "]" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & " " & Form1.Tip(F) & vbCrLf
                                End If
                                Result = Result & TaskText : ListedAlarms = ListedAlarms & "," & Trim(Str(F))
                            End If
                        Next
                    Case 2
                        ' Interval: Often characters 1–10 give the interval in seconds, 11–13 the
                        ' year minus 1900, 14–15 the month and 16–17 the day. Together with
                        ' Alert's time they form the start moment Ksj.
                        Ksj = Convert.ToDateTime(Trim(Str(Val(Mid(Form1.Often(F), 11, 3)) + 1900)) & "-" & Trim(Mid(Form1.Often(F), 14, 2)) & "-" & Trim(Mid(Form1.Often(F), 16, 2)) & " " & Trim(Mid(Form1.Alert(F), 1, 2)) & ":" & Trim(Mid(Form1.Alert(F), 3, 2)) & ":" & Trim(Mid(Form1.Alert(F), 5, 2)))
                        Elapsed = DateDiff(DateInterval.Second, Ksj, NowDay)
                        ' Only starts strictly before NowDay are considered, so a series that
                        ' starts later that same day is not listed.
                        If Elapsed > 0 Then
                            ' The alarm is listed when its next occurrence at or after NowDay
                            ' is less than 86400 s later. Example: interval 3600 and Elapsed 7200
                            ' give 0, so it is listed. Any interval under a day matches whenever
                            ' Elapsed > 0.
                            If (Val(Mid(Form1.Often(F), 1, 10)) - Elapsed Mod Val(Mid(Form1.Often(F), 1, 10))) Mod Val(Mid(Form1.Often(F), 1, 10)) < 86400 Then
                                If Form1.Tip(F) = "" Then
                                    TaskText = "　　[" & F & "] (未定义响铃提示)" & vbCrLf
                                Else
                                    TaskText = "　　[" & F & "] " & Form1.Tip(F) & vbCrLf
                                End If
                                Dim ShiXS As Integer, FenXS As Integer, MiaoXS As Integer
                                ' Splits the interval into hours, minutes and seconds. For
                                ' example, 5400 gives 1, 30 and 0.
                                ShiXS = Val(Mid(Form1.Often(F), 1, 10)) \ 3600
                                FenXS = (Val(Mid(Form1.Often(F), 1, 10)) Mod 3600) \ 60
                                MiaoXS = Val(Mid(Form1.Often(F), 1, 10)) Mod 3600 Mod 60
                                TaskText = TaskText & "(从" & Trim(Str(Val(Mid(Form1.Often(F), 11, 3)) + 1900)) & "年" & Trim(Mid(Form1.Often(F), 14, 2)) & "月" & Trim(Mid(Form1.Often(F), 16, 2)) & "日" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & "起，每隔" & Trim(Str(ShiXS)) & "时" & Trim(Str(FenXS)) & "分" & Trim(Str(MiaoXS)) & "秒)" & vbCrLf
                                Result = Result & TaskText
                            End If
                        End If
                    Case 3
                        ' One-off: Often characters 5–7 hold the year minus 1900, 8–9 the month
                        ' and 10–11 the day. These are compared with zero-padded MM and dd text,
                        ' so a stored month must be two digits to match. The alarm's time is not
                        ' checked.
                        If Format(NowDay, "yyyy") = Trim(Str(Val(Mid(Form1.Often(F), 5, 3)) + 1900)) And Format(NowDay, "MM") = Trim(Mid(Form1.Often(F), 8, 2)) And Format(NowDay, "dd") = Trim(Mid(Form1.Often(F), 10, 2)) Then
                            If Form1.Tip(F) = "" Then
                                TaskText = "　　[" & F & "]" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & " (未定义响铃提示)" & vbCrLf
                            Else
                                TaskText = "　　[" & F & "]" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & " " & Form1.Tip(F) & vbCrLf
                            End If
                            Result = Result & TaskText
                        End If
                    Case 4
                        ' Countdown: Often characters 1–8 give the start date as yyyyMMdd and 9–18
                        ' the seconds to count, so Ksj becomes the end moment.
                        Ksj = Convert.ToDateTime(Trim(Str(Mid(Form1.Often(F), 1, 4))) & "-" & Trim(Mid(Form1.Often(F), 5, 2)) & "-" & Trim(Mid(Form1.Often(F), 7, 2)) & " " & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2))
                        Ksj = DateAdd(DateInterval.Second, Val(Mid(Form1.Often(F), 9, 10)), Ksj)
                        ' The alarm is listed when its end falls strictly within the 86400 s after
                        ' NowDay. Example: 90000 s from 08:00:00 ends at 09:00:00 the next day, so
                        ' it shows on the next day but not on the start day.
                        If DateDiff(DateInterval.Second, NowDay, Ksj) > 0 And DateDiff(DateInterval.Second, NowDay, Ksj) < 86400 Then
                            If Form1.Tip(F) = "" Then
                                TaskText = "　　[" & F & "] (未定义响铃提示)" & vbCrLf & "(从" & Trim(Str(Mid(Form1.Often(F), 1, 4))) & "年" & Trim(Mid(Form1.Often(F), 5, 2)) & "月" & Trim(Mid(Form1.Often(F), 7, 2)) & "日" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & "倒计" & Trim(Str(Val(Mid(Form1.Often(F), 9, 10)))) & " 秒)" & vbCrLf
                            Else
                                TaskText = "　　[" & F & "] " & Form1.Tip(F) & vbCrLf & "(从" & Trim(Str(Mid(Form1.Often(F), 1, 4))) & "年" & Trim(Mid(Form1.Often(F), 5, 2)) & "月" & Trim(Mid(Form1.Often(F), 7, 2)) & "日" & Mid(Form1.Alert(F), 1, 2) & ":" & Mid(Form1.Alert(F), 3, 2) & ":" & Mid(Form1.Alert(F), 5, 2) & "倒计" & Trim(Str(Val(Mid(Form1.Often(F), 9, 10)))) & " 秒)" & vbCrLf
                            End If
                            Result = Result & TaskText
                        End If

                End Select
            End If
        Next
        ' An unchanged header means no alarm matched, so the (空) marker is added.
        If Result = "该日提示任务(" & Year & "-" & Month & "-" & Day & ")" & vbCrLf Then
            RichTextBox3.Text = Result & "　　(空)"
        Else
            RichTextBox3.Text = Result
        End If
    End Sub

End Class
