Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.程序配置CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.任务编辑器MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.闹钟实用工具箱BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.网络对时NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.窗口透明度设置TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助主题HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.意见反馈ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.关于小闹钟AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button2 = New VistaControls.Button
        Me.Button3 = New VistaControls.Button
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CommandLink1 = New VistaControls.CommandLink
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.ThemedLabel10 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel
        Me.ProgressBar1 = New VistaControls.ProgressBar
        Me.ProgressBar2 = New VistaControls.ProgressBar
        Me.ProgressBar3 = New VistaControls.ProgressBar
        Me.ThemedLabel16 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel17 = New VistaControls.ThemeText.ThemedLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示主界面ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.程序配置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.任务编辑器ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.闹钟实用工具箱ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.重置窗口透明度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.帮助主题ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于小闹钟ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.退出程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThemedLabel23 = New VistaControls.ThemeText.ThemedLabel
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.ThemedLabel26 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ThemedLabel25 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel24 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox2 = New VistaControls.TextBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel14 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel15 = New VistaControls.ThemeText.ThemedLabel
        Me.Button1 = New VistaControls.Button
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ThemedLabel13 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel12 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.HorizontalPanel1 = New VistaControls.HorizontalPanel
        Me.ThemedLabel33 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel34 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel35 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel40 = New VistaControls.ThemeText.ThemedLabel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ThemedLabel27 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel36 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel28 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel29 = New VistaControls.ThemeText.ThemedLabel
        Me.Button4 = New VistaControls.Button
        Me.ThemedLabel11 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox4 = New VistaControls.TextBox
        Me.ThemedLabel21 = New VistaControls.ThemeText.ThemedLabel
        Me.TextBox1 = New VistaControls.TextBox
        Me.ThemedLabel22 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel20 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel19 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel18 = New VistaControls.ThemeText.ThemedLabel
        Me.Button5 = New VistaControls.Button
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.HorizontalPanel2 = New VistaControls.HorizontalPanel
        Me.ThemedLabel30 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel31 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel32 = New VistaControls.ThemeText.ThemedLabel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.ThemedLabel37 = New VistaControls.ThemeText.ThemedLabel
        Me.Button6 = New System.Windows.Forms.Button
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.HorizontalPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.HorizontalPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.工具TToolStripMenuItem, Me.帮助HToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(387, 25)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '工具TToolStripMenuItem
        '
        Me.工具TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.程序配置CToolStripMenuItem, Me.任务编辑器MToolStripMenuItem, Me.ToolStripSeparator1, Me.闹钟实用工具箱BToolStripMenuItem, Me.网络对时NToolStripMenuItem, Me.窗口透明度设置TToolStripMenuItem})
        Me.工具TToolStripMenuItem.Name = "工具TToolStripMenuItem"
        Me.工具TToolStripMenuItem.Size = New System.Drawing.Size(59, 21)
        Me.工具TToolStripMenuItem.Text = "工具(&T)"
        '
        '程序配置CToolStripMenuItem
        '
        Me.程序配置CToolStripMenuItem.Name = "程序配置CToolStripMenuItem"
        Me.程序配置CToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.程序配置CToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.程序配置CToolStripMenuItem.Text = "程序配置(&C)"
        '
        '任务编辑器MToolStripMenuItem
        '
        Me.任务编辑器MToolStripMenuItem.Name = "任务编辑器MToolStripMenuItem"
        Me.任务编辑器MToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.任务编辑器MToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.任务编辑器MToolStripMenuItem.Text = "任务编辑器(&M)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(248, 6)
        '
        '闹钟实用工具箱BToolStripMenuItem
        '
        Me.闹钟实用工具箱BToolStripMenuItem.Name = "闹钟实用工具箱BToolStripMenuItem"
        Me.闹钟实用工具箱BToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.闹钟实用工具箱BToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.闹钟实用工具箱BToolStripMenuItem.Text = "闹钟实用工具箱(&B)"
        '
        '网络对时NToolStripMenuItem
        '
        Me.网络对时NToolStripMenuItem.Name = "网络对时NToolStripMenuItem"
        Me.网络对时NToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.网络对时NToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.网络对时NToolStripMenuItem.Text = "网络对时(&N)"
        '
        '窗口透明度设置TToolStripMenuItem
        '
        Me.窗口透明度设置TToolStripMenuItem.Name = "窗口透明度设置TToolStripMenuItem"
        Me.窗口透明度设置TToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.窗口透明度设置TToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.窗口透明度设置TToolStripMenuItem.Text = "窗口透明度设置(&T)"
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.帮助主题HToolStripMenuItem, Me.意见反馈ToolStripMenuItem, Me.ToolStripSeparator2, Me.关于小闹钟AToolStripMenuItem})
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        Me.帮助HToolStripMenuItem.Size = New System.Drawing.Size(61, 21)
        Me.帮助HToolStripMenuItem.Text = "帮助(&H)"
        '
        '帮助主题HToolStripMenuItem
        '
        Me.帮助主题HToolStripMenuItem.Name = "帮助主题HToolStripMenuItem"
        Me.帮助主题HToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.帮助主题HToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.帮助主题HToolStripMenuItem.Text = "帮助主题(&H)"
        '
        '意见反馈ToolStripMenuItem
        '
        Me.意见反馈ToolStripMenuItem.Name = "意见反馈ToolStripMenuItem"
        Me.意见反馈ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.意见反馈ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.意见反馈ToolStripMenuItem.Text = "意见反馈"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        '关于小闹钟AToolStripMenuItem
        '
        Me.关于小闹钟AToolStripMenuItem.Name = "关于小闹钟AToolStripMenuItem"
        Me.关于小闹钟AToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.关于小闹钟AToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.关于小闹钟AToolStripMenuItem.Text = "关于 小闹钟(&A)"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(10, 67)
        Me.Button2.Name = "Button2"
        Me.Button2.ShowShield = True
        Me.Button2.Size = New System.Drawing.Size(83, 32)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "确定并保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(292, 67)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(83, 32)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "缩小到托盘"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Font = New System.Drawing.Font("微软雅黑", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel5.Location = New System.Drawing.Point(4, 101)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(193, 33)
        Me.ThemedLabel5.TabIndex = 13
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.Location = New System.Drawing.Point(0, 0)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(1157, 28)
        Me.ThemedLabel6.TabIndex = 14
        Me.ThemedLabel6.Text = "   工具(&T)      帮助(&H)"
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CommandLink1)
        Me.GroupBox1.Controls.Add(Me.TrackBar3)
        Me.GroupBox1.Controls.Add(Me.TrackBar2)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel10)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel9)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel8)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel7)
        Me.GroupBox1.Location = New System.Drawing.Point(941, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 148)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'CommandLink1
        '
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(7, 106)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(202, 40)
        Me.CommandLink1.TabIndex = 4
        Me.CommandLink1.Text = "应用颜色设置"
        Me.CommandLink1.UseVisualStyleBackColor = True
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(71, 78)
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(140, 45)
        Me.TrackBar3.TabIndex = 3
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(71, 50)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(140, 45)
        Me.TrackBar2.TabIndex = 2
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(71, 21)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(140, 45)
        Me.TrackBar1.TabIndex = 1
        '
        'ThemedLabel10
        '
        Me.ThemedLabel10.Location = New System.Drawing.Point(5, 79)
        Me.ThemedLabel10.Name = "ThemedLabel10"
        Me.ThemedLabel10.Size = New System.Drawing.Size(73, 22)
        Me.ThemedLabel10.TabIndex = 7
        Me.ThemedLabel10.Text = "蓝 (B)"
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.Location = New System.Drawing.Point(5, 51)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(73, 22)
        Me.ThemedLabel9.TabIndex = 6
        Me.ThemedLabel9.Text = "绿 (G)"
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.Location = New System.Drawing.Point(5, 23)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(73, 22)
        Me.ThemedLabel8.TabIndex = 5
        Me.ThemedLabel8.Text = "红 (R)"
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.Location = New System.Drawing.Point(7, 1)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(75, 23)
        Me.ThemedLabel7.TabIndex = 0
        Me.ThemedLabel7.Text = "窗体颜色调整"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(96, 88)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(190, 10)
        Me.ProgressBar1.TabIndex = 17
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(96, 78)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(190, 10)
        Me.ProgressBar2.TabIndex = 18
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(96, 68)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(190, 10)
        Me.ProgressBar3.TabIndex = 19
        '
        'ThemedLabel16
        '
        Me.ThemedLabel16.Location = New System.Drawing.Point(12, 69)
        Me.ThemedLabel16.Name = "ThemedLabel16"
        Me.ThemedLabel16.Size = New System.Drawing.Size(79, 28)
        Me.ThemedLabel16.TabIndex = 25
        Me.ThemedLabel16.Text = "确定并保存"
        Me.ThemedLabel16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel16.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel17
        '
        Me.ThemedLabel17.Location = New System.Drawing.Point(294, 69)
        Me.ThemedLabel17.Name = "ThemedLabel17"
        Me.ThemedLabel17.Size = New System.Drawing.Size(79, 28)
        Me.ThemedLabel17.TabIndex = 26
        Me.ThemedLabel17.Text = "缩小到托盘"
        Me.ThemedLabel17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel17.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "小闹钟.Net Aero"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示主界面ToolStripMenuItem, Me.ToolStripSeparator3, Me.程序配置ToolStripMenuItem, Me.任务编辑器ToolStripMenuItem, Me.闹钟实用工具箱ToolStripMenuItem, Me.ToolStripSeparator4, Me.重置窗口透明度ToolStripMenuItem, Me.ToolStripSeparator5, Me.帮助主题ToolStripMenuItem, Me.关于小闹钟ToolStripMenuItem, Me.ToolStripSeparator6, Me.退出程序ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(170, 204)
        '
        '显示主界面ToolStripMenuItem
        '
        Me.显示主界面ToolStripMenuItem.Name = "显示主界面ToolStripMenuItem"
        Me.显示主界面ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.显示主界面ToolStripMenuItem.Text = "显示主界面"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(166, 6)
        '
        '程序配置ToolStripMenuItem
        '
        Me.程序配置ToolStripMenuItem.Name = "程序配置ToolStripMenuItem"
        Me.程序配置ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.程序配置ToolStripMenuItem.Text = "程序配置"
        '
        '任务编辑器ToolStripMenuItem
        '
        Me.任务编辑器ToolStripMenuItem.Name = "任务编辑器ToolStripMenuItem"
        Me.任务编辑器ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.任务编辑器ToolStripMenuItem.Text = "任务编辑器..."
        '
        '闹钟实用工具箱ToolStripMenuItem
        '
        Me.闹钟实用工具箱ToolStripMenuItem.Name = "闹钟实用工具箱ToolStripMenuItem"
        Me.闹钟实用工具箱ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.闹钟实用工具箱ToolStripMenuItem.Text = "闹钟实用工具箱..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(166, 6)
        '
        '重置窗口透明度ToolStripMenuItem
        '
        Me.重置窗口透明度ToolStripMenuItem.Name = "重置窗口透明度ToolStripMenuItem"
        Me.重置窗口透明度ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.重置窗口透明度ToolStripMenuItem.Text = "重置窗口透明度"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(166, 6)
        '
        '帮助主题ToolStripMenuItem
        '
        Me.帮助主题ToolStripMenuItem.Name = "帮助主题ToolStripMenuItem"
        Me.帮助主题ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.帮助主题ToolStripMenuItem.Text = "帮助主题..."
        '
        '关于小闹钟ToolStripMenuItem
        '
        Me.关于小闹钟ToolStripMenuItem.Name = "关于小闹钟ToolStripMenuItem"
        Me.关于小闹钟ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.关于小闹钟ToolStripMenuItem.Text = "关于小闹钟..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(166, 6)
        '
        '退出程序ToolStripMenuItem
        '
        Me.退出程序ToolStripMenuItem.Name = "退出程序ToolStripMenuItem"
        Me.退出程序ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.退出程序ToolStripMenuItem.Text = "退出程序"
        '
        'ThemedLabel23
        '
        Me.ThemedLabel23.Font = New System.Drawing.Font("微软雅黑", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel23.Location = New System.Drawing.Point(181, 101)
        Me.ThemedLabel23.Name = "ThemedLabel23"
        Me.ThemedLabel23.Size = New System.Drawing.Size(205, 32)
        Me.ThemedLabel23.TabIndex = 41
        Me.ThemedLabel23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel23.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel26
        '
        Me.ThemedLabel26.Location = New System.Drawing.Point(280, 0)
        Me.ThemedLabel26.Name = "ThemedLabel26"
        Me.ThemedLabel26.Size = New System.Drawing.Size(102, 27)
        Me.ThemedLabel26.TabIndex = 95
        Me.ThemedLabel26.Text = "  闹钟总闸"
        Me.ThemedLabel26.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(266, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(51, 21)
        Me.CheckBox2.TabIndex = 94
        Me.CheckBox2.Text = "开关"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel25)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel24)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel3)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel2)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel14)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel15)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel13)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel12)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel1)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.HorizontalPanel1)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel40)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(-4, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(442, 54)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(440, 9)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(451, 120)
        Me.Panel3.TabIndex = 98
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(4, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(422, 14)
        Me.Panel2.TabIndex = 98
        '
        'ThemedLabel25
        '
        Me.ThemedLabel25.Location = New System.Drawing.Point(134, 22)
        Me.ThemedLabel25.Name = "ThemedLabel25"
        Me.ThemedLabel25.Size = New System.Drawing.Size(187, 21)
        Me.ThemedLabel25.TabIndex = 110
        Me.ThemedLabel25.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel25.Visible = False
        '
        'ThemedLabel24
        '
        Me.ThemedLabel24.Location = New System.Drawing.Point(202, 177)
        Me.ThemedLabel24.Name = "ThemedLabel24"
        Me.ThemedLabel24.Size = New System.Drawing.Size(76, 26)
        Me.ThemedLabel24.TabIndex = 107
        Me.ThemedLabel24.Text = "倒计时模式"
        Me.ThemedLabel24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel24.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel24.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(133, 21)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(189, 23)
        Me.TextBox2.TabIndex = 109
        Me.TextBox2.Text = "138,21"
        Me.TextBox2.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(186, 178)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(86, 21)
        Me.RadioButton2.TabIndex = 104
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "倒计时模式"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(119, 175)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(69, 28)
        Me.ThemedLabel3.TabIndex = 106
        Me.ThemedLabel3.Text = "定时模式"
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel3.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(104, 178)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(74, 21)
        Me.RadioButton1.TabIndex = 103
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "定时模式"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Location = New System.Drawing.Point(8, 176)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(106, 26)
        Me.ThemedLabel2.TabIndex = 105
        Me.ThemedLabel2.Text = "Mode Select: "
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel2.Visible = False
        '
        'ThemedLabel14
        '
        Me.ThemedLabel14.Location = New System.Drawing.Point(242, 20)
        Me.ThemedLabel14.Name = "ThemedLabel14"
        Me.ThemedLabel14.Size = New System.Drawing.Size(42, 27)
        Me.ThemedLabel14.TabIndex = 98
        Me.ThemedLabel14.Text = "▼ "
        Me.ThemedLabel14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThemedLabel14.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel15
        '
        Me.ThemedLabel15.Location = New System.Drawing.Point(301, 23)
        Me.ThemedLabel15.Name = "ThemedLabel15"
        Me.ThemedLabel15.Size = New System.Drawing.Size(76, 21)
        Me.ThemedLabel15.TabIndex = 99
        Me.ThemedLabel15.Text = "设为当前时间"
        Me.ThemedLabel15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel15.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(299, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 25)
        Me.Button1.TabIndex = 95
        Me.Button1.Text = "设为当前时间"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.ComboBox3.Location = New System.Drawing.Point(242, 20)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(40, 25)
        Me.ComboBox3.TabIndex = 102
        '
        'ThemedLabel13
        '
        Me.ThemedLabel13.Location = New System.Drawing.Point(185, 20)
        Me.ThemedLabel13.Name = "ThemedLabel13"
        Me.ThemedLabel13.Size = New System.Drawing.Size(57, 27)
        Me.ThemedLabel13.TabIndex = 97
        Me.ThemedLabel13.Text = "▼ ："
        Me.ThemedLabel13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThemedLabel13.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel12
        '
        Me.ThemedLabel12.Location = New System.Drawing.Point(130, 20)
        Me.ThemedLabel12.Name = "ThemedLabel12"
        Me.ThemedLabel12.Size = New System.Drawing.Size(55, 27)
        Me.ThemedLabel12.TabIndex = 96
        Me.ThemedLabel12.Text = "▼ ："
        Me.ThemedLabel12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThemedLabel12.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel1.Location = New System.Drawing.Point(7, 19)
        Me.ThemedLabel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(125, 27)
        Me.ThemedLabel1.TabIndex = 94
        Me.ThemedLabel1.Text = "  请输入闹铃时间："
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.ComboBox2.Location = New System.Drawing.Point(186, 20)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(40, 25)
        Me.ComboBox2.TabIndex = 101
        '
        'HorizontalPanel1
        '
        Me.HorizontalPanel1.BackColor = System.Drawing.Color.Black
        Me.HorizontalPanel1.Controls.Add(Me.ThemedLabel33)
        Me.HorizontalPanel1.Controls.Add(Me.RadioButton3)
        Me.HorizontalPanel1.Controls.Add(Me.ThemedLabel34)
        Me.HorizontalPanel1.Controls.Add(Me.RadioButton4)
        Me.HorizontalPanel1.Controls.Add(Me.ThemedLabel35)
        Me.HorizontalPanel1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalPanel1.Location = New System.Drawing.Point(269, 154)
        Me.HorizontalPanel1.Name = "HorizontalPanel1"
        Me.HorizontalPanel1.Size = New System.Drawing.Size(162, 50)
        Me.HorizontalPanel1.TabIndex = 108
        Me.HorizontalPanel1.Visible = False
        '
        'ThemedLabel33
        '
        Me.ThemedLabel33.Location = New System.Drawing.Point(99, 22)
        Me.ThemedLabel33.Name = "ThemedLabel33"
        Me.ThemedLabel33.Size = New System.Drawing.Size(66, 28)
        Me.ThemedLabel33.TabIndex = 97
        Me.ThemedLabel33.Text = "倒计时间"
        Me.ThemedLabel33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel33.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton3.Location = New System.Drawing.Point(87, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(58, 21)
        Me.RadioButton3.TabIndex = 95
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "1/30s"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'ThemedLabel34
        '
        Me.ThemedLabel34.Location = New System.Drawing.Point(22, 22)
        Me.ThemedLabel34.Name = "ThemedLabel34"
        Me.ThemedLabel34.Size = New System.Drawing.Size(63, 28)
        Me.ThemedLabel34.TabIndex = 96
        Me.ThemedLabel34.Text = "目标时间"
        Me.ThemedLabel34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel34.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton4.Location = New System.Drawing.Point(10, 24)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(72, 21)
        Me.RadioButton4.TabIndex = 94
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "1/1000s"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'ThemedLabel35
        '
        Me.ThemedLabel35.Location = New System.Drawing.Point(-17, -8)
        Me.ThemedLabel35.Name = "ThemedLabel35"
        Me.ThemedLabel35.Size = New System.Drawing.Size(283, 80)
        Me.ThemedLabel35.TabIndex = 99
        '
        'ThemedLabel40
        '
        Me.ThemedLabel40.Location = New System.Drawing.Point(10, -1)
        Me.ThemedLabel40.Name = "ThemedLabel40"
        Me.ThemedLabel40.Size = New System.Drawing.Size(55, 22)
        Me.ThemedLabel40.TabIndex = 0
        Me.ThemedLabel40.Text = "时间设置"
        Me.ThemedLabel40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel40.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBox1.Location = New System.Drawing.Point(130, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(40, 25)
        Me.ComboBox1.TabIndex = 100
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ThemedLabel27)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel36)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel28)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel29)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel11)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel21)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel22)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel20)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel19)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel18)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel4)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.HorizontalPanel2)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.ThemedLabel37)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 61)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(432, 100)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        '
        'ThemedLabel27
        '
        Me.ThemedLabel27.Location = New System.Drawing.Point(77, 74)
        Me.ThemedLabel27.Name = "ThemedLabel27"
        Me.ThemedLabel27.Size = New System.Drawing.Size(145, 20)
        Me.ThemedLabel27.TabIndex = 114
        Me.ThemedLabel27.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel36
        '
        Me.ThemedLabel36.Location = New System.Drawing.Point(273, 69)
        Me.ThemedLabel36.Name = "ThemedLabel36"
        Me.ThemedLabel36.Size = New System.Drawing.Size(32, 29)
        Me.ThemedLabel36.TabIndex = 120
        Me.ThemedLabel36.Text = "朗读"
        Me.ThemedLabel36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel36.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel28
        '
        Me.ThemedLabel28.Location = New System.Drawing.Point(6, 70)
        Me.ThemedLabel28.Name = "ThemedLabel28"
        Me.ThemedLabel28.Size = New System.Drawing.Size(74, 28)
        Me.ThemedLabel28.TabIndex = 115
        Me.ThemedLabel28.Text = "显示图片："
        Me.ThemedLabel28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel28.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel29
        '
        Me.ThemedLabel29.Location = New System.Drawing.Point(222, 72)
        Me.ThemedLabel29.Name = "ThemedLabel29"
        Me.ThemedLabel29.Size = New System.Drawing.Size(38, 24)
        Me.ThemedLabel29.TabIndex = 116
        Me.ThemedLabel29.Text = "浏览"
        Me.ThemedLabel29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel29.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(222, 72)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(38, 24)
        Me.Button4.TabIndex = 117
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ThemedLabel11
        '
        Me.ThemedLabel11.Location = New System.Drawing.Point(129, 18)
        Me.ThemedLabel11.Name = "ThemedLabel11"
        Me.ThemedLabel11.Size = New System.Drawing.Size(273, 21)
        Me.ThemedLabel11.TabIndex = 106
        Me.ThemedLabel11.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Enabled = False
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(128, 17)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(275, 23)
        Me.TextBox4.TabIndex = 105
        '
        'ThemedLabel21
        '
        Me.ThemedLabel21.Location = New System.Drawing.Point(389, 48)
        Me.ThemedLabel21.Name = "ThemedLabel21"
        Me.ThemedLabel21.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel21.TabIndex = 111
        Me.ThemedLabel21.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(388, 47)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(34, 23)
        Me.TextBox1.TabIndex = 113
        '
        'ThemedLabel22
        '
        Me.ThemedLabel22.Location = New System.Drawing.Point(330, 47)
        Me.ThemedLabel22.Name = "ThemedLabel22"
        Me.ThemedLabel22.Size = New System.Drawing.Size(59, 24)
        Me.ThemedLabel22.TabIndex = 112
        Me.ThemedLabel22.Text = "循环次数"
        Me.ThemedLabel22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel22.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel20
        '
        Me.ThemedLabel20.Location = New System.Drawing.Point(77, 49)
        Me.ThemedLabel20.Name = "ThemedLabel20"
        Me.ThemedLabel20.Size = New System.Drawing.Size(215, 20)
        Me.ThemedLabel20.TabIndex = 107
        Me.ThemedLabel20.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel19
        '
        Me.ThemedLabel19.Location = New System.Drawing.Point(6, 45)
        Me.ThemedLabel19.Name = "ThemedLabel19"
        Me.ThemedLabel19.Size = New System.Drawing.Size(74, 28)
        Me.ThemedLabel19.TabIndex = 108
        Me.ThemedLabel19.Text = "闹铃音乐："
        Me.ThemedLabel19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel19.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel18
        '
        Me.ThemedLabel18.Location = New System.Drawing.Point(293, 47)
        Me.ThemedLabel18.Name = "ThemedLabel18"
        Me.ThemedLabel18.Size = New System.Drawing.Size(38, 24)
        Me.ThemedLabel18.TabIndex = 109
        Me.ThemedLabel18.Text = "浏览"
        Me.ThemedLabel18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel18.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Location = New System.Drawing.Point(293, 47)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(38, 24)
        Me.Button5.TabIndex = 110
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Location = New System.Drawing.Point(28, 19)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(104, 22)
        Me.ThemedLabel4.TabIndex = 104
        Me.ThemedLabel4.Text = "自定义响铃提示："
        Me.ThemedLabel4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(9, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(114, 21)
        Me.CheckBox1.TabIndex = 103
        Me.CheckBox1.Text = "自定义响铃提示:"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'HorizontalPanel2
        '
        Me.HorizontalPanel2.BackColor = System.Drawing.Color.Black
        Me.HorizontalPanel2.Controls.Add(Me.ThemedLabel30)
        Me.HorizontalPanel2.Controls.Add(Me.RadioButton5)
        Me.HorizontalPanel2.Controls.Add(Me.ThemedLabel31)
        Me.HorizontalPanel2.Controls.Add(Me.RadioButton6)
        Me.HorizontalPanel2.Controls.Add(Me.ThemedLabel32)
        Me.HorizontalPanel2.Enabled = False
        Me.HorizontalPanel2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalPanel2.Location = New System.Drawing.Point(298, 48)
        Me.HorizontalPanel2.Name = "HorizontalPanel2"
        Me.HorizontalPanel2.Size = New System.Drawing.Size(130, 48)
        Me.HorizontalPanel2.TabIndex = 118
        '
        'ThemedLabel30
        '
        Me.ThemedLabel30.Location = New System.Drawing.Point(84, 22)
        Me.ThemedLabel30.Name = "ThemedLabel30"
        Me.ThemedLabel30.Size = New System.Drawing.Size(43, 28)
        Me.ThemedLabel30.TabIndex = 97
        Me.ThemedLabel30.Text = "闹铃后"
        Me.ThemedLabel30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel30.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton5.Location = New System.Drawing.Point(71, 25)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(62, 21)
        Me.RadioButton5.TabIndex = 95
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "闹铃后"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'ThemedLabel31
        '
        Me.ThemedLabel31.Location = New System.Drawing.Point(22, 22)
        Me.ThemedLabel31.Name = "ThemedLabel31"
        Me.ThemedLabel31.Size = New System.Drawing.Size(50, 28)
        Me.ThemedLabel31.TabIndex = 96
        Me.ThemedLabel31.Text = "闹铃时"
        Me.ThemedLabel31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel31.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton6.Location = New System.Drawing.Point(10, 25)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(62, 21)
        Me.RadioButton6.TabIndex = 94
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "闹铃时"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'ThemedLabel32
        '
        Me.ThemedLabel32.Location = New System.Drawing.Point(-20, -8)
        Me.ThemedLabel32.Name = "ThemedLabel32"
        Me.ThemedLabel32.Size = New System.Drawing.Size(283, 80)
        Me.ThemedLabel32.TabIndex = 99
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(260, 74)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(51, 21)
        Me.CheckBox3.TabIndex = 119
        Me.CheckBox3.Text = "朗读"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'ThemedLabel37
        '
        Me.ThemedLabel37.Location = New System.Drawing.Point(10, -1)
        Me.ThemedLabel37.Name = "ThemedLabel37"
        Me.ThemedLabel37.Size = New System.Drawing.Size(60, 24)
        Me.ThemedLabel37.TabIndex = 0
        Me.ThemedLabel37.Text = "详细设置"
        Me.ThemedLabel37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel37.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("微软雅黑", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(179, 102)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(203, 32)
        Me.Button6.TabIndex = 96
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(387, 129)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ThemedLabel23)
        Me.Controls.Add(Me.ThemedLabel16)
        Me.Controls.Add(Me.ThemedLabel17)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ThemedLabel5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ThemedLabel26)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.ThemedLabel6)
        Me.Controls.Add(Me.ProgressBar3)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "小闹钟概念版-Gamma 0.1.70 深情纪念"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.HorizontalPanel1.ResumeLayout(False)
        Me.HorizontalPanel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.HorizontalPanel2.ResumeLayout(False)
        Me.HorizontalPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 程序配置CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 任务编辑器MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 闹钟实用工具箱BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 网络对时NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 窗口透明度设置TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助主题HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 意见反馈ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 关于小闹钟AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As VistaControls.Button
    Friend WithEvents Button3 As VistaControls.Button
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CommandLink1 As VistaControls.CommandLink
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel10 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ProgressBar1 As VistaControls.ProgressBar
    Friend WithEvents ProgressBar2 As VistaControls.ProgressBar
    Friend WithEvents ProgressBar3 As VistaControls.ProgressBar
    Friend WithEvents ThemedLabel16 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel17 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示主界面ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 程序配置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 任务编辑器ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 闹钟实用工具箱ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 重置窗口透明度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 帮助主题ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
