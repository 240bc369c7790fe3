<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.文件FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存修改SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.程序设置CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.退出程序XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.任务列表LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.添加任务AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除选中任务DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑选中任务EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.启用选中任务QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.禁用选中任务XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.关键字搜索SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.ThemedLabel10 = New VistaControls.ThemeText.ThemedLabel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.ThemedLabel11 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel12 = New VistaControls.ThemeText.ThemedLabel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.ThemedLabel13 = New VistaControls.ThemeText.ThemedLabel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.ThemedLabel14 = New VistaControls.ThemeText.ThemedLabel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件FToolStripMenuItem, Me.任务列表LToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(893, 27)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件FToolStripMenuItem
        '
        Me.文件FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.保存修改SToolStripMenuItem, Me.ToolStripSeparator1, Me.程序设置CToolStripMenuItem, Me.ToolStripSeparator2, Me.退出程序XToolStripMenuItem})
        Me.文件FToolStripMenuItem.Name = "文件FToolStripMenuItem"
        Me.文件FToolStripMenuItem.Size = New System.Drawing.Size(58, 21)
        Me.文件FToolStripMenuItem.Text = "文件(&F)"
        '
        '保存修改SToolStripMenuItem
        '
        Me.保存修改SToolStripMenuItem.Name = "保存修改SToolStripMenuItem"
        Me.保存修改SToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.保存修改SToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.保存修改SToolStripMenuItem.Text = "保存修改(&S)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(194, 6)
        '
        '程序设置CToolStripMenuItem
        '
        Me.程序设置CToolStripMenuItem.Name = "程序设置CToolStripMenuItem"
        Me.程序设置CToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.程序设置CToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.程序设置CToolStripMenuItem.Text = "程序设置(&C)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(194, 6)
        '
        '退出程序XToolStripMenuItem
        '
        Me.退出程序XToolStripMenuItem.Name = "退出程序XToolStripMenuItem"
        Me.退出程序XToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.退出程序XToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.退出程序XToolStripMenuItem.Text = "退出编辑器(&X)"
        '
        '任务列表LToolStripMenuItem
        '
        Me.任务列表LToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加任务AToolStripMenuItem, Me.删除选中任务DToolStripMenuItem, Me.编辑选中任务EToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.启用选中任务QToolStripMenuItem, Me.禁用选中任务XToolStripMenuItem, Me.ToolStripSeparator4, Me.关键字搜索SToolStripMenuItem})
        Me.任务列表LToolStripMenuItem.Name = "任务列表LToolStripMenuItem"
        Me.任务列表LToolStripMenuItem.Size = New System.Drawing.Size(82, 21)
        Me.任务列表LToolStripMenuItem.Text = "任务列表(&L)"
        '
        '添加任务AToolStripMenuItem
        '
        Me.添加任务AToolStripMenuItem.Name = "添加任务AToolStripMenuItem"
        Me.添加任务AToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.添加任务AToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.添加任务AToolStripMenuItem.Text = "添加任务(&A)"
        '
        '删除选中任务DToolStripMenuItem
        '
        Me.删除选中任务DToolStripMenuItem.Name = "删除选中任务DToolStripMenuItem"
        Me.删除选中任务DToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.删除选中任务DToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.删除选中任务DToolStripMenuItem.Text = "删除选中任务(&D)"
        '
        '编辑选中任务EToolStripMenuItem
        '
        Me.编辑选中任务EToolStripMenuItem.Name = "编辑选中任务EToolStripMenuItem"
        Me.编辑选中任务EToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.编辑选中任务EToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.编辑选中任务EToolStripMenuItem.Text = "编辑选中任务(&E)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(205, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem1.Text = "上移任务(&U)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem2.Text = "下移任务(&L)"
        '
        '启用选中任务QToolStripMenuItem
        '
        Me.启用选中任务QToolStripMenuItem.Name = "启用选中任务QToolStripMenuItem"
        Me.启用选中任务QToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.启用选中任务QToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.启用选中任务QToolStripMenuItem.Text = "启用选中任务(&Q)"
        '
        '禁用选中任务XToolStripMenuItem
        '
        Me.禁用选中任务XToolStripMenuItem.Name = "禁用选中任务XToolStripMenuItem"
        Me.禁用选中任务XToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.禁用选中任务XToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.禁用选中任务XToolStripMenuItem.Text = "禁用选中任务(&X)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(205, 6)
        '
        '关键字搜索SToolStripMenuItem
        '
        Me.关键字搜索SToolStripMenuItem.Name = "关键字搜索SToolStripMenuItem"
        Me.关键字搜索SToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.关键字搜索SToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.关键字搜索SToolStripMenuItem.Text = "关键字搜索(&F)"
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel1.Location = New System.Drawing.Point(42, 41)
        Me.ThemedLabel1.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(40, 32)
        Me.ThemedLabel1.TabIndex = 3
        Me.ThemedLabel1.Text = "添加"
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.Location = New System.Drawing.Point(4, 6)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(293, 28)
        Me.ThemedLabel6.TabIndex = 15
        Me.ThemedLabel6.Text = "   文件(&F)      任务列表(&L)"
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Location = New System.Drawing.Point(0, 0)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(893, 30)
        Me.ThemedLabel2.TabIndex = 16
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(118, 38)
        Me.ThemedLabel3.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(40, 37)
        Me.ThemedLabel3.TabIndex = 18
        Me.ThemedLabel3.Text = "删除"
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Location = New System.Drawing.Point(196, 39)
        Me.ThemedLabel4.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(38, 35)
        Me.ThemedLabel4.TabIndex = 20
        Me.ThemedLabel4.Text = "编辑"
        Me.ThemedLabel4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Location = New System.Drawing.Point(686, 40)
        Me.ThemedLabel5.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(39, 33)
        Me.ThemedLabel5.TabIndex = 22
        Me.ThemedLabel5.Text = "保存"
        Me.ThemedLabel5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.Location = New System.Drawing.Point(427, 38)
        Me.ThemedLabel7.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(35, 35)
        Me.ThemedLabel7.TabIndex = 24
        Me.ThemedLabel7.Text = "启用"
        Me.ThemedLabel7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.Location = New System.Drawing.Point(503, 37)
        Me.ThemedLabel8.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(35, 37)
        Me.ThemedLabel8.TabIndex = 26
        Me.ThemedLabel8.Text = "禁用"
        Me.ThemedLabel8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel8.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.Location = New System.Drawing.Point(841, 39)
        Me.ThemedLabel9.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(35, 34)
        Me.ThemedLabel9.TabIndex = 28
        Me.ThemedLabel9.Text = "设置"
        Me.ThemedLabel9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel9.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox1.Image = My.Resources.Resources.add_32
        Me.PictureBox1.Location = New System.Drawing.Point(13, 40)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox2.Image = My.Resources.Resources.close_32
        Me.PictureBox2.Location = New System.Drawing.Point(90, 40)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox3.Image = My.Resources.Resources._32
        Me.PictureBox3.Location = New System.Drawing.Point(166, 41)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox3.TabIndex = 19
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox4.Image = My.Resources.Resources.save
        Me.PictureBox4.Location = New System.Drawing.Point(657, 40)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox4.TabIndex = 21
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox5.Image = My.Resources.Resources.accept
        Me.PictureBox5.Location = New System.Drawing.Point(394, 40)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox6.Image = My.Resources.Resources.remove
        Me.PictureBox6.Location = New System.Drawing.Point(470, 40)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox6.TabIndex = 25
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox7.Image = My.Resources.Resources.tools_32
        Me.PictureBox7.Location = New System.Drawing.Point(808, 40)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox7.TabIndex = 27
        Me.PictureBox7.TabStop = False
        '
        'ThemedLabel10
        '
        Me.ThemedLabel10.Location = New System.Drawing.Point(770, 38)
        Me.ThemedLabel10.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel10.Name = "ThemedLabel10"
        Me.ThemedLabel10.Size = New System.Drawing.Size(31, 36)
        Me.ThemedLabel10.TabIndex = 31
        Me.ThemedLabel10.Text = "刷新"
        Me.ThemedLabel10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel10.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox8.Image = My.Resources.Resources.pencil_32
        Me.PictureBox8.Location = New System.Drawing.Point(733, 39)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox8.TabIndex = 30
        Me.PictureBox8.TabStop = False
        '
        'ThemedLabel11
        '
        Me.ThemedLabel11.Location = New System.Drawing.Point(10, 363)
        Me.ThemedLabel11.Name = "ThemedLabel11"
        Me.ThemedLabel11.Size = New System.Drawing.Size(873, 26)
        Me.ThemedLabel11.TabIndex = 32
        Me.ThemedLabel11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel11.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel12
        '
        Me.ThemedLabel12.Location = New System.Drawing.Point(275, 40)
        Me.ThemedLabel12.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel12.Name = "ThemedLabel12"
        Me.ThemedLabel12.Size = New System.Drawing.Size(35, 33)
        Me.ThemedLabel12.TabIndex = 34
        Me.ThemedLabel12.Text = "上移"
        Me.ThemedLabel12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel12.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox9.Image = My.Resources.Resources.未命名_1
        Me.PictureBox9.Location = New System.Drawing.Point(242, 40)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox9.TabIndex = 33
        Me.PictureBox9.TabStop = False
        '
        'ThemedLabel13
        '
        Me.ThemedLabel13.Location = New System.Drawing.Point(351, 41)
        Me.ThemedLabel13.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel13.Name = "ThemedLabel13"
        Me.ThemedLabel13.Size = New System.Drawing.Size(35, 32)
        Me.ThemedLabel13.TabIndex = 36
        Me.ThemedLabel13.Text = "下移"
        Me.ThemedLabel13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel13.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox10.Image = My.Resources.Resources.未命名_2
        Me.PictureBox10.Location = New System.Drawing.Point(318, 40)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(68, 36)
        Me.PictureBox10.TabIndex = 35
        Me.PictureBox10.TabStop = False
        '
        'ThemedLabel14
        '
        Me.ThemedLabel14.Location = New System.Drawing.Point(579, 37)
        Me.ThemedLabel14.Margin = New System.Windows.Forms.Padding(4)
        Me.ThemedLabel14.Name = "ThemedLabel14"
        Me.ThemedLabel14.Size = New System.Drawing.Size(70, 37)
        Me.ThemedLabel14.TabIndex = 38
        Me.ThemedLabel14.Text = "关键字搜索"
        Me.ThemedLabel14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel14.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox11.Image = My.Resources.Resources.AD19554586副本
        Me.PictureBox11.Location = New System.Drawing.Point(546, 40)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(103, 36)
        Me.PictureBox11.TabIndex = 37
        Me.PictureBox11.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.AllowColumnReorder = True
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(10, 80)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(873, 276)
        Me.ListView1.TabIndex = 39
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(893, 390)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ThemedLabel14)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.ThemedLabel13)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.ThemedLabel12)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.ThemedLabel11)
        Me.Controls.Add(Me.ThemedLabel10)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.ThemedLabel9)
        Me.Controls.Add(Me.ThemedLabel8)
        Me.Controls.Add(Me.ThemedLabel7)
        Me.Controls.Add(Me.ThemedLabel5)
        Me.Controls.Add(Me.ThemedLabel4)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.ThemedLabel6)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form5"
        Me.Text = "任务编辑器"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存修改SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 程序设置CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 退出程序XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 任务列表LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加任务AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除选中任务DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑选中任务EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 启用选中任务QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 禁用选中任务XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel10 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel11 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel12 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel13 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThemedLabel14 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 关键字搜索SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
