' Runs a settings dialog that copies Form1's settings strings into its controls, lets the user
' edit them across three pages, and writes them back. Form4_Load decodes Settings(0) to
' Settings(2) by fixed character positions and the α/β markers, and Button2_Click rebuilds the
' same strings in the same layout before calling Form1.WriteConfig, so any change to one method
' must be matched in the other. Pages are switched by moving GroupBox1 to GroupBox3 on or off
' screen and recolouring their header labels. Checkbox handlers keep each panel enabled in step
' with its master box, and turn the master off once all of its parts are cleared.
Imports VistaControls.Dwm
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings(0) is read by position: chars 1-4 and 8 are checkboxes, 5 is the ComboBox1 index, 6
    ''' the sound source, 7 the ComboBox2 index, 9 the CheckBox6/7 pair, 10-13 minutes and seconds,
    ''' and 14 onward the file path.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.SetColor(sender)
        Button1.ForeColor = Color.Black
        Button2.ForeColor = Button1.ForeColor
        ' Form4_Paint fills these same margins with black, leaving an opaque band 30 px in from
        ' each side that runs from 50 px to 10 px above the bottom.
        DwmManager.EnableGlassFrame(Me, New Margins(30, 30, Me.ClientSize.Height - 50, 10))

        GlassHelper.HandleFormMovementOnGlass(Me, New Margins(9999, 0, 9999, 0))
        ThemedLabel20.ForeColor = Color.Gray
        ThemedLabel21.ForeColor = Color.Gray
        ThemedLabel24.ForeColor = Color.Gray
        ThemedLabel6.Text = "  " & ComboBox1.Text
        ThemedLabel11.Text = ComboBox2.SelectedItem
        ThemedLabel8.ForeColor = Color.Gray
        ' Parsing works on local copies, so Form1.Settings is changed only when Button2_Click
        ' writes it back.
        Settings(0) = Form1.Settings(0)
        Settings(1) = Form1.Settings(1)
        Settings(2) = Form1.Settings(2)
        If Settings(0) <> "" Then
            ' Mid$ past the end of the string gives "", and Val turns that or any non-digit into
            ' 0, so a short string leaves the later flags off.
            Checked(0) = Val(Mid$(Settings(0), 1, 1))
            Checked(1) = Val(Mid$(Settings(0), 2, 1))
            Checked(2) = Val(Mid$(Settings(0), 3, 1))
            Checked(3) = Val(Mid$(Settings(0), 4, 1))
            Checked(4) = Val(Mid$(Settings(0), 8, 1))
            ' Char 9 packs two boxes into one digit: 1 means only CheckBox6, 2 only CheckBox7, 3
            ' both, and anything else neither. Button2_Click writes the same code.
            If Mid$(Settings(0), 9, 1) = "1" Then
                Checked(5) = 1
            ElseIf Mid$(Settings(0), 9, 1) = "2" Then
                Checked(6) = 1
            ElseIf Mid$(Settings(0), 9, 1) = "3" Then
                Checked(5) = 1
                Checked(6) = 1
            Else
                Checked(5) = 0
                Checked(6) = 0
            End If
            CheckBox1.Checked = Checked(0)
            CheckBox2.Checked = Checked(1)
            CheckBox3.Checked = Checked(2)
            CheckBox4.Checked = Checked(3)
            CheckBox5.Checked = Checked(4)
            CheckBox6.Checked = Checked(5)
            CheckBox7.Checked = Checked(6)
            ' Each list index has exactly one character here, so the layout holds only while these
            ' lists keep to ten entries or fewer.
            ComboBox1.SelectedIndex = Val(Trim(Mid$(Settings(0), 5, 1)))
            ' Char 6 picks the sound source: 0 selects the ComboBox2 list, and anything else
            ' selects the file chosen with Button5. The ComboBox2 index in char 7 is restored only
            ' in the first case.
            If Val(Trim(Mid$(Settings(0), 6, 1))) = 0 Then
                RadioButton1.Checked = True
                ComboBox2.Enabled = True
                ThemedLabel12.ForeColor = Color.Gray
                Button5.Enabled = False
                ComboBox2.SelectedIndex = Val(Trim(Mid$(Settings(0), 7, 1)))
            Else
                RadioButton2.Checked = True
                ComboBox2.Enabled = False
                ThemedLabel12.ForeColor = Color.FromArgb(0, 0, 41, 99)
                Button5.Enabled = True
            End If
            ' The two-digit fields go through Val, so a stored "07" shows as "7". Button2_Click
            ' pads it back to two digits.
            TextBox1.Text = Val(Trim(Mid$(Settings(0), 10, 2)))
            TextBox2.Text = Val(Trim(Mid$(Settings(0), 12, 2)))
        End If
        If Settings(1) <> "" Then
            Checked(7) = Val(Mid$(Settings(1), 1, 1))
            CheckBox8.Checked = Checked(7)
            ' The path is everything from char 14 of Settings(0); Len - 13 is exactly that rest,
            ' so a 20-char string gives 7 chars. It is restored only when Settings(1) is not
            ' empty.
            ThemedLabel12.Text = Mid$(Settings(0), 14, Len(Settings(0)) - 13)
            ' IndexOf is 0-based and Mid$ is 1-based, hence the +2. For "10αXYZβ5", α is at 2 and
            ' β at 6, so the text starts at char 4 with length 6 - 2 - 1 = 3, giving "XYZ".
            TextBox4.Text = Mid$(Settings(1), Settings(1).IndexOf("α") + 2, Settings(1).IndexOf("β") - Settings(1).IndexOf("α") - 1)
            ' Everything after β, so the example above gives "5".
            TextBox3.Text = Trim(Mid$(Settings(1), Settings(1).IndexOf("β") + 2))
            ComboBox3.SelectedIndex = Val(Trim(Mid$(Settings(1), 2, 1)))
        End If
        If Settings(2) <> "" Then
            ' Twenty one-char flags: Checked2(i) holds char i + 1.
            For i = 0 To 19
                Checked2(i) = Val(Mid$(Settings(2), i + 1, 1))
            Next i
            CheckBox9.Checked = Checked2(0)
            CheckBox10.Checked = Checked2(1)
            CheckBox11.Checked = Checked2(2)
            CheckBox12.Checked = Checked2(3)
            CheckBox13.Checked = Checked2(4)
            CheckBox14.Checked = Checked2(5)
            CheckBox21.Checked = Checked2(6)
            CheckBox22.Checked = Checked2(7)
            ' Flags 9-10 or 11-12 hold CheckBox24/23, and which pair is used sets CheckBox25. If
            ' all four are 0, CheckBox25 keeps its designer state.
            If Checked2(8) = 1 Or Checked2(9) = 1 Then
                CheckBox25.Checked = False
                CheckBox24.Checked = Checked2(8)
                CheckBox23.Checked = Checked2(9)
            ElseIf Checked2(10) = 1 Or Checked2(11) = 1 Then
                CheckBox25.Checked = True
                CheckBox24.Checked = Checked2(10)
                CheckBox23.Checked = Checked2(11)
            End If
            CheckBox26.Checked = Checked2(12)
            CheckBox33.Checked = Checked2(13)
            CheckBox35.Checked = Checked2(14)
            ' This is set here as well because CheckBox35_CheckedChanged fires only when Checked
            ' actually changes.
            If CheckBox35.Checked = True Then
                ThemedLabel61.Text = 24
            Else
                ThemedLabel61.Text = 12
            End If
            CheckBox34.Checked = Checked2(15)
            CheckBox37.Checked = Checked2(16)
            CheckBox36.Checked = Checked2(17)
            CheckBox39.Checked = Checked2(18)
            CheckBox38.Checked = Checked2(19)
            ' These are called directly for the same reason, so each panel's enabled state and
            ' colour match its box even when the loaded value equals the designer default.
            CheckBox9_CheckedChanged(sender, e)
            CheckBox14_CheckedChanged(sender, e)
            CheckBox33_CheckedChanged(sender, e)
            CheckBox36_CheckedChanged(sender, e)
            ' Settings(3) and (4) are restored only inside this branch. The TrackBar's Value
            ' setter throws if the stored number falls outside its range.
            CheckBox40.Checked = Not Val(Form1.Settings(4)) = 0
            TrackBar1.Value = Val(Form1.Settings(3))
        End If
        ' The swatches are always opaque; each needle's alpha goes to a separate TrackBar. Needle
        ' 0 pairs with TrackBar4, needle 1 with TrackBar2 and needle 2 with TrackBar3, and
        ' Button2_Click writes them in that pairing.
        PictureBox1.BackColor = Color.FromArgb(255, Form1.NeedleColor(0).R, Form1.NeedleColor(0).G, Form1.NeedleColor(0).B)
        PictureBox2.BackColor = Color.FromArgb(255, Form1.NeedleColor(1).R, Form1.NeedleColor(1).G, Form1.NeedleColor(1).B)
        PictureBox3.BackColor = Color.FromArgb(255, Form1.NeedleColor(2).R, Form1.NeedleColor(2).G, Form1.NeedleColor(2).B)
        TrackBar4.Value = Form1.NeedleColor(0).A
        TrackBar2.Value = Form1.NeedleColor(1).A
        TrackBar3.Value = Form1.NeedleColor(2).A
        CheckBox41.Checked = Form1.ShowSecondNeedle
    End Sub

    ''' <summary>
    ''' Black drawn over the DWM glass frame shows as glass. The four fills cover the top down to 50
    ''' px from the bottom, 30 px at each side and the bottom 10 px, matching the margins set in
    ''' Form4_Load.
    ''' </summary>
    Public Sub Form4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        With e.Graphics '添加阴影
            .FillRectangle(Brushes.Black, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height - 50)
            .FillRectangle(Brushes.Black, Me.ClientSize.Width - 30, 0, 30, Me.ClientSize.Height)
            .FillRectangle(Brushes.Black, 0, Me.ClientSize.Height - 10, Me.ClientSize.Width, 10)
            .FillRectangle(Brushes.Black, 0, 0, 30, Me.ClientSize.Height)
        End With
    End Sub

    ''' <summary>
    ''' Keeps the label in the same two-space-indented form that Form4_Load gives it.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ThemedLabel6.Text = "  " & ComboBox1.Text
    End Sub

    ''' <summary>
    ''' Pages are hidden by moving them to (-1000, -1000) rather than clearing Visible. Only the
    ''' shown page's header label gets the highlight colour.
    ''' </summary>
    Private Sub Form4_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        GroupBox2.Location = New Point(-1000, -1000)
        GroupBox1.Location = New Point(12, 3)
        ThemedLabel7.ForeColor = Color.FromArgb(0, 0, 41, 99)
        ThemedLabel8.ForeColor = Color.Gray
        ThemedLabel24.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Shows page 1. This handler and the ones for pages 2 and 3 each move all three group boxes
    ''' and set all three header colours, so they must be kept in step.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click, Button13.Click
        GroupBox2.Location = New Point(-1000, -1000)
        GroupBox3.Location = New Point(-1000, -1000)
        GroupBox1.Location = New Point(12, 3)
        ThemedLabel7.ForeColor = Color.FromArgb(0, 0, 41, 99)
        ThemedLabel8.ForeColor = Color.Gray
        ThemedLabel24.ForeColor = Color.Gray

    End Sub

    ''' <summary>
    ''' Shows page 2, hiding pages 1 and 3.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click, Button12.Click
        GroupBox1.Location = New Point(-1000, -1000)
        GroupBox3.Location = New Point(-1000, -1000)
        GroupBox2.Location = New Point(12, 3)
        ThemedLabel8.ForeColor = Color.FromArgb(0, 0, 41, 99)
        ThemedLabel7.ForeColor = Color.Gray
        ThemedLabel24.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Reuses the page-1 switch.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        Button3_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reuses the page-2 switch.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Button4_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The chosen path goes into ThemedLabel12, which Button2_Click appends from char 14 of
    ''' Settings(0). A cancelled dialog keeps the old path.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim objDialog As New OpenFileDialog
        objDialog.Filter = "媒体文件或播放列表|*.mp3;*.wav;*.mid;*.snd;*.au;*.aif;*.wma;*.midi;*.rmi;*.wm;*.asx;*.wax;*.m3u;*.wpl;*.wmx;*.search-wx;"
        objDialog.FilterIndex = 1
        If objDialog.ShowDialog() = DialogResult.OK Then
            ThemedLabel12.Text = objDialog.FileName
        End If

    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ThemedLabel20.Visible = False
    End Sub

    ''' <summary>
    ''' Lets through only digits 0-9 (codes 48-57) and backspace (8); every other typed key is
    ''' dropped. TextBox3 shares this filter.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                e.Handled = False
            Case 8
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        ThemedLabel21.Visible = False
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1, kept as a separate handler.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                e.Handled = False
            Case 8
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The other radio button is cleared explicitly. The list source enables ComboBox2 and disables
    ''' the file button, and the colours mark which is active.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            RadioButton2.Checked = False
            ComboBox2.Enabled = True
            ThemedLabel11.ForeColor = Color.FromArgb(0, 0, 41, 99)
            ThemedLabel12.ForeColor = Color.Gray
            Button5.Enabled = False
            ThemedLabel14.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Saves every page into Form1.Settings(0) to (5), writes the config and closes the dialog.
    ''' </summary>
    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The TextBox3 number is clamped to 1..Int32.MaxValue before it is stored, so "" or "0"
        ' becomes "1".
        If Val(TextBox3.Text) < 1 Then TextBox3.Text = "1"
        If Val(TextBox3.Text) > Int32.MaxValue Then TextBox3.Text = Int32.MaxValue
        Dim Entry As String = ""
        ' A checked box goes through Val as -1; Math.Abs makes it 1, and Trim strips the leading
        ' space that Str puts before positive numbers, so each box adds exactly "1" or "0".
        Entry += Trim(Str(Math.Abs(Val(CheckBox1.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox2.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox3.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox4.Checked))))
        Entry += Trim(Str(Math.Abs(Val(ComboBox1.SelectedIndex))))
        ' Exactly one character is added only while exactly one of the radios is checked, which
        ' their handlers keep true.
        If RadioButton1.Checked = True Then Entry += "0"
        If RadioButton2.Checked = True Then Entry += "1"
        Entry += Trim(Str(Math.Abs(Val(ComboBox2.SelectedIndex))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox5.Checked))))
        If CheckBox6.Checked = True And CheckBox7.Checked = False Then
            Entry += "1"
        ElseIf CheckBox6.Checked = False And CheckBox7.Checked = True Then
            Entry += "2"
        ElseIf CheckBox6.Checked = True And CheckBox7.Checked = True Then
            Entry += "3"
        Else
            Entry += "0"
        End If
        Dim Minutes As String = TextBox1.Text
        Dim Seconds As String = TextBox2.Text
        ' Each time field must be exactly two chars so the path still starts at char 14. "7" or
        ' "07" becomes "07", and "" or "0" becomes "00"; the boxes take at most two digits.
        If Val(Minutes) < 10 Then
            If Val(Minutes) = 0 Then
                Minutes = "00"
            Else
                Minutes = "0" & Val(Minutes)
            End If
        End If
        If Val(Seconds) < 10 Then
            If Val(Seconds) = 0 Then
                Seconds = "00"
            Else
                Seconds = "0" & Val(Seconds)
            End If
        End If
        ' For example, "7" and "5" become "0705", filling chars 10-13.
        Entry += Minutes + Seconds
        Entry += ThemedLabel12.Text
        ' For example, boxes 1,0,1,1, ComboBox1 at 2, the list source, ComboBox2 at 3, CheckBox5
        ' on, both CheckBox6 and 7 on, 7 min 5 s and path P give "1011203130705P".
        Form1.Settings(0) = Entry

        Entry = ""
        ' Settings(1) is the CheckBox8 flag, the ComboBox3 index, the TextBox4 text between α and
        ' β, then the TextBox3 number, e.g. "12αXβ30".
        Entry += Trim(Str(Math.Abs(Val(CheckBox8.Checked))))
        Entry += Trim(Str(Math.Abs(Val(ComboBox3.SelectedIndex))))
        Entry += "α" + Trim(TextBox4.Text) + "β"
        Entry += Trim(TextBox3.Text)
        Form1.Settings(1) = Entry

        Entry = ""
        Entry += Trim(Str(Math.Abs(Val(CheckBox9.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox10.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox11.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox12.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox13.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox14.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox21.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox22.Checked))))
        ' The CheckBox24/23 pair goes into flags 11-12 when CheckBox25 is checked and into 9-10
        ' otherwise, with zeros in the other pair. Form4_Load uses this to restore CheckBox25.
        If CheckBox25.Checked = True Then
            '上午
            Entry += "00"
            Entry += Trim(Str(Math.Abs(Val(CheckBox24.Checked))))
            Entry += Trim(Str(Math.Abs(Val(CheckBox23.Checked))))
        Else
            '下午
            Entry += Trim(Str(Math.Abs(Val(CheckBox24.Checked))))
            Entry += Trim(Str(Math.Abs(Val(CheckBox23.Checked))))
            Entry += "00"
        End If
        Entry += Trim(Str(Math.Abs(Val(CheckBox26.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox33.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox35.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox34.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox37.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox36.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox39.Checked))))
        Entry += Trim(Str(Math.Abs(Val(CheckBox38.Checked))))

        Form1.Settings(2) = Entry
        ' Str and Trim give a plain number string, which Form4_Load reads back with Val.
        Form1.Settings(3) = Trim(Str(TrackBar1.Value))
        Form1.Settings(4) = Trim(Str(Math.Abs(Val(CheckBox40.Checked))))
        ' Three groups of alpha,R,G,B, one per needle, then the CheckBox41 flag as 0 or 1:
        ' thirteen comma-separated numbers.
        Form1.Settings(5) = TrackBar4.Value & "," & PictureBox1.BackColor.R & "," & PictureBox1.BackColor.G & "," & PictureBox1.BackColor.B & "," & TrackBar2.Value & "," & PictureBox2.BackColor.R & "," & PictureBox2.BackColor.G & "," & PictureBox2.BackColor.B & "," & TrackBar3.Value & "," & PictureBox3.BackColor.R & "," & PictureBox3.BackColor.G & "," & PictureBox3.BackColor.B & "," & Math.Abs(Val(CheckBox41.Checked))
        ' Runs only after all six strings are set, so the write sees the full new state.
        Form1.WriteConfig()
        ' For example, TrackBar1 at 10 gives rate 0.
        Form1.MyVoice.Rate = Val(Form1.Settings(3)) - 10 '语速（-10~10）
        ' Form11 is closed first and shown again only when CheckBox8 is on, so clearing that box
        ' leaves it closed.
        Form11.Close()
        If CheckBox8.Checked = True Then Form11.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mirrors the choice in the label, as Form4_Load does.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ThemedLabel11.Text = ComboBox2.SelectedItem
    End Sub

    ''' <summary>
    ''' The mirror of RadioButton1_CheckedChanged: the list is disabled and the file button and path
    ''' label are enabled.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            RadioButton1.Checked = False
            ComboBox2.Enabled = False
            ThemedLabel11.ForeColor = Color.Gray
            ThemedLabel12.ForeColor = Color.FromArgb(0, 0, 41, 99)
            Button5.Enabled = True
            ThemedLabel14.ForeColor = Color.FromArgb(0, 0, 41, 99)
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving. Form1.Settings is changed only by Button2_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The minute and second fields and the CheckBox6/7 pair are usable only while CheckBox5 is
    ''' checked; their labels grey out with them.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        TextBox1.Enabled = CheckBox5.Checked
        TextBox2.Enabled = CheckBox5.Checked
        CheckBox6.Enabled = CheckBox5.Checked
        CheckBox7.Enabled = CheckBox5.Checked
        If CheckBox5.Checked = True Then
            ThemedLabel20.ForeColor = Color.FromArgb(0, 0, 41, 99)
            ThemedLabel21.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            ThemedLabel20.ForeColor = Color.Gray
            ThemedLabel21.ForeColor = Color.Gray
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' The labels inside the panel take its ForeColor, as they set none of their own.
        Panel2.Enabled = CheckBox9.Checked
        If CheckBox9.Checked = True Then
            Panel2.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            Panel2.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBox9, for Panel1.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        Panel1.Enabled = CheckBox14.Checked
        If CheckBox14.Checked = True Then
            Panel1.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            Panel1.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, for Panel6.
    ''' </summary>
    Private Sub CheckBox33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox33.CheckedChanged
        Panel6.Enabled = CheckBox33.Checked
        If CheckBox33.Checked = True Then
            Panel6.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            Panel6.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, for Panel7.
    ''' </summary>
    Private Sub CheckBox36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox36.CheckedChanged
        Panel7.Enabled = CheckBox36.Checked
        If CheckBox36.Checked = True Then
            Panel7.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            Panel7.ForeColor = Color.Gray
        End If
    End Sub

    ' Once the last of its parts is unchecked, a date or 节气 report has nothing left to say and
    ' is turned off, which greys its panel. 干支 (CheckBox25) only picks the form of 月/日, and the
    ' time always gives the hour, so neither counts as a part.
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged, CheckBox11.CheckedChanged, CheckBox12.CheckedChanged, CheckBox13.CheckedChanged
        If Not (CheckBox10.Checked Or CheckBox11.Checked Or CheckBox12.Checked Or CheckBox13.Checked) Then CheckBox9.Checked = False
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged, CheckBox22.CheckedChanged, CheckBox23.CheckedChanged, CheckBox24.CheckedChanged, CheckBox26.CheckedChanged
        ' Clearing CheckBox14 this way also fires CheckBox14_CheckedChanged, which disables and
        ' greys Panel1.
        If Not (CheckBox21.Checked Or CheckBox22.Checked Or CheckBox23.Checked Or CheckBox24.Checked Or CheckBox26.Checked) Then CheckBox14.Checked = False
    End Sub

    Private Sub CheckBox38_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox38.CheckedChanged, CheckBox39.CheckedChanged
        ' Clears CheckBox36 once both CheckBox38 and CheckBox39 are off.
        If Not (CheckBox38.Checked Or CheckBox39.Checked) Then CheckBox36.Checked = False
    End Sub

    ''' <summary>
    ''' Shows 24 for a 24-hour clock and 12 otherwise. Form4_Load sets the same text directly.
    ''' </summary>
    Private Sub CheckBox35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox35.CheckedChanged
        If CheckBox35.Checked = True Then
            ThemedLabel61.Text = 24
        Else
            ThemedLabel61.Text = 12
        End If
    End Sub

    ''' <summary>
    ''' Shows page 3, hiding pages 1 and 2.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click, Button9.Click, Button11.Click
        GroupBox1.Location = New Point(-1000, -1000)
        GroupBox2.Location = New Point(-1000, -1000)
        GroupBox3.Location = New Point(12, 3)
        ThemedLabel24.ForeColor = Color.FromArgb(0, 0, 41, 99)
        ThemedLabel7.ForeColor = Color.Gray
        ThemedLabel8.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Mirrors the selected item in its overlay label.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ThemedLabel26.Text = ComboBox3.SelectedItem
    End Sub

    ' Each themed label lies over its text box, shows its text and is hidden while it is edited.
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ThemedLabel20.Visible = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ThemedLabel20.Text = TextBox1.Text
    End Sub

    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        ThemedLabel21.Visible = True
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ThemedLabel21.Text = TextBox2.Text
    End Sub

    ''' <summary>
    ''' Hides the overlay while TextBox3 is being edited; LostFocus shows it again.
    ''' </summary>
    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        ThemedLabel34.Visible = False
    End Sub

    Private Sub TextBox3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.LostFocus
        ThemedLabel34.Visible = True
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ThemedLabel34.Text = TextBox3.Text
    End Sub

    ''' <summary>
    ''' Hides the overlay while TextBox4 is being edited.
    ''' </summary>
    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        ThemedLabel29.Visible = False
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        ' α and β enclose the city in Settings(1), and "|" ends the sections of Config.db.
        If e.KeyChar = "α" Or e.KeyChar = "β" Or e.KeyChar = "|" Then e.Handled = True
    End Sub

    Private Sub TextBox4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.LostFocus
        ThemedLabel29.Visible = True
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ThemedLabel29.Text = TextBox4.Text
    End Sub

    ''' <summary>
    ''' The handler is shared by all three swatches and uses sender late-bound. The dialog opens on
    ''' the swatch's current colour, and Cancel leaves that colour unchanged.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click, PictureBox3.Click
        ColorDialog1.Color = sender.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then sender.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' The frame is drawn at Width - 1 and Height - 1 so that its right and bottom edges fall
    ''' inside the control.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint, PictureBox2.Paint, PictureBox3.Paint
        ' A frame keeps a black swatch from vanishing into the glass.
        e.Graphics.DrawRectangle(Pens.White, 0, 0, sender.Width - 1, sender.Height - 1)
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' The hand colours Form1_Load starts with: Lime, Blue and red at alpha 178.
        PictureBox1.BackColor = Color.Lime
        PictureBox2.BackColor = Color.Blue
        PictureBox3.BackColor = Color.Red
        ' These alphas pair with PictureBox1 to 3 in the same order that Form4_Load uses.
        TrackBar4.Value = 255
        TrackBar2.Value = 255
        TrackBar3.Value = 178
    End Sub
End Class
