' ---- stubs/VistaControls.vb
' Stand-in for the VistaControls library (Vista/Windows 7 themed controls, DWM glass and the
' TaskDialog), written from the program's callers. The controls derive from their Windows Forms
' counterparts and draw themselves; the glass calls do nothing (there is no compositor here); the
' TaskDialog is a modal Form with the requested icon and buttons.
Namespace Global.VistaControls
    Public Class Button
        Inherits System.Windows.Forms.Button
        Public Property ShowShield As Boolean
    End Class
    ' A button with its text at the top and the Note drawn under it.
    Public Class CommandLink
        Inherits System.Windows.Forms.Button
        Private _note As String
        Public Sub New()
            TextAlign = ContentAlignment.TopLeft
            Padding = New Padding(6, 4, 6, 4)
        End Sub
        Public Property Note As String
            Get
                Return _note
            End Get
            Set(ByVal value As String)
                _note = value
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _note = "" Then Return
            Dim r As New Rectangle(Padding.Left + 3, Padding.Top + Font.Height + 6, Width - Padding.Horizontal - 6, Height - Padding.Top - Font.Height - 8)
            TextRenderer.DrawText(e.Graphics, _note, Font, r, If(Enabled, SystemColors.GrayText, SystemColors.InactiveCaptionText), TextFormatFlags.WordBreak Or TextFormatFlags.NoPrefix)
        End Sub
    End Class
    Public Class TextBox
        Inherits System.Windows.Forms.TextBox
    End Class
    Public Class ProgressBar
        Inherits System.Windows.Forms.ProgressBar
        Public Enum States
            Normal
            [Error]
        End Enum
        Public Property ProgressState As States
    End Class
    Public Class HorizontalPanel
        Inherits System.Windows.Forms.Panel
    End Class
End Namespace
Namespace Global.VistaControls.ThemeText
    ' A label drawn on glass: its Text in the RGB of ForeColor (the program gives the glass colour
    ' alpha 0), aligned by TextAlign/TextAlignVertical, over the parent's background.
    Public Class ThemedLabel
        Inherits System.Windows.Forms.Control
        Private _align As HorizontalAlignment
        Private _valign As System.Windows.Forms.VisualStyles.VerticalAlignment
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.Transparent
        End Sub
        Public Property TextAlign As HorizontalAlignment
            Get
                Return _align
            End Get
            Set(ByVal value As HorizontalAlignment)
                _align = value
                Invalidate()
            End Set
        End Property
        Public Property TextAlignVertical As System.Windows.Forms.VisualStyles.VerticalAlignment
            Get
                Return _valign
            End Get
            Set(ByVal value As System.Windows.Forms.VisualStyles.VerticalAlignment)
                _valign = value
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
        Protected Overrides Sub OnForeColorChanged(ByVal e As EventArgs)
            MyBase.OnForeColorChanged(e)
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim flags = TextFormatFlags.WordBreak Or
                {TextFormatFlags.Left, TextFormatFlags.Right, TextFormatFlags.HorizontalCenter}(_align) Or
                {TextFormatFlags.Top, TextFormatFlags.Bottom, TextFormatFlags.VerticalCenter}(_valign)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, Color.FromArgb(255, ForeColor), SystemColors.GrayText), flags)
            PassClicksThrough()
        End Sub

        ' The glass label lets the mouse through to a control it lies over (the designers lay
        ' labels over the menu bar, text boxes and buttons). Under Mono each control is its own X11
        ' window that would swallow the clicks, so the label's window gets an X input shape that
        ' leaves out the parts over visible siblings behind it (checked at each paint, set when it
        ' changes). Elsewhere (no Mono, no X) nothing.
        Private _shape As String
        <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)>
        Private Structure XRectangle
            Public X, Y As Short
            Public Width, Height As UShort
        End Structure
        <System.Runtime.InteropServices.DllImport("libXext.so.6")>
        Private Shared Sub XShapeCombineRectangles(ByVal display As IntPtr, ByVal window As IntPtr, ByVal kind As Integer, ByVal x As Integer, ByVal y As Integer, ByVal rects As XRectangle(), ByVal count As Integer, ByVal op As Integer, ByVal ordering As Integer)
        End Sub
        <System.Runtime.InteropServices.DllImport("libX11.so.6")>
        Private Shared Function XFlush(ByVal display As IntPtr) As Integer
        End Function
        Private Sub PassClicksThrough()
            Try
                Dim forms = GetType(System.Windows.Forms.Control).Assembly
                Dim x11 = forms.GetType("System.Windows.Forms.XplatUIX11")
                If x11 Is Nothing OrElse Parent Is Nothing Then Return
                Dim display = CType(x11.GetField("DisplayHandle", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), IntPtr)
                If display = IntPtr.Zero Then Return
                Dim hwnd = forms.GetType("System.Windows.Forms.Hwnd").GetMethod("ObjectFromHandle").Invoke(Nothing, {Handle})
                Dim window = CType(hwnd.GetType().GetProperty("WholeWindow").GetValue(hwnd, Nothing), IntPtr)
                Dim area As New Region(ClientRectangle)
                For i = Parent.Controls.GetChildIndex(Me) + 1 To Parent.Controls.Count - 1
                    Dim c = Parent.Controls(i)
                    If c.Visible Then area.Exclude(New Rectangle(c.Left - Left, c.Top - Top, c.Width, c.Height))
                Next
                Dim rects = area.GetRegionScans(New Drawing2D.Matrix()).Select(Function(r) New XRectangle With {.X = CShort(r.X), .Y = CShort(r.Y), .Width = CUShort(r.Width), .Height = CUShort(r.Height)}).ToArray()
                Dim key = window.ToString() & String.Concat(rects.Select(Function(r) String.Format(" {0},{1},{2},{3}", r.X, r.Y, r.Width, r.Height)))
                If key = _shape Then Return
                XShapeCombineRectangles(display, window, 2, 0, 0, rects, rects.Length, 0, 0) ' ShapeInput, ShapeSet, Unsorted
                XFlush(display)
                _shape = key
            Catch
            End Try
        End Sub
    End Class
End Namespace
Namespace Global.VistaControls.Dwm
    Public Structure Margins
        Public Left, Right, Top, Bottom As Integer
        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Structure
    ' Glass needs the desktop compositor, which does not exist here: the forms keep their own
    ' background.
    Public NotInheritable Class DwmManager
        Public Shared Sub EnableGlassSheet(ByVal form As System.Windows.Forms.Form)
        End Sub
        Public Shared Sub EnableGlassFrame(ByVal form As System.Windows.Forms.Form, ByVal margins As Margins)
        End Sub
        Public Shared Sub EnableBlurBehind(ByVal form As System.Windows.Forms.Form)
        End Sub
    End Class
    Public NotInheritable Class GlassHelper
        Public Shared Sub HandleBackgroundPainting(ByVal form As System.Windows.Forms.Form, ByVal margins As Margins)
        End Sub
        Public Shared Sub HandleFormMovementOnGlass(ByVal form As System.Windows.Forms.Form, ByVal margins As Margins)
        End Sub
    End Class
End Namespace
Namespace Global.VistaControls.TaskDialog
    <System.Flags()> Public Enum TaskDialogButton
        OK = 1
        Yes = 2
        No = 4
        Cancel = 8
    End Enum
    Public Enum TaskDialogIcon
        Information = 65533
        SecurityShieldBlue = 65531
        SecurityWarning = 65530
        SecurityError = 65529
        SecuritySuccess = 65528
        SecurityShieldGray = 65527
    End Enum
    ' The Win32 button ids, which are also the values of DialogResult.
    Public Enum Result
        OK = 1
        Cancel = 2
        Yes = 6
        No = 7
    End Enum
    Public NotInheritable Class TaskDialog
        ' Shows a modal dialog with the title as caption, the instruction as heading, the content,
        ' the icon and the requested buttons (Name OK/Yes/No/Cancel); returns the button pressed,
        ' Cancel when the window is closed.
        Public Shared Function Show(ByVal instruction As String, ByVal title As String, ByVal content As String,
                                    Optional ByVal buttons As TaskDialogButton = TaskDialogButton.OK,
                                    Optional ByVal icon As TaskDialogIcon = Nothing) As Result
            Dim ico As Icon = Nothing
            Select Case icon
                Case TaskDialogIcon.Information : ico = SystemIcons.Information
                Case TaskDialogIcon.SecurityWarning : ico = SystemIcons.Warning
                Case TaskDialogIcon.SecurityError : ico = SystemIcons.Error
                Case TaskDialogIcon.SecurityShieldBlue, TaskDialogIcon.SecurityShieldGray, TaskDialogIcon.SecuritySuccess : ico = SystemIcons.Shield
            End Select
            Using f As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, .MinimizeBox = False,
                                      .ShowInTaskbar = False, .TopMost = True, .StartPosition = FormStartPosition.CenterScreen, .Font = New Font(SystemFonts.MessageBoxFont.FontFamily, 9.0!)}
                Dim x = If(ico Is Nothing, 12, 60), w = 380, y = 14
                If ico IsNot Nothing Then f.Controls.Add(New PictureBox With {.Image = ico.ToBitmap(), .SizeMode = PictureBoxSizeMode.StretchImage, .Bounds = New Rectangle(14, 14, 32, 32)})
                Dim heading As New Font(f.Font.FontFamily, 11.0!, FontStyle.Bold)
                For Each part In {New With {.Text = instruction, .Font = heading}, New With {.Text = content, .Font = f.Font}}
                    If part.Text = "" Then Continue For
                    Dim h = TextRenderer.MeasureText(part.Text, part.Font, New Size(w, 0), TextFormatFlags.WordBreak).Height
                    f.Controls.Add(New Label With {.Text = part.Text, .Font = part.Font, .UseMnemonic = False, .Bounds = New Rectangle(x, y, w, h)})
                    y += h + 10
                Next
                y = Math.Max(y, 56) + 6
                Dim bx = x + w - 84
                For Each b In {New With {.Flag = TaskDialogButton.Cancel, .Name = "Cancel", .Text = "取消", .Result = DialogResult.Cancel},
                               New With {.Flag = TaskDialogButton.No, .Name = "No", .Text = "否", .Result = DialogResult.No},
                               New With {.Flag = TaskDialogButton.Yes, .Name = "Yes", .Text = "是", .Result = DialogResult.Yes},
                               New With {.Flag = TaskDialogButton.OK, .Name = "OK", .Text = "确定", .Result = DialogResult.OK}}
                    If (buttons And b.Flag) = 0 Then Continue For
                    Dim button As New System.Windows.Forms.Button With {.Name = b.Name, .Text = b.Text, .DialogResult = b.Result, .Bounds = New Rectangle(bx, y, 84, 28)}
                    f.Controls.Add(button)
                    f.AcceptButton = button
                    If b.Flag = TaskDialogButton.Cancel Then f.CancelButton = button
                    bx -= 92
                Next
                f.ClientSize = New Size(x + w + 14, y + 28 + 12)
                Return CType(f.ShowDialog(), Result)
            End Using
        End Function
    End Class
End Namespace
