Option Explicit On

Imports MultiLineGlassText.MultiLineGlassText

Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports Microsoft.Samples
Imports Microsoft.Samples.Win32.User32P
Imports System.Math
Imports System.Web

Imports VistaControls.Dialog
Imports VistaControls.TaskDialog
Imports VistaControls.Option
Imports VistaControls.TextBox
Imports VistaControls.ThemeText
Imports VistaControls.Button
Imports VistaControls.ProgressBar
Imports VistaControls.Sys

Imports SpeechLib
Imports WMPLib

Imports System.Windows.Shell
Imports Microsoft.Win32

Imports Windows7.DesktopIntegration
Imports Windows7.DesktopIntegration.WindowsAPICodePack

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handlers here drive the status label ThemedLabel5 and switch Form1 between a compact and an
    ''' expanded layout. Timer8 keeps writing the current date and time into the label. Hovering
    ''' over TextBox4 or any of the three progress bars calls ShowTip and puts a hint in that label.
    ''' Clicking any progress bar resizes the form and shifts a fixed set of controls by fixed
    ''' offsets. In both the click and the hover handler, a form height below 200 means compact
    ''' mode, so the hover hint always names what the next click will do.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        ThemedLabel5.ForeColor = Color.FromArgb(0, 0, 41, 99)
        ThemedLabel5.Text = "  " & Format(Now, "yyyy") & "年" & Format(Now, "m") & " " & Format(Now, "dddd") & " " & Format(Now, "HH") & ":" & Format(Now, "mm") & ":" & Format(Now, "ss")
    End Sub
    Private Sub TextBox4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.MouseHover
        ShowTip()

        ' Timer8 rewrites this label on every tick, so the hint shows only until the next tick.
        ThemedLabel5.Text = "  此处填写自定义闹铃提示语。"
    End Sub
    Private Sub ProgressBar3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressBar3.Click, ProgressBar2.Click, ProgressBar1.Click
        ' Index 0 moves controls down, 1 moves the right-hand controls and widens the progress
        ' bars, 2 widens ThemedLabel5, 3 widens ThemedLabel23 and Button6, and 4 moves the combo
        ' boxes and their labels.
        Dim Move_(4) As Integer
        Move_(0) = 100
        Move_(1) = 57
        Move_(2) = 28
        Move_(3) = 29
        Move_(4) = 32

        ' The expand branch adds 100 to the height, so a compact height of 155 becomes 255 and the
        ' next click takes the collapse branch.
        If Me.Height < 200 Then
            Me.Height += Move_(0)
            Me.Width = 450

            ThemedLabel23.Top += Move_(0)
            ThemedLabel16.Top += Move_(0)
            ThemedLabel17.Top += Move_(0)
            Button3.Top += Move_(0)
            Button2.Top += Move_(0)
            ThemedLabel5.Top += Move_(0)
            Button6.Top += Move_(0)
            ProgressBar1.Top += Move_(0)
            ProgressBar2.Top += Move_(0)
            ProgressBar3.Top += Move_(0)

            Button1.Left += Move_(1)
            ThemedLabel15.Left += Move_(1)
            Button3.Left += Move_(1)
            ThemedLabel17.Left += Move_(1)

            ProgressBar1.Width += Move_(1)
            ProgressBar2.Width += Move_(1)
            ProgressBar3.Width += Move_(1)

            CheckBox2.Left += Move_(1)
            ThemedLabel26.Left += Move_(1)


            ThemedLabel5.Width += Move_(2)
            ThemedLabel23.Width += Move_(3)
            Button6.Width += Move_(3)

            ThemedLabel12.Left += Move_(4)
            ThemedLabel13.Left += Move_(4)
            ThemedLabel14.Left += Move_(4)
            ComboBox1.Left += Move_(4)
            ComboBox2.Left += Move_(4)
            ComboBox3.Left += Move_(4)

            GroupBox3.Visible = True
        Else
            ' The form size is set to fixed values here, while every control is moved back by
            ' exactly the offset the expand branch added, so an expand followed by a collapse
            ' returns each control to where it started.
            Me.Width = 393
            Me.Height = 155

            ThemedLabel23.Top -= Move_(0)
            ThemedLabel16.Top -= Move_(0)
            ThemedLabel17.Top -= Move_(0)
            Button3.Top -= Move_(0)
            Button2.Top -= Move_(0)
            ThemedLabel5.Top -= Move_(0)
            Button6.Top -= Move_(0)
            ProgressBar1.Top -= Move_(0)
            ProgressBar2.Top -= Move_(0)
            ProgressBar3.Top -= Move_(0)

            Button1.Left -= Move_(1)
            ThemedLabel15.Left -= Move_(1)
            Button3.Left -= Move_(1)
            ThemedLabel17.Left -= Move_(1)

            ProgressBar1.Width -= Move_(1)
            ProgressBar2.Width -= Move_(1)
            ProgressBar3.Width -= Move_(1)

            CheckBox2.Left -= Move_(1)
            ThemedLabel26.Left -= Move_(1)


            ThemedLabel5.Width -= Move_(2)
            ThemedLabel23.Width -= Move_(3)
            Button6.Width -= Move_(3)

            ThemedLabel12.Left -= Move_(4)
            ThemedLabel13.Left -= Move_(4)
            ThemedLabel14.Left -= Move_(4)
            ComboBox1.Left -= Move_(4)
            ComboBox2.Left -= Move_(4)
            ComboBox3.Left -= Move_(4)

            ' GroupBox3 holds the detailed settings, so it is shown only in the expanded layout.
            GroupBox3.Visible = False
        End If
    End Sub
    Private Sub ProgressBar1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressBar3.MouseHover, ProgressBar2.MouseHover, ProgressBar1.MouseHover
        ShowTip()

        If Me.Height < 200 Then
            ThemedLabel5.Text = "  点击进入详细设置。"
        Else
            ThemedLabel5.Text = "  点击返回简洁模式。"
        End If

    End Sub

End Class
