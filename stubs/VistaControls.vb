' ---- stubs/VistaControls.vb
' MINIMAL stand-in surface (scratch, verified). Same-project compile => Namespace Global.*
Namespace Global.VistaControls
    Public Class Button
        Inherits System.Windows.Forms.Button
        Public Property ShowShield As Boolean
    End Class
    Public Class CommandLink
        Inherits System.Windows.Forms.Button
        Public Property Note As String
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
    Public Class ThemedLabel
        Inherits System.Windows.Forms.Control
        Public Property TextAlign As System.Windows.Forms.HorizontalAlignment
        Public Property TextAlignVertical As System.Windows.Forms.VisualStyles.VerticalAlignment
    End Class
End Namespace
Namespace Global.VistaControls.Dwm
    Public Structure Margins
        Public Left, Right, Top, Bottom As Integer
        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Structure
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
    Public Enum Result
        Cancel = 2
        Yes = 6
        No = 7
    End Enum
    Public NotInheritable Class TaskDialog
        Public Shared Function Show(ByVal instruction As String, ByVal title As String, ByVal content As String,
                                    Optional ByVal buttons As TaskDialogButton = TaskDialogButton.OK,
                                    Optional ByVal icon As TaskDialogIcon = Nothing) As Result
            Return Nothing
        End Function
    End Class
End Namespace
