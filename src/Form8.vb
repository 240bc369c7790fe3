Imports VistaControls.Dwm

''' <summary>
''' Toolbox launcher. Opens the tools that have no other opener: the date calculator (Form9), the
''' stopwatch (Form12) and the game-time reminder (Form13).
''' </summary>
Public Class Form8

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.SetColor(sender)
        Button1.ForeColor = Color.Black
        Button2.ForeColor = Button1.ForeColor
        Button3.ForeColor = Button1.ForeColor
        ' The same margins as Form1's Aero restore; keep them in step with Form8_Paint.
        DwmManager.EnableGlassFrame(Me, New Margins(10, 10, Me.ClientSize.Height - 100, 10))
        GlassHelper.HandleFormMovementOnGlass(Me, New Margins(9999, 0, 9999, 0))
    End Sub

    Public Sub Form8_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        With e.Graphics
            ' Black shows the glass; only the 90-px band above the bottom edge stays opaque.
            .FillRectangle(Brushes.Black, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height - 100)
            .FillRectangle(Brushes.Black, Me.ClientSize.Width - 10, 0, 10, Me.ClientSize.Height)
            .FillRectangle(Brushes.Black, 0, Me.ClientSize.Height - 10, Me.ClientSize.Width, 10)
            .FillRectangle(Brushes.Black, 0, 0, 10, Me.ClientSize.Height)
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form9.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form12.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form13.Show()
    End Sub
End Class
