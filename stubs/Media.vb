' ---- stubs/Media.vb
' Stand-in for Windows Media Player's ActiveX control (WMPLib / AxWMPLib), which Form3 hosts.
' There is no media device here, so the control keeps the player's real state without sound:
' opening a file (URL) reads its length (WAV header; other files counted at 128 kbit/s) and its
' tags (WAV LIST/INFO, MP3 ID3v1; else the title is the file name), the position runs with the
' clock while playing, settings.playCount repeats the list, and at its end playState becomes
' wmppsStopped. fullScreen shows a black screen with the title, as WMP's visualisation would.
Namespace Global.WMPLib
    ''' <summary>
    ''' The real WMPPlayState also has wmppsScanForward, wmppsScanReverse, wmppsBuffering,
    ''' wmppsWaiting, wmppsTransitioning and wmppsLast, and this stub never reports them. It also
    ''' never reports wmppsMediaEnded, because Advance goes through Halt straight to wmppsStopped,
    ''' while the real player reports wmppsMediaEnded first.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsMediaEnded = 8
        wmppsReady = 10
        wmppsReconnecting = 11
    End Enum
    ''' <summary>
    ''' Only playCount and autoStart exist here, while the real settings object also carries volume,
    ''' mute, balance and rate, among others.
    ''' </summary>
    Public Class IWMPSettings
        Public Property playCount As Integer = 1
        Public Property autoStart As Boolean = True
    End Class
    Public Class IWMPControls
        Private ReadOnly player As AxWMPLib.AxWindowsMediaPlayer
        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            Me.player = player
        End Sub
        Public Sub play()
            player.Play()
        End Sub
        Public Sub [stop]()
            player.Halt()
        End Sub
        Public Sub pause()
            player.Pause()
        End Sub
        Public Sub previous()
            player.Skip(-1)
        End Sub
        Public Sub [next]()
            player.Skip(1)
        End Sub
        Public ReadOnly Property currentPosition As Double
            Get
                Return player.Position()
            End Get
        End Property
        Public ReadOnly Property currentPositionString As String
            Get
                Dim s = player.playState
                If s = WMPPlayState.wmppsPlaying Or s = WMPPlayState.wmppsPaused Then Return Clock(player.Position())
                Return ""
            End Get
        End Property
        Friend Shared Function Clock(ByVal seconds As Double) As String
            Return Format(Int(seconds) \ 60, "00") & ":" & Format(Int(seconds) Mod 60, "00")
        End Function
    End Class
    ' One file of the open list: its length in seconds and its tags.
    Public Class IWMPMedia
        ''' <summary>
        ''' The real IWMPMedia exposes duration as a public property, but here it is a Friend field,
        ''' so only this stub's own code can read it.
        ''' </summary>
        Friend ReadOnly duration As Double
        Private ReadOnly info As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Friend Sub New(ByVal path As String)
            Dim file = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim asc = Text.Encoding.ASCII
            info("Title") = IO.Path.GetFileNameWithoutExtension(file)
            info("Artist") = ""
            info("Album") = ""
            If Not IO.File.Exists(file) Then Return
            Dim b() As Byte = IO.File.ReadAllBytes(file)
            If b.Length >= 12 AndAlso asc.GetString(b, 0, 4) = "RIFF" AndAlso asc.GetString(b, 8, 4) = "WAVE" Then
                Dim p As Integer = 12, byteRate As Integer = 0
                Do While p + 8 <= b.Length
                    Dim size = BitConverter.ToInt32(b, p + 4)
                    If size < 0 Or size > b.Length - p - 8 Then size = b.Length - p - 8
                    Select Case asc.GetString(b, p, 4)
                        Case "fmt "
                            byteRate = BitConverter.ToInt32(b, p + 16)
                        Case "data"
                            If byteRate > 0 Then duration = size / byteRate
                        Case "LIST"
                            If asc.GetString(b, p + 8, 4) = "INFO" Then
                                Dim q = p + 12
                                Do While q + 8 <= p + 8 + size
                                    Dim n = Math.Min(BitConverter.ToInt32(b, q + 4), p + size - q)
                                    Dim v = Text.Encoding.UTF8.GetString(b, q + 8, n).TrimEnd(Chr(0))
                                    Select Case asc.GetString(b, q, 4)
                                        Case "INAM" : If v <> "" Then info("Title") = v
                                        Case "IART" : info("Artist") = v
                                        Case "IPRD" : info("Album") = v
                                    End Select
                                    q += 8 + n + (n And 1)
                                Loop
                            End If
                    End Select
                    p += 8 + size + (size And 1)
                Loop
            Else
                duration = b.Length / 16000
                If b.Length >= 128 AndAlso asc.GetString(b, b.Length - 128, 3) = "TAG" Then
                    Dim tag = Function(at As Integer) Text.Encoding.Default.GetString(b, b.Length - 128 + at, 30).TrimEnd(Chr(0), " "c)
                    If tag(3) <> "" Then info("Title") = tag(3)
                    info("Artist") = tag(33)
                    info("Album") = tag(63)
                End If
            End If
        End Sub
        Public Function getItemInfo(ByVal attribute As String) As String
            If info.ContainsKey(attribute) Then Return info(attribute)
            Return ""
        End Function
        Public ReadOnly Property durationString As String
            Get
                Return IWMPControls.Clock(duration)
            End Get
        End Property
    End Class
End Namespace
Namespace Global.AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize
        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
        Public ReadOnly Property settings As New WMPLib.IWMPSettings()
        Private ReadOnly list As New List(Of WMPLib.IWMPMedia)
        Private index, played As Integer
        Private state As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        ' Seconds of the current item played before startedAt.
        Private offset As Double
        Private startedAt As DateTime
        Private url_ As String = ""
        Private full As Form
        Public Sub New()
            Ctlcontrols = New WMPLib.IWMPControls(Me)
        End Sub
        ''' <summary>
        ''' Both bodies are empty, so designer initialisation does nothing here, while the real
        ''' ActiveX wrapper uses this pair to bracket setting up its control.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ' Opens a file, or the files listed in an .m3u playlist, and starts it when autoStart is set.
        Public Property URL As String
            Get
                Return url_
            End Get
            Set(ByVal value As String)
                Halt()
                url_ = value
                list.Clear()
                Dim file = value.Replace("\"c, IO.Path.DirectorySeparatorChar)
                If (LCase(IO.Path.GetExtension(file)) = ".m3u" Or LCase(IO.Path.GetExtension(file)) = ".m3u8") AndAlso IO.File.Exists(file) Then
                    For Each line In IO.File.ReadAllLines(file)
                        If line.Trim() <> "" And Not line.StartsWith("#") Then list.Add(New WMPLib.IWMPMedia(IO.Path.Combine(IO.Path.GetDirectoryName(file), line.Trim())))
                    Next
                ElseIf value <> "" Then
                    list.Add(New WMPLib.IWMPMedia(value))
                End If
                index = 0
                state = If(list.Count = 0, WMPLib.WMPPlayState.wmppsUndefined, WMPLib.WMPPlayState.wmppsReady)
                ' The real player passes through wmppsTransitioning, and for some sources
                ' wmppsBuffering, before it reaches wmppsPlaying. Here Play sets wmppsPlaying at
                ' once, so a playState read right after setting URL already shows playing.
                If settings.autoStart Then Play()
            End Set
        End Property
        Public ReadOnly Property currentMedia As WMPLib.IWMPMedia
            Get
                If list.Count = 0 Then Return Nothing
                Advance()
                Return list(index)
            End Get
        End Property
        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Advance()
                Return state
            End Get
        End Property
        Public Property fullScreen As Boolean
            Get
                Return full IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso full Is Nothing AndAlso playState = WMPLib.WMPPlayState.wmppsPlaying Then
                    full = New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.Manual, .Bounds = Screen.PrimaryScreen.Bounds, .BackColor = Color.Black, .ShowInTaskbar = False, .KeyPreview = True, .Text = currentMedia.getItemInfo("Title")}
                    Dim title As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = Color.White, .Font = New Font(Font.FontFamily, 36), .Text = full.Text}
                    full.Controls.Add(title)
                    ' As in WMP, Esc or a double click leaves full screen.
                    AddHandler title.DoubleClick, Sub() fullScreen = False
                    AddHandler full.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then fullScreen = False
                    ' The window follows the list and goes when playback ends.
                    Dim clock As New Timer With {.Interval = 250, .Enabled = True}
                    AddHandler clock.Tick, Sub() Advance()
                    AddHandler full.Disposed, Sub() clock.Dispose()
                    full.Show()
                ElseIf Not value And full IsNot Nothing Then
                    full.Dispose()
                    full = Nothing
                End If
            End Set
        End Property
        Friend Function Position() As Double
            Advance()
            If state = WMPLib.WMPPlayState.wmppsPlaying Then Return offset + (Now - startedAt).TotalSeconds
            Return offset
        End Function
        ' Moves the clock on: past an item's end the next one plays; past the list's end it starts
        ' again until it has played playCount times, then the player stops.
        Private Sub Advance()
            If state <> WMPLib.WMPPlayState.wmppsPlaying Then Return
            Dim pos = offset + (Now - startedAt).TotalSeconds
            If list.Sum(Function(m) m.duration) = 0 Then Halt() : Return
            Do While pos >= list(index).duration
                pos -= list(index).duration
                index += 1
                If index >= list.Count Then
                    index = 0
                    played += 1
                    If played >= Math.Max(1, settings.playCount) Then
                        Halt()
                        Return
                    End If
                End If
            Loop
            offset = pos
            startedAt = Now
            If full IsNot Nothing Then full.Controls(0).Text = list(index).getItemInfo("Title")
        End Sub
        Friend Sub Play()
            If list.Count = 0 Or state = WMPLib.WMPPlayState.wmppsPlaying Then Return
            startedAt = Now
            state = WMPLib.WMPPlayState.wmppsPlaying
        End Sub
        Friend Sub Pause()
            If playState <> WMPLib.WMPPlayState.wmppsPlaying Then Return
            offset += (Now - startedAt).TotalSeconds
            state = WMPLib.WMPPlayState.wmppsPaused
        End Sub
        Friend Sub Halt()
            offset = 0
            played = 0
            If list.Count > 0 Then state = WMPLib.WMPPlayState.wmppsStopped
            fullScreen = False
        End Sub
        Friend Sub Skip(ByVal by As Integer)
            If list.Count = 0 Then Return
            Advance()
            index = (index + by + list.Count) Mod list.Count
            offset = 0
            startedAt = Now
        End Sub
        ' Closing the player (its form) stops the sound.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Halt()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
