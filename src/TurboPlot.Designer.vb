Partial Class TurboPlot
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für denWindows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.

    'Hinweis: Die folgende Prozedur ist für den Komponenten-Designer erforderlich.
    'Mit dem Komponenten-Designer bearbeitet werden.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TurboPlot))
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
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.MarkierungstrichLaenge = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cmdFont = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.chksy1 = New System.Windows.Forms.CheckBox()
        Me.Chky1 = New System.Windows.Forms.CheckBox()
        Me.Chksy2 = New System.Windows.Forms.CheckBox()
        Me.Chky2 = New System.Windows.Forms.CheckBox()
        Me.Chksy5 = New System.Windows.Forms.CheckBox()
        Me.Chky5 = New System.Windows.Forms.CheckBox()
        Me.Chksyall = New System.Windows.Forms.CheckBox()
        Me.Chkyall = New System.Windows.Forms.CheckBox()
        Me.Chksx1 = New System.Windows.Forms.CheckBox()
        Me.Chksx2 = New System.Windows.Forms.CheckBox()
        Me.Chksx5 = New System.Windows.Forms.CheckBox()
        Me.Chkxall = New System.Windows.Forms.CheckBox()
        Me.Chksxall = New System.Windows.Forms.CheckBox()
        Me.Chkx5 = New System.Windows.Forms.CheckBox()
        Me.Chkx1 = New System.Windows.Forms.CheckBox()
        Me.Chkx2 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtyBeschriftung = New System.Windows.Forms.TextBox()
        Me.txtxBeschriftung = New System.Windows.Forms.TextBox()
        Me.chkyA = New System.Windows.Forms.CheckBox()
        Me.chkxA = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.KStil1 = New System.Windows.Forms.RadioButton()
        Me.KStil4 = New System.Windows.Forms.RadioButton()
        Me.KStil3 = New System.Windows.Forms.RadioButton()
        Me.KStil2 = New System.Windows.Forms.RadioButton()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmdKaestchenfarbe = New System.Windows.Forms.Button()
        Me.Gitterlinienbreite = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.optPfeil1 = New System.Windows.Forms.RadioButton()
        Me.optPfeil2 = New System.Windows.Forms.RadioButton()
        Me.optPfeil4 = New System.Windows.Forms.RadioButton()
        Me.optPfeil3 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmdAchsenfarbe = New System.Windows.Forms.Button()
        Me.Achsenlinienbreite = New System.Windows.Forms.NumericUpDown()
        Me.chkAchsen = New System.Windows.Forms.CheckBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtdn = New System.Windows.Forms.TextBox()
        Me.txtn2 = New System.Windows.Forms.TextBox()
        Me.txtn1 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ChkG7 = New System.Windows.Forms.CheckBox()
        Me.lblBreite = New System.Windows.Forms.Label()
        Me.ChkG6 = New System.Windows.Forms.CheckBox()
        Me.ChkG5 = New System.Windows.Forms.CheckBox()
        Me.ChkG4 = New System.Windows.Forms.CheckBox()
        Me.ChkG3 = New System.Windows.Forms.CheckBox()
        Me.ChkG2 = New System.Windows.Forms.CheckBox()
        Me.ChkG1 = New System.Windows.Forms.CheckBox()
        Me.txtFkt5 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtKonstD = New System.Windows.Forms.TextBox()
        Me.txtKonstC = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtKonstB = New System.Windows.Forms.TextBox()
        Me.txtKonstA = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtParameterListe = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtdt = New System.Windows.Forms.TextBox()
        Me.txtt2 = New System.Windows.Forms.TextBox()
        Me.txtt1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdfkt5 = New System.Windows.Forms.Button()
        Me.cmdfkt7 = New System.Windows.Forms.Button()
        Me.cmdfkt6 = New System.Windows.Forms.Button()
        Me.cmdfkt4 = New System.Windows.Forms.Button()
        Me.cmdfkt3 = New System.Windows.Forms.Button()
        Me.cmdfkt2 = New System.Windows.Forms.Button()
        Me.cmdfkt1 = New System.Windows.Forms.Button()
        Me.txtFkt4 = New System.Windows.Forms.TextBox()
        Me.txtFkt3 = New System.Windows.Forms.TextBox()
        Me.txtFkt2 = New System.Windows.Forms.TextBox()
        Me.txtFkt1 = New System.Windows.Forms.TextBox()
        Me.txtSenkr2 = New System.Windows.Forms.TextBox()
        Me.txtSenkr1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnVorschau = New System.Windows.Forms.Button()
        Me.UpDowndx = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.txtdp = New System.Windows.Forms.TextBox()
        Me.txtp2 = New System.Windows.Forms.TextBox()
        Me.txtp1 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtpfkt2 = New System.Windows.Forms.TextBox()
        Me.txtpfkt1 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cmdpfkt = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ChbLinie = New System.Windows.Forms.CheckBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdnPunkt = New System.Windows.Forms.Button()
        Me.txtnbis = New System.Windows.Forms.TextBox()
        Me.txtnvon = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtan = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.ListPunktGroesse = New System.Windows.Forms.ListBox()
        Me.cmdMesspunktfarbe = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ywertMess = New System.Windows.Forms.TextBox()
        Me.xwertMess = New System.Windows.Forms.TextBox()
        Me.yWertetabelle = New System.Windows.Forms.ListBox()
        Me.xWertetabelle = New System.Windows.Forms.ListBox()
        Me.ListPunktBreite = New System.Windows.Forms.ListBox()
        Me.ListPunktArt = New System.Windows.Forms.ListBox()
        Me.ListPunktfarbe = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtwalpha2 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.spnwTransparenz2 = New System.Windows.Forms.NumericUpDown()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.cmdfuellfarbe6 = New System.Windows.Forms.Button()
        Me.cmdfuellfarbe5 = New System.Windows.Forms.Button()
        Me.cmdfuellfarbe4 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.ChkCnk2 = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtk3 = New System.Windows.Forms.TextBox()
        Me.txtk4 = New System.Windows.Forms.TextBox()
        Me.txtnStichprobe2 = New System.Windows.Forms.TextBox()
        Me.txtptreffer2 = New System.Windows.Forms.TextBox()
        Me.ChkBnk2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.ChkHW = New System.Windows.Forms.CheckBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtwalpha = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.spnwTransparenz = New System.Windows.Forms.NumericUpDown()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdfuellfarbe3 = New System.Windows.Forms.Button()
        Me.cmdfuellfarbe2 = New System.Windows.Forms.Button()
        Me.cmdfuellfarbe1 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ChkCnk = New System.Windows.Forms.CheckBox()
        Me.label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtk1 = New System.Windows.Forms.TextBox()
        Me.txtk2 = New System.Windows.Forms.TextBox()
        Me.txtnStichprobe = New System.Windows.Forms.TextBox()
        Me.txtptreffer = New System.Windows.Forms.TextBox()
        Me.ChkBnk = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.HilfeBtn = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.chktransparent = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtyEinheit = New System.Windows.Forms.TextBox()
        Me.txtxEinheit = New System.Windows.Forms.TextBox()
        Me.txtyMax = New System.Windows.Forms.TextBox()
        Me.txtyMin = New System.Windows.Forms.TextBox()
        Me.txtxMax = New System.Windows.Forms.TextBox()
        Me.txtxMin = New System.Windows.Forms.TextBox()
        Me.chkautoscale = New System.Windows.Forms.CheckBox()
        Me.chkskalierbar = New System.Windows.Forms.CheckBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.cmdZeichnen = New System.Windows.Forms.Button()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.MarkierungstrichLaenge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Gitterlinienbreite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Achsenlinienbreite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UpDowndx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.spnwTransparenz2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.spnwTransparenz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(483, 332)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " Koord.-system"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.MarkierungstrichLaenge)
        Me.GroupBox14.Controls.Add(Me.Label43)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(354, 217)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(123, 49)
        Me.GroupBox14.TabIndex = 229
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = " Markierungen"
        '
        'MarkierungstrichLaenge
        '
        Me.MarkierungstrichLaenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarkierungstrichLaenge.Location = New System.Drawing.Point(60, 19)
        Me.MarkierungstrichLaenge.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.MarkierungstrichLaenge.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MarkierungstrichLaenge.Name = "MarkierungstrichLaenge"
        Me.MarkierungstrichLaenge.Size = New System.Drawing.Size(32, 19)
        Me.MarkierungstrichLaenge.TabIndex = 224
        Me.MarkierungstrichLaenge.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(5, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 13)
        Me.Label43.TabIndex = 227
        Me.Label43.Text = "Länge"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cmdFont)
        Me.GroupBox10.Location = New System.Drawing.Point(263, 217)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(88, 49)
        Me.GroupBox10.TabIndex = 48
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = " Schriftart "
        '
        'cmdFont
        '
        Me.cmdFont.Location = New System.Drawing.Point(4, 16)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(78, 29)
        Me.cmdFont.TabIndex = 49
        Me.cmdFont.Text = "Schrift"
        Me.cmdFont.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.chksy1)
        Me.GroupBox9.Controls.Add(Me.Chky1)
        Me.GroupBox9.Controls.Add(Me.Chksy2)
        Me.GroupBox9.Controls.Add(Me.Chky2)
        Me.GroupBox9.Controls.Add(Me.Chksy5)
        Me.GroupBox9.Controls.Add(Me.Chky5)
        Me.GroupBox9.Controls.Add(Me.Chksyall)
        Me.GroupBox9.Controls.Add(Me.Chkyall)
        Me.GroupBox9.Controls.Add(Me.Chksx1)
        Me.GroupBox9.Controls.Add(Me.Chksx2)
        Me.GroupBox9.Controls.Add(Me.Chksx5)
        Me.GroupBox9.Controls.Add(Me.Chkxall)
        Me.GroupBox9.Controls.Add(Me.Chksxall)
        Me.GroupBox9.Controls.Add(Me.Chkx5)
        Me.GroupBox9.Controls.Add(Me.Chkx1)
        Me.GroupBox9.Controls.Add(Me.Chkx2)
        Me.GroupBox9.Controls.Add(Me.PictureBox1)
        Me.GroupBox9.Location = New System.Drawing.Point(14, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(243, 260)
        Me.GroupBox9.TabIndex = 39
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = " Beschriftung und Markierungen "
        '
        'chksy1
        '
        Me.chksy1.AutoSize = True
        Me.chksy1.Checked = True
        Me.chksy1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chksy1.FlatAppearance.BorderSize = 0
        Me.chksy1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.chksy1.Location = New System.Drawing.Point(61, 166)
        Me.chksy1.Margin = New System.Windows.Forms.Padding(0)
        Me.chksy1.Name = "chksy1"
        Me.chksy1.Size = New System.Drawing.Size(15, 14)
        Me.chksy1.TabIndex = 24
        Me.chksy1.UseVisualStyleBackColor = True
        '
        'Chky1
        '
        Me.Chky1.AutoSize = True
        Me.Chky1.Checked = True
        Me.Chky1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chky1.Location = New System.Drawing.Point(33, 166)
        Me.Chky1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chky1.Name = "Chky1"
        Me.Chky1.Size = New System.Drawing.Size(15, 14)
        Me.Chky1.TabIndex = 34
        Me.Chky1.UseVisualStyleBackColor = True
        '
        'Chksy2
        '
        Me.Chksy2.AutoSize = True
        Me.Chksy2.Checked = True
        Me.Chksy2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksy2.FlatAppearance.BorderSize = 0
        Me.Chksy2.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksy2.Location = New System.Drawing.Point(61, 141)
        Me.Chksy2.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksy2.Name = "Chksy2"
        Me.Chksy2.Size = New System.Drawing.Size(15, 14)
        Me.Chksy2.TabIndex = 23
        Me.Chksy2.UseVisualStyleBackColor = True
        '
        'Chky2
        '
        Me.Chky2.AutoSize = True
        Me.Chky2.Checked = True
        Me.Chky2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chky2.FlatAppearance.BorderSize = 0
        Me.Chky2.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chky2.Location = New System.Drawing.Point(33, 141)
        Me.Chky2.Margin = New System.Windows.Forms.Padding(0)
        Me.Chky2.Name = "Chky2"
        Me.Chky2.Size = New System.Drawing.Size(15, 14)
        Me.Chky2.TabIndex = 35
        Me.Chky2.UseVisualStyleBackColor = True
        '
        'Chksy5
        '
        Me.Chksy5.AutoSize = True
        Me.Chksy5.Checked = True
        Me.Chksy5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksy5.FlatAppearance.BorderSize = 0
        Me.Chksy5.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksy5.Location = New System.Drawing.Point(62, 66)
        Me.Chksy5.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksy5.Name = "Chksy5"
        Me.Chksy5.Size = New System.Drawing.Size(15, 14)
        Me.Chksy5.TabIndex = 25
        Me.Chksy5.UseVisualStyleBackColor = True
        '
        'Chky5
        '
        Me.Chky5.AutoSize = True
        Me.Chky5.Checked = True
        Me.Chky5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chky5.FlatAppearance.BorderSize = 0
        Me.Chky5.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chky5.Location = New System.Drawing.Point(33, 66)
        Me.Chky5.Margin = New System.Windows.Forms.Padding(0)
        Me.Chky5.Name = "Chky5"
        Me.Chky5.Size = New System.Drawing.Size(15, 14)
        Me.Chky5.TabIndex = 36
        Me.Chky5.UseVisualStyleBackColor = True
        '
        'Chksyall
        '
        Me.Chksyall.AutoSize = True
        Me.Chksyall.BackColor = System.Drawing.Color.White
        Me.Chksyall.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Chksyall.Checked = True
        Me.Chksyall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksyall.FlatAppearance.BorderSize = 0
        Me.Chksyall.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksyall.Location = New System.Drawing.Point(65, 23)
        Me.Chksyall.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksyall.Name = "Chksyall"
        Me.Chksyall.Size = New System.Drawing.Size(27, 31)
        Me.Chksyall.TabIndex = 30
        Me.Chksyall.Text = "alle"
        Me.Chksyall.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Chksyall.UseVisualStyleBackColor = False
        '
        'Chkyall
        '
        Me.Chkyall.AutoSize = True
        Me.Chkyall.BackColor = System.Drawing.Color.White
        Me.Chkyall.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Chkyall.Checked = True
        Me.Chkyall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkyall.FlatAppearance.BorderSize = 0
        Me.Chkyall.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chkyall.Location = New System.Drawing.Point(10, 22)
        Me.Chkyall.Margin = New System.Windows.Forms.Padding(0)
        Me.Chkyall.Name = "Chkyall"
        Me.Chkyall.Size = New System.Drawing.Size(27, 31)
        Me.Chkyall.TabIndex = 37
        Me.Chkyall.Text = "alle"
        Me.Chkyall.UseVisualStyleBackColor = False
        '
        'Chksx1
        '
        Me.Chksx1.AutoSize = True
        Me.Chksx1.Checked = True
        Me.Chksx1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksx1.FlatAppearance.BorderSize = 0
        Me.Chksx1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksx1.Location = New System.Drawing.Point(76, 180)
        Me.Chksx1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksx1.Name = "Chksx1"
        Me.Chksx1.Size = New System.Drawing.Size(15, 14)
        Me.Chksx1.TabIndex = 26
        Me.Chksx1.UseVisualStyleBackColor = True
        '
        'Chksx2
        '
        Me.Chksx2.AutoSize = True
        Me.Chksx2.Checked = True
        Me.Chksx2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksx2.FlatAppearance.BorderSize = 0
        Me.Chksx2.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksx2.Location = New System.Drawing.Point(101, 180)
        Me.Chksx2.Name = "Chksx2"
        Me.Chksx2.Size = New System.Drawing.Size(15, 14)
        Me.Chksx2.TabIndex = 27
        Me.Chksx2.UseVisualStyleBackColor = True
        '
        'Chksx5
        '
        Me.Chksx5.AutoSize = True
        Me.Chksx5.Checked = True
        Me.Chksx5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksx5.FlatAppearance.BorderSize = 0
        Me.Chksx5.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksx5.Location = New System.Drawing.Point(176, 180)
        Me.Chksx5.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksx5.Name = "Chksx5"
        Me.Chksx5.Size = New System.Drawing.Size(15, 14)
        Me.Chksx5.TabIndex = 28
        Me.Chksx5.UseVisualStyleBackColor = True
        '
        'Chkxall
        '
        Me.Chkxall.AutoSize = True
        Me.Chkxall.BackColor = System.Drawing.Color.White
        Me.Chkxall.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Chkxall.Checked = True
        Me.Chkxall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkxall.FlatAppearance.BorderSize = 0
        Me.Chkxall.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chkxall.Location = New System.Drawing.Point(199, 210)
        Me.Chkxall.Margin = New System.Windows.Forms.Padding(0)
        Me.Chkxall.Name = "Chkxall"
        Me.Chkxall.Size = New System.Drawing.Size(27, 31)
        Me.Chkxall.TabIndex = 38
        Me.Chkxall.Text = "alle"
        Me.Chkxall.UseVisualStyleBackColor = False
        '
        'Chksxall
        '
        Me.Chksxall.AutoSize = True
        Me.Chksxall.BackColor = System.Drawing.Color.White
        Me.Chksxall.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Chksxall.Checked = True
        Me.Chksxall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksxall.FlatAppearance.BorderSize = 0
        Me.Chksxall.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksxall.Location = New System.Drawing.Point(198, 153)
        Me.Chksxall.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksxall.Name = "Chksxall"
        Me.Chksxall.Size = New System.Drawing.Size(27, 31)
        Me.Chksxall.TabIndex = 29
        Me.Chksxall.Text = "alle"
        Me.Chksxall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chksxall.UseVisualStyleBackColor = False
        '
        'Chkx5
        '
        Me.Chkx5.AutoSize = True
        Me.Chkx5.Checked = True
        Me.Chkx5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkx5.FlatAppearance.BorderSize = 0
        Me.Chkx5.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chkx5.Location = New System.Drawing.Point(177, 214)
        Me.Chkx5.Margin = New System.Windows.Forms.Padding(0)
        Me.Chkx5.Name = "Chkx5"
        Me.Chkx5.Size = New System.Drawing.Size(15, 14)
        Me.Chkx5.TabIndex = 33
        Me.Chkx5.UseVisualStyleBackColor = True
        '
        'Chkx1
        '
        Me.Chkx1.AutoSize = True
        Me.Chkx1.Checked = True
        Me.Chkx1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkx1.FlatAppearance.BorderSize = 0
        Me.Chkx1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chkx1.Location = New System.Drawing.Point(75, 213)
        Me.Chkx1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chkx1.Name = "Chkx1"
        Me.Chkx1.Size = New System.Drawing.Size(15, 14)
        Me.Chkx1.TabIndex = 32
        Me.Chkx1.UseVisualStyleBackColor = True
        '
        'Chkx2
        '
        Me.Chkx2.AutoSize = True
        Me.Chkx2.Checked = True
        Me.Chkx2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkx2.FlatAppearance.BorderSize = 0
        Me.Chkx2.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chkx2.Location = New System.Drawing.Point(101, 213)
        Me.Chkx2.Margin = New System.Windows.Forms.Padding(0)
        Me.Chkx2.Name = "Chkx2"
        Me.Chkx2.Size = New System.Drawing.Size(15, 14)
        Me.Chkx2.TabIndex = 31
        Me.Chkx2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.KoordSystem
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(230, 232)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 39
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtyBeschriftung)
        Me.GroupBox1.Controls.Add(Me.txtxBeschriftung)
        Me.GroupBox1.Controls.Add(Me.chkyA)
        Me.GroupBox1.Controls.Add(Me.chkxA)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 270)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(463, 51)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Achsenbeschriftung"
        '
        'txtyBeschriftung
        '
        Me.txtyBeschriftung.Location = New System.Drawing.Point(272, 20)
        Me.txtyBeschriftung.MaxLength = 50
        Me.txtyBeschriftung.Name = "txtyBeschriftung"
        Me.txtyBeschriftung.Size = New System.Drawing.Size(186, 20)
        Me.txtyBeschriftung.TabIndex = 30
        Me.txtyBeschriftung.Text = "y"
        '
        'txtxBeschriftung
        '
        Me.txtxBeschriftung.Location = New System.Drawing.Point(41, 20)
        Me.txtxBeschriftung.MaxLength = 50
        Me.txtxBeschriftung.Name = "txtxBeschriftung"
        Me.txtxBeschriftung.Size = New System.Drawing.Size(185, 20)
        Me.txtxBeschriftung.TabIndex = 29
        Me.txtxBeschriftung.Text = "x"
        '
        'chkyA
        '
        Me.chkyA.AutoSize = True
        Me.chkyA.Checked = True
        Me.chkyA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkyA.Location = New System.Drawing.Point(234, 21)
        Me.chkyA.Name = "chkyA"
        Me.chkyA.Size = New System.Drawing.Size(32, 17)
        Me.chkyA.TabIndex = 28
        Me.chkyA.Text = "y"
        Me.chkyA.UseVisualStyleBackColor = True
        '
        'chkxA
        '
        Me.chkxA.AutoSize = True
        Me.chkxA.Checked = True
        Me.chkxA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkxA.Location = New System.Drawing.Point(7, 21)
        Me.chkxA.Name = "chkxA"
        Me.chkxA.Size = New System.Drawing.Size(32, 17)
        Me.chkxA.TabIndex = 27
        Me.chkxA.Text = "x"
        Me.chkxA.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.KStil1)
        Me.GroupBox3.Controls.Add(Me.KStil4)
        Me.GroupBox3.Controls.Add(Me.KStil3)
        Me.GroupBox3.Controls.Add(Me.KStil2)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.cmdKaestchenfarbe)
        Me.GroupBox3.Controls.Add(Me.Gitterlinienbreite)
        Me.GroupBox3.Location = New System.Drawing.Point(263, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(214, 100)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Gitterlinien   "
        '
        'KStil1
        '
        Me.KStil1.AutoSize = True
        Me.KStil1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KStil1.Location = New System.Drawing.Point(13, 50)
        Me.KStil1.Name = "KStil1"
        Me.KStil1.Size = New System.Drawing.Size(50, 17)
        Me.KStil1.TabIndex = 43
        Me.KStil1.Text = "keine"
        Me.KStil1.UseVisualStyleBackColor = True
        '
        'KStil4
        '
        Me.KStil4.AutoSize = True
        Me.KStil4.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.KStil4.Location = New System.Drawing.Point(97, 47)
        Me.KStil4.Name = "KStil4"
        Me.KStil4.Size = New System.Drawing.Size(80, 20)
        Me.KStil4.TabIndex = 42
        Me.KStil4.Text = "" & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472) & Global.Microsoft.VisualBasic.ChrW(61655) & Global.Microsoft.VisualBasic.ChrW(61472)
        Me.KStil4.UseVisualStyleBackColor = True
        '
        'KStil3
        '
        Me.KStil3.AutoSize = True
        Me.KStil3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.KStil3.Location = New System.Drawing.Point(97, 70)
        Me.KStil3.Name = "KStil3"
        Me.KStil3.Size = New System.Drawing.Size(79, 20)
        Me.KStil3.TabIndex = 41
        Me.KStil3.Text = " - - - - - "
        Me.KStil3.UseVisualStyleBackColor = True
        '
        'KStil2
        '
        Me.KStil2.AutoSize = True
        Me.KStil2.Checked = True
        Me.KStil2.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.KStil2.Location = New System.Drawing.Point(13, 70)
        Me.KStil2.Name = "KStil2"
        Me.KStil2.Size = New System.Drawing.Size(78, 20)
        Me.KStil2.TabIndex = 40
        Me.KStil2.TabStop = True
        Me.KStil2.Text = "" & Global.Microsoft.VisualBasic.ChrW(61630) & "" & Global.Microsoft.VisualBasic.ChrW(61630) & "" & Global.Microsoft.VisualBasic.ChrW(61630) & "" & Global.Microsoft.VisualBasic.ChrW(61630) & ""
        Me.KStil2.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(71, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 13)
        Me.Label52.TabIndex = 36
        Me.Label52.Text = "Pt"
        '
        'cmdKaestchenfarbe
        '
        Me.cmdKaestchenfarbe.BackColor = System.Drawing.Color.Silver
        Me.cmdKaestchenfarbe.Location = New System.Drawing.Point(94, 22)
        Me.cmdKaestchenfarbe.Name = "cmdKaestchenfarbe"
        Me.cmdKaestchenfarbe.Size = New System.Drawing.Size(16, 16)
        Me.cmdKaestchenfarbe.TabIndex = 35
        Me.cmdKaestchenfarbe.UseVisualStyleBackColor = False
        '
        'Gitterlinienbreite
        '
        Me.Gitterlinienbreite.DecimalPlaces = 2
        Me.Gitterlinienbreite.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Gitterlinienbreite.Location = New System.Drawing.Point(16, 20)
        Me.Gitterlinienbreite.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.Gitterlinienbreite.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Gitterlinienbreite.Name = "Gitterlinienbreite"
        Me.Gitterlinienbreite.Size = New System.Drawing.Size(49, 20)
        Me.Gitterlinienbreite.TabIndex = 34
        Me.Gitterlinienbreite.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.optPfeil1)
        Me.GroupBox2.Controls.Add(Me.optPfeil2)
        Me.GroupBox2.Controls.Add(Me.optPfeil4)
        Me.GroupBox2.Controls.Add(Me.optPfeil3)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.cmdAchsenfarbe)
        Me.GroupBox2.Controls.Add(Me.Achsenlinienbreite)
        Me.GroupBox2.Controls.Add(Me.chkAchsen)
        Me.GroupBox2.Location = New System.Drawing.Point(263, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(214, 106)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Achsen "
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Pfeil1
        Me.PictureBox4.Location = New System.Drawing.Point(124, 53)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 14)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 42
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = Nothing
        Me.PictureBox3.Image = My.Resources.Resources.Pfeil2
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(40, 79)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 17)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 41
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Pfeil3
        Me.PictureBox2.Location = New System.Drawing.Point(124, 80)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 40
        Me.PictureBox2.TabStop = False
        '
        'optPfeil1
        '
        Me.optPfeil1.AutoSize = True
        Me.optPfeil1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPfeil1.Location = New System.Drawing.Point(20, 53)
        Me.optPfeil1.Name = "optPfeil1"
        Me.optPfeil1.Size = New System.Drawing.Size(67, 17)
        Me.optPfeil1.TabIndex = 37
        Me.optPfeil1.Text = "kein Pfeil"
        Me.optPfeil1.UseVisualStyleBackColor = True
        '
        'optPfeil2
        '
        Me.optPfeil2.AutoSize = True
        Me.optPfeil2.Checked = True
        Me.optPfeil2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPfeil2.Location = New System.Drawing.Point(104, 80)
        Me.optPfeil2.Name = "optPfeil2"
        Me.optPfeil2.Size = New System.Drawing.Size(14, 13)
        Me.optPfeil2.TabIndex = 38
        Me.optPfeil2.TabStop = True
        Me.optPfeil2.Tag = ""
        '
        'optPfeil4
        '
        Me.optPfeil4.AutoSize = True
        Me.optPfeil4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPfeil4.Location = New System.Drawing.Point(20, 80)
        Me.optPfeil4.Name = "optPfeil4"
        Me.optPfeil4.Size = New System.Drawing.Size(14, 13)
        Me.optPfeil4.TabIndex = 39
        '
        'optPfeil3
        '
        Me.optPfeil3.AutoSize = True
        Me.optPfeil3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPfeil3.Location = New System.Drawing.Point(104, 53)
        Me.optPfeil3.Name = "optPfeil3"
        Me.optPfeil3.Size = New System.Drawing.Size(14, 13)
        Me.optPfeil3.TabIndex = 36
        Me.optPfeil3.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(71, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(17, 13)
        Me.Label51.TabIndex = 35
        Me.Label51.Text = "Pt"
        '
        'cmdAchsenfarbe
        '
        Me.cmdAchsenfarbe.BackColor = System.Drawing.Color.Black
        Me.cmdAchsenfarbe.Location = New System.Drawing.Point(94, 24)
        Me.cmdAchsenfarbe.Name = "cmdAchsenfarbe"
        Me.cmdAchsenfarbe.Size = New System.Drawing.Size(16, 16)
        Me.cmdAchsenfarbe.TabIndex = 34
        Me.cmdAchsenfarbe.UseVisualStyleBackColor = False
        '
        'Achsenlinienbreite
        '
        Me.Achsenlinienbreite.DecimalPlaces = 2
        Me.Achsenlinienbreite.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Achsenlinienbreite.Location = New System.Drawing.Point(16, 22)
        Me.Achsenlinienbreite.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.Achsenlinienbreite.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Achsenlinienbreite.Name = "Achsenlinienbreite"
        Me.Achsenlinienbreite.Size = New System.Drawing.Size(49, 20)
        Me.Achsenlinienbreite.TabIndex = 33
        Me.Achsenlinienbreite.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkAchsen
        '
        Me.chkAchsen.AutoSize = True
        Me.chkAchsen.Location = New System.Drawing.Point(123, 24)
        Me.chkAchsen.Name = "chkAchsen"
        Me.chkAchsen.Size = New System.Drawing.Size(51, 17)
        Me.chkAchsen.TabIndex = 32
        Me.chkAchsen.Text = "keine"
        Me.chkAchsen.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.ChkG7)
        Me.TabPage1.Controls.Add(Me.lblBreite)
        Me.TabPage1.Controls.Add(Me.ChkG6)
        Me.TabPage1.Controls.Add(Me.ChkG5)
        Me.TabPage1.Controls.Add(Me.ChkG4)
        Me.TabPage1.Controls.Add(Me.ChkG3)
        Me.TabPage1.Controls.Add(Me.ChkG2)
        Me.TabPage1.Controls.Add(Me.ChkG1)
        Me.TabPage1.Controls.Add(Me.txtFkt5)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.txtFkt4)
        Me.TabPage1.Controls.Add(Me.txtFkt3)
        Me.TabPage1.Controls.Add(Me.txtFkt2)
        Me.TabPage1.Controls.Add(Me.txtFkt1)
        Me.TabPage1.Controls.Add(Me.txtSenkr2)
        Me.TabPage1.Controls.Add(Me.txtSenkr1)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(483, 332)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "y = f(x) ;  x = a"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(14, 118)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 234
        Me.Label41.Text = "5"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 160
        Me.Label10.Text = "2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 158
        Me.Label7.Text = "4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 157
        Me.Label6.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 159
        Me.Label9.Text = "1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(270, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 161
        Me.Label15.Text = "1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(270, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 162
        Me.Label14.Text = "2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(258, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 15)
        Me.Label23.TabIndex = 163
        Me.Label23.Text = "x     ="
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.txtdn)
        Me.GroupBox8.Controls.Add(Me.txtn2)
        Me.GroupBox8.Controls.Add(Me.txtn1)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.Label40)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(132, 129)
        Me.GroupBox8.TabIndex = 232
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = " Summe "
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(17, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 16)
        Me.Label35.TabIndex = 236
        Me.Label35.Text = "∑"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(34, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(24, 15)
        Me.Label36.TabIndex = 237
        Me.Label36.Text = "f(x)"
        '
        'txtdn
        '
        Me.txtdn.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdn.Location = New System.Drawing.Point(87, 93)
        Me.txtdn.Name = "txtdn"
        Me.txtdn.Size = New System.Drawing.Size(32, 20)
        Me.txtdn.TabIndex = 23
        Me.txtdn.Text = "1"
        '
        'txtn2
        '
        Me.txtn2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtn2.Location = New System.Drawing.Point(87, 68)
        Me.txtn2.Name = "txtn2"
        Me.txtn2.Size = New System.Drawing.Size(32, 20)
        Me.txtn2.TabIndex = 22
        Me.txtn2.Text = "1"
        '
        'txtn1
        '
        Me.txtn1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtn1.Location = New System.Drawing.Point(87, 43)
        Me.txtn1.Name = "txtn1"
        Me.txtn1.Size = New System.Drawing.Size(32, 20)
        Me.txtn1.TabIndex = 21
        Me.txtn1.Text = "1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(3, 97)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 15)
        Me.Label38.TabIndex = 235
        Me.Label38.Text = "Schrittweite"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(50, 72)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(23, 15)
        Me.Label39.TabIndex = 234
        Me.Label39.Text = "bis"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(33, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 15)
        Me.Label40.TabIndex = 233
        Me.Label40.Text = " n von"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(20, 34)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 15)
        Me.Label37.TabIndex = 238
        Me.Label37.Text = "n"
        '
        'ChkG7
        '
        Me.ChkG7.AutoSize = True
        Me.ChkG7.Checked = True
        Me.ChkG7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkG7.Location = New System.Drawing.Point(376, 165)
        Me.ChkG7.Name = "ChkG7"
        Me.ChkG7.Size = New System.Drawing.Size(15, 14)
        Me.ChkG7.TabIndex = 242
        Me.ChkG7.UseVisualStyleBackColor = True
        '
        'lblBreite
        '
        Me.lblBreite.AutoSize = True
        Me.lblBreite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBreite.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblBreite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBreite.ForeColor = System.Drawing.Color.White
        Me.lblBreite.Location = New System.Drawing.Point(10, 145)
        Me.lblBreite.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBreite.Name = "lblBreite"
        Me.lblBreite.Size = New System.Drawing.Size(0, 19)
        Me.lblBreite.TabIndex = 204
        Me.lblBreite.UseCompatibleTextRendering = True
        Me.lblBreite.UseMnemonic = False
        Me.lblBreite.Visible = False
        '
        'ChkG6
        '
        Me.ChkG6.AutoSize = True
        Me.ChkG6.Checked = True
        Me.ChkG6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkG6.Location = New System.Drawing.Point(376, 140)
        Me.ChkG6.Name = "ChkG6"
        Me.ChkG6.Size = New System.Drawing.Size(15, 14)
        Me.ChkG6.TabIndex = 241
        Me.ChkG6.UseVisualStyleBackColor = True
        '
        'ChkG5
        '
        Me.ChkG5.AutoSize = True
        Me.ChkG5.Checked = True
        Me.ChkG5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkG5.Location = New System.Drawing.Point(376, 115)
        Me.ChkG5.Name = "ChkG5"
        Me.ChkG5.Size = New System.Drawing.Size(15, 14)
        Me.ChkG5.TabIndex = 240
        Me.ChkG5.UseVisualStyleBackColor = True
        '
        'ChkG4
        '
        Me.ChkG4.AutoSize = True
        Me.ChkG4.Checked = True
        Me.ChkG4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkG4.Location = New System.Drawing.Point(376, 90)
        Me.ChkG4.Name = "ChkG4"
        Me.ChkG4.Size = New System.Drawing.Size(15, 14)
        Me.ChkG4.TabIndex = 239
        Me.ChkG4.UseVisualStyleBackColor = True
        '
        'ChkG3
        '
        Me.ChkG3.AutoSize = True
        Me.ChkG3.Checked = True
        Me.ChkG3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkG3.Location = New System.Drawing.Point(376, 65)
        Me.ChkG3.Name = "ChkG3"
        Me.ChkG3.Size = New System.Drawing.Size(15, 14)
        Me.ChkG3.TabIndex = 238
        Me.ChkG3.UseVisualStyleBackColor = True
        '
        'ChkG2
        '
        Me.ChkG2.AutoSize = True
        Me.ChkG2.Checked = True
        Me.ChkG2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkG2.Location = New System.Drawing.Point(376, 40)
        Me.ChkG2.Name = "ChkG2"
        Me.ChkG2.Size = New System.Drawing.Size(15, 14)
        Me.ChkG2.TabIndex = 237
        Me.ChkG2.UseVisualStyleBackColor = True
        '
        'ChkG1
        '
        Me.ChkG1.AutoSize = True
        Me.ChkG1.Checked = True
        Me.ChkG1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkG1.Location = New System.Drawing.Point(376, 15)
        Me.ChkG1.Name = "ChkG1"
        Me.ChkG1.Size = New System.Drawing.Size(15, 14)
        Me.ChkG1.TabIndex = 236
        Me.ChkG1.UseVisualStyleBackColor = True
        '
        'txtFkt5
        '
        Me.txtFkt5.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFkt5.Location = New System.Drawing.Point(50, 112)
        Me.txtFkt5.Name = "txtFkt5"
        Me.txtFkt5.Size = New System.Drawing.Size(320, 20)
        Me.txtFkt5.TabIndex = 233
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(5, 112)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(34, 15)
        Me.Label42.TabIndex = 235
        Me.Label42.Text = "y     ="
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtKonstD)
        Me.GroupBox5.Controls.Add(Me.txtKonstC)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.txtKonstB)
        Me.GroupBox5.Controls.Add(Me.txtKonstA)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(309, 196)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(162, 129)
        Me.GroupBox5.TabIndex = 230
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = " Konstanten "
        '
        'txtKonstD
        '
        Me.txtKonstD.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKonstD.Location = New System.Drawing.Point(38, 98)
        Me.txtKonstD.Name = "txtKonstD"
        Me.txtKonstD.Size = New System.Drawing.Size(106, 20)
        Me.txtKonstD.TabIndex = 10
        '
        'txtKonstC
        '
        Me.txtKonstC.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKonstC.Location = New System.Drawing.Point(38, 72)
        Me.txtKonstC.Name = "txtKonstC"
        Me.txtKonstC.Size = New System.Drawing.Size(106, 20)
        Me.txtKonstC.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 15)
        Me.Label19.TabIndex = 239
        Me.Label19.Text = "c ="
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 15)
        Me.Label20.TabIndex = 240
        Me.Label20.Text = "d ="
        '
        'txtKonstB
        '
        Me.txtKonstB.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKonstB.Location = New System.Drawing.Point(38, 46)
        Me.txtKonstB.Name = "txtKonstB"
        Me.txtKonstB.Size = New System.Drawing.Size(107, 20)
        Me.txtKonstB.TabIndex = 8
        '
        'txtKonstA
        '
        Me.txtKonstA.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKonstA.Location = New System.Drawing.Point(38, 20)
        Me.txtKonstA.Name = "txtKonstA"
        Me.txtKonstA.Size = New System.Drawing.Size(107, 20)
        Me.txtKonstA.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 15)
        Me.Label16.TabIndex = 234
        Me.Label16.Text = "b ="
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 15)
        Me.Label18.TabIndex = 233
        Me.Label18.Text = "a ="
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.txtParameterListe)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.txtdt)
        Me.GroupBox4.Controls.Add(Me.txtt2)
        Me.GroupBox4.Controls.Add(Me.txtt1)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(142, 196)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(161, 129)
        Me.GroupBox4.TabIndex = 229
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Parameter t "
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(139, 101)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(11, 15)
        Me.Label34.TabIndex = 237
        Me.Label34.Text = "}"
        '
        'txtParameterListe
        '
        Me.txtParameterListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParameterListe.Location = New System.Drawing.Point(64, 100)
        Me.txtParameterListe.Name = "txtParameterListe"
        Me.txtParameterListe.Size = New System.Drawing.Size(74, 19)
        Me.txtParameterListe.TabIndex = 14
        Me.txtParameterListe.Text = "-1;0;1;2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(32, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 15)
        Me.Label8.TabIndex = 236
        Me.Label8.Text = "t = {"
        '
        'txtdt
        '
        Me.txtdt.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdt.Location = New System.Drawing.Point(87, 69)
        Me.txtdt.Name = "txtdt"
        Me.txtdt.Size = New System.Drawing.Size(47, 20)
        Me.txtdt.TabIndex = 13
        Me.txtdt.Text = "1"
        '
        'txtt2
        '
        Me.txtt2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtt2.Location = New System.Drawing.Point(87, 43)
        Me.txtt2.Name = "txtt2"
        Me.txtt2.Size = New System.Drawing.Size(47, 20)
        Me.txtt2.TabIndex = 12
        Me.txtt2.Text = "1"
        '
        'txtt1
        '
        Me.txtt1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtt1.Location = New System.Drawing.Point(87, 17)
        Me.txtt1.Name = "txtt1"
        Me.txtt1.Size = New System.Drawing.Size(47, 20)
        Me.txtt1.TabIndex = 11
        Me.txtt1.Text = "1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 15)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "Schrittweite"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(56, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 15)
        Me.Label17.TabIndex = 234
        Me.Label17.Text = "bis"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(52, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 15)
        Me.Label22.TabIndex = 233
        Me.Label22.Text = "von"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(213, -24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 13)
        Me.Label32.TabIndex = 198
        Me.Label32.Text = "mm"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdfkt5)
        Me.Panel2.Controls.Add(Me.cmdfkt7)
        Me.Panel2.Controls.Add(Me.cmdfkt6)
        Me.Panel2.Controls.Add(Me.cmdfkt4)
        Me.Panel2.Controls.Add(Me.cmdfkt3)
        Me.Panel2.Controls.Add(Me.cmdfkt2)
        Me.Panel2.Controls.Add(Me.cmdfkt1)
        Me.Panel2.Location = New System.Drawing.Point(397, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(74, 178)
        Me.Panel2.TabIndex = 194
        '
        'cmdfkt5
        '
        Me.cmdfkt5.Image = CType(resources.GetObject("cmdfkt5.Image"), System.Drawing.Image)
        Me.cmdfkt5.Location = New System.Drawing.Point(3, 98)
        Me.cmdfkt5.Name = "cmdfkt5"
        Me.cmdfkt5.Size = New System.Drawing.Size(22, 22)
        Me.cmdfkt5.TabIndex = 243
        Me.cmdfkt5.Tag = "4"
        Me.cmdfkt5.UseVisualStyleBackColor = True
        '
        'cmdfkt7
        '
        Me.cmdfkt7.Image = CType(resources.GetObject("cmdfkt7.Image"), System.Drawing.Image)
        Me.cmdfkt7.Location = New System.Drawing.Point(2, 150)
        Me.cmdfkt7.Name = "cmdfkt7"
        Me.cmdfkt7.Size = New System.Drawing.Size(22, 22)
        Me.cmdfkt7.TabIndex = 242
        Me.cmdfkt7.Tag = "7"
        Me.cmdfkt7.UseVisualStyleBackColor = True
        '
        'cmdfkt6
        '
        Me.cmdfkt6.Image = CType(resources.GetObject("cmdfkt6.Image"), System.Drawing.Image)
        Me.cmdfkt6.Location = New System.Drawing.Point(2, 124)
        Me.cmdfkt6.Name = "cmdfkt6"
        Me.cmdfkt6.Size = New System.Drawing.Size(22, 22)
        Me.cmdfkt6.TabIndex = 241
        Me.cmdfkt6.Tag = "6"
        Me.cmdfkt6.UseVisualStyleBackColor = True
        '
        'cmdfkt4
        '
        Me.cmdfkt4.Image = CType(resources.GetObject("cmdfkt4.Image"), System.Drawing.Image)
        Me.cmdfkt4.Location = New System.Drawing.Point(2, 74)
        Me.cmdfkt4.Name = "cmdfkt4"
        Me.cmdfkt4.Size = New System.Drawing.Size(22, 22)
        Me.cmdfkt4.TabIndex = 240
        Me.cmdfkt4.Tag = "4"
        Me.cmdfkt4.UseVisualStyleBackColor = True
        '
        'cmdfkt3
        '
        Me.cmdfkt3.Image = CType(resources.GetObject("cmdfkt3.Image"), System.Drawing.Image)
        Me.cmdfkt3.Location = New System.Drawing.Point(2, 50)
        Me.cmdfkt3.Name = "cmdfkt3"
        Me.cmdfkt3.Size = New System.Drawing.Size(22, 22)
        Me.cmdfkt3.TabIndex = 239
        Me.cmdfkt3.Tag = "3"
        Me.cmdfkt3.UseVisualStyleBackColor = True
        '
        'cmdfkt2
        '
        Me.cmdfkt2.Image = CType(resources.GetObject("cmdfkt2.Image"), System.Drawing.Image)
        Me.cmdfkt2.Location = New System.Drawing.Point(2, 27)
        Me.cmdfkt2.Name = "cmdfkt2"
        Me.cmdfkt2.Size = New System.Drawing.Size(22, 22)
        Me.cmdfkt2.TabIndex = 238
        Me.cmdfkt2.Tag = "2"
        Me.cmdfkt2.UseVisualStyleBackColor = True
        '
        'cmdfkt1
        '
        Me.cmdfkt1.Image = CType(resources.GetObject("cmdfkt1.Image"), System.Drawing.Image)
        Me.cmdfkt1.Location = New System.Drawing.Point(2, 3)
        Me.cmdfkt1.Name = "cmdfkt1"
        Me.cmdfkt1.Size = New System.Drawing.Size(22, 22)
        Me.cmdfkt1.TabIndex = 237
        Me.cmdfkt1.Tag = "1"
        Me.cmdfkt1.UseVisualStyleBackColor = True
        '
        'txtFkt4
        '
        Me.txtFkt4.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFkt4.Location = New System.Drawing.Point(50, 87)
        Me.txtFkt4.Name = "txtFkt4"
        Me.txtFkt4.Size = New System.Drawing.Size(320, 20)
        Me.txtFkt4.TabIndex = 4
        '
        'txtFkt3
        '
        Me.txtFkt3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFkt3.Location = New System.Drawing.Point(50, 62)
        Me.txtFkt3.Name = "txtFkt3"
        Me.txtFkt3.Size = New System.Drawing.Size(320, 20)
        Me.txtFkt3.TabIndex = 3
        '
        'txtFkt2
        '
        Me.txtFkt2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFkt2.Location = New System.Drawing.Point(50, 37)
        Me.txtFkt2.Name = "txtFkt2"
        Me.txtFkt2.Size = New System.Drawing.Size(320, 20)
        Me.txtFkt2.TabIndex = 2
        '
        'txtFkt1
        '
        Me.txtFkt1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFkt1.Location = New System.Drawing.Point(50, 12)
        Me.txtFkt1.Name = "txtFkt1"
        Me.txtFkt1.Size = New System.Drawing.Size(320, 20)
        Me.txtFkt1.TabIndex = 1
        '
        'txtSenkr2
        '
        Me.txtSenkr2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenkr2.Location = New System.Drawing.Point(305, 162)
        Me.txtSenkr2.Name = "txtSenkr2"
        Me.txtSenkr2.Size = New System.Drawing.Size(65, 20)
        Me.txtSenkr2.TabIndex = 6
        '
        'txtSenkr1
        '
        Me.txtSenkr1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenkr1.Location = New System.Drawing.Point(305, 137)
        Me.txtSenkr1.Name = "txtSenkr1"
        Me.txtSenkr1.Size = New System.Drawing.Size(65, 20)
        Me.txtSenkr1.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(258, 163)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 15)
        Me.Label24.TabIndex = 164
        Me.Label24.Text = "x     ="
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "y     ="
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 15)
        Me.Label11.TabIndex = 173
        Me.Label11.Text = "y     ="
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(5, 64)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(34, 15)
        Me.Label53.TabIndex = 172
        Me.Label53.Text = "y     ="
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 15)
        Me.Label4.TabIndex = 171
        Me.Label4.Text = "y     ="
        '
        'btnVorschau
        '
        Me.btnVorschau.BackColor = System.Drawing.Color.FloralWhite
        Me.btnVorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVorschau.Location = New System.Drawing.Point(392, 5)
        Me.btnVorschau.Name = "btnVorschau"
        Me.btnVorschau.Size = New System.Drawing.Size(90, 26)
        Me.btnVorschau.TabIndex = 243
        Me.btnVorschau.Text = "Vorschau"
        Me.btnVorschau.UseVisualStyleBackColor = False
        '
        'UpDowndx
        '
        Me.UpDowndx.DecimalPlaces = 2
        Me.UpDowndx.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDowndx.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.UpDowndx.Location = New System.Drawing.Point(160, 110)
        Me.UpDowndx.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDowndx.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.UpDowndx.Name = "UpDowndx"
        Me.UpDowndx.Size = New System.Drawing.Size(55, 20)
        Me.UpDowndx.TabIndex = 206
        Me.UpDowndx.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(219, 114)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(154, 13)
        Me.Label31.TabIndex = 204
        Me.Label31.Text = "mm Schrittweite beim Zeichnen"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 2)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(491, 357)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.GroupBox12)
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(483, 332)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "[ x(t); y(t) ]     a(n)"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button17)
        Me.GroupBox12.Controls.Add(Me.Panel1)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.txtpfkt2)
        Me.GroupBox12.Controls.Add(Me.txtpfkt1)
        Me.GroupBox12.Controls.Add(Me.Label68)
        Me.GroupBox12.Controls.Add(Me.Label71)
        Me.GroupBox12.Controls.Add(Me.cmdpfkt)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(458, 178)
        Me.GroupBox12.TabIndex = 267
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = " Parameterkurven "
        '
        'Button17
        '
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(426, 31)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(24, 24)
        Me.Button17.TabIndex = 254
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(358, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(60, 25)
        Me.Panel1.TabIndex = 253
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.txtdp)
        Me.GroupBox13.Controls.Add(Me.txtp2)
        Me.GroupBox13.Controls.Add(Me.txtp1)
        Me.GroupBox13.Controls.Add(Me.Label57)
        Me.GroupBox13.Controls.Add(Me.Label58)
        Me.GroupBox13.Controls.Add(Me.Label59)
        Me.GroupBox13.Location = New System.Drawing.Point(49, 73)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(198, 99)
        Me.GroupBox13.TabIndex = 252
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = " Parameter t "
        '
        'txtdp
        '
        Me.txtdp.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdp.Location = New System.Drawing.Point(101, 66)
        Me.txtdp.Name = "txtdp"
        Me.txtdp.Size = New System.Drawing.Size(84, 20)
        Me.txtdp.TabIndex = 13
        Me.txtdp.Text = "1"
        '
        'txtp2
        '
        Me.txtp2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtp2.Location = New System.Drawing.Point(101, 42)
        Me.txtp2.Name = "txtp2"
        Me.txtp2.Size = New System.Drawing.Size(84, 20)
        Me.txtp2.TabIndex = 12
        Me.txtp2.Text = "1"
        '
        'txtp1
        '
        Me.txtp1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtp1.Location = New System.Drawing.Point(101, 18)
        Me.txtp1.Name = "txtp1"
        Me.txtp1.Size = New System.Drawing.Size(84, 20)
        Me.txtp1.TabIndex = 11
        Me.txtp1.Text = "1"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(12, 70)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(64, 13)
        Me.Label57.TabIndex = 235
        Me.Label57.Text = "Schrittweite"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(63, 45)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(20, 13)
        Me.Label58.TabIndex = 234
        Me.Label58.Text = "bis"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(57, 21)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(25, 13)
        Me.Label59.TabIndex = 233
        Me.Label59.Text = "von"
        '
        'txtpfkt2
        '
        Me.txtpfkt2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpfkt2.Location = New System.Drawing.Point(57, 45)
        Me.txtpfkt2.Name = "txtpfkt2"
        Me.txtpfkt2.Size = New System.Drawing.Size(268, 20)
        Me.txtpfkt2.TabIndex = 234
        '
        'txtpfkt1
        '
        Me.txtpfkt1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpfkt1.Location = New System.Drawing.Point(57, 20)
        Me.txtpfkt1.Name = "txtpfkt1"
        Me.txtpfkt1.Size = New System.Drawing.Size(268, 20)
        Me.txtpfkt1.TabIndex = 233
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(9, 23)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(36, 13)
        Me.Label68.TabIndex = 239
        Me.Label68.Text = "x(t) ="
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(9, 48)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(36, 13)
        Me.Label71.TabIndex = 248
        Me.Label71.Text = "y(t) ="
        '
        'cmdpfkt
        '
        Me.cmdpfkt.Image = CType(resources.GetObject("cmdpfkt.Image"), System.Drawing.Image)
        Me.cmdpfkt.Location = New System.Drawing.Point(331, 31)
        Me.cmdpfkt.Name = "cmdpfkt"
        Me.cmdpfkt.Size = New System.Drawing.Size(22, 22)
        Me.cmdpfkt.TabIndex = 237
        Me.cmdpfkt.Tag = "1"
        Me.cmdpfkt.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ChbLinie)
        Me.GroupBox11.Controls.Add(Me.Button18)
        Me.GroupBox11.Controls.Add(Me.Panel5)
        Me.GroupBox11.Controls.Add(Me.cmdnPunkt)
        Me.GroupBox11.Controls.Add(Me.txtnbis)
        Me.GroupBox11.Controls.Add(Me.txtnvon)
        Me.GroupBox11.Controls.Add(Me.Label45)
        Me.GroupBox11.Controls.Add(Me.Label46)
        Me.GroupBox11.Controls.Add(Me.txtan)
        Me.GroupBox11.Controls.Add(Me.Label44)
        Me.GroupBox11.Controls.Add(Me.Label47)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(13, 203)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(455, 117)
        Me.GroupBox11.TabIndex = 266
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = " Folge a(n) "
        '
        'ChbLinie
        '
        Me.ChbLinie.AutoSize = True
        Me.ChbLinie.Location = New System.Drawing.Point(302, 68)
        Me.ChbLinie.Name = "ChbLinie"
        Me.ChbLinie.Size = New System.Drawing.Size(110, 17)
        Me.ChbLinie.TabIndex = 269
        Me.ChbLinie.Text = "Punkte verbinden"
        Me.ChbLinie.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.Location = New System.Drawing.Point(422, 23)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(24, 24)
        Me.Button18.TabIndex = 268
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(354, 23)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(60, 25)
        Me.Panel5.TabIndex = 267
        '
        'cmdnPunkt
        '
        Me.cmdnPunkt.Image = CType(resources.GetObject("cmdnPunkt.Image"), System.Drawing.Image)
        Me.cmdnPunkt.Location = New System.Drawing.Point(326, 24)
        Me.cmdnPunkt.Name = "cmdnPunkt"
        Me.cmdnPunkt.Size = New System.Drawing.Size(22, 22)
        Me.cmdnPunkt.TabIndex = 266
        Me.cmdnPunkt.Tag = "1"
        Me.cmdnPunkt.UseVisualStyleBackColor = True
        '
        'txtnbis
        '
        Me.txtnbis.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnbis.Location = New System.Drawing.Point(102, 76)
        Me.txtnbis.Name = "txtnbis"
        Me.txtnbis.Size = New System.Drawing.Size(23, 20)
        Me.txtnbis.TabIndex = 259
        Me.txtnbis.Text = "1"
        '
        'txtnvon
        '
        Me.txtnvon.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnvon.Location = New System.Drawing.Point(102, 52)
        Me.txtnvon.Name = "txtnvon"
        Me.txtnvon.Size = New System.Drawing.Size(23, 20)
        Me.txtnvon.TabIndex = 258
        Me.txtnvon.Text = "1"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(66, 79)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(20, 13)
        Me.Label45.TabIndex = 262
        Me.Label45.Text = "bis"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(49, 55)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(37, 13)
        Me.Label46.TabIndex = 260
        Me.Label46.Text = " n von"
        '
        'txtan
        '
        Me.txtan.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtan.Location = New System.Drawing.Point(53, 25)
        Me.txtan.Name = "txtan"
        Me.txtan.Size = New System.Drawing.Size(268, 20)
        Me.txtan.TabIndex = 261
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(14, 35)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 264
        Me.Label44.Text = "n"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(4, 27)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(36, 13)
        Me.Label47.TabIndex = 263
        Me.Label47.Text = "a     ="
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(483, 332)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = " P(x|y)"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button16)
        Me.GroupBox7.Controls.Add(Me.ListPunktGroesse)
        Me.GroupBox7.Controls.Add(Me.cmdMesspunktfarbe)
        Me.GroupBox7.Controls.Add(Me.Panel4)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.cmdDel)
        Me.GroupBox7.Controls.Add(Me.Button4)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.ywertMess)
        Me.GroupBox7.Controls.Add(Me.xwertMess)
        Me.GroupBox7.Controls.Add(Me.yWertetabelle)
        Me.GroupBox7.Controls.Add(Me.xWertetabelle)
        Me.GroupBox7.Controls.Add(Me.ListPunktBreite)
        Me.GroupBox7.Controls.Add(Me.ListPunktArt)
        Me.GroupBox7.Controls.Add(Me.ListPunktfarbe)
        Me.GroupBox7.Location = New System.Drawing.Point(17, 17)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(449, 308)
        Me.GroupBox7.TabIndex = 235
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Punkteingabe "
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(316, 71)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(16, 16)
        Me.Button16.TabIndex = 269
        Me.Button16.Tag = "1"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'ListPunktGroesse
        '
        Me.ListPunktGroesse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktGroesse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktGroesse.FormattingEnabled = True
        Me.ListPunktGroesse.ItemHeight = 12
        Me.ListPunktGroesse.Items.AddRange(New Object() {"1"})
        Me.ListPunktGroesse.Location = New System.Drawing.Point(116, 186)
        Me.ListPunktGroesse.Name = "ListPunktGroesse"
        Me.ListPunktGroesse.Size = New System.Drawing.Size(5, 0)
        Me.ListPunktGroesse.TabIndex = 268
        Me.ListPunktGroesse.Visible = False
        '
        'cmdMesspunktfarbe
        '
        Me.cmdMesspunktfarbe.Location = New System.Drawing.Point(312, 36)
        Me.cmdMesspunktfarbe.Name = "cmdMesspunktfarbe"
        Me.cmdMesspunktfarbe.Size = New System.Drawing.Size(24, 24)
        Me.cmdMesspunktfarbe.TabIndex = 267
        Me.cmdMesspunktfarbe.Tag = "1"
        Me.cmdMesspunktfarbe.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(341, 34)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(43, 27)
        Me.Panel4.TabIndex = 236
        '
        'Button6
        '
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button6.Image = My.Resources.Resources.DeleteHS
        Me.Button6.Location = New System.Drawing.Point(103, 36)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 235
        Me.Button6.UseVisualStyleBackColor = True
        '
        'cmdDel
        '
        Me.cmdDel.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdDel.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDel.Image = My.Resources.Resources.FillUpHS
        Me.cmdDel.Location = New System.Drawing.Point(73, 36)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(24, 24)
        Me.cmdDel.TabIndex = 234
        Me.cmdDel.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.FillDownHS
        Me.Button4.Location = New System.Drawing.Point(43, 37)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 233
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(262, 17)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 232
        Me.Label33.Text = "y"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(173, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 231
        Me.Label12.Text = "x"
        '
        'ywertMess
        '
        Me.ywertMess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ywertMess.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ywertMess.Location = New System.Drawing.Point(226, 37)
        Me.ywertMess.Name = "ywertMess"
        Me.ywertMess.Size = New System.Drawing.Size(80, 23)
        Me.ywertMess.TabIndex = 25
        '
        'xwertMess
        '
        Me.xwertMess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xwertMess.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xwertMess.Location = New System.Drawing.Point(140, 37)
        Me.xwertMess.Name = "xwertMess"
        Me.xwertMess.Size = New System.Drawing.Size(80, 23)
        Me.xwertMess.TabIndex = 24
        '
        'yWertetabelle
        '
        Me.yWertetabelle.BackColor = System.Drawing.Color.DarkGray
        Me.yWertetabelle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.yWertetabelle.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yWertetabelle.FormattingEnabled = True
        Me.yWertetabelle.ItemHeight = 12
        Me.yWertetabelle.Items.AddRange(New Object() {"2"})
        Me.yWertetabelle.Location = New System.Drawing.Point(226, 66)
        Me.yWertetabelle.Name = "yWertetabelle"
        Me.yWertetabelle.Size = New System.Drawing.Size(80, 206)
        Me.yWertetabelle.TabIndex = 227
        '
        'xWertetabelle
        '
        Me.xWertetabelle.BackColor = System.Drawing.Color.DarkGray
        Me.xWertetabelle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xWertetabelle.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xWertetabelle.FormattingEnabled = True
        Me.xWertetabelle.ItemHeight = 12
        Me.xWertetabelle.Items.AddRange(New Object() {"1"})
        Me.xWertetabelle.Location = New System.Drawing.Point(140, 66)
        Me.xWertetabelle.Name = "xWertetabelle"
        Me.xWertetabelle.Size = New System.Drawing.Size(80, 206)
        Me.xWertetabelle.TabIndex = 226
        '
        'ListPunktBreite
        '
        Me.ListPunktBreite.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktBreite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktBreite.FormattingEnabled = True
        Me.ListPunktBreite.ItemHeight = 12
        Me.ListPunktBreite.Items.AddRange(New Object() {"1"})
        Me.ListPunktBreite.Location = New System.Drawing.Point(159, 181)
        Me.ListPunktBreite.Name = "ListPunktBreite"
        Me.ListPunktBreite.Size = New System.Drawing.Size(5, 0)
        Me.ListPunktBreite.TabIndex = 225
        Me.ListPunktBreite.Visible = False
        '
        'ListPunktArt
        '
        Me.ListPunktArt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktArt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktArt.FormattingEnabled = True
        Me.ListPunktArt.ItemHeight = 12
        Me.ListPunktArt.Items.AddRange(New Object() {"1"})
        Me.ListPunktArt.Location = New System.Drawing.Point(148, 173)
        Me.ListPunktArt.Name = "ListPunktArt"
        Me.ListPunktArt.Size = New System.Drawing.Size(5, 0)
        Me.ListPunktArt.TabIndex = 224
        Me.ListPunktArt.Visible = False
        '
        'ListPunktfarbe
        '
        Me.ListPunktfarbe.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktfarbe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktfarbe.FormattingEnabled = True
        Me.ListPunktfarbe.ItemHeight = 12
        Me.ListPunktfarbe.Items.AddRange(New Object() {"1"})
        Me.ListPunktfarbe.Location = New System.Drawing.Point(133, 185)
        Me.ListPunktfarbe.Name = "ListPunktfarbe"
        Me.ListPunktfarbe.Size = New System.Drawing.Size(5, 0)
        Me.ListPunktfarbe.TabIndex = 223
        Me.ListPunktfarbe.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(483, 332)
        Me.TabPage3.TabIndex = 6
        Me.TabPage3.Text = "B(k,n,p)  φ(x,n,p)"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label66)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.Label73)
        Me.GroupBox16.Controls.Add(Me.Label74)
        Me.GroupBox16.Controls.Add(Me.Button12)
        Me.GroupBox16.Controls.Add(Me.Button13)
        Me.GroupBox16.Controls.Add(Me.Button14)
        Me.GroupBox16.Controls.Add(Me.Label56)
        Me.GroupBox16.Controls.Add(Me.txtwalpha2)
        Me.GroupBox16.Controls.Add(Me.Label60)
        Me.GroupBox16.Controls.Add(Me.Label61)
        Me.GroupBox16.Controls.Add(Me.spnwTransparenz2)
        Me.GroupBox16.Controls.Add(Me.Button15)
        Me.GroupBox16.Controls.Add(Me.cmdfuellfarbe6)
        Me.GroupBox16.Controls.Add(Me.cmdfuellfarbe5)
        Me.GroupBox16.Controls.Add(Me.cmdfuellfarbe4)
        Me.GroupBox16.Controls.Add(Me.Button19)
        Me.GroupBox16.Controls.Add(Me.Button20)
        Me.GroupBox16.Controls.Add(Me.Button21)
        Me.GroupBox16.Controls.Add(Me.ChkCnk2)
        Me.GroupBox16.Controls.Add(Me.Label62)
        Me.GroupBox16.Controls.Add(Me.Label67)
        Me.GroupBox16.Controls.Add(Me.txtk3)
        Me.GroupBox16.Controls.Add(Me.txtk4)
        Me.GroupBox16.Controls.Add(Me.txtnStichprobe2)
        Me.GroupBox16.Controls.Add(Me.txtptreffer2)
        Me.GroupBox16.Controls.Add(Me.ChkBnk2)
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(242, 9)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(230, 316)
        Me.GroupBox16.TabIndex = 270
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = " Binomial -, Normalverteilung (2)"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(20, 106)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(13, 13)
        Me.Label66.TabIndex = 292
        Me.Label66.Text = "0"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(191, 104)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(13, 13)
        Me.Label69.TabIndex = 291
        Me.Label69.Text = "n"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(57, 105)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(19, 13)
        Me.Label73.TabIndex = 289
        Me.Label73.Text = "k1"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(154, 104)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(19, 13)
        Me.Label74.TabIndex = 290
        Me.Label74.Text = "k2"
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(140, 160)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(24, 24)
        Me.Button12.TabIndex = 285
        Me.Button12.Text = "r"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(114, 160)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(24, 24)
        Me.Button13.TabIndex = 284
        Me.Button13.Text = "l"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(165, 160)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(24, 24)
        Me.Button14.TabIndex = 283
        Me.Button14.Text = "z"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label56.Location = New System.Drawing.Point(27, 162)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(23, 13)
        Me.Label56.TabIndex = 281
        Me.Label56.Text = "a ="
        '
        'txtwalpha2
        '
        Me.txtwalpha2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwalpha2.Location = New System.Drawing.Point(58, 160)
        Me.txtwalpha2.Name = "txtwalpha2"
        Me.txtwalpha2.Size = New System.Drawing.Size(42, 20)
        Me.txtwalpha2.TabIndex = 13
        Me.txtwalpha2.Text = "0,05"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(160, 61)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(15, 13)
        Me.Label60.TabIndex = 280
        Me.Label60.Text = "%"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 61)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(66, 13)
        Me.Label61.TabIndex = 279
        Me.Label61.Text = "Transparenz"
        '
        'spnwTransparenz2
        '
        Me.spnwTransparenz2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spnwTransparenz2.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.spnwTransparenz2.Location = New System.Drawing.Point(111, 59)
        Me.spnwTransparenz2.Name = "spnwTransparenz2"
        Me.spnwTransparenz2.Size = New System.Drawing.Size(43, 19)
        Me.spnwTransparenz2.TabIndex = 16
        Me.spnwTransparenz2.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(183, 59)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(20, 20)
        Me.Button15.TabIndex = 274
        Me.Button15.UseVisualStyleBackColor = True
        '
        'cmdfuellfarbe6
        '
        Me.cmdfuellfarbe6.BackColor = System.Drawing.Color.Silver
        Me.cmdfuellfarbe6.Location = New System.Drawing.Point(153, 82)
        Me.cmdfuellfarbe6.Name = "cmdfuellfarbe6"
        Me.cmdfuellfarbe6.Size = New System.Drawing.Size(50, 20)
        Me.cmdfuellfarbe6.TabIndex = 277
        Me.cmdfuellfarbe6.UseVisualStyleBackColor = False
        '
        'cmdfuellfarbe5
        '
        Me.cmdfuellfarbe5.BackColor = System.Drawing.Color.Silver
        Me.cmdfuellfarbe5.Location = New System.Drawing.Point(73, 82)
        Me.cmdfuellfarbe5.Name = "cmdfuellfarbe5"
        Me.cmdfuellfarbe5.Size = New System.Drawing.Size(80, 20)
        Me.cmdfuellfarbe5.TabIndex = 276
        Me.cmdfuellfarbe5.UseVisualStyleBackColor = False
        '
        'cmdfuellfarbe4
        '
        Me.cmdfuellfarbe4.BackColor = System.Drawing.Color.Silver
        Me.cmdfuellfarbe4.Location = New System.Drawing.Point(23, 82)
        Me.cmdfuellfarbe4.Name = "cmdfuellfarbe4"
        Me.cmdfuellfarbe4.Size = New System.Drawing.Size(50, 20)
        Me.cmdfuellfarbe4.TabIndex = 275
        Me.cmdfuellfarbe4.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(15, 282)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(85, 24)
        Me.Button19.TabIndex = 271
        Me.Button19.Text = "k - Bereich "
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.AutoSize = True
        Me.Button20.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button20.Location = New System.Drawing.Point(101, 250)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(122, 27)
        Me.Button20.TabIndex = 274
        Me.Button20.Text = "y4(x) = Ф(x,n,p)"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.AutoSize = True
        Me.Button21.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button21.Location = New System.Drawing.Point(101, 219)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(122, 27)
        Me.Button21.TabIndex = 273
        Me.Button21.Text = "y3(x) = φ(x,n,p)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button21.UseVisualStyleBackColor = True
        '
        'ChkCnk2
        '
        Me.ChkCnk2.AutoSize = True
        Me.ChkCnk2.Location = New System.Drawing.Point(20, 250)
        Me.ChkCnk2.Name = "ChkCnk2"
        Me.ChkCnk2.Size = New System.Drawing.Size(64, 17)
        Me.ChkCnk2.TabIndex = 15
        Me.ChkCnk2.Text = "P(X ≤ k)"
        Me.ChkCnk2.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(102, 25)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(22, 13)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "p ="
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 25)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(22, 13)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "n ="
        '
        'txtk3
        '
        Me.txtk3.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtk3.Location = New System.Drawing.Point(52, 122)
        Me.txtk3.Name = "txtk3"
        Me.txtk3.Size = New System.Drawing.Size(29, 20)
        Me.txtk3.TabIndex = 11
        Me.txtk3.Text = "0"
        '
        'txtk4
        '
        Me.txtk4.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtk4.Location = New System.Drawing.Point(148, 122)
        Me.txtk4.Name = "txtk4"
        Me.txtk4.Size = New System.Drawing.Size(30, 20)
        Me.txtk4.TabIndex = 12
        Me.txtk4.Text = "300"
        '
        'txtnStichprobe2
        '
        Me.txtnStichprobe2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnStichprobe2.Location = New System.Drawing.Point(42, 22)
        Me.txtnStichprobe2.Name = "txtnStichprobe2"
        Me.txtnStichprobe2.Size = New System.Drawing.Size(50, 20)
        Me.txtnStichprobe2.TabIndex = 9
        Me.txtnStichprobe2.Text = "300"
        '
        'txtptreffer2
        '
        Me.txtptreffer2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtptreffer2.Location = New System.Drawing.Point(133, 21)
        Me.txtptreffer2.Name = "txtptreffer2"
        Me.txtptreffer2.Size = New System.Drawing.Size(50, 20)
        Me.txtptreffer2.TabIndex = 10
        Me.txtptreffer2.Text = "0,5"
        '
        'ChkBnk2
        '
        Me.ChkBnk2.AutoSize = True
        Me.ChkBnk2.Location = New System.Drawing.Point(20, 222)
        Me.ChkBnk2.Name = "ChkBnk2"
        Me.ChkBnk2.Size = New System.Drawing.Size(64, 17)
        Me.ChkBnk2.TabIndex = 14
        Me.ChkBnk2.Text = "P(X = k)"
        Me.ChkBnk2.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label72)
        Me.GroupBox15.Controls.Add(Me.Label70)
        Me.GroupBox15.Controls.Add(Me.ChkHW)
        Me.GroupBox15.Controls.Add(Me.Button9)
        Me.GroupBox15.Controls.Add(Me.Button7)
        Me.GroupBox15.Controls.Add(Me.Button5)
        Me.GroupBox15.Controls.Add(Me.Label65)
        Me.GroupBox15.Controls.Add(Me.txtwalpha)
        Me.GroupBox15.Controls.Add(Me.Label63)
        Me.GroupBox15.Controls.Add(Me.Label64)
        Me.GroupBox15.Controls.Add(Me.spnwTransparenz)
        Me.GroupBox15.Controls.Add(Me.Button3)
        Me.GroupBox15.Controls.Add(Me.cmdfuellfarbe3)
        Me.GroupBox15.Controls.Add(Me.cmdfuellfarbe2)
        Me.GroupBox15.Controls.Add(Me.cmdfuellfarbe1)
        Me.GroupBox15.Controls.Add(Me.Button8)
        Me.GroupBox15.Controls.Add(Me.Button11)
        Me.GroupBox15.Controls.Add(Me.Button10)
        Me.GroupBox15.Controls.Add(Me.ChkCnk)
        Me.GroupBox15.Controls.Add(Me.label48)
        Me.GroupBox15.Controls.Add(Me.Label49)
        Me.GroupBox15.Controls.Add(Me.Label50)
        Me.GroupBox15.Controls.Add(Me.Label54)
        Me.GroupBox15.Controls.Add(Me.txtk1)
        Me.GroupBox15.Controls.Add(Me.txtk2)
        Me.GroupBox15.Controls.Add(Me.txtnStichprobe)
        Me.GroupBox15.Controls.Add(Me.txtptreffer)
        Me.GroupBox15.Controls.Add(Me.ChkBnk)
        Me.GroupBox15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(3, 9)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(230, 316)
        Me.GroupBox15.TabIndex = 269
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = " Binomial-, Normalverteilung (1) "
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(18, 104)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(13, 13)
        Me.Label72.TabIndex = 288
        Me.Label72.Text = "0"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(189, 102)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(13, 13)
        Me.Label70.TabIndex = 287
        Me.Label70.Text = "n"
        '
        'ChkHW
        '
        Me.ChkHW.AutoSize = True
        Me.ChkHW.Location = New System.Drawing.Point(107, 194)
        Me.ChkHW.Name = "ChkHW"
        Me.ChkHW.Size = New System.Drawing.Size(80, 17)
        Me.ChkHW.TabIndex = 286
        Me.ChkHW.Text = "H, W1, W2"
        Me.ChkHW.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(136, 159)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 24)
        Me.Button9.TabIndex = 285
        Me.Button9.Text = "r"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(110, 159)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 284
        Me.Button7.Text = "l"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(161, 159)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 24)
        Me.Button5.TabIndex = 283
        Me.Button5.Text = "z"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label65.Location = New System.Drawing.Point(25, 162)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(23, 13)
        Me.Label65.TabIndex = 281
        Me.Label65.Text = "a ="
        '
        'txtwalpha
        '
        Me.txtwalpha.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwalpha.Location = New System.Drawing.Point(57, 159)
        Me.txtwalpha.Name = "txtwalpha"
        Me.txtwalpha.Size = New System.Drawing.Size(44, 20)
        Me.txtwalpha.TabIndex = 5
        Me.txtwalpha.Text = "0,05"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(156, 59)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(15, 13)
        Me.Label63.TabIndex = 280
        Me.Label63.Text = "%"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(16, 59)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(66, 13)
        Me.Label64.TabIndex = 279
        Me.Label64.Text = "Transparenz"
        '
        'spnwTransparenz
        '
        Me.spnwTransparenz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spnwTransparenz.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.spnwTransparenz.Location = New System.Drawing.Point(110, 57)
        Me.spnwTransparenz.Name = "spnwTransparenz"
        Me.spnwTransparenz.Size = New System.Drawing.Size(43, 20)
        Me.spnwTransparenz.TabIndex = 8
        Me.spnwTransparenz.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(178, 57)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 274
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmdfuellfarbe3
        '
        Me.cmdfuellfarbe3.BackColor = System.Drawing.Color.Silver
        Me.cmdfuellfarbe3.Location = New System.Drawing.Point(148, 80)
        Me.cmdfuellfarbe3.Name = "cmdfuellfarbe3"
        Me.cmdfuellfarbe3.Size = New System.Drawing.Size(50, 20)
        Me.cmdfuellfarbe3.TabIndex = 277
        Me.cmdfuellfarbe3.UseVisualStyleBackColor = False
        '
        'cmdfuellfarbe2
        '
        Me.cmdfuellfarbe2.BackColor = System.Drawing.Color.Silver
        Me.cmdfuellfarbe2.Location = New System.Drawing.Point(68, 80)
        Me.cmdfuellfarbe2.Name = "cmdfuellfarbe2"
        Me.cmdfuellfarbe2.Size = New System.Drawing.Size(80, 20)
        Me.cmdfuellfarbe2.TabIndex = 276
        Me.cmdfuellfarbe2.UseVisualStyleBackColor = False
        '
        'cmdfuellfarbe1
        '
        Me.cmdfuellfarbe1.BackColor = System.Drawing.Color.Silver
        Me.cmdfuellfarbe1.Location = New System.Drawing.Point(18, 80)
        Me.cmdfuellfarbe1.Name = "cmdfuellfarbe1"
        Me.cmdfuellfarbe1.Size = New System.Drawing.Size(50, 20)
        Me.cmdfuellfarbe1.TabIndex = 275
        Me.cmdfuellfarbe1.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(13, 283)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(85, 24)
        Me.Button8.TabIndex = 271
        Me.Button8.Text = "k - Bereich"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.AutoSize = True
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button11.Location = New System.Drawing.Point(103, 250)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(122, 27)
        Me.Button11.TabIndex = 274
        Me.Button11.Text = "y2(x) = Ф(x,n,p)"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button10.Location = New System.Drawing.Point(103, 220)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(122, 27)
        Me.Button10.TabIndex = 273
        Me.Button10.Text = "y1(x) = φ(x,n,p)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ChkCnk
        '
        Me.ChkCnk.AutoSize = True
        Me.ChkCnk.Location = New System.Drawing.Point(16, 250)
        Me.ChkCnk.Name = "ChkCnk"
        Me.ChkCnk.Size = New System.Drawing.Size(64, 17)
        Me.ChkCnk.TabIndex = 7
        Me.ChkCnk.Text = "P(X ≤ k)"
        Me.ChkCnk.UseVisualStyleBackColor = True
        '
        'label48
        '
        Me.label48.AutoSize = True
        Me.label48.Location = New System.Drawing.Point(102, 26)
        Me.label48.Name = "label48"
        Me.label48.Size = New System.Drawing.Size(22, 13)
        Me.label48.TabIndex = 0
        Me.label48.Text = "p ="
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(51, 103)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "k1"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(12, 26)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(22, 13)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "n ="
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(149, 102)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(19, 13)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "k2"
        '
        'txtk1
        '
        Me.txtk1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtk1.Location = New System.Drawing.Point(45, 121)
        Me.txtk1.Name = "txtk1"
        Me.txtk1.Size = New System.Drawing.Size(29, 20)
        Me.txtk1.TabIndex = 3
        Me.txtk1.Text = "0"
        '
        'txtk2
        '
        Me.txtk2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtk2.Location = New System.Drawing.Point(143, 120)
        Me.txtk2.Name = "txtk2"
        Me.txtk2.Size = New System.Drawing.Size(30, 20)
        Me.txtk2.TabIndex = 4
        Me.txtk2.Text = "20"
        '
        'txtnStichprobe
        '
        Me.txtnStichprobe.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnStichprobe.Location = New System.Drawing.Point(42, 23)
        Me.txtnStichprobe.Name = "txtnStichprobe"
        Me.txtnStichprobe.Size = New System.Drawing.Size(50, 20)
        Me.txtnStichprobe.TabIndex = 1
        Me.txtnStichprobe.Text = "20"
        '
        'txtptreffer
        '
        Me.txtptreffer.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtptreffer.Location = New System.Drawing.Point(133, 22)
        Me.txtptreffer.Name = "txtptreffer"
        Me.txtptreffer.Size = New System.Drawing.Size(50, 20)
        Me.txtptreffer.TabIndex = 2
        Me.txtptreffer.Text = "0,5"
        '
        'ChkBnk
        '
        Me.ChkBnk.AutoSize = True
        Me.ChkBnk.Location = New System.Drawing.Point(17, 224)
        Me.ChkBnk.Name = "ChkBnk"
        Me.ChkBnk.Size = New System.Drawing.Size(64, 17)
        Me.ChkBnk.TabIndex = 6
        Me.ChkBnk.Text = "P(X = k)"
        Me.ChkBnk.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(9, 115)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(0, 13)
        Me.Label55.TabIndex = 4
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Blue
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 503)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(0)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProgressBar1.Size = New System.Drawing.Size(488, 12)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 203
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button26)
        Me.Panel3.Controls.Add(Me.Button25)
        Me.Panel3.Controls.Add(Me.btnVorschau)
        Me.Panel3.Controls.Add(Me.HilfeBtn)
        Me.Panel3.Controls.Add(Me.GroupBox6)
        Me.Panel3.Controls.Add(Me.UpDowndx)
        Me.Panel3.Controls.Add(Me.chkskalierbar)
        Me.Panel3.Controls.Add(Me.BtnSave)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.BtnLoad)
        Me.Panel3.Controls.Add(Me.cmdZeichnen)
        Me.Panel3.Controls.Add(Me.cmdDefault)
        Me.Panel3.Location = New System.Drawing.Point(4, 360)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(490, 140)
        Me.Panel3.TabIndex = 205
        '
        'Button26
        '
        Me.Button26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button26.Image = My.Resources.Resources.StopHS
        Me.Button26.Location = New System.Drawing.Point(435, 78)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(26, 26)
        Me.Button26.TabIndex = 254
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button25.Image = My.Resources.Resources.Zoomout
        Me.Button25.Location = New System.Drawing.Point(410, 78)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(26, 26)
        Me.Button25.TabIndex = 253
        Me.Button25.UseVisualStyleBackColor = True
        '
        'HilfeBtn
        '
        Me.HilfeBtn.Image = My.Resources.Resources.Help
        Me.HilfeBtn.Location = New System.Drawing.Point(453, 106)
        Me.HilfeBtn.Name = "HilfeBtn"
        Me.HilfeBtn.Size = New System.Drawing.Size(26, 26)
        Me.HilfeBtn.TabIndex = 244
        Me.HilfeBtn.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.chktransparent)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.txtyEinheit)
        Me.GroupBox6.Controls.Add(Me.txtxEinheit)
        Me.GroupBox6.Controls.Add(Me.txtyMax)
        Me.GroupBox6.Controls.Add(Me.txtyMin)
        Me.GroupBox6.Controls.Add(Me.txtxMax)
        Me.GroupBox6.Controls.Add(Me.txtxMin)
        Me.GroupBox6.Controls.Add(Me.chkautoscale)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(15, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(371, 100)
        Me.GroupBox6.TabIndex = 241
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = " Koordinatenfenster "
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(7, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 15)
        Me.Label26.TabIndex = 232
        Me.Label26.Text = "y - Achse"
        '
        'chktransparent
        '
        Me.chktransparent.AutoSize = True
        Me.chktransparent.Checked = True
        Me.chktransparent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chktransparent.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chktransparent.Location = New System.Drawing.Point(7, 73)
        Me.chktransparent.Name = "chktransparent"
        Me.chktransparent.Size = New System.Drawing.Size(132, 17)
        Me.chktransparent.TabIndex = 238
        Me.chktransparent.Text = "Textfelder transparent "
        Me.chktransparent.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 15)
        Me.Label25.TabIndex = 231
        Me.Label25.Text = "x - Achse"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(280, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 13)
        Me.Label30.TabIndex = 230
        Me.Label30.Text = "LE = 1 cm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(281, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(55, 13)
        Me.Label29.TabIndex = 229
        Me.Label29.Text = "LE = 1 cm"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(131, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 15)
        Me.Label28.TabIndex = 228
        Me.Label28.Text = "≤ y ≤"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(130, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 15)
        Me.Label27.TabIndex = 227
        Me.Label27.Text = "≤ x ≤"
        '
        'txtyEinheit
        '
        Me.txtyEinheit.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyEinheit.Location = New System.Drawing.Point(232, 44)
        Me.txtyEinheit.Name = "txtyEinheit"
        Me.txtyEinheit.Size = New System.Drawing.Size(43, 20)
        Me.txtyEinheit.TabIndex = 20
        Me.txtyEinheit.Text = "1"
        '
        'txtxEinheit
        '
        Me.txtxEinheit.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxEinheit.Location = New System.Drawing.Point(232, 20)
        Me.txtxEinheit.Name = "txtxEinheit"
        Me.txtxEinheit.Size = New System.Drawing.Size(43, 20)
        Me.txtxEinheit.TabIndex = 17
        Me.txtxEinheit.Text = "1"
        '
        'txtyMax
        '
        Me.txtyMax.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyMax.Location = New System.Drawing.Point(174, 44)
        Me.txtyMax.Name = "txtyMax"
        Me.txtyMax.Size = New System.Drawing.Size(50, 20)
        Me.txtyMax.TabIndex = 19
        Me.txtyMax.Text = "4"
        '
        'txtyMin
        '
        Me.txtyMin.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyMin.Location = New System.Drawing.Point(77, 44)
        Me.txtyMin.Name = "txtyMin"
        Me.txtyMin.Size = New System.Drawing.Size(50, 20)
        Me.txtyMin.TabIndex = 18
        Me.txtyMin.Text = "-4"
        '
        'txtxMax
        '
        Me.txtxMax.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxMax.Location = New System.Drawing.Point(174, 20)
        Me.txtxMax.Name = "txtxMax"
        Me.txtxMax.Size = New System.Drawing.Size(50, 20)
        Me.txtxMax.TabIndex = 16
        Me.txtxMax.Text = "4"
        '
        'txtxMin
        '
        Me.txtxMin.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxMin.Location = New System.Drawing.Point(77, 20)
        Me.txtxMin.Name = "txtxMin"
        Me.txtxMin.Size = New System.Drawing.Size(50, 20)
        Me.txtxMin.TabIndex = 15
        Me.txtxMin.Text = "-4"
        '
        'chkautoscale
        '
        Me.chkautoscale.AutoSize = True
        Me.chkautoscale.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkautoscale.Location = New System.Drawing.Point(184, 72)
        Me.chkautoscale.Name = "chkautoscale"
        Me.chkautoscale.Size = New System.Drawing.Size(142, 17)
        Me.chkautoscale.TabIndex = 226
        Me.chkautoscale.Text = "automatische Skalierung"
        Me.chkautoscale.UseVisualStyleBackColor = True
        '
        'chkskalierbar
        '
        Me.chkskalierbar.AutoSize = True
        Me.chkskalierbar.Checked = True
        Me.chkskalierbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkskalierbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkskalierbar.Location = New System.Drawing.Point(23, 112)
        Me.chkskalierbar.Name = "chkskalierbar"
        Me.chkskalierbar.Size = New System.Drawing.Size(108, 17)
        Me.chkskalierbar.TabIndex = 240
        Me.chkskalierbar.Text = "skalierbare Grafik"
        Me.chkskalierbar.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Image = My.Resources.Resources.SaveFileDialog
        Me.BtnSave.Location = New System.Drawing.Point(428, 106)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(26, 26)
        Me.BtnSave.TabIndex = 243
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        Me.BtnLoad.Image = My.Resources.Resources.FileOpen
        Me.BtnLoad.Location = New System.Drawing.Point(403, 106)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(26, 26)
        Me.BtnLoad.TabIndex = 242
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'cmdZeichnen
        '
        Me.cmdZeichnen.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdZeichnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZeichnen.Location = New System.Drawing.Point(392, 29)
        Me.cmdZeichnen.Name = "cmdZeichnen"
        Me.cmdZeichnen.Size = New System.Drawing.Size(90, 26)
        Me.cmdZeichnen.TabIndex = 237
        Me.cmdZeichnen.Text = "Zeichnen"
        Me.cmdZeichnen.UseVisualStyleBackColor = False
        '
        'cmdDefault
        '
        Me.cmdDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefault.Location = New System.Drawing.Point(392, 53)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(90, 26)
        Me.cmdDefault.TabIndex = 239
        Me.cmdDefault.Text = "Defaultwerte"
        Me.cmdDefault.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FloralWhite
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(502, 14)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(500, 500)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 206
        Me.PictureBox5.TabStop = False
        '
        'TurboPlot
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "TurboPlot"
        Me.Size = New System.Drawing.Size(1010, 524)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.MarkierungstrichLaenge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Gitterlinienbreite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Achsenlinienbreite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.UpDowndx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.spnwTransparenz2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.spnwTransparenz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents chksy1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chky1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chksy2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chky2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chksy5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chky5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chksyall As System.Windows.Forms.CheckBox
    Friend WithEvents Chkyall As System.Windows.Forms.CheckBox
    Friend WithEvents Chksx1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chksx2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chksx5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chkxall As System.Windows.Forms.CheckBox
    Friend WithEvents Chksxall As System.Windows.Forms.CheckBox
    Friend WithEvents Chkx5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chkx1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chkx2 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtyBeschriftung As System.Windows.Forms.TextBox
    Friend WithEvents txtxBeschriftung As System.Windows.Forms.TextBox
    Friend WithEvents chkyA As System.Windows.Forms.CheckBox
    Friend WithEvents chkxA As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents KStil1 As System.Windows.Forms.RadioButton
    Friend WithEvents KStil4 As System.Windows.Forms.RadioButton
    Friend WithEvents KStil3 As System.Windows.Forms.RadioButton
    Friend WithEvents KStil2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cmdKaestchenfarbe As System.Windows.Forms.Button
    Friend WithEvents Gitterlinienbreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cmdAchsenfarbe As System.Windows.Forms.Button
    Friend WithEvents Achsenlinienbreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAchsen As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtFkt4 As System.Windows.Forms.TextBox
    Friend WithEvents txtKonstC As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdfkt7 As System.Windows.Forms.Button
    Friend WithEvents cmdfkt6 As System.Windows.Forms.Button
    Friend WithEvents cmdfkt4 As System.Windows.Forms.Button
    Friend WithEvents cmdfkt3 As System.Windows.Forms.Button
    Friend WithEvents cmdfkt2 As System.Windows.Forms.Button
    Friend WithEvents cmdfkt1 As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents cmdpfkt As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents txtdp As System.Windows.Forms.TextBox
    Friend WithEvents txtp2 As System.Windows.Forms.TextBox
    Friend WithEvents txtp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtpfkt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtpfkt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ywertMess As System.Windows.Forms.TextBox
    Friend WithEvents xwertMess As System.Windows.Forms.TextBox
    Friend WithEvents yWertetabelle As System.Windows.Forms.ListBox
    Friend WithEvents xWertetabelle As System.Windows.Forms.ListBox
    Friend WithEvents ListPunktBreite As System.Windows.Forms.ListBox
    Friend WithEvents ListPunktArt As System.Windows.Forms.ListBox
    Friend WithEvents ListPunktfarbe As System.Windows.Forms.ListBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chktransparent As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtyEinheit As System.Windows.Forms.TextBox
    Friend WithEvents txtxEinheit As System.Windows.Forms.TextBox
    Friend WithEvents txtyMax As System.Windows.Forms.TextBox
    Friend WithEvents txtyMin As System.Windows.Forms.TextBox
    Friend WithEvents txtxMax As TextBox
    Friend WithEvents txtxMin As TextBox
    Friend WithEvents chkautoscale As CheckBox
    Friend WithEvents chkskalierbar As CheckBox
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnLoad As Button
    Friend WithEvents cmdZeichnen As Button
    Friend WithEvents cmdDefault As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents HilfeBtn As Button
    Friend WithEvents txtnbis As TextBox
    Friend WithEvents txtnvon As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents txtan As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents cmdnPunkt As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents cmdMesspunktfarbe As Button
    Friend WithEvents txtFkt5 As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents cmdfkt5 As Button
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents MarkierungstrichLaenge As NumericUpDown
    Friend WithEvents Label43 As Label
    Friend WithEvents ListPunktGroesse As ListBox
    Friend WithEvents ChkG7 As CheckBox
    Friend WithEvents ChkG6 As CheckBox
    Friend WithEvents ChkG5 As CheckBox
    Friend WithEvents ChkG4 As CheckBox
    Friend WithEvents ChkG3 As CheckBox
    Friend WithEvents ChkG2 As CheckBox
    Friend WithEvents ChkG1 As CheckBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Label55 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents label48 As Label
    Friend WithEvents txtptreffer As TextBox
    Friend WithEvents txtnStichprobe As TextBox
    Friend WithEvents txtk2 As TextBox
    Friend WithEvents txtk1 As TextBox
    Friend WithEvents ChkCnk As CheckBox
    Friend WithEvents ChkBnk As CheckBox
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents cmdfuellfarbe3 As Button
    Friend WithEvents cmdfuellfarbe2 As Button

End Class
