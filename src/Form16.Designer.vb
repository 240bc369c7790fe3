<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form16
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form16))
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel16 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button2 = New VistaControls.Button()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TrackBar1.Location = New System.Drawing.Point(1, 21)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar1.Size = New System.Drawing.Size(341, 45)
        Me.TrackBar1.TabIndex = 2
        Me.TrackBar1.Value = 1
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Location = New System.Drawing.Point(1, 67)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(341, 21)
        Me.ThemedLabel1.TabIndex = 3
        Me.ThemedLabel1.Text = "ThemedLabel1"
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel2.Location = New System.Drawing.Point(1, 90)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(341, 21)
        Me.ThemedLabel2.TabIndex = 4
        Me.ThemedLabel2.Text = "ThemedLabel2"
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(1, 0)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(341, 21)
        Me.ThemedLabel3.TabIndex = 5
        Me.ThemedLabel3.Text = " 窗口透明度："
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel16
        '
        Me.ThemedLabel16.Location = New System.Drawing.Point(134, 114)
        Me.ThemedLabel16.Name = "ThemedLabel16"
        Me.ThemedLabel16.Size = New System.Drawing.Size(79, 23)
        Me.ThemedLabel16.TabIndex = 27
        Me.ThemedLabel16.Text = "应用设置"
        Me.ThemedLabel16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel16.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(132, 112)
        Me.Button2.Name = "Button2"
        Me.Button2.ShowShield = True
        Me.Button2.Size = New System.Drawing.Size(83, 27)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "应用设置"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Form16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 138)
        Me.Controls.Add(Me.ThemedLabel16)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form16"
        Me.Text = "透明度设置"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel16 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button2 As VistaControls.Button
End Class
