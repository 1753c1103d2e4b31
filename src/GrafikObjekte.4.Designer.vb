Partial Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UpDownneck As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents btnneckzeichnen As System.Windows.Forms.Button
    Friend WithEvents txtneckr As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnDreieckzeichnen As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btnDreieckberechnen As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtdrbeta As System.Windows.Forms.TextBox
    Friend WithEvents txtdrb As System.Windows.Forms.TextBox
    Friend WithEvents txtdrgamma As System.Windows.Forms.TextBox
    Friend WithEvents txtdrc As System.Windows.Forms.TextBox
    Friend WithEvents txtdralpha As System.Windows.Forms.TextBox
    Friend WithEvents txtdra As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtaw As System.Windows.Forms.TextBox
    Friend WithEvents btnWinkel2 As System.Windows.Forms.Button
    Friend WithEvents btnWinkel1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtwalpha As System.Windows.Forms.TextBox
    Friend WithEvents txtrw As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEllipse As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtbel As System.Windows.Forms.TextBox
    Friend WithEvents txtael As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents btKreissektor2 As System.Windows.Forms.Button
    Friend WithEvents btnKreissektor1 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtalphas As System.Windows.Forms.TextBox
    Friend WithEvents txtrs As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKreis As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtr As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents btnKugelzeichnen As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtrku As System.Windows.Forms.TextBox
    Friend WithEvents btnKugel2Zeichnen As System.Windows.Forms.Button

    Public WithEvents lblBreite As System.Windows.Forms.Label

End Class
