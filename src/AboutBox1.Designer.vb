<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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
  Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox1))
  Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
  Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
  Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
  Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel
  Me.PictureBox1 = New System.Windows.Forms.PictureBox
  Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel
  Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
  Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel
  Me.Button1 = New System.Windows.Forms.Button
  Me.ThemedLabel67 = New VistaControls.ThemeText.ThemedLabel
  Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
  Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
  CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
  Me.SuspendLayout()
  '
  'ThemedLabel1
  '
  Me.ThemedLabel1.Location = New System.Drawing.Point(57, 12)
  Me.ThemedLabel1.Name = "ThemedLabel1"
  Me.ThemedLabel1.Size = New System.Drawing.Size(322, 23)
  Me.ThemedLabel1.TabIndex = 1
  Me.ThemedLabel1.Text = "  小闹钟概念版 夜航人宇宙第一超级无敌透明梅花深情纪念"
  Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'ThemedLabel2
  '
  Me.ThemedLabel2.Location = New System.Drawing.Point(57, 35)
  Me.ThemedLabel2.Name = "ThemedLabel2"
  Me.ThemedLabel2.Size = New System.Drawing.Size(332, 23)
  Me.ThemedLabel2.TabIndex = 2
  Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
  Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'ThemedLabel3
  '
  Me.ThemedLabel3.Location = New System.Drawing.Point(57, 58)
  Me.ThemedLabel3.Name = "ThemedLabel3"
  Me.ThemedLabel3.Size = New System.Drawing.Size(347, 23)
  Me.ThemedLabel3.TabIndex = 3
  Me.ThemedLabel3.Text = "  原著、监制、出品：MELBEVO       制作、调试：夜航人"
  Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'ThemedLabel4
  '
  Me.ThemedLabel4.Location = New System.Drawing.Point(57, 133)
  Me.ThemedLabel4.Name = "ThemedLabel4"
  Me.ThemedLabel4.Size = New System.Drawing.Size(347, 23)
  Me.ThemedLabel4.TabIndex = 4
  Me.ThemedLabel4.Text = "  ©2010 obvatix 版权所有，保留所有权利。"
  Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'PictureBox1
  '
  Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
  Me.PictureBox1.Image = My.Resources.Resources.clock_48
  Me.PictureBox1.Location = New System.Drawing.Point(5, 12)
  Me.PictureBox1.Name = "PictureBox1"
  Me.PictureBox1.Size = New System.Drawing.Size(51, 69)
  Me.PictureBox1.TabIndex = 5
  Me.PictureBox1.TabStop = False
  '
  'ThemedLabel5
  '
  Me.ThemedLabel5.ForeColor = System.Drawing.Color.Red
  Me.ThemedLabel5.Location = New System.Drawing.Point(5, 84)
  Me.ThemedLabel5.Name = "ThemedLabel5"
  Me.ThemedLabel5.Size = New System.Drawing.Size(363, 23)
  Me.ThemedLabel5.TabIndex = 6
  Me.ThemedLabel5.Text = "  TO 雨林木风的版主： 该软件为ID""misaren""所持有的人制作，"
  Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'ThemedLabel6
  '
  Me.ThemedLabel6.ForeColor = System.Drawing.Color.Red
  Me.ThemedLabel6.Location = New System.Drawing.Point(5, 107)
  Me.ThemedLabel6.Name = "ThemedLabel6"
  Me.ThemedLabel6.Size = New System.Drawing.Size(363, 23)
  Me.ThemedLabel6.TabIndex = 7
  Me.ThemedLabel6.Text = "  该ID由ZXZ和夜航人共同持有，并非投机取巧。特此证明。"
  Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'ThemedLabel7
  '
  Me.ThemedLabel7.Font = New System.Drawing.Font("微软雅黑", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
  Me.ThemedLabel7.Location = New System.Drawing.Point(2, 62)
  Me.ThemedLabel7.Name = "ThemedLabel7"
  Me.ThemedLabel7.Size = New System.Drawing.Size(58, 12)
  Me.ThemedLabel7.TabIndex = 8
  Me.ThemedLabel7.Text = "Time's Money"
  Me.ThemedLabel7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
  Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'Button1
  '
  Me.Button1.Location = New System.Drawing.Point(143, 133)
  Me.Button1.Name = "Button1"
  Me.Button1.Size = New System.Drawing.Size(10, 10)
  Me.Button1.TabIndex = 75
  Me.Button1.UseVisualStyleBackColor = True
  '
  'ThemedLabel67
  '
  Me.ThemedLabel67.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
  Me.ThemedLabel67.Location = New System.Drawing.Point(11, 533)
  Me.ThemedLabel67.Name = "ThemedLabel67"
  Me.ThemedLabel67.Size = New System.Drawing.Size(345, 38)
  Me.ThemedLabel67.TabIndex = 76
  Me.ThemedLabel67.Text = "  写于2010年6月19日晚."
  Me.ThemedLabel67.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
  '
  'RichTextBox1
  '
  Me.RichTextBox1.Location = New System.Drawing.Point(5, 162)
  Me.RichTextBox1.Name = "RichTextBox1"
  Me.RichTextBox1.Size = New System.Drawing.Size(363, 365)
  Me.RichTextBox1.TabIndex = 77
  Me.RichTextBox1.Text = ""
  Me.RichTextBox1.Visible = False
  '
  'RichTextBox2
  '
  Me.RichTextBox2.Location = New System.Drawing.Point(410, 12)
  Me.RichTextBox2.Name = "RichTextBox2"
  Me.RichTextBox2.Size = New System.Drawing.Size(492, 559)
  Me.RichTextBox2.TabIndex = 78
  Me.RichTextBox2.Text = ""
  Me.RichTextBox2.Visible = False
  '
  'AboutBox1
  '
  Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
  Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
  Me.ClientSize = New System.Drawing.Size(377, 160)
  Me.Controls.Add(Me.RichTextBox2)
  Me.Controls.Add(Me.RichTextBox1)
  Me.Controls.Add(Me.ThemedLabel67)
  Me.Controls.Add(Me.ThemedLabel7)
  Me.Controls.Add(Me.ThemedLabel6)
  Me.Controls.Add(Me.ThemedLabel5)
  Me.Controls.Add(Me.PictureBox1)
  Me.Controls.Add(Me.ThemedLabel4)
  Me.Controls.Add(Me.ThemedLabel3)
  Me.Controls.Add(Me.ThemedLabel2)
  Me.Controls.Add(Me.ThemedLabel1)
  Me.Controls.Add(Me.Button1)
  Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
  Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
  Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
  Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
  Me.MaximizeBox = False
  Me.MinimizeBox = False
  Me.Name = "AboutBox1"
  Me.Padding = New System.Windows.Forms.Padding(10, 11, 10, 11)
  Me.ShowInTaskbar = False
  Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
  Me.Text = "关于 小闹钟概念版"
  CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
  Me.ResumeLayout(False)

  End Sub
  Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents ThemedLabel67 As VistaControls.ThemeText.ThemedLabel
  Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
  Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
End Class
