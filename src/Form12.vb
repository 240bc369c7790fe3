' A stopwatch form on a glass window. It times from Start, freezes on Stop, and keeps up to eight
' recorded times, with a difference for each record after the first. Start saves the tick count in
' StartTick and enables Timer1, whose handler works out the elapsed time from GetTickCount and
' fills the shared h, m, s and ms fields. Stop and record both call that handler directly and then
' read ms. The fraction shows as milliseconds (RadioButton4) or as 25ths of a second
' (RadioButton3). Differences are taken between consecutive records (RadioButton1) or from the
' first record (RadioButton2), and each handler calls ShowTime afterwards to grey captions and
' copy Record and Minus into labels.
Imports System.Runtime.InteropServices

Public Class Form12
    ''' <summary>
    ''' Holds the Str text of the start tick count and is read back with Val. Stop later overwrites
    ''' it with the frozen fraction text.
    ''' </summary>
    Dim StartTick As String
    ''' <summary>
    ''' 1-based number of the next record. Button1 writes slot i - 1 and accepts records only while
    ''' i &lt; 9, so at most eight are kept. The For loops in Load and Reset declare their own i and
    ''' leave this one unchanged.
    ''' </summary>
    Dim i As Integer = 1
    Dim Record(8) As String
    ''' <summary>
    ''' Tick count at the first record, which is the base for every difference in from-first mode.
    ''' </summary>
    Dim FirstRec As Integer
    ''' <summary>
    ''' Tick count at each record in every-record mode; each difference subtracts the previous slot
    ''' from the current one.
    ''' </summary>
    Dim EveryRec(8) As Integer
    ''' <summary>
    ''' Difference for a record, stored at the same index as its Record entry. It holds raw
    ''' milliseconds in from-first mode and finished m:s.fraction text in every-record mode.
    ''' </summary>
    Dim Minus(8) As String
    ''' <summary>
    ''' Shared with Stop and record, which call Timer1_Tick and then read ms. Button1's every-record
    ''' branch declares locals with these names that shadow the fields.
    ''' </summary>
    Dim h, m, s, ms As String
    ''' <summary>
    ''' Milliseconds since system start; every time on this form is the difference of two readings.
    ''' </summary>
    Public Declare Function GetTickCount Lib "kernel32" () As Integer
    <DllImport("dwmapi.dll", EntryPoint:="DwmExtendFrameIntoClientArea", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMargin As VistaControls.Dwm.Margins) As Integer
    End Function
    Private Sub Form12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Forms.Form1.SetColor(sender) : ThemedLabel7.ForeColor = Color.Red
        VistaControls.Dwm.GlassHelper.HandleBackgroundPainting(Me, New VistaControls.Dwm.Margins(Me.Width, 0, ClientSize.Height, 0)) : VistaControls.Dwm.DwmManager.EnableGlassSheet(Me)
        VistaControls.Dwm.GlassHelper.HandleFormMovementOnGlass(Me, New VistaControls.Dwm.Margins(Me.Width, 0, ClientSize.Height, 0))
        For i As Integer = 0 To 7
            Record(i) = ""
        Next
        ' Only Start and Reset begin enabled, since Stop and record need a running timer.
        Button2.Enabled = True : Button1.Enabled = False : Button3.Enabled = False : Button4.Enabled = True
        RadioButton1.Checked = True : RadioButton4.Checked = True
        ' An interval of 1 asks for the fastest ticks. Each tick recomputes from GetTickCount, so
        ' a late or skipped tick delays the display but adds no drift.
        Timer1.Interval = 1
        ShowTime()
    End Sub
    ''' <summary>
    ''' Elapsed ms, read once, splits into fields. Example: 3725042 gives h=1, m=62 Mod 60=2,
    ''' s=3725 Mod 60=5, ms=42, shown as "01:02:05." and "042".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Val reads the Str text, including its leading space.
        Dim t As Double = GetTickCount() - Val(StartTick)
        ms = t Mod 1000
        h = Int(Int(Int(t / 1000) / 60) / 60)
        m = Int(Int(Int(t / 1000) / 60) Mod 60)
        s = Int(t / 1000) Mod 60

        ms = Trim(Str(ms))
        If Val(h) < 10 Then h = "0" & h
        If Val(m) < 10 Then m = "0" & m
        If Val(s) < 10 Then s = "0" & s
        ' Pads ms to three digits: 7 becomes "007" and 42 becomes "042".
        If Val(ms) < 100 And Val(ms) > 9 Then
            ms = "0" & Trim(ms)
        ElseIf Val(ms) < 10 Then
            ms = "00" & Trim(ms)
        End If

        ThemedLabel1.Text = h & ":" & m & ":" & s & "."
        If RadioButton4.Checked = True Then
            ThemedLabel2.Text = Trim(ms)
        End If
        ' 25ths of a second: ms "042" gives Int(1.05) = 1, shown as "01", and 999 gives 24, so the
        ' range is 00 to 24. If neither fraction mode is checked, the label keeps its text.
        If RadioButton3.Checked = True Then
            Dim Fraction As String = Trim(Str(Int(25 * Val(ms) / 1000)))
            If Val(Fraction) < 10 Then Fraction = "0" & Fraction
            ThemedLabel2.Text = Fraction
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Modes are locked while running so every record uses one format.
        RadioButton1.Enabled = False : RadioButton2.Enabled = False : RadioButton3.Enabled = False : RadioButton4.Enabled = False
        Button2.Enabled = False : Button1.Enabled = True : Button3.Enabled = True : Button4.Enabled = False
        ' A fresh start point is taken each time, so Start after Stop counts from zero again,
        ' while records stay until Reset.
        StartTick = Str(GetTickCount)
        Timer1.Enabled = True
        ShowTime()
    End Sub
    ''' <summary>
    ''' The time is worked out again at the moment of stopping instead of keeping the last tick's
    ''' digits: label and fraction come from one tick.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Button2.Enabled = True : Button1.Enabled = False : Button3.Enabled = False : Button4.Enabled = True
        Timer1.Enabled = False
        ' From here StartTick holds only the padded fraction, not the start tick. Lap/Split is
        ' disabled at the same time, so nothing reads it as a start.
        Timer1_Tick(sender, e)
        ' Worked example: ms "042" gives StartTick " 42". In 25ths mode, Int(25 * 42 / 1000) = 1,
        ' which is padded to "01".
        StartTick = Str(Val(ms))
        ' In millisecond mode " 42" is below 100 and above 9, so it is trimmed and given one zero
        ' to make "042".
        If RadioButton4.Checked = True Then
            If Val(StartTick) < 100 And Val(StartTick) > 9 Then
                StartTick = "0" & Trim(StartTick)
            ElseIf Val(StartTick) < 10 Then
                StartTick = "00" & Trim(StartTick)
            End If
        End If
        If RadioButton3.Checked = True Then
            StartTick = Int(25 * StartTick / 1000)
            If Val(StartTick) < 10 Then
                StartTick = "0" & Trim(StartTick)
            End If
        End If
        ThemedLabel2.Text = Trim(StartTick)
        ShowTime()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Once eight records exist, a further press only disables the button.
        If i < 9 Then
            Timer1_Tick(sender, e)
            Dim Fraction As String = Trim(Str(Val(ms)))
            If RadioButton4.Checked = True Then
                If Val(Fraction) < 100 And Val(Fraction) > 9 Then
                    Fraction = "0" & Fraction
                ElseIf Val(Fraction) < 10 Then
                    Fraction = "00" & Fraction
                End If
            End If
            If RadioButton3.Checked = True Then
                Fraction = Trim(Str(Int(25 * Val(Fraction) / 1000)))
                If Val(Fraction) < 10 Then Fraction = "0" & Fraction
            End If
            ' The h:m:s label was just refreshed from the same tick as the fraction.
            Record(i - 1) = ThemedLabel1.Text & Fraction

            ' From-first mode keeps raw milliseconds; ShowTime turns them into seconds when
            ' displaying.
            If RadioButton2.Checked = True Then
                If i = 1 Then
                    FirstRec = GetTickCount()
                End If
                If i > 1 Then
                    Minus(i - 1) = CStr(GetTickCount() - FirstRec)
                End If
            End If
            ' Every-record mode stores the tick at each record and formats the difference into
            ' text right here.
            If RadioButton1.Checked = True Then
                If i = 1 Then
                    EveryRec(i - 1) = GetTickCount()
                End If
                If i > 1 Then
                    EveryRec(i - 1) = GetTickCount()
                    Minus(i - 1) = CStr(EveryRec(i - 1) - EveryRec(i - 2))
                    If RadioButton1.Checked = True Then
                        Dim m As String = "", s As String = "", ms As String = ""
                        ' Example for a difference of 65042 ms: m = Int(65 / 60) Mod 60 = 1, s =
                        ' 65 Mod 60 = 5, padded to "05", and ms = 42, padded to "042". This gives
                        ' "1:05.042", with no leading zero on minutes.
                        m = Trim(Str(Int(Int(Int(Val(Minus(i - 1)) / 1000) / 60) Mod 60)))
                        s = Trim(Str(Int(Int(Val(Minus(i - 1)) / 1000) Mod 60)))
                        ms = Trim(Str((Val(Minus(i - 1))) Mod 1000))
                        If Val(s) < 10 Then s = "0" & s
                        If RadioButton4.Checked = True Then
                            If Val(ms) < 100 And Val(ms) > 9 Then
                                ms = "0" & ms
                            ElseIf Val(ms) < 10 Then
                                ms = "00" & ms
                            End If
                        End If
                        If RadioButton3.Checked = True Then
                            ms = Trim(Str(Int(25 * Val(ms) / 1000)))
                            If Val(ms) < 10 Then ms = "0" & ms
                        End If
                        Minus(i - 1) = m & ":" & s & "." & ms
                    End If
                End If
            End If
            ' Advances only after a record is stored, so Reset setting i = 1 restarts writing at
            ' slot 0.
            i = i + 1
        Else : Button1.Enabled = False
        End If
        ShowTime()
    End Sub
    Private Sub ShowTime()
        ' Each caption is grey while its control is disabled and dark blue otherwise.
        If RadioButton1.Enabled = False Then
            ThemedLabel3.ForeColor = Color.Gray
        Else : ThemedLabel3.ForeColor = Color.FromArgb(0, 0, 41, 99)
        End If
        If RadioButton2.Enabled = False Then
            ThemedLabel24.ForeColor = Color.Gray
        Else : ThemedLabel24.ForeColor = Color.FromArgb(0, 0, 41, 99)
        End If
        If Button2.Enabled = False Then
            ThemedLabel16.ForeColor = Color.Gray
        Else : ThemedLabel16.ForeColor = Color.FromArgb(0, 0, 41, 99)
        End If
        If Button1.Enabled = True Then
            ThemedLabel4.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            ThemedLabel4.ForeColor = Color.Gray
        End If
        If Button3.Enabled = True Then
            ThemedLabel5.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            ThemedLabel5.ForeColor = Color.Gray
        End If
        If Button2.Enabled = True Then
            ThemedLabel32.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            ThemedLabel32.ForeColor = Color.Gray
        End If
        If RadioButton4.Enabled = True Then
            ThemedLabel34.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            ThemedLabel34.ForeColor = Color.Gray
        End If
        If RadioButton3.Enabled = True Then
            ThemedLabel33.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Else
            ThemedLabel33.ForeColor = Color.Gray
        End If

        ' Slots 0 to 7 map to eight labels in record order.
        ThemedLabel6.Text = Record(0)
        ThemedLabel11.Text = Record(1)
        ThemedLabel14.Text = Record(2)
        ThemedLabel18.Text = Record(3)
        ThemedLabel21.Text = Record(4)
        ThemedLabel25.Text = Record(5)
        ThemedLabel28.Text = Record(6)
        ThemedLabel31.Text = Record(7)

        ' Raw millisecond differences become seconds, so 1500 shows as "+1.5".
        If RadioButton2.Checked = True Then
            If RadioButton4.Checked = True Then
                ThemedLabel9.Text = "+" & Trim(Str(Val(Minus(1)) / 1000))
                ThemedLabel12.Text = "+" & Trim(Str(Val(Minus(2)) / 1000))
                ThemedLabel15.Text = "+" & Trim(Str(Val(Minus(3)) / 1000))
                ThemedLabel19.Text = "+" & Trim(Str(Val(Minus(4)) / 1000))
                ThemedLabel22.Text = "+" & Trim(Str(Val(Minus(5)) / 1000))
                ThemedLabel26.Text = "+" & Trim(Str(Val(Minus(6)) / 1000))
                ThemedLabel29.Text = "+" & Trim(Str(Val(Minus(7)) / 1000))
            End If
            If RadioButton3.Checked = True Then
                ' In 25ths, 1500 ms gives Int(37.5) = 37 frames. Then 37 / 25 gives 1 whole second
                ' and 37 Mod 25 gives 12, shown as "+1.12".
                ThemedLabel9.Text = "+" & Trim(Str(Int(Int(25 * Val(Minus(1)) / 1000) / 25))) & "." & Trim(Str(Int(25 * Val(Minus(1)) / 1000) Mod 25))
                ThemedLabel12.Text = "+" & Trim(Str(Int(Int(25 * Val(Minus(2)) / 1000) / 25))) & "." & Trim(Str(Int(25 * Val(Minus(2)) / 1000) Mod 25))
                ThemedLabel15.Text = "+" & Trim(Str(Int(Int(25 * Val(Minus(3)) / 1000) / 25))) & "." & Trim(Str(Int(25 * Val(Minus(3)) / 1000) Mod 25))
                ThemedLabel19.Text = "+" & Trim(Str(Int(Int(25 * Val(Minus(4)) / 1000) / 25))) & "." & Trim(Str(Int(25 * Val(Minus(4)) / 1000) Mod 25))
                ThemedLabel22.Text = "+" & Trim(Str(Int(Int(25 * Val(Minus(5)) / 1000) / 25))) & "." & Trim(Str(Int(25 * Val(Minus(5)) / 1000) Mod 25))
                ThemedLabel26.Text = "+" & Trim(Str(Int(Int(25 * Val(Minus(6)) / 1000) / 25))) & "." & Trim(Str(Int(25 * Val(Minus(6)) / 1000) Mod 25))
                ThemedLabel29.Text = "+" & Trim(Str(Int(Int(25 * Val(Minus(7)) / 1000) / 25))) & "." & Trim(Str(Int(25 * Val(Minus(7)) / 1000) Mod 25))
            End If
        Else
            ' Every-record text goes straight to the labels. Minus(0) is never shown, since the
            ' first record has no difference.
            ThemedLabel9.Text = Minus(1)
            ThemedLabel12.Text = Minus(2)
            ThemedLabel15.Text = Minus(3)
            ThemedLabel19.Text = Minus(4)
            ThemedLabel22.Text = Minus(5)
            ThemedLabel26.Text = Minus(6)
            ThemedLabel29.Text = Minus(7)
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' FirstRec and EveryRec need no clearing, because the next record made with i = 1
        ' overwrites them.
        For i As Integer = 0 To 7
            Record(i) = "" : Minus(i) = ""
        Next
        i = 1
        ' Unlocks the modes; Reset itself is enabled only while the watch is stopped.
        RadioButton1.Enabled = True : RadioButton2.Enabled = True : RadioButton3.Enabled = True : RadioButton4.Enabled = True
        ShowTime()
    End Sub

    Public Sub Form12_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub
    ''' <summary>
    ''' A mode change recolours the captions and redraws the stored records under the new setting.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ShowTime()
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ShowTime()
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ShowTime()
    End Sub
End Class
