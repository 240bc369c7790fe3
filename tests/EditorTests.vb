Imports System.Reflection
Imports ClockNet.My.MyProject

' The task editor: Form5 lists and edits copies of Form1's task arrays, Form6 adds and edits one
' task, and Form5's save writes them through Form1.WriteTask to Task.db.
Public Class EditorTests
    ''' <summary>
    ''' The 13 public Form1 fields that hold one task per index, looked up by name; WithEditor saves
    ''' and restores them, and the list-jobs test checks that they keep one length.
    ''' </summary>
    Private Shared ReadOnly Arrays As String() = {"Alert", "Tip", "MusicPath", "LoopTime", "FreqType", "Often", "Enable", "IsAutoX", "AutoCloseTime", "IsExec", "ExecPath", "TReadOrder", "PicturePath"}

    ' Runs a test on the editor opened over a Task.db holding only a saved main alarm (07:30 daily),
    ' then closes the editor and puts back Task.db and Form1's 13 task arrays.
    Private Shared Sub WithEditor(ByVal test As Action(Of ClockNet.Form1, ClockNet.Form5))
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim db = Ui.DataFile("Task.db")
                   ' Kept as bytes so exactly the old file comes back.
                   Dim saved = IO.File.ReadAllBytes(db)
                   Dim fields = Arrays.Select(Function(n) GetType(ClockNet.Form1).GetField(n)).ToArray()
                   Dim keep = fields.Select(Function(x) x.GetValue(f)).ToArray()
                   Try
                       ' The single line is the main alarm; tasks added in the tests follow it in
                       ' Task.db and sit from slot 1 in the arrays.
                       IO.File.WriteAllText(db, "1073000011111110000000000001P|Q|R|0000XA|1(默认)" & vbCrLf)
                       Ui.CallPrivate(f, "ReadTask")
                       Forms.Form5.Show()
                       test(f, Forms.Form5)
                   Finally
                       ' OpenForms is checked first because touching My.Forms.Form6 or Form5 when
                       ' none is open would create a new instance.
                       If Application.OpenForms("Form6") IsNot Nothing Then Forms.Form6.Close()
                       If Application.OpenForms("Form5") IsNot Nothing Then Forms.Form5.Close()
                       IO.File.WriteAllBytes(db, saved)
                       ' Puts back the arrays themselves, so whatever the test assigned is
                       ' dropped.
                       For i = 0 To fields.Length - 1 : fields(i).SetValue(f, keep(i)) : Next
                   End Try
               End Sub)
    End Sub

    ' Adds a task through Form6 as Form5's add button does, or edits list row `row`.
    Private Shared Sub Task(ByVal kind As Integer, ByVal fill As Action(Of ClockNet.Form6), Optional ByVal row As Integer = -1)
        ' Row -1 calls Form5's add handler; otherwise the row is selected and the edit handler
        ' opens Form6 on it. Both handlers are private and get a Nothing sender.
        If row = -1 Then
            Ui.CallPrivate(Forms.Form5, "PictureBox1_Click", Nothing, EventArgs.Empty)
        Else
            Forms.Form5.ListView1.Items(row).Selected = True
            Ui.CallPrivate(Forms.Form5, "PictureBox3_Click", Nothing, EventArgs.Empty)
        End If
        Dim f6 = Forms.Form6
        ' A kind of -1 keeps whatever kind Form6 opened with.
        If kind >= 0 Then f6.ComboBox4.SelectedIndex = kind
        fill(f6)
        ' Button5 stores the task into Form5's copies, or refuses it with a dialog.
        f6.Button5.PerformClick()
    End Sub

    ' Enable|Alert|FreqType|Often|LoopTime|Tip|Music|IsAutoX|AutoCloseTime|IsExec|ExecPath|TReadOrder|Picture of a slot.
    Private Shared Function Record(ByVal a As Object, ByVal k As Integer) As String
        ' The parameter is Object so the same late-bound read works on Form1 and Form5, which both
        ' hold these arrays.
        Return String.Join("|", a.Enable(k), a.Alert(k), a.FreqType(k), a.Often(k), a.LoopTime(k), a.Tip(k), a.MusicPath(k), a.IsAutoX(k), a.AutoCloseTime(k), a.IsExec(k), a.ExecPath(k), a.TReadOrder(k), a.PicturePath(k))
    End Function

    <Fact>
    Public Sub TasksOfEveryKindAddedInForm6AreSavedAndReadBack()
        WithEditor(Sub(f, e5)
                       ' Kind 0: ComboBox1 7 and ComboBox2 30 give alert 073000; clearing five
                       ' weekday boxes leaves the 周一、五 the list shows; TextBox2 "3" is the loop
                       ' count and TextBox4 the tip.
                       Task(0, Sub(d)
                                   d.ComboBox1.SelectedIndex = 7 : d.ComboBox2.SelectedIndex = 30 : d.ComboBox3.SelectedIndex = 0
                                   For Each c In {d.CheckBox1, d.CheckBox3, d.CheckBox4, d.CheckBox5, d.CheckBox7} : c.Checked = False : Next
                                   d.TextBox4.Text = "起床" : d.TextBox2.Text = "3"
                               End Sub)
                       ' Kind 1 at 06:00 with list items 4 and 14 checked, days 5 and 15, listed
                       ' with the later day first as "15,05日".
                       Task(1, Sub(d)
                                   d.ComboBox1.SelectedIndex = 6 : d.ComboBox2.SelectedIndex = 0 : d.ComboBox3.SelectedIndex = 0
                                   d.CheckedListBox1.SetItemChecked(4, True) : d.CheckedListBox1.SetItemChecked(14, True)
                               End Sub)
                       ' Kind 2 from 2030-01-02 08:00 every 1 h 30 min; the empty seconds box
                       ' counts as 0 in the list text, and CheckBox9 with RadioButton1 store
                       ' IsAutoX 1 and AutoCloseTime -1.
                       Task(2, Sub(d)
                                   d.ComboBox1.SelectedIndex = 8 : d.ComboBox2.SelectedIndex = 0 : d.ComboBox3.SelectedIndex = 0
                                   d.TextBox5.Text = "2030" : d.TextBox6.Text = "1" : d.TextBox7.Text = "2"
                                   d.TextBox8.Text = "1" : d.TextBox9.Text = "30" : d.TextBox10.Text = ""
                                   d.CheckBox9.Checked = True : d.RadioButton1.Checked = True
                               End Sub)
                       ' Kind 3 at 21:05:09 on 2030-12-31: CheckBox8 gives the 已设置自动删除该项 note,
                       ' RadioButton2 with "30" AutoCloseTime 30, and CheckBox10 with TextBox12
                       ' IsExec 1 and ExecPath "true".
                       Task(3, Sub(d)
                                   d.ComboBox1.SelectedIndex = 21 : d.ComboBox2.SelectedIndex = 5 : d.ComboBox3.SelectedIndex = 9
                                   d.TextBox5.Text = "2030" : d.TextBox6.Text = "12" : d.TextBox7.Text = "31"
                                   d.CheckBox8.Checked = True
                                   d.CheckBox9.Checked = True : d.RadioButton2.Checked = True : d.TextBox11.Text = "30"
                                   d.CheckBox10.Checked = True : d.TextBox12.Text = "true"
                               End Sub)
                       ' Kind 4, the countdown, from 10:00 on 2030-05-06: ComboBox5 index 2 stores
                       ' TReadOrder 2 and CheckBox11 off stores Enable 0.
                       Task(4, Sub(d)
                                   d.ComboBox1.SelectedIndex = 10 : d.ComboBox2.SelectedIndex = 0 : d.ComboBox3.SelectedIndex = 0
                                   d.TextBox5.Text = "2030" : d.TextBox6.Text = "5" : d.TextBox7.Text = "6" : d.TextBox17.Text = "3600"
                                   d.ComboBox5.SelectedIndex = 2 : d.CheckBox11.Checked = False
                               End Sub)
                       Assert.True(e5.Enabled)
                       ' Rows 0 to 3 show their schedule in column 4, the countdown row in column
                       ' 3.
                       Assert.Equal({"每周一、五", "每月15,05日", "从2030年01月02日08:00:00起，每隔1时30分0秒", "2030年12月31日，已设置自动删除该项", "倒计时"},
                                    Enumerable.Range(0, 5).Select(Function(r) e5.ListView1.Items(r).SubItems(If(r = 4, 3, 4)).Text))
                       ' Saves through Form1.WriteTask; Form1 then rereads Task.db, six lines
                       ' being the main alarm plus five tasks, so the records below come from the
                       ' file.
                       Ui.CallPrivate(e5, "PictureBox4_Click", Nothing, EventArgs.Empty)
                       f.Alert(0) = ""
                       Ui.CallPrivate(f, "ReadTask")
                       Assert.Equal(6, IO.File.ReadAllLines(Ui.DataFile("Task.db")).Length)
                       Assert.Equal({"1|073000|0|0100010000000000000|3|起床|(未设置)|0|00|0|X|1|(默认)",
                                     "1|060000|1|0000000000000015050|1||(未设置)|0|00|0|X|1|(默认)",
                                     "1|080000|2|0000005400130010200|1||(未设置)|1|-1|0|X|1|(默认)",
                                     "1|210509|3|1000130123100000000|1||(未设置)|1|30|1|true|1|(默认)",
                                     "0|100000|4|2030050600000036000|1||(未设置)|0|00|0|X|2|(默认)"},
                                    Enumerable.Range(1, 5).Select(Function(k) Record(f, k)))
                   End Sub)
    End Sub

    ' Form1's scan takes the earliest listed day that is still to ring this month, else the
    ' earliest listed day in the next month that has it, whatever the order of the day pairs.
    <Fact>
    Public Sub MonthlyTaskIsScannedToItsFirstDayOfTheNextMonthNeverDay0()
        WithEditor(Sub(f, e5)
                       Task(1, Sub(d)
                                   d.ComboBox1.SelectedIndex = 0 : d.ComboBox2.SelectedIndex = 0 : d.ComboBox3.SelectedIndex = 0
                                   d.CheckedListBox1.SetItemChecked(0, True) : d.CheckedListBox1.SetItemChecked(1, True)
                               End Sub)
                       ' Form1 is left with this one task at index 0, so Timer1_Tick has only it
                       ' to scan.
                       f.Alert = {e5.Alert(1)} : f.Enable = {1} : f.FreqType = {e5.FreqType(1)} : f.Often = {e5.Often(1)}
                       Dim soon = GetType(ClockNet.Form1).GetField("SoonCache", BindingFlags.NonPublic Or BindingFlags.Instance)
                       ' SoonCache is set to the default Date, 0001-01-01, so the value read
                       ' afterwards is the one the tick's scan wrote.
                       soon.SetValue(f, New Date)
                       Ui.CallPrivate(f, "Timer1_Tick", Nothing, EventArgs.Empty)
                       ' On the 1st, past 00:00, the 2nd is still to come this month.
                       Dim m = If(Now.Day = 1, Now, Now.AddMonths(1))
                       ' With days 1 and 2 checked, on the 1st the answer is the 2nd of this
                       ' month, on any other day the 1st of next month.
                       Assert.Equal(New Date(m.Year, m.Month, If(Now.Day = 1, 2, 1)), soon.GetValue(f))
                       ' Other layouts a Task.db can hold, scanned on April 20 about noon (shifted
                       ' there by the early-ring minutes): 05 and 10, ascending, give May 5; 25 and
                       ' 20, today's 00:00 being past, April 25; 31, not in April, May 31.
                       Dim keep = {f.BeforeMinute, f.BeforeSecond}
                       Dim april = New Date(Now.Year + 1, 4, 20, 12, 0, 0)
                       Try
                           f.BeforeMinute = DateDiff(DateInterval.Minute, Now, april) : f.BeforeSecond = 0
                           ' Each layout is 18 characters and gets a trailing "0", making the 19
                           ' the editor stores.
                           For Each c In {("000000000000000510", New Date(april.Year, 5, 5)), ("000000000000002520", New Date(april.Year, 4, 25)), ("000000000000000031", New Date(april.Year, 5, 31))}
                               f.Often = {c.Item1 & "0"}
                               Ui.CallPrivate(f, "Timer1_Tick", Nothing, EventArgs.Empty)
                               Assert.Equal(c.Item2, soon.GetValue(f))
                           Next
                       Finally
                           ' Restored in Finally so the early-ring minutes never stay shifted a
                           ' year ahead.
                           f.BeforeMinute = keep(0) : f.BeforeSecond = keep(1)
                       End Try
                   End Sub)
    End Sub

    ' Moving, deleting, disabling, editing, cancelling, adding after a delete and saving after a
    ' delete keep each task's 13 fields in one slot (tasks made with hour = loop count = tip number).
    <Fact>
    Public Sub ListJobsKeepEachTasksFieldsTogether()
        WithEditor(Sub(f, e5)
                       ' make(i) builds a task whose hour, loop count, tip and exec path are all
                       ' tied to i, so order() can tell if a slot's fields were moved apart.
                       Dim make = Function(i As Integer) CType(Sub(d As ClockNet.Form6)
                                                                   d.ComboBox1.SelectedIndex = i : d.TextBox2.Text = i : d.TextBox4.Text = "t" & i
                                                                   d.CheckBox10.Checked = True : d.TextBox12.Text = "p" & i
                                                               End Sub, Action(Of ClockNet.Form6))
                       ' Lists each row's tip, "-" if disabled and "?" if its alert hour, tip,
                       ' exec path or date fields no longer match its LoopTime or slot 1; LoopTime
                       ' 3 must pair with alert hour "03".
                       Dim order = Function() String.Join(" ", Enumerable.Range(1, e5.ListView1.Items.Count).Select(
                           Function(k) e5.Tip(k) & If(e5.Enable(k) = 0, "-", "") &
                                       If(e5.Tip(k) = "t" & e5.LoopTime(k) And e5.ExecPath(k) = "p" & e5.LoopTime(k) And Mid(e5.Alert(k), 1, 2) = Format(e5.LoopTime(k), "00") And e5.Often(k) = e5.Often(1), "", "?")))
                       For i = 1 To 3 : Task(3, make(i)) : Next
                       ' An add cancelled with Button6 must add nothing.
                       Ui.CallPrivate(e5, "PictureBox1_Click", Nothing, EventArgs.Empty)
                       Forms.Form6.Button6.PerformClick()
                       Assert.Equal("t1 t2 t3", order())
                       ' Up and down with no row selected leave the list as it is.
                       Assert.Equal(0, e5.ListView1.SelectedItems.Count)
                       Ui.CallPrivate(e5, "PictureBox9_Click", Nothing, EventArgs.Empty)
                       Ui.CallPrivate(e5, "PictureBox10_Click", Nothing, EventArgs.Empty)
                       Assert.Equal("t1 t2 t3", order())
                       e5.ListView1.Items(0).Selected = True
                       ' PictureBox10 moves the selected row down and PictureBox9 up: t1 from row
                       ' 0 gives "t2 t1 t3", then t3 from row 2 gives "t2 t3 t1".
                       Ui.CallPrivate(e5, "PictureBox10_Click", Nothing, EventArgs.Empty)
                       Assert.Equal("t2 t1 t3", order())
                       e5.ListView1.Items(2).Selected = True
                       Ui.CallPrivate(e5, "PictureBox9_Click", Nothing, EventArgs.Empty)
                       Assert.Equal("t2 t3 t1", order())
                       ' PictureBox2 deletes, leaving "t2 t1"; PictureBox6 disables row 1, t1; row
                       ' 0 is then edited into t5 and t4 is added at the end.
                       Ui.CallPrivate(e5, "PictureBox2_Click", Nothing, EventArgs.Empty)
                       e5.ListView1.Items(1).Selected = True
                       Ui.CallPrivate(e5, "PictureBox6_Click", Nothing, EventArgs.Empty)
                       Task(-1, make(5), 0)
                       Task(3, make(4))
                       Assert.Equal("t5 t1- t4", order())
                       ' Saved, reopened, a task deleted and saved while the main window refuses to
                       ' write (no loop count): Form1 keeps 13 arrays of one length, and a reopened
                       ' editor lists and saves every task with its tip.
                       Ui.CallPrivate(e5, "PictureBox4_Click", Nothing, EventArgs.Empty)
                       e5.Close() : e5 = Forms.Form5 : e5.Show()
                       e5.ListView1.Items(0).Selected = True
                       Ui.CallPrivate(e5, "PictureBox2_Click", Nothing, EventArgs.Empty)
                       ' TextBox1 is the main window's loop count; it is put back right after the
                       ' refused save.
                       Dim count = f.TextBox1.Text
                       f.TextBox1.Text = ""
                       Ui.Answer("OK")
                       Ui.CallPrivate(e5, "PictureBox4_Click", Nothing, EventArgs.Empty)
                       f.TextBox1.Text = count
                       Assert.Contains("请完成闹铃的设置", Ui.Dialogs.Last())
                       ' Distinct over the 13 lengths must leave one value, Alert's length.
                       Assert.Equal({f.Alert.Length}, Arrays.Select(Function(n) CType(GetType(ClockNet.Form1).GetField(n).GetValue(f), Array).Length).Distinct())
                       e5.Close() : e5 = Forms.Form5 : e5.Show()
                       Assert.Equal("t1- t4", order())
                       Ui.CallPrivate(e5, "PictureBox4_Click", Nothing, EventArgs.Empty)
                       ' Skips the main alarm's line; each task's tip sits between "P|" and "Q|",
                       ' as in the seeded line.
                       Assert.Equal({"t1", "t4"}, IO.File.ReadAllLines(Ui.DataFile("Task.db")).Skip(1).Select(Function(l) Split(Split(l, "P|")(1), "Q|")(0)))
                   End Sub)
    End Sub

    ' A task Form6 cannot store is refused with the code's TaskDialog and nothing is added.
    <Theory>
    <InlineData(1, "请选择日期")>
    <InlineData(2, "时间间隔不能为零")>
    <InlineData(0, "请完成任务的设置")>
    Public Sub Form6RefusesMonthlyWithoutDayZeroIntervalAndEmptyField(ByVal kind As Integer, ByVal instruction As String)
        WithEditor(Sub(f, e5)
                       Ui.CallPrivate(e5, "PictureBox1_Click", Nothing, EventArgs.Empty)
                       Dim d = Forms.Form6
                       d.ComboBox4.SelectedIndex = kind
                       ' TextBox8 "0" matters for the interval kind; kind 1 fails for having no
                       ' day checked and kind 0 for its emptied TextBox2.
                       d.TextBox8.Text = "0"
                       If kind = 0 Then d.TextBox2.Text = ""
                       Ui.Answer("OK")
                       d.Button5.PerformClick()
                       Assert.Contains(instruction, Ui.Dialogs.Last())
                       Assert.True(d.Visible)
                       Assert.Equal(2, e5.Alert.Length)
                   End Sub)
    End Sub
End Class
