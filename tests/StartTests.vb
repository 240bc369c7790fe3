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
               End Sub)
    End Sub
End Class
