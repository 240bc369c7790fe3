' Handlers for the main form edit the first alarm entry, index 0 of a set of parallel task arrays
' (Alert, Tip, MusicPath, LoopTime and the rest), and persist every entry to Task.db beside the
' executable. Button2 turns the combo boxes into a six-digit HHmmss string in Alert(0), using
' either a clock time or a target computed from Now, and then calls WriteTask. WriteTask checks
' that the inputs are complete, calls RealSave to rewrite the whole file from the arrays, then
' calls ReadTask to resize and refill the arrays from that file. Timer2 then shows the status text
' for about nine ticks before handing the status label back to Timer4. Hover handlers share
' ShowTip and a single MouseLeave handler that stops and restarts Timer8 around ThemedLabel5.
Imports System
Imports System.IO
Imports System.Drawing.Imaging
Imports VistaControls.TaskDialog
Imports System.Media
Imports Microsoft.Win32
Imports System.Management
Imports Windows7.DesktopIntegration
Imports Microsoft.VisualBasic.ApplicationServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking the label flips the checkbox, so it acts as a caption, and CheckBox1_CheckedChanged
    ''' then runs as usual.
    ''' </summary>
    Private Sub ThemedLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemedLabel4.Click
        If CheckBox1.Checked Then
            CheckBox1.CheckState = CheckState.Unchecked
        Else
            CheckBox1.CheckState = CheckState.Checked
        End If
    End Sub

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        ' Each trackbar value is scaled by 25.5, so 10 gives 255. The Double-to-Integer conversion
        ' rounds halves to even, so a value of 3 gives 76.5, which becomes 76.
        Me.BackColor = Color.FromArgb(TrackBar1.Value * 25.5, TrackBar2.Value * 25.5, TrackBar3.Value * 25.5)
        Me.Width = 414
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Every scroll handler refreshes all three labels, so moving any one bar keeps all of them
        ' current. Int truncates, so 3 shows 76, and Str puts a leading space before the number.
        ThemedLabel8.Text = "红(R)：" & Str(Int(TrackBar1.Value * 25.5))
        ThemedLabel9.Text = "绿(G)：" & Str(Int(TrackBar2.Value * 25.5))
        ThemedLabel10.Text = "蓝(B)：" & Str(Int(TrackBar3.Value * 25.5))
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ThemedLabel8.Text = "红(R)：" & Str(Int(TrackBar1.Value * 25.5))
        ThemedLabel9.Text = "绿(G)：" & Str(Int(TrackBar2.Value * 25.5))
        ThemedLabel10.Text = "蓝(B)：" & Str(Int(TrackBar3.Value * 25.5))
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        ThemedLabel8.Text = "红(R)：" & Str(Int(TrackBar1.Value * 25.5))
        ThemedLabel9.Text = "绿(G)：" & Str(Int(TrackBar2.Value * 25.5))
        ThemedLabel10.Text = "蓝(B)：" & Str(Int(TrackBar3.Value * 25.5))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' In both clock-time modes the button copies the current time into the combos. The
        ' two-digit string, such as "09", converts to index 9, so each index equals the hour,
        ' minute or second value that Button2 reads back.
        If RadioButton4.Checked Or RadioButton1.Checked Then
            ComboBox1.SelectedIndex = Format(Now, "HH")
            ComboBox2.SelectedIndex = Format(Now, "mm")
            ComboBox3.SelectedIndex = Format(Now, "ss")
        End If

        ' In duration mode the button toggles. The first click reveals TextBox2 and locks the
        ' combos. The second click converts the typed seconds into the combos and restores the
        ' normal state.
        If RadioButton3.Checked Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
            If ThemedLabel25.Visible = False Then
                ThemedLabel25.Visible = True
                TextBox2.Visible = True
                Button1.Text = "确定"
                ThemedLabel15.Text = Button1.Text
            Else
                ' The total must be from 0 to below 86400, one day, so the hour index stays within
                ' 0–23.
                If Val(TextBox2.Text) >= 0 And Val(TextBox2.Text) < 86400 Then
                    ' For example, 3725 seconds gives hour 1, then Int(3725/60) = 62, Mod 60 = 2
                    ' minutes, and 3725 Mod 60 = 5 seconds, which is 01:02:05. Text that is not a
                    ' number reads as 0, and a fraction of a second is dropped.
                    ComboBox1.SelectedIndex = Int(Val(TextBox2.Text) / 3600)
                    ComboBox2.SelectedIndex = Int(Val(TextBox2.Text) / 60) Mod 60
                    ComboBox3.SelectedIndex = Int(Val(TextBox2.Text)) Mod 60
                Else
                    ' Negative values also reach this branch. In either case the input box is
                    ' hidden again below.
                    TaskDialog.Show("数值太大", "错误", "此处仅能设置最大86400秒的倒计时，请重新输入！", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
                End If
                ThemedLabel25.Visible = False
                TextBox2.Visible = False
                Button1.Text = "输入十进制秒"
                ThemedLabel15.Text = Button1.Text
                ComboBox1.Enabled = True
                ComboBox2.Enabled = True
                ComboBox3.Enabled = True
            End If
        End If
    End Sub

    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        ThemedLabel11.Visible = False
    End Sub

    Private Sub TextBox4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.LostFocus
        ThemedLabel11.Visible = True
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ThemedLabel11.Text = TextBox4.Text
        RedIt()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking clears Tip(0). Button2 only refills it when the box is checked and the text
        ' is not empty, so the next save writes an empty tip for entry 0.
        If CheckBox1.Checked Then
            TextBox4.Enabled = True
            ThemedLabel11.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            TextBox4.Enabled = False
            ThemedLabel11.ForeColor = Color.Gray
            Tip(0) = ""
        End If
        RedIt()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim Hour, Minute, Second As String

        ' In absolute-time mode the combo indices are used directly and each is padded to two
        ' digits, so index 7 becomes "07".
        If RadioButton1.Checked Then
            Hour = ComboBox1.SelectedIndex
            Minute = ComboBox2.SelectedIndex
            Second = ComboBox3.SelectedIndex
            ' CountDown and IsCountDown are shared with other code, and absolute mode marks the
            ' entry as not a countdown.
            CountDown = Now
            IsCountDown = False
            If Val(Hour) < 10 Then
                Hour = "0" & Hour
            End If

            If Val(Minute) < 10 Then
                Minute = "0" & Minute
            End If

            If Val(Second) < 10 Then
                Second = "0" & Second
            End If

        Else

            ' Both countdown modes start from Now and store the resulting clock time, not the
            ' duration.
            Hour = ComboBox1.SelectedIndex
            Minute = ComboBox2.SelectedIndex
            Second = ComboBox3.SelectedIndex
            CountDown = Now
            IsCountDown = True

            If RadioButton3.Checked Then
                ' DateAdd carries across units, so 10:59:30 plus 1 h 2 min 45 s gives 12:02:15.
                CountDown = DateAdd(DateInterval.Hour, ComboBox1.SelectedIndex, CountDown)
                CountDown = DateAdd(DateInterval.Minute, ComboBox2.SelectedIndex, CountDown)
                CountDown = DateAdd(DateInterval.Second, ComboBox3.SelectedIndex, CountDown)

                ' When the eighth character of Settings(0) is "1", BeforeMinute and BeforeSecond
                ' are added to the target.
                If Mid(Settings(0), 8, 1) = "1" Then
                    CountDown = DateAdd(DateInterval.Minute, BeforeMinute, CountDown)
                    CountDown = DateAdd(DateInterval.Second, BeforeSecond, CountDown)
                End If

            End If

            ' This mode finds the time left until the chosen clock time by subtracting field by
            ' field and borrowing. At 22:50:40 with a target of 01:05:10, the differences are -21,
            ' -45 and -30. The seconds become 30 and the minutes become -46. The minutes then
            ' become 14 and the hours -22, and the hours finally become 2, for a total of 2:14:30
            ' ahead.
            If RadioButton4.Checked Then

                Dim HourDiff As Integer
                Dim MinuteDiff As Integer
                Dim SecondDiff As Integer
                HourDiff = ComboBox1.SelectedIndex - Now.Hour
                MinuteDiff = ComboBox2.SelectedIndex - Now.Minute
                SecondDiff = ComboBox3.SelectedIndex - Now.Second

                While SecondDiff < 0
                    SecondDiff = SecondDiff + 60
                    MinuteDiff = MinuteDiff - 1
                End While

                While MinuteDiff < 0
                    MinuteDiff = MinuteDiff + 60
                    HourDiff = HourDiff - 1
                End While

                ' A target earlier than now moves to the next day. A target equal to now gives a
                ' zero offset.
                If HourDiff < 0 Then
                    HourDiff = HourDiff + 24
                End If

                CountDown = DateAdd(DateInterval.Hour, HourDiff, CountDown)
                CountDown = DateAdd(DateInterval.Minute, MinuteDiff, CountDown)
                CountDown = DateAdd(DateInterval.Second, SecondDiff, CountDown)

                If Mid(Settings(0), 8, 1) = "1" Then
                    CountDown = DateAdd(DateInterval.Minute, BeforeMinute, CountDown)
                    CountDown = DateAdd(DateInterval.Second, BeforeSecond, CountDown)
                End If

            End If
            ' Only the time of day is kept, so a target past midnight still fits the six-character
            ' field.
            Hour = Format(CountDown, "HH")
            Minute = Format(CountDown, "mm")
            Second = Format(CountDown, "ss")
        End If


        ' Alert(0) must be exactly six characters. RealSave writes it directly after the Enable
        ' digit, and ReadTask takes characters 2 to 7 of the record.
        Alert(0) = Hour & Minute & Second
        If CheckBox1.Checked And TextBox4.Text <> "" Then
            Tip(0) = TextBox4.Text
        End If
        ' ReadTask always reloads from StartupPath\Task.db, so the path passed here must be that
        ' same file for the arrays to match what was written.
        WriteTask(Application.StartupPath & "\Task.db")

    End Sub

    Private Sub ComboBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  设置闹铃时间的分钟部分。"
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ThemedLabel13.Text = ComboBox2.Text & "  ▼ ："
        RedIt()
    End Sub

    Private Sub ComboBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  设置闹铃时间的小时部分。"
    End Sub

    ''' <summary>
    ''' Hovering stops Timer8 and recolors the tip label. The shared MouseLeave handler turns Timer8
    ''' back on, and each hover handler then sets its own text.
    ''' </summary>
    Private Sub ShowTip()
        Timer8.Enabled = False
        ThemedLabel5.ForeColor = Color.FromArgb(0, 0, 20, 160)
    End Sub

    Private Sub ComboBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  设置闹铃时间的秒钟部分。"
    End Sub

    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  点此设置为当前时间。"

    End Sub

    Private Sub CheckBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  钩选以自定义闹铃提示语。"
    End Sub

    Private Sub Button5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  点击以选择要播放的音频文件。"
    End Sub

    Private Sub TextBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  此处填写音频文件循环播放次数。"
    End Sub

    Private Sub Button4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  点击以选择要显示的图像文件。"
    End Sub

    Private Sub CheckBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  使提示窗口朗读闹铃提示语。"
    End Sub

    Private Sub RadioButton6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  在闹铃开始时朗读闹铃提示语。"

    End Sub

    Private Sub RadioButton5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  在闹铃完成后朗读闹铃提示语。"
    End Sub

    Private Sub Button2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  确定并保存所有设置信息。"
    End Sub

    Private Sub Button3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  使窗口缩小到右下角的一个图标中。"
    End Sub

    Private Sub CheckBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  钩选以启用小闹钟全部功能。"
    End Sub

    Private Sub Button6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.MouseHover
        ShowTip()
        ThemedLabel5.Text = "  点击以改变显示方式。"
    End Sub

    ''' <summary>
    ''' One handler serves MouseLeave for all the listed controls, including the progress bars and
    ''' TextBox4, which have no hover text here.
    ''' </summary>
    Private Sub ComboBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseLeave, TextBox1.MouseLeave, ComboBox2.MouseLeave, ComboBox1.MouseLeave, ComboBox3.MouseLeave, Button1.MouseLeave, CheckBox1.MouseLeave, TextBox4.MouseLeave, Button3.MouseLeave, Button2.MouseLeave, Button5.MouseLeave, ProgressBar3.MouseLeave, ProgressBar2.MouseLeave, CheckBox3.MouseLeave, RadioButton6.MouseLeave, RadioButton5.MouseLeave, ProgressBar1.MouseLeave, CheckBox2.MouseLeave, Button6.MouseLeave
        Timer8.Enabled = True
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ThemedLabel12.Text = ComboBox1.Text & "  ▼ ："
        RedIt()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' The seconds label is the last in the row, so it has no trailing colon.
        ThemedLabel14.Text = ComboBox3.Text & "  ▼ "
        RedIt()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Hide()
    End Sub

    Public Sub WriteTask(ByVal strFilePath As String)

        ' Any runtime error from here on, including errors inside RealSave or ReadTask, jumps to
        ' L0.
        On Error GoTo L0
        ' All three combos need a selection, and ThemedLabel21, which mirrors the loop-count box,
        ' must not be empty. VB's Or evaluates every operand.
        If ComboBox1.SelectedIndex = -1 Or ComboBox2.SelectedIndex = -1 Or ComboBox3.SelectedIndex = -1 Or ThemedLabel21.Text = "" Then
            TaskDialog.Show("请完成闹铃的设置", "错误", "您还未设置某些必要的项目，请设置" & vbCrLf & "或按""取消""键取消。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
            Exit Sub
        End If

        ' Timer4 is paused while the saving message shows. Timer2 turns it back on once its
        ' display run ends.
        Timer4.Enabled = False
        ThemedLabel23.ForeColor = Color.FromArgb(0, 0, 41, 99)
        ThemedLabel23.Text = "  正在保存闹铃设置...请勿关闭程序"

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "正在保存设置..."
        ' The millisecond suffix uses Str without a leading zero. For 123 ms, 0.123 + 0.0001 gives
        ' " .1231", and Mid from 3 for 3 characters gives "123". The added 0.0001 keeps trailing
        ' zeros, so 100 ms gives "100" instead of "1".
        NotifyIcon1.BalloonTipText = "正在保存闹铃设置...请勿关闭程序！" & vbCrLf & Format(Now, "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str((Now().Millisecond / 1000) + 0.0001), 3, 3))
        NotifyIcon1.ShowBalloonTip(3000)

        ' RealSave must run before ReadTask, because ReadTask rebuilds every array from the file
        ' just written, so memory matches disk afterwards.
        RealSave(strFilePath)
        ReadTask()
        DisplayString = "  闹铃设置已保存！"

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "设置已保存"
        NotifyIcon1.BalloonTipText = "闹铃设置已成功保存，感谢您的使用！" & vbCrLf & Format(Now, "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str((Now().Millisecond / 1000) + 0.0001), 3, 3))
        NotifyIcon1.ShowBalloonTip(3000)

        ' ThemedLabel16 turns green here. Timer2 restores its color after its run, at 500 ms per
        ' tick.
        ThemedLabel16.ForeColor = Color.LightGreen
        DisplayCount = 0
        Timer2.Enabled = True
        Timer2.Interval = 500
        ' On version 6.1 or later, the registered taskbar-button-created message is sent
        ' synchronously to this form's own window with wParam and lParam set to 1.
        If Environment.OSVersion.Version >= New Version(6, 1) Then
            SendMessage(Me.Handle, Windows7Taskbar.TaskbarButtonCreatedMessage, &H1, &H1)
        End If

        Exit Sub
' The error path starts the same Timer2 run but leaves the label colors unchanged.
L0:
        DisplayString = "  设置保存失败。"

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
        NotifyIcon1.BalloonTipTitle = "无法保存设置"
        NotifyIcon1.BalloonTipText = "无法保存您的设置，请检查数据库文件是否有误。" & vbCrLf & Format(Now, "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str((Now().Millisecond / 1000) + 0.0001), 3, 3))
        NotifyIcon1.ShowBalloonTip(3000)
        DisplayCount = 0
        Timer2.Enabled = True
        Timer2.Interval = 500
    End Sub

    Public Sub RealSave(ByVal strFilePath As String)
        Dim Range As Integer
        Dim LineCount As Integer
        Dim TaskString As String
        Dim sr As System.IO.StreamReader
        Dim sw As System.IO.StreamWriter
        Dim Line As String = ""

        LineCount = 0

        ' A first pass only counts lines, and the reader is closed before the same file is
        ' reopened for overwrite.
        sr = New System.IO.StreamReader(strFilePath)

        ' The count includes the final Nothing read, so LineCount equals the number of lines plus 1,
        ' and LineCount = 1 means the file is empty.
        While Not IsNothing(Line)
            Line = sr.ReadLine
            LineCount = LineCount + 1
        End While
        sr.Close()

        sw = New System.IO.StreamWriter(strFilePath, False)

        ' ReadTask sizes each array to the line count plus one, leaving one spare slot. For a
        ' 3-line file LineCount is 4, the arrays hold 4 entries, and Range is 2, so entries 0 to 2
        ' are written. For an empty file LineCount is 1 and Range is Alert.Length - 1, so entry 0
        ' is still written.
        If LineCount = 1 Then
            Range = Alert.Length - 1
        Else
            Range = Alert.Length - 2
        End If

        For i = 0 To Range
            ' When execution is off, the path is stored as "X" so the field after the IsExec digit
            ' is never empty.
            If IsExec(i) = 0 Then
                ExecPath(i) = "X"
            End If
            TaskString = ""
            ' Record layout: Enable digit, six-character Alert, one FreqType character, Often
            ' (ReadTask expects 19 characters), LoopTime digits and then "P|". Next come the tip
            ' and "Q|", the music path and "R|", the IsAutoX digit, two AutoCloseTime characters,
            ' the IsExec digit, ExecPath and "A|". The record ends with the TReadOrder digit and
            ' the picture path.
            TaskString = TaskString & Trim(Str(Enable(i))) & Alert(i)
            TaskString = TaskString & FreqType(i) & Often(i)
            TaskString = TaskString & Trim(Str(LoopTime(i))) & "P|"
            ' StrConv with Narrow turns full-width characters in the tip into half-width ones
            ' before saving.
            TaskString = TaskString & StrConv(Tip(i), VbStrConv.Narrow) & "Q|" & MusicPath(i) & "R|"
            TaskString = TaskString & Trim(Str(IsAutoX(i)))
            TaskString = TaskString & AutoCloseTime(i)
            TaskString = TaskString & Trim(Str(IsExec(i)))
            TaskString = TaskString & ExecPath(i)
            TaskString = TaskString & "A|" & Trim(Str(TReadOrder(i))) & PicturePath(i) & vbCrLf
            sw.Write(TaskString)
        Next i

        sw.Close()

    End Sub

    Private Function FileExist(ByVal Str_File As String) As Boolean
        FileExist = System.IO.File.Exists(Str_File)
    End Function

    Private Sub ReadTask()
        Dim ReadOrderAndPicture As String
        Dim TaskString As String
        Dim LineCount As Integer
        Dim Line As String = ""
        Dim sr As StreamReader
        Dim ss As StreamReader

        Dim ExecFields As String

        LineCount = 0
        ' Two readers open the same file. The first only counts lines, and the second parses them.
        sr = New StreamReader(Application.StartupPath + "\Task.db")

        ss = New StreamReader(Application.StartupPath + "\Task.db")

        While Not IsNothing(Line)
            Line = sr.ReadLine
            LineCount = LineCount + 1
        End While
        sr.Close()

        ' Each array gets LineCount elements, one more than the number of lines, so the last slot
        ' keeps its default value. RealSave's Range depends on this spare slot.
        ReDim Alert(LineCount - 1)
        ReDim Tip(LineCount - 1)

        ReDim MusicPath(LineCount - 1)
        ReDim LoopTime(LineCount - 1)
        ReDim Often(LineCount - 1)
        ReDim Enable(LineCount - 1)
        ReDim FreqType(LineCount - 1)
        ReDim IsAutoX(LineCount - 1)
        ReDim AutoCloseTime(LineCount - 1)
        ReDim IsExec(LineCount - 1)
        ReDim ExecPath(LineCount - 1)
        ReDim TReadOrder(LineCount - 1)
        ReDim PicturePath(LineCount - 1)

        Try
            For LineNo = 1 To LineCount - 1
                TaskString = ss.ReadLine
                ' Everything after "A|" is the read-order digit followed by the picture path.
                ' Everything before it is split further below.
                ReadOrderAndPicture = Split(TaskString, "A|")(1)
                TaskString = Split(TaskString, "A|")(0)
                ' The limit of 2 splits only at the first "P|", "Q|" and "R|", so later text in a
                ' path stays whole.
                Dim Parts() As String = Split(TaskString, "P|", 2)
                Dim TipParts() As String = Split(Parts(1), "Q|", 2)
                Dim MusicParts() As String = Split(TipParts(1), "R|", 2)
                TipParts(1) = MusicParts(0)
                ExecFields = MusicParts(1)
                ' Parts(0) is positional: character 1 is Enable, 2 to 7 are Alert, 8 is FreqType,
                ' 9 to 27 are Often, and the digits from 28 up to "P|" are LoopTime.
                Enable(LineNo - 1) = Mid(Parts(0), 1, 1)
                Alert(LineNo - 1) = Mid(Parts(0), 2, 6)
                Tip(LineNo - 1) = TipParts(0)
                FreqType(LineNo - 1) = Mid(Parts(0), 8, 1)
                Often(LineNo - 1) = Mid(Parts(0), 9, 19)
                MusicPath(LineNo - 1) = TipParts(1)
                LoopTime(LineNo - 1) = Mid(Parts(0), 28)
                ' ExecFields is positional as well: character 1 is IsAutoX, 2 and 3 are
                ' AutoCloseTime, 4 is IsExec, and the rest is ExecPath or "X".
                IsAutoX(LineNo - 1) = Val(Mid(ExecFields, 1, 1))
                AutoCloseTime(LineNo - 1) = Mid(ExecFields, 2, 2)
                IsExec(LineNo - 1) = Val(Mid(ExecFields, 4, 1))
                ExecPath(LineNo - 1) = Mid(ExecFields, 5)
                TReadOrder(LineNo - 1) = Mid(ReadOrderAndPicture, 1, 1)
                PicturePath(LineNo - 1) = Mid(ReadOrderAndPicture, 2)

            Next LineNo
        Finally
            ' A line that does not parse still closes the reader, so the file can be written.
            ss.Close()
        End Try
        ' After every load entry 0 is marked enabled, so the next RealSave writes it with Enable
        ' 1.
        Enable(0) = 1
    End Sub

    Private Sub 程序配置CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 程序配置CToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Later is compared as an HHmmss string with one-second resolution. On a match the timer
        ' stops, so Form2 opens once.
        If Later = Format(Now, "HH") & Format(Now, "mm") & Format(Now, "ss") Then
            Form2.Show()
            Timer3.Enabled = False
        End If
    End Sub

    Private Sub 显示主界面ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示主界面ToolStripMenuItem.Click
        ' While Form2 is open this form is moved to 400,400 instead of being shown.
        If My.Application.OpenForms("Form2") IsNot Nothing Then
            Me.Left = 400
            Me.Top = 400
        Else
            Me.Show()
        End If
    End Sub

    Private Sub 程序配置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 程序配置ToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub 退出程序ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出程序ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ofdMusic As OpenFileDialog = New OpenFileDialog()
        Dim Retval As Integer
        ofdMusic.Filter = "媒体文件或播放列表|*.mp3;*.wav;*.mid;*.snd;*.au;*.aif;*.wma;*.midi;*.rmi;*.wm;*.asx;*.wax;*.m3u;*.wpl;*.wmx;*.search-wx;*.wmv;"
        ofdMusic.FilterIndex = 1

        ' The dialog starts at the current path unless the label holds the "(未设置)" placeholder.
        If ThemedLabel20.Text <> "" And ThemedLabel20.Text <> "(未设置)" Then
            ofdMusic.FileName = ThemedLabel20.Text
        End If
        Retval = ofdMusic.ShowDialog()

        ' ShowDialog's result is held as an Integer and compared against the DialogResult values.
        If Retval = DialogResult.OK Or Retval = DialogResult.Yes Then
            ThemedLabel20.Text = ofdMusic.FileName
            MusicPath(0) = ThemedLabel20.Text
        Else

            ' Cancelling while a path is set offers to reset it. The placeholder text itself is
            ' then stored in MusicPath(0).
            If ThemedLabel20.Text <> "" And ThemedLabel20.Text <> "(未设置)" Then
                If TaskDialog.Show("是否设置为默认铃声？", "取消选择", "是否设置为默认铃声？" & vbCrLf & "点是设置为默认铃声，点否保持当前设置。", TaskDialogButton.Yes Or TaskDialogButton.No, TaskDialogIcon.SecurityWarning) = Result.Yes Then
                    ThemedLabel20.Text = "(未设置)"
                    MusicPath(0) = ThemedLabel20.Text
                End If
            End If
        End If
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ThemedLabel21.Visible = False
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Only the digits 0 to 9 and backspace reach the box, so typed input is always a
        ' non-negative integer.
        Select Case Asc(e.KeyChar)
            Case 48 To 57    '数字
                e.Handled = False
            Case 8        '退格
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ThemedLabel21.Visible = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' More than nine digits, or a value above Integer.MaxValue, is replaced by 2147483647.
        ' Typing a tenth digit after "123456789" gives that value, and LoopTime(0) then holds it.
        If Val(TextBox1.Text) > Integer.MaxValue Or Len(TextBox1.Text) > 9 Then
            TextBox1.Text = "2147483647"
        End If
        ThemedLabel21.Text = TextBox1.Text
        LoopTime(0) = Val(TextBox1.Text)

        RedIt()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
    End Sub

    ''' <summary>
    ''' Each tick repeats DisplayString in the status label. After the ninth tick, about 4.5 seconds
    ''' at 500 ms, the label is cleared and Timer4 resumes. ThemedLabel16 keeps its color only for
    ''' the startup-permission message.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Timer4.Enabled = False
        ThemedLabel23.Text = DisplayString
        DisplayCount = DisplayCount + 1
        If DisplayCount > 8 Then
            If DisplayString <> "  无法写入开机启动项，请检查您的权限" Then
                ThemedLabel16.ForeColor = Color.FromArgb(0, 0, 41, 99)
            End If
            ThemedLabel23.Text = ""
            Timer2.Enabled = False
            ThemedLabel23.ForeColor = Color.FromArgb(0, 0, 41, 99)
            Timer4.Enabled = True
        End If


    End Sub

End Class
