''' <summary>
''' Watches for a named process to start, counts down a set time limit once it appears, then
''' optionally kills every process of that name and shows Form14. Button2 checks the settings,
''' converts the limit to seconds in AddTime and starts Timer1. Timer1 polls by name until a match
''' appears, stores the start second in CacheTickTime and hands over to Timer2. Timer2 redraws the
''' remaining time and progress on each tick and blocks closing through RealClose while counting.
''' When the limit passes, Timer2 restores the controls.
''' </summary>
Public Class Form13
    '进程检测常数
    Dim ProcessName
    Dim pProcess() As Process
    ''' <summary>
    ''' Whole seconds from GetTickCount at the moment the watched process was first found; the
    ''' countdown's start point.
    ''' </summary>
    Dim CacheTickTime As Integer
    Dim CacheTickTime2 As Integer
    ''' <summary>
    ''' Time limit in seconds, computed by Button2 from the entered number and the chosen unit.
    ''' </summary>
    Dim AddTime As Integer
    Declare Function GetTickCount Lib "kernel32" () As Integer
    ''' <summary>
    ''' Set to 0 by Timer2 while counting down, which makes FormClosing cancel; 1 otherwise.
    ''' </summary>
    Dim RealClose As Integer = 1
    ''' <summary>
    ''' Snapshot of the four settings taken by Button2 when watching starts, kept as entered rather
    ''' than converted.
    ''' </summary>
    Public Process1 As String
    Public Time1 As String
    Public Unit1 As String
    Public IsEnd1 As Boolean

    Private Sub Form13_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If RealClose = 0 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.SetColor(sender)
        Me.TextBox1.ForeColor = Color.White
        Me.TextBox4.ForeColor = Color.White
        VistaControls.Dwm.GlassHelper.HandleBackgroundPainting(Me, New VistaControls.Dwm.Margins(Me.Width, 0, Me.ClientSize.Height, 0))
        VistaControls.Dwm.DwmManager.EnableBlurBehind(Me)
        VistaControls.Dwm.GlassHelper.HandleFormMovementOnGlass(Me, New VistaControls.Dwm.Margins(Me.Width, 0, Me.ClientSize.Height, 0))
        ' Both timers tick every 15 ms; Timer2 works in whole seconds, so its label changes once
        ' per second though redrawn more often.
        Me.Timer1.Interval = 15
        Me.Timer2.Interval = 15
    End Sub
    Sub Form13_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
    '文本框------------------------
    Private Sub TextBox4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        ' The label sits over the box as its display; it is hidden while editing and shown again
        ' on LostFocus, with TextChanged keeping its text in step.
        ThemedLabel11.Visible = False
    End Sub
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        ' Lets only digits 0 to 9 and Backspace (code 8) through, so Val in Button2 reads a plain
        ' count.
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                e.Handled = False
            Case 8
                e.Handled = False
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub TextBox4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.LostFocus
        ThemedLabel11.Visible = True
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ThemedLabel11.Text = TextBox4.Text
    End Sub
    'Combox----------------------
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ThemedLabel25.Text = ComboBox1.Text & "  ▼ "
    End Sub
    '--------------------------
    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ThemedLabel4.Visible = False
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ThemedLabel4.Visible = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ThemedLabel4.Text = TextBox1.Text
    End Sub
    '---------------------------
    Private Sub GetAllProcessName()
        ' Lists every running process and writes each name to the console.
        pProcess = System.Diagnostics.Process.GetProcesses()
        Dim i As Integer
        For i = 0 To pProcess.Length - 1
            Console.WriteLine(pProcess(i).ProcessName)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProcessName = TextBox1.Text
        ' Strips a trailing lowercase ".exe", since process names carry no extension:
        ' "notepad.exe" has length 11, Mid from position 8 gives ".exe", leaving "notepad". The
        ' check is case-sensitive, so ".EXE" is kept.
        If Len(TextBox1.Text) > 4 Then
            If Mid(TextBox1.Text, Len(TextBox1.Text) - 3) = ".exe" Then
                ProcessName = Mid(TextBox1.Text, 1, Len(TextBox1.Text) - 4)
            End If
        End If
        ' Listed by name: under Mono, reading the name of a listed process that has ended since
        ' throws, and the by-name list skips those.
        pProcess = System.Diagnostics.Process.GetProcessesByName(ProcessName)
        Dim i As Integer
        For i = 0 To pProcess.Length - 1
            If pProcess(i).ProcessName = ProcessName Then
                ' The first match starts the countdown: record the current second and switch from
                ' polling to Timer2.
                CacheTickTime = Int(GetTickCount() / 1000)
                Timer2.Enabled = True
                Timer1.Enabled = False
                Exit For
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox4.Text = "" Or TextBox1.Text = "" Or ComboBox1.SelectedIndex = -1 Then
            VistaControls.TaskDialog.TaskDialog.Show("请完成设置", "错误", "您还未设置某些必要的项目，请设置。", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
        Else
            ' A running Timer1 means watching is pending, so the same button cancels it; during
            ' Timer2 the button is disabled.
            If Timer1.Enabled = False Then
                ThemedLabel16.Text = "取消监视"
                TextBox1.Enabled = False
                TextBox4.Enabled = False
                ComboBox1.Enabled = False
                CheckBox1.Enabled = False
                AddTime = Val(TextBox4.Text)
                ' Index 0 is hours, 1 is minutes, anything else seconds: 90 with index 1 gives
                ' 5400.
                If ComboBox1.SelectedIndex = 0 Then AddTime = AddTime * 3600
                If ComboBox1.SelectedIndex = 1 Then AddTime = AddTime * 60
                ThemedLabel6.Text = "正在等待进程启动..."
                ProgressBar1.Style = ProgressBarStyle.Marquee
                Timer1.Enabled = True
                Process1 = TextBox1.Text
                Time1 = TextBox4.Text
                Unit1 = ComboBox1.SelectedItem.ToString
                IsEnd1 = CheckBox1.Checked
            ElseIf Timer1.Enabled = True Then
                ThemedLabel16.Text = "监视并保存"
                TextBox1.Enabled = True
                TextBox4.Enabled = True
                ComboBox1.Enabled = True
                CheckBox1.Enabled = True
                ThemedLabel6.Text = "请进行设置"
                ProgressBar1.Style = ProgressBarStyle.Continuous
                ProgressBar1.Value = 0
                Timer1.Enabled = False
            End If
        End If

    End Sub

    Private Sub Timer2_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Any runtime error in this tick, such as Kill being refused, jumps to label 1.
        On Error GoTo 1
        RealClose = 0
        Button2.Enabled = False
        CacheTickTime2 = Int(GetTickCount() / 1000)
        ' Remaining seconds: start 1000, limit 600, now 1150 gives 450.
        ThemedLabel6.Text = "进程已被监视，剩余" & Trim(Str(CacheTickTime + AddTime - CacheTickTime2)) & "秒"
        ThemedLabel16.ForeColor = Color.Gray
        ProgressBar1.Style = ProgressBarStyle.Continuous
        ' Percent elapsed, e.g. 150 / 600 * 100 = 25. Set only while time is left, so it stays
        ' below 100 and a limit of 0 is never divided by.
        If CacheTickTime2 - CacheTickTime < AddTime Then ProgressBar1.Value = (CacheTickTime2 - CacheTickTime) / AddTime * 100
        ' While fewer than AddTime seconds have passed since the start, stop here and wait for the
        ' next tick.
        If CacheTickTime2 - AddTime < CacheTickTime Then Exit Sub
        If CheckBox1.Checked = True Then
            pProcess = System.Diagnostics.Process.GetProcessesByName(ProcessName)
            Dim i As Integer
            For i = 0 To pProcess.Length - 1
                If pProcess(i).ProcessName = ProcessName Then pProcess(i).Kill()
            Next
        End If
        ' Reached once the limit has passed: bring this form forward, show Form14 on top, then
        ' return the controls to the idle state and allow closing again.
        Activate()
        Form14.Show()
        Form14.Activate()
        ProgressBar1.Value = 0
        ThemedLabel16.Text = "监视并保存"
        ThemedLabel6.Text = "请进行设置"
        ProgressBar1.Style = ProgressBarStyle.Blocks
        RealClose = 1
        TextBox1.Enabled = True
        TextBox4.Enabled = True
        ComboBox1.Enabled = True
        CheckBox1.Enabled = True
        Button2.Enabled = True
        Timer2.Enabled = False
        ThemedLabel16.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Exit Sub
1:
        ' Stopped first so ticks arriving while the dialog is open do not show it again, and the
        ' form may close.
        Timer2.Enabled = False : RealClose = 1
        VistaControls.TaskDialog.TaskDialog.Show("系统拒绝您的操作", "错误", "您没有相应的权限结束程序。请联系您的管理员。", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
    End Sub
End Class
