' ---- stubs/MultiLineGlassText.vb
' Stand-in for the MultiLineGlassText library, which draws several lines of themed text on a
' window's glass: here the lines are drawn onto the window itself, in the window's ForeColor.
Namespace Global.MultiLineGlassText
    Public NotInheritable Class ShowGlass
        ' The texts drawn on each window, by bounds: the window paints them again on each repaint
        ' (a later text in the same bounds replaces the earlier one).
        Private Shared ReadOnly Drawn As New Dictionary(Of Control, Dictionary(Of Rectangle, Action(Of Graphics)))

        ' Draws text (lines split on CR LF or LF) into bounds on the window hwnd. glowSize and flags
        ' of the library (the glow and the theme-text options) mean nothing without a compositor.
        Public Shared Sub DrawMultiLineThemeText(ByVal hwnd As System.IntPtr, ByVal text As String, ByVal font As System.Drawing.Font, ByVal bounds As System.Drawing.Rectangle, ByVal glowSize As Integer, ByVal flags As Integer)
            Dim c = Control.FromHandle(hwnd)
            If c Is Nothing Then Return
            If Not Drawn.ContainsKey(c) Then
                Drawn(c) = New Dictionary(Of Rectangle, Action(Of Graphics))
                AddHandler c.Paint, Sub(sender, e)
                                        For Each draw In Drawn(c).Values
                                            draw(e.Graphics)
                                        Next
                                    End Sub
                AddHandler c.Disposed, Sub() Drawn.Remove(c)
            End If
            Dim lines = (text & "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            Drawn(c)(bounds) = Sub(g)
                                   For i = 0 To lines.Length - 1
                                       TextRenderer.DrawText(g, lines(i), font, New Rectangle(bounds.Left, bounds.Top + i * font.Height, bounds.Width, font.Height), Color.FromArgb(255, c.ForeColor), TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine)
                                   Next
                               End Sub
            c.Invalidate(bounds)
        End Sub
    End Class
End Namespace
