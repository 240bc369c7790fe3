Partial Class Form4
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.Button1 = New VistaControls.Button
        Me.Button2 = New VistaControls.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ThemedLabel67 = New VistaControls.ThemeText.ThemedLabel
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.ThemedLabel66 = New VistaControls.ThemeText.ThemedLabel
        Me.Button10 = New VistaControls.Button
        Me.Button4 = New VistaControls.Button
        Me.Button3 = New VistaControls.Button
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ThemedLabel68 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox40 = New System.Windows.Forms.CheckBox
        Me.Button9 = New VistaControls.Button
        Me.ThemedLabel23 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Button6 = New VistaControls.Button
        Me.ThemedLabel21 = New VistaControls.ThemeText.ThemedLabel
        Me.Button7 = New VistaControls.Button
        Me.ThemedLabel20 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox2 = New VistaControls.TextBox
        Me.TextBox1 = New VistaControls.TextBox
        Me.ThemedLabel18 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel17 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel16 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel15 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel14 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel13 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel12 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel11 = New VistaControls.ThemeText.ThemedLabel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ThemedLabel10 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button5 = New VistaControls.Button
        Me.ThemedLabel19 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel22 = New VistaControls.ThemeText.ThemedLabel
        Me.Button8 = New System.Windows.Forms.Button
        Me.ThemedLabel24 = New VistaControls.ThemeText.ThemedLabel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.ThemedLabel72 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel71 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel70 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel74 = New VistaControls.ThemeText.ThemedLabel
        Me.Button14 = New VistaControls.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ThemedLabel73 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox41 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel69 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel75 = New VistaControls.ThemeText.ThemedLabel
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackBar4 = New System.Windows.Forms.TrackBar
        Me.ThemedLabel29 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox4 = New VistaControls.TextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ThemedLabel64 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel65 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel62 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ThemedLabel60 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel61 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel63 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel59 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ThemedLabel52 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel46 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ThemedLabel49 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel50 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel51 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel48 = New VistaControls.ThemeText.ThemedLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ThemedLabel58 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel43 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel45 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ThemedLabel55 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel56 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel57 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel54 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel44 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel53 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel41 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel47 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel42 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ThemedLabel37 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel36 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel39 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel38 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel40 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel32 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel31 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel30 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel35 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel33 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel34 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox3 = New VistaControls.TextBox
        Me.ThemedLabel28 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel26 = New VistaControls.ThemeText.ThemedLabel
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ThemedLabel27 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel25 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Button13 = New VistaControls.Button
        Me.Button12 = New VistaControls.Button
        Me.Button11 = New VistaControls.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(40, 221)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 33)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "取消(&C)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(288, 221)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 33)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "保存设置(&S)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Controls.Add(Me.ThemedLabel67)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel66)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel6)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel5)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel4)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel3)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel2)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 210)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'ThemedLabel67
        '
        Me.ThemedLabel67.Location = New System.Drawing.Point(288, 156)
        Me.ThemedLabel67.Name = "ThemedLabel67"
        Me.ThemedLabel67.Size = New System.Drawing.Size(80, 34)
        Me.ThemedLabel67.TabIndex = 44
        Me.ThemedLabel67.Text = "   0 / 100"
        Me.ThemedLabel67.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(119, 160)
        Me.TrackBar1.Maximum = 20
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(161, 45)
        Me.TrackBar1.TabIndex = 41
        '
        'ThemedLabel66
        '
        Me.ThemedLabel66.Location = New System.Drawing.Point(9, 155)
        Me.ThemedLabel66.Name = "ThemedLabel66"
        Me.ThemedLabel66.Size = New System.Drawing.Size(122, 34)
        Me.ThemedLabel66.TabIndex = 43
        Me.ThemedLabel66.Text = " TTS语音阅读速度："
        Me.ThemedLabel66.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.Location = New System.Drawing.Point(198, -1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(67, 19)
        Me.Button10.TabIndex = 42
        Me.Button10.Text = "万年历设置"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(112, -1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(55, 19)
        Me.Button4.TabIndex = 34
        Me.Button4.Text = "闹铃设置"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(28, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(55, 19)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "常规设置"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.Location = New System.Drawing.Point(153, 133)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(112, 25)
        Me.ThemedLabel6.TabIndex = 10
        Me.ThemedLabel6.Text = "ThemedLabel6"
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"每次都询问", "最小化到通知区域", "退出程序"})
        Me.ComboBox1.Location = New System.Drawing.Point(153, 133)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(127, 25)
        Me.ComboBox1.TabIndex = 9
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Location = New System.Drawing.Point(9, 129)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(134, 34)
        Me.ThemedLabel5.TabIndex = 8
        Me.ThemedLabel5.Text = " 点击主程序关闭按钮时："
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Location = New System.Drawing.Point(26, 89)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(156, 24)
        Me.ThemedLabel4.TabIndex = 7
        Me.ThemedLabel4.Text = " 启用整点报时功能"
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox4.Location = New System.Drawing.Point(8, 90)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(123, 21)
        Me.CheckBox4.TabIndex = 6
        Me.CheckBox4.Text = "启用整点报时功能"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(26, 65)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(156, 24)
        Me.ThemedLabel3.TabIndex = 5
        Me.ThemedLabel3.Text = " 闹铃后自动退出程序"
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox3.Location = New System.Drawing.Point(8, 67)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(135, 21)
        Me.CheckBox3.TabIndex = 4
        Me.CheckBox3.Text = "闹铃后自动退出程序"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ThemedLabel2.Location = New System.Drawing.Point(26, 42)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(165, 24)
        Me.ThemedLabel2.TabIndex = 3
        Me.ThemedLabel2.Text = " 闹钟自动进入下一定时"
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.Location = New System.Drawing.Point(8, 44)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(151, 21)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = " 闹钟自动进入下一定时"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Location = New System.Drawing.Point(26, 18)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(156, 25)
        Me.ThemedLabel1.TabIndex = 1
        Me.ThemedLabel1.Text = " 开机自动启动"
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(99, 21)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "开机自动启动"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.Location = New System.Drawing.Point(123, 3)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(59, 20)
        Me.ThemedLabel8.TabIndex = 5
        Me.ThemedLabel8.Text = "闹铃设置"
        Me.ThemedLabel8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel8.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.Location = New System.Drawing.Point(38, 3)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(59, 20)
        Me.ThemedLabel7.TabIndex = 4
        Me.ThemedLabel7.Text = "常规设置"
        Me.ThemedLabel7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Controls.Add(Me.ThemedLabel68)
        Me.GroupBox2.Controls.Add(Me.CheckBox40)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel23)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel21)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel20)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel18)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel17)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel16)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel15)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel14)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel13)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel12)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel11)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel10)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel9)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel19)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 293)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 211)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        '
        'ThemedLabel68
        '
        Me.ThemedLabel68.Location = New System.Drawing.Point(33, 170)
        Me.ThemedLabel68.Name = "ThemedLabel68"
        Me.ThemedLabel68.Size = New System.Drawing.Size(361, 22)
        Me.ThemedLabel68.TabIndex = 43
        Me.ThemedLabel68.Text = " 闹铃时全屏播放（非视频则为视觉效果）"
        Me.ThemedLabel68.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox40.Location = New System.Drawing.Point(15, 171)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(247, 21)
        Me.CheckBox40.TabIndex = 42
        Me.CheckBox40.Text = " 闹铃时全屏播放（非视频则为视觉效果）"
        Me.CheckBox40.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Location = New System.Drawing.Point(197, -1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 19)
        Me.Button9.TabIndex = 41
        Me.Button9.Text = "万年历设置"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'ThemedLabel23
        '
        Me.ThemedLabel23.Location = New System.Drawing.Point(253, 120)
        Me.ThemedLabel23.Name = "ThemedLabel23"
        Me.ThemedLabel23.Size = New System.Drawing.Size(93, 20)
        Me.ThemedLabel23.TabIndex = 40
        Me.ThemedLabel23.Text = " 仅提前运行程序"
        Me.ThemedLabel23.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox7.Enabled = False
        Me.CheckBox7.Location = New System.Drawing.Point(235, 120)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(115, 21)
        Me.CheckBox7.TabIndex = 39
        Me.CheckBox7.Text = " 仅提前运行程序"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.Location = New System.Drawing.Point(110, -1)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(55, 19)
        Me.Button6.TabIndex = 38
        Me.Button6.Text = "闹铃设置"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ThemedLabel21
        '
        Me.ThemedLabel21.Location = New System.Drawing.Point(172, 142)
        Me.ThemedLabel21.Name = "ThemedLabel21"
        Me.ThemedLabel21.Size = New System.Drawing.Size(34, 24)
        Me.ThemedLabel21.TabIndex = 32
        Me.ThemedLabel21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel21.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.Location = New System.Drawing.Point(26, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(55, 19)
        Me.Button7.TabIndex = 37
        Me.Button7.Text = "常规设置"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ThemedLabel20
        '
        Me.ThemedLabel20.Location = New System.Drawing.Point(117, 141)
        Me.ThemedLabel20.Name = "ThemedLabel20"
        Me.ThemedLabel20.Size = New System.Drawing.Size(34, 24)
        Me.ThemedLabel20.TabIndex = 31
        Me.ThemedLabel20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel20.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Enabled = False
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(171, 141)
        Me.TextBox2.MaxLength = 2
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(33, 23)
        Me.TextBox2.TabIndex = 29
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Enabled = False
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(116, 140)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(33, 23)
        Me.TextBox1.TabIndex = 28
        '
        'ThemedLabel18
        '
        Me.ThemedLabel18.Location = New System.Drawing.Point(18, 141)
        Me.ThemedLabel18.Name = "ThemedLabel18"
        Me.ThemedLabel18.Size = New System.Drawing.Size(93, 24)
        Me.ThemedLabel18.TabIndex = 27
        Me.ThemedLabel18.Text = "提前响铃时间："
        Me.ThemedLabel18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel18.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel17
        '
        Me.ThemedLabel17.Location = New System.Drawing.Point(132, 119)
        Me.ThemedLabel17.Name = "ThemedLabel17"
        Me.ThemedLabel17.Size = New System.Drawing.Size(93, 22)
        Me.ThemedLabel17.TabIndex = 26
        Me.ThemedLabel17.Text = " 仅提前播放铃声"
        Me.ThemedLabel17.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.Location = New System.Drawing.Point(114, 121)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(115, 21)
        Me.CheckBox6.TabIndex = 25
        Me.CheckBox6.Text = " 仅提前播放铃声"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'ThemedLabel16
        '
        Me.ThemedLabel16.Location = New System.Drawing.Point(33, 120)
        Me.ThemedLabel16.Name = "ThemedLabel16"
        Me.ThemedLabel16.Size = New System.Drawing.Size(81, 22)
        Me.ThemedLabel16.TabIndex = 24
        Me.ThemedLabel16.Text = " 提前响铃"
        Me.ThemedLabel16.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox5.Location = New System.Drawing.Point(15, 121)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(75, 21)
        Me.CheckBox5.TabIndex = 23
        Me.CheckBox5.Text = "提前响铃"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'ThemedLabel15
        '
        Me.ThemedLabel15.Location = New System.Drawing.Point(8, 92)
        Me.ThemedLabel15.Name = "ThemedLabel15"
        Me.ThemedLabel15.Size = New System.Drawing.Size(151, 24)
        Me.ThemedLabel15.TabIndex = 22
        Me.ThemedLabel15.Text = "整点报时闹铃仅播放1次"
        Me.ThemedLabel15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel15.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel14
        '
        Me.ThemedLabel14.Location = New System.Drawing.Point(338, 68)
        Me.ThemedLabel14.Name = "ThemedLabel14"
        Me.ThemedLabel14.Size = New System.Drawing.Size(38, 24)
        Me.ThemedLabel14.TabIndex = 20
        Me.ThemedLabel14.Text = "浏览"
        Me.ThemedLabel14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel14.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel13
        '
        Me.ThemedLabel13.Location = New System.Drawing.Point(16, 69)
        Me.ThemedLabel13.Name = "ThemedLabel13"
        Me.ThemedLabel13.Size = New System.Drawing.Size(69, 22)
        Me.ThemedLabel13.TabIndex = 19
        Me.ThemedLabel13.Text = "铃声文件："
        Me.ThemedLabel13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel13.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel12
        '
        Me.ThemedLabel12.Location = New System.Drawing.Point(92, 70)
        Me.ThemedLabel12.Name = "ThemedLabel12"
        Me.ThemedLabel12.Size = New System.Drawing.Size(272, 20)
        Me.ThemedLabel12.TabIndex = 18
        Me.ThemedLabel12.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel11
        '
        Me.ThemedLabel11.Location = New System.Drawing.Point(146, 22)
        Me.ThemedLabel11.Name = "ThemedLabel11"
        Me.ThemedLabel11.Size = New System.Drawing.Size(112, 25)
        Me.ThemedLabel11.TabIndex = 17
        Me.ThemedLabel11.Text = "ThemedLabel11"
        Me.ThemedLabel11.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"语音报时", "闹铃音乐1", "闹铃音乐2", "闹铃音乐3", "闹铃音乐4"})
        Me.ComboBox2.Location = New System.Drawing.Point(146, 22)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(127, 25)
        Me.ComboBox2.TabIndex = 16
        '
        'ThemedLabel10
        '
        Me.ThemedLabel10.Location = New System.Drawing.Point(33, 44)
        Me.ThemedLabel10.Name = "ThemedLabel10"
        Me.ThemedLabel10.Size = New System.Drawing.Size(156, 22)
        Me.ThemedLabel10.TabIndex = 15
        Me.ThemedLabel10.Text = " 使用自设整点报时闹铃"
        Me.ThemedLabel10.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 43)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(146, 21)
        Me.RadioButton2.TabIndex = 14
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "使用自设整点报时闹铃"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.Location = New System.Drawing.Point(33, 23)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(156, 22)
        Me.ThemedLabel9.TabIndex = 13
        Me.ThemedLabel9.Text = " 选择整点报时闹铃："
        Me.ThemedLabel9.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 22)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(134, 21)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "选择整点报时闹铃："
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Location = New System.Drawing.Point(338, 68)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(38, 24)
        Me.Button5.TabIndex = 21
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ThemedLabel19
        '
        Me.ThemedLabel19.Location = New System.Drawing.Point(142, 140)
        Me.ThemedLabel19.Name = "ThemedLabel19"
        Me.ThemedLabel19.Size = New System.Drawing.Size(93, 23)
        Me.ThemedLabel19.TabIndex = 30
        Me.ThemedLabel19.Text = "分           秒"
        Me.ThemedLabel19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel19.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel22
        '
        Me.ThemedLabel22.Location = New System.Drawing.Point(1, 2)
        Me.ThemedLabel22.Name = "ThemedLabel22"
        Me.ThemedLabel22.Size = New System.Drawing.Size(426, 212)
        Me.ThemedLabel22.TabIndex = 37
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(149, 221)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(127, 32)
        Me.Button8.TabIndex = 38
        Me.Button8.Text = "432,293"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'ThemedLabel24
        '
        Me.ThemedLabel24.Location = New System.Drawing.Point(210, 3)
        Me.ThemedLabel24.Name = "ThemedLabel24"
        Me.ThemedLabel24.Size = New System.Drawing.Size(67, 20)
        Me.ThemedLabel24.TabIndex = 39
        Me.ThemedLabel24.Text = "万年历设置"
        Me.ThemedLabel24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel24.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Controls.Add(Me.Panel9)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel29)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.Panel7)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel62)
        Me.GroupBox3.Controls.Add(Me.CheckBox36)
        Me.GroupBox3.Controls.Add(Me.Panel6)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel59)
        Me.GroupBox3.Controls.Add(Me.CheckBox33)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel40)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel32)
        Me.GroupBox3.Controls.Add(Me.CheckBox9)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel31)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel30)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel35)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel33)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel34)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel28)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel26)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel27)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel25)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.Button12)
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Location = New System.Drawing.Point(443, 292)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(400, 211)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel9.Controls.Add(Me.Panel8)
        Me.Panel9.Location = New System.Drawing.Point(270, 12)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(126, 141)
        Me.Panel9.TabIndex = 196
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.ControlText
        Me.Panel8.Controls.Add(Me.ThemedLabel72)
        Me.Panel8.Controls.Add(Me.ThemedLabel71)
        Me.Panel8.Controls.Add(Me.ThemedLabel70)
        Me.Panel8.Controls.Add(Me.ThemedLabel74)
        Me.Panel8.Controls.Add(Me.Button14)
        Me.Panel8.Controls.Add(Me.PictureBox3)
        Me.Panel8.Controls.Add(Me.PictureBox2)
        Me.Panel8.Controls.Add(Me.PictureBox1)
        Me.Panel8.Controls.Add(Me.ThemedLabel73)
        Me.Panel8.Controls.Add(Me.CheckBox41)
        Me.Panel8.Controls.Add(Me.ThemedLabel69)
        Me.Panel8.Controls.Add(Me.ThemedLabel75)
        Me.Panel8.Controls.Add(Me.TrackBar3)
        Me.Panel8.Controls.Add(Me.TrackBar2)
        Me.Panel8.Controls.Add(Me.TrackBar4)
        Me.Panel8.Location = New System.Drawing.Point(2, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(122, 137)
        Me.Panel8.TabIndex = 196
        '
        'ThemedLabel72
        '
        Me.ThemedLabel72.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel72.Location = New System.Drawing.Point(1, 68)
        Me.ThemedLabel72.Name = "ThemedLabel72"
        Me.ThemedLabel72.Size = New System.Drawing.Size(34, 23)
        Me.ThemedLabel72.TabIndex = 198
        Me.ThemedLabel72.Text = "秒针"
        Me.ThemedLabel72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel72.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel71
        '
        Me.ThemedLabel71.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel71.Location = New System.Drawing.Point(1, 46)
        Me.ThemedLabel71.Name = "ThemedLabel71"
        Me.ThemedLabel71.Size = New System.Drawing.Size(34, 23)
        Me.ThemedLabel71.TabIndex = 197
        Me.ThemedLabel71.Text = "分针"
        Me.ThemedLabel71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel71.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel70
        '
        Me.ThemedLabel70.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel70.Location = New System.Drawing.Point(1, 24)
        Me.ThemedLabel70.Name = "ThemedLabel70"
        Me.ThemedLabel70.Size = New System.Drawing.Size(34, 23)
        Me.ThemedLabel70.TabIndex = 196
        Me.ThemedLabel70.Text = "时针"
        Me.ThemedLabel70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel70.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel74
        '
        Me.ThemedLabel74.Location = New System.Drawing.Point(81, 113)
        Me.ThemedLabel74.Name = "ThemedLabel74"
        Me.ThemedLabel74.Size = New System.Drawing.Size(37, 21)
        Me.ThemedLabel74.TabIndex = 205
        Me.ThemedLabel74.Text = "默认"
        Me.ThemedLabel74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel74.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button14.Location = New System.Drawing.Point(79, 111)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(41, 25)
        Me.Button14.TabIndex = 204
        Me.Button14.Text = "默认"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(34, 70)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(26, 19)
        Me.PictureBox3.TabIndex = 203
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(34, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(26, 19)
        Me.PictureBox2.TabIndex = 202
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(34, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 19)
        Me.PictureBox1.TabIndex = 201
        Me.PictureBox1.TabStop = False
        '
        'ThemedLabel73
        '
        Me.ThemedLabel73.Location = New System.Drawing.Point(23, 113)
        Me.ThemedLabel73.Name = "ThemedLabel73"
        Me.ThemedLabel73.Size = New System.Drawing.Size(56, 22)
        Me.ThemedLabel73.TabIndex = 200
        Me.ThemedLabel73.Text = "显示秒针"
        Me.ThemedLabel73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel73.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Location = New System.Drawing.Point(4, 114)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(75, 21)
        Me.CheckBox41.TabIndex = 199
        Me.CheckBox41.Text = "显示秒针"
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'ThemedLabel69
        '
        Me.ThemedLabel69.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel69.ForeColor = System.Drawing.Color.Green
        Me.ThemedLabel69.Location = New System.Drawing.Point(-2, 3)
        Me.ThemedLabel69.Name = "ThemedLabel69"
        Me.ThemedLabel69.Size = New System.Drawing.Size(117, 23)
        Me.ThemedLabel69.TabIndex = 195
        Me.ThemedLabel69.Text = "时钟指针颜色设置"
        Me.ThemedLabel69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel69.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel75
        '
        Me.ThemedLabel75.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel75.Location = New System.Drawing.Point(-1, 89)
        Me.ThemedLabel75.Name = "ThemedLabel75"
        Me.ThemedLabel75.Size = New System.Drawing.Size(126, 23)
        Me.ThemedLabel75.TabIndex = 209
        Me.ThemedLabel75.Text = " 透明度设置 时  分  秒"
        Me.ThemedLabel75.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(101, 17)
        Me.TrackBar3.Maximum = 255
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar3.Size = New System.Drawing.Size(45, 80)
        Me.TrackBar3.TabIndex = 207
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(81, 17)
        Me.TrackBar2.Maximum = 255
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar2.Size = New System.Drawing.Size(45, 80)
        Me.TrackBar2.TabIndex = 206
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(61, 17)
        Me.TrackBar4.Maximum = 255
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar4.Size = New System.Drawing.Size(45, 80)
        Me.TrackBar4.TabIndex = 208
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ThemedLabel29
        '
        Me.ThemedLabel29.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel29.Location = New System.Drawing.Point(71, 88)
        Me.ThemedLabel29.Name = "ThemedLabel29"
        Me.ThemedLabel29.Size = New System.Drawing.Size(49, 21)
        Me.ThemedLabel29.TabIndex = 60
        Me.ThemedLabel29.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(70, 87)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(51, 23)
        Me.TextBox4.TabIndex = 59
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Fuchsia
        Me.Panel7.Controls.Add(Me.ThemedLabel64)
        Me.Panel7.Controls.Add(Me.CheckBox38)
        Me.Panel7.Controls.Add(Me.ThemedLabel65)
        Me.Panel7.Controls.Add(Me.CheckBox39)
        Me.Panel7.Location = New System.Drawing.Point(246, 182)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(150, 25)
        Me.Panel7.TabIndex = 89
        '
        'ThemedLabel64
        '
        Me.ThemedLabel64.Location = New System.Drawing.Point(87, 3)
        Me.ThemedLabel64.Name = "ThemedLabel64"
        Me.ThemedLabel64.Size = New System.Drawing.Size(54, 19)
        Me.ThemedLabel64.TabIndex = 81
        Me.ThemedLabel64.Text = " 节气时间"
        Me.ThemedLabel64.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox38.Location = New System.Drawing.Point(69, 2)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(79, 21)
        Me.CheckBox38.TabIndex = 80
        Me.CheckBox38.Text = " 节气时间"
        Me.CheckBox38.UseVisualStyleBackColor = False
        '
        'ThemedLabel65
        '
        Me.ThemedLabel65.Location = New System.Drawing.Point(20, 3)
        Me.ThemedLabel65.Name = "ThemedLabel65"
        Me.ThemedLabel65.Size = New System.Drawing.Size(42, 19)
        Me.ThemedLabel65.TabIndex = 79
        Me.ThemedLabel65.Text = " 节气名"
        Me.ThemedLabel65.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox39.Location = New System.Drawing.Point(2, 2)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(67, 21)
        Me.CheckBox39.TabIndex = 78
        Me.CheckBox39.Text = " 节气名"
        Me.CheckBox39.UseVisualStyleBackColor = False
        '
        'ThemedLabel62
        '
        Me.ThemedLabel62.Location = New System.Drawing.Point(208, 181)
        Me.ThemedLabel62.Name = "ThemedLabel62"
        Me.ThemedLabel62.Size = New System.Drawing.Size(33, 25)
        Me.ThemedLabel62.TabIndex = 92
        Me.ThemedLabel62.Text = " 节气"
        Me.ThemedLabel62.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox36.Location = New System.Drawing.Point(190, 183)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox36.TabIndex = 91
        Me.CheckBox36.Text = " 节气"
        Me.CheckBox36.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Yellow
        Me.Panel6.Controls.Add(Me.ThemedLabel60)
        Me.Panel6.Controls.Add(Me.CheckBox34)
        Me.Panel6.Controls.Add(Me.ThemedLabel61)
        Me.Panel6.Controls.Add(Me.CheckBox35)
        Me.Panel6.Controls.Add(Me.ThemedLabel63)
        Me.Panel6.Controls.Add(Me.CheckBox37)
        Me.Panel6.Location = New System.Drawing.Point(56, 181)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(129, 25)
        Me.Panel6.TabIndex = 88
        '
        'ThemedLabel60
        '
        Me.ThemedLabel60.Location = New System.Drawing.Point(59, 3)
        Me.ThemedLabel60.Name = "ThemedLabel60"
        Me.ThemedLabel60.Size = New System.Drawing.Size(21, 19)
        Me.ThemedLabel60.TabIndex = 81
        Me.ThemedLabel60.Text = " 分"
        Me.ThemedLabel60.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox34.Location = New System.Drawing.Point(41, 2)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox34.TabIndex = 80
        Me.CheckBox34.Text = " 分"
        Me.CheckBox34.UseVisualStyleBackColor = False
        '
        'ThemedLabel61
        '
        Me.ThemedLabel61.Location = New System.Drawing.Point(20, 3)
        Me.ThemedLabel61.Name = "ThemedLabel61"
        Me.ThemedLabel61.Size = New System.Drawing.Size(21, 19)
        Me.ThemedLabel61.TabIndex = 79
        Me.ThemedLabel61.Text = " 24"
        Me.ThemedLabel61.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox35.Location = New System.Drawing.Point(2, 2)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(45, 21)
        Me.CheckBox35.TabIndex = 78
        Me.CheckBox35.Text = " 24"
        Me.CheckBox35.UseVisualStyleBackColor = False
        '
        'ThemedLabel63
        '
        Me.ThemedLabel63.Location = New System.Drawing.Point(102, 3)
        Me.ThemedLabel63.Name = "ThemedLabel63"
        Me.ThemedLabel63.Size = New System.Drawing.Size(21, 19)
        Me.ThemedLabel63.TabIndex = 83
        Me.ThemedLabel63.Text = " 秒"
        Me.ThemedLabel63.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox37.Location = New System.Drawing.Point(84, 2)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox37.TabIndex = 82
        Me.CheckBox37.Text = " 秒"
        Me.CheckBox37.UseVisualStyleBackColor = False
        '
        'ThemedLabel59
        '
        Me.ThemedLabel59.Location = New System.Drawing.Point(23, 181)
        Me.ThemedLabel59.Name = "ThemedLabel59"
        Me.ThemedLabel59.Size = New System.Drawing.Size(35, 25)
        Me.ThemedLabel59.TabIndex = 90
        Me.ThemedLabel59.Text = " 时间"
        Me.ThemedLabel59.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox33.Location = New System.Drawing.Point(5, 183)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox33.TabIndex = 89
        Me.CheckBox33.Text = " 时间"
        Me.CheckBox33.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Aqua
        Me.Panel1.Controls.Add(Me.ThemedLabel52)
        Me.Panel1.Controls.Add(Me.ThemedLabel46)
        Me.Panel1.Controls.Add(Me.CheckBox26)
        Me.Panel1.Controls.Add(Me.CheckBox20)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.ThemedLabel48)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.CheckBox22)
        Me.Panel1.Controls.Add(Me.ThemedLabel41)
        Me.Panel1.Controls.Add(Me.ThemedLabel47)
        Me.Panel1.Controls.Add(Me.CheckBox15)
        Me.Panel1.Controls.Add(Me.CheckBox21)
        Me.Panel1.Controls.Add(Me.ThemedLabel42)
        Me.Panel1.Controls.Add(Me.CheckBox16)
        Me.Panel1.Location = New System.Drawing.Point(85, 156)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(305, 25)
        Me.Panel1.TabIndex = 88
        '
        'ThemedLabel52
        '
        Me.ThemedLabel52.Location = New System.Drawing.Point(254, 4)
        Me.ThemedLabel52.Name = "ThemedLabel52"
        Me.ThemedLabel52.Size = New System.Drawing.Size(46, 15)
        Me.ThemedLabel52.TabIndex = 93
        Me.ThemedLabel52.Text = " 干支时"
        Me.ThemedLabel52.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel46
        '
        Me.ThemedLabel46.Location = New System.Drawing.Point(254, 4)
        Me.ThemedLabel46.Name = "ThemedLabel46"
        Me.ThemedLabel46.Size = New System.Drawing.Size(46, 15)
        Me.ThemedLabel46.TabIndex = 93
        Me.ThemedLabel46.Text = " 干支时"
        Me.ThemedLabel46.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox26.Location = New System.Drawing.Point(236, 2)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(67, 21)
        Me.CheckBox26.TabIndex = 92
        Me.CheckBox26.Text = " 干支时"
        Me.CheckBox26.UseVisualStyleBackColor = False
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox20.Location = New System.Drawing.Point(236, 2)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(67, 21)
        Me.CheckBox20.TabIndex = 92
        Me.CheckBox20.Text = " 干支时"
        Me.CheckBox20.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Maroon
        Me.Panel4.Controls.Add(Me.ThemedLabel49)
        Me.Panel4.Controls.Add(Me.CheckBox23)
        Me.Panel4.Controls.Add(Me.ThemedLabel50)
        Me.Panel4.Controls.Add(Me.CheckBox24)
        Me.Panel4.Controls.Add(Me.ThemedLabel51)
        Me.Panel4.Controls.Add(Me.CheckBox25)
        Me.Panel4.Location = New System.Drawing.Point(91, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(145, 25)
        Me.Panel4.TabIndex = 91
        '
        'ThemedLabel49
        '
        Me.ThemedLabel49.Location = New System.Drawing.Point(118, 4)
        Me.ThemedLabel49.Name = "ThemedLabel49"
        Me.ThemedLabel49.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel49.TabIndex = 101
        Me.ThemedLabel49.Text = " 日"
        Me.ThemedLabel49.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox23.Location = New System.Drawing.Point(100, 2)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox23.TabIndex = 100
        Me.CheckBox23.Text = " 日"
        Me.CheckBox23.UseVisualStyleBackColor = False
        '
        'ThemedLabel50
        '
        Me.ThemedLabel50.Location = New System.Drawing.Point(75, 4)
        Me.ThemedLabel50.Name = "ThemedLabel50"
        Me.ThemedLabel50.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel50.TabIndex = 99
        Me.ThemedLabel50.Text = " 月"
        Me.ThemedLabel50.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox24.Location = New System.Drawing.Point(57, 2)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox24.TabIndex = 98
        Me.CheckBox24.Text = " 月"
        Me.CheckBox24.UseVisualStyleBackColor = False
        '
        'ThemedLabel51
        '
        Me.ThemedLabel51.Location = New System.Drawing.Point(21, 4)
        Me.ThemedLabel51.Name = "ThemedLabel51"
        Me.ThemedLabel51.Size = New System.Drawing.Size(30, 18)
        Me.ThemedLabel51.TabIndex = 97
        Me.ThemedLabel51.Text = " 干支"
        Me.ThemedLabel51.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox25.Location = New System.Drawing.Point(3, 2)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox25.TabIndex = 96
        Me.CheckBox25.Text = " 干支"
        Me.CheckBox25.UseVisualStyleBackColor = False
        '
        'ThemedLabel48
        '
        Me.ThemedLabel48.Location = New System.Drawing.Point(59, 2)
        Me.ThemedLabel48.Name = "ThemedLabel48"
        Me.ThemedLabel48.Size = New System.Drawing.Size(36, 18)
        Me.ThemedLabel48.TabIndex = 90
        Me.ThemedLabel48.Text = " 生肖"
        Me.ThemedLabel48.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Maroon
        Me.Panel3.Controls.Add(Me.ThemedLabel58)
        Me.Panel3.Controls.Add(Me.ThemedLabel43)
        Me.Panel3.Controls.Add(Me.CheckBox17)
        Me.Panel3.Controls.Add(Me.CheckBox32)
        Me.Panel3.Controls.Add(Me.ThemedLabel45)
        Me.Panel3.Controls.Add(Me.CheckBox19)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.ThemedLabel54)
        Me.Panel3.Controls.Add(Me.ThemedLabel44)
        Me.Panel3.Controls.Add(Me.CheckBox18)
        Me.Panel3.Controls.Add(Me.CheckBox28)
        Me.Panel3.Controls.Add(Me.CheckBox27)
        Me.Panel3.Controls.Add(Me.ThemedLabel53)
        Me.Panel3.Location = New System.Drawing.Point(91, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(145, 25)
        Me.Panel3.TabIndex = 91
        '
        'ThemedLabel58
        '
        Me.ThemedLabel58.Location = New System.Drawing.Point(167, 0)
        Me.ThemedLabel58.Name = "ThemedLabel58"
        Me.ThemedLabel58.Size = New System.Drawing.Size(46, 25)
        Me.ThemedLabel58.TabIndex = 93
        Me.ThemedLabel58.Text = " 干支时"
        Me.ThemedLabel58.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel43
        '
        Me.ThemedLabel43.Location = New System.Drawing.Point(118, 4)
        Me.ThemedLabel43.Name = "ThemedLabel43"
        Me.ThemedLabel43.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel43.TabIndex = 101
        Me.ThemedLabel43.Text = " 日"
        Me.ThemedLabel43.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox17.Location = New System.Drawing.Point(100, 2)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox17.TabIndex = 100
        Me.CheckBox17.Text = " 日"
        Me.CheckBox17.UseVisualStyleBackColor = False
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox32.Location = New System.Drawing.Point(149, 2)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(67, 21)
        Me.CheckBox32.TabIndex = 92
        Me.CheckBox32.Text = " 干支时"
        Me.CheckBox32.UseVisualStyleBackColor = False
        '
        'ThemedLabel45
        '
        Me.ThemedLabel45.Location = New System.Drawing.Point(75, 4)
        Me.ThemedLabel45.Name = "ThemedLabel45"
        Me.ThemedLabel45.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel45.TabIndex = 99
        Me.ThemedLabel45.Text = " 月"
        Me.ThemedLabel45.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox19.Location = New System.Drawing.Point(57, 2)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox19.TabIndex = 98
        Me.CheckBox19.Text = " 月"
        Me.CheckBox19.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.ThemedLabel55)
        Me.Panel5.Controls.Add(Me.CheckBox29)
        Me.Panel5.Controls.Add(Me.ThemedLabel56)
        Me.Panel5.Controls.Add(Me.CheckBox30)
        Me.Panel5.Controls.Add(Me.ThemedLabel57)
        Me.Panel5.Controls.Add(Me.CheckBox31)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(145, 25)
        Me.Panel5.TabIndex = 91
        '
        'ThemedLabel55
        '
        Me.ThemedLabel55.Location = New System.Drawing.Point(118, 4)
        Me.ThemedLabel55.Name = "ThemedLabel55"
        Me.ThemedLabel55.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel55.TabIndex = 101
        Me.ThemedLabel55.Text = " 日"
        Me.ThemedLabel55.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox29.Location = New System.Drawing.Point(100, 2)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox29.TabIndex = 100
        Me.CheckBox29.Text = " 日"
        Me.CheckBox29.UseVisualStyleBackColor = False
        '
        'ThemedLabel56
        '
        Me.ThemedLabel56.Location = New System.Drawing.Point(75, 4)
        Me.ThemedLabel56.Name = "ThemedLabel56"
        Me.ThemedLabel56.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel56.TabIndex = 99
        Me.ThemedLabel56.Text = " 月"
        Me.ThemedLabel56.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox30.Location = New System.Drawing.Point(57, 2)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox30.TabIndex = 98
        Me.CheckBox30.Text = " 月"
        Me.CheckBox30.UseVisualStyleBackColor = False
        '
        'ThemedLabel57
        '
        Me.ThemedLabel57.Location = New System.Drawing.Point(21, 4)
        Me.ThemedLabel57.Name = "ThemedLabel57"
        Me.ThemedLabel57.Size = New System.Drawing.Size(30, 18)
        Me.ThemedLabel57.TabIndex = 97
        Me.ThemedLabel57.Text = " 干支"
        Me.ThemedLabel57.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox31.Location = New System.Drawing.Point(3, 2)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox31.TabIndex = 96
        Me.CheckBox31.Text = " 干支"
        Me.CheckBox31.UseVisualStyleBackColor = False
        '
        'ThemedLabel54
        '
        Me.ThemedLabel54.Location = New System.Drawing.Point(-32, -1)
        Me.ThemedLabel54.Name = "ThemedLabel54"
        Me.ThemedLabel54.Size = New System.Drawing.Size(36, 25)
        Me.ThemedLabel54.TabIndex = 90
        Me.ThemedLabel54.Text = " 生肖"
        Me.ThemedLabel54.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel44
        '
        Me.ThemedLabel44.Location = New System.Drawing.Point(21, 4)
        Me.ThemedLabel44.Name = "ThemedLabel44"
        Me.ThemedLabel44.Size = New System.Drawing.Size(30, 18)
        Me.ThemedLabel44.TabIndex = 97
        Me.ThemedLabel44.Text = " 干支"
        Me.ThemedLabel44.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox18.Location = New System.Drawing.Point(3, 2)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox18.TabIndex = 96
        Me.CheckBox18.Text = " 干支"
        Me.CheckBox18.UseVisualStyleBackColor = False
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox28.Location = New System.Drawing.Point(-50, 1)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox28.TabIndex = 89
        Me.CheckBox28.Text = " 生肖"
        Me.CheckBox28.UseVisualStyleBackColor = False
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox27.Location = New System.Drawing.Point(-95, 1)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(39, 21)
        Me.CheckBox27.TabIndex = 87
        Me.CheckBox27.Text = "年"
        Me.CheckBox27.UseVisualStyleBackColor = False
        '
        'ThemedLabel53
        '
        Me.ThemedLabel53.Location = New System.Drawing.Point(-77, -1)
        Me.ThemedLabel53.Name = "ThemedLabel53"
        Me.ThemedLabel53.Size = New System.Drawing.Size(21, 25)
        Me.ThemedLabel53.TabIndex = 88
        Me.ThemedLabel53.Text = " 年"
        Me.ThemedLabel53.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox22.Location = New System.Drawing.Point(41, 2)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox22.TabIndex = 89
        Me.CheckBox22.Text = " 生肖"
        Me.CheckBox22.UseVisualStyleBackColor = False
        '
        'ThemedLabel41
        '
        Me.ThemedLabel41.Location = New System.Drawing.Point(59, 2)
        Me.ThemedLabel41.Name = "ThemedLabel41"
        Me.ThemedLabel41.Size = New System.Drawing.Size(36, 18)
        Me.ThemedLabel41.TabIndex = 90
        Me.ThemedLabel41.Text = " 生肖"
        Me.ThemedLabel41.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel47
        '
        Me.ThemedLabel47.Location = New System.Drawing.Point(20, 2)
        Me.ThemedLabel47.Name = "ThemedLabel47"
        Me.ThemedLabel47.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel47.TabIndex = 88
        Me.ThemedLabel47.Text = " 年"
        Me.ThemedLabel47.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox15.Location = New System.Drawing.Point(41, 2)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox15.TabIndex = 89
        Me.CheckBox15.Text = " 生肖"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox21.Location = New System.Drawing.Point(2, 2)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(39, 21)
        Me.CheckBox21.TabIndex = 87
        Me.CheckBox21.Text = "年"
        Me.CheckBox21.UseVisualStyleBackColor = False
        '
        'ThemedLabel42
        '
        Me.ThemedLabel42.Location = New System.Drawing.Point(20, 2)
        Me.ThemedLabel42.Name = "ThemedLabel42"
        Me.ThemedLabel42.Size = New System.Drawing.Size(21, 18)
        Me.ThemedLabel42.TabIndex = 88
        Me.ThemedLabel42.Text = " 年"
        Me.ThemedLabel42.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox16.Location = New System.Drawing.Point(2, 2)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(39, 21)
        Me.CheckBox16.TabIndex = 87
        Me.CheckBox16.Text = "年"
        Me.CheckBox16.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lime
        Me.Panel2.Controls.Add(Me.ThemedLabel37)
        Me.Panel2.Controls.Add(Me.CheckBox11)
        Me.Panel2.Controls.Add(Me.ThemedLabel36)
        Me.Panel2.Controls.Add(Me.CheckBox10)
        Me.Panel2.Controls.Add(Me.ThemedLabel39)
        Me.Panel2.Controls.Add(Me.CheckBox13)
        Me.Panel2.Controls.Add(Me.ThemedLabel38)
        Me.Panel2.Controls.Add(Me.CheckBox12)
        Me.Panel2.Location = New System.Drawing.Point(85, 131)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(184, 25)
        Me.Panel2.TabIndex = 87
        '
        'ThemedLabel37
        '
        Me.ThemedLabel37.Location = New System.Drawing.Point(59, 3)
        Me.ThemedLabel37.Name = "ThemedLabel37"
        Me.ThemedLabel37.Size = New System.Drawing.Size(21, 19)
        Me.ThemedLabel37.TabIndex = 81
        Me.ThemedLabel37.Text = " 月"
        Me.ThemedLabel37.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox11.Location = New System.Drawing.Point(41, 2)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox11.TabIndex = 80
        Me.CheckBox11.Text = " 月"
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'ThemedLabel36
        '
        Me.ThemedLabel36.Location = New System.Drawing.Point(20, 3)
        Me.ThemedLabel36.Name = "ThemedLabel36"
        Me.ThemedLabel36.Size = New System.Drawing.Size(21, 19)
        Me.ThemedLabel36.TabIndex = 79
        Me.ThemedLabel36.Text = " 年"
        Me.ThemedLabel36.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox10.Location = New System.Drawing.Point(2, 2)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(39, 21)
        Me.CheckBox10.TabIndex = 78
        Me.CheckBox10.Text = "年"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'ThemedLabel39
        '
        Me.ThemedLabel39.Location = New System.Drawing.Point(145, 3)
        Me.ThemedLabel39.Name = "ThemedLabel39"
        Me.ThemedLabel39.Size = New System.Drawing.Size(34, 19)
        Me.ThemedLabel39.TabIndex = 85
        Me.ThemedLabel39.Text = " 星期"
        Me.ThemedLabel39.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox13.Location = New System.Drawing.Point(127, 2)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox13.TabIndex = 84
        Me.CheckBox13.Text = " 星期"
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'ThemedLabel38
        '
        Me.ThemedLabel38.Location = New System.Drawing.Point(102, 3)
        Me.ThemedLabel38.Name = "ThemedLabel38"
        Me.ThemedLabel38.Size = New System.Drawing.Size(21, 19)
        Me.ThemedLabel38.TabIndex = 83
        Me.ThemedLabel38.Text = " 日"
        Me.ThemedLabel38.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox12.Location = New System.Drawing.Point(84, 2)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(43, 21)
        Me.CheckBox12.TabIndex = 82
        Me.CheckBox12.Text = " 日"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'ThemedLabel40
        '
        Me.ThemedLabel40.Location = New System.Drawing.Point(23, 156)
        Me.ThemedLabel40.Name = "ThemedLabel40"
        Me.ThemedLabel40.Size = New System.Drawing.Size(57, 25)
        Me.ThemedLabel40.TabIndex = 79
        Me.ThemedLabel40.Text = " 阴历日期"
        Me.ThemedLabel40.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox14.Location = New System.Drawing.Point(5, 158)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(79, 21)
        Me.CheckBox14.TabIndex = 78
        Me.CheckBox14.Text = " 阴历日期"
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'ThemedLabel32
        '
        Me.ThemedLabel32.Location = New System.Drawing.Point(23, 131)
        Me.ThemedLabel32.Name = "ThemedLabel32"
        Me.ThemedLabel32.Size = New System.Drawing.Size(57, 25)
        Me.ThemedLabel32.TabIndex = 69
        Me.ThemedLabel32.Text = " 阳历日期"
        Me.ThemedLabel32.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox9.Location = New System.Drawing.Point(5, 133)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(79, 21)
        Me.CheckBox9.TabIndex = 68
        Me.CheckBox9.Text = " 阳历日期"
        Me.CheckBox9.UseVisualStyleBackColor = False
        '
        'ThemedLabel31
        '
        Me.ThemedLabel31.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel31.ForeColor = System.Drawing.Color.Brown
        Me.ThemedLabel31.Location = New System.Drawing.Point(5, 111)
        Me.ThemedLabel31.Name = "ThemedLabel31"
        Me.ThemedLabel31.Size = New System.Drawing.Size(90, 23)
        Me.ThemedLabel31.TabIndex = 67
        Me.ThemedLabel31.Text = "语音报时设置"
        Me.ThemedLabel31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel31.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel30
        '
        Me.ThemedLabel30.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel30.ForeColor = System.Drawing.Color.Blue
        Me.ThemedLabel30.Location = New System.Drawing.Point(5, 63)
        Me.ThemedLabel30.Name = "ThemedLabel30"
        Me.ThemedLabel30.Size = New System.Drawing.Size(90, 23)
        Me.ThemedLabel30.TabIndex = 66
        Me.ThemedLabel30.Text = "天气预报设置"
        Me.ThemedLabel30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel30.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel35
        '
        Me.ThemedLabel35.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel35.Location = New System.Drawing.Point(222, 88)
        Me.ThemedLabel35.Name = "ThemedLabel35"
        Me.ThemedLabel35.Size = New System.Drawing.Size(34, 23)
        Me.ThemedLabel35.TabIndex = 65
        Me.ThemedLabel35.Text = "分钟"
        Me.ThemedLabel35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel35.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel33
        '
        Me.ThemedLabel33.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel33.Location = New System.Drawing.Point(124, 88)
        Me.ThemedLabel33.Name = "ThemedLabel33"
        Me.ThemedLabel33.Size = New System.Drawing.Size(60, 23)
        Me.ThemedLabel33.TabIndex = 64
        Me.ThemedLabel33.Text = "更新周期"
        Me.ThemedLabel33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel33.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel34
        '
        Me.ThemedLabel34.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel34.Location = New System.Drawing.Point(186, 88)
        Me.ThemedLabel34.Name = "ThemedLabel34"
        Me.ThemedLabel34.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel34.TabIndex = 63
        Me.ThemedLabel34.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Location = New System.Drawing.Point(185, 87)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(34, 23)
        Me.TextBox3.TabIndex = 62
        '
        'ThemedLabel28
        '
        Me.ThemedLabel28.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel28.Location = New System.Drawing.Point(7, 88)
        Me.ThemedLabel28.Name = "ThemedLabel28"
        Me.ThemedLabel28.Size = New System.Drawing.Size(71, 23)
        Me.ThemedLabel28.TabIndex = 61
        Me.ThemedLabel28.Text = "设置城市："
        Me.ThemedLabel28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel28.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel26
        '
        Me.ThemedLabel26.Location = New System.Drawing.Point(145, 40)
        Me.ThemedLabel26.Name = "ThemedLabel26"
        Me.ThemedLabel26.Size = New System.Drawing.Size(63, 25)
        Me.ThemedLabel26.TabIndex = 46
        Me.ThemedLabel26.Text = "ThemedLabel26"
        Me.ThemedLabel26.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"})
        Me.ComboBox3.Location = New System.Drawing.Point(145, 40)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(78, 25)
        Me.ComboBox3.TabIndex = 45
        '
        'ThemedLabel27
        '
        Me.ThemedLabel27.Location = New System.Drawing.Point(5, 41)
        Me.ThemedLabel27.Name = "ThemedLabel27"
        Me.ThemedLabel27.Size = New System.Drawing.Size(134, 24)
        Me.ThemedLabel27.TabIndex = 44
        Me.ThemedLabel27.Text = " 万年历日历第一天为："
        Me.ThemedLabel27.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel25
        '
        Me.ThemedLabel25.Location = New System.Drawing.Point(26, 17)
        Me.ThemedLabel25.Name = "ThemedLabel25"
        Me.ThemedLabel25.Size = New System.Drawing.Size(156, 25)
        Me.ThemedLabel25.TabIndex = 43
        Me.ThemedLabel25.Text = " 启用万年历"
        Me.ThemedLabel25.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.BackColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox8.Location = New System.Drawing.Point(8, 19)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(87, 21)
        Me.CheckBox8.TabIndex = 42
        Me.CheckBox8.Text = "启用万年历"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button13.Location = New System.Drawing.Point(26, 0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(55, 19)
        Me.Button13.TabIndex = 37
        Me.Button13.Text = "常规设置"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.Location = New System.Drawing.Point(110, -1)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(55, 19)
        Me.Button12.TabIndex = 38
        Me.Button12.Text = "闹铃设置"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.Location = New System.Drawing.Point(197, -1)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(67, 19)
        Me.Button11.TabIndex = 41
        Me.Button11.Text = "万年历设置"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(426, 267)
        Me.Controls.Add(Me.ThemedLabel8)
        Me.Controls.Add(Me.ThemedLabel7)
        Me.Controls.Add(Me.ThemedLabel24)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ThemedLabel22)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form4"
        Me.Text = "程序配置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button1 As VistaControls.Button
    Friend WithEvents Button2 As VistaControls.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel21 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel20 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox2 As VistaControls.TextBox
    Friend WithEvents TextBox1 As VistaControls.TextBox
    Friend WithEvents ThemedLabel18 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel17 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel16 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel15 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel14 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel13 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel12 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel11 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ThemedLabel10 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button5 As VistaControls.Button
    Friend WithEvents ThemedLabel19 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button4 As VistaControls.Button
    Friend WithEvents Button3 As VistaControls.Button
    Friend WithEvents Button6 As VistaControls.Button
    Friend WithEvents Button7 As VistaControls.Button
    Friend WithEvents ThemedLabel22 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ThemedLabel23 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Button10 As VistaControls.Button
    Friend WithEvents Button9 As VistaControls.Button
    Friend WithEvents ThemedLabel24 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As VistaControls.Button
    Friend WithEvents Button12 As VistaControls.Button
    Friend WithEvents Button13 As VistaControls.Button
    Friend WithEvents ThemedLabel25 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel26 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox

    Friend WithEvents ThemedLabel27 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel30 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel35 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel33 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel34 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox3 As VistaControls.TextBox
    Friend WithEvents ThemedLabel28 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel29 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox4 As VistaControls.TextBox
    Friend WithEvents ThemedLabel31 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel32 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel40 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ThemedLabel37 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel36 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel39 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel38 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ThemedLabel46 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ThemedLabel43 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel45 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel44 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel41 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel42 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel52 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ThemedLabel49 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel50 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel51 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel48 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel58 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ThemedLabel55 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel56 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel57 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel54 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel53 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel47 As VistaControls.ThemeText.ThemedLabel

    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel59 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ThemedLabel60 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel61 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel63 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ThemedLabel64 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel65 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel62 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel66 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel67 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ThemedLabel68 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox40 As System.Windows.Forms.CheckBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel73 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox41 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel72 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel71 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel70 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel69 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel74 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button14 As VistaControls.Button
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents ThemedLabel75 As VistaControls.ThemeText.ThemedLabel
End Class
