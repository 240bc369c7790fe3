' Runs a once-per-tick scheduler for the alarm clock form. Each Timer1 tick updates three progress
' bars for the minute, hour and day, and handles the on-the-hour chime, either spoken through a
' SAPI voice or shown through Form7 and Form11. When the CheckBox2 master switch is on, it scans
' the parallel arrays Alert, Enable, FreqType and Often against the current time shifted by
' BeforeMinute and BeforeSecond. A matching slot is put in AlertNumber and Form2 is shown; the
' other slots compete for the earliest upcoming instant, which is kept in SoonTime and Soon and
' copied to SoonCache. While TanShui is set, a countdown to Later replaces the scan.
Imports System.Math
Imports VistaControls.TaskDialog

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' All the scheduling work happens here, so the results depend on how often Timer1 fires;
    ''' matches compare whole seconds, so a tick that skips a second misses any alarm due in it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Any runtime error in the tick, such as a bad conversion of a stored alarm string, jumps
        ' to L1 and skips the rest of the tick, so SoonCache keeps its value from the previous
        ' tick.
        On Error GoTo L1
        Dim Second As Double
        Dim Minute As Double
        Dim Hour As Double
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim DayPos As Integer
        Dim DayDate As Date
        ' Cleared on every tick so the earliest upcoming alarm is worked out again from scratch.
        SoonTime = Nothing
        CompleteDateAddTime = Now
        ' Alarms are matched against this shifted instant, so they ring early: with BeforeMinute =
        ' 1 and BeforeSecond = 30, an alarm set for 07:00:00 matches at 06:58:30.
        CompleteDateAddTime = DateAdd(DateInterval.Minute, BeforeMinute, CompleteDateAddTime)
        CompleteDateAddTime = DateAdd(DateInterval.Second, BeforeSecond, CompleteDateAddTime)
        Second = Val(Format(Now, "ss"))
        Minute = Val(Format(Now, "mm"))
        Hour = Val(Format(Now, "HH"))
        ' At 14:30:15 the bars read 25 (seconds in the minute), about 50.4 (the hour) and about
        ' 60.4 (the day, 14/24 + 30/1440 + 15/86400).
        Me.ProgressBar1.Value = (Second / 60) * 100
        Me.ProgressBar2.ProgressState = VistaControls.ProgressBar.States.Error
        Me.ProgressBar2.Value = ((Minute / 60) + (Second / 3600)) * 100
        Me.ProgressBar3.ProgressState = VistaControls.ProgressBar.States.Normal
        Me.ProgressBar3.Value = ((Hour / 24) + (Minute / 1440) + (Second / 86400)) * 100
        ' The chime logic runs only when character 4 of Settings(0) is "1".
        If Mid(Settings(0), 4, 1) = "1" Then
            ' True only in the second when minutes and seconds are both zero.
            If Format(Now, "mm") & Format(Now, "ss") = "0000" Then
                If My.Application.OpenForms("Form7") IsNot Nothing Then Form7.Close()
                ' When characters 6 and 7 of Settings(0) are both zero, the hour is spoken;
                ' otherwise Form7 is shown instead.
                If Val(Trim(Mid(Settings(0), 6, 1))) = 0 And Val(Mid(Settings(0), 7, 1)) = 0 Then
                    ' Telled stops a second announcement; when it is already set, the tick clears
                    ' it instead of speaking.
                    If Not Telled Then
                        SpeechText = "3现在时间，"
                        ' When character 15 of Settings(2) is 1, the spoken hour uses the 24-hour
                        ' "HH" form; otherwise it uses the 12-hour "hh" form after a word for
                        ' morning, noon or afternoon.
                        If Val(Trim(Mid(Settings(2), 15, 1))) = 1 Then
                            SpeechText = SpeechText & Format(Now, "HH") & "点"
                        Else
                            If Now.Hour < 12 Then
                                SpeechText = SpeechText & "上午"
                            Else
                                If Now.Hour = 12 Then
                                    SpeechText = SpeechText & "中午"
                                Else
                                    SpeechText = SpeechText & "下午"
                                End If
                            End If
                            SpeechText = SpeechText & Str(Val(Format(Now, "hh"))) & "点"
                        End If
                        SpeechText = SpeechText & "整"
                        ' Takes the first voice returned by an unfiltered GetVoices query and
                        ' speaks asynchronously, so the tick does not wait for the speech to end.
                        MyVoice.Voice = MyVoice.GetVoices(String.Empty, String.Empty).Item(0)
                        MyVoice.Speak(SpeechText, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
                        Telled = True
                    Else
                        Telled = False
                    End If
                Else
                    Form7.Show()
                End If

                If Not My.Application.OpenForms("Form11") Is Nothing Then
                    ' Places Form11 centred across the primary monitor, 27 pixels above the top
                    ' edge.
                    Form11.Left = Int((SystemInformation.PrimaryMonitorSize.Width - Form11.Width) / 2)
                    Form11.Top = -27
                End If
            End If
            If My.Application.OpenForms("Form11") IsNot Nothing Then
                ' Five seconds past the hour, if Form11 is still at the spot set above, its Timer3
                ' is switched off, its Timer4 on, and Telled is set.
                If Form11.Left = Int((SystemInformation.PrimaryMonitorSize.Width - Form11.Width) / 2) And Form11.Top = -27 And Format(Now, "mm") & Format(Now, "ss") = "0005" Then
                    Form11.Timer3.Enabled = False
                    Form11.Timer4.Enabled = True
                    Telled = True
                End If
            End If
        End If
        ' Alarms are scanned only while the master switch is on and no snooze is running.
        If CheckBox2.Checked = True And TanShui = False Then
            ThemedLabel26.ForeColor = Color.MediumSpringGreen
            ThemedLabel26.Text = "  闹钟总闸 - ON"
            If Not Alert.Length = -1 Then
                For J = 0 To Alert.Length - 1
                    ' Empty alarm slots and slots whose Enable entry is not 1 are skipped.
                    If Not Alert(J) = "" Then
                        If Enable(J) = 1 Then
                            Select Case FreqType(J)
                                Case 0
                                    ' Weekly alarm: Often(J) is a seven-character mask indexed by
                                    ' DayOfWeek + 1 (Sunday is 1). Slots whose bit is off for
                                    ' today take no part in the scan, not even in the search for
                                    ' the next alarm.
                                    If Mid(Often(J), CompleteDateAddTime.DayOfWeek + 1, 1) = 1 Then
                                        ' Alert(J) holds the time as "HHmmss" and is compared with
                                        ' the shifted instant in the same form.
                                        If Format(CompleteDateAddTime, "HH") & Format(CompleteDateAddTime, "mm") & Format(CompleteDateAddTime, "ss") = Alert(J) Then
                                            ' If Form2 is already open, character 2 of Settings(0)
                                            ' is nonzero and the open alarm's time differs from
                                            ' this one, Form3 and Form2 are closed first.
                                            ' AlertNumber then tells Form2 which slot fired.
                                            If My.Application.OpenForms(Form2.ToString()) Is Nothing = False And Val(Mid(Settings(0), 2, 1)) Then
                                                If Not Alert(Form2.MeAlertI) = Alert(J) Then
                                                    Form3.Close()
                                                    Form2.Close()
                                                End If
                                            End If
                                            AlertNumber = J
                                            Form2.Show()
                                        Else
                                            ' Today's ring time for this slot; it becomes the
                                            ' candidate only if it is still ahead of the shifted
                                            ' instant.
                                            CandidateTime = Format(CompleteDateAddTime, "yyyy-MM-dd ") & Mid(Alert(J), 1, 2) & ":" & Mid(Alert(J), 3, 2) & ":" & Mid(Alert(J), 5, 2)
                                            If SoonTime = Nothing Or DateDiff(DateInterval.Second, SoonTime, CandidateTime) < 0 Then
                                                If DateDiff(DateInterval.Second, CompleteDateAddTime, CandidateTime) > 0 Then
                                                    SoonTime = CandidateTime
                                                    Soon = J
                                                Else
                                                    ' This finds the next enabled weekday after today,
                                                    ' wrapping the mask index. On a Saturday (DayOfWeek
                                                    ' 6), K = 1 gives WeekdayIndex = 8, which wraps to 1 (Sunday).
                                                    ' K = 7 lands on today's weekday next week.
                                                    For K = 1 To 7
                                                        WeekdayIndex = CompleteDateAddTime.DayOfWeek + 1 + K
                                                        If WeekdayIndex > 7 Then WeekdayIndex = WeekdayIndex - 7
                                                        If Mid(Often(J), WeekdayIndex, 1) = 1 Then
                                                            AddDay = K
                                                            Exit For
                                                        End If
                                                    Next
                                                    CandidateTime = DateAdd(DateInterval.Day, K, CDate(Format(CompleteDateAddTime, "yyyy-MM-dd ") & Mid(Alert(J), 1, 2) & ":" & Mid(Alert(J), 3, 2) & ":" & Mid(Alert(J), 5, 2)))
                                                    ' VB's And binds tighter than Or, so this reads as:
                                                    ' SoonTime is unset, or the candidate is both
                                                    ' earlier than SoonTime and still in the future.
                                                    If SoonTime = Nothing Or DateDiff(DateInterval.Second, SoonTime, CandidateTime) < 0 And DateDiff(DateInterval.Second, CompleteDateAddTime, CandidateTime) > 0 Then
                                                        SoonTime = CandidateTime
                                                        Soon = J
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Case 1
                                    Dim Before(1) As Integer
                                    Before(0) = 0
                                    Before(1) = 0
                                    ' For monthly alarms, Often holds nine two-digit day numbers
                                    ' at chars 1, 3, …, 17. Before(0) ends as the smallest listed
                                    ' day still to ring this month (today until its time), or 0 if
                                    ' there is none; Before(1) as the smallest listed day.
                                    For DayPos = 1 To 18 Step 2
                                        ' Day entries of "00" pass this test but fail the check on
                                        ' the next line, so they never set Before(0). Days beyond
                                        ' the current month's length are also ignored.
                                        If Val(Mid(Often(J), DayPos, 2)) < Before(0) Or Before(0) = 0 Then
                                            If (Val(Mid(Often(J), DayPos, 2)) > CompleteDateAddTime.Day Or Val(Mid(Often(J), DayPos, 2)) = CompleteDateAddTime.Day And Format(CompleteDateAddTime, "HHmmss") <= Alert(J)) And Val(Mid(Often(J), DayPos, 2)) <= Date.DaysInMonth(CompleteDateAddTime.Year, CompleteDateAddTime.Month) Then Before(0) = Val(Mid(Often(J), DayPos, 2))
                                        End If
                                        ' Example: with days 05 and 20 listed, on the 20th at
                                        ' 08:00 and an alarm at 070000, Before(0) stays 0 and
                                        ' Before(1) becomes 5.
                                        If Val(Mid(Often(J), DayPos, 2)) > 0 And (Val(Mid(Often(J), DayPos, 2)) < Before(1) Or Before(1) = 0) Then Before(1) = Val(Mid(Often(J), DayPos, 2))
                                    Next

                                    ' Fires only when the smallest day still due is today and the
                                    ' time matches.
                                    If Before(0) = CompleteDateAddTime.Day AndAlso Format(CompleteDateAddTime, "HH") & Format(CompleteDateAddTime, "mm") & Format(CompleteDateAddTime, "ss") = Alert(J) Then
                                        If My.Application.OpenForms(Form2.ToString()) Is Nothing = False And Val(Mid(Settings(0), 2, 1)) Then
                                            If Not Alert(Form2.MeAlertI) = Alert(J) Then
                                                Form3.Close()
                                                Form2.Close()
                                            End If
                                        End If
                                        AlertNumber = J
                                        Form2.Show()
                                    Else
                                        ' A Before(0) of 0 is below any day number, so this branch
                                        ' is taken only when a listed day is still due this month.
                                        If Before(0) >= CompleteDateAddTime.Day Then
                                            If Before(0) <= Date.DaysInMonth(CompleteDateAddTime.Year, CompleteDateAddTime.Month) Then
                                                CandidateTime = CompleteDateAddTime.Year & "-" & CompleteDateAddTime.Month & "-" & Before(0) & " " & Mid(Alert(J), 1, 2) & ":" & Mid(Alert(J), 3, 2) & ":" & Mid(Alert(J), 5, 2)
                                            End If
                                        Else
                                            ' Months too short for Before(1) are skipped. For day
                                            ' 31 seen from January 31, February fails the check
                                            ' and March 31 is used.
                                            For L = 1 To 12
                                                DayDate = DateAdd(DateInterval.Month, L, CompleteDateAddTime)
                                                If Before(1) <= Date.DaysInMonth(DayDate.Year, DayDate.Month) Then
                                                    CandidateTime = DayDate.Year & "-" & DayDate.Month & "-" & Before(1) & " " & Mid(Alert(J), 1, 2) & ":" & Mid(Alert(J), 3, 2) & ":" & Mid(Alert(J), 5, 2)
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                        ' If the built candidate is already past, it is pushed one
                                        ' month ahead.
                                        If DateDiff(DateInterval.Second, CandidateTime, CompleteDateAddTime) > 0 Then CandidateTime = DateAdd(DateInterval.Month, 1, CandidateTime)
                                        If SoonTime = Nothing Or DateDiff(DateInterval.Second, SoonTime, CandidateTime) < 0 And DateDiff(DateInterval.Second, CompleteDateAddTime, CandidateTime) > 0 Then
                                            SoonTime = CandidateTime
                                            Soon = J
                                        End If
                                    End If
                                Case 2
                                    ' Interval alarm: characters 11–13 of Often(J) are the year
                                    ' minus 1900, 14–15 the month and 16–17 the day. With
                                    ' Alert(J), they give the start instant.
                                    CandidateTime = Trim(Str(Val(Mid(Often(J), 11, 3)) + 1900)) & "-" & Trim(Mid(Often(J), 14, 2)) & "-" & Trim(Mid(Often(J), 16, 2)) & " " & Trim(Mid(Alert(J), 1, 2)) & ":" & Trim(Mid(Alert(J), 3, 2)) & ":" & Trim(Mid(Alert(J), 5, 2))
                                    ' An interval alarm fires only after its start instant has
                                    ' passed (Elapsed > 0) and only when the elapsed seconds are
                                    ' an exact multiple of the interval.
                                    Elapsed = DateDiff(DateInterval.Second, CandidateTime, CompleteDateAddTime)
                                    If Elapsed > 0 Then
                                        ' Characters 1–10 of Often(J) hold the interval in
                                        ' seconds.
                                        If Elapsed Mod Val(Mid(Often(J), 1, 10)) = 0 Then
                                            If My.Application.OpenForms(Form2.ToString()) Is Nothing = False And Val(Mid(Settings(0), 2, 1)) Then
                                                If Not Alert(Form2.MeAlertI) = Alert(J) Then
                                                    Form3.Close()
                                                    Form2.Close()
                                                End If
                                            End If
                                            AlertNumber = J
                                            Form2.Show()
                                        Else
                                            ' Rebuilds the shifted instant from its whole-second
                                            ' fields.
                                            CandidateTime = CompleteDateAddTime.Year & "-" & CompleteDateAddTime.Month & "-" & CompleteDateAddTime.Day & " " & CompleteDateAddTime.Hour & ":" & CompleteDateAddTime.Minute & ":" & CompleteDateAddTime.Second
                                            ' Example: with an interval of 600 and 1450 seconds
                                            ' elapsed, the remainder is 250, so the next ring is
                                            ' 350 seconds from the shifted instant. Before the
                                            ' start instant (Elapsed ≤ 0), the slot takes no part
                                            ' in SoonTime.
                                            CandidateTime = DateAdd(DateInterval.Second, Val(Mid(Often(J), 1, 10)) - Floor(Elapsed Mod Val(Mid(Often(J), 1, 10))), CandidateTime)
                                            If SoonTime = Nothing Or DateDiff(DateInterval.Second, SoonTime, CandidateTime) < 0 And DateDiff(DateInterval.Second, CompleteDateAddTime, CandidateTime) > 0 Then
                                                SoonTime = CandidateTime
                                                Soon = J
                                            End If
                                        End If
                                    End If
                                Case 3
                                    ' One-time alarm: characters 5–7 of Often(J) are the year
                                    ' minus 1900, 8–9 the month and 10–11 the day. It fires when
                                    ' both the date and Alert(J) match.
                                    If Format(CompleteDateAddTime, "yyyy") = Trim(Str(Val(Mid(Often(J), 5, 3)) + 1900)) And Format(CompleteDateAddTime, "MM") = Trim(Mid(Often(J), 8, 2)) And Format(CompleteDateAddTime, "dd") = Trim(Mid(Often(J), 10, 2)) AndAlso Format(CompleteDateAddTime, "HH") & Format(CompleteDateAddTime, "mm") & Format(CompleteDateAddTime, "ss") = Alert(J) Then
                                        If My.Application.OpenForms(Form2.ToString()) Is Nothing = False And Val(Mid(Settings(0), 2, 1)) Then
                                            If Not Alert(Form2.MeAlertI) = Alert(J) Then
                                                Form3.Close()
                                                Form2.Close()
                                            End If
                                        End If
                                        AlertNumber = J
                                        Form2.Show()
                                    Else
                                        ' The fixed instant is always built, but it becomes
                                        ' SoonTime only while it is still in the future.
                                        CandidateTime = Val(Mid(Often(J), 5, 3)) + 1900 & "-" & Trim(Mid(Often(J), 8, 2)) & "-" & Trim(Mid(Often(J), 10, 2)) & " " & Mid(Alert(J), 1, 2) & ":" & Mid(Alert(J), 3, 2) & ":" & Mid(Alert(J), 5, 2)
                                        If SoonTime = Nothing Or DateDiff(DateInterval.Second, SoonTime, CandidateTime) < 0 And DateDiff(DateInterval.Second, CompleteDateAddTime, CandidateTime) > 0 Then
                                            SoonTime = CandidateTime
                                            Soon = J
                                        End If
                                    End If
                                Case 4
                                    FreqFour = Trim(Str(Mid(Often(J), 1, 4))) & "-" & Trim(Mid(Often(J), 5, 2)) & "-" & Trim(Mid(Often(J), 7, 2)) & " " & Mid(Alert(J), 1, 2) & ":" & Mid(Alert(J), 3, 2) & ":" & Mid(Alert(J), 5, 2)
                                    FreqFour = DateAdd(DateInterval.Second, Val(Mid(Often(J), 9, 10)), FreqFour)
                                    ' Fires only when the shifted instant equals the target
                                    ' exactly, to the second.
                                    If DateDiff(DateInterval.Second, CompleteDateAddTime, FreqFour) = 0 Then
                                        If My.Application.OpenForms(Form2.ToString()) Is Nothing = False And Val(Mid(Settings(0), 2, 1)) Then
                                            If Not Alert(Form2.MeAlertI) = Alert(J) Then
                                                Form3.Close()
                                                Form2.Close()
                                            End If
                                        End If
                                        AlertNumber = J
                                        Form2.Show()
                                    Else
                                        ' Adding the second difference back onto the shifted
                                        ' instant gives the target time, which then competes for
                                        ' SoonTime.
                                        CandidateTime = DateAdd(DateInterval.Second, DateDiff(DateInterval.Second, CompleteDateAddTime, FreqFour), CompleteDateAddTime)
                                        If SoonTime = Nothing Or DateDiff(DateInterval.Second, SoonTime, CandidateTime) < 0 And DateDiff(DateInterval.Second, CompleteDateAddTime, CandidateTime) > 0 Then
                                            SoonTime = CandidateTime
                                            Soon = J
                                        End If
                                    End If
                            End Select
                        End If
                    End If
                Next
            End If
        ElseIf CheckBox2.Checked = True And TanShui = True Then
            Timer4.Enabled = False
            ' Seconds of the day until Later ("HHmmss"), measured from unshifted Now. Example:
            ' Later "071000" at 07:05:30 gives 25800 − 25530 = 270.
            TanShuiRemain = Val(Mid(Later, 1, 2)) * 3600 + Val(Mid(Later, 3, 2)) * 60 + Val(Mid(Later, 5, 2)) - (Now.Hour * 3600 + Now.Minute * 60 + Now.Second)
            ThemedLabel23.Text = "贪睡：剩余" & Str(TanShuiRemain) & "秒"
            NextString = "贪睡：剩余" & Str(TanShuiRemain) & "秒"
            ' When the snooze time is reached, Form2 is shown again, Form3 playback restarts,
            ' Form18 and its Timer6 start, and TanShui is cleared so the normal scan resumes on
            ' the next tick.
            If Later = Format(Now, "HH") & Format(Now, "mm") & Format(Now, "ss") Then
                Form2.Show()
                Form3.AxWindowsMediaPlayer1.Ctlcontrols.play()
                Form18.Show()
                Form18.Timer6.Enabled = True
                Timer4.Enabled = True
                TanShui = False
            End If
        ElseIf CheckBox2.Checked = False Then
            ' With the switch off, no alarm is scanned and SoonTime stays Nothing.
            ThemedLabel26.ForeColor = Color.Red
            ThemedLabel26.Text = "  闹钟总闸 - OFF"
        End If
        ' Publishes this tick's earliest upcoming alarm time; SoonCache is Nothing when no slot
        ' produced a future candidate.
        SoonCache = SoonTime
        Exit Sub
' Reached only through On Error; the error dialog is shown and the tick ends.
L1:
        TaskDialog.Show("系统组件出现错误", "错误", "系统组件出现错误，小闹钟无法正常工作。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
    End Sub

End Class
