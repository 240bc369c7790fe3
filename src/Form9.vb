' A Windows Forms date calculator with two tools: the first finds how far apart two dates are
' (TextBox1–3 against TextBox4–6, run by Button2), and the second moves a date-time
' (TextBox14/13/12 for the date, TextBox11/10/9 for the time) by a signed amount in a unit chosen
' in ComboBox1 (run by Button1). Each numeric box accepts only digit keys, clamps its value to a
' valid range on every change, and copies its text into a paired ThemedLabel that is hidden while
' the box has focus. Year and month handlers call the matching day handler directly, so the day is
' re-clamped whenever its month or year changes. Both calculations catch any runtime error and
' report it in a TaskDialog.
Imports VistaControls.TaskDialog

Public Class Form9

    ''' <summary>
    ''' Form1.SetColor receives this form as sender. The same Margins value goes to both GlassHelper
    ''' calls, so background painting and drag-to-move on glass cover the same region.
    ''' </summary>
    Private Sub Form9_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.SetColor(sender)
        VistaControls.Dwm.GlassHelper.HandleBackgroundPainting(Me, New VistaControls.Dwm.Margins(Me.Width, 0, Me.ClientSize.Height, 0))
        VistaControls.Dwm.DwmManager.EnableGlassSheet(Me)
        VistaControls.Dwm.GlassHelper.HandleFormMovementOnGlass(Me, New VistaControls.Dwm.Margins(Me.Width, 0, Me.ClientSize.Height, 0))
    End Sub

    Public Sub Form9_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    End Sub

    ''' <summary>
    ''' Each box pairs with a ThemedLabel that mirrors its text: the label is hidden while the box
    ''' has focus and shown again in the LostFocus handler, and the same pattern repeats for every
    ''' numeric box below.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ThemedLabel21.Visible = False
    End Sub

    ''' <summary>
    ''' Codes 48 to 57 are the ASCII digits 0–9 and 8 is Backspace; setting Handled to True drops
    ''' every other typed character, so only unsigned digits reach the box this way.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ThemedLabel21.Visible = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Assigning the Integer 9999 converts it to the string "9999", and that assignment raises
        ' TextChanged again; the nested call then finds the value in range, so the recursion stops
        ' after one level.
        If Val(TextBox1.Text) > 9999 Then TextBox1.Text = 9999
        ' Val returns 0 for empty text, so without the emptiness check a cleared box would be
        ' refilled with 0 and could never be left blank.
        If Val(TextBox1.Text) < 0 Then If TextBox1.Text <> "" Then TextBox1.Text = 0
        ThemedLabel21.Text = TextBox1.Text
        ' Changing the year can change February's length, so the month handler runs here, and it
        ' in turn runs the day handler to re-clamp the day.
        TextBox2_TextChanged(sender, e)
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        ThemedLabel4.Visible = False
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        ThemedLabel4.Visible = True
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Months are held to 1–12; an empty box gives Val 0, but the emptiness check on the next
        ' line keeps it blank instead of forcing 1.
        If Val(TextBox2.Text) > 12 Then TextBox2.Text = 12
        If Val(TextBox2.Text) < 1 Then If TextBox2.Text <> "" Then TextBox2.Text = 1
        TextBox3_TextChanged(sender, e)
        ThemedLabel4.Text = TextBox2.Text
    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        ThemedLabel5.Visible = False
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.LostFocus
        ThemedLabel5.Visible = True
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ' Months 1, 3, 5, 7, 8, 10 and 12 cap the day at 31. February has its own rule, and every
        ' other month value, including 0 when the month box is empty, caps it at 30.
        If Val(TextBox2.Text) = 1 Or Val(TextBox2.Text) = 3 Or Val(TextBox2.Text) = 5 Or Val(TextBox2.Text) = 7 Or Val(TextBox2.Text) = 8 Or Val(TextBox2.Text) = 10 Or Val(TextBox2.Text) = 12 Then
            If Val(TextBox3.Text) > 31 Then TextBox3.Text = 31
        Else
            If Val(TextBox2.Text) = 2 Then
                ' A Boolean used as a number is -1 for True and 0 for False, so 28 minus the leap
                ' test gives 29 or 28. And binds tighter than Or, so the test reads (divisible by
                ' 100 and by 400) or (not divisible by 100 and divisible by 4). Year 2000 gives
                ' 29, 1900 gives 28, and 2024 gives 29; an empty year is Val 0, which passes the
                ' first clause and allows 29.
                If Val(TextBox3.Text) > 28 - (Val(TextBox1.Text) Mod 100 = 0 And Val(TextBox1.Text) Mod 400 = 0 Or Val(TextBox1.Text) Mod 100 <> 0 And Val(TextBox1.Text) Mod 4 = 0) Then TextBox3.Text = 28 - (Val(TextBox1.Text) Mod 100 = 0 And Val(TextBox1.Text) Mod 400 = 0 Or Val(TextBox1.Text) Mod 100 <> 0 And Val(TextBox1.Text) Mod 4 = 0)
            Else
                If Val(TextBox3.Text) > 30 Then TextBox3.Text = 30
            End If
        End If
        ' A typed 0 becomes 1, while an empty box stays empty so the user can retype the day.
        If Val(TextBox3.Text) < 1 Then If TextBox3.Text <> "" Then TextBox3.Text = 1
        ThemedLabel5.Text = TextBox3.Text
    End Sub

    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        ThemedLabel6.Visible = False
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.LostFocus
        ThemedLabel6.Visible = True
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ' The second date repeats the first date's rules: year held to 0–9999, then month and day
        ' re-checked through the chained calls.
        If Val(TextBox4.Text) > 9999 Then TextBox4.Text = 9999
        If Val(TextBox4.Text) < 0 Then If TextBox4.Text <> "" Then TextBox4.Text = 0
        TextBox5_TextChanged(sender, e)
        ThemedLabel6.Text = TextBox4.Text
    End Sub

    Private Sub TextBox5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        ThemedLabel7.Visible = False
    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.LostFocus
        ThemedLabel7.Visible = True
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        If Val(TextBox5.Text) > 12 Then TextBox5.Text = 12
        If Val(TextBox5.Text) < 1 Then If TextBox5.Text <> "" Then TextBox5.Text = 1
        TextBox6_TextChanged(sender, e)
        ThemedLabel7.Text = TextBox5.Text
    End Sub

    Private Sub TextBox6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.GotFocus
        ThemedLabel8.Visible = False
    End Sub

    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.LostFocus
        ThemedLabel8.Visible = True
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' Day limits for the second date come from TextBox5 for the month and TextBox4 for the
        ' year.
        If Val(TextBox5.Text) = 1 Or Val(TextBox5.Text) = 3 Or Val(TextBox5.Text) = 5 Or Val(TextBox5.Text) = 7 Or Val(TextBox5.Text) = 8 Or Val(TextBox5.Text) = 10 Or Val(TextBox5.Text) = 12 Then
            If Val(TextBox6.Text) > 31 Then TextBox6.Text = 31
        Else
            If Val(TextBox5.Text) = 2 Then
                ' Same leap-year arithmetic as the first date, driven by the year in TextBox4.
                If Val(TextBox6.Text) > 28 - (Val(TextBox4.Text) Mod 100 = 0 And Val(TextBox4.Text) Mod 400 = 0 Or Val(TextBox4.Text) Mod 100 <> 0 And Val(TextBox4.Text) Mod 4 = 0) Then TextBox6.Text = 28 - (Val(TextBox4.Text) Mod 100 = 0 And Val(TextBox4.Text) Mod 400 = 0 Or Val(TextBox4.Text) Mod 100 <> 0 And Val(TextBox4.Text) Mod 4 = 0)
            Else
                If Val(TextBox6.Text) > 30 Then TextBox6.Text = 30
            End If
        End If
        If Val(TextBox6.Text) < 1 Then If TextBox6.Text <> "" Then TextBox6.Text = 1
        ThemedLabel8.Text = TextBox6.Text
    End Sub

    ''' <summary>
    ''' TextBox7 holds the difference result written by Button2, and its label mirrors it.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        ThemedLabel9.Text = TextBox7.Text
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Any runtime error in this handler, such as a date string that will not convert, jumps to
        ' Ending and shows a single generic dialog.
        On Error GoTo Ending
        ' All six date parts must be filled in; the keystroke filter and clamps only limit what a
        ' box holds and do not require any value.
        If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Or TextBox4.Text = "" Or TextBox5.Text = "" Or TextBox6.Text = "" Then
            TaskDialog.Show("请完整填写有关项目", "错误", "您还未完全填写要计算的日期，请先完成填写！！", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
        Else
            ' Years 0–99 pass the clamps but are refused here before any conversion is attempted.
            If Val(TextBox1.Text) < 100 Or Val(TextBox4.Text) < 100 Then
                TaskDialog.Show("年不能小于100", "错误", "本计算器不能接受小于100的年数，请重新输入！", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
            Else
                ' The parts are joined as "year - month - day" and handed to Convert.ToDateTime,
                ' which parses using the current culture; if parsing fails, control jumps to
                ' Ending.
                Dim myDate1 As Date = Convert.ToDateTime(Trim(TextBox1.Text) & " - " & Trim(TextBox2.Text) & " - " & Trim(TextBox3.Text))
                Dim myDate2 As Date = Convert.ToDateTime(Trim(TextBox4.Text) & " - " & Trim(TextBox5.Text) & " - " & Trim(TextBox6.Text))
                ' DateDiff(interval, myDate2, myDate1) gives myDate1 minus myDate2, positive when
                ' the first date is later. Year and month counts are calendar boundaries crossed,
                ' not whole elapsed periods: first 2024-2-1 and second 2024-1-31 give 0 years, 1
                ' month and 1 day. Str adds a leading space before a non-negative number.
                TextBox7.Text = "按年" & Str(DateDiff(DateInterval.Year, myDate2, myDate1)) & vbNewLine & "年    按月" & Str(DateDiff(DateInterval.Month, myDate2, myDate1)) & vbNewLine & "月    按日" & Str(DateDiff(DateInterval.Day, myDate2, myDate1)) & "天"
            End If
        End If
        ' Stops the success path from running into the error dialog below.
        Exit Sub
Ending:
        TaskDialog.Show("不能计算指定的日期", "错误", "对不起，程序不能计算您所指定的日期。" & vbNewLine & "该错误可能由于日期填写不正确导致的数据溢出。" & vbNewLine & "请检查您所填写的数据。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' SelectedItem joined with the marker string, so the label shows the chosen unit followed
        ' by a down arrow.
        ThemedLabel25.Text = ComboBox1.SelectedItem + " ▼  "
    End Sub

    Private Sub TextBox12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.GotFocus
        ThemedLabel15.Visible = False
    End Sub

    Private Sub TextBox12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox12.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.LostFocus
        ThemedLabel15.Visible = True
    End Sub

    Private Sub TextBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        ' The day in TextBox12 is limited by the month in TextBox13 and the year in TextBox14.
        If Val(TextBox13.Text) = 1 Or Val(TextBox13.Text) = 3 Or Val(TextBox13.Text) = 5 Or Val(TextBox13.Text) = 7 Or Val(TextBox13.Text) = 8 Or Val(TextBox13.Text) = 10 Or Val(TextBox13.Text) = 12 Then
            If Val(TextBox12.Text) > 31 Then TextBox12.Text = 31
        Else
            If Val(TextBox13.Text) = 2 Then
                ' Same leap-year arithmetic as above, using the year in TextBox14; an empty year
                ' again allows 29 days.
                If Val(TextBox12.Text) > 28 - (Val(TextBox14.Text) Mod 100 = 0 And Val(TextBox14.Text) Mod 400 = 0 Or Val(TextBox14.Text) Mod 100 <> 0 And Val(TextBox14.Text) Mod 4 = 0) Then TextBox12.Text = 28 - (Val(TextBox14.Text) Mod 100 = 0 And Val(TextBox14.Text) Mod 400 = 0 Or Val(TextBox14.Text) Mod 100 <> 0 And Val(TextBox14.Text) Mod 4 = 0)
            Else
                If Val(TextBox12.Text) > 30 Then TextBox12.Text = 30
            End If
        End If
        If Val(TextBox12.Text) < 1 Then If TextBox12.Text <> "" Then TextBox12.Text = 1
        ThemedLabel15.Text = TextBox12.Text
    End Sub

    Private Sub TextBox14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.GotFocus
        ThemedLabel18.Visible = False
    End Sub

    Private Sub TextBox14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox14.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.LostFocus
        ThemedLabel18.Visible = True
    End Sub

    Private Sub TextBox14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.TextChanged
        If Val(TextBox14.Text) > 9999 Then TextBox14.Text = 9999
        If Val(TextBox14.Text) < 0 Then If TextBox14.Text <> "" Then TextBox14.Text = 0
        ' The chain runs year (TextBox14) to month (TextBox13) to day (TextBox12), so the day is
        ' re-clamped after either of the other two changes.
        TextBox13_TextChanged(sender, e)
        ThemedLabel18.Text = TextBox14.Text
    End Sub

    Private Sub TextBox13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.GotFocus
        ThemedLabel17.Visible = False
    End Sub

    Private Sub TextBox13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox13.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.LostFocus
        ThemedLabel17.Visible = True
    End Sub

    Private Sub TextBox13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.TextChanged
        If Val(TextBox13.Text) > 12 Then TextBox13.Text = 12
        If Val(TextBox13.Text) < 1 Then If TextBox13.Text <> "" Then TextBox13.Text = 1
        TextBox12_TextChanged(sender, e)
        ThemedLabel17.Text = TextBox13.Text
    End Sub

    Private Sub TextBox11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.GotFocus
        ThemedLabel14.Visible = False
    End Sub

    Private Sub TextBox11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox11.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.LostFocus
        ThemedLabel14.Visible = True
    End Sub

    Private Sub TextBox11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        ' Hours are held to 0–23, the range the 24-hour output format uses.
        If Val(TextBox11.Text) > 23 Then TextBox11.Text = 23
        If Val(TextBox11.Text) < 0 Then If TextBox11.Text <> "" Then TextBox11.Text = 0
        ThemedLabel14.Text = TextBox11.Text
    End Sub

    Private Sub TextBox10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.GotFocus
        ThemedLabel13.Visible = False
    End Sub

    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.LostFocus
        ThemedLabel13.Visible = True
    End Sub

    Private Sub TextBox10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        ' Minutes are held to 0–59.
        If Val(TextBox10.Text) > 59 Then TextBox10.Text = 59
        If Val(TextBox10.Text) < 0 Then If TextBox10.Text <> "" Then TextBox10.Text = 0
        ThemedLabel13.Text = TextBox10.Text
    End Sub

    Private Sub TextBox9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.GotFocus
        ThemedLabel12.Visible = False
    End Sub

    Private Sub TextBox9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.LostFocus
        ThemedLabel12.Visible = True
    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        ' Seconds are held to 0–59.
        If Val(TextBox9.Text) > 59 Then TextBox9.Text = 59
        If Val(TextBox9.Text) < 0 Then If TextBox9.Text <> "" Then TextBox9.Text = 0
        ThemedLabel12.Text = TextBox9.Text
    End Sub

    Private Sub TextBox15_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.GotFocus
        ThemedLabel24.Visible = False
    End Sub

    Private Sub TextBox15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox15.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8    'Backspace键
                e.Handled = False
            ' Unlike the other boxes, the offset box also accepts code 45, the minus sign, so the
            ' amount may be negative and move the date backwards.
            Case 45   '负号
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo Ending
        ' ComboBox1 must have a unit selected (SelectedIndex -1 means none). The offset box
        ' TextBox15 is not checked: empty text gives Val 0, which adds nothing.
        If TextBox14.Text = "" Or TextBox12.Text = "" Or TextBox13.Text = "" Or TextBox11.Text = "" Or TextBox10.Text = "" Or TextBox9.Text = "" Or ComboBox1.SelectedIndex = -1 Then
            TaskDialog.Show("请完整填写有关项目", "错误", "您还未完全填写要计算的日期，请先完成填写！！", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
        Else
            If Val(TextBox14.Text) < 100 Then
                TaskDialog.Show("年不能小于100", "错误", "本计算器不能接受小于100的年数，请重新输入！", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
            Else
                ' The parts are joined as "year - month - day hour : minute : second" and parsed
                ' with the current culture; a failure jumps to Ending.
                Dim myDate As Date = Convert.ToDateTime(Trim(TextBox14.Text) & " - " & Trim(TextBox13.Text) & " - " & Trim(TextBox12.Text) & " " & Trim(TextBox11.Text) & " : " & Trim(TextBox10.Text) & " : " & Trim(TextBox9.Text))
                ' Indexes 0 to 5 select year, month, day, hour, minute and second, in the order
                ' the combo's items are expected to appear. Any other index leaves the date
                ' unchanged.
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        myDate = DateAdd(DateInterval.Year, Val(TextBox15.Text), myDate)
                    Case 1
                        ' VB's DateAdd clamps to the end of a shorter month: adding 1 month to
                        ' January 31, 2023 gives February 28, 2023. A result past year 9999 raises
                        ' an error that lands in Ending.
                        myDate = DateAdd(DateInterval.Month, Val(TextBox15.Text), myDate)
                    Case 2
                        myDate = DateAdd(DateInterval.Day, Val(TextBox15.Text), myDate)
                    Case 3
                        myDate = DateAdd(DateInterval.Hour, Val(TextBox15.Text), myDate)
                    Case 4
                        myDate = DateAdd(DateInterval.Minute, Val(TextBox15.Text), myDate)
                    Case 5
                        myDate = DateAdd(DateInterval.Second, Val(TextBox15.Text), myDate)
                End Select
                ' Four-digit year, two-digit month and day, and a 24-hour HH:mm:ss time.
                TextBox8.Text = Format(myDate, "yyyy年MM月dd日 HH:mm:ss")
            End If
        End If
        Exit Sub
Ending:
        ' The same dialog covers both a parse failure and a DateAdd overflow.
        TaskDialog.Show("不能计算指定的日期", "错误", "对不起，程序不能计算您所指定的日期。" & vbNewLine & "该错误可能由于日期填写不正确导致的数据溢出。" & vbNewLine & "请检查您所填写的数据。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
    End Sub

    Private Sub TextBox15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.LostFocus
        ThemedLabel24.Visible = True
    End Sub

    Private Sub TextBox15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged
        ' Keeps the offset between -2147483647 and 2147483647. A lone "-" gives Val 0 and is left
        ' as typed.
        If Val(TextBox15.Text) > Integer.MaxValue Then TextBox15.Text = "2147483647"
        If Val(TextBox15.Text) < -Integer.MaxValue Then TextBox15.Text = "-2147483647"
        ThemedLabel24.Text = TextBox15.Text
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        ' Mirrors the DateAdd result written by Button1.
        ThemedLabel11.Text = TextBox8.Text
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Each assignment raises TextChanged and runs the clamp chain. The day is set last, so its
        ' final clamp sees the new year and month; "MM" and "dd" include leading zeros, which Val
        ' ignores.
        TextBox1.Text = Format(Now, "yyyy")
        TextBox2.Text = Format(Now, "MM")
        TextBox3.Text = Format(Now, "dd")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox4.Text = Format(Now, "yyyy")
        TextBox5.Text = Format(Now, "MM")
        TextBox6.Text = Format(Now, "dd")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Fills the DateAdd inputs with the current date and time, again setting year, then month,
        ' then day, so the day clamp uses the updated month.
        TextBox14.Text = Format(Now, "yyyy")
        TextBox13.Text = Format(Now, "MM")
        TextBox12.Text = Format(Now, "dd")
        TextBox11.Text = Format(Now, "HH")
        TextBox10.Text = Format(Now, "mm")
        TextBox9.Text = Format(Now, "ss")
    End Sub
End Class
