' Stand-in for Windows7.DesktopIntegration, the library that drives the Windows 7 taskbar (there
' is no Windows taskbar here). It keeps what the program gives it (app id, overlay icon, progress,
' thumb buttons, jump list) and writes each call as a line on standard output. It also plays the
' host's part:
' - after a window shows (again), or gets a new handle, the window's WndProc receives
'   TaskbarButtonCreatedMessage, as the taskbar sends it when it makes the window's button;
' - SendMessageA of the native stand-in (stubs/winapi.c) hands its message to the window's WndProc;
' - ThumbButton.Click does what a click on the thumb button does: the window's WndProc receives
'   WM_COMMAND with THBN_CLICKED and the button id, and the button raises Clicked;
' - when standard input is redirected, it reads host actions from it, one a line:
'   "click N [FormName]" clicks thumb button N (of Form1 when no name is given), "remove N" has
'   the user remove entry N of the jump list (UserRemovedItems is raised by the next Refresh).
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

        Private Shared AppId As String
        Private Shared ReadOnly Overlays As New Dictionary(Of System.IntPtr, String)
        Private Shared ReadOnly States As New Dictionary(Of System.IntPtr, ThumbnailProgressState)
        Private Shared ReadOnly Values As New Dictionary(Of System.IntPtr, String)

        ' The program touches this class on every window message, so the host starts with it.
        Shared Sub New()
            TaskbarHost.Start()
        End Sub

        Public Shared Sub SetCurrentProcessAppId(ByVal appId As String)
            If appId <> Windows7Taskbar.AppId Then
                Windows7Taskbar.AppId = appId
                TaskbarHost.Print("taskbar: app id " & appId)
            End If
        End Sub
        Public Shared Sub SetTaskbarOverlayIcon(ByVal hwnd As System.IntPtr, ByVal icon As System.Drawing.Icon, ByVal description As String)
            If Not Overlays.ContainsKey(hwnd) OrElse Overlays(hwnd) <> description Then
                Overlays(hwnd) = description
                TaskbarHost.Print("taskbar: " & TaskbarHost.WindowName(hwnd) & " overlay " & description)
            End If
        End Sub
        Public Shared Sub SetProgressState(ByVal hwnd As System.IntPtr, ByVal state As ThumbnailProgressState)
            If Not States.ContainsKey(hwnd) OrElse States(hwnd) <> state Then
                States(hwnd) = state
                TaskbarHost.Print("taskbar: " & TaskbarHost.WindowName(hwnd) & " progress state " & state.ToString())
            End If
        End Sub
        Public Shared Sub SetProgressValue(ByVal hwnd As System.IntPtr, ByVal current As Long, ByVal maximum As Long)
            Dim value As String = current & "/" & maximum
            If Not Values.ContainsKey(hwnd) OrElse Values(hwnd) <> value Then
                Values(hwnd) = value
                TaskbarHost.Print("taskbar: " & TaskbarHost.WindowName(hwnd) & " progress " & value)
            End If
        End Sub
    End Class

    Public Class UserRemovedItemsEventArgs
        Inherits System.EventArgs
        ' The titles of the entries the user removed from the jump list.
        Public ReadOnly Property RemovedItems As String()
        Public Sub New(ByVal removedItems As String())
            Me.RemovedItems = removedItems
        End Sub
    End Class

    Public Class JumpListManager
        Public Event UserRemovedItems As System.EventHandler(Of UserRemovedItemsEventArgs)
        ' What the taskbar shows and what the user removed from it, per app id.
        Friend Shared ReadOnly Shown As New Dictionary(Of String, List(Of ShellLink))
        Friend Shared ReadOnly Removed As New Dictionary(Of String, List(Of String))
        Private ReadOnly appId As String
        Private ReadOnly tasks As New List(Of ShellLink)

        Public Sub New(ByVal appId As String)
            Me.appId = appId
        End Sub
        Public Sub AddUserTask(ByVal task As ShellLink)
            tasks.Add(task)
        End Sub
        Public Sub Refresh()
            Dim gone As List(Of String) = Nothing
            SyncLock Shown
                If Removed.TryGetValue(appId, gone) Then Removed.Remove(appId)
                Shown(appId) = tasks.Where(Function(t) gone Is Nothing OrElse Not gone.Contains(t.Title)).ToList()
            End SyncLock
            If gone IsNot Nothing Then RaiseEvent UserRemovedItems(Me, New UserRemovedItemsEventArgs(gone.ToArray()))
            TaskbarHost.Print("jumplist: " & appId & ", " & Shown(appId).Count & " tasks")
            For Each t As ShellLink In Shown(appId)
                TaskbarHost.Print("jumplist: task " & t.Title & If(t.IconLocation = "", " (no icon)", ""))
            Next
        End Sub
    End Class
    Public Class ShellLink
        Public Property Title As String
        Public Property Category As String
        Public Property Path As String
        Public Property IconLocation As String
    End Class

    Public Class ThumbButtonManager
        Private ReadOnly hwnd As System.IntPtr
        Public Sub New(ByVal hwnd As System.IntPtr)
            Me.hwnd = hwnd
        End Sub
        Public Function CreateThumbButton(ByVal id As Integer, ByVal icon As System.Drawing.Icon, ByVal tooltip As String) As ThumbButton
            Return New ThumbButton(hwnd, id, icon, tooltip)
        End Function
        Public Sub AddThumbButtons(ByVal ParamArray buttons As ThumbButton())
            SyncLock TaskbarHost.Buttons
                TaskbarHost.Buttons(hwnd) = buttons.Where(Function(b) b IsNot Nothing).ToList()
            End SyncLock
            For Each b As ThumbButton In TaskbarHost.Buttons(hwnd)
                b.Added = True
                TaskbarHost.Print("taskbar: " & TaskbarHost.WindowName(hwnd) & " thumb button " & b.Id & " " & b.Tooltip & If(b.Enabled, "", " (disabled)"))
            Next
        End Sub
    End Class
    Public Class ThumbButton
        Public Event Clicked As System.EventHandler
        Friend ReadOnly Hwnd As System.IntPtr
        Friend ReadOnly Id As Integer
        Friend ReadOnly Icon As System.Drawing.Icon
        Friend ReadOnly Tooltip As String
        Friend Added As Boolean
        Private _enabled As Boolean = True

        Friend Sub New(ByVal hwnd As System.IntPtr, ByVal id As Integer, ByVal icon As System.Drawing.Icon, ByVal tooltip As String)
            Me.Hwnd = hwnd : Me.Id = id : Me.Icon = icon : Me.Tooltip = tooltip
        End Sub
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                If Added And value <> _enabled Then
                    TaskbarHost.Print("taskbar: " & TaskbarHost.WindowName(Hwnd) & " thumb button " & Id & " " & Tooltip & If(value, " enabled", " disabled"))
                End If
                _enabled = value
            End Set
        End Property
        ' A click of the user on the button: a disabled button takes none. The window receives
        ' WM_COMMAND with THBN_CLICKED in the high word and the id in the low word.
        Public Sub Click()
            Dim window As System.Windows.Forms.Control = System.Windows.Forms.Control.FromHandle(Hwnd)
            If window IsNot Nothing AndAlso window.InvokeRequired Then
                window.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Click))
                Exit Sub
            End If
            If Not _enabled Then Exit Sub
            TaskbarHost.Print("taskbar: " & TaskbarHost.WindowName(Hwnd) & " thumb button " & Id & " clicked")
            If window IsNot Nothing Then TaskbarHost.Deliver(window, &H111, (&H1800L << 16) Or Id, 0)
            RaiseEvent Clicked(Me, System.EventArgs.Empty)
        End Sub
    End Class

    ' The host's side of the taskbar.
    Friend NotInheritable Class TaskbarHost
        Friend Shared ReadOnly Buttons As New Dictionary(Of System.IntPtr, List(Of ThumbButton))
        Private Shared shownWindows As New HashSet(Of System.IntPtr)
        Private Shared WithEvents watch As System.Windows.Forms.Timer
        Private Shared ui As System.Threading.SynchronizationContext
        Private Shared hook As SendMessageProc

        <System.Runtime.InteropServices.UnmanagedFunctionPointer(System.Runtime.InteropServices.CallingConvention.Cdecl)>
        Friend Delegate Function SendMessageProc(ByVal hwnd As Long, ByVal msg As Integer, ByVal wParam As Long, ByVal lParam As Long) As Long
        <System.Runtime.InteropServices.DllImport("user32")>
        Private Shared Sub SetSendMessageHook(ByVal hook As SendMessageProc)
        End Sub

        ' Runs on the thread that first touches the taskbar: a window's, from its WndProc.
        Friend Shared Sub Start()
            ui = System.Threading.SynchronizationContext.Current
            hook = AddressOf SendMessage
            Try
                SetSendMessageHook(hook)
            Catch ex As System.Exception
                Print("taskbar: no SendMessage hook (" & ex.Message & ")")
            End Try
            watch = New System.Windows.Forms.Timer() With {.Interval = 200, .Enabled = True}
            If System.Console.IsInputRedirected Then
                Dim reader As New System.Threading.Thread(AddressOf ReadCommands) With {.IsBackground = True}
                reader.Start()
            End If
        End Sub

        Friend Shared Sub Print(ByVal line As String)
            System.Console.WriteLine(line)
        End Sub
        Friend Shared Function WindowName(ByVal hwnd As System.IntPtr) As String
            Dim window As System.Windows.Forms.Control = System.Windows.Forms.Control.FromHandle(hwnd)
            Return If(window Is Nothing, hwnd.ToString(), window.GetType().Name)
        End Function

        ' Hands a message to the window's WndProc on the window's thread and returns its result. An
        ' exception goes to the window's thread handler, as for a message Windows delivers.
        Friend Shared Function Deliver(ByVal window As System.Windows.Forms.Control, ByVal msg As Integer, ByVal wParam As Long, ByVal lParam As Long) As Long
            If window.InvokeRequired Then
                Return CLng(window.Invoke(New System.Func(Of Long)(Function() Deliver(window, msg, wParam, lParam))))
            End If
            Dim args As Object() = {System.Windows.Forms.Message.Create(window.Handle, msg, New System.IntPtr(wParam), New System.IntPtr(lParam))}
            Try
                GetType(System.Windows.Forms.Control).GetMethod("WndProc", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(window, args)
            Catch ex As System.Reflection.TargetInvocationException
                System.Windows.Forms.Application.OnThreadException(ex.InnerException)
            End Try
            Return CType(args(0), System.Windows.Forms.Message).Result.ToInt64()
        End Function

        Private Shared Function SendMessage(ByVal hwnd As Long, ByVal msg As Integer, ByVal wParam As Long, ByVal lParam As Long) As Long
            Dim window As System.Windows.Forms.Control = System.Windows.Forms.Control.FromHandle(New System.IntPtr(hwnd))
            If window Is Nothing Then Return 0
            Return Deliver(window, msg, wParam, lParam)
        End Function

        ' The taskbar makes a button for each window in it that is shown, and tells the window.
        Private Shared Sub watch_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles watch.Tick
            Dim shown As New HashSet(Of System.IntPtr)
            For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
                If f.IsHandleCreated AndAlso f.Visible AndAlso f.ShowInTaskbar Then
                    shown.Add(f.Handle)
                    If Not shownWindows.Contains(f.Handle) Then Deliver(f, Windows7Taskbar.TaskbarButtonCreatedMessage, 0, 0)
                End If
            Next
            shownWindows = shown
        End Sub

        Private Shared Sub ReadCommands()
            Dim reader As New System.IO.StreamReader(System.Console.OpenStandardInput())
            Dim line As String = reader.ReadLine()
            While line IsNot Nothing
                If ui Is Nothing Then RunCommand(line) Else ui.Post(AddressOf RunCommand, line)
                line = reader.ReadLine()
            End While
        End Sub
        Private Shared Sub RunCommand(ByVal command As Object)
            Dim words As String() = CStr(command).Split(New Char() {" "c}, System.StringSplitOptions.RemoveEmptyEntries)
            If words.Length >= 2 AndAlso words(0) = "click" Then
                Dim name As String = If(words.Length > 2, words(2), "Form1")
                For Each pair As KeyValuePair(Of System.IntPtr, List(Of ThumbButton)) In Buttons.ToList()
                    If WindowName(pair.Key) = name Then
                        For Each b As ThumbButton In pair.Value
                            If b.Id = Val(words(1)) Then b.Click()
                        Next
                    End If
                Next
            ElseIf words.Length >= 2 AndAlso words(0) = "remove" Then
                SyncLock JumpListManager.Shown
                    For Each pair As KeyValuePair(Of String, List(Of ShellLink)) In JumpListManager.Shown
                        If Val(words(1)) >= 1 And Val(words(1)) <= pair.Value.Count Then
                            Dim title As String = pair.Value(CInt(Val(words(1))) - 1).Title
                            If Not JumpListManager.Removed.ContainsKey(pair.Key) Then JumpListManager.Removed(pair.Key) = New List(Of String)
                            JumpListManager.Removed(pair.Key).Add(title)
                            Print("jumplist: removed by the user: " & title)
                        End If
                    Next
                End SyncLock
            End If
        End Sub
    End Class
End Namespace
