<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form13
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form13))
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel11 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox4 = New VistaControls.TextBox
        Me.ThemedLabel25 = New VistaControls.ThemeText.ThemedLabel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox1 = New VistaControls.TextBox
        Me.ThemedLabel16 = New VistaControls.ThemeText.ThemedLabel
        Me.Button2 = New VistaControls.Button
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ThemedLabel10 = New VistaControls.ThemeText.ThemedLabel
        Me.ProgressBar1 = New VistaControls.ProgressBar
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Location = New System.Drawing.Point(-3, 2)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(116, 22)
        Me.ThemedLabel1.TabIndex = 0
        Me.ThemedLabel1.Text = "被监视进程名称："
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Location = New System.Drawing.Point(4, 27)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(75, 22)
        Me.ThemedLabel2.TabIndex = 1
        Me.ThemedLabel2.Text = "进程启动："
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel11
        '
        Me.ThemedLabel11.Location = New System.Drawing.Point(77, 28)
        Me.ThemedLabel11.Name = "ThemedLabel11"
        Me.ThemedLabel11.Size = New System.Drawing.Size(35, 21)
        Me.ThemedLabel11.TabIndex = 22
        Me.ThemedLabel11.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(76, 27)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(37, 23)
        Me.TextBox4.TabIndex = 21
        '
        'ThemedLabel25
        '
        Me.ThemedLabel25.Location = New System.Drawing.Point(113, 25)
        Me.ThemedLabel25.Name = "ThemedLabel25"
        Me.ThemedLabel25.Size = New System.Drawing.Size(47, 25)
        Me.ThemedLabel25.TabIndex = 64
        Me.ThemedLabel25.Text = " ▼ "
        Me.ThemedLabel25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThemedLabel25.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"时", "分", "秒"})
        Me.ComboBox1.Location = New System.Drawing.Point(113, 25)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(47, 25)
        Me.ComboBox1.TabIndex = 63
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(162, 27)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(75, 22)
        Me.ThemedLabel3.TabIndex = 65
        Me.ThemedLabel3.Text = "后进行提醒"
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Location = New System.Drawing.Point(104, 3)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(132, 21)
        Me.ThemedLabel4.TabIndex = 67
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.ThemedLabel4, "注意：若进程扩展名为.exe请不要输入进程扩展名，如果不是.exe请把进程名连同进程扩展名一同输入。")
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(103, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(134, 23)
        Me.TextBox1.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.TextBox1, "注意：若进程扩展名为.exe请不要输入进程扩展名，如果不是.exe请把进程名连同进程扩展名一同输入。")
        '
        'ThemedLabel16
        '
        Me.ThemedLabel16.Location = New System.Drawing.Point(162, 53)
        Me.ThemedLabel16.Name = "ThemedLabel16"
        Me.ThemedLabel16.Size = New System.Drawing.Size(74, 23)
        Me.ThemedLabel16.TabIndex = 69
        Me.ThemedLabel16.Text = "监视并保存"
        Me.ThemedLabel16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel16.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(160, 51)
        Me.Button2.Name = "Button2"
        Me.Button2.ShowShield = True
        Me.Button2.Size = New System.Drawing.Size(78, 27)
        Me.Button2.TabIndex = 68
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Location = New System.Drawing.Point(19, 53)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(141, 24)
        Me.ThemedLabel5.TabIndex = 71
        Me.ThemedLabel5.Text = "提醒时结束指定的进程"
        Me.ThemedLabel5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.CheckBox1.Location = New System.Drawing.Point(2, 55)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(147, 21)
        Me.CheckBox1.TabIndex = 70
        Me.CheckBox1.Text = "提醒时结束指定的进程"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'ToolTip1
        '
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel7.Location = New System.Drawing.Point(0, 224)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(239, 22)
        Me.ThemedLabel7.TabIndex = 74
        Me.ThemedLabel7.Text = "　　注意：若进程扩展名为.exe请不要输入"
        Me.ThemedLabel7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel7.Visible = False
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel8.Location = New System.Drawing.Point(-1, 246)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(239, 22)
        Me.ThemedLabel8.TabIndex = 75
        Me.ThemedLabel8.Text = "进程扩展名，如果不是.exe请把进程名连同"
        Me.ThemedLabel8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel8.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel8.Visible = False
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel9.Location = New System.Drawing.Point(1, 268)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(239, 22)
        Me.ThemedLabel9.TabIndex = 76
        Me.ThemedLabel9.Text = " 进程扩展名一同输入。"
        Me.ThemedLabel9.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel9.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox1.Controls.Add(Me.ThemedLabel10)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel6)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 79)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(233, 62)
        Me.GroupBox1.TabIndex = 77
        Me.GroupBox1.TabStop = False
        '
        'ThemedLabel10
        '
        Me.ThemedLabel10.Location = New System.Drawing.Point(12, 1)
        Me.ThemedLabel10.Name = "ThemedLabel10"
        Me.ThemedLabel10.Size = New System.Drawing.Size(40, 22)
        Me.ThemedLabel10.TabIndex = 76
        Me.ThemedLabel10.Text = "状态"
        Me.ThemedLabel10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel10.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(4, 43)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(223, 11)
        Me.ProgressBar1.TabIndex = 75
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.Location = New System.Drawing.Point(7, 19)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(217, 22)
        Me.ThemedLabel6.TabIndex = 74
        Me.ThemedLabel6.Text = "请进行设置"
        Me.ThemedLabel6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Form13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(239, 143)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ThemedLabel9)
        Me.Controls.Add(Me.ThemedLabel8)
        Me.Controls.Add(Me.ThemedLabel7)
        Me.Controls.Add(Me.ThemedLabel5)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ThemedLabel16)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ThemedLabel4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.ThemedLabel25)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ThemedLabel11)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form13"
        Me.Text = "游戏时间提醒设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel11 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox4 As VistaControls.TextBox
    Friend WithEvents ThemedLabel25 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox1 As VistaControls.TextBox
    Friend WithEvents ThemedLabel16 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button2 As VistaControls.Button
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel10 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ProgressBar1 As VistaControls.ProgressBar
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
End Class
