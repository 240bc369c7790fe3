<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel24 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel25 = New VistaControls.ThemeText.ThemedLabel
        Me.ProgressBar2 = New VistaControls.ProgressBar
        Me.ProgressBar3 = New VistaControls.ProgressBar
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Form11
        '
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "Form11"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel24 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel25 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ProgressBar2 As VistaControls.ProgressBar
    Friend WithEvents ProgressBar3 As VistaControls.ProgressBar
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
End Class
