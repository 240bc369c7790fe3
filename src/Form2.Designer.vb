<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button2 = New VistaControls.Button()
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button1 = New VistaControls.Button()
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ThemedLabel10 = New VistaControls.ThemeText.ThemedLabel()
        Me.Button3 = New VistaControls.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Font = New System.Drawing.Font("微软雅黑", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel1.Location = New System.Drawing.Point(-1, -1)
        Me.ThemedLabel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(289, 38)
        Me.ThemedLabel1.TabIndex = 0
        Me.ThemedLabel1.Text = "时间到了"
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel2.Location = New System.Drawing.Point(-1, 37)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(289, 25)
        Me.ThemedLabel2.TabIndex = 1
        Me.ThemedLabel2.Text = "ThemedLabel2"
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Timer1
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ThemedLabel8)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel7)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.ThemedLabel6)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 301)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 55)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.Location = New System.Drawing.Point(61, 25)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(25, 21)
        Me.ThemedLabel8.TabIndex = 13
        Me.ThemedLabel8.Text = "5"
        Me.ThemedLabel8.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(60, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(27, 23)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.Text = "5"
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel7.Location = New System.Drawing.Point(211, 26)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(53, 22)
        Me.ThemedLabel7.TabIndex = 11
        Me.ThemedLabel7.Text = "确定"
        Me.ThemedLabel7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(209, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(57, 26)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "确定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel6.Location = New System.Drawing.Point(4, 24)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(165, 24)
        Me.ThemedLabel6.TabIndex = 0
        Me.ThemedLabel6.Text = "不，我要         分钟后再提醒"
        Me.ThemedLabel6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel5.Location = New System.Drawing.Point(23, 298)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(43, 22)
        Me.ThemedLabel5.TabIndex = 7
        Me.ThemedLabel5.Text = "延迟"
        Me.ThemedLabel5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel3.Location = New System.Drawing.Point(207, 276)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(70, 22)
        Me.ThemedLabel3.TabIndex = 9
        Me.ThemedLabel3.Text = "知道了"
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(205, 274)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 26)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "知道了"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel4.Location = New System.Drawing.Point(21, 273)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(85, 24)
        Me.ThemedLabel4.TabIndex = 11
        Me.ThemedLabel4.Text = "窗口总在最前"
        Me.ThemedLabel4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(7, 275)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(99, 21)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "窗口总在最前"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Timer2
        '
        '
        'Timer3
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.alphaclock
        Me.PictureBox1.Location = New System.Drawing.Point(0, 88)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(290, 181)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel9.Location = New System.Drawing.Point(-1, 60)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(289, 25)
        Me.ThemedLabel9.TabIndex = 13
        Me.ThemedLabel9.Text = "ThemedLabel9"
        Me.ThemedLabel9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel9.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(-9, 27)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(287, 63)
        Me.RichTextBox1.TabIndex = 14
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'ThemedLabel10
        '
        Me.ThemedLabel10.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel10.Location = New System.Drawing.Point(127, 276)
        Me.ThemedLabel10.Name = "ThemedLabel10"
        Me.ThemedLabel10.Size = New System.Drawing.Size(70, 22)
        Me.ThemedLabel10.TabIndex = 16
        Me.ThemedLabel10.Text = "显示标题"
        Me.ThemedLabel10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel10.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Location = New System.Drawing.Point(125, 274)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 26)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "显示标题"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(286, 25)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem2})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(68, 21)
        Me.ToolStripMenuItem1.Text = "播放控制"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeyDisplayString = "Ctrl + Shift + Alt + Up"
        Me.ToolStripMenuItem3.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(273, 22)
        Me.ToolStripMenuItem3.Text = "播放/暂停"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShortcutKeyDisplayString = "Ctrl + Shift + Alt + Down"
        Me.ToolStripMenuItem4.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(273, 22)
        Me.ToolStripMenuItem4.Text = "停止"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeyDisplayString = "Ctrl + Shift + Alt + Left"
        Me.ToolStripMenuItem5.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(273, 22)
        Me.ToolStripMenuItem5.Text = "上一曲目"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeyDisplayString = "Ctrl + Shift + Alt + Right"
        Me.ToolStripMenuItem6.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(273, 22)
        Me.ToolStripMenuItem6.Text = "下一曲目"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(273, 22)
        Me.ToolStripMenuItem2.Text = "禁用某个Timer"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(286, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.ThemedLabel10)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Controls.Add(Me.ThemedLabel9)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ThemedLabel4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ThemedLabel5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "提示"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button1 As VistaControls.Button
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button2 As VistaControls.Button
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ThemedLabel10 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button3 As VistaControls.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
End Class
