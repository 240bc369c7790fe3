Partial Class Form4
    Inherits System.Windows.Forms.Form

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
