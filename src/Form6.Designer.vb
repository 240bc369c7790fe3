<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.TextBox5 = New VistaControls.TextBox
        Me.TextBox6 = New VistaControls.TextBox
        Me.TextBox7 = New VistaControls.TextBox
        Me.TextBox17 = New VistaControls.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Form6
        '
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Name = "Form6"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents TextBox5 As VistaControls.TextBox
    Friend WithEvents TextBox6 As VistaControls.TextBox
    Friend WithEvents TextBox7 As VistaControls.TextBox
    Friend WithEvents TextBox17 As VistaControls.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
End Class
