<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form9))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ThemedLabel30 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button4 = New VistaControls.Button()
        Me.ThemedLabel29 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button3 = New VistaControls.Button()
        Me.ThemedLabel16 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button2 = New VistaControls.Button()
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox7 = New VistaControls.TextBox()
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox6 = New VistaControls.TextBox()
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox5 = New VistaControls.TextBox()
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox4 = New VistaControls.TextBox()
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox3 = New VistaControls.TextBox()
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox2 = New VistaControls.TextBox()
        Me.ThemedLabel21 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox1 = New VistaControls.TextBox()
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ThemedLabel31 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button5 = New VistaControls.Button()
        Me.ThemedLabel26 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel25 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel24 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox15 = New VistaControls.TextBox()
        Me.ThemedLabel23 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel10 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button1 = New VistaControls.Button()
        Me.ThemedLabel11 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox8 = New VistaControls.TextBox()
        Me.ThemedLabel12 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox9 = New VistaControls.TextBox()
        Me.ThemedLabel13 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox10 = New VistaControls.TextBox()
        Me.ThemedLabel14 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox11 = New VistaControls.TextBox()
        Me.ThemedLabel15 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox12 = New VistaControls.TextBox()
        Me.ThemedLabel17 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox13 = New VistaControls.TextBox()
        Me.ThemedLabel18 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox14 = New VistaControls.TextBox()
        Me.ThemedLabel19 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel20 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel22 = New VistaControls.ThemeText.ThemedLabel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ThemedLabel27 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel28 = New VistaControls.ThemeText.ThemedLabel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox1.Controls.Add(Me.ThemedLabel30)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel29)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel16)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel9)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel8)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel7)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel6)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel5)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel4)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel21)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel3)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel2)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ThemedLabel30
        '
        Me.ThemedLabel30.Location = New System.Drawing.Point(304, 53)
        Me.ThemedLabel30.Name = "ThemedLabel30"
        Me.ThemedLabel30.Size = New System.Drawing.Size(51, 19)
        Me.ThemedLabel30.TabIndex = 60
        Me.ThemedLabel30.Text = "今天"
        Me.ThemedLabel30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel30.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(302, 51)
        Me.Button4.Name = "Button4"
        Me.Button4.ShowShield = True
        Me.Button4.Size = New System.Drawing.Size(55, 23)
        Me.Button4.TabIndex = 59
        Me.Button4.Text = "今天"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ThemedLabel29
        '
        Me.ThemedLabel29.Location = New System.Drawing.Point(304, 21)
        Me.ThemedLabel29.Name = "ThemedLabel29"
        Me.ThemedLabel29.Size = New System.Drawing.Size(51, 19)
        Me.ThemedLabel29.TabIndex = 58
        Me.ThemedLabel29.Text = "今天"
        Me.ThemedLabel29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel29.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(302, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.ShowShield = True
        Me.Button3.Size = New System.Drawing.Size(55, 23)
        Me.Button3.TabIndex = 57
        Me.Button3.Text = "今天"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ThemedLabel16
        '
        Me.ThemedLabel16.Location = New System.Drawing.Point(363, 24)
        Me.ThemedLabel16.Name = "ThemedLabel16"
        Me.ThemedLabel16.Size = New System.Drawing.Size(48, 80)
        Me.ThemedLabel16.TabIndex = 56
        Me.ThemedLabel16.Text = "计算"
        Me.ThemedLabel16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel16.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(361, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.ShowShield = True
        Me.Button2.Size = New System.Drawing.Size(52, 84)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "计算"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.Location = New System.Drawing.Point(104, 82)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(250, 21)
        Me.ThemedLabel9.TabIndex = 53
        Me.ThemedLabel9.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox7.Enabled = False
        Me.TextBox7.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox7.Location = New System.Drawing.Point(103, 81)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(252, 23)
        Me.TextBox7.TabIndex = 54
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.Location = New System.Drawing.Point(242, 52)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel8.TabIndex = 51
        Me.ThemedLabel8.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox6.Location = New System.Drawing.Point(241, 51)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(34, 23)
        Me.TextBox6.TabIndex = 52
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.Location = New System.Drawing.Point(173, 52)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel7.TabIndex = 49
        Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox5.Location = New System.Drawing.Point(172, 51)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(34, 23)
        Me.TextBox5.TabIndex = 50
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.Location = New System.Drawing.Point(104, 52)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel6.TabIndex = 47
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(103, 51)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(34, 23)
        Me.TextBox4.TabIndex = 48
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Location = New System.Drawing.Point(242, 20)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel5.TabIndex = 45
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Location = New System.Drawing.Point(241, 19)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(34, 23)
        Me.TextBox3.TabIndex = 46
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Location = New System.Drawing.Point(174, 20)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel4.TabIndex = 43
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(173, 19)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(34, 23)
        Me.TextBox2.TabIndex = 44
        '
        'ThemedLabel21
        '
        Me.ThemedLabel21.Location = New System.Drawing.Point(105, 20)
        Me.ThemedLabel21.Name = "ThemedLabel21"
        Me.ThemedLabel21.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel21.TabIndex = 41
        Me.ThemedLabel21.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(104, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(34, 23)
        Me.TextBox1.TabIndex = 42
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(5, 84)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(104, 20)
        Me.ThemedLabel3.TabIndex = 2
        Me.ThemedLabel3.Text = "计算结果："
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Location = New System.Drawing.Point(5, 54)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(350, 20)
        Me.ThemedLabel2.TabIndex = 1
        Me.ThemedLabel2.Text = "  要减去的时间：            年              月              日"
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Location = New System.Drawing.Point(5, 22)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(350, 20)
        Me.ThemedLabel1.TabIndex = 0
        Me.ThemedLabel1.Text = "  被减去的时间：            年              月              日"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox2.Controls.Add(Me.ThemedLabel31)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel26)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel25)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel24)
        Me.GroupBox2.Controls.Add(Me.TextBox15)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel23)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel10)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel11)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel12)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel13)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel14)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel15)
        Me.GroupBox2.Controls.Add(Me.TextBox12)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel17)
        Me.GroupBox2.Controls.Add(Me.TextBox13)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel18)
        Me.GroupBox2.Controls.Add(Me.TextBox14)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel19)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel20)
        Me.GroupBox2.Controls.Add(Me.ThemedLabel22)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 139)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(416, 157)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'ThemedLabel31
        '
        Me.ThemedLabel31.Location = New System.Drawing.Point(300, 46)
        Me.ThemedLabel31.Name = "ThemedLabel31"
        Me.ThemedLabel31.Size = New System.Drawing.Size(51, 19)
        Me.ThemedLabel31.TabIndex = 65
        Me.ThemedLabel31.Text = "现在"
        Me.ThemedLabel31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel31.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Location = New System.Drawing.Point(298, 44)
        Me.Button5.Name = "Button5"
        Me.Button5.ShowShield = True
        Me.Button5.Size = New System.Drawing.Size(55, 23)
        Me.Button5.TabIndex = 64
        Me.Button5.Text = "现在"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ThemedLabel26
        '
        Me.ThemedLabel26.Location = New System.Drawing.Point(217, 95)
        Me.ThemedLabel26.Name = "ThemedLabel26"
        Me.ThemedLabel26.Size = New System.Drawing.Size(91, 23)
        Me.ThemedLabel26.TabIndex = 63
        Me.ThemedLabel26.Text = "  请选择单位："
        Me.ThemedLabel26.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel25
        '
        Me.ThemedLabel25.Location = New System.Drawing.Point(314, 94)
        Me.ThemedLabel25.Name = "ThemedLabel25"
        Me.ThemedLabel25.Size = New System.Drawing.Size(39, 25)
        Me.ThemedLabel25.TabIndex = 62
        Me.ThemedLabel25.Text = "▼  "
        Me.ThemedLabel25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThemedLabel25.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel24
        '
        Me.ThemedLabel24.Location = New System.Drawing.Point(106, 71)
        Me.ThemedLabel24.Name = "ThemedLabel24"
        Me.ThemedLabel24.Size = New System.Drawing.Size(247, 21)
        Me.ThemedLabel24.TabIndex = 59
        Me.ThemedLabel24.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox15.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox15.Location = New System.Drawing.Point(105, 70)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(249, 23)
        Me.TextBox15.TabIndex = 60
        '
        'ThemedLabel23
        '
        Me.ThemedLabel23.Location = New System.Drawing.Point(5, 72)
        Me.ThemedLabel23.Name = "ThemedLabel23"
        Me.ThemedLabel23.Size = New System.Drawing.Size(104, 20)
        Me.ThemedLabel23.TabIndex = 57
        Me.ThemedLabel23.Text = "  增减的时间："
        '
        'ThemedLabel10
        '
        Me.ThemedLabel10.Location = New System.Drawing.Point(363, 24)
        Me.ThemedLabel10.Name = "ThemedLabel10"
        Me.ThemedLabel10.Size = New System.Drawing.Size(48, 119)
        Me.ThemedLabel10.TabIndex = 56
        Me.ThemedLabel10.Text = "计算"
        Me.ThemedLabel10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel10.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(361, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowShield = True
        Me.Button1.Size = New System.Drawing.Size(52, 123)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "计算"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ThemedLabel11
        '
        Me.ThemedLabel11.Location = New System.Drawing.Point(103, 121)
        Me.ThemedLabel11.Name = "ThemedLabel11"
        Me.ThemedLabel11.Size = New System.Drawing.Size(250, 21)
        Me.ThemedLabel11.TabIndex = 53
        Me.ThemedLabel11.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox8.Enabled = False
        Me.TextBox8.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox8.Location = New System.Drawing.Point(102, 120)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(252, 23)
        Me.TextBox8.TabIndex = 54
        '
        'ThemedLabel12
        '
        Me.ThemedLabel12.Location = New System.Drawing.Point(242, 45)
        Me.ThemedLabel12.Name = "ThemedLabel12"
        Me.ThemedLabel12.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel12.TabIndex = 51
        Me.ThemedLabel12.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox9.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox9.Location = New System.Drawing.Point(241, 44)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(34, 23)
        Me.TextBox9.TabIndex = 52
        '
        'ThemedLabel13
        '
        Me.ThemedLabel13.Location = New System.Drawing.Point(173, 45)
        Me.ThemedLabel13.Name = "ThemedLabel13"
        Me.ThemedLabel13.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel13.TabIndex = 49
        Me.ThemedLabel13.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox10.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox10.Location = New System.Drawing.Point(172, 44)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(34, 23)
        Me.TextBox10.TabIndex = 50
        '
        'ThemedLabel14
        '
        Me.ThemedLabel14.Location = New System.Drawing.Point(104, 45)
        Me.ThemedLabel14.Name = "ThemedLabel14"
        Me.ThemedLabel14.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel14.TabIndex = 47
        Me.ThemedLabel14.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox11.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox11.Location = New System.Drawing.Point(103, 44)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(34, 23)
        Me.TextBox11.TabIndex = 48
        '
        'ThemedLabel15
        '
        Me.ThemedLabel15.Location = New System.Drawing.Point(242, 20)
        Me.ThemedLabel15.Name = "ThemedLabel15"
        Me.ThemedLabel15.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel15.TabIndex = 45
        Me.ThemedLabel15.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox12.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox12.Location = New System.Drawing.Point(241, 19)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(34, 23)
        Me.TextBox12.TabIndex = 46
        '
        'ThemedLabel17
        '
        Me.ThemedLabel17.Location = New System.Drawing.Point(174, 20)
        Me.ThemedLabel17.Name = "ThemedLabel17"
        Me.ThemedLabel17.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel17.TabIndex = 43
        Me.ThemedLabel17.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox13.Location = New System.Drawing.Point(173, 19)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(34, 23)
        Me.TextBox13.TabIndex = 44
        '
        'ThemedLabel18
        '
        Me.ThemedLabel18.Location = New System.Drawing.Point(105, 20)
        Me.ThemedLabel18.Name = "ThemedLabel18"
        Me.ThemedLabel18.Size = New System.Drawing.Size(32, 21)
        Me.ThemedLabel18.TabIndex = 41
        Me.ThemedLabel18.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox14.Location = New System.Drawing.Point(104, 19)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(34, 23)
        Me.TextBox14.TabIndex = 42
        '
        'ThemedLabel19
        '
        Me.ThemedLabel19.Location = New System.Drawing.Point(4, 123)
        Me.ThemedLabel19.Name = "ThemedLabel19"
        Me.ThemedLabel19.Size = New System.Drawing.Size(104, 20)
        Me.ThemedLabel19.TabIndex = 2
        Me.ThemedLabel19.Text = "  计算结果："
        '
        'ThemedLabel20
        '
        Me.ThemedLabel20.Location = New System.Drawing.Point(143, 47)
        Me.ThemedLabel20.Name = "ThemedLabel20"
        Me.ThemedLabel20.Size = New System.Drawing.Size(92, 20)
        Me.ThemedLabel20.TabIndex = 1
        Me.ThemedLabel20.Text = "：              ："
        Me.ThemedLabel20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ThemedLabel22
        '
        Me.ThemedLabel22.Location = New System.Drawing.Point(5, 22)
        Me.ThemedLabel22.Name = "ThemedLabel22"
        Me.ThemedLabel22.Size = New System.Drawing.Size(350, 20)
        Me.ThemedLabel22.TabIndex = 0
        Me.ThemedLabel22.Text = "  要计算的时间：             年              月              日"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"年", "月", "日", "时", "分", "秒"})
        Me.ComboBox1.Location = New System.Drawing.Point(314, 94)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(39, 25)
        Me.ComboBox1.TabIndex = 61
        '
        'ThemedLabel27
        '
        Me.ThemedLabel27.Location = New System.Drawing.Point(31, 11)
        Me.ThemedLabel27.Name = "ThemedLabel27"
        Me.ThemedLabel27.Size = New System.Drawing.Size(85, 20)
        Me.ThemedLabel27.TabIndex = 2
        Me.ThemedLabel27.Text = "时间间隔计算"
        Me.ThemedLabel27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel27.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel28
        '
        Me.ThemedLabel28.Location = New System.Drawing.Point(31, 138)
        Me.ThemedLabel28.Name = "ThemedLabel28"
        Me.ThemedLabel28.Size = New System.Drawing.Size(85, 20)
        Me.ThemedLabel28.TabIndex = 3
        Me.ThemedLabel28.Text = "时间增减计算"
        Me.ThemedLabel28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel28.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Form9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(440, 303)
        Me.Controls.Add(Me.ThemedLabel28)
        Me.Controls.Add(Me.ThemedLabel27)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form9"
        Me.Text = "日期时间计算器"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox3 As VistaControls.TextBox
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox2 As VistaControls.TextBox
    Friend WithEvents ThemedLabel21 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox1 As VistaControls.TextBox
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox7 As VistaControls.TextBox
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox6 As VistaControls.TextBox
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox5 As VistaControls.TextBox
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox4 As VistaControls.TextBox
    Friend WithEvents ThemedLabel16 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button2 As VistaControls.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel23 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel10 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button1 As VistaControls.Button
    Friend WithEvents ThemedLabel11 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox8 As VistaControls.TextBox
    Friend WithEvents ThemedLabel12 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox9 As VistaControls.TextBox
    Friend WithEvents ThemedLabel13 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox10 As VistaControls.TextBox
    Friend WithEvents ThemedLabel14 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox11 As VistaControls.TextBox
    Friend WithEvents ThemedLabel15 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox12 As VistaControls.TextBox
    Friend WithEvents ThemedLabel17 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox13 As VistaControls.TextBox
    Friend WithEvents ThemedLabel18 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox14 As VistaControls.TextBox
    Friend WithEvents ThemedLabel19 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel20 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel22 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel24 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox15 As VistaControls.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ThemedLabel25 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel26 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel27 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel28 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel29 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button3 As VistaControls.Button
    Friend WithEvents ThemedLabel30 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button4 As VistaControls.Button
    Friend WithEvents ThemedLabel31 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button5 As VistaControls.Button
End Class
