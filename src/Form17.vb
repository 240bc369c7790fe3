''' <summary>
''' A dialog that takes a start and an end date-time, each typed as six numeric fields (year, month,
''' day, hour, minute, second), and shows the number of seconds between them in TextBox7. Every edit
''' clamps its field to a valid range; a year change re-runs the month handler, which re-runs the
''' day handler, so the day limit always follows the current month and year, and every chain ends in
''' Calc. On load, the fields are pre-filled from Form6's start and gap. Confirming writes the start
''' and the gap back to Form6, and any close re-enables Form6.
''' </summary>
Public Class Form17

    Private Sub TextBox14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox14.TextChanged
        ' Writing Text here raises this handler again; that nested pass sees 9999 and only goes on
        ' to recompute.
        If Val(TextBox14.Text) > 9999 Then  '检查输入的年数是否超出
            TextBox14.Text = 9999
        End If

        If Val(TextBox14.Text) < 0 Then   '检查输入的年数是否负数
            ' Val of an empty field is 0, so an empty year never gets here, and only a negative
            ' value is reset.
            If TextBox14.Text = "" Then Else TextBox14.Text = 0 '检查输入的年数是否空
        End If

        ' Cascades so the day is re-clamped for the new year, e.g. 2024-2-29 becomes 2023-2-28
        ' when the year changes to 2023.
        TextBox13_TextChanged(sender, e)
    End Sub

    Private Sub TextBox13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox13.TextChanged
        If Val(TextBox13.Text) > 12 Then  '检查输入的月份是否超出
            TextBox13.Text = 12
        End If

        If Val(TextBox13.Text) < 1 Then  '检查输入的月份是否小于
            ' For months the empty check matters, because Val("") is 0 and below 1; leaving ""
            ' alone lets the user clear the field and retype, while "0" becomes 1.
            If TextBox13.Text = "" Then Else TextBox13.Text = 1 '检查输入的月份是否空
        End If

        TextBox12_TextChanged(sender, e)
    End Sub

    Private Sub TextBox12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        ' Any month outside these seven and February, including an empty month (Val 0), falls into
        ' the 30-day branch below.
        If Val(TextBox13.Text) = 1 Or Val(TextBox13.Text) = 3 Or Val(TextBox13.Text) = 5 Or Val(TextBox13.Text) = 7 Or Val(TextBox13.Text) = 8 Or Val(TextBox13.Text) = 10 Or Val(TextBox13.Text) = 12 Then
            If Val(TextBox12.Text) > 31 Then
                TextBox12.Text = 31
            End If
        ElseIf Val(TextBox13.Text) = 2 Then
            ' A True comparison converts to -1 in arithmetic, so the limit is 28 - (-1) = 29 in
            ' leap years: 2000 and 2024 give 29, and 1900 (divisible by 100 but not 400) gives 28.
            If Val(TextBox12.Text) > 28 - ((Val(TextBox14.Text) Mod 100 = 0 And Val(TextBox14.Text) Mod 400 = 0) Or (Val(TextBox14.Text) Mod 100 <> 0 And Val(TextBox14.Text) Mod 4 = 0)) Then
                TextBox12.Text = 28 - ((Val(TextBox14.Text) Mod 100 = 0 And Val(TextBox14.Text) Mod 400 = 0) Or (Val(TextBox14.Text) Mod 100 <> 0 And Val(TextBox14.Text) Mod 4 = 0))
            End If
        Else
            If Val(TextBox12.Text) > 30 Then
                TextBox12.Text = 30
            End If
        End If

        If Val(TextBox12.Text) < 1 Then  '检查输入的日是否小于
            If TextBox12.Text = "" Then Else TextBox12.Text = 1 '检查输入的日是否空
        End If
        Calc()
    End Sub

    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged

        ' Hour, minute and second feed no other field's limit, so these handlers only clamp and
        ' then recompute.
        If Val(TextBox11.Text) > 23 Then  '检查输入的时是否超出
            TextBox11.Text = 23
        End If

        If Val(TextBox11.Text) < 0 Then '检查输入的时是否负数
            If TextBox11.Text = "" Then Else TextBox11.Text = 0 '检查输入的时是否空
        End If
        Calc()
    End Sub

    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged

        If Val(TextBox10.Text) > 59 Then  '检查输入的分是否超出
            TextBox10.Text = 59
        End If

        If Val(TextBox10.Text) < 0 Then  '检查输入的分是否负数
            If TextBox10.Text = "" Then Else TextBox10.Text = 0 '检查输入的分是否空
        End If
        Calc()
    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged

        If Val(TextBox9.Text) > 59 Then  '检查输入的秒是否超出
            TextBox9.Text = 59
        End If

        If Val(TextBox9.Text) < 0 Then   '检查输入的秒是否负数
            If TextBox9.Text = "" Then Else TextBox9.Text = 0 '检查输入的秒是否空
        End If
        Calc()
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' The end date-time fields repeat the start fields' year-to-month-to-day cascade, using
        ' TextBox6, TextBox5 and TextBox4.
        If Val(TextBox6.Text) > 9999 Then  '检查输入的年数是否超出
            TextBox6.Text = 9999
        End If

        If Val(TextBox6.Text) < 0 Then   '检查输入的年数是否负数
            If TextBox6.Text = "" Then Else TextBox6.Text = 0 '检查输入的年数是否空
        End If

        TextBox5_TextChanged(sender, e)
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        If Val(TextBox5.Text) > 12 Then  '检查输入的月份是否超出
            TextBox5.Text = 12
        End If

        If Val(TextBox5.Text) < 1 Then  '检查输入的月份是否小于
            If TextBox5.Text = "" Then Else TextBox5.Text = 1 '检查输入的月份是否空
        End If

        TextBox4_TextChanged(sender, e)
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        If Val(TextBox5.Text) = 1 Or Val(TextBox5.Text) = 3 Or Val(TextBox5.Text) = 5 Or Val(TextBox5.Text) = 7 Or Val(TextBox5.Text) = 8 Or Val(TextBox5.Text) = 10 Or Val(TextBox5.Text) = 12 Then
            If Val(TextBox4.Text) > 31 Then
                TextBox4.Text = 31
            End If
        ElseIf Val(TextBox5.Text) = 2 Then
            ' Same leap-year limit as for the start date, taken from the end year in TextBox6.
            If Val(TextBox4.Text) > 28 - ((Val(TextBox6.Text) Mod 100 = 0 And Val(TextBox6.Text) Mod 400 = 0) Or (Val(TextBox6.Text) Mod 100 <> 0 And Val(TextBox6.Text) Mod 4 = 0)) Then
                TextBox4.Text = 28 - ((Val(TextBox6.Text) Mod 100 = 0 And Val(TextBox6.Text) Mod 400 = 0) Or (Val(TextBox6.Text) Mod 100 <> 0 And Val(TextBox6.Text) Mod 4 = 0))
            End If
        Else
            If Val(TextBox4.Text) > 30 Then
                TextBox4.Text = 30
            End If
        End If

        If Val(TextBox4.Text) < 1 Then  '检查输入的日是否小于
            If TextBox4.Text = "" Then Else TextBox4.Text = 1 '检查输入的日是否空
        End If
        Calc()
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If Val(TextBox3.Text) > 23 Then  '检查输入的时是否超出
            TextBox3.Text = 23
        End If

        If Val(TextBox3.Text) < 0 Then '检查输入的时是否负数
            If TextBox3.Text = "" Then Else TextBox3.Text = 0 '检查输入的时是否空
        End If
        Calc()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If Val(TextBox2.Text) > 59 Then  '检查输入的分是否超出
            TextBox2.Text = 59
        End If

        If Val(TextBox2.Text) < 0 Then  '检查输入的分是否负数
            If TextBox2.Text = "" Then Else TextBox2.Text = 0 '检查输入的分是否空
        End If
        Calc()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Val(TextBox1.Text) > 59 Then  '检查输入的秒是否超出
            TextBox1.Text = 59
        End If

        If Val(TextBox1.Text) < 0 Then   '检查输入的秒是否负数
            If TextBox1.Text = "" Then Else TextBox1.Text = 0 '检查输入的秒是否空
        End If
        Calc()
    End Sub
    Private Sub KeyPress_(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox6.KeyPress, TextBox9.KeyPress, TextBox10.KeyPress, TextBox11.KeyPress, TextBox12.KeyPress, TextBox13.KeyPress, TextBox14.KeyPress
        Select Case Asc(e.KeyChar)
            ' Only the digits 0 to 9 (codes 48 to 57) and backspace (8) get through; every other
            ' key is swallowed, including the minus sign and the decimal point.
            Case 48 To 57, 8
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Calc()
        ' Any failure below, such as an empty field or an impossible date string, jumps to L0 and
        ' clears the result instead of raising an error.
        On Error GoTo L0
        Dim time1 As DateTime
        Dim time2 As DateTime
        Dim timespace As Integer
        ' Builds text such as "2024-1-5 9:3:0", which Convert.ToDateTime parses using the current
        ' culture.
        time1 = Convert.ToDateTime(TextBox14.Text & "-" & TextBox13.Text & "-" & TextBox12.Text & " " & TextBox11.Text & ":" & TextBox10.Text & ":" & TextBox9.Text)
        time2 = Convert.ToDateTime(TextBox6.Text & "-" & TextBox5.Text & "-" & TextBox4.Text & " " & TextBox3.Text & ":" & TextBox2.Text & ":" & TextBox1.Text)
        ' DateDiff returns a Long; storing it in an Integer fails for gaps above 2,147,483,647
        ' seconds (about 68 years), and the error handler then clears the result. Example:
        ' 2024-1-1 0:0:0 to 2024-1-1 0:1:0 gives 60.
        timespace = DateDiff(DateInterval.Second, time1, time2)
        ' When the end is not after the start, the gap is cleared as for invalid input.
        If timespace > 0 Then
            TextBox7.Text = timespace
        Else
            TextBox7.Text = ""
        End If
        ' Keeps the success path from falling through into the error label.
        Return
L0:
        TextBox7.Text = ""
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Now is read once, so all fields come from the same moment. Trim drops the leading
        ' space that Str puts before positive numbers.
        Dim t As DateTime = Now
        ' Each assignment fires its TextChanged handler; setting the day after the year and month
        ' lets the final day clamp see the new month and year.
        TextBox14.Text = Trim(Str(t.Year))
        TextBox13.Text = Trim(Str(t.Month))
        TextBox12.Text = Trim(Str(t.Day))
        TextBox11.Text = Trim(Str(t.Hour))
        TextBox10.Text = Trim(Str(t.Minute))
        TextBox9.Text = Trim(Str(t.Second))
    End Sub

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        ' An empty gap means Calc failed or the end is not after the start, so nothing is written
        ' and the dialog stays open.
        If TextBox7.Text <> "" Then
            ' The gap goes to Form6.TextBox17, and the start year, month and day go to
            ' Form6.TextBox5 to TextBox7, the same fields Form17_Load reads.
            Form6.TextBox17.Text = TextBox7.Text
            Form6.TextBox5.Text = TextBox14.Text
            Form6.TextBox6.Text = TextBox13.Text
            Form6.TextBox7.Text = TextBox12.Text
            ' Hour, minute and second go back as combo box indexes, matching Form17_Load, which
            ' reads each SelectedIndex as the value itself.
            Form6.ComboBox1.SelectedIndex = Val(Trim(Str(TextBox11.Text)))
            Form6.ComboBox2.SelectedIndex = Val(Trim(Str(TextBox10.Text)))
            Form6.ComboBox3.SelectedIndex = Val(Trim(Str(TextBox9.Text)))
            Me.Close()
        Else
            ' Shown when the gap is empty, which covers both a failed parse and an end that is not
            ' after the start.
            VistaControls.TaskDialog.TaskDialog.Show("请检查有关项目是否填写完整", "错误", "系统无法完成时间计算，请仔细检查每个项目是否已经填写完毕且正确！！", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
        End If
    End Sub

    Private Sub Form17_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs however the form closes, whether through either command link or the window's close
        ' box.
        Form6.Enabled = True
    End Sub
    Private Sub CommandLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink2.Click
        Me.Close()
    End Sub

    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pre-fills only when every start part and the gap are set on Form6; otherwise all fields
        ' stay as designed.
        If Form6.TextBox5.Text <> "" And Form6.TextBox6.Text <> "" And Form6.TextBox7.Text <> "" And Form6.ComboBox1.SelectedIndex <> -1 And Form6.ComboBox2.SelectedIndex <> -1 And Form6.ComboBox3.SelectedIndex <> -1 And Form6.TextBox17.Text <> "" Then
            Dim time2 As DateTime
            time2 = Convert.ToDateTime(Val(Form6.TextBox5.Text) & "-" & Val(Form6.TextBox6.Text) & "-" & Val(Form6.TextBox7.Text) & " " & Form6.ComboBox1.SelectedIndex & ":" & Form6.ComboBox2.SelectedIndex & ":" & Form6.ComboBox3.SelectedIndex)
            ' The end is the start plus the stored gap in seconds, e.g. 2024-2-28 23:59:30 plus 60
            ' gives 2024-2-29 0:0:30.
            time2 = DateAdd(DateInterval.Second, Val(Form6.TextBox17.Text), time2)
            ' Val then Str then Trim normalises the text, e.g. "07" becomes 7, then " 7", then
            ' "7".
            TextBox14.Text = Trim(Str(Val(Form6.TextBox5.Text)))
            TextBox13.Text = Trim(Str(Val(Form6.TextBox6.Text)))
            TextBox12.Text = Trim(Str(Val(Form6.TextBox7.Text)))
            TextBox11.Text = Trim(Str(Form6.ComboBox1.SelectedIndex))
            TextBox10.Text = Trim(Str(Form6.ComboBox2.SelectedIndex))
            TextBox9.Text = Trim(Str(Form6.ComboBox3.SelectedIndex))
            ' Each end-field assignment triggers clamping and Calc. TextBox7 may be cleared while
            ' the fields are half-filled, but it is recomputed to the gap once the last field is
            ' set.
            TextBox6.Text = Trim(Str(time2.Year))
            TextBox5.Text = Trim(Str(time2.Month))
            TextBox4.Text = Trim(Str(time2.Day))
            TextBox3.Text = Trim(Str(time2.Hour))
            TextBox2.Text = Trim(Str(time2.Minute))
            TextBox1.Text = Trim(Str(time2.Second))
        End If
    End Sub
End Class
