' Lets the user choose Form1's opacity with a slider. On load the slider is set from
' Form1.Opacity, and each scroll relabels the percentage, adding a warning at low values. Button2
' writes the value back to Form1 and closes this form.
Imports System.Windows.Forms.Form
Imports VistaControls.Dwm

Public Class Form16

    Private Sub Form16_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Form1.SetColor(sender)
        ThemedLabel2.ForeColor = Color.Red
        ' A left margin of the full width and a top margin of the full client height cover the
        ' whole client area, and the same margins are passed to both painting and movement
        ' handling.
        GlassHelper.HandleBackgroundPainting(Me, New Margins(Width, 0, ClientSize.Height, 0))
        DwmManager.EnableGlassSheet(Me)
        GlassHelper.HandleFormMovementOnGlass(Me, New Margins(Width, 0, ClientSize.Height, 0))
        ' Opacity 0.85 becomes 85, shown as 15% transparent. The slider only accepts 1 to 100, so
        ' an opacity that rounds below 1 (under 0.005) throws here.
        TrackBar1.Value = CInt(Form1.Opacity * 100)
        ' This is the same label chain as in TrackBar1_Scroll, so change both together: 100 reads
        ' fully opaque, 20 to 99 show only the transparency, 1 to 19 add a may-become-invisible
        ' warning (15 shows 85%透明 plus the warning), and 0 gives the strongest warning.
        If TrackBar1.Value = 100 Then
            ThemedLabel1.Text = "完全不透明"
            ThemedLabel2.Text = ""
        ElseIf TrackBar1.Value > 19 Then
            ThemedLabel1.Text = (100 - TrackBar1.Value) & "%透明"
            ThemedLabel2.Text = ""
        ElseIf TrackBar1.Value > 0 Then
            ThemedLabel1.Text = (100 - TrackBar1.Value) & "%透明"
            ThemedLabel2.Text = "警告：" & ThemedLabel1.Text & " 可能会导致窗口看不见！"
        Else
            ThemedLabel1.Text = "完全透明"
            ThemedLabel2.Text = "警告：" & ThemedLabel1.Text & "会导致窗口看不见！请谨慎使用！"
        End If
    End Sub

    Public Sub Form16_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    End Sub

    Private Sub TrackBar1_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar1.Scroll
        ' This mirrors the chain in Form16_Load so the labels follow the slider while it moves.
        If TrackBar1.Value = 100 Then
            ThemedLabel1.Text = "完全不透明"
            ThemedLabel2.Text = ""
        ElseIf TrackBar1.Value > 19 Then
            ThemedLabel1.Text = (100 - TrackBar1.Value) & "%透明"
            ThemedLabel2.Text = ""
        ElseIf TrackBar1.Value > 0 Then
            ThemedLabel1.Text = (100 - TrackBar1.Value) & "%透明"
            ThemedLabel2.Text = "警告：" & ThemedLabel1.Text & " 可能会导致窗口看不见！"
        Else
            ThemedLabel1.Text = "完全透明"
            ThemedLabel2.Text = "警告：" & ThemedLabel1.Text & "会导致窗口看不见！请谨慎使用！"
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Only a value of 0 asks for confirmation; any other value is applied directly as
        ' value/100, so 40 sets opacity 0.4.
        If TrackBar1.Value = 0 Then
            If VistaControls.TaskDialog.TaskDialog.Show("完全透明会导致窗口看不见", "警告", "警告：完全透明会导致窗口看不见！请谨慎使用！" & vbNewLine & "仍要继续应用此设置吗？", VistaControls.TaskDialog.TaskDialogButton.Yes Or VistaControls.TaskDialog.TaskDialogButton.No, VistaControls.TaskDialog.TaskDialogIcon.SecurityWarning) = VistaControls.TaskDialog.Result.Cancel Then
                Form1.Opacity = TrackBar1.Value / 100
            End If
        Else
            Form1.Opacity = TrackBar1.Value / 100
        End If
        ' This runs whatever the dialog returned, so the form closes even when the opacity is left
        ' unchanged.
        Me.Close()
    End Sub

End Class
