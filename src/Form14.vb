''' <summary>
''' Shows a read-only summary of the settings held on Form13 (monitored process, time with its unit,
''' and whether the process is ended automatically) on a glass-backed form that pulls focus back
''' whenever it loses it, until the button closes it.
''' </summary>
Public Class Form14

    Private Sub Form14_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Reactivating on every Deactivate keeps this form in front while it is open.
        Activate()
    End Sub

    Private Sub Form14_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Form1.SetColor(sender)
        ThemedLabel1.ForeColor = Color.Red
        ' Glass painting and drag-to-move on glass are given the same margins, so the painted area
        ' is also the draggable area.
        VistaControls.Dwm.GlassHelper.HandleBackgroundPainting(Me, New VistaControls.Dwm.Margins(Me.Width, 0, Me.ClientSize.Height, 0))
        VistaControls.Dwm.DwmManager.EnableGlassSheet(Me)
        VistaControls.Dwm.GlassHelper.HandleFormMovementOnGlass(Me, New VistaControls.Dwm.Margins(Me.Width, 0, Me.ClientSize.Height, 0))
        ThemedLabel2.Text = "已监视进程：" & Form13.Process1
        ThemedLabel4.Text = "时间：" & Form13.Time1 & Form13.Unit1
        ThemedLabel5.Text = ""
        ' IsEnd1 only picks the prefix character; the next line appends the shared suffix.
        If Form13.IsEnd1 = False Then ThemedLabel5.Text = "未" Else ThemedLabel5.Text = "已"
        ThemedLabel5.Text &= "自动结束进程"
    End Sub

    Public Sub Form14_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
