Imports VistaControls.Dwm
Imports VistaControls.TaskDialog
''' <summary>
''' Add/edit dialog of the task editor. It writes only Form5's copies of the task arrays; Form5
''' commits them to Form1 and Task.db on its own save. It is closed, never hidden, so the next
''' Show builds a new instance whose Load reads Form5.SelectedIndex again.
''' </summary>
Public Class Form6
    ' Array slot of the edited task; 0 while adding, as the slot is only made on OK.
    Dim K As Integer

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles Me.Load
        Form1.SetColor(sender)
        ' Top 8 and bottom 50 match the black strips drawn in Paint; the buttons sit in the bottom one.
        DwmManager.EnableGlassFrame(Me, New Margins(10, 10, 8, 50))
        ' A new task starts like the main window's alarm on the first start (Form1_Load).
        Dim En As Integer = 1
        Dim Al As String = Format(Now, "HHmm") & "00"
        Dim Fr As String = "0"
        Dim Oft As String = "1111111000000000000"
        Dim Lo As Integer = 1
        Dim Ti As String = ""
        Dim Mu As String = "(未设置)"
        Dim Pi As String = "(默认)"
        Dim Ro As Integer = 1
        Dim Ax As Integer = 0
        Dim Ac As String = "00"
        Dim Ex As Integer = 0
        Dim Ep As String = "X"
        ' Form5 stores -1 for an add, else the 0-based list row, whose array slot is one higher.
        If Form5.SelectedIndex = -1 Then
            K = 0
            Me.Text = "添加任务"
        Else
            K = Form5.SelectedIndex + 1
            Me.Text = "编辑任务"
            En = Form5.Enable(K)
            Al = Form5.Alert(K)
            Fr = Form5.FreqType(K)
            Oft = Form5.Often(K)
            Lo = Form5.LoopTime(K)
            Ti = Form5.Tip(K)
            Mu = Form5.MusicPath(K)
            Pi = Form5.PicturePath(K)
            Ro = Form5.TReadOrder(K)
            Ax = Form5.IsAutoX(K)
            Ac = Form5.AutoCloseTime(K)
            Ex = Form5.IsExec(K)
            Ep = Form5.ExecPath(K)
        End If
        CheckBox11.Checked = (En <> 0)
        ComboBox1.SelectedIndex = Val(Mid(Al, 1, 2))
        ComboBox2.SelectedIndex = Val(Mid(Al, 3, 2))
        ComboBox3.SelectedIndex = Val(Mid(Al, 5, 2))
        Dim Weeks() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7}
        ' The layouts of Often are those Form1's scan and Form5's list read (one per kind).
        Select Case Val(Fr)
            Case 0
                For I As Integer = 0 To 6
                    Weeks(I).Checked = (Mid(Oft, I + 1, 1) = "1")
                Next
            Case 1
                For I As Integer = 1 To 17 Step 2
                    If Val(Mid(Oft, I, 2)) >= 1 And Val(Mid(Oft, I, 2)) <= 31 Then CheckedListBox1.SetItemChecked(Val(Mid(Oft, I, 2)) - 1, True)
                Next
            Case 2
                TextBox8.Text = Fix(Val(Mid(Oft, 1, 10)) / 3600)
                TextBox9.Text = Fix((Val(Mid(Oft, 1, 10)) Mod 3600) / 60)
                TextBox10.Text = Val(Mid(Oft, 1, 10)) Mod 60
                TextBox5.Text = Val(Mid(Oft, 11, 3)) + 1900
                TextBox6.Text = Val(Mid(Oft, 14, 2))
                TextBox7.Text = Val(Mid(Oft, 16, 2))
            Case 3
                CheckBox8.Checked = (Mid(Oft, 1, 1) = "1")
                TextBox5.Text = Val(Mid(Oft, 5, 3)) + 1900
                TextBox6.Text = Val(Mid(Oft, 8, 2))
                TextBox7.Text = Val(Mid(Oft, 10, 2))
            Case 4
                TextBox5.Text = Val(Mid(Oft, 1, 4))
                TextBox6.Text = Val(Mid(Oft, 5, 2))
                TextBox7.Text = Val(Mid(Oft, 7, 2))
                TextBox17.Text = Val(Mid(Oft, 9, 10))
        End Select
        ' The date fields start at today for the kinds that did not fill them.
        If TextBox5.Text = "" Then
            TextBox5.Text = Now.Year
            TextBox6.Text = Now.Month
            TextBox7.Text = Now.Day
        End If
        ComboBox4.SelectedIndex = Val(Fr)
        TextBox2.Text = Lo
        TextBox4.Text = Ti
        If Mu = "" Then TextBox1.Text = "(未设置)" Else TextBox1.Text = Mu
        If Pi = "" Then TextBox3.Text = "(默认)" Else TextBox3.Text = Pi
        If Ro >= 0 And Ro <= 2 Then ComboBox5.SelectedIndex = Ro Else ComboBox5.SelectedIndex = 1
        CheckBox9.Checked = (Ax = 1)
        ' "-1" closes the prompt when ringing ends; other values are seconds.
        If Ax = 1 And Ac <> "-1" Then
            RadioButton2.Checked = True
            TextBox11.Text = Val(Ac)
        Else
            RadioButton1.Checked = True
        End If
        CheckBox10.Checked = (Ex = 1)
        If Ex = 1 Then TextBox12.Text = Ep
        CheckBox9_CheckedChanged(sender, e)
        CheckBox10_CheckedChanged(sender, e)
    End Sub

    Private Sub Form6_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        ' Black is drawn as glass on the frame extended in Load (10, 10, 8, 50).
        g.FillRectangle(Brushes.Black, 0, 0, Me.ClientSize.Width, 8)
        g.FillRectangle(Brushes.Black, Me.ClientSize.Width - 10, 0, 10, Me.ClientSize.Height)
        g.FillRectangle(Brushes.Black, 0, Me.ClientSize.Height - 50, Me.ClientSize.Width, 50)
        g.FillRectangle(Brushes.Black, 0, 0, 10, Me.ClientSize.Height)
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' 0 按星期几, 1 按月选择, 2 按周期, 3 一次性, 4 倒计时 (the FreqType digit).
        Panel1.Visible = (ComboBox4.SelectedIndex = 0)
        Panel2.Visible = (ComboBox4.SelectedIndex = 1)
        Panel3.Visible = (ComboBox4.SelectedIndex >= 2)
        Panel4.Visible = (ComboBox4.SelectedIndex = 2)
        CheckBox8.Visible = (ComboBox4.SelectedIndex = 3)
        Panel5.Visible = (ComboBox4.SelectedIndex = 4)
        ' Periodic and countdown tasks count from this time of the date, so it is their start.
        If ComboBox4.SelectedIndex = 2 Or ComboBox4.SelectedIndex = 4 Then
            ThemedLabel2.Text = "起始时间："
        Else
            ThemedLabel2.Text = "响铃时间："
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        RadioButton1.Enabled = CheckBox9.Checked
        RadioButton2.Enabled = CheckBox9.Checked
        TextBox11.Enabled = CheckBox9.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        TextBox12.Enabled = CheckBox10.Checked
        Button4.Enabled = CheckBox10.Checked
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress, TextBox5.KeyPress, TextBox6.KeyPress, TextBox7.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress, TextBox10.KeyPress, TextBox11.KeyPress, TextBox17.KeyPress
        Select Case Asc(e.KeyChar)
            ' Only the digits 0-9 (48-57) and Backspace (8) get through.
            Case 48 To 57, 8
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Form17 fills the start and the length from an end date and enables this form on closing.
        Me.Enabled = False
        Form17.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ofdMusic As New OpenFileDialog
        ofdMusic.Filter = "媒体文件或播放列表|*.mp3;*.wav;*.mid;*.snd;*.au;*.aif;*.wma;*.midi;*.rmi;*.wm;*.asx;*.wax;*.m3u;*.wpl;*.wmx;*.search-wx;*.wmv;"
        If TextBox1.Text <> "(未设置)" Then ofdMusic.FileName = TextBox1.Text
        If ofdMusic.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = ofdMusic.FileName
        ElseIf TextBox1.Text <> "(未设置)" Then
            ' "(未设置)" stands for the default ringtone.
            If TaskDialog.Show("是否设置为默认铃声？", "取消选择", "是否设置为默认铃声？" & vbCrLf & "点是设置为默认铃声，点否保持当前设置。", TaskDialogButton.Yes Or TaskDialogButton.No, TaskDialogIcon.SecurityWarning) = Result.Yes Then
                TextBox1.Text = "(未设置)"
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim diaPicture As New OpenFileDialog
        diaPicture.Filter = "图片文件|*.bmp;*.jpg;*.png;*.gif;*.tif;*.tiff;*.dib;"
        If TextBox3.Text <> "(默认)" Then diaPicture.FileName = TextBox3.Text
        If diaPicture.ShowDialog() = DialogResult.OK Then
            TextBox3.Text = diaPicture.FileName
        ElseIf TextBox3.Text <> "(默认)" Then
            If TaskDialog.Show("是否设置为默认图片？", "取消选择", "是否设置为默认图片？" & vbCrLf & "点是设置为默认图片，点否保持当前设置。", TaskDialogButton.Yes Or TaskDialogButton.No, TaskDialogIcon.SecurityWarning) = Result.Yes Then
                TextBox3.Text = "(默认)"
            End If
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim diaExec As New OpenFileDialog
        diaExec.Filter = "程序|*.exe;*.bat;*.cmd;*.com|所有文件|*.*"
        If diaExec.ShowDialog() = DialogResult.OK Then
            ' The path is run as a command line, so one with spaces is quoted.
            If diaExec.FileName.Contains(" ") Then TextBox12.Text = """" & diaExec.FileName & """" Else TextBox12.Text = diaExec.FileName
        End If
    End Sub

    Private Sub Refuse(ByVal Instruction As String, ByVal Content As String)
        TaskDialog.Show(Instruction, "错误", Content, TaskDialogButton.OK, TaskDialogIcon.SecurityError)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Kind As Integer = ComboBox4.SelectedIndex
        Dim Oft As String = ""
        Dim Y As Integer = Val(TextBox5.Text)
        Dim M As Integer = Val(TextBox6.Text)
        Dim D As Integer = Val(TextBox7.Text)
        Dim Interval As Double = Val(TextBox8.Text) * 3600 + Val(TextBox9.Text) * 60 + Val(TextBox10.Text)
        If Kind = -1 Or ComboBox1.SelectedIndex = -1 Or ComboBox2.SelectedIndex = -1 Or ComboBox3.SelectedIndex = -1 Or ComboBox5.SelectedIndex = -1 Or Val(TextBox2.Text) < 1 _
            Or (Kind >= 2 And (TextBox5.Text = "" Or TextBox6.Text = "" Or TextBox7.Text = "")) Or (Kind = 2 And TextBox8.Text & TextBox9.Text & TextBox10.Text = "") Or (Kind = 4 And TextBox17.Text = "") _
            Or (CheckBox9.Checked And RadioButton2.Checked And TextBox11.Text = "") Or (CheckBox10.Checked And TextBox12.Text = "") Then
            Refuse("请完成任务的设置", "您还未设置某些必要的项目，请设置" & vbCrLf & "或按""取消""键取消。")
            Exit Sub
        End If
        ' Form1's scan builds its next date from the last day pair, so a monthly task needs a day.
        If Kind = 1 And CheckedListBox1.CheckedIndices.Count = 0 Then
            Refuse("请选择日期", "按月选择的任务至少要选择每月中的一天。")
            Exit Sub
        End If
        If Kind = 1 And CheckedListBox1.CheckedIndices.Count > 9 Then
            Refuse("选择的日期过多", "按月选择的任务最多只能选择每月中的九天。")
            Exit Sub
        End If
        ' The scan divides by the interval, and a countdown of 0 seconds is no countdown.
        If (Kind = 2 And Interval = 0) Or (Kind = 4 And Val(TextBox17.Text) = 0) Then
            Refuse("时间间隔不能为零", "请填写大于零的间隔或倒计时时长。")
            Exit Sub
        End If
        ' Years are stored as year-1900 in three digits for periodic and one-time tasks.
        If Kind >= 2 AndAlso (Y < 1900 Or Y > 2899 OrElse M < 1 Or M > 12 OrElse D < 1 Or D > Date.DaysInMonth(Y, M)) Then
            Refuse("日期无效", "请填写 1900 至 2899 年间的有效日期。")
            Exit Sub
        End If
        ' Task.db separates its fields with "P|", "Q|", "R|" and "A|" and its tasks with new lines.
        For Each s As String In {TextBox4.Text, TextBox1.Text, TextBox3.Text, TextBox12.Text}
            If s.Contains("|") Or s.Contains("｜") Or s.Contains(vbCr) Or s.Contains(vbLf) Then
                Refuse("含有不允许的字符", "提示语和路径中不能含有字符 | 或换行。")
                Exit Sub
            End If
        Next

        Select Case Kind
            Case 0
                ' Chars 1-7 are Sunday..Saturday.
                For Each c As CheckBox In {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7}
                    If c.Checked Then Oft &= "1" Else Oft &= "0"
                Next
                Oft &= "000000000000"
            Case 1
                ' Unused "00" pairs come first and the days follow in descending order.
                Oft = StrDup((9 - CheckedListBox1.CheckedIndices.Count) * 2, "0")
                For I As Integer = 30 To 0 Step -1
                    If CheckedListBox1.GetItemChecked(I) Then Oft &= Format(I + 1, "00")
                Next
                Oft &= "0"
            Case 2
                Oft = Format(Interval, "0000000000") & Format(Y - 1900, "000") & Format(M, "00") & Format(D, "00") & "00"
            Case 3
                ' Char 1 set makes the prompt delete the task when it is closed.
                If CheckBox8.Checked Then Oft = "1" Else Oft = "0"
                Oft &= "000" & Format(Y - 1900, "000") & Format(M, "00") & Format(D, "00") & "00000000"
            Case 4
                Oft = Format(Y, "0000") & Format(M, "00") & Format(D, "00") & Format(Val(TextBox17.Text), "0000000000") & "0"
        End Select

        If K = 0 Then
            ' Add: all 13 arrays grow from Alert's length, and the task takes the old spare slot,
            ' leaving a new spare.
            Dim L As Integer = Form5.Alert.Length
            ReDim Preserve Form5.Alert(0 To L)
            ReDim Preserve Form5.Tip(0 To L)
            ReDim Preserve Form5.MusicPath(0 To L)
            ReDim Preserve Form5.LoopTime(0 To L)
            ReDim Preserve Form5.FreqType(0 To L)
            ReDim Preserve Form5.Often(0 To L)
            ReDim Preserve Form5.Enable(0 To L)
            ReDim Preserve Form5.IsAutoX(0 To L)
            ReDim Preserve Form5.AutoCloseTime(0 To L)
            ReDim Preserve Form5.IsExec(0 To L)
            ReDim Preserve Form5.ExecPath(0 To L)
            ReDim Preserve Form5.TReadOrder(0 To L)
            ReDim Preserve Form5.PicturePath(0 To L)
            K = L - 1
        End If
        If CheckBox11.Checked Then Form5.Enable(K) = 1 Else Form5.Enable(K) = 0
        Form5.Alert(K) = Format(ComboBox1.SelectedIndex, "00") & Format(ComboBox2.SelectedIndex, "00") & Format(ComboBox3.SelectedIndex, "00")
        Form5.FreqType(K) = Kind
        Form5.Often(K) = Oft
        Form5.LoopTime(K) = Val(TextBox2.Text)
        Form5.Tip(K) = TextBox4.Text
        Form5.MusicPath(K) = TextBox1.Text
        Form5.PicturePath(K) = TextBox3.Text
        Form5.TReadOrder(K) = ComboBox5.SelectedIndex
        ' AutoCloseTime is always two characters; "00" when unused keeps IsExec at its place.
        If Not CheckBox9.Checked Then
            Form5.IsAutoX(K) = 0
            Form5.AutoCloseTime(K) = "00"
        ElseIf RadioButton1.Checked Then
            Form5.IsAutoX(K) = 1
            Form5.AutoCloseTime(K) = "-1"
        Else
            Form5.IsAutoX(K) = 1
            Form5.AutoCloseTime(K) = Format(Val(TextBox11.Text), "00")
        End If
        If CheckBox10.Checked Then
            Form5.IsExec(K) = 1
            Form5.ExecPath(K) = TextBox12.Text
        Else
            Form5.IsExec(K) = 0
            Form5.ExecPath(K) = "X"
        End If
        Me.Close()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub Form6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Form5 disabled itself when it showed this form; enabling it again rebuilds its list.
        Form5.Enabled = True
    End Sub
End Class
