' Decides how the main window shuts down and provides two helpers. FormClosing reads RealClose and
' CloseMode to cancel a close, turn it into hiding, block it while an alarm prompt is open, or let
' it through after closing the secondary forms. Once a close succeeds, FormClosed force-kills the
' process tree. ReduceMemory re-applies the working-set limit twice a second, and SetColor
' recolours a container's direct children.
Imports System.Threading
Imports VistaControls.Button
Imports VistaControls.CheckBox
Imports VistaControls.ComboBox
Imports VistaControls.ComboBox.ImageComboBox
Imports VistaControls.ProgressBar
Imports VistaControls.TextBox
Imports VistaControls.TaskDialog
Imports System.Windows
Imports System.Windows.Forms
Imports VistaControls.ThemeText
Imports Windows7
Imports Windows7.DesktopIntegration
Imports Windows7.DesktopIntegration.WindowsForms
Imports System.Drawing
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "


    '注意: 以下 Form1 是 Windows 窗体设计器所必需的。
    '可以使用 Windows 窗体设计器修改 Form1。
    '不要使用代码编辑器修改它。
#End Region

    ''' <summary>
    ''' Never returns unless the assignment throws, so calling it on the UI thread would freeze the
    ''' form.
    ''' </summary>
    Sub ReduceMemory()
        Do
            Dim Mem As Process = Process.GetCurrentProcess
            Try
                Mem.MaxWorkingSet = Mem.MaxWorkingSet
            Catch ex As System.ComponentModel.Win32Exception
                Exit Sub ' the system keeps no working-set limit to trim (Mono)
            End Try
            Mem.Dispose()
            System.Threading.Thread.Sleep(500)
        Loop
    End Sub


    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' /f forces termination and /t also ends child processes, so the program exits even if
        ' other threads or forms are still running.
        Shell("taskkill /f /pid " & Process.GetCurrentProcess.Id & " /t")
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With RealClose 0 the result depends on CloseMode, 1 allows the close unless an alarm
        ' prompt is open, and any other value closes every secondary form.
        If RealClose = 0 Then
            ' Neither CloseMode branch runs for values other than 0 or 1, so e.Cancel stays False
            ' and the form closes without a prompt.
            If CloseMode = 0 Then
                If Form2.IAmOpened = False And Application.OpenForms("Form2") Is Nothing And Application.OpenForms("Form13") Is Nothing And Application.OpenForms("Form14") Is Nothing Then
                    Dim result As VistaControls.TaskDialog.Result = VistaControls.TaskDialog.TaskDialog.Show("是否要退出小闹钟？", "退出确认", "点击""是""关闭，点击""否""返回，点击""取消""最小化到托盘。", VistaControls.TaskDialog.TaskDialogButton.Yes Or VistaControls.TaskDialog.TaskDialogButton.No Or VistaControls.TaskDialog.TaskDialogButton.Cancel, VistaControls.TaskDialog.TaskDialogIcon.SecurityWarning)
                    ' Yes leaves e.Cancel False, so the close goes on to FormClosed.
                    If result = VistaControls.TaskDialog.Result.No Then
                        e.Cancel = True
                    End If
                    If result = VistaControls.TaskDialog.Result.Cancel Then
                        e.Cancel = True
                        Me.Hide()
                    End If
                Else
                    VistaControls.TaskDialog.TaskDialog.Show("请先关闭闹铃提示", "提示", "您还有闹铃提示未关闭，请先关闭！！", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
                    e.Cancel = True
                End If
            End If
            If CloseMode = 1 Then
                e.Cancel = True
                Me.Hide()
            End If
        ElseIf RealClose = 1 Then
            ' Is and = share precedence and bind left to right, so this tests whether Form2 is
            ' open or reports itself open.
            If Application.OpenForms("Form2") Is Nothing = False Or Form2.IAmOpened = True Then
                VistaControls.TaskDialog.TaskDialog.Show("请先关闭闹铃提示", "提示", "您还有闹铃提示未关闭，请先关闭！！", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
                e.Cancel = True
            End If
        Else
            ' e.Cancel is never set on this path, so the main form closes after forms 2 to 19.
            Form2.RealClose = 1
            Form2.Close()
            Form3.Close()
            Form4.Close()
            Form5.Close()
            Form6.Close()
            Form7.Close()
            Form8.Close()
            Form9.Close()
            Form10.Close()
            Form11.Close()
            Form12.Close()
            Form13.Close()
            Form14.Close()
            Form15.Close()
            Form16.Close()
            Form17.Close()
            Form18.Close()
            Form19.Close()
        End If
    End Sub

    Sub SetColor(ByVal sender As Object)
        Dim ctrl As System.Windows.Forms.Control
        ' sender is late bound and must expose Controls; only direct children are recolored, not
        ' nested ones. The colour is opaque: Windows drops the alpha when it draws text, Mono
        ' would draw the lists' text invisible.
        For Each ctrl In sender.Controls
            ctrl.ForeColor = Color.FromArgb(255, 0, 41, 99)
        Next
    End Sub

End Class
