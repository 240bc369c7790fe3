Option Explicit On

Imports System.Web
Imports System.Net

Imports VistaControls.TaskDialog

''' <summary>
''' Form10 synchronizes the system clock with a web page's time as soon as the form loads, and then
''' closes itself. After the user confirms, it downloads the page, cuts the date and time out of the
''' page text, and adds the seconds spent parsing. It then sets the system date and time. Each
''' outcome is reported through a task dialog and a balloon tip on Form1's tray icon. When no
''' network is available, execution falls through to the failure report.
''' </summary>
Public Class Form10

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The empty branch continues past End If to the er label, so having no network reports the
        ' same failure as a runtime error.
        If My.Computer.Network.IsAvailable = False Then

        Else
            Dim ButtonClicked As VistaControls.TaskDialog.Result = TaskDialog.Show("欢迎使用小闹钟\网络对时功能.Net by 示例作者", "欢迎使用网络对时功能", "在Windows Vista或以上版本操作系统使用，请以管理员身份运行该程序或关闭UAC功能。" & vbLf + vbCr + "确实要开始对时吗？", VistaControls.TaskDialog.TaskDialogButton.Yes Or VistaControls.TaskDialog.TaskDialogButton.No, VistaControls.TaskDialog.TaskDialogIcon.SecurityShieldBlue)

            If ButtonClicked = Result.Yes Then
                Form1.NotifyIcon1.BalloonTipTitle = "网络对时.Net之绝杀劳力士 正在为您对时"
                ' The millisecond suffix turns, for example, 100 ms into 0.1001, then into "100".
                ' Adding 0.0001 keeps the trailing zeros that Mid would otherwise lose.
                Form1.NotifyIcon1.BalloonTipText = "小闹钟\网络对时功能 现正在为您对时，期间程序可能出现假死（对时期间无法闹铃），请耐心等待！" & vbCrLf & Format(Now, "yyyy-MM-dd HH:mm:ss.") + Trim(Mid((Now.Millisecond / 1000 + 0.0001), 3, 3))
                Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                Form1.NotifyIcon1.ShowBalloonTip(3000)

                ' Error trapping starts here, so a failure to download, parse or set the clock
                ' jumps to er. Errors raised before this line are not caught.
                On Error GoTo er
                Dim getbytes() As Byte
                Dim altogethertext, timeDate, timeHour, timeMinite, timeSecond As String
                Dim downloader As WebClient
                downloader = New WebClient '创建 WebClient 对象
                getbytes = downloader.DownloadData("http://www.time.ac.cn/stime.asp") '把网站上的数据读到内存中，getbytes中
                downloader.Dispose()

                ' The current second is recorded after the download, so only time spent from here
                ' to the clock update is compensated.
                Dim tempSecond As Integer = Now.Second

                ' Encoding.Default is the machine's ANSI code page, which must match the page's
                ' encoding for the Chinese markers to be found.
                altogethertext = System.Text.Encoding.Default.GetString(getbytes) '把内存中的数据转换成字符串

                '读取网络时间
                timeDate = Mid(altogethertext, altogethertext.IndexOf("document.write('20") + 17, altogethertext.IndexOf("日');") - altogethertext.IndexOf("document.write('20") - 15)
                ' IndexOf is zero-based but Mid is one-based, so adding 11 starts just after the
                ' ten-character marker. Two characters are taken.
                timeHour = Mid(altogethertext, altogethertext.IndexOf("var hrs = ") + 11, 2)
                timeMinite = Mid(altogethertext, altogethertext.IndexOf("var min = ") + 11, 2)
                timeSecond = Mid(altogethertext, altogethertext.IndexOf("var sec = ") + 11, 2)

                timeDate = timeDate + timeHour + ":"
                timeDate = timeDate + timeMinite + ":"
                timeDate = timeDate + timeSecond

                Dim tempa1, tempa2 As String()
                ' The text "Y年M月D日hh:mm:ss" is rebuilt by successive splits into "Y-M-D hh:mm:ss",
                ' which Convert.ToDateTime can parse.
                tempa1 = Split(timeDate, "年")
                tempa2 = Split(tempa1(1), "月")
                timeDate = tempa1(0) & "-" & tempa2(0) & "-"

                tempa1 = Split(tempa2(1), "日")
                tempa2 = Split(tempa1(1), ":")
                timeDate = timeDate & tempa1(0) & " "

                timeDate = timeDate & tempa2(0) & ":" & tempa2(1) & ":" & tempa2(2)

                Dim tempTime As DateTime = Convert.ToDateTime(timeDate)
                ' The elapsed seconds wrap within a minute: starting at 58 and ending at 3 gives
                ' (3 - 58 + 60) Mod 60 = 5.
                tempSecond = (Now.Second - tempSecond + 60) Mod 60
                tempTime = DateAdd(DateInterval.Second, tempSecond, tempTime)
                timeDate = Format(tempTime, "yyyy-MM-dd HH:mm:ss")
                ' Assigning Today and TimeOfDay changes the system clock. Without sufficient
                ' rights this raises an error and jumps to er.
                Today = timeDate
                TimeOfDay = timeDate

                TaskDialog.Show("对时成功！", "网络对时.Net之绝杀劳力士 by 示例作者", "恭喜您，网络对时成功。" & vbLf + vbCr & "感谢使用网络对时.Net之绝杀劳力士。", , VistaControls.TaskDialog.TaskDialogIcon.SecuritySuccess)
                Form1.NotifyIcon1.BalloonTipTitle = "对时成功！"
                Form1.NotifyIcon1.BalloonTipText = "恭喜您，网络对时成功。" & vbLf + vbCr & "感谢使用网络对时.Net之绝杀劳力士。" & vbCrLf & Format(Now, "yyyy-MM-dd HH:mm:ss.") + Trim(Mid((Now.Millisecond / 1000 + 0.0001), 3, 3))
                Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                Form1.NotifyIcon1.ShowBalloonTip(3000)
            Else
                TaskDialog.Show("对时已被用户取消", "网络对时.Net之绝杀劳力士 by 示例作者", "对时已被用户取消。" & vbLf + vbCr & "感谢使用网络对时.Net之绝杀劳力士。", , VistaControls.TaskDialog.TaskDialogIcon.SecurityShieldGray)
                Form1.NotifyIcon1.BalloonTipTitle = "对时已被用户取消。"
                Form1.NotifyIcon1.BalloonTipText = "对时已被用户取消。" & vbLf + vbCr & "感谢使用网络对时.Net之绝杀劳力士。" & vbCrLf & Format(Now, "yyyy-MM-dd HH:mm:ss.") + Trim(Mid((Now.Millisecond / 1000 + 0.0001), 3, 3))
                Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Form1.NotifyIcon1.ShowBalloonTip(3000)
            End If

            ' This skips the failure report, so both the success and cancel paths go straight to
            ' closing the form.
            GoTo eend
        End If

er:
        TaskDialog.Show("无法同步系统时间", "网络对时.Net之绝杀劳力士 by 示例作者", "无法同步系统时间，请检查您的网络连接，或者询问管理员提升您的权限。", , VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
        Form1.NotifyIcon1.BalloonTipTitle = "无法同步系统时间。"
        Form1.NotifyIcon1.BalloonTipText = "无法同步系统时间，请检查您的网络连接，或者询问管理员提升您的权限。" & vbCrLf & Format(Now, "yyyy-MM-dd HH:mm:ss.") + Trim(Mid((Now.Millisecond / 1000 + 0.0001), 3, 3))
        Form1.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
        Form1.NotifyIcon1.ShowBalloonTip(3000)

eend:
        Me.Close()
    End Sub
End Class
