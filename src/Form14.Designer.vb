<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form14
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form14))
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
        Me.Button1 = New VistaControls.Button
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel
        Me.SuspendLayout()
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Font = New System.Drawing.Font("微软雅黑", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel1.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel1.Location = New System.Drawing.Point(4, 3)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(221, 45)
        Me.ThemedLabel1.TabIndex = 0
        Me.ThemedLabel1.Text = "游戏时间提醒"
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel3.Location = New System.Drawing.Point(74, 136)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(80, 34)
        Me.ThemedLabel3.TabIndex = 11
        Me.ThemedLabel3.Text = "知道了"
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(72, 134)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 38)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "知道了"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel2.ForeColor = System.Drawing.Color.Black
        Me.ThemedLabel2.Location = New System.Drawing.Point(5, 51)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(221, 24)
        Me.ThemedLabel2.TabIndex = 12
        Me.ThemedLabel2.Text = "已监视进程："
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel4.ForeColor = System.Drawing.Color.Black
        Me.ThemedLabel4.Location = New System.Drawing.Point(5, 77)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(221, 24)
        Me.ThemedLabel4.TabIndex = 13
        Me.ThemedLabel4.Text = "时间："
        Me.ThemedLabel4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel5.ForeColor = System.Drawing.Color.Black
        Me.ThemedLabel5.Location = New System.Drawing.Point(5, 103)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(221, 24)
        Me.ThemedLabel5.TabIndex = 14
        Me.ThemedLabel5.Text = "未设置结束进程"
        Me.ThemedLabel5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        '
        'Form14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 184)
        Me.Controls.Add(Me.ThemedLabel5)
        Me.Controls.Add(Me.ThemedLabel4)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form14"
        Me.ShowInTaskbar = False
        Me.Text = "游戏时间提醒"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Button1 As VistaControls.Button
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
End Class
