<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form12))
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel24 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel16 = New VistaControls.ThemeText.ThemedLabel
        Me.Button2 = New VistaControls.Button
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel
        Me.Button1 = New VistaControls.Button
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel
        Me.Button3 = New VistaControls.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel10 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel11 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel12 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel13 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel14 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel15 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel17 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel18 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel19 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel20 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel21 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel22 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel23 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel25 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel26 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel27 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel28 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel29 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel30 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel31 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel32 = New VistaControls.ThemeText.ThemedLabel
        Me.Button4 = New VistaControls.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.HorizontalPanel1 = New VistaControls.HorizontalPanel
        Me.ThemedLabel33 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel34 = New VistaControls.ThemeText.ThemedLabel
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.ThemedLabel35 = New VistaControls.ThemeText.ThemedLabel
        Me.HorizontalPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Font = New System.Drawing.Font("微软雅黑", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel1.Location = New System.Drawing.Point(12, 49)
        Me.ThemedLabel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(243, 74)
        Me.ThemedLabel1.TabIndex = 0
        Me.ThemedLabel1.Text = "00:00:00."
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Font = New System.Drawing.Font("微软雅黑", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel2.Location = New System.Drawing.Point(252, 71)
        Me.ThemedLabel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(71, 53)
        Me.ThemedLabel2.TabIndex = 1
        Me.ThemedLabel2.Text = "000"
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel24
        '
        Me.ThemedLabel24.Location = New System.Drawing.Point(84, 4)
        Me.ThemedLabel24.Name = "ThemedLabel24"
        Me.ThemedLabel24.Size = New System.Drawing.Size(40, 20)
        Me.ThemedLabel24.TabIndex = 50
        Me.ThemedLabel24.Text = "Split"
        Me.ThemedLabel24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel24.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Location = New System.Drawing.Point(23, 4)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(36, 20)
        Me.ThemedLabel3.TabIndex = 49
        Me.ThemedLabel3.Text = "Lap "
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton2.Location = New System.Drawing.Point(65, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(51, 21)
        Me.RadioButton2.TabIndex = 48
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Split"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton1.Location = New System.Drawing.Point(7, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(51, 21)
        Me.RadioButton1.TabIndex = 47
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Lap "
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'ThemedLabel16
        '
        Me.ThemedLabel16.Location = New System.Drawing.Point(131, 3)
        Me.ThemedLabel16.Name = "ThemedLabel16"
        Me.ThemedLabel16.Size = New System.Drawing.Size(44, 23)
        Me.ThemedLabel16.TabIndex = 52
        Me.ThemedLabel16.Text = "Begin"
        Me.ThemedLabel16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel16.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(129, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.ShowShield = True
        Me.Button2.Size = New System.Drawing.Size(48, 27)
        Me.Button2.TabIndex = 51
        Me.Button2.Text = "Begin"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Location = New System.Drawing.Point(179, 3)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(59, 23)
        Me.ThemedLabel4.TabIndex = 54
        Me.ThemedLabel4.Text = "Lap/Split"
        Me.ThemedLabel4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(177, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowShield = True
        Me.Button1.Size = New System.Drawing.Size(63, 27)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Lap/Split"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Location = New System.Drawing.Point(243, 3)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(38, 23)
        Me.ThemedLabel5.TabIndex = 56
        Me.ThemedLabel5.Text = "Stop"
        Me.ThemedLabel5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(241, 1)
        Me.Button3.Name = "Button3"
        Me.Button3.ShowShield = True
        Me.Button3.Size = New System.Drawing.Size(42, 27)
        Me.Button3.TabIndex = 55
        Me.Button3.Text = "Stop"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.Location = New System.Drawing.Point(48, 124)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel6.TabIndex = 57
        Me.ThemedLabel6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel7.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel7.Location = New System.Drawing.Point(7, 124)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel7.TabIndex = 58
        Me.ThemedLabel7.Text = "1."
        Me.ThemedLabel7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.Location = New System.Drawing.Point(253, 124)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel8.TabIndex = 59
        Me.ThemedLabel8.Text = "--"
        Me.ThemedLabel8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel8.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.Location = New System.Drawing.Point(253, 153)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel9.TabIndex = 63
        Me.ThemedLabel9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel9.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel10
        '
        Me.ThemedLabel10.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel10.Location = New System.Drawing.Point(7, 153)
        Me.ThemedLabel10.Name = "ThemedLabel10"
        Me.ThemedLabel10.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel10.TabIndex = 62
        Me.ThemedLabel10.Text = "2."
        Me.ThemedLabel10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel10.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel11
        '
        Me.ThemedLabel11.Location = New System.Drawing.Point(48, 153)
        Me.ThemedLabel11.Name = "ThemedLabel11"
        Me.ThemedLabel11.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel11.TabIndex = 61
        Me.ThemedLabel11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel11.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel12
        '
        Me.ThemedLabel12.Location = New System.Drawing.Point(253, 182)
        Me.ThemedLabel12.Name = "ThemedLabel12"
        Me.ThemedLabel12.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel12.TabIndex = 67
        Me.ThemedLabel12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel12.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel13
        '
        Me.ThemedLabel13.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel13.Location = New System.Drawing.Point(7, 182)
        Me.ThemedLabel13.Name = "ThemedLabel13"
        Me.ThemedLabel13.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel13.TabIndex = 66
        Me.ThemedLabel13.Text = "3."
        Me.ThemedLabel13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel13.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel14
        '
        Me.ThemedLabel14.Location = New System.Drawing.Point(48, 182)
        Me.ThemedLabel14.Name = "ThemedLabel14"
        Me.ThemedLabel14.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel14.TabIndex = 65
        Me.ThemedLabel14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel14.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel15
        '
        Me.ThemedLabel15.Location = New System.Drawing.Point(253, 211)
        Me.ThemedLabel15.Name = "ThemedLabel15"
        Me.ThemedLabel15.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel15.TabIndex = 71
        Me.ThemedLabel15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel15.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel17
        '
        Me.ThemedLabel17.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel17.Location = New System.Drawing.Point(7, 211)
        Me.ThemedLabel17.Name = "ThemedLabel17"
        Me.ThemedLabel17.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel17.TabIndex = 70
        Me.ThemedLabel17.Text = "4."
        Me.ThemedLabel17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel17.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel18
        '
        Me.ThemedLabel18.Location = New System.Drawing.Point(48, 211)
        Me.ThemedLabel18.Name = "ThemedLabel18"
        Me.ThemedLabel18.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel18.TabIndex = 69
        Me.ThemedLabel18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel18.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel19
        '
        Me.ThemedLabel19.Location = New System.Drawing.Point(253, 240)
        Me.ThemedLabel19.Name = "ThemedLabel19"
        Me.ThemedLabel19.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel19.TabIndex = 75
        Me.ThemedLabel19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel19.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel20
        '
        Me.ThemedLabel20.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel20.Location = New System.Drawing.Point(7, 240)
        Me.ThemedLabel20.Name = "ThemedLabel20"
        Me.ThemedLabel20.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel20.TabIndex = 74
        Me.ThemedLabel20.Text = "5."
        Me.ThemedLabel20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel20.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel21
        '
        Me.ThemedLabel21.Location = New System.Drawing.Point(48, 240)
        Me.ThemedLabel21.Name = "ThemedLabel21"
        Me.ThemedLabel21.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel21.TabIndex = 73
        Me.ThemedLabel21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel21.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel22
        '
        Me.ThemedLabel22.Location = New System.Drawing.Point(253, 269)
        Me.ThemedLabel22.Name = "ThemedLabel22"
        Me.ThemedLabel22.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel22.TabIndex = 79
        Me.ThemedLabel22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel22.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel23
        '
        Me.ThemedLabel23.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel23.Location = New System.Drawing.Point(7, 269)
        Me.ThemedLabel23.Name = "ThemedLabel23"
        Me.ThemedLabel23.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel23.TabIndex = 78
        Me.ThemedLabel23.Text = "6."
        Me.ThemedLabel23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel23.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel25
        '
        Me.ThemedLabel25.Location = New System.Drawing.Point(48, 269)
        Me.ThemedLabel25.Name = "ThemedLabel25"
        Me.ThemedLabel25.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel25.TabIndex = 77
        Me.ThemedLabel25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel25.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel26
        '
        Me.ThemedLabel26.Location = New System.Drawing.Point(253, 298)
        Me.ThemedLabel26.Name = "ThemedLabel26"
        Me.ThemedLabel26.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel26.TabIndex = 83
        Me.ThemedLabel26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel26.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel27
        '
        Me.ThemedLabel27.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel27.Location = New System.Drawing.Point(7, 298)
        Me.ThemedLabel27.Name = "ThemedLabel27"
        Me.ThemedLabel27.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel27.TabIndex = 82
        Me.ThemedLabel27.Text = "7."
        Me.ThemedLabel27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel27.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel28
        '
        Me.ThemedLabel28.Location = New System.Drawing.Point(48, 298)
        Me.ThemedLabel28.Name = "ThemedLabel28"
        Me.ThemedLabel28.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel28.TabIndex = 81
        Me.ThemedLabel28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel28.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel29
        '
        Me.ThemedLabel29.Location = New System.Drawing.Point(253, 327)
        Me.ThemedLabel29.Name = "ThemedLabel29"
        Me.ThemedLabel29.Size = New System.Drawing.Size(76, 28)
        Me.ThemedLabel29.TabIndex = 87
        Me.ThemedLabel29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel29.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel30
        '
        Me.ThemedLabel30.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel30.Location = New System.Drawing.Point(7, 327)
        Me.ThemedLabel30.Name = "ThemedLabel30"
        Me.ThemedLabel30.Size = New System.Drawing.Size(38, 28)
        Me.ThemedLabel30.TabIndex = 86
        Me.ThemedLabel30.Text = "8."
        Me.ThemedLabel30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel30.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel31
        '
        Me.ThemedLabel31.Location = New System.Drawing.Point(48, 327)
        Me.ThemedLabel31.Name = "ThemedLabel31"
        Me.ThemedLabel31.Size = New System.Drawing.Size(202, 28)
        Me.ThemedLabel31.TabIndex = 85
        Me.ThemedLabel31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel31.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel32
        '
        Me.ThemedLabel32.Location = New System.Drawing.Point(286, 3)
        Me.ThemedLabel32.Name = "ThemedLabel32"
        Me.ThemedLabel32.Size = New System.Drawing.Size(42, 23)
        Me.ThemedLabel32.TabIndex = 89
        Me.ThemedLabel32.Text = "Clear"
        Me.ThemedLabel32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel32.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(284, 1)
        Me.Button4.Name = "Button4"
        Me.Button4.ShowShield = True
        Me.Button4.Size = New System.Drawing.Size(46, 27)
        Me.Button4.TabIndex = 88
        Me.Button4.Text = "Clear"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'HorizontalPanel1
        '
        Me.HorizontalPanel1.BackColor = System.Drawing.Color.Black
        Me.HorizontalPanel1.Controls.Add(Me.ThemedLabel33)
        Me.HorizontalPanel1.Controls.Add(Me.ThemedLabel34)
        Me.HorizontalPanel1.Controls.Add(Me.RadioButton3)
        Me.HorizontalPanel1.Controls.Add(Me.RadioButton4)
        Me.HorizontalPanel1.Controls.Add(Me.ThemedLabel35)
        Me.HorizontalPanel1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalPanel1.Location = New System.Drawing.Point(-2, 31)
        Me.HorizontalPanel1.Name = "HorizontalPanel1"
        Me.HorizontalPanel1.Size = New System.Drawing.Size(233, 26)
        Me.HorizontalPanel1.TabIndex = 90
        '
        'ThemedLabel33
        '
        Me.ThemedLabel33.Location = New System.Drawing.Point(114, 3)
        Me.ThemedLabel33.Name = "ThemedLabel33"
        Me.ThemedLabel33.Size = New System.Drawing.Size(37, 20)
        Me.ThemedLabel33.TabIndex = 97
        Me.ThemedLabel33.Text = "1/25s"
        Me.ThemedLabel33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel33.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel34
        '
        Me.ThemedLabel34.Location = New System.Drawing.Point(25, 3)
        Me.ThemedLabel34.Name = "ThemedLabel34"
        Me.ThemedLabel34.Size = New System.Drawing.Size(64, 20)
        Me.ThemedLabel34.TabIndex = 96
        Me.ThemedLabel34.Text = "1/1000s"
        Me.ThemedLabel34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel34.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton3.Location = New System.Drawing.Point(95, 2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(58, 21)
        Me.RadioButton3.TabIndex = 95
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "1/25s"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButton4.Location = New System.Drawing.Point(9, 2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(72, 21)
        Me.RadioButton4.TabIndex = 94
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "1/1000s"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'ThemedLabel35
        '
        Me.ThemedLabel35.Location = New System.Drawing.Point(-25, 0)
        Me.ThemedLabel35.Name = "ThemedLabel35"
        Me.ThemedLabel35.Size = New System.Drawing.Size(283, 27)
        Me.ThemedLabel35.TabIndex = 99
        '
        'Form12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(337, 360)
        Me.Controls.Add(Me.HorizontalPanel1)
        Me.Controls.Add(Me.ThemedLabel32)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ThemedLabel29)
        Me.Controls.Add(Me.ThemedLabel30)
        Me.Controls.Add(Me.ThemedLabel31)
        Me.Controls.Add(Me.ThemedLabel26)
        Me.Controls.Add(Me.ThemedLabel27)
        Me.Controls.Add(Me.ThemedLabel28)
        Me.Controls.Add(Me.ThemedLabel22)
        Me.Controls.Add(Me.ThemedLabel23)
        Me.Controls.Add(Me.ThemedLabel25)
        Me.Controls.Add(Me.ThemedLabel19)
        Me.Controls.Add(Me.ThemedLabel20)
        Me.Controls.Add(Me.ThemedLabel21)
        Me.Controls.Add(Me.ThemedLabel15)
        Me.Controls.Add(Me.ThemedLabel17)
        Me.Controls.Add(Me.ThemedLabel18)
        Me.Controls.Add(Me.ThemedLabel12)
        Me.Controls.Add(Me.ThemedLabel13)
        Me.Controls.Add(Me.ThemedLabel14)
        Me.Controls.Add(Me.ThemedLabel9)
        Me.Controls.Add(Me.ThemedLabel10)
        Me.Controls.Add(Me.ThemedLabel11)
        Me.Controls.Add(Me.ThemedLabel8)
        Me.Controls.Add(Me.ThemedLabel7)
        Me.Controls.Add(Me.ThemedLabel6)
        Me.Controls.Add(Me.ThemedLabel5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ThemedLabel4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ThemedLabel16)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ThemedLabel24)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form12"
        Me.Text = "计时器"
        Me.HorizontalPanel1.ResumeLayout(False)
        Me.HorizontalPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel24 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel16 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button2 As VistaControls.Button
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button1 As VistaControls.Button
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button3 As VistaControls.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel10 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel11 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel12 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel13 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel14 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel15 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel17 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel18 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel19 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel20 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel21 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel22 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel23 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel25 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel26 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel27 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel28 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel29 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel30 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel31 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel32 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button4 As VistaControls.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents HorizontalPanel1 As VistaControls.HorizontalPanel
    Friend WithEvents ThemedLabel33 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel34 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ThemedLabel35 As VistaControls.ThemeText.ThemedLabel
End Class
