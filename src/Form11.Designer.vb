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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel24 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel25 = New VistaControls.ThemeText.ThemedLabel
        Me.ProgressBar2 = New VistaControls.ProgressBar
        Me.ProgressBar3 = New VistaControls.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Location = New System.Drawing.Point(0, 0)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(170, 27)
        Me.ThemedLabel1.TabIndex = 0
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Location = New System.Drawing.Point(170, 0)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(230, 27)
        Me.ThemedLabel2.TabIndex = 1
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(400, 0)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(75, 27)
        Me.ThemedLabel3.TabIndex = 2
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.ForeColor = System.Drawing.Color.Gold
        Me.ThemedLabel6.Location = New System.Drawing.Point(475, 0)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(225, 27)
        Me.ThemedLabel6.TabIndex = 3
        Me.ThemedLabel6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel24
        '
        Me.ThemedLabel24.Location = New System.Drawing.Point(700, 0)
        Me.ThemedLabel24.Name = "ThemedLabel24"
        Me.ThemedLabel24.Size = New System.Drawing.Size(135, 27)
        Me.ThemedLabel24.TabIndex = 4
        Me.ThemedLabel24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel24.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel25
        '
        Me.ThemedLabel25.Location = New System.Drawing.Point(880, 0)
        Me.ThemedLabel25.Name = "ThemedLabel25"
        Me.ThemedLabel25.Size = New System.Drawing.Size(135, 27)
        Me.ThemedLabel25.TabIndex = 5
        Me.ThemedLabel25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel25.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(835, 9)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(40, 10)
        Me.ProgressBar3.TabIndex = 6
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(1015, 9)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(45, 10)
        Me.ProgressBar2.TabIndex = 7
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 30
        '
        'Timer4
        '
        Me.Timer4.Interval = 30
        '
        'Form11
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1065, 27)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar3)
        Me.Controls.Add(Me.ThemedLabel25)
        Me.Controls.Add(Me.ThemedLabel24)
        Me.Controls.Add(Me.ThemedLabel6)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form11"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "万年历"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel24 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel25 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ProgressBar2 As VistaControls.ProgressBar
    Friend WithEvents ProgressBar3 As VistaControls.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
End Class
