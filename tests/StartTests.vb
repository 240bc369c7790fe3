''' <summary>
''' Shows the main form, then checks that Config.db and Task.db exist beside the program. After
''' blanking a setting and an alert entry, it calls the private readers and expects them restored: a
''' known settings value, and one more alert entry than Task.db has lines. Ticking the clock timer
''' by hand must give a zh-CN date, weekday and time line.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainFormLoadWritesConfigAndTaskFilesThatAreReadBack()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Assert.True(IO.File.Exists(Ui.DataFile("Config.db")))
                   Assert.True(IO.File.Exists(Ui.DataFile("Task.db")))
                   f.Settings(1) = ""
                   f.Alert(0) = ""
                   Ui.CallPrivate(f, "ReadConfig")
                   Ui.CallPrivate(f, "ReadTask")
                   Assert.Equal("10α北京β60", f.Settings(1))
                   Assert.Equal(IO.File.ReadAllLines(Ui.DataFile("Task.db")).Length + 1, f.Alert.Length)
                   ' The date line in the program's culture (zh-CN, as tests/run and ./start give it).
                   Ui.CallPrivate(f, "Timer8_Tick", f, EventArgs.Empty)
                   Assert.Matches("^  \d{4}年\d+月\d+日 星期[一二三四五六日] \d\d:\d\d:\d\d$", f.ThemedLabel5.Text)
               End Sub)
    End Sub
End Class
