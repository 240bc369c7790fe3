' Designer half of a form: it disposes the designer components, declares the DWM call for
' extending the window frame into the client area, and holds form-wide state fields.
Imports Microsoft.Win32
Imports VistaControls.Dwm

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so base cleanup happens even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Runtime.InteropServices.DllImport("dwmapi.dll", EntryPoint:="DwmExtendFrameIntoClientArea", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)> _
          Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMargin As Margins) As Integer
    End Function
    Dim pMargins As Margins
    Dim myscr As System.Windows.Forms.Screen
    ''' <summary>
    ''' A VB bound is the last index, so this holds three entries, 0 through 2.
    ''' </summary>
    Dim Settings(2) As String
    Dim Checked(7) As Integer
    ''' <summary>
    ''' Twenty slots, indices 0 through 19.
    ''' </summary>
    Dim Checked2(19) As Integer

End Class
