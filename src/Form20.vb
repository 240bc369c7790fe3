Imports VistaControls.Dwm
Public Class Form20
    ' Boot-time notice: Form1_Load puts " N 分 M 秒" into ThemedLabel1 after Show; it closes
    ' itself after Timer1's few seconds, or on a click.
    Private Sub Form20_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DwmManager.EnableGlassSheet(Me)
        Timer1.Enabled = True
    End Sub

    Private Sub Form20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, ThemedLabel1.Click, ThemedLabel2.Click, Timer1.Tick
        Me.Close()
    End Sub
End Class
