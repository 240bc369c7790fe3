' ---- stubs/Windows7.vb
Namespace Global.Windows7.DesktopIntegration
    Public NotInheritable Class Windows7Taskbar
        Public Enum ThumbnailProgressState
            NoProgress = 0
            Indeterminate = 1
            Normal = 2
            [Error] = 4
            Paused = 8
        End Enum
        Public Shared ReadOnly Property TaskbarButtonCreatedMessage As Integer
            Get
                Return &HC2FF
            End Get
        End Property
        Public Shared Sub SetCurrentProcessAppId(ByVal appId As String)
        End Sub
        Public Shared Sub SetTaskbarOverlayIcon(ByVal hwnd As System.IntPtr, ByVal icon As System.Drawing.Icon, ByVal description As String)
        End Sub
        Public Shared Sub SetProgressState(ByVal hwnd As System.IntPtr, ByVal state As ThumbnailProgressState)
        End Sub
        Public Shared Sub SetProgressValue(ByVal hwnd As System.IntPtr, ByVal current As Integer, ByVal maximum As Integer)
        End Sub
    End Class
    Public Class JumpListManager
        Public Event UserRemovedItems As System.EventHandler
        Public Sub New(ByVal appId As String)
        End Sub
        Public Sub AddUserTask(ByVal task As ShellLink)
        End Sub
        Public Sub Refresh()
        End Sub
    End Class
    Public Class ShellLink
        Public Property Title As String
        Public Property Category As String
        Public Property Path As String
        Public Property IconLocation As String
    End Class
    Public Class ThumbButtonManager
        Public Sub New(ByVal hwnd As System.IntPtr)
        End Sub
        Public Function CreateThumbButton(ByVal id As Integer, ByVal icon As System.Drawing.Icon, ByVal tooltip As String) As ThumbButton
            Return New ThumbButton()
        End Function
        Public Sub AddThumbButtons(ByVal ParamArray buttons As ThumbButton())
        End Sub
    End Class
    Public Class ThumbButton
        Public Property Enabled As Boolean
        Public Event Clicked As System.EventHandler
    End Class
End Namespace
