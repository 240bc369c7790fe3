' Holds the main window's menu handlers, the settings writer, and several timer handlers that keep
' the status label, title bar and taskbar button current. Most menu items open another form
' through its default instance, and paired items in the two menus lead to the same form.
' WriteConfig saves the Settings array and then reloads it. It reports the outcome through a tray
' balloon and through the shared DisplayString/DisplayCount pair, which Timer2 shows at 500 ms.
' Timer5 watches desktop composition and records open forms in ReopenForm so they can be brought
' back. Timer7 rotates the caption through several views while the window is parked off-screen.
Imports VistaControls.TaskDialog

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Same target as the second menu's 任务编辑器 item, so both menus open one shared Form5 instance.
	''' </summary>
	Private Sub 任务编辑器MToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 任务编辑器MToolStripMenuItem.Click
		Form5.Show()
	End Sub

	Private Sub 关于小闹钟AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于小闹钟AToolStripMenuItem.Click
		AboutBox1.Show()
	End Sub

	''' <summary>
	''' Any runtime error in the steps below, including one raised inside ReadConfig after the file
	''' was written, jumps to EH and is reported as a failed save.
	''' </summary>
	Public Sub WriteConfig()
		On Error GoTo EH
		' Timer4 rewrites ThemedLabel23 every tick, so it is stopped here to keep the saving
		' message visible.
		Timer4.Enabled = False
		ThemedLabel23.Text = "  正在保存程序设置...请勿关闭程序"
		NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
		NotifyIcon1.BalloonTipTitle = "正在保存程序设置"
		' The millisecond suffix always has three digits. For example, 45 ms gives 0.0451, Str
		' gives " .0451", and Mid from position 3 keeps "045". Likewise, 500 ms becomes " .5001"
		' and then "500", so trailing zeros survive.
		NotifyIcon1.BalloonTipText = "正在保存程序设置，请勿关闭程序。" & vbCrLf & Format(Now(), "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str(Now.Millisecond / 1000 + 0.0001), 3, 3))
		NotifyIcon1.ShowBalloonTip(3000)
		Dim SW As System.IO.StreamWriter
		' Passing False overwrites Config.db beside the executable rather than appending, so the
		' file always holds exactly one line.
		SW = New System.IO.StreamWriter(Application.StartupPath & "\Config.db", False)
		' The six settings go on one line, separated by the fixed markers P|, Q|, K|, Z| and M| in
		' that order. Any reader must split on the same markers in the same order.
		SW.WriteLine(Settings(0) & "P|" & Settings(1) & "Q|" & Settings(2) & "K|" & Settings(3) & "Z|" & Settings(4) & "M|" & Settings(5))
		SW.Close()
		DisplayString = "  程序设置已保存！"
		NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
		NotifyIcon1.BalloonTipTitle = "设置保存成功"
		NotifyIcon1.BalloonTipText = "程序设置已成功保存，感谢您的使用！" & vbCrLf & Format(Now(), "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str(Now.Millisecond / 1000 + 0.0001), 3, 3))
		NotifyIcon1.ShowBalloonTip(3000)
		' Resetting DisplayCount restarts Timer2's display cycle for the new DisplayString.
		DisplayCount = 0
		Timer2.Enabled = True
		Timer2.Interval = 500
		' Reloading right after writing makes the in-memory state match what was actually saved.
		ReadConfig()
		GoTo EE
EH:
		DisplayString = "  设置保存失败。"
		NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
		NotifyIcon1.BalloonTipTitle = "无法保存设置"
		NotifyIcon1.BalloonTipText = "无法保存您的设置，请检查配置文件是否有误。" & vbCrLf & Format(Now(), "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str(Now.Millisecond / 1000 + 0.0001), 3, 3))
		NotifyIcon1.ShowBalloonTip(3000)
		DisplayCount = 0
		Timer2.Enabled = True
		Timer2.Interval = 500
EE:
	End Sub

	''' <summary>
	''' Duplicate entry point from the other menu; it opens the same AboutBox1 instance.
	''' </summary>
	Private Sub 关于小闹钟ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于小闹钟ToolStripMenuItem.Click
		AboutBox1.Show()
	End Sub

	Private Sub 重置窗口透明度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重置窗口透明度ToolStripMenuItem.Click
		' Restores full opacity.
		Opacity = 1
	End Sub

	Private Sub 任务编辑器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 任务编辑器ToolStripMenuItem.Click
		Form5.Show()
	End Sub

	Private Sub 闹钟实用工具箱BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 闹钟实用工具箱BToolStripMenuItem.Click
		Form8.Show()
	End Sub

	Private Sub 闹钟实用工具箱ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 闹钟实用工具箱ToolStripMenuItem.Click
		Form8.Show()
	End Sub

	''' <summary>
	''' Opens Form10.
	''' </summary>
	Private Sub 网络对时NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网络对时NToolStripMenuItem.Click
		Form10.Show()
	End Sub

	Private Sub 帮助主题HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助主题HToolStripMenuItem.Click
		On Error GoTo ErrEvent
		' The file name is relative, so it is resolved against the process's current directory.
		Process.Start("help.chm")
		GoTo EndEvent
ErrEvent:
		TaskDialog.Show("无法打开文件", "错误", "请确定help.chm文件存在于主程序所在目录中并且可以访问。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
EndEvent:
	End Sub

	Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
		ThemedLabel23.ForeColor = Color.FromArgb(0, 0, 41, 99)
		' Countdown mode wins while CountDown is still in the future. Str adds a leading space to
		' the seconds, for example " 90".
		If DateDiff(DateInterval.Second, Now(), CountDown) > 0 Then
			ThemedLabel23.Text = "  剩余" & Str(DateDiff(DateInterval.Second, Now(), CountDown)) & "秒（倒计时模式）"
		Else
			' SoonTime compared with Nothing means DateTime.MinValue, that is, no alarm is
			' pending. Within the final second (difference of 1 or less), the label is cleared
			' instead of showing 0 or 1.
			If (SoonTime <> Nothing) And (DateDiff(DateInterval.Second, Now(), SoonTime) > 1) Then
				' DisplayStyle, toggled by Button6, picks the absolute time of SoonCache or the
				' seconds left until SoonTime. For example, an alarm 90 s away shows "剩余 90 秒".
				If (DisplayStyle = True) Then
					ThemedLabel23.Text = "下次闹铃：" & Format(SoonCache, "yyyy-MM-dd HH:mm:ss")
				Else
					ThemedLabel23.Text = "下次闹铃：剩余 " & DateDiff(DateInterval.Second, Now(), SoonTime) & " 秒"
				End If
				' NextString is the short form that Timer7 puts in the caption.
				NextString = "下次：" & Format(SoonCache, "HH:mm MM-dd")
			Else
				ThemedLabel23.Text = ""
			End If
			' Reaching here means any countdown has expired, so the countdown flag is cleared.
			IsCountDown = False
		End If
	End Sub

	''' <summary>
	''' Polls DWM composition. When composition turns off it records which forms are open in ReopenForm().
	''' When it returns, glass is reapplied and those forms are shown once.
	''' </summary>
	Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
		Dim dwmEnabled As Boolean = False
		DwmIsCompositionEnabled(dwmEnabled)
		If dwmEnabled Then
			' ReopenForm(0) marks that glass is already on the main window, so the restore block runs
			' once per return of composition, not on every tick.
			If ReopenForm(0) <> True Then
				VistaControls.Dwm.DwmManager.EnableGlassSheet(Me)
				Invalidate()
				Show()

				If ReopenForm(1) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form2)
					Form2.Invalidate()
					Form2.Show()
				End If

				If ReopenForm(3) Then
					' Form4, Form5, Form6 and Form8 get partial glass margins; the other forms get
					' a full glass sheet.
					VistaControls.Dwm.DwmManager.EnableGlassFrame(Form4, New VistaControls.Dwm.Margins(30, 30, Form4.ClientSize.Height - 50, 10))
					Form4.Invalidate()
					Form4.Show()
				End If

				If ReopenForm(4) Then
					VistaControls.Dwm.DwmManager.EnableGlassFrame(Form5, New VistaControls.Dwm.Margins(10, 10, 80, 34))
					' When Form6 was also open, it is shown first and Form5 is disabled under it,
					' reproducing the state the two had together.
					If ReopenForm(5) Then
						VistaControls.Dwm.DwmManager.EnableGlassFrame(Form6, New VistaControls.Dwm.Margins(10, 10, 8, 50))
						Form6.Invalidate()
						Form6.Show()
						Form5.Invalidate()
						Form5.Show()
						Form5.Enabled = False
					Else
						Form5.Invalidate()
						Form5.Show()
					End If
				End If

				If ReopenForm(7) Then
					VistaControls.Dwm.DwmManager.EnableGlassFrame(Form8, New VistaControls.Dwm.Margins(10, 10, Form8.ClientSize.Height - 100, 10))
					Form8.Invalidate()
					Form8.Show()
				End If

				If ReopenForm(8) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form9)
					Form9.Invalidate()
					Form9.Show()
				End If

				If ReopenForm(10) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form11)
					Form11.Invalidate()
					Form11.Show()
				End If

				If ReopenForm(11) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form12)
					Form12.Invalidate()
					Form12.Show()
				End If

				If ReopenForm(12) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form13)
					Form13.Invalidate()
					Form13.Show()
				End If

				If ReopenForm(13) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form14)
					Form14.Invalidate()
					Form14.Show()
				End If

				If ReopenForm(14) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form16)
					Form16.Invalidate()
					Form16.Show()
				End If

				If ReopenForm(15) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form18)
					Form18.Invalidate()
					Form18.Show()
				End If

				If ReopenForm(16) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form19)
					Form19.Invalidate()
					Form19.Show()
				End If

				If ReopenForm(17) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(AboutBox1)
					AboutBox1.Invalidate()
					AboutBox1.Show()
				End If

				If ReopenForm(18) Then
					VistaControls.Dwm.DwmManager.EnableGlassSheet(Form20)
					Form20.Invalidate()
					Form20.Show()
				End If

				ReopenForm(0) = True
			End If
			' LastAeroState lets the off branch detect the transition from on to off.
			LastAeroState = True
		Else
			' Clearing this flag lets the restore block run again the next time composition
			' returns.
			ReopenForm(0) = False

			' Form2 is recorded only when the second character of Settings(0) reads as 0.
			If (Form2.IAmOpened = True) AndAlso (Val(Mid(Settings(0), 2, 1)) = 0) Then
				ReopenForm(1) = True
			End If

			If My.Application.OpenForms("Form4") IsNot Nothing Then ReopenForm(3) = True
			If My.Application.OpenForms("Form5") IsNot Nothing Then ReopenForm(4) = True
			If My.Application.OpenForms("Form6") IsNot Nothing Then ReopenForm(5) = True
			If My.Application.OpenForms("Form8") IsNot Nothing Then ReopenForm(7) = True
			If My.Application.OpenForms("Form9") IsNot Nothing Then ReopenForm(8) = True
			If My.Application.OpenForms("Form11") IsNot Nothing Then
				' Form11 and Form19 are closed here rather than only recorded, unlike the other
				' forms.
				Form11.Close()
				ReopenForm(10) = True
			End If
			If My.Application.OpenForms("Form12") IsNot Nothing Then ReopenForm(11) = True
			If My.Application.OpenForms("Form13") IsNot Nothing Then ReopenForm(12) = True
			If My.Application.OpenForms("Form14") IsNot Nothing Then ReopenForm(13) = True
			If My.Application.OpenForms("Form16") IsNot Nothing Then ReopenForm(14) = True
			If My.Application.OpenForms("Form18") IsNot Nothing Then ReopenForm(15) = True
			If My.Application.OpenForms("Form19") IsNot Nothing Then
				Form19.Close()
				ReopenForm(16) = True
			End If
			If My.Application.OpenForms("AboutBox1") IsNot Nothing Then ReopenForm(17) = True
			If My.Application.OpenForms("Form20") IsNot Nothing Then ReopenForm(18) = True

			' The balloon appears only on the first off tick after an on tick. On the next off
			' tick AeroShutdownTipped is reset, so each later on-to-off change warns once more.
			If LastAeroState = True Then
				If AeroShutdownTipped = False Then
					NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
					NotifyIcon1.BalloonTipTitle = "Aero特效已被关闭"
					NotifyIcon1.BalloonTipText = "已经关闭了Aero特效，小闹钟.Net无法在关闭Aero的环境下显示。请打开Aero特效。" & vbCrLf & Format(Now(), "yyyy-MM-dd HH:mm:ss.") & Trim(Mid(Str(Now.Millisecond / 1000 + 0.0001), 3, 3))
					NotifyIcon1.ShowBalloonTip(3000)
					AeroShutdownTipped = True
				End If
			Else
				AeroShutdownTipped = False
			End If
			LastAeroState = False
		End If
	End Sub

	Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
		FlushRadio()
	End Sub

	''' <summary>
	''' Single place that syncs the input controls with the mode radios. The RadioButton1 and
	''' RadioButton4 handlers both call it.
	''' </summary>
	Private Sub FlushRadio()
		If (RadioButton1.Checked = True) Then
			ThemedLabel1.Text = " 请输入闹铃时间："
			RadioButton4.Enabled = False
			RadioButton3.Enabled = False
			ThemedLabel34.ForeColor = Color.Gray
			ThemedLabel33.ForeColor = Color.Gray
		Else
			ThemedLabel1.Text = " 倒计时时间："
			RadioButton4.Enabled = True
			RadioButton3.Enabled = True
			ThemedLabel34.ForeColor = Color.FromArgb(0, 0, 41, 99)
			ThemedLabel33.ForeColor = Color.FromArgb(0, 0, 41, 99)

			' Entering countdown mode with neither unit chosen defaults to RadioButton4, so one
			' sub-option is always selected.
			If (RadioButton4.Checked = False And RadioButton3.Checked = False) Then
				RadioButton4.Checked = True
			End If
		End If

		' Only countdown mode with RadioButton3 relabels Button1. Every other combination restores
		' the label, hides TextBox2 and re-enables the three combo boxes.
		If (RadioButton2.Checked = True And RadioButton3.Checked = True) Then
			Button1.Text = "输入十进制秒"
			ThemedLabel15.Text = Button1.Text
		Else
			Button1.Text = "设为当前时间"
			ThemedLabel15.Text = Button1.Text
			ThemedLabel25.Visible = False
			TextBox2.Visible = False
			ComboBox1.Enabled = True
			ComboBox2.Enabled = True
			ComboBox3.Enabled = True
		End If
		' RedIt runs after every mode change, whichever branch was taken.
		RedIt()
	End Sub

	Private Sub 意见反馈ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 意见反馈ToolStripMenuItem.Click
		Dim objShell
		' Late-bound shell object; its run method opens the address with the system's default
		' handler.
		objShell = CreateObject("wscript.shell")
		objShell.run("http://forum.example/thread-htm-fid-3.html")
	End Sub

	Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
		' The label overlays the text box, so it is hidden while typing and shown again on focus
		' loss.
		ThemedLabel25.Visible = False
	End Sub

	Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
		' Only digit keys (codes 48–57) and Backspace (8) reach the box; any other typed character
		' is swallowed. This filters key presses only.
		Select Case Asc(e.KeyChar)
			Case 48 To 57
				e.Handled = False
			Case 8 '退格
				e.Handled = False
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub TextBox2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
		ThemedLabel25.Visible = True
	End Sub

	Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
		' Mirrors the entered number into the overlay label before rechecking input with RedIt.
		ThemedLabel25.Text = TextBox2.Text
		RedIt()
	End Sub

	Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
		FlushRadio()
	End Sub

	Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
		' The caption rotation runs only while the window sits entirely off-screen to the upper
		' left, where only its taskbar button is visible.
		If (Me.Location.X < 0 - Me.Width) And (Me.Location.Y < 0 - Me.Height) Then
			' TitleBarCount runs 1–45 in five bands of nine ticks. The Form11 bands are skipped
			' when Form11 is closed. For example, count 12 with Form11 closed falls through to the
			' date band.
			If TitleBarCount <= 9 Then
				If ThemedLabel23.Text <> "" Then
					Text = NextString
				Else
					Text = VersionShort
				End If
				' Taskbar progress calls are made only on OS version 6.1 or later.
				If Environment.OSVersion.Version >= New Version(6, 1) Then
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressState(Me.Handle, Windows7.DesktopIntegration.Windows7Taskbar.ThumbnailProgressState.Error)
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressValue(Me.Handle, 1, 1)
				End If
			ElseIf TitleBarCount <= 18 And My.Application.OpenForms("Form11") IsNot Nothing Then
				Text = Form11.ThemedLabel24.Text
				If Environment.OSVersion.Version >= New Version(6, 1) Then
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressState(Me.Handle, Windows7.DesktopIntegration.Windows7Taskbar.ThumbnailProgressState.Paused)
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressValue(Me.Handle, Form11.ProgressBar3.Value, 100)
				End If
			ElseIf TitleBarCount <= 27 And My.Application.OpenForms("Form11") IsNot Nothing Then
				Text = Form11.ThemedLabel25.Text
				If Environment.OSVersion.Version >= New Version(6, 1) Then
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressState(Me.Handle, Windows7.DesktopIntegration.Windows7Taskbar.ThumbnailProgressState.Normal)
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressValue(Me.Handle, Form11.ProgressBar2.Value, 100)
				End If
			ElseIf TitleBarCount <= 36 Then
				' Builds the date as month-day, then the weekday name from its third character
				' onward, then the text from Form11.GetYLDate.
				Text = Format(Now, "M-d(" & Mid(Format(Now, "dddd"), 3) & ") " & Form11.GetYLDate(Now.Year, Now.Month, Now.Day, False, 0, True))
				If Environment.OSVersion.Version >= New Version(6, 1) Then
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressState(Me.Handle, Windows7.DesktopIntegration.Windows7Taskbar.ThumbnailProgressState.Indeterminate)
				End If
			ElseIf TitleBarCount <= 45 Then
				Text = Format(Now, "HH:mm:ss ")
				If My.Application.OpenForms("Form11") IsNot Nothing Then
					' When Form11's label starts with "今日", the next two characters are appended.
					' Otherwise a date from GetTerms is formatted with two characters taken from
					' position 6 of that label.
					If Mid(Form11.ThemedLabel6.Text, 1, 2) = "今日" Then
						Text = Text & "今日" & Mid(Form11.ThemedLabel6.Text, 3, 2)
					Else
						Text = Text & Format(Form11.GetTerms(Now.Year, Form11.JieQiOrder), "d" & Mid(Form11.ThemedLabel6.Text, 6, 2))
					End If
				End If
				If Environment.OSVersion.Version >= New Version(6, 1) Then
					Windows7.DesktopIntegration.Windows7Taskbar.SetProgressState(Me.Handle, Windows7.DesktopIntegration.Windows7Taskbar.ThumbnailProgressState.Indeterminate)
				End If
			End If
		Else
			Text = VersionShort
			If Environment.OSVersion.Version >= New Version(6, 1) Then
				Windows7.DesktopIntegration.Windows7Taskbar.SetProgressState(Me.Handle, Windows7.DesktopIntegration.Windows7Taskbar.ThumbnailProgressState.NoProgress)
			End If
		End If
		TitleBarCount = TitleBarCount + 1
		' Wraps back to 1 after 45, restarting the cycle.
		If TitleBarCount > 45 Then
			TitleBarCount = 1
		End If
	End Sub

	Private Sub ThemedLabel20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemedLabel20.TextChanged
		' Assigning the placeholder raises TextChanged again. The second pass sees non-empty text,
		' so the recursion stops after one extra RedIt call.
		If ThemedLabel20.Text = "" Then
			ThemedLabel20.Text = "(未设置)"
		End If
		RedIt()
	End Sub

	''' <summary>
	''' Public entry point that lets other forms trigger ReadTask.
	''' </summary>
	Public Sub ReadForForm2()
		ReadTask()
	End Sub

	Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
		' CheckCommand runs once the window is first displayed.
		CheckCommand(sender, e)
	End Sub

	Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
		' Errors from the taskbar calls are ignored. On systems older than 6.1 the buttons keep
		' their current state.
		On Error Resume Next
		If Environment.OSVersion.Version >= New Version(6, 1) Then
			If CheckBox2.Checked = True Then
				' The overlay borrows Form15's or Form7's icon. button1s and button2s are always
				' left in opposite enabled states.
				Windows7.DesktopIntegration.Windows7Taskbar.SetTaskbarOverlayIcon(Me.Handle, Form15.Icon, "小闹钟.Net 目前已启用")
				button1s.Enabled = False
				button2s.Enabled = True
			Else
				Windows7.DesktopIntegration.Windows7Taskbar.SetTaskbarOverlayIcon(Me.Handle, Form7.Icon, "小闹钟.Net 目前已禁用")
				button1s.Enabled = True
				button2s.Enabled = False
			End If
		End If
	End Sub

	Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
		HorizontalPanel2.Enabled = CheckBox3.Checked
		' Enabling the option with neither radio selected defaults to RadioButton6. Disabling it
		' clears TReadOrder(0).
		If (CheckBox3.Checked = True) And (RadioButton6.Checked = False And RadioButton5.Checked = False) Then RadioButton6.Checked = True
		If CheckBox3.Checked = False Then TReadOrder(0) = Nothing
	End Sub

	Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
		Dim DiaResult As Integer
		Dim diaPicture As New OpenFileDialog
		diaPicture.Filter = "图片文件|*.bmp;*.jpg;*.png;*.gif;*.tif;*.tiff;*.dib;"
		diaPicture.FilterIndex = 1
		If ThemedLabel27.Text <> "" And ThemedLabel27.Text <> "(默认)" Then
			diaPicture.FileName = ThemedLabel27.Text
		End If
		DiaResult = diaPicture.ShowDialog
		' ShowDialog's result is accepted as OK or Yes. Any other result counts as cancel.
		If DiaResult = DialogResult.OK Or DiaResult = DialogResult.Yes Then
			ThemedLabel27.Text = diaPicture.FileName
			PicturePath(0) = ThemedLabel27.Text
		Else
			' Cancelling while a custom picture is set offers to revert to the "(默认)" placeholder,
			' which is stored in PicturePath(0) like a real path.
			If ThemedLabel27.Text <> "" And ThemedLabel27.Text <> "(默认)" Then
				If TaskDialog.Show("是否设置为默认图片？", "取消选择", "是否设置为默认图片？" & vbCrLf & "点是设置为默认图片，点否保持当前设置。", TaskDialogButton.Yes Or TaskDialogButton.No, TaskDialogIcon.SecurityWarning) = Result.Yes Then
					ThemedLabel27.Text = "(默认)"
					PicturePath(0) = ThemedLabel27.Text
				End If
			End If
		End If
	End Sub

	Public Sub TellTip(ByVal TipText As String)
		SpeechText = TipText
		' Always uses the first installed voice. The asynchronous flag returns at once, so the UI
		' is not blocked while speaking.
		MyVoice.Voice = MyVoice.GetVoices.Item(0)
		MyVoice.Speak(SpeechText, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
	End Sub

	Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
		' Both radio handlers run the same two checks, so TReadOrder(0) ends as 1 for RadioButton6
		' or 2 for RadioButton5, whichever event fires.
		If RadioButton6.Checked = True Then TReadOrder(0) = 1
		If RadioButton5.Checked = True Then TReadOrder(0) = 2
	End Sub

	Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
		If RadioButton6.Checked = True Then TReadOrder(0) = 1
		If RadioButton5.Checked = True Then TReadOrder(0) = 2
	End Sub

	Private Sub 帮助主题ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助主题ToolStripMenuItem.Click
		帮助主题HToolStripMenuItem_Click(sender, e)
	End Sub

	Private Sub 窗口透明度设置TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 窗口透明度设置TToolStripMenuItem.Click
		Form16.Show()
	End Sub

	Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
		' Flips the format Timer4 uses for the next-alarm text.
		DisplayStyle = Not DisplayStyle
	End Sub

End Class
