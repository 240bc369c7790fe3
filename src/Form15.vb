' Polls system performance counters on a timer into public fields for other code to read: CPU
' load, an available-memory figure, and the process and thread counts. Total memory is read once
' through WMI on a background thread started at load, and each tick divides by it. If any counter
' read fails, the handler stops the timer, runs lodctr /r, shows an error dialog and closes the
' other forms.
Imports System.Threading
Imports System.Management
Public Class Form15
    Public CPULoad As Double
    Public TotalMemory As Double
    Public AvailableMemory As Double
    Public processcount As Integer
    Public ThreadCount As Integer
    Dim CpuCounter As New Diagnostics.PerformanceCounter("Processor", "% Processor Time", "_Total")
    Dim MemoryCounter As New Diagnostics.PerformanceCounter("Memory", "Available Bytes", "")
    Dim ProcessCounter As New Diagnostics.PerformanceCounter("System", "Processes", "")
    Dim ThreadCounter As New Diagnostics.PerformanceCounter("System", "Threads", "")
    Private Sub Form15_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim t1 As New Thread(AddressOf GetTotalMemory)
        t1.Start()
        ' A 1 ms interval just asks for ticks as often as the WinForms timer allows.
        Timer1.Interval = 1
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo error1
        CPULoad = CpuCounter.NextValue()
        ' TotalMemory is in kilobytes, so 2,048,000,000 bytes with 4,000,000 KB gives 204,800,000
        ' / 4,000,000 = 51.2. Before the WMI thread sets TotalMemory, the Double division by zero
        ' yields Infinity or NaN instead of raising an error.
        AvailableMemory = MemoryCounter.NextValue / 10 / TotalMemory
        processcount = ProcessCounter.NextValue()
        ThreadCount = ThreadCounter.NextValue()
        Exit Sub
error1:
        Timer1.Enabled = False
        Shell("lodctr /r")
        VistaControls.TaskDialog.TaskDialog.Show("性能计数器出错", "错误", "对不起，检测到您的计算机性能计数器已损坏，小闹钟即将退出。" & vbCrLf & _
                        "已自动执行修复。" & vbCrLf & _
                        "请以管理员身份运行小闹钟或""lodctr /r""命令一次以修复性能计数器。", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityError)
        ' RealClose is set on Form1 and Form2 before they are closed.
        Form1.RealClose = 100
        Form2.RealClose = 100
        Form14.Close()
        Form13.Close()
        Form2.Close()
        Form1.Close()
    End Sub

    Private Sub GetTotalMemory()
        ' If WMI fails, TotalMemory stays 0.
        On Error Resume Next
        Dim mgmtClass As New ManagementClass("Win32_OperatingSystem")
        Dim myManagementObject As Management.ManagementObject
        For Each myManagementObject In mgmtClass.GetInstances
            ' Each instance overwrites the field, so the last instance returned is the one kept.
            TotalMemory = myManagementObject("TotalVisibleMemorySize")
        Next
    End Sub
End Class
