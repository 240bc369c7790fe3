''' <summary>
''' Checks that 程序配置 (Form4) stores each control in the right character of Form1.Settings and
''' through Config.db, and that a reopened Form4 shows it again. Every test goes through Save, which
''' sets controls on an open Form4, saves with Button2, empties Settings and has the private
''' ReadConfig read them back from the file, then can hand a freshly opened Form4 to a check. Save's
''' Finally writes back the Config.db text it found and rereads it, so each test leaves the user's
''' configuration in place. Character positions named in the comments are Mid's 1-based ones.
''' </summary>
Public Class ConfigTests
    ' Opens 程序配置 on the current settings, lets change() set its controls and saves them with
    ' Button2; gives back Form1.Settings as ReadConfig reads them anew from Config.db, after
    ' check() has looked at a freshly opened Form4. The old Config.db is put back at the end.
    Private Shared Function Save(ByVal change As Action(Of ClockNet.Form4), Optional ByVal check As Action(Of ClockNet.Form4) = Nothing) As String()
        Dim f = Ui.MainForm()
        ' Read first so Finally can write it back even if change, Button2 or check throws.
        Dim old = IO.File.ReadAllText(Ui.DataFile("Config.db"))
        Try
            Dim c = ClockNet.My.MyProject.Forms.Form4
            c.Show()
            change(c)
            c.Button2.PerformClick()
            ' Emptying Settings makes the returned values come from ReadConfig's reading of
            ' Config.db, not from what Button2 left in memory.
            ReDim f.Settings(5)
            Ui.CallPrivate(f, "ReadConfig")
            ' Cloned because Finally reads the old config into Settings again.
            Dim result = CType(f.Settings.Clone(), String())
            If check IsNot Nothing Then
                ' Fetched again: the save closes Form4, so a new instance opens on the saved
                ' settings.
                c = ClockNet.My.MyProject.Forms.Form4
                c.Show()
                check(c)
                c.Close()
            End If
            Return result
        Finally
            IO.File.WriteAllText(Ui.DataFile("Config.db"), old)
            Ui.CallPrivate(f, "ReadConfig")
            ' Restores the speech rate, which Settings(3) stores 10 higher: "15" gives 5.
            f.MyVoice.Rate = Val(f.Settings(3)) - 10
        End Try
    End Function

    <Fact>
    Public Sub SaveWritesConfigAppliesItAndCancelKeepsIt()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim old = IO.File.ReadAllText(Ui.DataFile("Config.db"))
                   Dim c = ClockNet.My.MyProject.Forms.Form4
                   c.Show()
                   c.ComboBox1.SelectedIndex = 2
                   ' Button1 cancels: the changed ComboBox1 must neither touch Config.db nor
                   ' change RealClose.
                   c.Button1.PerformClick()
                   Assert.Equal(old, IO.File.ReadAllText(Ui.DataFile("Config.db")))
                   Assert.Equal(0, f.RealClose)

                   Dim applied As Integer() = Nothing
                   Dim s = Save(Sub(x)
                                    x.ComboBox1.SelectedIndex = 2
                                    x.CheckBox5.Checked = True
                                    x.TextBox1.Text = "5"
                                    x.TextBox2.Text = "07"
                                    x.CheckBox9.Checked = False
                                    x.TrackBar1.Value = 15
                                    x.CheckBox40.Checked = True
                                    ' A ring file chosen before stays when the file picker is cancelled.
                                    x.RadioButton2.Checked = True
                                    x.ThemedLabel12.Text = "C:\a.wav"
                                    Ui.Answer("Cancel")
                                    x.Button5.PerformClick()
                                End Sub,
                                Sub(x)
                                    applied = {f.RealClose, f.BeforeMinute, f.BeforeSecond, f.MyVoice.Rate}
                                    Assert.Equal(2, x.ComboBox1.SelectedIndex)
                                    Assert.Equal("7", x.ThemedLabel21.Text)
                                    Assert.False(x.CheckBox9.Checked)
                                    Assert.False(x.Panel2.Enabled)
                                    Assert.True(x.Panel1.Enabled)
                                End Sub)
                   ' Traced from the controls: ComboBox1 index 2 gives RealClose 1, TextBox1 "5"
                   ' BeforeMinute 5, TextBox2 "07" BeforeSecond 7, and TrackBar1 15 a rate of 15 -
                   ' 10 = 5.
                   Assert.Equal({1, 5, 7, 5}, applied)
                   Assert.Equal("2", Mid(s(0), 5, 1))
                   ' Character 8 is "1" with CheckBox5 on, and characters 10 to 13 hold minutes
                   ' and seconds zero-padded, "05" and "07".
                   Assert.Equal("10507", Mid(s(0), 8, 1) & Mid(s(0), 10, 4))
                   ' Character 6 is "1" with RadioButton2 on, and the ring file runs from
                   ' character 14 to the end, kept although the picker was cancelled.
                   Assert.Equal("1C:\a.wav", Mid(s(0), 6, 1) & Mid(s(0), 14))
                   Assert.Equal("0", Mid(s(2), 1, 1))
                   Assert.Equal({"15", "1"}, {s(3), s(4)})
                   ' Finally has read the old config back, so RealClose is 0 again.
                   Assert.Equal(0, f.RealClose)
               End Sub)
    End Sub

    ' Settings(0) char 9 packs CheckBox6 and CheckBox7 into one digit.
    <Theory>
    <InlineData(False, False, "0")>
    <InlineData(True, False, "1")>
    <InlineData(False, True, "2")>
    <InlineData(True, True, "3")>
    Public Sub EarlyRingPairIsOneDigit(ByVal six As Boolean, ByVal seven As Boolean, ByVal code As String)
        Ui.Run(Sub()
                   Dim s = Save(Sub(x)
                                    x.CheckBox5.Checked = True
                                    x.CheckBox6.Checked = six
                                    x.CheckBox7.Checked = seven
                                End Sub,
                                Sub(x) Assert.Equal({six, seven}, {x.CheckBox6.Checked, x.CheckBox7.Checked}))
                   ' CheckBox6 counts 1 and CheckBox7 counts 2, so both on give "3".
                   Assert.Equal(code, Mid(s(0), 9, 1))
               End Sub)
    End Sub

    ' Settings(2) chars 9-12: CheckBox24 (月) and CheckBox23 (日) go in 9-10, or in 11-12 when
    ' CheckBox25 (干支) is on; the other pair is "00".
    <Theory>
    <InlineData(False, True, False, "1000")>
    <InlineData(False, False, True, "0100")>
    <InlineData(True, True, True, "0011")>
    <InlineData(True, False, True, "0001")>
    Public Sub LunarMonthDayGoInTheSlotOfTheirForm(ByVal ganzhi As Boolean, ByVal month As Boolean, ByVal day As Boolean, ByVal chars As String)
        Ui.Run(Sub()
                   Dim s = Save(Sub(x)
                                    x.CheckBox25.Checked = ganzhi
                                    x.CheckBox24.Checked = month
                                    x.CheckBox23.Checked = day
                                End Sub,
                                Sub(x) Assert.Equal({ganzhi, month, day}, {x.CheckBox25.Checked, x.CheckBox24.Checked, x.CheckBox23.Checked}))
                   ' Row "0011": with 干支 on, month and day fill characters 11-12 and 9-10 stay
                   ' "00"; the string keeps its 20 characters in every case.
                   Assert.Equal(chars, Mid(s(2), 9, 4))
                   Assert.Equal(20, s(2).Length)
               End Sub)
    End Sub

    ' Unchecking the last part of a report turns the report off.
    <Fact>
    Public Sub LastPartOffTurnsItsReportOff()
        Ui.Run(Sub()
                   Dim s = Save(Sub(x)
                                    x.CheckBox38.Checked = False
                                    ' With one part still on, CheckBox36 stays checked; clearing
                                    ' the last one disables Panel7, and characters 18 to 20 all
                                    ' save as "0".
                                    Assert.True(x.CheckBox36.Checked)
                                    x.CheckBox39.Checked = False
                                    Assert.False(x.Panel7.Enabled)
                                End Sub)
                   Assert.Equal("000", Mid(s(2), 18, 3))
               End Sub)
    End Sub

    ' The city lies between α and β, the weather period after β; an empty or zero period is 1.
    <Theory>
    <InlineData("上海", "30", "30")>
    <InlineData("", "", "1")>
    <InlineData("广州", "0", "1")>
    Public Sub CityAndPeriodFields(ByVal city As String, ByVal period As String, ByVal saved As String)
        Ui.Run(Sub()
                   Dim s = Save(Sub(x)
                                    x.ComboBox3.SelectedIndex = 1
                                    x.TextBox4.Text = city
                                    x.TextBox3.Text = period
                                End Sub,
                                Sub(x) Assert.Equal({city, saved, "星期一"}, {x.TextBox4.Text, x.TextBox3.Text, x.ThemedLabel26.Text}))
                   ' ComboBox3 index 1 gives the second character "1"; an empty or "0" period is
                   ' saved and shown back in TextBox3 as "1".
                   Assert.Equal("11α" & city & "β" & saved, s(1))
               End Sub)
    End Sub

    ' Settings(5): alpha, R, G, B of the hour, minute and second hands, then the second-hand flag.
    <Fact>
    Public Sub DefaultColoursAndSecondHandGoIntoTheColourString()
        Ui.Run(Sub()
                   Dim f = Ui.MainForm()
                   Dim needles As Color() = Nothing
                   Dim s = Save(Sub(x)
                                    x.PictureBox1.BackColor = Color.White
                                    x.TrackBar3.Value = 0
                                    x.Button14.PerformClick()
                                    x.TrackBar2.Value = 100
                                    x.CheckBox41.Checked = True
                                End Sub,
                                Sub(x) needles = CType(f.NeedleColor.Clone(), Color()))
                   ' TrimEnd drops trailing whitespace from the stored string. With TrackBar2 at
                   ' 100 the minute hand's entry reads 100,0,0,255, and the last flag is 1 with
                   ' CheckBox41 on.
                   Assert.Equal("255,0,255,0,100,0,0,255,178,255,0,0,1", s(5).TrimEnd())
                   ' NeedleColor(1), the minute hand, must carry the same alpha and colour once
                   ' the saved settings are applied.
                   Assert.Equal(Color.FromArgb(100, 0, 0, 255).ToArgb(), needles(1).ToArgb())
               End Sub)
    End Sub
End Class
