Public Class MainTests
    <Fact>
    Public Sub MainAlarmIsSavedToTaskDbAndLoadedAtTheNextStart()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim db = Ui.DataFile("Task.db")
                   Dim old = IO.File.ReadAllText(db)
                   Try
                       f.RadioButton1.Checked = True
                       f.ComboBox1.SelectedIndex = 7
                       f.ComboBox2.SelectedIndex = 30
                       f.ComboBox3.SelectedIndex = 5
                       f.CheckBox1.Checked = True
                       f.TextBox4.Text = "起床"
                       f.TextBox1.Text = "3"
                       f.Button2.PerformClick()
                       Console.WriteLine(IO.File.ReadAllText(db))
                       Assert.StartsWith("1073005", IO.File.ReadAllLines(db)(0))
                       f.ComboBox1.SelectedIndex = 0
                       f.TextBox4.Text = ""
                       f.TextBox1.Text = "1"
                       Ui.CallPrivate(f, "Form1_Load", f, EventArgs.Empty)
                       Assert.Equal("073005", f.Alert(0))
                       Assert.Equal(7, f.ComboBox1.SelectedIndex)
                       Assert.Equal("起床", f.TextBox4.Text)
                       Assert.Equal("3", f.TextBox1.Text)
                   Finally
                       IO.File.WriteAllText(db, old)
                       Ui.CallPrivate(f, "ReadTask")
                   End Try
               End Sub)
    End Sub
End Class
