' Declares the main form's designer-managed controls, Win32 and DWM imports, and the state fields
' that the form's alarm, countdown, speech and taskbar thumbnail-button logic works on. Field
' initializers run before the constructor calls InitializeComponent, so the speech voice and
' version strings already exist when the controls are built. The array fields are declared without
' bounds and stay Nothing until they are ReDim'd, so indexing one before that throws a
' NullReferenceException.
Imports Microsoft.Win32
Imports System.Threading
Imports System.Media
Imports System.Runtime.InteropServices
Imports SpeechLib
Imports VistaControls
Imports System.ComponentModel
Imports VistaControls.Dwm
Imports WMPLib
Imports Windows7.DesktopIntegration
Imports ClockNet.Tools
Imports AxWMPLib
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form release its window handle and child controls even if
        ' disposing the component container throws.
        Try
            ' When disposing is False the call comes from a finalizer, where other managed objects
            ' may already be finalized, so only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a control to one attaches any Handles-clause
    ''' handlers, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents 关于小闹钟ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 退出程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThemedLabel23 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents ThemedLabel26 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel40 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel37 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel25 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox2 As VistaControls.TextBox
    Friend WithEvents ThemedLabel24 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel14 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel15 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button1 As VistaControls.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ThemedLabel13 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel12 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents HorizontalPanel1 As VistaControls.HorizontalPanel
    Friend WithEvents ThemedLabel33 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel34 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel35 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel27 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel36 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel28 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel29 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button4 As VistaControls.Button
    Friend WithEvents ThemedLabel11 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox4 As VistaControls.TextBox
    Friend WithEvents ThemedLabel21 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox1 As VistaControls.TextBox
    Friend WithEvents ThemedLabel22 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel20 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel19 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel18 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button5 As VistaControls.Button
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents HorizontalPanel2 As VistaControls.HorizontalPanel
    Friend WithEvents ThemedLabel30 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel31 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel32 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

    ''' <summary>
    ''' The ANSI SendMessageA entry point is used, and every argument is IntPtr, so a caller packs
    ''' wParam and lParam into pointer-sized values itself.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    ''' <summary>
    ''' Returns an HRESULT, where 0 means success, and writes the composition flag through
    ''' pfEnabled. The VB Boolean is marshaled as a 4-byte Win32 BOOL. Calling this where dwmapi.dll
    ''' is absent raises DllNotFoundException at the first call.
    ''' </summary>
    Public Declare Auto Function DwmIsCompositionEnabled Lib "dwmapi.dll" (ByRef pfEnabled As Boolean) As Integer
    ''' <summary>
    ''' Extends the glass frame into the client area by the given margins, and negative margins
    ''' cover the whole window. Like the call above, it returns an HRESULT.
    ''' </summary>
    Public Declare Auto Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" (ByVal hWnd As IntPtr, ByRef pMargin As Margins) As Integer
    ''' <summary>
    ''' Divide the difference of two counter readings by the frequency below to get seconds. For
    ''' example, a difference of 25,000,000 ticks at a frequency of 10,000,000 per second gives 2.5
    ''' s.
    ''' </summary>
    Public Declare Function QueryPerformanceCounter Lib "kernel32" (ByRef lpPerformanceCount As Long) As Long
    Public Declare Function QueryPerformanceFrequency Lib "kernel32" (ByRef lpFrequency As Long) As Long
    Public Alert() As String
    Public Tip() As String
    Public MusicPath() As String
    Public LoopTime() As Integer
    Public FreqType() As String
    Public Often() As String
    Public IsExec() As Integer
    Public ExecPath() As String
    Public IsAutoX() As Integer
    Public AutoCloseTime() As String
    Public TReadOrder() As Integer
    Public PicturePath() As String
    Public AlertNumber As Integer
    Public Later As String
    Public RealClose As Integer = 0
    Private DisplayString As String
    Private DisplayCount As Integer
    Public Enable() As Integer
    ''' <summary>
    ''' Settings(5) has six slots, indexes 0 through 5.
    ''' </summary>
    Public Settings(5) As String
    Private CloseMode As Integer
    Public BeforeMinute As Integer
    Public BeforeSecond As Integer
    Public CountDown As Date
    Public IsCountDown As Boolean
    Public TanShui As Boolean = False
    ''' <summary>
    ''' Holds three colors, indexes 0 through 2.
    ''' </summary>
    Public NeedleColor(2) As Color
    Public ShowSecondNeedle As Boolean = False
    Private FirstCreate As Boolean = False
    ''' <summary>
    ''' Holds nineteen flags, indexes 0 through 18.
    ''' </summary>
    Private ReopenForm(18) As Boolean
    Private SoonTime As Date
    ''' <summary>
    ''' Starts at -1, which is never a valid zero-based array index.
    ''' </summary>
    Private Soon As Integer = -1
    Private SoonCache As Date
    Private cmds() As String
    Private Minimized As Boolean = False
    Private TitleBarCount As Integer = 1
    Private APP_ID As String = "小闹钟概念版"
    Dim WithEvents button1s As ThumbButton
    Dim WithEvents button2s As ThumbButton
    Dim WithEvents button3s As ThumbButton
    Dim WithEvents button4s As ThumbButton
    ''' <summary>
    ''' Declared with no As clause, so as a field this is an Object holding 273, the standard
    ''' WM_COMMAND message ID, and comparisons with it use late binding.
    ''' </summary>
    Dim WM_COMMAND = &H111
    Dim WithEvents button5s As ThumbButton
    Dim WithEvents button6s As ThumbButton
    ''' <summary>
    ''' Also an untyped Object field. Its value is the notification code a thumbnail toolbar button
    ''' sends in the high word of wParam when clicked.
    ''' </summary>
    Dim THBN_CLICKED = &H1800
    ''' <summary>
    ''' The SAPI voice is created as a COM object during field initialization, so the form cannot be
    ''' constructed if that COM class is not registered.
    ''' </summary>
    Public MyVoice As SpVoice = New SpVoiceClass
    Dim SpeechText As String
    Dim Telled As Boolean = False
    Dim LastAeroState As Boolean
    Public BuildTime As String = "20100810-1237"
    ''' <summary>
    ''' Application.ProductVersion is read once at construction, so both version strings stay fixed
    ''' for the life of the form.
    ''' </summary>
    Dim VersionShort As String = "小闹钟概念版-Gamma " & Application.ProductVersion & " 深情纪念"
    Dim VersionLong As String = "欢迎使用小闹钟概念版 技术计划预览版！" & vbNewLine & "版本：" & Application.ProductVersion & " 深情纪念 Build " & BuildTime & " GMT+8"
    Dim FreqFour As Date
    Dim CompleteDateAddTime As Date
    Dim AddDay As Integer
    Dim CandidateTime As Date
    Dim WeekdayIndex As Integer
    Dim Elapsed As Integer
    Dim TanShuiRemain As Integer
    Dim DisplayStyle As Boolean = True
    Dim NextString As String
    Private ReduceMemoryT As Threading.Thread
    Dim AeroShutdownTipped As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates the controls and assigns them to the WithEvents fields, which
    ''' wires their handlers. Controls cannot be used before this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
