<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form17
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
        Me.CommandLink1 = New VistaControls.CommandLink
        Me.CommandLink2 = New VistaControls.CommandLink
        Me.Button5 = New VistaControls.Button
        Me.TextBox9 = New VistaControls.TextBox
        Me.TextBox10 = New VistaControls.TextBox
        Me.TextBox11 = New VistaControls.TextBox
        Me.TextBox12 = New VistaControls.TextBox
        Me.TextBox13 = New VistaControls.TextBox
        Me.TextBox14 = New VistaControls.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1 = New VistaControls.TextBox
        Me.TextBox2 = New VistaControls.TextBox
        Me.TextBox3 = New VistaControls.TextBox
        Me.TextBox4 = New VistaControls.TextBox
        Me.TextBox5 = New VistaControls.TextBox
        Me.TextBox6 = New VistaControls.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox7 = New VistaControls.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CommandLink1
        '
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(10, 143)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Note = "将操作应用到设置并返回。"
        Me.CommandLink1.Size = New System.Drawing.Size(327, 58)
        Me.CommandLink1.TabIndex = 0
        Me.CommandLink1.Text = "提交数据"
        Me.CommandLink1.UseVisualStyleBackColor = True
        '
        'CommandLink2
        '
        Me.CommandLink2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink2.Location = New System.Drawing.Point(10, 201)
        Me.CommandLink2.Name = "CommandLink2"
        Me.CommandLink2.Note = "将不保存任何设置。"
        Me.CommandLink2.Size = New System.Drawing.Size(327, 58)
        Me.CommandLink2.TabIndex = 1
        Me.CommandLink2.Text = "取消操作"
        Me.CommandLink2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Location = New System.Drawing.Point(301, 29)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(38, 24)
        Me.Button5.TabIndex = 80
        Me.Button5.Text = "现在"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox9.Location = New System.Drawing.Point(265, 29)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(30, 23)
        Me.TextBox9.TabIndex = 79
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox10.Location = New System.Drawing.Point(222, 29)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(30, 23)
        Me.TextBox10.TabIndex = 77
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox11.Location = New System.Drawing.Point(177, 29)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(30, 23)
        Me.TextBox11.TabIndex = 75
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox12.Location = New System.Drawing.Point(126, 30)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(30, 23)
        Me.TextBox12.TabIndex = 73
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox13.Location = New System.Drawing.Point(74, 29)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(30, 23)
        Me.TextBox13.TabIndex = 71
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox14.Location = New System.Drawing.Point(10, 30)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(44, 23)
        Me.TextBox14.TabIndex = 69
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 17)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "起始时间"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(54, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 17)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "年          月          日         ：        ："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "终止时间"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox1.Location = New System.Drawing.Point(265, 83)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(30, 23)
        Me.TextBox1.TabIndex = 88
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox2.Location = New System.Drawing.Point(222, 83)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(30, 23)
        Me.TextBox2.TabIndex = 87
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox3.Location = New System.Drawing.Point(177, 83)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(30, 23)
        Me.TextBox3.TabIndex = 86
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox4.Location = New System.Drawing.Point(126, 84)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(30, 23)
        Me.TextBox4.TabIndex = 85
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox5.Location = New System.Drawing.Point(74, 83)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(30, 23)
        Me.TextBox5.TabIndex = 84
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox6.Location = New System.Drawing.Point(10, 84)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(44, 23)
        Me.TextBox6.TabIndex = 83
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(54, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 17)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "年          月          日         ：        ："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 17)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "时间相差"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox7.Enabled = False
        Me.TextBox7.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox7.Location = New System.Drawing.Point(69, 116)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(246, 23)
        Me.TextBox7.TabIndex = 91
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(319, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 17)
        Me.Label6.TabIndex = 93
        Me.Label6.Text = "秒"
        '
        'Form17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(348, 269)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.CommandLink2)
        Me.Controls.Add(Me.CommandLink1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form17"
        Me.Text = "倒计时高级设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CommandLink1 As VistaControls.CommandLink
    Friend WithEvents CommandLink2 As VistaControls.CommandLink
    Friend WithEvents Button5 As VistaControls.Button
    Friend WithEvents TextBox9 As VistaControls.TextBox
    Friend WithEvents TextBox10 As VistaControls.TextBox
    Friend WithEvents TextBox11 As VistaControls.TextBox
    Friend WithEvents TextBox12 As VistaControls.TextBox
    Friend WithEvents TextBox13 As VistaControls.TextBox
    Friend WithEvents TextBox14 As VistaControls.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As VistaControls.TextBox
    Friend WithEvents TextBox2 As VistaControls.TextBox
    Friend WithEvents TextBox3 As VistaControls.TextBox
    Friend WithEvents TextBox4 As VistaControls.TextBox
    Friend WithEvents TextBox5 As VistaControls.TextBox
    Friend WithEvents TextBox6 As VistaControls.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As VistaControls.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
