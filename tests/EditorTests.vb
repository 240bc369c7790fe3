Imports System.Reflection
Imports ClockNet.My.MyProject

' The task editor: Form5 lists and edits copies of Form1's task arrays, Form6 adds and edits one
' task, and Form5's save writes them through Form1.WriteTask to Task.db.
Public Class EditorTests
    ' Opens the editor as the menu does; the editor needs a saved main alarm.
    Private Shared Function OpenEditor() As ClockNet.Form5
        Dim f = Ui.MainForm()
        If f.Alert(0) = "" Then f.Button2.PerformClick()
        Forms.Form5.Show()
        Return Forms.Form5
    End Function

    ' Adds a task through Form6 as Form5's add button does, or edits row `row`.
    Private Shared Sub Task(ByVal kind As Integer, ByVal fill As Action(Of ClockNet.Form6), Optional ByVal row As Integer = -1)
        If row = -1 Then
            Ui.CallPrivate(Forms.Form5, "PictureBox1_Click", Nothing, EventArgs.Empty)
        Else
            Forms.Form5.ListView1.Items(row).Selected = True
            Ui.CallPrivate(Forms.Form5, "PictureBox3_Click", Nothing, EventArgs.Empty)
        End If
        Dim f6 = Forms.Form6
        If kind >= 0 Then f6.ComboBox4.SelectedIndex = kind
        fill(f6)
        f6.Button5.PerformClick()
    End Sub

    ' Enable|Alert|FreqType|Often|LoopTime|Tip|Music|IsAutoX|AutoCloseTime|IsExec|ExecPath|TReadOrder|Picture of a slot.
    Private Shared Function Record(ByVal a As Object, ByVal k As Integer) As String
        Return String.Join("|", a.Enable(k), a.Alert(k), a.FreqType(k), a.Often(k), a.LoopTime(k), a.Tip(k), a.MusicPath(k), a.IsAutoX(k), a.AutoCloseTime(k), a.IsExec(k), a.ExecPath(k), a.TReadOrder(k), a.PicturePath(k))
    End Function

    <Fact>
    Public Sub TasksOfEveryKindAddedInForm6AreSavedAndReadBack()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim e5 = OpenEditor()
                   Dim saved = IO.File.ReadAllBytes(Ui.DataFile("Task.db"))
                   Dim n = e5.ListView1.Items.Count
                   Task(0, Sub(d)
                               d.ComboBox1.SelectedIndex = 7 : d.ComboBox2.SelectedIndex = 30 : d.ComboBox3.SelectedIndex = 0
                               For Each c In {d.CheckBox1, d.CheckBox3, d.CheckBox4, d.CheckBox5, d.CheckBox7} : c.Checked = False : Next
                               d.CheckBox2.Checked = True : d.CheckBox6.Checked = True
                               d.TextBox4.Text = "起床" : d.TextBox2.Text = "3"
                           End Sub)
                   Task(1, Sub(d)
                               d.CheckedListBox1.SetItemChecked(4, True) : d.CheckedListBox1.SetItemChecked(14, True)
                           End Sub)
                   Task(2, Sub(d)
                               d.ComboBox1.SelectedIndex = 8 : d.ComboBox2.SelectedIndex = 0 : d.ComboBox3.SelectedIndex = 0
                               d.TextBox5.Text = "2030" : d.TextBox6.Text = "1" : d.TextBox7.Text = "2"
                               d.TextBox8.Text = "1" : d.TextBox9.Text = "30" : d.TextBox10.Text = ""
                               d.CheckBox9.Checked = True : d.RadioButton1.Checked = True
                           End Sub)
                   Task(3, Sub(d)
                               d.ComboBox1.SelectedIndex = 21 : d.ComboBox2.SelectedIndex = 5 : d.ComboBox3.SelectedIndex = 9
                               d.TextBox5.Text = "2030" : d.TextBox6.Text = "12" : d.TextBox7.Text = "31"
                               d.CheckBox8.Checked = True
                               d.CheckBox9.Checked = True : d.RadioButton2.Checked = True : d.TextBox11.Text = "30"
                               d.CheckBox10.Checked = True : d.TextBox12.Text = "true"
                           End Sub)
                   Task(4, Sub(d)
                               d.ComboBox1.SelectedIndex = 10 : d.ComboBox2.SelectedIndex = 0 : d.ComboBox3.SelectedIndex = 0
                               d.TextBox5.Text = "2030" : d.TextBox6.Text = "5" : d.TextBox7.Text = "6" : d.TextBox17.Text = "3600"
                               d.ComboBox5.SelectedIndex = 2 : d.CheckBox11.Checked = False
                           End Sub)
                   Assert.True(e5.Enabled)
                   Assert.Equal(n + 5, e5.ListView1.Items.Count)
                   Assert.Equal({"每周一、五", "每月15,05日", "从2030年01月02日08:00:00起，每隔1时30分0秒", "2030年12月31日，已设置自动删除该项"},
                                Enumerable.Range(n, 4).Select(Function(r) e5.ListView1.Items(r).SubItems(4).Text))
                   Ui.CallPrivate(e5, "PictureBox4_Click", Nothing, EventArgs.Empty)
                   f.Alert(0) = ""
                   Ui.CallPrivate(f, "ReadTask")
                   Assert.Equal(n + 6, IO.File.ReadAllLines(Ui.DataFile("Task.db")).Length)
                   Assert.Equal({"1|073000|0|0100010000000000000|3|起床|(未设置)|0|00|0|X|1|(默认)",
                                 "1|" & Mid(f.Alert(n + 2), 1, 6) & "|1|0000000000000015050|1||(未设置)|0|00|0|X|1|(默认)",
                                 "1|080000|2|0000005400130010200|1||(未设置)|1|-1|0|X|1|(默认)",
                                 "1|210509|3|1000130123100000000|1||(未设置)|1|30|1|true|1|(默认)",
                                 "0|100000|4|2030050600000036000|1||(未设置)|0|00|0|X|2|(默认)"},
                                Enumerable.Range(n + 1, 5).Select(Function(k) Record(f, k)))
                   e5.Close()
                   IO.File.WriteAllBytes(Ui.DataFile("Task.db"), saved)
                   Ui.CallPrivate(f, "ReadTask")
               End Sub)
    End Sub
End Class
