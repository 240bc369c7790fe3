' Sets up the main alarm-clock form and ties it into the Windows taskbar. On load it insists on
' desktop composition (otherwise it closes), fills the controls, Settings and the task arrays with
' defaults, lets Config.db and Task.db replace them (creating the files when missing), and starts
' the timers. WndProc waits for the taskbar-button-created message, then builds six thumbnail
' buttons and a jump list of alarms, and routes thumbnail clicks (WM_COMMAND) to the same actions
' the button handlers perform. RegAutoStart keeps a Run registry value in step with the first flag
' of Settings(0) and reports through the tray balloon. CheckBox2 acts as the enabled state that
' buttons, overlay icon and handlers all read and set.
Imports System.IO
Imports VistaControls.Dwm
Imports Windows7.DesktopIntegration

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "大量云代码"


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next any failing statement below is skipped and loading goes on, so
        ' a bad file entry or form does not stop startup.
        On Error Resume Next
        Dim cmd As String
        Dim PFC As Long
        QueryPerformanceFrequency(PFC)
        Dim PC1 As Long
        QueryPerformanceCounter(PC1)
        PC1 = PC1 / PFC '\\PC1 就是读出来的当前系统时间，单位秒
        SetColor(sender)
        ' True from version 6.1 on, as in 6.1 and 10.0.
        If Environment.OSVersion.Version >= New Version(6, 1) Then
            ' ReduceMemory runs on its own thread, in parallel with the rest of loading.
            ReduceMemoryT = New System.Threading.Thread(AddressOf ReduceMemory)
            ReduceMemoryT.Start()
        End If
        SplashScreen.ProgressBar1.Value = 30
        cmds = Environment.GetCommandLineArgs()
        For Each cmd In cmds
            Console.WriteLine(cmd)
        Next
        Dim pfEnabled As Boolean = False
        ' Below major version 6, or with composition off, the form hides its tray icon, says why,
        ' sets RealClose to -1 and closes before anything else is set up.
        If Environment.OSVersion.Version.Major >= 6 Then
            DwmIsCompositionEnabled(pfEnabled)
            If pfEnabled Then
                GlassHelper.HandleBackgroundPainting(Me, New VistaControls.Dwm.Margins(2048, 0, 1536, 0))
                DwmManager.EnableGlassSheet(Me)
                GlassHelper.HandleFormMovementOnGlass(Me, New VistaControls.Dwm.Margins(2048, 0, 1536, 0))
            Else
                NotifyIcon1.Visible = False
                MessageBox.Show("Aero桌面特效已关闭！请先打开特效。", "提示")
                Me.RealClose = -1
                Me.Close()
                Exit Sub
            End If
        Else
            NotifyIcon1.Visible = False
            MessageBox.Show("请在Windows Vista或Windows 7下运行该程序。", "提示")
            Me.RealClose = -1
            Me.Close()
            Exit Sub
        End If
        Me.BackColor = Color.FromArgb(0, 0, 41, 99)
        '\\设置默认项
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ThemedLabel20.Text = "(未设置)"
        ThemedLabel27.Text = "(默认)"
        TrackBar1.Value = 0
        TrackBar2.Value = 0
        TrackBar3.Value = 0
        ' Each track bar step is 25.5 channel units, so value 10 gives Int(255) = 255 and value 0
        ' gives 0; Str adds a leading space.
        ThemedLabel8.Text = "红(R)：" & Str(Int(TrackBar1.Value * 25.5))
        ThemedLabel9.Text = "绿(G)：" & Str(Int(TrackBar2.Value * 25.5))
        ThemedLabel10.Text = "蓝(B)：" & Str(Int(TrackBar3.Value * 25.5))
        RadioButton1.Checked = True
        CheckBox1.CheckState = CheckState.Unchecked
        TextBox4.Enabled = False
        ThemedLabel11.ForeColor = Color.Gray
        Settings(0) = "1101000000000"
        Settings(1) = "10α北京β60"
        Settings(2) = "11111111110011111111"
        Settings(3) = "6"
        Settings(4) = "0"
        NeedleColor(0) = Color.Lime
        NeedleColor(1) = Color.Blue
        NeedleColor(2) = Color.FromArgb(178, 255, 0, 0)
        ' Settings(5) lists A, R, G, B of each of the three needle colours (twelve numbers), then
        ' the absolute Val of ShowSecondNeedle, all comma-separated.
        Settings(5) = NeedleColor(0).A & "," & NeedleColor(0).R & "," & NeedleColor(0).G & "," & NeedleColor(0).B & "," & NeedleColor(1).A & "," & NeedleColor(1).R & "," & NeedleColor(1).G & "," & NeedleColor(1).B & "," & NeedleColor(2).A & "," & NeedleColor(2).R & "," & NeedleColor(2).G & "," & NeedleColor(2).B & "," & Math.Abs(Val(Me.ShowSecondNeedle))
        ' An existing Config.db replaces these defaults; otherwise the values are derived from the
        ' defaults here and WriteConfig saves them so the next start finds the file.
        If File.Exists(Application.StartupPath & "\" & "Config.db") = True Then
            ReadConfig()
        Else
            CloseMode = Val(Trim(Mid(Settings(0), 5, 1)))
            ' Close mode 2 sets RealClose to 1.
            If CloseMode = 2 Then Me.RealClose = 1
            If Mid(Settings(0), 8, 1) = "1" Then
                BeforeMinute = Val(Trim(Mid(Settings(0), 10, 2)))
                BeforeSecond = Val(Trim(Mid(Settings(0), 12, 2)))
            Else
                BeforeMinute = 0
                BeforeSecond = 0
            End If
            WriteConfig()
        End If
        ' The task arrays are parallel: index i of each describes one alarm, and slot 0 holds the
        ' task being edited in the form. ReDim Preserve to 0 leaves just that slot before ReadTask
        ' fills the rest.
        ReDim Preserve Alert(0)
        ReDim Preserve Tip(0)
        ReDim Preserve MusicPath(0)
        ReDim Preserve LoopTime(0)
        ReDim Preserve FreqType(0)
        ReDim Preserve Often(0)
        ReDim Preserve Enable(0)
        ReDim Preserve IsExec(0)
        ReDim Preserve ExecPath(0)
        ReDim Preserve TReadOrder(0)
        ReDim Preserve PicturePath(0)
        ReDim Preserve IsAutoX(0)
        ReDim Preserve AutoCloseTime(0)
        Enable(0) = 1
        LoopTime(0) = 1
        IsExec(0) = 0
        ExecPath(0) = "X"
        AutoCloseTime(0) = "00"
        IsAutoX(0) = 0
        TReadOrder(0) = 1
        PicturePath(0) = "(默认)"
        If File.Exists(Application.StartupPath & "\" & "Task.db") = True AndAlso FileLen(Application.StartupPath & "\" & "Task.db") > 0 Then
            ReadTask()
            ' Alert strings hold the time as three two-digit fields (characters 1-2, 3-4, 5-6),
            ' used directly as combo box indices; e.g. "073015" selects 7, 30 and 15.
            ComboBox1.SelectedIndex = Val(Mid(Alert(0), 1, 2))
            ComboBox2.SelectedIndex = Val(Mid(Alert(0), 3, 2))
            ComboBox3.SelectedIndex = Val(Mid(Alert(0), 5, 2))
            If Tip(0) <> "" Then
                TextBox4.Text = Tip(0)
                CheckBox1.CheckState = CheckState.Checked
            End If
        Else
            ' An empty Task.db is created so later starts read it (an empty one keeps slot 0's
            ' defaults above); FirstCreate records this first run.
            Dim mfile As FileStream = File.Create(Application.StartupPath & "\" & "Task.db")
            mfile.Close()
            mfile.Dispose()
            FirstCreate = True
        End If
        ' Often(0) and FreqType(0) are set after reading, so slot 0 starts with these values
        ' whatever Task.db held.
        Often(0) = "1111111000000000000"
        FreqType(0) = 0
        If Me.MusicPath(0) <> "" Then ThemedLabel20.Text = MusicPath(0)
        If Me.PicturePath(0) <> "" Then ThemedLabel27.Text = PicturePath(0)
        ' TReadOrder 0 turns the reading option off; 1 selects RadioButton6, 2 RadioButton5, and
        ' any other value is reset to 1.
        If TReadOrder(0) = 0 Then
            ' Assigning 0 to these Boolean properties means False.
            CheckBox3.Checked = 0
            HorizontalPanel2.Enabled = 0
        ElseIf TReadOrder(0) <> 0 Then
            If TReadOrder(0) = 1 Then
                RadioButton6.Checked = True
            ElseIf TReadOrder(0) = 2 Then
                RadioButton5.Checked = True
            Else
                TReadOrder(0) = 1
                CheckBox3.Checked = True
                HorizontalPanel2.Enabled = True
                RadioButton6.Checked = True
            End If
            ' Checked after the choice above: checking the box with no choice made picks 1.
            CheckBox3.Checked = True
            HorizontalPanel2.Enabled = True
        End If
        TextBox1.Text = LoopTime(0)
        SplashScreen.ProgressBar1.Value = 60
        If Mid(Settings(1), 1, 1) = "1" Then Form11.Show()
        ' Each timer is enabled before its interval is set; Timer5 ticks every millisecond, the
        ' others every 500.
        Timer1.Enabled = True
        Timer1.Interval = 500
        Timer8.Enabled = True
        Timer8.Interval = 500
        Timer5.Enabled = True
        Timer5.Interval = 1
        Timer4.Enabled = True
        Timer4.Interval = 500
        Timer7.Enabled = True
        Timer7.Interval = 500
        ' ThemedLabel16 takes the form's back colour until RedIt turns it red; Alert(0) counts as
        ' empty when Task.db gave nothing, since an unset string compares equal to "".
        ThemedLabel16.ForeColor = Color.FromArgb(0, 0, 41, 99)
        If Alert(0) = "" Then RedIt()
        If Mid(Settings(0), 1, 1) = "1" Then RegAutoStart(True) Else RegAutoStart(False)
        SplashScreen.ProgressBar1.Value = 100
        Form15.Show()
        ' Calling the handler directly applies CheckBox2's current state as if it had just
        ' changed.
        CheckBox2_CheckedChanged(sender, e)
        MyVoice.Rate = Val(Settings(3)) - 10
        ' A "min" argument (which RegAutoStart puts on the autostart command) within 180 seconds
        ' shows Form20 with the seconds as minutes and seconds; e.g. PC1 = 95 gives " 1 分 35 秒".
        If PC1 <= 180 Then
            For Each cmd In cmds
                If cmd = "min" Then
                    Form20.Show()
                    Form20.ThemedLabel1.Text = " " & Trim(Str(Int(PC1 / 60))) & " 分 " & Trim(Str(Int(PC1) Mod 60)) & " 秒"
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Thumbnail buttons 1 to 5 raise Clicked, and these handlers match the WM_COMMAND ids in
    ''' WndProc: 1 and 2 set CheckBox2, 3 to 5 open Form4, Form5 and Form8.
    ''' </summary>
    Private Sub EnableClock() Handles button1s.Clicked
        CheckBox2.Checked = True
    End Sub
    Private Sub DisableClock() Handles button2s.Clicked
        CheckBox2.Checked = False
    End Sub
    Private Sub showconfig() Handles button3s.Clicked
        Form4.Show()
    End Sub
    Private Sub showtask() Handles button4s.Clicked
        Form5.Show()
    End Sub
    Private Sub showtool() Handles button5s.Clicked
        Form8.Show()
    End Sub
    ''' <summary>
    ''' Runs Button3_Click once for the first exact "min" argument; setting Minimized keeps later
    ''' calls from running it again.
    ''' </summary>
    Private Sub CheckCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmd As String
        '使用 StrComp 函数判断命令行中是否包含“min”参数
        If Minimized = False Then
            For Each cmd In cmds
                If StrComp(cmd, "min") = 0 Then
                    Button3_Click(sender, e)
                    Minimized = True
                    Exit For
                End If
            Next
        End If
    End Sub
    Public Sub RedIt()
        ThemedLabel16.ForeColor = Color.Red
    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub
    ''' <summary>
    ''' Every message passes through here and on to MyBase.WndProc at the end, so default handling
    ''' is kept; jumpManager is created only on 6.1 and later and stays Nothing otherwise.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim jumpManager As JumpListManager = Nothing
        If Environment.OSVersion.Version >= New Version(6, 1) Then
            Windows7Taskbar.SetCurrentProcessAppId(APP_ID)
            jumpManager = New JumpListManager(APP_ID)
        End If
        Select Case m.Msg
            Case WM_COMMAND
                ' The high word of wParam marks a thumbnail click, the low word is the id given in
                ' CreateThumbButton. Buttons 1 and 2 also swap which of the two is enabled, so
                ' only the opposite action is offered.
                If HiWord(CLng(m.WParam)) = THBN_CLICKED Then
                    '\\任务栏缩略图工具条按钮点击函数
                    If LoWord(CLng(m.WParam)) = 1 Then
                        '如果第一个按钮被点击时执行
                        If Me.CheckBox2.Checked = False Then
                            Me.CheckBox2.Checked = True
                        End If
                        Me.button1s.Enabled = False
                        Me.button2s.Enabled = True
                    ElseIf LoWord(CLng(m.WParam)) = 2 Then
                        If Me.CheckBox2.Checked = True Then
                            Me.CheckBox2.Checked = False
                        End If
                        Me.button1s.Enabled = True
                        Me.button2s.Enabled = False
                    ElseIf LoWord(CLng(m.WParam)) = 3 Then
                        Form4.Show()
                    ElseIf LoWord(CLng(m.WParam)) = 4 Then
                        Form5.Show()
                    ElseIf LoWord(CLng(m.WParam)) = 5 Then
                        Form8.Show()
                    ElseIf LoWord(CLng(m.WParam)) = 6 Then
                        Form11.ReportTime()
                    End If
                End If
            ' Sent once the taskbar button exists; the overlay icon, thumbnail buttons and jump
            ' list are built here, after that point.
            Case Windows7.DesktopIntegration.Windows7Taskbar.TaskbarButtonCreatedMessage
                '第一个触发条件：按钮被初始化
                If CheckBox2.Checked = True Then
                    Windows7.DesktopIntegration.Windows7Taskbar.SetTaskbarOverlayIcon(Me.Handle, Form15.Icon, "小闹钟.Net 目前已启用")
                Else
                    Windows7.DesktopIntegration.Windows7Taskbar.SetTaskbarOverlayIcon(Me.Handle, Form7.Icon, "小闹钟.Net 目前已禁用")
                End If
                Dim m_objManager As New ThumbButtonManager(Me.Handle)

                button1s = m_objManager.CreateThumbButton(1, Form15.Icon, "启用小闹钟")      '\\创建一个按钮，
                button2s = m_objManager.CreateThumbButton(2, Form7.Icon, "禁用小闹钟")       '\\同上 
                button3s = m_objManager.CreateThumbButton(3, Form4.Icon, "程序配置")      '\\同上
                button4s = m_objManager.CreateThumbButton(4, Form5.Icon, "任务编辑器")       '\\同上
                button5s = m_objManager.CreateThumbButton(5, Form8.Icon, "闹钟实用工具箱")       '\\同上
                button6s = m_objManager.CreateThumbButton(6, Form10.Icon, "语音报时")       '\\同上
                '需要注意的是，因为按钮上只能添加16*16的图标，所以请注意您的图标必须是16*16的。
                '\\使用下列代码来添加按钮
                m_objManager.AddThumbButtons(New ThumbButton() {button1s, button2s, button3s, button4s, button5s, button6s})

                If CheckBox2.Checked = True Then
                    button1s.Enabled = False
                    button2s.Enabled = True
                Else
                    button1s.Enabled = True
                    button2s.Enabled = False
                End If

                ' Needs at least two slots and a non-empty slot 0; And evaluates both sides.
                If Me.Alert.Length > 1 And Me.Alert(0) <> "" Then
                    AddHandler jumpManager.UserRemovedItems, AddressOf jumpManager_UserRemovedItems
                    Dim userTasks(Me.Alert.Length - 1) As ShellLink
                    Dim i As Integer
                    Dim dNow As DateTime
                    ' Tasks come from indices 1 to Alert.Length - 2, each stored one slot lower in
                    ' userTasks; with Length 4 the items are alarms 1 and 2. An ordinary alarm
                    ' "073000" with no tip at index 1 gets the title "[1] 07:30:00 (未设置响铃提示)".
                    For i = 1 To Me.Alert.Length - 2
                        userTasks(i - 1) = New ShellLink
                        With userTasks(i - 1)
                            ' For type 4, Often holds the year in characters 1-4, the month in
                            ' 5-6, the day in 7-8 and a period in seconds from character 9. The
                            ' title shows the seconds left until dNow plus that period, and the period.
                            If FreqType(i) = 4 Then
                                dNow = Convert.ToDateTime(Trim(Str(Mid(Often(i), 1, 4))) & "-" & Trim(Mid(Often(i), 5, 2)) & "-" & Trim(Mid(Often(i), 7, 2)) & " " & Mid(Alert(i), 1, 2) & ":" & Mid(Alert(i), 3, 2) & ":" & Mid(Alert(i), 5, 2))
                                ' A period "3600" from character 9 of Often ends the title with "
                                ' / 3600 秒 "; the remaining count is DateDiff in seconds from Now
                                ' to dNow plus the period, and turns negative once that moment has
                                ' passed.
                                .Title = "[" & Trim(Str(i)) & "] 剩余 " & Trim(Str(DateDiff(DateInterval.Second, Now, DateAdd(DateInterval.Second, Val(Mid(Often(i), 9, 10)), dNow)))) & " / " & Trim(Str(Val(Mid(Often(i), 9, 10)))) & " 秒 "
                            Else
                                .Title = "[" & Trim(Str(i)) & "] " & Mid(Alert(i), 1, 2) & ":" & Mid(Alert(i), 3, 2) & ":" & Mid(Alert(i), 5, 2) & " "
                            End If
                            If Tip(i) <> "" Then
                                .Title = .Title & Tip(i)
                            Else
                                .Title = .Title & "(未设置响铃提示)"
                            End If
                            .Category = .Title
                            .Path = Application.ExecutablePath
                            ' Only enabled alarms get the program's icon.
                            If Enable(i) = 1 Then .IconLocation = Application.ExecutablePath
                        End With
                        jumpManager.AddUserTask(userTasks(i - 1))
                    Next
                    ' Refresh publishes the tasks added in the loop.
                    jumpManager.Refresh()
                End If
            Case Else
        End Select
        MyBase.WndProc(m)
    End Sub
    Private Function Void() As System.DBNull
        Return Nothing
    End Function

    ''' <summary>
    ''' Gives the low 16 bits of a non-negative value; e.g. &amp;H50004 Mod &amp;H10000 = 4.
    ''' </summary>
    Public Function LoWord(ByVal num As Long) As Integer
        Return num Mod &H10000
    End Function
    ''' <summary>
    ''' Clears the low 16 bits and divides by &amp;H10000, shifting the upper word down; e.g.
    ''' &amp;H50004 gives 5.
    ''' </summary>
    Public Function HiWord(ByVal num As Long) As Integer
        Return (num And &HFFFF0000) / &H10000
    End Function
#End Region

    ''' <summary>
    ''' Writes or removes a "Clock.Net" value under the machine-wide Run key; the value is the
    ''' quoted executable path plus " min", which Form1_Load and CheckCommand look for. An existing
    ''' value is left unchanged, and an absent one is not deleted.
    ''' </summary>
    Public Sub RegAutoStart(ByVal IsReg As Boolean)
        '写注册表项以开机启动程序
        On Error GoTo L0
        Dim myreg As Microsoft.Win32.RegistryKey
        Dim reg As Microsoft.Win32.RegistryKey
        myreg = Microsoft.Win32.Registry.LocalMachine
        reg = myreg.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        If IsReg Then
            If reg.GetValue("Clock.Net") Is Nothing Then
                reg.SetValue("Clock.Net", """" & Application.ExecutablePath & """" & " min")
            End If
        Else
            If reg.GetValue("Clock.Net") IsNot Nothing Then
                reg.DeleteValue("Clock.Net")
            End If
        End If
        myreg.Close()
        reg.Close()
        GoTo L1
' Any error, such as no write access to HKEY_LOCAL_MACHINE, lands here: Timer4 stops,
' ThemedLabel23 turns red, DisplayString holds the message, Timer2 starts at 500 ms and the
' balloon reports the failure.
L0:     Timer4.Enabled = False
        ThemedLabel23.ForeColor = Color.Red
        DisplayString = "  无法写入开机启动项，请检查您的权限"
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = APP_ID & "已启动"
        ' Adding 0.0001 before Str keeps three millisecond digits: 45 ms gives " .0451", and Mid
        ' from character 3 takes "045"; 500 ms gives "500" rather than "5".
        NotifyIcon1.BalloonTipText = VersionLong & ControlChars.NewLine & "无法写入开机启动项，请检查您的权限。" & ControlChars.NewLine & Format(Now, "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str(Now.Millisecond / 1000 + 0.0001), 3, 3))
        NotifyIcon1.ShowBalloonTip(3000)
        Timer2.Enabled = True
        Timer2.Interval = 500
        Exit Sub
L1:
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = APP_ID & "已启动"
        NotifyIcon1.BalloonTipText = VersionLong & ControlChars.NewLine & Format(Now, "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str(Now.Millisecond / 1000 + 0.0001), 3, 3))
        NotifyIcon1.ShowBalloonTip(3000)
    End Sub

    Private Sub jumpManager_UserRemovedItems(ByVal sender As Object, ByVal e As UserRemovedItemsEventArgs)
        ' The user took alarms off the jump list; the alarms themselves stay set.
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "跳转列表已更改"
        ' Join lists the removed item names, separated by full-width commas.
        NotifyIcon1.BalloonTipText = "已从跳转列表中移除：" & Join(e.RemovedItems, "，") & ControlChars.NewLine & "闹铃本身不受影响。" & ControlChars.NewLine & Format(Now, "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str(Now.Millisecond / 1000 + 0.0001), 3, 3))
        NotifyIcon1.ShowBalloonTip(3000)
    End Sub
End Class
