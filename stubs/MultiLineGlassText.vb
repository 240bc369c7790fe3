' ---- stubs/MultiLineGlassText.vb
' Stand-in for the MultiLineGlassText library, which draws several lines of themed text on a
' window's glass: here the lines are drawn straight onto the window in the given bounds.
Namespace Global.MultiLineGlassText
    Public NotInheritable Class ShowGlass
        ' Draws text (lines split on CR LF or LF) into bounds on the window hwnd, over the window's
        ' background. glowSize and flags of the original (glow, DrawThemeTextEx options) have no
        ' meaning without a compositor.
        Public Shared Sub DrawMultiLineThemeText(ByVal hwnd As System.IntPtr, ByVal text As String, ByVal font As System.Drawing.Font, ByVal bounds As System.Drawing.Rectangle, ByVal glowSize As Integer, ByVal flags As Integer)
            Dim c = System.Windows.Forms.Control.FromHandle(hwnd)
            If c Is Nothing Then Return
            Using g = c.CreateGraphics(), back As New SolidBrush(c.BackColor)
                g.FillRectangle(back, bounds)
                Dim y = bounds.Top
                For Each line In (text & "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                    TextRenderer.DrawText(g, line, font, New Rectangle(bounds.Left, y, bounds.Width, bounds.Bottom - y), Color.FromArgb(255, c.ForeColor), TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine)
                    y += font.Height
                Next
            End Using
        End Sub
    End Class
End Namespace
