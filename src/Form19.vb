Imports VistaControls.Dwm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form19
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the full path of Julian.htm in the program's startup folder. It is set in Load and
    ''' passed to WebBrowser1.
    ''' </summary>
    Dim strFilePath As String

    ''' <summary>
    ''' Year, Month and Day are public Integer fields, so they read as zero until something assigns
    ''' them.
    ''' </summary>
    Public Year As Integer
    Public Month As Integer
    Public Day As Integer
    Private cad As Integer
    Private AddMon As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' The components container holds Timer1, which InitializeComponent creates with it, so
            ' disposing the container also disposes the timer; it is skipped when disposing is
            ' False.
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
        Me.ThemedLabel1 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel2 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel3 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel4 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel5 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel6 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel7 = New VistaControls.ThemeText.ThemedLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.ThemedLabel8 = New VistaControls.ThemeText.ThemedLabel
        Me.ThemedLabel9 = New VistaControls.ThemeText.ThemedLabel
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel1.Location = New System.Drawing.Point(0, 0)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel1.TabIndex = 0
        Me.ThemedLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel1.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel1.Visible = False
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel2.Location = New System.Drawing.Point(0, 28)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel2.TabIndex = 1
        Me.ThemedLabel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel2.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel2.Visible = False
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.ForeColor = System.Drawing.Color.Blue
        Me.ThemedLabel3.Location = New System.Drawing.Point(0, 109)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel3.TabIndex = 2
        Me.ThemedLabel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel3.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel3.Visible = False
        '
        'ThemedLabel4
        '
        Me.ThemedLabel4.ForeColor = System.Drawing.Color.Blue
        Me.ThemedLabel4.Location = New System.Drawing.Point(0, 133)
        Me.ThemedLabel4.Name = "ThemedLabel4"
        Me.ThemedLabel4.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel4.TabIndex = 3
        Me.ThemedLabel4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel4.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel4.Visible = False
        '
        'ThemedLabel5
        '
        Me.ThemedLabel5.ForeColor = System.Drawing.Color.Blue
        Me.ThemedLabel5.Location = New System.Drawing.Point(0, 157)
        Me.ThemedLabel5.Name = "ThemedLabel5"
        Me.ThemedLabel5.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel5.TabIndex = 4
        Me.ThemedLabel5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel5.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel5.Visible = False
        '
        'ThemedLabel6
        '
        Me.ThemedLabel6.ForeColor = System.Drawing.Color.Blue
        Me.ThemedLabel6.Location = New System.Drawing.Point(0, 181)
        Me.ThemedLabel6.Name = "ThemedLabel6"
        Me.ThemedLabel6.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel6.TabIndex = 5
        Me.ThemedLabel6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel6.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel6.Visible = False
        '
        'ThemedLabel7
        '
        Me.ThemedLabel7.ForeColor = System.Drawing.Color.Blue
        Me.ThemedLabel7.Location = New System.Drawing.Point(0, 205)
        Me.ThemedLabel7.Name = "ThemedLabel7"
        Me.ThemedLabel7.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel7.TabIndex = 6
        Me.ThemedLabel7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel7.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel7.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(603, 204)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.TabIndex = 7
        Me.WebBrowser1.Visible = False
        '
        'ThemedLabel8
        '
        Me.ThemedLabel8.ForeColor = System.Drawing.Color.Blue
        Me.ThemedLabel8.Location = New System.Drawing.Point(0, 85)
        Me.ThemedLabel8.Name = "ThemedLabel8"
        Me.ThemedLabel8.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel8.TabIndex = 8
        Me.ThemedLabel8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel8.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel8.Visible = False
        '
        'ThemedLabel9
        '
        Me.ThemedLabel9.ForeColor = System.Drawing.Color.Red
        Me.ThemedLabel9.Location = New System.Drawing.Point(0, 56)
        Me.ThemedLabel9.Name = "ThemedLabel9"
        Me.ThemedLabel9.Size = New System.Drawing.Size(286, 28)
        Me.ThemedLabel9.TabIndex = 9
        Me.ThemedLabel9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ThemedLabel9.TextAlignVertical = System.Windows.Forms.VisualStyles.VerticalAlignment.Center
        Me.ThemedLabel9.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(-8, -12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(286, 65)
        Me.RichTextBox1.TabIndex = 15
        Me.RichTextBox1.Text = "1" & Global.Microsoft.VisualBasic.ChrW(10) & "2   292, 277" & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(10) & "8" & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.RichTextBox1.Visible = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(-8, 55)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(286, 124)
        Me.RichTextBox2.TabIndex = 16
        Me.RichTextBox2.Text = "1" & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(10) & "8"
        Me.RichTextBox2.Visible = False
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Enabled = False
        Me.RichTextBox3.Location = New System.Drawing.Point(291, -1)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.Size = New System.Drawing.Size(461, 210)
        Me.RichTextBox3.TabIndex = 17
        Me.RichTextBox3.Text = ""
        '
        'Form19
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(753, 208)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ThemedLabel8)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.ThemedLabel4)
        Me.Controls.Add(Me.ThemedLabel5)
        Me.Controls.Add(Me.ThemedLabel6)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.ThemedLabel9)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ThemedLabel7)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Form19"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "该日期详细信息"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' The nine labels are stacked in 28-pixel rows down the 286-wide left column and all start
    ''' hidden; labels 1, 2 and 9 are red and the rest blue.
    ''' </summary>
    Friend WithEvents ThemedLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel3 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel4 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel5 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel6 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel7 As VistaControls.ThemeText.ThemedLabel
    ''' <summary>
    ''' InitializeComponent sets neither Interval nor Enabled on the timer, so it stays stopped
    ''' until code starts it.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The browser is a hidden 20 by 20 control that only hosts the page loaded in Load.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ThemedLabel8 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ThemedLabel9 As VistaControls.ThemeText.ThemedLabel
    ''' <summary>
    ''' RichTextBox1 and RichTextBox2 are hidden and start preset with numbered lines.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' RichTextBox3 is the only text control left visible, read-only and disabled, filling the area
    ''' right of the glass strip.
    ''' </summary>
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox

    Private Sub Form19_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first FromArgb argument is alpha, so this colour has alpha 0.
        Me.ForeColor = Color.FromArgb(0, 0, 41, 99)
        Form1.SetColor(sender)
        ' This is set after SetColor so the text area stays black whatever colour SetColor
        ' applies.
        Me.RichTextBox3.ForeColor = Color.Black
        ' This lines the form's left edge up with Form11.
        Me.Left = Form11.Left
        ' The top equals Form11's height, so the panel sits directly under Form11 only while
        ' Form11 is at the top of the screen.
        Me.Top = Form11.Height
        ' Glass extends 292 pixels from the left edge, over the label column. RichTextBox3, at
        ' x=291, stays on the opaque part.
        DwmManager.EnableGlassFrame(Me, New Margins(292, 0, 1, 1))
        ' The margins span the full width and client height, so a drag anywhere on the form moves
        ' it.
        GlassHelper.HandleFormMovementOnGlass(Me, New Margins(Me.Width, 0, Me.ClientSize.Height, 0))
        ' Application.StartupPath has no trailing separator, so the backslash is added here.
        strFilePath = Application.StartupPath & "\Julian.htm"
        ' Navigate returns before the page loads, so anything that needs the page waits for
        ' DocumentCompleted.
        WebBrowser1.Navigate(strFilePath)
    End Sub

    ' The sun and moon lines need the page's script, so the day is shown again once it is loaded.
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Execute()
    End Sub

    Public Sub Form19_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' Paint runs on every repaint, so the black strip is redrawn each time the form is
        ' invalidated.
        Dim g As Drawing.Graphics = e.Graphics
        ' The strip is 292 wide to match the 292-pixel left glass margin set in Load. Black drawn
        ' over the glass area shows as glass, so change both numbers together.
        g.FillRectangle(Brushes.Black, 0, 0, 292, ClientSize.Height)

    End Sub
End Class
