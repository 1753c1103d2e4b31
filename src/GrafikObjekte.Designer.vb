Partial Class GrafikObjekte
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GroupBoxRahmen As System.Windows.Forms.GroupBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GrafikObjekte))
        Dim GroupBox8 As System.Windows.Forms.GroupBox
        Me.ListPunktGroesse = New System.Windows.Forms.ListBox()
        Me.Groupbox6 = New System.Windows.Forms.GroupBox()
        Me.btnKegelstumpf = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txthhkst = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txthkst = New System.Windows.Forms.TextBox()
        Me.txtrkst = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnKegel = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txthk = New System.Windows.Forms.TextBox()
        Me.txtrk = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnZylinder = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txthz = New System.Windows.Forms.TextBox()
        Me.txtrz = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnPyramidenstumpf = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txthhpst = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txthpst = New System.Windows.Forms.TextBox()
        Me.txtbpst = New System.Windows.Forms.TextBox()
        Me.txtapst = New System.Windows.Forms.TextBox()
        Me.Polygonliste = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnPyramide = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txthp = New System.Windows.Forms.TextBox()
        Me.txtbp = New System.Windows.Forms.TextBox()
        Me.txtap = New System.Windows.Forms.TextBox()
        Me.Punktliste = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnQuader = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtc = New System.Windows.Forms.TextBox()
        Me.txtb = New System.Windows.Forms.TextBox()
        Me.txta = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.btnKugel2Zeichnen = New System.Windows.Forms.Button()
        Me.btnKugelzeichnen = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtrku = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtaw = New System.Windows.Forms.TextBox()
        Me.btnWinkel2 = New System.Windows.Forms.Button()
        Me.btnWinkel1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtwalpha = New System.Windows.Forms.TextBox()
        Me.txtrw = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.btnEllipse = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtbel = New System.Windows.Forms.TextBox()
        Me.txtael = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.btKreissektor2 = New System.Windows.Forms.Button()
        Me.btnKreissektor1 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtalphas = New System.Windows.Forms.TextBox()
        Me.txtrs = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.BtnKreis = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtr = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.chkHilfslinien = New System.Windows.Forms.CheckBox()
        Me.chkGruppierung = New System.Windows.Forms.CheckBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.lblBreite = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListPunktBreite = New System.Windows.Forms.ListBox()
        Me.ListPunktArt = New System.Windows.Forms.ListBox()
        Me.ListTransparenz = New System.Windows.Forms.ListBox()
        Me.ListPunktfarbe = New System.Windows.Forms.ListBox()
        Me.ListLinienArt = New System.Windows.Forms.ListBox()
        Me.ListLinienBreite = New System.Windows.Forms.ListBox()
        Me.ListFuellFarbe = New System.Windows.Forms.ListBox()
        Me.ListRandFarbe = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.btnQuadrat = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtaq = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.btnRechteck = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtbr = New System.Windows.Forms.TextBox()
        Me.txtar = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txthTrap = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtctrap = New System.Windows.Forms.TextBox()
        Me.btnTrapezzeichnen = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtalphatrap = New System.Windows.Forms.TextBox()
        Me.txtaTrap = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txte2Dra = New System.Windows.Forms.TextBox()
        Me.btnDrachenZeichnen = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtfDra = New System.Windows.Forms.TextBox()
        Me.txte1dra = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtPb = New System.Windows.Forms.TextBox()
        Me.btnParallelogrammzeichnen = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtPAlpha = New System.Windows.Forms.TextBox()
        Me.txtPa = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.UpDownneck = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.btnneckzeichnen = New System.Windows.Forms.Button()
        Me.txtneckr = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btnDreieckberechnen = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtdrbeta = New System.Windows.Forms.TextBox()
        Me.txtdrb = New System.Windows.Forms.TextBox()
        Me.txtdrgamma = New System.Windows.Forms.TextBox()
        Me.txtdrc = New System.Windows.Forms.TextBox()
        Me.txtdralpha = New System.Windows.Forms.TextBox()
        Me.txtdra = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnDreieckzeichnen = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cmdTextFarbe = New System.Windows.Forms.Button()
        Me.cmdHintergrundfarbe = New System.Windows.Forms.Button()
        Me.cmdFont = New System.Windows.Forms.Button()
        Me.chkRahmen = New System.Windows.Forms.CheckBox()
        Me.txtTextfeld = New System.Windows.Forms.TextBox()
        Me.chktransparent = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.PunktStil5 = New System.Windows.Forms.RadioButton()
        Me.Punktstil4 = New System.Windows.Forms.RadioButton()
        Me.PunktStil1 = New System.Windows.Forms.RadioButton()
        Me.PunktStil2 = New System.Windows.Forms.RadioButton()
        Me.PunktStil3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtStreckfaktor = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtWinkel = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtLaenge = New System.Windows.Forms.TextBox()
        GroupBoxRahmen = New System.Windows.Forms.GroupBox()
        GroupBox8 = New System.Windows.Forms.GroupBox()
        GroupBoxRahmen.SuspendLayout()
        Me.Groupbox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        GroupBox8.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.UpDownneck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxRahmen
        '
        GroupBoxRahmen.Controls.Add(Me.ListPunktGroesse)
        GroupBoxRahmen.Controls.Add(Me.Groupbox6)
        GroupBoxRahmen.Controls.Add(Me.GroupBox5)
        GroupBoxRahmen.Controls.Add(Me.GroupBox4)
        GroupBoxRahmen.Controls.Add(Me.GroupBox3)
        GroupBoxRahmen.Controls.Add(Me.Polygonliste)
        GroupBoxRahmen.Controls.Add(Me.GroupBox2)
        GroupBoxRahmen.Controls.Add(Me.Punktliste)
        GroupBoxRahmen.Controls.Add(Me.GroupBox1)
        GroupBoxRahmen.Location = New System.Drawing.Point(4, 4)
        GroupBoxRahmen.Margin = New System.Windows.Forms.Padding(4)
        GroupBoxRahmen.Name = "GroupBoxRahmen"
        GroupBoxRahmen.Padding = New System.Windows.Forms.Padding(4)
        GroupBoxRahmen.Size = New System.Drawing.Size(656, 337)
        GroupBoxRahmen.TabIndex = 265
        GroupBoxRahmen.TabStop = False
        '
        'ListPunktGroesse
        '
        Me.ListPunktGroesse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktGroesse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktGroesse.FormattingEnabled = True
        Me.ListPunktGroesse.Items.AddRange(New Object() {"1"})
        Me.ListPunktGroesse.Location = New System.Drawing.Point(549, 12)
        Me.ListPunktGroesse.Margin = New System.Windows.Forms.Padding(4)
        Me.ListPunktGroesse.Name = "ListPunktGroesse"
        Me.ListPunktGroesse.Size = New System.Drawing.Size(13, 0)
        Me.ListPunktGroesse.TabIndex = 285
        Me.ListPunktGroesse.Visible = False
        '
        'Groupbox6
        '
        Me.Groupbox6.Controls.Add(Me.btnKegelstumpf)
        Me.Groupbox6.Controls.Add(Me.Label17)
        Me.Groupbox6.Controls.Add(Me.txthhkst)
        Me.Groupbox6.Controls.Add(Me.Label19)
        Me.Groupbox6.Controls.Add(Me.Label20)
        Me.Groupbox6.Controls.Add(Me.txthkst)
        Me.Groupbox6.Controls.Add(Me.txtrkst)
        Me.Groupbox6.Location = New System.Drawing.Point(421, 197)
        Me.Groupbox6.Margin = New System.Windows.Forms.Padding(4)
        Me.Groupbox6.Name = "Groupbox6"
        Me.Groupbox6.Padding = New System.Windows.Forms.Padding(4)
        Me.Groupbox6.Size = New System.Drawing.Size(213, 126)
        Me.Groupbox6.TabIndex = 277
        Me.Groupbox6.TabStop = False
        Me.Groupbox6.Text = " Kegelstumpf "
        '
        'btnKegelstumpf
        '
        Me.btnKegelstumpf.AutoSize = True
        Me.btnKegelstumpf.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnKegelstumpf.Image = CType(resources.GetObject("btnKegelstumpf.Image"), System.Drawing.Image)
        Me.btnKegelstumpf.Location = New System.Drawing.Point(59, 90)
        Me.btnKegelstumpf.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKegelstumpf.Name = "btnKegelstumpf"
        Me.btnKegelstumpf.Size = New System.Drawing.Size(22, 22)
        Me.btnKegelstumpf.TabIndex = 254
        Me.btnKegelstumpf.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(116, 59)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 253
        Me.Label17.Text = "H ="
        '
        'txthhkst
        '
        Me.txthhkst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthhkst.Location = New System.Drawing.Point(157, 57)
        Me.txthhkst.Margin = New System.Windows.Forms.Padding(4)
        Me.txthhkst.MaxLength = 5
        Me.txthhkst.Name = "txthhkst"
        Me.txthhkst.Size = New System.Drawing.Size(47, 19)
        Me.txthhkst.TabIndex = 252
        Me.txthhkst.Text = "8"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 59)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 13)
        Me.Label19.TabIndex = 250
        Me.Label19.Text = "h ="
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(19, 32)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 249
        Me.Label20.Text = "r ="
        '
        'txthkst
        '
        Me.txthkst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthkst.Location = New System.Drawing.Point(59, 57)
        Me.txthkst.Margin = New System.Windows.Forms.Padding(4)
        Me.txthkst.MaxLength = 5
        Me.txthkst.Name = "txthkst"
        Me.txthkst.Size = New System.Drawing.Size(47, 19)
        Me.txthkst.TabIndex = 248
        Me.txthkst.Text = "6"
        '
        'txtrkst
        '
        Me.txtrkst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrkst.Location = New System.Drawing.Point(59, 27)
        Me.txtrkst.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrkst.MaxLength = 5
        Me.txtrkst.Name = "txtrkst"
        Me.txtrkst.Size = New System.Drawing.Size(47, 19)
        Me.txtrkst.TabIndex = 246
        Me.txtrkst.Text = "4"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnKegel)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txthk)
        Me.GroupBox5.Controls.Add(Me.txtrk)
        Me.GroupBox5.Location = New System.Drawing.Point(219, 197)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(125, 126)
        Me.GroupBox5.TabIndex = 276
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = " Kegel "
        '
        'btnKegel
        '
        Me.btnKegel.AutoSize = True
        Me.btnKegel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnKegel.Image = CType(resources.GetObject("btnKegel.Image"), System.Drawing.Image)
        Me.btnKegel.Location = New System.Drawing.Point(53, 90)
        Me.btnKegel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKegel.Name = "btnKegel"
        Me.btnKegel.Size = New System.Drawing.Size(22, 22)
        Me.btnKegel.TabIndex = 253
        Me.btnKegel.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 59)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 244
        Me.Label10.Text = "h ="
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 32)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 242
        Me.Label12.Text = "r ="
        '
        'txthk
        '
        Me.txthk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthk.Location = New System.Drawing.Point(53, 57)
        Me.txthk.Margin = New System.Windows.Forms.Padding(4)
        Me.txthk.MaxLength = 5
        Me.txthk.Name = "txthk"
        Me.txthk.Size = New System.Drawing.Size(47, 19)
        Me.txthk.TabIndex = 240
        Me.txthk.Text = "4"
        '
        'txtrk
        '
        Me.txtrk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrk.Location = New System.Drawing.Point(53, 27)
        Me.txtrk.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrk.MaxLength = 5
        Me.txtrk.Name = "txtrk"
        Me.txtrk.Size = New System.Drawing.Size(47, 19)
        Me.txtrk.TabIndex = 239
        Me.txtrk.Text = "3"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnZylinder)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.txthz)
        Me.GroupBox4.Controls.Add(Me.txtrz)
        Me.GroupBox4.Location = New System.Drawing.Point(21, 197)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(113, 126)
        Me.GroupBox4.TabIndex = 274
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Zylinder "
        '
        'btnZylinder
        '
        Me.btnZylinder.AutoSize = True
        Me.btnZylinder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnZylinder.Image = CType(resources.GetObject("btnZylinder.Image"), System.Drawing.Image)
        Me.btnZylinder.Location = New System.Drawing.Point(53, 90)
        Me.btnZylinder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnZylinder.Name = "btnZylinder"
        Me.btnZylinder.Size = New System.Drawing.Size(22, 22)
        Me.btnZylinder.TabIndex = 253
        Me.btnZylinder.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 59)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.TabIndex = 244
        Me.Label9.Text = "h ="
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 32)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 242
        Me.Label11.Text = "r ="
        '
        'txthz
        '
        Me.txthz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthz.Location = New System.Drawing.Point(53, 57)
        Me.txthz.Margin = New System.Windows.Forms.Padding(4)
        Me.txthz.MaxLength = 5
        Me.txthz.Name = "txthz"
        Me.txthz.Size = New System.Drawing.Size(47, 19)
        Me.txthz.TabIndex = 240
        Me.txthz.Text = "4"
        '
        'txtrz
        '
        Me.txtrz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrz.Location = New System.Drawing.Point(53, 27)
        Me.txtrz.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrz.MaxLength = 5
        Me.txtrz.Name = "txtrz"
        Me.txtrz.Size = New System.Drawing.Size(47, 19)
        Me.txtrz.TabIndex = 239
        Me.txtrz.Text = "3"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnPyramidenstumpf)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txthhpst)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txthpst)
        Me.GroupBox3.Controls.Add(Me.txtbpst)
        Me.GroupBox3.Controls.Add(Me.txtapst)
        Me.GroupBox3.Location = New System.Drawing.Point(421, 23)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(213, 159)
        Me.GroupBox3.TabIndex = 267
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Pyramidenstumpf "
        '
        'btnPyramidenstumpf
        '
        Me.btnPyramidenstumpf.AutoSize = True
        Me.btnPyramidenstumpf.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPyramidenstumpf.Image = CType(resources.GetObject("btnPyramidenstumpf.Image"), System.Drawing.Image)
        Me.btnPyramidenstumpf.Location = New System.Drawing.Point(59, 119)
        Me.btnPyramidenstumpf.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPyramidenstumpf.Name = "btnPyramidenstumpf"
        Me.btnPyramidenstumpf.Size = New System.Drawing.Size(22, 22)
        Me.btnPyramidenstumpf.TabIndex = 254
        Me.btnPyramidenstumpf.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(117, 90)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 253
        Me.Label6.Text = "H ="
        '
        'txthhpst
        '
        Me.txthhpst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthhpst.Location = New System.Drawing.Point(157, 86)
        Me.txthhpst.Margin = New System.Windows.Forms.Padding(4)
        Me.txthhpst.MaxLength = 5
        Me.txthhpst.Name = "txthhpst"
        Me.txthhpst.Size = New System.Drawing.Size(47, 19)
        Me.txthhpst.TabIndex = 252
        Me.txthhpst.Text = "8"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 251
        Me.Label3.Text = "b ="
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 91)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 250
        Me.Label4.Text = "h ="
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 32)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 249
        Me.Label5.Text = "a ="
        '
        'txthpst
        '
        Me.txthpst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthpst.Location = New System.Drawing.Point(59, 86)
        Me.txthpst.Margin = New System.Windows.Forms.Padding(4)
        Me.txthpst.MaxLength = 5
        Me.txthpst.Name = "txthpst"
        Me.txthpst.Size = New System.Drawing.Size(47, 19)
        Me.txthpst.TabIndex = 248
        Me.txthpst.Text = "6"
        '
        'txtbpst
        '
        Me.txtbpst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbpst.Location = New System.Drawing.Point(59, 57)
        Me.txtbpst.Margin = New System.Windows.Forms.Padding(4)
        Me.txtbpst.MaxLength = 5
        Me.txtbpst.Name = "txtbpst"
        Me.txtbpst.Size = New System.Drawing.Size(47, 19)
        Me.txtbpst.TabIndex = 247
        Me.txtbpst.Text = "4"
        '
        'txtapst
        '
        Me.txtapst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtapst.Location = New System.Drawing.Point(59, 27)
        Me.txtapst.Margin = New System.Windows.Forms.Padding(4)
        Me.txtapst.MaxLength = 5
        Me.txtapst.Name = "txtapst"
        Me.txtapst.Size = New System.Drawing.Size(47, 19)
        Me.txtapst.TabIndex = 246
        Me.txtapst.Text = "4"
        '
        'Polygonliste
        '
        Me.Polygonliste.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Polygonliste.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Polygonliste.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Polygonliste.FormattingEnabled = True
        Me.Polygonliste.ItemHeight = 14
        Me.Polygonliste.Items.AddRange(New Object() {"1"})
        Me.Polygonliste.Location = New System.Drawing.Point(497, 12)
        Me.Polygonliste.Margin = New System.Windows.Forms.Padding(4)
        Me.Polygonliste.Name = "Polygonliste"
        Me.Polygonliste.Size = New System.Drawing.Size(35, 14)
        Me.Polygonliste.TabIndex = 277
        Me.Polygonliste.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnPyramide)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.txthp)
        Me.GroupBox2.Controls.Add(Me.txtbp)
        Me.GroupBox2.Controls.Add(Me.txtap)
        Me.GroupBox2.Location = New System.Drawing.Point(219, 23)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(125, 159)
        Me.GroupBox2.TabIndex = 266
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Pyramide "
        '
        'btnPyramide
        '
        Me.btnPyramide.AutoSize = True
        Me.btnPyramide.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPyramide.Image = CType(resources.GetObject("btnPyramide.Image"), System.Drawing.Image)
        Me.btnPyramide.Location = New System.Drawing.Point(59, 119)
        Me.btnPyramide.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPyramide.Name = "btnPyramide"
        Me.btnPyramide.Size = New System.Drawing.Size(22, 22)
        Me.btnPyramide.TabIndex = 252
        Me.btnPyramide.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(19, 62)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 13)
        Me.Label25.TabIndex = 251
        Me.Label25.Text = "b ="
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 91)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 13)
        Me.Label26.TabIndex = 250
        Me.Label26.Text = "h ="
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(19, 32)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 13)
        Me.Label27.TabIndex = 249
        Me.Label27.Text = "a ="
        '
        'txthp
        '
        Me.txthp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthp.Location = New System.Drawing.Point(59, 86)
        Me.txthp.Margin = New System.Windows.Forms.Padding(4)
        Me.txthp.MaxLength = 5
        Me.txthp.Name = "txthp"
        Me.txthp.Size = New System.Drawing.Size(47, 19)
        Me.txthp.TabIndex = 248
        Me.txthp.Text = "6"
        '
        'txtbp
        '
        Me.txtbp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbp.Location = New System.Drawing.Point(59, 57)
        Me.txtbp.Margin = New System.Windows.Forms.Padding(4)
        Me.txtbp.MaxLength = 5
        Me.txtbp.Name = "txtbp"
        Me.txtbp.Size = New System.Drawing.Size(47, 19)
        Me.txtbp.TabIndex = 247
        Me.txtbp.Text = "4"
        '
        'txtap
        '
        Me.txtap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtap.Location = New System.Drawing.Point(59, 27)
        Me.txtap.Margin = New System.Windows.Forms.Padding(4)
        Me.txtap.MaxLength = 5
        Me.txtap.Name = "txtap"
        Me.txtap.Size = New System.Drawing.Size(47, 19)
        Me.txtap.TabIndex = 246
        Me.txtap.Text = "4"
        '
        'Punktliste
        '
        Me.Punktliste.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Punktliste.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Punktliste.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Punktliste.FormattingEnabled = True
        Me.Punktliste.ItemHeight = 14
        Me.Punktliste.Items.AddRange(New Object() {"1"})
        Me.Punktliste.Location = New System.Drawing.Point(452, 12)
        Me.Punktliste.Margin = New System.Windows.Forms.Padding(4)
        Me.Punktliste.Name = "Punktliste"
        Me.Punktliste.Size = New System.Drawing.Size(20, 14)
        Me.Punktliste.TabIndex = 276
        Me.Punktliste.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnQuader)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtc)
        Me.GroupBox1.Controls.Add(Me.txtb)
        Me.GroupBox1.Controls.Add(Me.txta)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 23)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(113, 159)
        Me.GroupBox1.TabIndex = 265
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Quader "
        '
        'btnQuader
        '
        Me.btnQuader.AutoSize = True
        Me.btnQuader.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnQuader.Image = CType(resources.GetObject("btnQuader.Image"), System.Drawing.Image)
        Me.btnQuader.Location = New System.Drawing.Point(53, 119)
        Me.btnQuader.Margin = New System.Windows.Forms.Padding(4)
        Me.btnQuader.Name = "btnQuader"
        Me.btnQuader.Size = New System.Drawing.Size(22, 22)
        Me.btnQuader.TabIndex = 245
        Me.btnQuader.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(13, 59)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 13)
        Me.Label21.TabIndex = 244
        Me.Label21.Text = "b ="
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 89)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 13)
        Me.Label22.TabIndex = 243
        Me.Label22.Text = "c ="
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(13, 32)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 13)
        Me.Label23.TabIndex = 242
        Me.Label23.Text = "a ="
        '
        'txtc
        '
        Me.txtc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtc.Location = New System.Drawing.Point(53, 86)
        Me.txtc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtc.MaxLength = 5
        Me.txtc.Name = "txtc"
        Me.txtc.Size = New System.Drawing.Size(47, 19)
        Me.txtc.TabIndex = 241
        Me.txtc.Text = "6"
        '
        'txtb
        '
        Me.txtb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtb.Location = New System.Drawing.Point(53, 57)
        Me.txtb.Margin = New System.Windows.Forms.Padding(4)
        Me.txtb.MaxLength = 5
        Me.txtb.Name = "txtb"
        Me.txtb.Size = New System.Drawing.Size(47, 19)
        Me.txtb.TabIndex = 240
        Me.txtb.Text = "4"
        '
        'txta
        '
        Me.txta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txta.Location = New System.Drawing.Point(53, 27)
        Me.txta.Margin = New System.Windows.Forms.Padding(4)
        Me.txta.MaxLength = 5
        Me.txta.Name = "txta"
        Me.txta.Size = New System.Drawing.Size(47, 19)
        Me.txta.TabIndex = 239
        Me.txta.Text = "3"
        '
        'GroupBox8
        '
        GroupBox8.BackColor = System.Drawing.Color.Transparent
        GroupBox8.Controls.Add(Me.Label57)
        GroupBox8.Controls.Add(Me.GroupBox17)
        GroupBox8.Controls.Add(Me.GroupBox9)
        GroupBox8.Controls.Add(Me.GroupBox13)
        GroupBox8.Controls.Add(Me.GroupBox14)
        GroupBox8.Controls.Add(Me.GroupBox15)
        GroupBox8.Location = New System.Drawing.Point(8, 6)
        GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        GroupBox8.Size = New System.Drawing.Size(656, 348)
        GroupBox8.TabIndex = 266
        GroupBox8.TabStop = False
        GroupBox8.Tag = "1"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(17, 27)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(231, 13)
        Me.Label57.TabIndex = 275
        Me.Label57.Text = "Längenangaben in cm, Winkelangaben in Grad"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.btnKugel2Zeichnen)
        Me.GroupBox17.Controls.Add(Me.btnKugelzeichnen)
        Me.GroupBox17.Controls.Add(Me.Label35)
        Me.GroupBox17.Controls.Add(Me.txtrku)
        Me.GroupBox17.Location = New System.Drawing.Point(21, 220)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(113, 96)
        Me.GroupBox17.TabIndex = 269
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = " Kugel "
        '
        'btnKugel2Zeichnen
        '
        Me.btnKugel2Zeichnen.AutoSize = True
        Me.btnKugel2Zeichnen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnKugel2Zeichnen.Image = CType(resources.GetObject("btnKugel2Zeichnen.Image"), System.Drawing.Image)
        Me.btnKugel2Zeichnen.Location = New System.Drawing.Point(72, 62)
        Me.btnKugel2Zeichnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKugel2Zeichnen.Name = "btnKugel2Zeichnen"
        Me.btnKugel2Zeichnen.Size = New System.Drawing.Size(22, 22)
        Me.btnKugel2Zeichnen.TabIndex = 244
        Me.btnKugel2Zeichnen.UseVisualStyleBackColor = True
        '
        'btnKugelzeichnen
        '
        Me.btnKugelzeichnen.AutoSize = True
        Me.btnKugelzeichnen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnKugelzeichnen.Image = CType(resources.GetObject("btnKugelzeichnen.Image"), System.Drawing.Image)
        Me.btnKugelzeichnen.Location = New System.Drawing.Point(16, 62)
        Me.btnKugelzeichnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKugelzeichnen.Name = "btnKugelzeichnen"
        Me.btnKugelzeichnen.Size = New System.Drawing.Size(22, 22)
        Me.btnKugelzeichnen.TabIndex = 243
        Me.btnKugelzeichnen.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(16, 27)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 242
        Me.Label35.Text = "r ="
        '
        'txtrku
        '
        Me.txtrku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrku.Location = New System.Drawing.Point(53, 25)
        Me.txtrku.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrku.MaxLength = 5
        Me.txtrku.Name = "txtrku"
        Me.txtrku.Size = New System.Drawing.Size(47, 19)
        Me.txtrku.TabIndex = 239
        Me.txtrku.Text = "2"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.txtaw)
        Me.GroupBox9.Controls.Add(Me.btnWinkel2)
        Me.GroupBox9.Controls.Add(Me.btnWinkel1)
        Me.GroupBox9.Controls.Add(Me.Label7)
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.txtwalpha)
        Me.GroupBox9.Controls.Add(Me.txtrw)
        Me.GroupBox9.Location = New System.Drawing.Point(489, 62)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(125, 167)
        Me.GroupBox9.TabIndex = 268
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = " Winkel "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 65)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 287
        Me.Label13.Text = "a ="
        '
        'txtaw
        '
        Me.txtaw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtaw.Location = New System.Drawing.Point(59, 60)
        Me.txtaw.Margin = New System.Windows.Forms.Padding(4)
        Me.txtaw.MaxLength = 5
        Me.txtaw.Name = "txtaw"
        Me.txtaw.Size = New System.Drawing.Size(47, 19)
        Me.txtaw.TabIndex = 286
        Me.txtaw.Text = "4"
        '
        'btnWinkel2
        '
        Me.btnWinkel2.AutoSize = True
        Me.btnWinkel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnWinkel2.Image = CType(resources.GetObject("btnWinkel2.Image"), System.Drawing.Image)
        Me.btnWinkel2.Location = New System.Drawing.Point(77, 133)
        Me.btnWinkel2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWinkel2.Name = "btnWinkel2"
        Me.btnWinkel2.Size = New System.Drawing.Size(22, 22)
        Me.btnWinkel2.TabIndex = 285
        Me.btnWinkel2.UseVisualStyleBackColor = True
        '
        'btnWinkel1
        '
        Me.btnWinkel1.AutoSize = True
        Me.btnWinkel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnWinkel1.Image = CType(resources.GetObject("btnWinkel1.Image"), System.Drawing.Image)
        Me.btnWinkel1.Location = New System.Drawing.Point(21, 133)
        Me.btnWinkel1.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWinkel1.Name = "btnWinkel1"
        Me.btnWinkel1.Size = New System.Drawing.Size(22, 22)
        Me.btnWinkel1.TabIndex = 252
        Me.btnWinkel1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 94)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 16)
        Me.Label7.TabIndex = 251
        Me.Label7.Text = ChrW(&HF020) & ChrW(&HF061) & " " & ChrW(&HF03D)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 32)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 249
        Me.Label8.Text = "r ="
        '
        'txtwalpha
        '
        Me.txtwalpha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtwalpha.Location = New System.Drawing.Point(59, 94)
        Me.txtwalpha.Margin = New System.Windows.Forms.Padding(4)
        Me.txtwalpha.MaxLength = 5
        Me.txtwalpha.Name = "txtwalpha"
        Me.txtwalpha.Size = New System.Drawing.Size(47, 19)
        Me.txtwalpha.TabIndex = 247
        Me.txtwalpha.Text = "30"
        '
        'txtrw
        '
        Me.txtrw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrw.Location = New System.Drawing.Point(59, 27)
        Me.txtrw.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrw.MaxLength = 5
        Me.txtrw.Name = "txtrw"
        Me.txtrw.Size = New System.Drawing.Size(47, 19)
        Me.txtrw.TabIndex = 246
        Me.txtrw.Text = "1"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.btnEllipse)
        Me.GroupBox13.Controls.Add(Me.Label28)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.txtbel)
        Me.GroupBox13.Controls.Add(Me.txtael)
        Me.GroupBox13.Location = New System.Drawing.Point(157, 62)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Size = New System.Drawing.Size(128, 134)
        Me.GroupBox13.TabIndex = 267
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = " Ellipse "
        '
        'btnEllipse
        '
        Me.btnEllipse.AutoSize = True
        Me.btnEllipse.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnEllipse.Image = CType(resources.GetObject("btnEllipse.Image"), System.Drawing.Image)
        Me.btnEllipse.Location = New System.Drawing.Point(77, 96)
        Me.btnEllipse.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEllipse.Name = "btnEllipse"
        Me.btnEllipse.Size = New System.Drawing.Size(22, 22)
        Me.btnEllipse.TabIndex = 252
        Me.btnEllipse.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 62)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(22, 13)
        Me.Label28.TabIndex = 251
        Me.Label28.Text = "b ="
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(19, 32)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 13)
        Me.Label30.TabIndex = 249
        Me.Label30.Text = "a ="
        '
        'txtbel
        '
        Me.txtbel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbel.Location = New System.Drawing.Point(59, 57)
        Me.txtbel.Margin = New System.Windows.Forms.Padding(4)
        Me.txtbel.MaxLength = 5
        Me.txtbel.Name = "txtbel"
        Me.txtbel.Size = New System.Drawing.Size(47, 19)
        Me.txtbel.TabIndex = 247
        Me.txtbel.Text = "3"
        '
        'txtael
        '
        Me.txtael.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtael.Location = New System.Drawing.Point(59, 27)
        Me.txtael.Margin = New System.Windows.Forms.Padding(4)
        Me.txtael.MaxLength = 5
        Me.txtael.Name = "txtael"
        Me.txtael.Size = New System.Drawing.Size(47, 19)
        Me.txtael.TabIndex = 246
        Me.txtael.Text = "4"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.btKreissektor2)
        Me.GroupBox14.Controls.Add(Me.btnKreissektor1)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.Label33)
        Me.GroupBox14.Controls.Add(Me.txtalphas)
        Me.GroupBox14.Controls.Add(Me.txtrs)
        Me.GroupBox14.Location = New System.Drawing.Point(328, 62)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Size = New System.Drawing.Size(125, 134)
        Me.GroupBox14.TabIndex = 266
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = " Kreissektor "
        '
        'btKreissektor2
        '
        Me.btKreissektor2.AutoSize = True
        Me.btKreissektor2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btKreissektor2.Image = CType(resources.GetObject("btKreissektor2.Image"), System.Drawing.Image)
        Me.btKreissektor2.Location = New System.Drawing.Point(77, 96)
        Me.btKreissektor2.Margin = New System.Windows.Forms.Padding(4)
        Me.btKreissektor2.Name = "btKreissektor2"
        Me.btKreissektor2.Size = New System.Drawing.Size(22, 22)
        Me.btKreissektor2.TabIndex = 285
        Me.btKreissektor2.UseVisualStyleBackColor = True
        '
        'btnKreissektor1
        '
        Me.btnKreissektor1.AutoSize = True
        Me.btnKreissektor1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnKreissektor1.Image = CType(resources.GetObject("btnKreissektor1.Image"), System.Drawing.Image)
        Me.btnKreissektor1.Location = New System.Drawing.Point(23, 96)
        Me.btnKreissektor1.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKreissektor1.Name = "btnKreissektor1"
        Me.btnKreissektor1.Size = New System.Drawing.Size(22, 22)
        Me.btnKreissektor1.TabIndex = 252
        Me.btnKreissektor1.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label31.Location = New System.Drawing.Point(19, 59)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 16)
        Me.Label31.TabIndex = 251
        Me.Label31.Text = ChrW(&HF020) & ChrW(&HF061) & " " & ChrW(&HF03D)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(19, 32)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 13)
        Me.Label33.TabIndex = 249
        Me.Label33.Text = "r ="
        '
        'txtalphas
        '
        Me.txtalphas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtalphas.Location = New System.Drawing.Point(59, 57)
        Me.txtalphas.Margin = New System.Windows.Forms.Padding(4)
        Me.txtalphas.MaxLength = 5
        Me.txtalphas.Name = "txtalphas"
        Me.txtalphas.Size = New System.Drawing.Size(47, 19)
        Me.txtalphas.TabIndex = 247
        Me.txtalphas.Text = "45"
        '
        'txtrs
        '
        Me.txtrs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtrs.Location = New System.Drawing.Point(59, 27)
        Me.txtrs.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrs.MaxLength = 5
        Me.txtrs.Name = "txtrs"
        Me.txtrs.Size = New System.Drawing.Size(47, 19)
        Me.txtrs.TabIndex = 246
        Me.txtrs.Text = "4"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.BtnKreis)
        Me.GroupBox15.Controls.Add(Me.Label36)
        Me.GroupBox15.Controls.Add(Me.txtr)
        Me.GroupBox15.Location = New System.Drawing.Point(21, 62)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(113, 96)
        Me.GroupBox15.TabIndex = 265
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = " Kreis "
        '
        'BtnKreis
        '
        Me.BtnKreis.AutoSize = True
        Me.BtnKreis.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnKreis.Image = CType(resources.GetObject("BtnKreis.Image"), System.Drawing.Image)
        Me.BtnKreis.Location = New System.Drawing.Point(72, 62)
        Me.BtnKreis.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnKreis.Name = "BtnKreis"
        Me.BtnKreis.Size = New System.Drawing.Size(22, 22)
        Me.BtnKreis.TabIndex = 243
        Me.BtnKreis.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(16, 27)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 242
        Me.Label36.Text = "r ="
        '
        'txtr
        '
        Me.txtr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtr.Location = New System.Drawing.Point(53, 25)
        Me.txtr.Margin = New System.Windows.Forms.Padding(4)
        Me.txtr.MaxLength = 5
        Me.txtr.Name = "txtr"
        Me.txtr.Size = New System.Drawing.Size(47, 19)
        Me.txtr.TabIndex = 239
        Me.txtr.Text = "2"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.Location = New System.Drawing.Point(590, 32)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 23)
        Me.Button1.TabIndex = 29
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(559, 302)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "10"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(558, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Microsoft Sans Serif"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(552, 222)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 28)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "Button1"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(111, 318)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(89, 20)
        Me.TextBox1.TabIndex = 25
        Me.TextBox1.Text = "y"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(111, 297)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(89, 20)
        Me.TextBox2.TabIndex = 24
        Me.TextBox2.Text = "x"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(16, 318)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(16, 295)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox2.TabIndex = 22
        Me.CheckBox2.Text = "CheckBox1"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(155, 260)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox3.TabIndex = 21
        Me.CheckBox3.Text = "CheckBox1"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(132, 212)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox4.TabIndex = 20
        Me.CheckBox4.Text = "CheckBox1"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(132, 89)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox5.TabIndex = 19
        Me.CheckBox5.Text = "CheckBox1"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Location = New System.Drawing.Point(132, 66)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox6.TabIndex = 18
        Me.CheckBox6.Text = "CheckBox1"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(132, 43)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox7.TabIndex = 17
        Me.CheckBox7.Text = "CheckBox1"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(132, 20)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox8.TabIndex = 16
        Me.CheckBox8.Text = "CheckBox1"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Location = New System.Drawing.Point(132, 189)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox9.TabIndex = 15
        Me.CheckBox9.Text = "CheckBox1"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Location = New System.Drawing.Point(132, 143)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox10.TabIndex = 14
        Me.CheckBox10.Text = "CheckBox1"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(132, 166)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox11.TabIndex = 13
        Me.CheckBox11.Text = "CheckBox1"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 2
        Me.NumericUpDown2.Location = New System.Drawing.Point(416, 222)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(79, 20)
        Me.NumericUpDown2.TabIndex = 12
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Location = New System.Drawing.Point(25, 89)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox12.TabIndex = 11
        Me.CheckBox12.Text = "CheckBox1"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Location = New System.Drawing.Point(25, 212)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox13.TabIndex = 10
        Me.CheckBox13.Text = "CheckBox1"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Location = New System.Drawing.Point(25, 189)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox14.TabIndex = 9
        Me.CheckBox14.Text = "CheckBox1"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Checked = True
        Me.CheckBox15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox15.Location = New System.Drawing.Point(25, 166)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox15.TabIndex = 8
        Me.CheckBox15.Text = "CheckBox1"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Location = New System.Drawing.Point(25, 143)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox16.TabIndex = 7
        Me.CheckBox16.Text = "CheckBox1"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Location = New System.Drawing.Point(25, 66)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox17.TabIndex = 6
        Me.CheckBox17.Text = "CheckBox1"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Checked = True
        Me.CheckBox18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox18.Location = New System.Drawing.Point(25, 20)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox18.TabIndex = 5
        Me.CheckBox18.Text = "CheckBox1"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Checked = True
        Me.CheckBox19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox19.Location = New System.Drawing.Point(25, 43)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox19.TabIndex = 4
        Me.CheckBox19.Text = "CheckBox1"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Checked = True
        Me.CheckBox20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox20.Location = New System.Drawing.Point(400, 76)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox20.TabIndex = 3
        Me.CheckBox20.Text = "CheckBox1"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.DecimalPlaces = 2
        Me.NumericUpDown3.Location = New System.Drawing.Point(416, 182)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(79, 20)
        Me.NumericUpDown3.TabIndex = 2
        Me.NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Checked = True
        Me.CheckBox21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox21.Location = New System.Drawing.Point(400, 33)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox21.TabIndex = 1
        Me.CheckBox21.Text = "CheckBox1"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(507, 143)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox22.TabIndex = 0
        Me.CheckBox22.Text = "CheckBox1"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Controls.Add(Me.cmdDefault)
        Me.GroupBox7.Controls.Add(Me.chkHilfslinien)
        Me.GroupBox7.Controls.Add(Me.chkGruppierung)
        Me.GroupBox7.Controls.Add(Me.Button10)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 398)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(668, 132)
        Me.GroupBox7.TabIndex = 285
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Einstellungen "
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(462, 87)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(181, 33)
        Me.Button3.TabIndex = 279
        Me.Button3.Text = "verdeckte Linien"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefault.Location = New System.Drawing.Point(13, 92)
        Me.cmdDefault.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(175, 30)
        Me.cmdDefault.TabIndex = 283
        Me.cmdDefault.Text = "Defaultwerte"
        Me.cmdDefault.UseVisualStyleBackColor = False
        '
        'chkHilfslinien
        '
        Me.chkHilfslinien.AutoSize = True
        Me.chkHilfslinien.Checked = True
        Me.chkHilfslinien.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHilfslinien.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHilfslinien.Location = New System.Drawing.Point(13, 33)
        Me.chkHilfslinien.Margin = New System.Windows.Forms.Padding(4)
        Me.chkHilfslinien.Name = "chkHilfslinien"
        Me.chkHilfslinien.Size = New System.Drawing.Size(116, 17)
        Me.chkHilfslinien.TabIndex = 271
        Me.chkHilfslinien.Text = "Hilfslinien zeichnen"
        Me.chkHilfslinien.UseVisualStyleBackColor = True
        '
        'chkGruppierung
        '
        Me.chkGruppierung.AutoSize = True
        Me.chkGruppierung.Checked = True
        Me.chkGruppierung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGruppierung.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGruppierung.Location = New System.Drawing.Point(13, 62)
        Me.chkGruppierung.Margin = New System.Windows.Forms.Padding(4)
        Me.chkGruppierung.Name = "chkGruppierung"
        Me.chkGruppierung.Size = New System.Drawing.Size(150, 17)
        Me.chkGruppierung.TabIndex = 263
        Me.chkGruppierung.Text = "Grafikelemente gruppieren"
        Me.chkGruppierung.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(462, 18)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(181, 33)
        Me.Button10.TabIndex = 253
        Me.Button10.Text = Reg3
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.AutoSize = True
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(462, 51)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(181, 33)
        Me.Button9.TabIndex = 252
        Me.Button9.Text = "sichtbare Linien, Flächen"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'lblBreite
        '
        Me.lblBreite.AutoSize = True
        Me.lblBreite.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBreite.Location = New System.Drawing.Point(16, 27)
        Me.lblBreite.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBreite.Name = "lblBreite"
        Me.lblBreite.Size = New System.Drawing.Size(0, 18)
        Me.lblBreite.TabIndex = 284
        Me.lblBreite.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.ListPunktBreite)
        Me.TabPage2.Controls.Add(Me.ListPunktArt)
        Me.TabPage2.Controls.Add(Me.ListTransparenz)
        Me.TabPage2.Controls.Add(Me.ListPunktfarbe)
        Me.TabPage2.Controls.Add(Me.ListLinienArt)
        Me.TabPage2.Controls.Add(Me.ListLinienBreite)
        Me.TabPage2.Controls.Add(Me.ListFuellFarbe)
        Me.TabPage2.Controls.Add(Me.ListRandFarbe)
        Me.TabPage2.Controls.Add(GroupBoxRahmen)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(664, 368)
        Me.TabPage2.TabIndex = 4
        Me.TabPage2.Text = "Körper"
        '
        'ListPunktBreite
        '
        Me.ListPunktBreite.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktBreite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktBreite.FormattingEnabled = True
        Me.ListPunktBreite.Items.AddRange(New Object() {"1"})
        Me.ListPunktBreite.Location = New System.Drawing.Point(668, 16)
        Me.ListPunktBreite.Margin = New System.Windows.Forms.Padding(4)
        Me.ListPunktBreite.Name = "ListPunktBreite"
        Me.ListPunktBreite.Size = New System.Drawing.Size(13, 0)
        Me.ListPunktBreite.TabIndex = 285
        Me.ListPunktBreite.Visible = False
        '
        'ListPunktArt
        '
        Me.ListPunktArt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktArt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktArt.FormattingEnabled = True
        Me.ListPunktArt.Items.AddRange(New Object() {"1"})
        Me.ListPunktArt.Location = New System.Drawing.Point(653, 16)
        Me.ListPunktArt.Margin = New System.Windows.Forms.Padding(4)
        Me.ListPunktArt.Name = "ListPunktArt"
        Me.ListPunktArt.Size = New System.Drawing.Size(13, 0)
        Me.ListPunktArt.TabIndex = 284
        Me.ListPunktArt.Visible = False
        '
        'ListTransparenz
        '
        Me.ListTransparenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListTransparenz.FormattingEnabled = True
        Me.ListTransparenz.Location = New System.Drawing.Point(624, 16)
        Me.ListTransparenz.Margin = New System.Windows.Forms.Padding(4)
        Me.ListTransparenz.Name = "ListTransparenz"
        Me.ListTransparenz.Size = New System.Drawing.Size(13, 0)
        Me.ListTransparenz.TabIndex = 282
        Me.ListTransparenz.Visible = False
        '
        'ListPunktfarbe
        '
        Me.ListPunktfarbe.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktfarbe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktfarbe.FormattingEnabled = True
        Me.ListPunktfarbe.Items.AddRange(New Object() {"1"})
        Me.ListPunktfarbe.Location = New System.Drawing.Point(639, 16)
        Me.ListPunktfarbe.Margin = New System.Windows.Forms.Padding(4)
        Me.ListPunktfarbe.Name = "ListPunktfarbe"
        Me.ListPunktfarbe.Size = New System.Drawing.Size(13, 0)
        Me.ListPunktfarbe.TabIndex = 283
        Me.ListPunktfarbe.Visible = False
        '
        'ListLinienArt
        '
        Me.ListLinienArt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListLinienArt.FormattingEnabled = True
        Me.ListLinienArt.Location = New System.Drawing.Point(609, 16)
        Me.ListLinienArt.Margin = New System.Windows.Forms.Padding(4)
        Me.ListLinienArt.Name = "ListLinienArt"
        Me.ListLinienArt.Size = New System.Drawing.Size(13, 0)
        Me.ListLinienArt.TabIndex = 281
        Me.ListLinienArt.Visible = False
        '
        'ListLinienBreite
        '
        Me.ListLinienBreite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListLinienBreite.FormattingEnabled = True
        Me.ListLinienBreite.Location = New System.Drawing.Point(595, 16)
        Me.ListLinienBreite.Margin = New System.Windows.Forms.Padding(4)
        Me.ListLinienBreite.Name = "ListLinienBreite"
        Me.ListLinienBreite.Size = New System.Drawing.Size(13, 0)
        Me.ListLinienBreite.TabIndex = 280
        Me.ListLinienBreite.Visible = False
        '
        'ListFuellFarbe
        '
        Me.ListFuellFarbe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListFuellFarbe.FormattingEnabled = True
        Me.ListFuellFarbe.Location = New System.Drawing.Point(575, 16)
        Me.ListFuellFarbe.Margin = New System.Windows.Forms.Padding(4)
        Me.ListFuellFarbe.Name = "ListFuellFarbe"
        Me.ListFuellFarbe.Size = New System.Drawing.Size(13, 0)
        Me.ListFuellFarbe.TabIndex = 278
        Me.ListFuellFarbe.Visible = False
        '
        'ListRandFarbe
        '
        Me.ListRandFarbe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListRandFarbe.FormattingEnabled = True
        Me.ListRandFarbe.Location = New System.Drawing.Point(580, 16)
        Me.ListRandFarbe.Margin = New System.Windows.Forms.Padding(4)
        Me.ListRandFarbe.Name = "ListRandFarbe"
        Me.ListRandFarbe.Size = New System.Drawing.Size(13, 0)
        Me.ListRandFarbe.TabIndex = 279
        Me.ListRandFarbe.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.GroupBox18)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox12)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(664, 368)
        Me.TabPage4.TabIndex = 7
        Me.TabPage4.Text = "Vierecke, regelmäßiges n-Eck"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(23, 14)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(231, 13)
        Me.Label56.TabIndex = 274
        Me.Label56.Text = "Längenangaben in cm, Winkelangaben in Grad"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.btnQuadrat)
        Me.GroupBox19.Controls.Add(Me.Label50)
        Me.GroupBox19.Controls.Add(Me.txtaq)
        Me.GroupBox19.Location = New System.Drawing.Point(16, 50)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Size = New System.Drawing.Size(199, 96)
        Me.GroupBox19.TabIndex = 273
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = " Quadrat "
        '
        'btnQuadrat
        '
        Me.btnQuadrat.AutoSize = True
        Me.btnQuadrat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnQuadrat.Image = CType(resources.GetObject("btnQuadrat.Image"), System.Drawing.Image)
        Me.btnQuadrat.Location = New System.Drawing.Point(143, 46)
        Me.btnQuadrat.Margin = New System.Windows.Forms.Padding(4)
        Me.btnQuadrat.Name = "btnQuadrat"
        Me.btnQuadrat.Size = New System.Drawing.Size(22, 22)
        Me.btnQuadrat.TabIndex = 252
        Me.btnQuadrat.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(32, 52)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(22, 13)
        Me.Label50.TabIndex = 249
        Me.Label50.Text = "a ="
        '
        'txtaq
        '
        Me.txtaq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtaq.Location = New System.Drawing.Point(72, 47)
        Me.txtaq.Margin = New System.Windows.Forms.Padding(4)
        Me.txtaq.MaxLength = 5
        Me.txtaq.Name = "txtaq"
        Me.txtaq.Size = New System.Drawing.Size(47, 19)
        Me.txtaq.TabIndex = 246
        Me.txtaq.Text = "4"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.btnRechteck)
        Me.GroupBox18.Controls.Add(Me.Label47)
        Me.GroupBox18.Controls.Add(Me.Label48)
        Me.GroupBox18.Controls.Add(Me.txtbr)
        Me.GroupBox18.Controls.Add(Me.txtar)
        Me.GroupBox18.Location = New System.Drawing.Point(239, 50)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(199, 96)
        Me.GroupBox18.TabIndex = 272
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = " Rechteck"
        '
        'btnRechteck
        '
        Me.btnRechteck.AutoSize = True
        Me.btnRechteck.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRechteck.Image = CType(resources.GetObject("btnRechteck.Image"), System.Drawing.Image)
        Me.btnRechteck.Location = New System.Drawing.Point(143, 57)
        Me.btnRechteck.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRechteck.Name = "btnRechteck"
        Me.btnRechteck.Size = New System.Drawing.Size(22, 22)
        Me.btnRechteck.TabIndex = 252
        Me.btnRechteck.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(19, 62)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(22, 13)
        Me.Label47.TabIndex = 251
        Me.Label47.Text = "b ="
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(19, 32)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(22, 13)
        Me.Label48.TabIndex = 249
        Me.Label48.Text = "a ="
        '
        'txtbr
        '
        Me.txtbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbr.Location = New System.Drawing.Point(59, 57)
        Me.txtbr.Margin = New System.Windows.Forms.Padding(4)
        Me.txtbr.MaxLength = 5
        Me.txtbr.Name = "txtbr"
        Me.txtbr.Size = New System.Drawing.Size(47, 19)
        Me.txtbr.TabIndex = 247
        Me.txtbr.Text = "3"
        '
        'txtar
        '
        Me.txtar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtar.Location = New System.Drawing.Point(59, 27)
        Me.txtar.Margin = New System.Windows.Forms.Padding(4)
        Me.txtar.MaxLength = 5
        Me.txtar.Name = "txtar"
        Me.txtar.Size = New System.Drawing.Size(47, 19)
        Me.txtar.TabIndex = 246
        Me.txtar.Text = "4"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label46)
        Me.GroupBox16.Controls.Add(Me.txthTrap)
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.Controls.Add(Me.txtctrap)
        Me.GroupBox16.Controls.Add(Me.btnTrapezzeichnen)
        Me.GroupBox16.Controls.Add(Me.Label44)
        Me.GroupBox16.Controls.Add(Me.Label45)
        Me.GroupBox16.Controls.Add(Me.txtalphatrap)
        Me.GroupBox16.Controls.Add(Me.txtaTrap)
        Me.GroupBox16.Location = New System.Drawing.Point(445, 172)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(199, 169)
        Me.GroupBox16.TabIndex = 271
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = " Trapeze "
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(16, 97)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(22, 13)
        Me.Label46.TabIndex = 289
        Me.Label46.Text = "h ="
        '
        'txthTrap
        '
        Me.txthTrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txthTrap.Location = New System.Drawing.Point(59, 95)
        Me.txthTrap.Margin = New System.Windows.Forms.Padding(4)
        Me.txthTrap.MaxLength = 5
        Me.txthTrap.Name = "txthTrap"
        Me.txthTrap.Size = New System.Drawing.Size(47, 19)
        Me.txthTrap.TabIndex = 288
        Me.txthTrap.Text = "4"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(19, 65)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(22, 13)
        Me.Label43.TabIndex = 287
        Me.Label43.Text = "c ="
        '
        'txtctrap
        '
        Me.txtctrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtctrap.Location = New System.Drawing.Point(59, 60)
        Me.txtctrap.Margin = New System.Windows.Forms.Padding(4)
        Me.txtctrap.MaxLength = 5
        Me.txtctrap.Name = "txtctrap"
        Me.txtctrap.Size = New System.Drawing.Size(47, 19)
        Me.txtctrap.TabIndex = 286
        Me.txtctrap.Text = "4"
        '
        'btnTrapezzeichnen
        '
        Me.btnTrapezzeichnen.AutoSize = True
        Me.btnTrapezzeichnen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnTrapezzeichnen.Image = CType(resources.GetObject("btnTrapezzeichnen.Image"), System.Drawing.Image)
        Me.btnTrapezzeichnen.Location = New System.Drawing.Point(144, 127)
        Me.btnTrapezzeichnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTrapezzeichnen.Name = "btnTrapezzeichnen"
        Me.btnTrapezzeichnen.Size = New System.Drawing.Size(22, 22)
        Me.btnTrapezzeichnen.TabIndex = 285
        Me.btnTrapezzeichnen.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label44.Location = New System.Drawing.Point(12, 128)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 16)
        Me.Label44.TabIndex = 251
        Me.Label44.Text = ChrW(&HF020) & ChrW(&HF061) & " " & ChrW(&HF03D)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(19, 32)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(22, 13)
        Me.Label45.TabIndex = 249
        Me.Label45.Text = "a ="
        '
        'txtalphatrap
        '
        Me.txtalphatrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtalphatrap.Location = New System.Drawing.Point(59, 128)
        Me.txtalphatrap.Margin = New System.Windows.Forms.Padding(4)
        Me.txtalphatrap.MaxLength = 5
        Me.txtalphatrap.Name = "txtalphatrap"
        Me.txtalphatrap.Size = New System.Drawing.Size(47, 19)
        Me.txtalphatrap.TabIndex = 247
        Me.txtalphatrap.Text = "60"
        '
        'txtaTrap
        '
        Me.txtaTrap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtaTrap.Location = New System.Drawing.Point(59, 27)
        Me.txtaTrap.Margin = New System.Windows.Forms.Padding(4)
        Me.txtaTrap.MaxLength = 5
        Me.txtaTrap.Name = "txtaTrap"
        Me.txtaTrap.Size = New System.Drawing.Size(47, 19)
        Me.txtaTrap.TabIndex = 246
        Me.txtaTrap.Text = "6"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.txte2Dra)
        Me.GroupBox11.Controls.Add(Me.btnDrachenZeichnen)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.txtfDra)
        Me.GroupBox11.Controls.Add(Me.txte1dra)
        Me.GroupBox11.Location = New System.Drawing.Point(231, 172)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(199, 169)
        Me.GroupBox11.TabIndex = 270
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = " Drachen "
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(30, 130)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 288
        Me.Label38.Text = "f ="
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(20, 81)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 13)
        Me.Label37.TabIndex = 287
        Me.Label37.Text = "e2 ="
        '
        'txte2Dra
        '
        Me.txte2Dra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txte2Dra.Location = New System.Drawing.Point(60, 76)
        Me.txte2Dra.Margin = New System.Windows.Forms.Padding(4)
        Me.txte2Dra.MaxLength = 5
        Me.txte2Dra.Name = "txte2Dra"
        Me.txte2Dra.Size = New System.Drawing.Size(47, 19)
        Me.txte2Dra.TabIndex = 286
        Me.txte2Dra.Text = "3"
        '
        'btnDrachenZeichnen
        '
        Me.btnDrachenZeichnen.AutoSize = True
        Me.btnDrachenZeichnen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDrachenZeichnen.Image = CType(resources.GetObject("btnDrachenZeichnen.Image"), System.Drawing.Image)
        Me.btnDrachenZeichnen.Location = New System.Drawing.Point(144, 128)
        Me.btnDrachenZeichnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDrachenZeichnen.Name = "btnDrachenZeichnen"
        Me.btnDrachenZeichnen.Size = New System.Drawing.Size(22, 22)
        Me.btnDrachenZeichnen.TabIndex = 285
        Me.btnDrachenZeichnen.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(20, 37)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(28, 13)
        Me.Label42.TabIndex = 249
        Me.Label42.Text = "e1 ="
        '
        'txtfDra
        '
        Me.txtfDra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtfDra.Location = New System.Drawing.Point(60, 128)
        Me.txtfDra.Margin = New System.Windows.Forms.Padding(4)
        Me.txtfDra.MaxLength = 5
        Me.txtfDra.Name = "txtfDra"
        Me.txtfDra.Size = New System.Drawing.Size(47, 19)
        Me.txtfDra.TabIndex = 247
        Me.txtfDra.Text = "5"
        '
        'txte1dra
        '
        Me.txte1dra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txte1dra.Location = New System.Drawing.Point(60, 32)
        Me.txte1dra.Margin = New System.Windows.Forms.Padding(4)
        Me.txte1dra.MaxLength = 5
        Me.txte1dra.Name = "txte1dra"
        Me.txte1dra.Size = New System.Drawing.Size(47, 19)
        Me.txte1dra.TabIndex = 246
        Me.txte1dra.Text = "2"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label39)
        Me.GroupBox12.Controls.Add(Me.txtPb)
        Me.GroupBox12.Controls.Add(Me.btnParallelogrammzeichnen)
        Me.GroupBox12.Controls.Add(Me.Label40)
        Me.GroupBox12.Controls.Add(Me.Label41)
        Me.GroupBox12.Controls.Add(Me.txtPAlpha)
        Me.GroupBox12.Controls.Add(Me.txtPa)
        Me.GroupBox12.Location = New System.Drawing.Point(16, 172)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(199, 169)
        Me.GroupBox12.TabIndex = 269
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = " Parallelogramm "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(13, 81)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(22, 13)
        Me.Label39.TabIndex = 287
        Me.Label39.Text = "b ="
        '
        'txtPb
        '
        Me.txtPb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPb.Location = New System.Drawing.Point(53, 76)
        Me.txtPb.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPb.MaxLength = 5
        Me.txtPb.Name = "txtPb"
        Me.txtPb.Size = New System.Drawing.Size(47, 19)
        Me.txtPb.TabIndex = 286
        Me.txtPb.Text = "4"
        '
        'btnParallelogrammzeichnen
        '
        Me.btnParallelogrammzeichnen.AutoSize = True
        Me.btnParallelogrammzeichnen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnParallelogrammzeichnen.Image = CType(resources.GetObject("btnParallelogrammzeichnen.Image"), System.Drawing.Image)
        Me.btnParallelogrammzeichnen.Location = New System.Drawing.Point(143, 124)
        Me.btnParallelogrammzeichnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnParallelogrammzeichnen.Name = "btnParallelogrammzeichnen"
        Me.btnParallelogrammzeichnen.Size = New System.Drawing.Size(22, 22)
        Me.btnParallelogrammzeichnen.TabIndex = 285
        Me.btnParallelogrammzeichnen.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label40.Location = New System.Drawing.Point(7, 121)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 16)
        Me.Label40.TabIndex = 251
        Me.Label40.Text = ChrW(&HF020) & ChrW(&HF061) & " " & ChrW(&HF03D)
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(13, 37)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(22, 13)
        Me.Label41.TabIndex = 249
        Me.Label41.Text = "a ="
        '
        'txtPAlpha
        '
        Me.txtPAlpha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPAlpha.Location = New System.Drawing.Point(53, 121)
        Me.txtPAlpha.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPAlpha.MaxLength = 5
        Me.txtPAlpha.Name = "txtPAlpha"
        Me.txtPAlpha.Size = New System.Drawing.Size(47, 19)
        Me.txtPAlpha.TabIndex = 247
        Me.txtPAlpha.Text = "60"
        '
        'txtPa
        '
        Me.txtPa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPa.Location = New System.Drawing.Point(51, 32)
        Me.txtPa.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPa.MaxLength = 5
        Me.txtPa.Name = "txtPa"
        Me.txtPa.Size = New System.Drawing.Size(47, 19)
        Me.txtPa.TabIndex = 246
        Me.txtPa.Text = "6"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.UpDownneck)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.btnneckzeichnen)
        Me.GroupBox10.Controls.Add(Me.txtneckr)
        Me.GroupBox10.Location = New System.Drawing.Point(445, 50)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(199, 96)
        Me.GroupBox10.TabIndex = 266
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = " regelmäßiges n-Eck "
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(16, 66)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 13)
        Me.Label34.TabIndex = 257
        Me.Label34.Text = "n ="
        '
        'UpDownneck
        '
        Me.UpDownneck.Location = New System.Drawing.Point(51, 60)
        Me.UpDownneck.Margin = New System.Windows.Forms.Padding(4)
        Me.UpDownneck.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.UpDownneck.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.UpDownneck.Name = "UpDownneck"
        Me.UpDownneck.Size = New System.Drawing.Size(51, 19)
        Me.UpDownneck.TabIndex = 256
        Me.UpDownneck.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(16, 27)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 13)
        Me.Label32.TabIndex = 242
        Me.Label32.Text = "r ="
        '
        'btnneckzeichnen
        '
        Me.btnneckzeichnen.AutoSize = True
        Me.btnneckzeichnen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnneckzeichnen.Image = CType(resources.GetObject("btnneckzeichnen.Image"), System.Drawing.Image)
        Me.btnneckzeichnen.Location = New System.Drawing.Point(143, 62)
        Me.btnneckzeichnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnneckzeichnen.Name = "btnneckzeichnen"
        Me.btnneckzeichnen.Size = New System.Drawing.Size(22, 22)
        Me.btnneckzeichnen.TabIndex = 255
        Me.btnneckzeichnen.UseVisualStyleBackColor = True
        '
        'txtneckr
        '
        Me.txtneckr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtneckr.Location = New System.Drawing.Point(53, 25)
        Me.txtneckr.Margin = New System.Windows.Forms.Padding(4)
        Me.txtneckr.MaxLength = 5
        Me.txtneckr.Name = "txtneckr"
        Me.txtneckr.Size = New System.Drawing.Size(47, 19)
        Me.txtneckr.TabIndex = 239
        Me.txtneckr.Text = "2"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Controls.Add(Me.btnDreieckberechnen)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.txtdrbeta)
        Me.TabPage3.Controls.Add(Me.txtdrb)
        Me.TabPage3.Controls.Add(Me.txtdrgamma)
        Me.TabPage3.Controls.Add(Me.txtdrc)
        Me.TabPage3.Controls.Add(Me.txtdralpha)
        Me.TabPage3.Controls.Add(Me.txtdra)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.btnDreieckzeichnen)
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(664, 368)
        Me.TabPage3.TabIndex = 6
        Me.TabPage3.Text = "Dreiecke"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(20, 30)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(231, 13)
        Me.Label58.TabIndex = 302
        Me.Label58.Text = "Längenangaben in cm, Winkelangaben in Grad"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(24, 126)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(101, 30)
        Me.Button4.TabIndex = 300
        Me.Button4.Text = "neu"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'btnDreieckberechnen
        '
        Me.btnDreieckberechnen.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnDreieckberechnen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDreieckberechnen.Location = New System.Drawing.Point(24, 89)
        Me.btnDreieckberechnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDreieckberechnen.Name = "btnDreieckberechnen"
        Me.btnDreieckberechnen.Size = New System.Drawing.Size(101, 30)
        Me.btnDreieckberechnen.TabIndex = 299
        Me.btnDreieckberechnen.Text = "berechnen"
        Me.btnDreieckberechnen.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label24.Location = New System.Drawing.Point(459, 267)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 16)
        Me.Label24.TabIndex = 298
        Me.Label24.Text = ChrW(&HF062) & " ="
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(152, 139)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 13)
        Me.Label29.TabIndex = 297
        Me.Label29.Text = "b ="
        '
        'txtdrbeta
        '
        Me.txtdrbeta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdrbeta.Location = New System.Drawing.Point(494, 269)
        Me.txtdrbeta.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdrbeta.MaxLength = 5
        Me.txtdrbeta.Name = "txtdrbeta"
        Me.txtdrbeta.Size = New System.Drawing.Size(47, 19)
        Me.txtdrbeta.TabIndex = 296
        '
        'txtdrb
        '
        Me.txtdrb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdrb.Location = New System.Drawing.Point(188, 137)
        Me.txtdrb.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdrb.MaxLength = 5
        Me.txtdrb.Name = "txtdrb"
        Me.txtdrb.Size = New System.Drawing.Size(47, 19)
        Me.txtdrb.TabIndex = 295
        '
        'txtdrgamma
        '
        Me.txtdrgamma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdrgamma.Location = New System.Drawing.Point(402, 84)
        Me.txtdrgamma.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdrgamma.MaxLength = 5
        Me.txtdrgamma.Name = "txtdrgamma"
        Me.txtdrgamma.Size = New System.Drawing.Size(47, 19)
        Me.txtdrgamma.TabIndex = 292
        '
        'txtdrc
        '
        Me.txtdrc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdrc.Location = New System.Drawing.Point(319, 326)
        Me.txtdrc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdrc.MaxLength = 5
        Me.txtdrc.Name = "txtdrc"
        Me.txtdrc.Size = New System.Drawing.Size(47, 19)
        Me.txtdrc.TabIndex = 291
        '
        'txtdralpha
        '
        Me.txtdralpha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdralpha.Location = New System.Drawing.Point(192, 265)
        Me.txtdralpha.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdralpha.MaxLength = 5
        Me.txtdralpha.Name = "txtdralpha"
        Me.txtdralpha.Size = New System.Drawing.Size(47, 19)
        Me.txtdralpha.TabIndex = 288
        '
        'txtdra
        '
        Me.txtdra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdra.Location = New System.Drawing.Point(550, 137)
        Me.txtdra.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdra.MaxLength = 5
        Me.txtdra.Name = "txtdra"
        Me.txtdra.Size = New System.Drawing.Size(47, 19)
        Me.txtdra.TabIndex = 287
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label16.Location = New System.Drawing.Point(368, 81)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 16)
        Me.Label16.TabIndex = 294
        Me.Label16.Text = ChrW(&HF067) & " ="
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(280, 329)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 13)
        Me.Label18.TabIndex = 293
        Me.Label18.Text = "c ="
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label14.Location = New System.Drawing.Point(152, 265)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 16)
        Me.Label14.TabIndex = 290
        Me.Label14.Text = ChrW(&HF020) & ChrW(&HF061) & " " & ChrW(&HF03D)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(516, 139)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 289
        Me.Label15.Text = "a ="
        '
        'btnDreieckzeichnen
        '
        Me.btnDreieckzeichnen.AutoSize = True
        Me.btnDreieckzeichnen.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDreieckzeichnen.Image = My.Resources.Resources.FormRunHS
        Me.btnDreieckzeichnen.Location = New System.Drawing.Point(612, 267)
        Me.btnDreieckzeichnen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDreieckzeichnen.Name = "btnDreieckzeichnen"
        Me.btnDreieckzeichnen.Size = New System.Drawing.Size(22, 22)
        Me.btnDreieckzeichnen.TabIndex = 301
        Me.btnDreieckzeichnen.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Image = My.Resources.Resources.dreieck
        Me.PictureBox1.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(655, 311)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 286
        Me.PictureBox1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(GroupBox8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(664, 368)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Kreis, Kreisteile u. Kugel"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(672, 394)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage5.Controls.Add(Me.GroupBox22)
        Me.TabPage5.Controls.Add(Me.GroupBox21)
        Me.TabPage5.Controls.Add(Me.GroupBox20)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(664, 368)
        Me.TabPage5.TabIndex = 8
        Me.TabPage5.Text = "Punkt, Strecke, Textfeld"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.lblBreite)
        Me.GroupBox22.Controls.Add(Me.Label54)
        Me.GroupBox22.Controls.Add(Me.cmdTextFarbe)
        Me.GroupBox22.Controls.Add(Me.cmdHintergrundfarbe)
        Me.GroupBox22.Controls.Add(Me.cmdFont)
        Me.GroupBox22.Controls.Add(Me.chkRahmen)
        Me.GroupBox22.Controls.Add(Me.txtTextfeld)
        Me.GroupBox22.Controls.Add(Me.chktransparent)
        Me.GroupBox22.Controls.Add(Me.Button8)
        Me.GroupBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox22.Location = New System.Drawing.Point(19, 208)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(625, 140)
        Me.GroupBox22.TabIndex = 268
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Textfeld"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(455, 33)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(104, 13)
        Me.Label54.TabIndex = 285
        Me.Label54.Text = "Schrift    Hintergrund"
        '
        'cmdTextFarbe
        '
        Me.cmdTextFarbe.BackColor = System.Drawing.Color.Black
        Me.cmdTextFarbe.Location = New System.Drawing.Point(459, 60)
        Me.cmdTextFarbe.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdTextFarbe.Name = "cmdTextFarbe"
        Me.cmdTextFarbe.Size = New System.Drawing.Size(29, 27)
        Me.cmdTextFarbe.TabIndex = 284
        Me.cmdTextFarbe.UseVisualStyleBackColor = False
        '
        'cmdHintergrundfarbe
        '
        Me.cmdHintergrundfarbe.BackColor = System.Drawing.Color.White
        Me.cmdHintergrundfarbe.Location = New System.Drawing.Point(533, 60)
        Me.cmdHintergrundfarbe.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdHintergrundfarbe.Name = "cmdHintergrundfarbe"
        Me.cmdHintergrundfarbe.Size = New System.Drawing.Size(29, 27)
        Me.cmdHintergrundfarbe.TabIndex = 139
        Me.cmdHintergrundfarbe.UseVisualStyleBackColor = False
        '
        'cmdFont
        '
        Me.cmdFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont.Location = New System.Drawing.Point(236, 57)
        Me.cmdFont.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(188, 36)
        Me.cmdFont.TabIndex = 283
        Me.cmdFont.Text = "Schrift"
        Me.cmdFont.UseVisualStyleBackColor = True
        '
        'chkRahmen
        '
        Me.chkRahmen.AutoSize = True
        Me.chkRahmen.Location = New System.Drawing.Point(141, 65)
        Me.chkRahmen.Margin = New System.Windows.Forms.Padding(4)
        Me.chkRahmen.Name = "chkRahmen"
        Me.chkRahmen.Size = New System.Drawing.Size(66, 17)
        Me.chkRahmen.TabIndex = 282
        Me.chkRahmen.Text = "Rahmen"
        Me.chkRahmen.UseVisualStyleBackColor = True
        '
        'txtTextfeld
        '
        Me.txtTextfeld.BackColor = System.Drawing.SystemColors.Window
        Me.txtTextfeld.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTextfeld.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTextfeld.Location = New System.Drawing.Point(8, 100)
        Me.txtTextfeld.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTextfeld.MaxLength = 200
        Me.txtTextfeld.Name = "txtTextfeld"
        Me.txtTextfeld.Size = New System.Drawing.Size(571, 20)
        Me.txtTextfeld.TabIndex = 239
        '
        'chktransparent
        '
        Me.chktransparent.AutoSize = True
        Me.chktransparent.Location = New System.Drawing.Point(15, 65)
        Me.chktransparent.Margin = New System.Windows.Forms.Padding(4)
        Me.chktransparent.Name = "chktransparent"
        Me.chktransparent.Size = New System.Drawing.Size(79, 17)
        Me.chktransparent.TabIndex = 281
        Me.chktransparent.Text = "transparent"
        Me.chktransparent.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.AutoSize = True
        Me.Button8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(588, 98)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(22, 22)
        Me.Button8.TabIndex = 243
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Button11)
        Me.GroupBox21.Controls.Add(Me.PunktStil5)
        Me.GroupBox21.Controls.Add(Me.Punktstil4)
        Me.GroupBox21.Controls.Add(Me.PunktStil1)
        Me.GroupBox21.Controls.Add(Me.PunktStil2)
        Me.GroupBox21.Controls.Add(Me.PunktStil3)
        Me.GroupBox21.Location = New System.Drawing.Point(19, 5)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Size = New System.Drawing.Size(629, 78)
        Me.GroupBox21.TabIndex = 267
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = " Punktobjekt "
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button11.Location = New System.Drawing.Point(236, 28)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(33, 31)
        Me.Button11.TabIndex = 285
        Me.Button11.UseVisualStyleBackColor = False
        '
        'PunktStil5
        '
        Me.PunktStil5.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil5.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil5.Location = New System.Drawing.Point(175, 28)
        Me.PunktStil5.Margin = New System.Windows.Forms.Padding(4)
        Me.PunktStil5.Name = "PunktStil5"
        Me.PunktStil5.Size = New System.Drawing.Size(35, 32)
        Me.PunktStil5.TabIndex = 148
        Me.PunktStil5.Text = ChrW(&HF0C4)
        Me.PunktStil5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil5.UseVisualStyleBackColor = True
        '
        'Punktstil4
        '
        Me.Punktstil4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Punktstil4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Punktstil4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Punktstil4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Punktstil4.Location = New System.Drawing.Point(59, 28)
        Me.Punktstil4.Margin = New System.Windows.Forms.Padding(4)
        Me.Punktstil4.Name = "Punktstil4"
        Me.Punktstil4.Size = New System.Drawing.Size(35, 32)
        Me.Punktstil4.TabIndex = 147
        Me.Punktstil4.Text = "●"
        Me.Punktstil4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Punktstil4.UseVisualStyleBackColor = True
        '
        'PunktStil1
        '
        Me.PunktStil1.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil1.Location = New System.Drawing.Point(20, 28)
        Me.PunktStil1.Margin = New System.Windows.Forms.Padding(4)
        Me.PunktStil1.Name = "PunktStil1"
        Me.PunktStil1.Size = New System.Drawing.Size(35, 32)
        Me.PunktStil1.TabIndex = 146
        Me.PunktStil1.Text = "´"
        Me.PunktStil1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil1.UseVisualStyleBackColor = True
        '
        'PunktStil2
        '
        Me.PunktStil2.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil2.Checked = True
        Me.PunktStil2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil2.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil2.Location = New System.Drawing.Point(97, 28)
        Me.PunktStil2.Margin = New System.Windows.Forms.Padding(4)
        Me.PunktStil2.Name = "PunktStil2"
        Me.PunktStil2.Size = New System.Drawing.Size(35, 32)
        Me.PunktStil2.TabIndex = 145
        Me.PunktStil2.TabStop = True
        Me.PunktStil2.Text = "O"
        Me.PunktStil2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil2.UseVisualStyleBackColor = True
        '
        'PunktStil3
        '
        Me.PunktStil3.Appearance = System.Windows.Forms.Appearance.Button
        Me.PunktStil3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PunktStil3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PunktStil3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.PunktStil3.Location = New System.Drawing.Point(136, 28)
        Me.PunktStil3.Margin = New System.Windows.Forms.Padding(4)
        Me.PunktStil3.Name = "PunktStil3"
        Me.PunktStil3.Size = New System.Drawing.Size(35, 32)
        Me.PunktStil3.TabIndex = 144
        Me.PunktStil3.Text = ChrW(&HF07F)
        Me.PunktStil3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PunktStil3.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Button7)
        Me.GroupBox20.Controls.Add(Me.Button6)
        Me.GroupBox20.Controls.Add(Me.Label55)
        Me.GroupBox20.Controls.Add(Me.txtStreckfaktor)
        Me.GroupBox20.Controls.Add(Me.Label53)
        Me.GroupBox20.Controls.Add(Me.Label52)
        Me.GroupBox20.Controls.Add(Me.Label51)
        Me.GroupBox20.Controls.Add(Me.txtWinkel)
        Me.GroupBox20.Controls.Add(Me.Button5)
        Me.GroupBox20.Controls.Add(Me.Label49)
        Me.GroupBox20.Controls.Add(Me.txtLaenge)
        Me.GroupBox20.Location = New System.Drawing.Point(19, 91)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(625, 100)
        Me.GroupBox20.TabIndex = 266
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = " Strecke "
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(289, 48)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 30)
        Me.Button7.TabIndex = 290
        Me.Button7.Text = "1"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Symbol", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button6.Location = New System.Drawing.Point(207, 48)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 30)
        Me.Button6.TabIndex = 289
        Me.Button6.Text = "0,5" & ChrW(&HF0D7) & ChrW(&HF0D6) & "2"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(141, 27)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(93, 13)
        Me.Label55.TabIndex = 286
        Me.Label55.Text = "Verkürzungsfaktor"
        '
        'txtStreckfaktor
        '
        Me.txtStreckfaktor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStreckfaktor.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStreckfaktor.Location = New System.Drawing.Point(129, 50)
        Me.txtStreckfaktor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStreckfaktor.MaxLength = 30
        Me.txtStreckfaktor.Name = "txtStreckfaktor"
        Me.txtStreckfaktor.Size = New System.Drawing.Size(69, 20)
        Me.txtStreckfaktor.TabIndex = 285
        Me.txtStreckfaktor.Text = "1"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(439, 46)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(17, 19)
        Me.Label53.TabIndex = 284
        Me.Label53.Text = "°"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(81, 53)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(33, 13)
        Me.Label52.TabIndex = 283
        Me.Label52.Text = "cm  •"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(355, 27)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(84, 13)
        Me.Label51.TabIndex = 282
        Me.Label51.Text = "Steigungswinkel"
        '
        'txtWinkel
        '
        Me.txtWinkel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWinkel.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWinkel.Location = New System.Drawing.Point(390, 50)
        Me.txtWinkel.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWinkel.MaxLength = 5
        Me.txtWinkel.Name = "txtWinkel"
        Me.txtWinkel.Size = New System.Drawing.Size(45, 20)
        Me.txtWinkel.TabIndex = 281
        Me.txtWinkel.Text = "0"
        '
        'Button5
        '
        Me.Button5.AutoSize = True
        Me.Button5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(584, 52)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(22, 22)
        Me.Button5.TabIndex = 243
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(21, 27)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(37, 13)
        Me.Label49.TabIndex = 242
        Me.Label49.Text = "Länge"
        '
        'txtLaenge
        '
        Me.txtLaenge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLaenge.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLaenge.Location = New System.Drawing.Point(25, 49)
        Me.txtLaenge.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLaenge.MaxLength = 30
        Me.txtLaenge.Name = "txtLaenge"
        Me.txtLaenge.Size = New System.Drawing.Size(50, 20)
        Me.txtLaenge.TabIndex = 239
        Me.txtLaenge.Text = "2"
        '
        'GrafikObjekte
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "GrafikObjekte"
        Me.Size = New System.Drawing.Size(685, 539)
        GroupBoxRahmen.ResumeLayout(False)
        Me.Groupbox6.ResumeLayout(False)
        Me.Groupbox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        GroupBox8.ResumeLayout(False)
        GroupBox8.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.UpDownneck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Button3 As Button
    Friend WithEvents cmdDefault As Button
    Friend WithEvents chkHilfslinien As CheckBox
    Friend WithEvents chkGruppierung As CheckBox
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents ListPunktBreite As ListBox
    Friend WithEvents ListPunktArt As ListBox
    Friend WithEvents ListTransparenz As ListBox
    Friend WithEvents ListPunktfarbe As ListBox
    Friend WithEvents ListLinienArt As ListBox
    Friend WithEvents ListLinienBreite As ListBox
    Friend WithEvents ListFuellFarbe As ListBox
    Friend WithEvents ListRandFarbe As ListBox
    Friend WithEvents Groupbox6 As GroupBox
    Friend WithEvents btnKegelstumpf As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents txthhkst As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txthkst As TextBox
    Friend WithEvents txtrkst As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents btnKegel As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txthk As TextBox
    Friend WithEvents txtrk As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents btnZylinder As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txthz As System.Windows.Forms.TextBox
    Friend WithEvents txtrz As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPyramidenstumpf As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txthhpst As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txthpst As System.Windows.Forms.TextBox
    Friend WithEvents txtbpst As System.Windows.Forms.TextBox
    Friend WithEvents txtapst As System.Windows.Forms.TextBox
    Friend WithEvents Polygonliste As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPyramide As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txthp As System.Windows.Forms.TextBox
    Friend WithEvents txtbp As System.Windows.Forms.TextBox
    Friend WithEvents txtap As System.Windows.Forms.TextBox
    Friend WithEvents Punktliste As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnQuader As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtc As System.Windows.Forms.TextBox
    Friend WithEvents txtb As System.Windows.Forms.TextBox
    Friend WithEvents txta As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txthTrap As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtctrap As System.Windows.Forms.TextBox
    Friend WithEvents btnTrapezzeichnen As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtalphatrap As System.Windows.Forms.TextBox
    Friend WithEvents txtaTrap As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txte2Dra As System.Windows.Forms.TextBox
    Friend WithEvents btnDrachenZeichnen As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtfDra As System.Windows.Forms.TextBox
    Friend WithEvents txte1dra As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtPb As System.Windows.Forms.TextBox
    Friend WithEvents btnParallelogrammzeichnen As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtPAlpha As System.Windows.Forms.TextBox
    Friend WithEvents txtPa As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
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
