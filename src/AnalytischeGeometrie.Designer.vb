Partial Class AnalytischeGeometrie
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnalytischeGeometrie))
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
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MarkierungstrichLaenge = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Heftdarstellung = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Chksx1 = New System.Windows.Forms.CheckBox()
        Me.Chkxall = New System.Windows.Forms.CheckBox()
        Me.Chksxall = New System.Windows.Forms.CheckBox()
        Me.Chkx1 = New System.Windows.Forms.CheckBox()
        Me.Chknx3Achse = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cmdFont = New System.Windows.Forms.Button()
        Me.chktransparent = New System.Windows.Forms.CheckBox()
        Me.Chknx2Achse = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.KStil1 = New System.Windows.Forms.RadioButton()
        Me.KStil4 = New System.Windows.Forms.RadioButton()
        Me.KStil3 = New System.Windows.Forms.RadioButton()
        Me.KStil2 = New System.Windows.Forms.RadioButton()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmdKaestchenfarbe = New System.Windows.Forms.Button()
        Me.Gitterlinienbreite = New System.Windows.Forms.NumericUpDown()
        Me.chknx1Achse = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.optPfeil1 = New System.Windows.Forms.RadioButton()
        Me.optPfeil2 = New System.Windows.Forms.RadioButton()
        Me.optPfeil4 = New System.Windows.Forms.RadioButton()
        Me.optPfeil3 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmdAchsenfarbe = New System.Windows.Forms.Button()
        Me.Achsenlinienbreite = New System.Windows.Forms.NumericUpDown()
        Me.chkAchsen = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtAchsen = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtx1Einheit = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtx3Einheit = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtx2Einheit = New System.Windows.Forms.TextBox()
        Me.txtxMin = New System.Windows.Forms.TextBox()
        Me.txtxMax = New System.Windows.Forms.TextBox()
        Me.txtyMin = New System.Windows.Forms.TextBox()
        Me.txtyMax = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtr2 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtr1 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.txtq1 = New System.Windows.Forms.TextBox()
        Me.txtq3 = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtq2 = New System.Windows.Forms.TextBox()
        Me.txtw2 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtw1 = New System.Windows.Forms.TextBox()
        Me.txtw3 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtt2 = New System.Windows.Forms.TextBox()
        Me.txtt1 = New System.Windows.Forms.TextBox()
        Me.txts2 = New System.Windows.Forms.TextBox()
        Me.txts1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtv3 = New System.Windows.Forms.TextBox()
        Me.txtv2 = New System.Windows.Forms.TextBox()
        Me.txtv1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtu3 = New System.Windows.Forms.TextBox()
        Me.txtu2 = New System.Windows.Forms.TextBox()
        Me.txtu1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtp3 = New System.Windows.Forms.TextBox()
        Me.txtp2 = New System.Windows.Forms.TextBox()
        Me.txtp1 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.txtKoeffD = New System.Windows.Forms.TextBox()
        Me.txtKoeffC = New System.Windows.Forms.TextBox()
        Me.txtKoeffB = New System.Windows.Forms.TextBox()
        Me.txtKoeffA = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ListPunktBreite = New System.Windows.Forms.ListBox()
        Me.ListPunktArt = New System.Windows.Forms.ListBox()
        Me.ListTransparenz = New System.Windows.Forms.ListBox()
        Me.Groupbox5 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.btnPunktauf = New System.Windows.Forms.Button()
        Me.btnPunktab = New System.Windows.Forms.Button()
        Me.PunktName = New System.Windows.Forms.TextBox()
        Me.Punktliste = New System.Windows.Forms.ListBox()
        Me.x3str = New System.Windows.Forms.TextBox()
        Me.x2str = New System.Windows.Forms.TextBox()
        Me.x1str = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.cmdDel = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblBreite = New System.Windows.Forms.Label()
        Me.ListPunktfarbe = New System.Windows.Forms.ListBox()
        Me.ListLinienArt = New System.Windows.Forms.ListBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.ListPunktGroesse = New System.Windows.Forms.ListBox()
        Me.ListVektorPfeile = New System.Windows.Forms.ListBox()
        Me.btnAb = New System.Windows.Forms.Button()
        Me.BtnAuf = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Polygonliste = New System.Windows.Forms.ListBox()
        Me.txtPolygonStr = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ListLinienBreite = New System.Windows.Forms.ListBox()
        Me.ListFuellFarbe = New System.Windows.Forms.ListBox()
        Me.ListRandFarbe = New System.Windows.Forms.ListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.chkskalierbar = New System.Windows.Forms.CheckBox()
        Me.chkGruppierung = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.chkautoscale = New System.Windows.Forms.CheckBox()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.maxx1lbl = New System.Windows.Forms.Label()
        Me.minx1lbl = New System.Windows.Forms.Label()
        Me.x3lbl = New System.Windows.Forms.Label()
        Me.x2lbl = New System.Windows.Forms.Label()
        Me.x1lbl = New System.Windows.Forms.Label()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.MarkierungstrichLaenge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Gitterlinienbreite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Achsenlinienbreite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Groupbox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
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
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Blue
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 516)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(0)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(657, 12)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 224
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.Heftdarstellung)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Chknx3Achse)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.Chknx2Achse)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.chknx1Achse)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(662, 380)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Koordinatensystem und Grafik"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.MarkierungstrichLaenge)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Location = New System.Drawing.Point(159, 296)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(181, 47)
        Me.GroupBox6.TabIndex = 228
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = " Markierungsstriche "
        '
        'MarkierungstrichLaenge
        '
        Me.MarkierungstrichLaenge.Location = New System.Drawing.Point(51, 19)
        Me.MarkierungstrichLaenge.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.MarkierungstrichLaenge.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MarkierungstrichLaenge.Name = "MarkierungstrichLaenge"
        Me.MarkierungstrichLaenge.Size = New System.Drawing.Size(33, 19)
        Me.MarkierungstrichLaenge.TabIndex = 224
        Me.MarkierungstrichLaenge.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(14, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 13)
        Me.Label23.TabIndex = 227
        Me.Label23.Text = "Länge"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(89, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 12)
        Me.Label21.TabIndex = 225
        Me.Label21.Text = "Pt"
        '
        'Heftdarstellung
        '
        Me.Heftdarstellung.AutoSize = True
        Me.Heftdarstellung.Location = New System.Drawing.Point(14, 313)
        Me.Heftdarstellung.Name = "Heftdarstellung"
        Me.Heftdarstellung.Size = New System.Drawing.Size(91, 16)
        Me.Heftdarstellung.TabIndex = 223
        Me.Heftdarstellung.Text = "Heftdarstellung"
        Me.Heftdarstellung.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Chksx1)
        Me.GroupBox1.Controls.Add(Me.Chkxall)
        Me.GroupBox1.Controls.Add(Me.Chksxall)
        Me.GroupBox1.Controls.Add(Me.Chkx1)
        Me.GroupBox1.Location = New System.Drawing.Point(392, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 78)
        Me.GroupBox1.TabIndex = 222
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Skalierung und Beschriftung"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 224
        Me.Label5.Text = "Beschriftung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 223
        Me.Label4.Text = "Skalierung"
        '
        'Chksx1
        '
        Me.Chksx1.AutoSize = True
        Me.Chksx1.Checked = True
        Me.Chksx1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksx1.FlatAppearance.BorderSize = 0
        Me.Chksx1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksx1.Location = New System.Drawing.Point(81, 48)
        Me.Chksx1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksx1.Name = "Chksx1"
        Me.Chksx1.Size = New System.Drawing.Size(54, 16)
        Me.Chksx1.TabIndex = 216
        Me.Chksx1.Text = "Einheit"
        Me.Chksx1.UseVisualStyleBackColor = True
        '
        'Chkxall
        '
        Me.Chkxall.AutoSize = True
        Me.Chkxall.BackColor = System.Drawing.SystemColors.Control
        Me.Chkxall.FlatAppearance.BorderSize = 0
        Me.Chkxall.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chkxall.Location = New System.Drawing.Point(149, 23)
        Me.Chkxall.Margin = New System.Windows.Forms.Padding(0)
        Me.Chkxall.Name = "Chkxall"
        Me.Chkxall.Size = New System.Drawing.Size(38, 16)
        Me.Chkxall.TabIndex = 219
        Me.Chkxall.Text = "alle"
        Me.Chkxall.UseVisualStyleBackColor = False
        '
        'Chksxall
        '
        Me.Chksxall.AutoSize = True
        Me.Chksxall.BackColor = System.Drawing.SystemColors.Control
        Me.Chksxall.FlatAppearance.BorderSize = 0
        Me.Chksxall.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chksxall.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chksxall.Location = New System.Drawing.Point(149, 48)
        Me.Chksxall.Margin = New System.Windows.Forms.Padding(0)
        Me.Chksxall.Name = "Chksxall"
        Me.Chksxall.Size = New System.Drawing.Size(38, 16)
        Me.Chksxall.TabIndex = 217
        Me.Chksxall.Text = "alle"
        Me.Chksxall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chksxall.UseVisualStyleBackColor = False
        '
        'Chkx1
        '
        Me.Chkx1.AutoSize = True
        Me.Chkx1.Checked = True
        Me.Chkx1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkx1.FlatAppearance.BorderSize = 0
        Me.Chkx1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Chkx1.Location = New System.Drawing.Point(81, 23)
        Me.Chkx1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chkx1.Name = "Chkx1"
        Me.Chkx1.Size = New System.Drawing.Size(54, 16)
        Me.Chkx1.TabIndex = 218
        Me.Chkx1.Text = "Einheit"
        Me.Chkx1.UseVisualStyleBackColor = True
        '
        'Chknx3Achse
        '
        Me.Chknx3Achse.AutoSize = True
        Me.Chknx3Achse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chknx3Achse.Location = New System.Drawing.Point(115, 199)
        Me.Chknx3Achse.Name = "Chknx3Achse"
        Me.Chknx3Achse.Size = New System.Drawing.Size(12, 11)
        Me.Chknx3Achse.TabIndex = 42
        Me.Chknx3Achse.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cmdFont)
        Me.GroupBox10.Controls.Add(Me.chktransparent)
        Me.GroupBox10.Location = New System.Drawing.Point(392, 296)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(220, 78)
        Me.GroupBox10.TabIndex = 221
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = " Schriftart "
        '
        'cmdFont
        '
        Me.cmdFont.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont.Location = New System.Drawing.Point(19, 16)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(181, 29)
        Me.cmdFont.TabIndex = 49
        Me.cmdFont.Text = "Schrift"
        Me.cmdFont.UseVisualStyleBackColor = True
        '
        'chktransparent
        '
        Me.chktransparent.AutoSize = True
        Me.chktransparent.Location = New System.Drawing.Point(51, 51)
        Me.chktransparent.Name = "chktransparent"
        Me.chktransparent.Size = New System.Drawing.Size(122, 16)
        Me.chktransparent.TabIndex = 42
        Me.chktransparent.Text = "Textfelder transparent"
        Me.chktransparent.UseVisualStyleBackColor = True
        '
        'Chknx2Achse
        '
        Me.Chknx2Achse.AutoSize = True
        Me.Chknx2Achse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chknx2Achse.Location = New System.Drawing.Point(86, 167)
        Me.Chknx2Achse.Name = "Chknx2Achse"
        Me.Chknx2Achse.Size = New System.Drawing.Size(12, 11)
        Me.Chknx2Achse.TabIndex = 41
        Me.Chknx2Achse.UseVisualStyleBackColor = True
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
        Me.GroupBox3.Location = New System.Drawing.Point(392, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(220, 100)
        Me.GroupBox3.TabIndex = 220
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Gitterlinien "
        '
        'KStil1
        '
        Me.KStil1.AutoSize = True
        Me.KStil1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KStil1.Location = New System.Drawing.Point(12, 50)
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
        Me.KStil4.Location = New System.Drawing.Point(125, 46)
        Me.KStil4.Name = "KStil4"
        Me.KStil4.Size = New System.Drawing.Size(80, 20)
        Me.KStil4.TabIndex = 42
        Me.KStil4.Text = ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020) & ChrW(&HF0D7) & ChrW(&HF020)
        Me.KStil4.UseVisualStyleBackColor = True
        '
        'KStil3
        '
        Me.KStil3.AutoSize = True
        Me.KStil3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.KStil3.Location = New System.Drawing.Point(125, 69)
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
        Me.KStil2.Location = New System.Drawing.Point(12, 70)
        Me.KStil2.Name = "KStil2"
        Me.KStil2.Size = New System.Drawing.Size(78, 20)
        Me.KStil2.TabIndex = 40
        Me.KStil2.TabStop = True
        Me.KStil2.Text = ChrW(&HF0BE) & ChrW(&HF0BE) & ChrW(&HF0BE) & ChrW(&HF0BE)
        Me.KStil2.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(71, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(14, 12)
        Me.Label52.TabIndex = 36
        Me.Label52.Text = "Pt"
        '
        'cmdKaestchenfarbe
        '
        Me.cmdKaestchenfarbe.BackColor = System.Drawing.Color.Silver
        Me.cmdKaestchenfarbe.Location = New System.Drawing.Point(123, 21)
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
        Me.Gitterlinienbreite.Size = New System.Drawing.Size(49, 19)
        Me.Gitterlinienbreite.TabIndex = 34
        Me.Gitterlinienbreite.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chknx1Achse
        '
        Me.chknx1Achse.AutoSize = True
        Me.chknx1Achse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chknx1Achse.Location = New System.Drawing.Point(144, 142)
        Me.chknx1Achse.Name = "chknx1Achse"
        Me.chknx1Achse.Size = New System.Drawing.Size(12, 11)
        Me.chknx1Achse.TabIndex = 40
        Me.chknx1Achse.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.optPfeil1)
        Me.GroupBox2.Controls.Add(Me.optPfeil2)
        Me.GroupBox2.Controls.Add(Me.optPfeil4)
        Me.GroupBox2.Controls.Add(Me.optPfeil3)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.cmdAchsenfarbe)
        Me.GroupBox2.Controls.Add(Me.Achsenlinienbreite)
        Me.GroupBox2.Controls.Add(Me.chkAchsen)
        Me.GroupBox2.Location = New System.Drawing.Point(392, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(220, 96)
        Me.GroupBox2.TabIndex = 215
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Achsen "
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = CType(resources.GetObject("PictureBox3.ErrorImage"), System.Drawing.Image)
        Me.PictureBox3.Image = My.Resources.Resources.Pfeil2
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(40, 68)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 17)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 45
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Pfeil3
        Me.PictureBox1.Location = New System.Drawing.Point(150, 70)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Pfeil1
        Me.PictureBox4.Location = New System.Drawing.Point(149, 43)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 17)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 43
        Me.PictureBox4.TabStop = False
        '
        'optPfeil1
        '
        Me.optPfeil1.AutoSize = True
        Me.optPfeil1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPfeil1.Location = New System.Drawing.Point(16, 44)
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
        Me.optPfeil2.Location = New System.Drawing.Point(125, 72)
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
        Me.optPfeil4.Location = New System.Drawing.Point(17, 70)
        Me.optPfeil4.Name = "optPfeil4"
        Me.optPfeil4.Size = New System.Drawing.Size(14, 13)
        Me.optPfeil4.TabIndex = 39
        '
        'optPfeil3
        '
        Me.optPfeil3.AutoSize = True
        Me.optPfeil3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPfeil3.Location = New System.Drawing.Point(125, 44)
        Me.optPfeil3.Name = "optPfeil3"
        Me.optPfeil3.Size = New System.Drawing.Size(14, 13)
        Me.optPfeil3.TabIndex = 36
        Me.optPfeil3.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(70, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(14, 12)
        Me.Label51.TabIndex = 35
        Me.Label51.Text = "Pt"
        '
        'cmdAchsenfarbe
        '
        Me.cmdAchsenfarbe.BackColor = System.Drawing.Color.Black
        Me.cmdAchsenfarbe.Location = New System.Drawing.Point(93, 17)
        Me.cmdAchsenfarbe.Name = "cmdAchsenfarbe"
        Me.cmdAchsenfarbe.Size = New System.Drawing.Size(16, 16)
        Me.cmdAchsenfarbe.TabIndex = 34
        Me.cmdAchsenfarbe.UseVisualStyleBackColor = False
        '
        'Achsenlinienbreite
        '
        Me.Achsenlinienbreite.DecimalPlaces = 2
        Me.Achsenlinienbreite.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Achsenlinienbreite.Location = New System.Drawing.Point(16, 17)
        Me.Achsenlinienbreite.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.Achsenlinienbreite.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Achsenlinienbreite.Name = "Achsenlinienbreite"
        Me.Achsenlinienbreite.Size = New System.Drawing.Size(49, 19)
        Me.Achsenlinienbreite.TabIndex = 33
        Me.Achsenlinienbreite.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkAchsen
        '
        Me.chkAchsen.AutoSize = True
        Me.chkAchsen.Location = New System.Drawing.Point(125, 18)
        Me.chkAchsen.Name = "chkAchsen"
        Me.chkAchsen.Size = New System.Drawing.Size(48, 16)
        Me.chkAchsen.TabIndex = 32
        Me.chkAchsen.Text = "keine"
        Me.chkAchsen.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 210
        Me.Label8.Text = "Koordinatenfenster"
        '
        'PictureBox2
        '
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.Image = My.Resources.Resources.Koordsystem2
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(7, 11)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(335, 279)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 201
        Me.PictureBox2.TabStop = False
        '
        'BtAchsen
        '
        Me.BtAchsen.Location = New System.Drawing.Point(7, 18)
        Me.BtAchsen.Name = "BtAchsen"
        Me.BtAchsen.Size = New System.Drawing.Size(72, 24)
        Me.BtAchsen.TabIndex = 228
        Me.BtAchsen.Text = "x1 - Achse"
        Me.BtAchsen.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 13)
        Me.Label19.TabIndex = 227
        Me.Label19.Text = "x3 - Achse"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(13, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 226
        Me.Label18.Text = "x2 - Achse"
        '
        'txtx1Einheit
        '
        Me.txtx1Einheit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtx1Einheit.Location = New System.Drawing.Point(251, 17)
        Me.txtx1Einheit.Name = "txtx1Einheit"
        Me.txtx1Einheit.Size = New System.Drawing.Size(40, 21)
        Me.txtx1Einheit.TabIndex = 224
        Me.txtx1Einheit.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(300, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 223
        Me.Label6.Text = "LE = 1 cm"
        '
        'txtx3Einheit
        '
        Me.txtx3Einheit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtx3Einheit.Location = New System.Drawing.Point(251, 69)
        Me.txtx3Einheit.Name = "txtx3Einheit"
        Me.txtx3Einheit.Size = New System.Drawing.Size(40, 21)
        Me.txtx3Einheit.TabIndex = 208
        Me.txtx3Einheit.Text = "1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(300, 74)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(54, 13)
        Me.Label30.TabIndex = 209
        Me.Label30.Text = "LE = 1 cm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(300, 47)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 13)
        Me.Label29.TabIndex = 211
        Me.Label29.Text = "LE = 1 cm"
        '
        'txtx2Einheit
        '
        Me.txtx2Einheit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtx2Einheit.Location = New System.Drawing.Point(251, 42)
        Me.txtx2Einheit.Name = "txtx2Einheit"
        Me.txtx2Einheit.Size = New System.Drawing.Size(40, 21)
        Me.txtx2Einheit.TabIndex = 212
        Me.txtx2Einheit.Text = "1"
        '
        'txtxMin
        '
        Me.txtxMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxMin.Location = New System.Drawing.Point(106, 41)
        Me.txtxMin.Name = "txtxMin"
        Me.txtxMin.Size = New System.Drawing.Size(38, 21)
        Me.txtxMin.TabIndex = 203
        Me.txtxMin.Text = "-4"
        '
        'txtxMax
        '
        Me.txtxMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtxMax.Location = New System.Drawing.Point(205, 42)
        Me.txtxMax.Name = "txtxMax"
        Me.txtxMax.Size = New System.Drawing.Size(40, 21)
        Me.txtxMax.TabIndex = 204
        Me.txtxMax.Text = "6"
        '
        'txtyMin
        '
        Me.txtyMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyMin.Location = New System.Drawing.Point(107, 69)
        Me.txtyMin.Name = "txtyMin"
        Me.txtyMin.Size = New System.Drawing.Size(37, 21)
        Me.txtyMin.TabIndex = 205
        Me.txtyMin.Text = "-4"
        '
        'txtyMax
        '
        Me.txtyMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyMax.Location = New System.Drawing.Point(205, 69)
        Me.txtyMax.Name = "txtyMax"
        Me.txtyMax.Size = New System.Drawing.Size(40, 21)
        Me.txtyMax.TabIndex = 206
        Me.txtyMax.Text = "6"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.ListPunktBreite)
        Me.TabPage1.Controls.Add(Me.ListPunktArt)
        Me.TabPage1.Controls.Add(Me.ListTransparenz)
        Me.TabPage1.Controls.Add(Me.Groupbox5)
        Me.TabPage1.Controls.Add(Me.ListPunktfarbe)
        Me.TabPage1.Controls.Add(Me.ListLinienArt)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.ListLinienBreite)
        Me.TabPage1.Controls.Add(Me.ListFuellFarbe)
        Me.TabPage1.Controls.Add(Me.ListRandFarbe)
        Me.TabPage1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(662, 380)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Punkte P(x1|x2|x3)  und  Objekteingabe"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.Button20)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.txtr2)
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.txtr1)
        Me.GroupBox9.Controls.Add(Me.Label47)
        Me.GroupBox9.Controls.Add(Me.Button21)
        Me.GroupBox9.Controls.Add(Me.txtq1)
        Me.GroupBox9.Controls.Add(Me.txtq3)
        Me.GroupBox9.Controls.Add(Me.Button22)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.txtq2)
        Me.GroupBox9.Controls.Add(Me.txtw2)
        Me.GroupBox9.Controls.Add(Me.Label42)
        Me.GroupBox9.Controls.Add(Me.txtw1)
        Me.GroupBox9.Controls.Add(Me.txtw3)
        Me.GroupBox9.Controls.Add(Me.Label41)
        Me.GroupBox9.Controls.Add(Me.Label54)
        Me.GroupBox9.Controls.Add(Me.Label53)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Location = New System.Drawing.Point(382, 259)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(271, 114)
        Me.GroupBox9.TabIndex = 245
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = " Gerade "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(134, 90)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 13)
        Me.Label20.TabIndex = 293
        Me.Label20.Text = "≤ s ≤"
        '
        'Button20
        '
        Me.Button20.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button20.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button20.Image = CType(resources.GetObject("Button20.Image"), System.Drawing.Image)
        Me.Button20.Location = New System.Drawing.Point(194, 16)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(28, 28)
        Me.Button20.TabIndex = 290
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(102, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(23, 13)
        Me.Label49.TabIndex = 278
        Me.Label49.Text = "+ s"
        '
        'txtr2
        '
        Me.txtr2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtr2.Location = New System.Drawing.Point(169, 87)
        Me.txtr2.Name = "txtr2"
        Me.txtr2.Size = New System.Drawing.Size(40, 20)
        Me.txtr2.TabIndex = 288
        Me.txtr2.Text = "2"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(102, 62)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 13)
        Me.Label48.TabIndex = 279
        Me.Label48.Text = "+ s"
        '
        'txtr1
        '
        Me.txtr1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtr1.Location = New System.Drawing.Point(87, 87)
        Me.txtr1.Name = "txtr1"
        Me.txtr1.Size = New System.Drawing.Size(40, 20)
        Me.txtr1.TabIndex = 287
        Me.txtr1.Text = "-1"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(102, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(23, 13)
        Me.Label47.TabIndex = 280
        Me.Label47.Text = "+ s"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(244, 22)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(16, 16)
        Me.Button21.TabIndex = 292
        Me.Button21.UseVisualStyleBackColor = True
        '
        'txtq1
        '
        Me.txtq1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtq1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtq1.Location = New System.Drawing.Point(54, 16)
        Me.txtq1.MaxLength = 5
        Me.txtq1.Name = "txtq1"
        Me.txtq1.Size = New System.Drawing.Size(40, 20)
        Me.txtq1.TabIndex = 269
        '
        'txtq3
        '
        Me.txtq3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtq3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtq3.Location = New System.Drawing.Point(54, 60)
        Me.txtq3.MaxLength = 5
        Me.txtq3.Name = "txtq3"
        Me.txtq3.Size = New System.Drawing.Size(40, 20)
        Me.txtq3.TabIndex = 271
        '
        'Button22
        '
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button22.Location = New System.Drawing.Point(225, 22)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(16, 16)
        Me.Button22.TabIndex = 291
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(25, 25)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 284
        Me.Label43.Text = "1"
        '
        'txtq2
        '
        Me.txtq2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtq2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtq2.Location = New System.Drawing.Point(54, 38)
        Me.txtq2.MaxLength = 5
        Me.txtq2.Name = "txtq2"
        Me.txtq2.Size = New System.Drawing.Size(40, 20)
        Me.txtq2.TabIndex = 270
        '
        'txtw2
        '
        Me.txtw2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtw2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtw2.Location = New System.Drawing.Point(131, 38)
        Me.txtw2.MaxLength = 5
        Me.txtw2.Name = "txtw2"
        Me.txtw2.Size = New System.Drawing.Size(40, 20)
        Me.txtw2.TabIndex = 276
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(25, 69)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 285
        Me.Label42.Text = "3"
        '
        'txtw1
        '
        Me.txtw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtw1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtw1.Location = New System.Drawing.Point(131, 16)
        Me.txtw1.MaxLength = 5
        Me.txtw1.Name = "txtw1"
        Me.txtw1.Size = New System.Drawing.Size(40, 20)
        Me.txtw1.TabIndex = 275
        '
        'txtw3
        '
        Me.txtw3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtw3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtw3.Location = New System.Drawing.Point(131, 60)
        Me.txtw3.MaxLength = 5
        Me.txtw3.Name = "txtw3"
        Me.txtw3.Size = New System.Drawing.Size(40, 20)
        Me.txtw3.TabIndex = 277
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(25, 47)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 286
        Me.Label41.Text = "2"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(13, 20)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 13)
        Me.Label54.TabIndex = 272
        Me.Label54.Text = "x     ="
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(13, 64)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 13)
        Me.Label53.TabIndex = 273
        Me.Label53.Text = "x     ="
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(13, 42)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 13)
        Me.Label50.TabIndex = 274
        Me.Label50.Text = "x     ="
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Button23)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Button18)
        Me.GroupBox7.Controls.Add(Me.Button19)
        Me.GroupBox7.Controls.Add(Me.Button17)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.txtt2)
        Me.GroupBox7.Controls.Add(Me.txtt1)
        Me.GroupBox7.Controls.Add(Me.txts2)
        Me.GroupBox7.Controls.Add(Me.txts1)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.txtv3)
        Me.GroupBox7.Controls.Add(Me.txtv2)
        Me.GroupBox7.Controls.Add(Me.txtv1)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.txtu3)
        Me.GroupBox7.Controls.Add(Me.txtu2)
        Me.GroupBox7.Controls.Add(Me.txtu1)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.txtp3)
        Me.GroupBox7.Controls.Add(Me.txtp2)
        Me.GroupBox7.Controls.Add(Me.txtp1)
        Me.GroupBox7.Controls.Add(Me.Button13)
        Me.GroupBox7.Controls.Add(Me.Button12)
        Me.GroupBox7.Controls.Add(Me.Button11)
        Me.GroupBox7.Controls.Add(Me.txtKoeffD)
        Me.GroupBox7.Controls.Add(Me.txtKoeffC)
        Me.GroupBox7.Controls.Add(Me.txtKoeffB)
        Me.GroupBox7.Controls.Add(Me.txtKoeffA)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Location = New System.Drawing.Point(382, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(271, 251)
        Me.GroupBox7.TabIndex = 270
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ebenen"
        '
        'Button23
        '
        Me.Button23.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(9, 108)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(101, 21)
        Me.Button23.TabIndex = 286
        Me.Button23.Text = "->  Koord."
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 13)
        Me.Label16.TabIndex = 285
        Me.Label16.Text = "Koordinatengleichung"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(200, 63)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 281
        Me.Label40.Text = "3"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(128, 62)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 280
        Me.Label37.Text = "2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 92)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 13)
        Me.Label24.TabIndex = 278
        Me.Label24.Text = "Parametergleichung"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(173, 96)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(16, 16)
        Me.Button18.TabIndex = 276
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button19.Location = New System.Drawing.Point(154, 96)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(16, 16)
        Me.Button19.TabIndex = 275
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button17.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(124, 89)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(28, 28)
        Me.Button17.TabIndex = 270
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(136, 229)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 13)
        Me.Label38.TabIndex = 269
        Me.Label38.Text = "≤ t ≤"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(137, 208)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(34, 13)
        Me.Label39.TabIndex = 268
        Me.Label39.Text = "≤ s ≤"
        '
        'txtt2
        '
        Me.txtt2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtt2.Location = New System.Drawing.Point(175, 227)
        Me.txtt2.Name = "txtt2"
        Me.txtt2.Size = New System.Drawing.Size(40, 20)
        Me.txtt2.TabIndex = 266
        Me.txtt2.Text = "2"
        '
        'txtt1
        '
        Me.txtt1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtt1.Location = New System.Drawing.Point(88, 226)
        Me.txtt1.Name = "txtt1"
        Me.txtt1.Size = New System.Drawing.Size(40, 20)
        Me.txtt1.TabIndex = 265
        Me.txtt1.Text = "-1"
        '
        'txts2
        '
        Me.txts2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txts2.Location = New System.Drawing.Point(175, 204)
        Me.txts2.Name = "txts2"
        Me.txts2.Size = New System.Drawing.Size(40, 20)
        Me.txts2.TabIndex = 263
        Me.txts2.Text = "2"
        '
        'txts1
        '
        Me.txts1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txts1.Location = New System.Drawing.Point(88, 204)
        Me.txts1.Name = "txts1"
        Me.txts1.Size = New System.Drawing.Size(40, 20)
        Me.txts1.TabIndex = 262
        Me.txts1.Text = "-1"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(29, 165)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 261
        Me.Label33.Text = "2"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(29, 187)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 260
        Me.Label34.Text = "3"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(29, 144)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 259
        Me.Label35.Text = "1"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(180, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 13)
        Me.Label27.TabIndex = 258
        Me.Label27.Text = "+ t"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(180, 182)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(22, 13)
        Me.Label28.TabIndex = 257
        Me.Label28.Text = "+ t"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(180, 139)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 13)
        Me.Label31.TabIndex = 256
        Me.Label31.Text = "+ t"
        '
        'txtv3
        '
        Me.txtv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtv3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtv3.Location = New System.Drawing.Point(205, 178)
        Me.txtv3.MaxLength = 5
        Me.txtv3.Name = "txtv3"
        Me.txtv3.Size = New System.Drawing.Size(40, 20)
        Me.txtv3.TabIndex = 255
        '
        'txtv2
        '
        Me.txtv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtv2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtv2.Location = New System.Drawing.Point(205, 156)
        Me.txtv2.MaxLength = 5
        Me.txtv2.Name = "txtv2"
        Me.txtv2.Size = New System.Drawing.Size(40, 20)
        Me.txtv2.TabIndex = 254
        '
        'txtv1
        '
        Me.txtv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtv1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtv1.Location = New System.Drawing.Point(205, 134)
        Me.txtv1.MaxLength = 5
        Me.txtv1.Name = "txtv1"
        Me.txtv1.Size = New System.Drawing.Size(40, 20)
        Me.txtv1.TabIndex = 253
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(107, 160)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 13)
        Me.Label22.TabIndex = 252
        Me.Label22.Text = "+ s"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(107, 182)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 13)
        Me.Label25.TabIndex = 251
        Me.Label25.Text = "+ s"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(107, 139)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 13)
        Me.Label26.TabIndex = 250
        Me.Label26.Text = "+ s"
        '
        'txtu3
        '
        Me.txtu3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtu3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtu3.Location = New System.Drawing.Point(132, 178)
        Me.txtu3.MaxLength = 5
        Me.txtu3.Name = "txtu3"
        Me.txtu3.Size = New System.Drawing.Size(40, 20)
        Me.txtu3.TabIndex = 249
        '
        'txtu2
        '
        Me.txtu2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtu2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtu2.Location = New System.Drawing.Point(132, 156)
        Me.txtu2.MaxLength = 5
        Me.txtu2.Name = "txtu2"
        Me.txtu2.Size = New System.Drawing.Size(40, 20)
        Me.txtu2.TabIndex = 248
        '
        'txtu1
        '
        Me.txtu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtu1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtu1.Location = New System.Drawing.Point(132, 134)
        Me.txtu1.MaxLength = 5
        Me.txtu1.Name = "txtu1"
        Me.txtu1.Size = New System.Drawing.Size(40, 20)
        Me.txtu1.TabIndex = 247
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 246
        Me.Label3.Text = "x     ="
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.TabIndex = 245
        Me.Label12.Text = "x     ="
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(18, 139)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 13)
        Me.Label17.TabIndex = 244
        Me.Label17.Text = "x     ="
        '
        'txtp3
        '
        Me.txtp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtp3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtp3.Location = New System.Drawing.Point(57, 178)
        Me.txtp3.MaxLength = 5
        Me.txtp3.Name = "txtp3"
        Me.txtp3.Size = New System.Drawing.Size(40, 20)
        Me.txtp3.TabIndex = 243
        '
        'txtp2
        '
        Me.txtp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtp2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtp2.Location = New System.Drawing.Point(57, 156)
        Me.txtp2.MaxLength = 5
        Me.txtp2.Name = "txtp2"
        Me.txtp2.Size = New System.Drawing.Size(40, 20)
        Me.txtp2.TabIndex = 242
        '
        'txtp1
        '
        Me.txtp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtp1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtp1.Location = New System.Drawing.Point(57, 134)
        Me.txtp1.MaxLength = 5
        Me.txtp1.Name = "txtp1"
        Me.txtp1.Size = New System.Drawing.Size(40, 20)
        Me.txtp1.TabIndex = 241
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(180, 17)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(16, 16)
        Me.Button13.TabIndex = 237
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button12.Location = New System.Drawing.Point(161, 17)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(16, 16)
        Me.Button12.TabIndex = 236
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button11.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(128, 11)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(28, 28)
        Me.Button11.TabIndex = 227
        Me.Button11.UseVisualStyleBackColor = True
        '
        'txtKoeffD
        '
        Me.txtKoeffD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKoeffD.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKoeffD.Location = New System.Drawing.Point(226, 49)
        Me.txtKoeffD.MaxLength = 5
        Me.txtKoeffD.Name = "txtKoeffD"
        Me.txtKoeffD.Size = New System.Drawing.Size(40, 20)
        Me.txtKoeffD.TabIndex = 226
        '
        'txtKoeffC
        '
        Me.txtKoeffC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKoeffC.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKoeffC.Location = New System.Drawing.Point(150, 49)
        Me.txtKoeffC.MaxLength = 5
        Me.txtKoeffC.Name = "txtKoeffC"
        Me.txtKoeffC.Size = New System.Drawing.Size(40, 20)
        Me.txtKoeffC.TabIndex = 225
        '
        'txtKoeffB
        '
        Me.txtKoeffB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKoeffB.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKoeffB.Location = New System.Drawing.Point(78, 47)
        Me.txtKoeffB.MaxLength = 5
        Me.txtKoeffB.Name = "txtKoeffB"
        Me.txtKoeffB.Size = New System.Drawing.Size(40, 20)
        Me.txtKoeffB.TabIndex = 224
        '
        'txtKoeffA
        '
        Me.txtKoeffA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKoeffA.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKoeffA.Location = New System.Drawing.Point(7, 47)
        Me.txtKoeffA.MaxLength = 5
        Me.txtKoeffA.Name = "txtKoeffA"
        Me.txtKoeffA.Size = New System.Drawing.Size(40, 20)
        Me.txtKoeffA.TabIndex = 223
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(56, 62)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 279
        Me.Label36.Text = "1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Location = New System.Drawing.Point(121, 51)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 284
        Me.Label15.Text = "x  +"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Location = New System.Drawing.Point(49, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 283
        Me.Label14.Text = "x  +"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Location = New System.Drawing.Point(194, 52)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 282
        Me.Label13.Text = "x   ="
        '
        'ListPunktBreite
        '
        Me.ListPunktBreite.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktBreite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktBreite.FormattingEnabled = True
        Me.ListPunktBreite.Items.AddRange(New Object() {"1"})
        Me.ListPunktBreite.Location = New System.Drawing.Point(468, 6)
        Me.ListPunktBreite.Name = "ListPunktBreite"
        Me.ListPunktBreite.Size = New System.Drawing.Size(5, 13)
        Me.ListPunktBreite.TabIndex = 222
        Me.ListPunktBreite.Visible = False
        '
        'ListPunktArt
        '
        Me.ListPunktArt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktArt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktArt.FormattingEnabled = True
        Me.ListPunktArt.Items.AddRange(New Object() {"1"})
        Me.ListPunktArt.Location = New System.Drawing.Point(457, 6)
        Me.ListPunktArt.Name = "ListPunktArt"
        Me.ListPunktArt.Size = New System.Drawing.Size(5, 13)
        Me.ListPunktArt.TabIndex = 221
        Me.ListPunktArt.Visible = False
        '
        'ListTransparenz
        '
        Me.ListTransparenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListTransparenz.FormattingEnabled = True
        Me.ListTransparenz.Location = New System.Drawing.Point(435, 6)
        Me.ListTransparenz.Name = "ListTransparenz"
        Me.ListTransparenz.Size = New System.Drawing.Size(5, 13)
        Me.ListTransparenz.TabIndex = 219
        Me.ListTransparenz.Visible = False
        '
        'Groupbox5
        '
        Me.Groupbox5.BackColor = System.Drawing.Color.Transparent
        Me.Groupbox5.Controls.Add(Me.Button15)
        Me.Groupbox5.Controls.Add(Me.Button10)
        Me.Groupbox5.Controls.Add(Me.btnPunktauf)
        Me.Groupbox5.Controls.Add(Me.btnPunktab)
        Me.Groupbox5.Controls.Add(Me.PunktName)
        Me.Groupbox5.Controls.Add(Me.Punktliste)
        Me.Groupbox5.Controls.Add(Me.x3str)
        Me.Groupbox5.Controls.Add(Me.x2str)
        Me.Groupbox5.Controls.Add(Me.x1str)
        Me.Groupbox5.Controls.Add(Me.Label10)
        Me.Groupbox5.Controls.Add(Me.Label9)
        Me.Groupbox5.Controls.Add(Me.Button6)
        Me.Groupbox5.Controls.Add(Me.cmdDel)
        Me.Groupbox5.Controls.Add(Me.Button4)
        Me.Groupbox5.Controls.Add(Me.Label7)
        Me.Groupbox5.Controls.Add(Me.Label11)
        Me.Groupbox5.Controls.Add(Me.lblBreite)
        Me.Groupbox5.Location = New System.Drawing.Point(6, 6)
        Me.Groupbox5.Name = "Groupbox5"
        Me.Groupbox5.Size = New System.Drawing.Size(232, 367)
        Me.Groupbox5.TabIndex = 202
        Me.Groupbox5.TabStop = False
        Me.Groupbox5.Text = " Punkte "
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(198, 85)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(16, 16)
        Me.Button15.TabIndex = 212
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(199, 23)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(16, 16)
        Me.Button10.TabIndex = 211
        Me.Button10.UseVisualStyleBackColor = True
        '
        'btnPunktauf
        '
        Me.btnPunktauf.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnPunktauf.Location = New System.Drawing.Point(198, 165)
        Me.btnPunktauf.Name = "btnPunktauf"
        Me.btnPunktauf.Size = New System.Drawing.Size(28, 28)
        Me.btnPunktauf.TabIndex = 12
        Me.btnPunktauf.Text = ChrW(&HF0DD)
        Me.btnPunktauf.UseVisualStyleBackColor = True
        '
        'btnPunktab
        '
        Me.btnPunktab.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnPunktab.Location = New System.Drawing.Point(198, 195)
        Me.btnPunktab.Name = "btnPunktab"
        Me.btnPunktab.Size = New System.Drawing.Size(28, 28)
        Me.btnPunktab.TabIndex = 14
        Me.btnPunktab.Text = ChrW(&HF0DF)
        Me.btnPunktab.UseVisualStyleBackColor = True
        '
        'PunktName
        '
        Me.PunktName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PunktName.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PunktName.Location = New System.Drawing.Point(7, 19)
        Me.PunktName.MaxLength = 1
        Me.PunktName.Name = "PunktName"
        Me.PunktName.Size = New System.Drawing.Size(16, 24)
        Me.PunktName.TabIndex = 1
        Me.PunktName.Text = "A"
        '
        'Punktliste
        '
        Me.Punktliste.BackColor = System.Drawing.SystemColors.Info
        Me.Punktliste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Punktliste.Font = New System.Drawing.Font("Courier New", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Punktliste.FormattingEnabled = True
        Me.Punktliste.ItemHeight = 12
        Me.Punktliste.Items.AddRange(New Object() {"1"})
        Me.Punktliste.Location = New System.Drawing.Point(6, 84)
        Me.Punktliste.Name = "Punktliste"
        Me.Punktliste.Size = New System.Drawing.Size(189, 254)
        Me.Punktliste.TabIndex = 129
        '
        'x3str
        '
        Me.x3str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.x3str.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x3str.Location = New System.Drawing.Point(137, 20)
        Me.x3str.MaxLength = 5
        Me.x3str.Name = "x3str"
        Me.x3str.Size = New System.Drawing.Size(44, 20)
        Me.x3str.TabIndex = 4
        '
        'x2str
        '
        Me.x2str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.x2str.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x2str.Location = New System.Drawing.Point(86, 20)
        Me.x2str.MaxLength = 5
        Me.x2str.Name = "x2str"
        Me.x2str.Size = New System.Drawing.Size(44, 20)
        Me.x2str.TabIndex = 3
        '
        'x1str
        '
        Me.x1str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.x1str.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x1str.Location = New System.Drawing.Point(35, 20)
        Me.x1str.MaxLength = 5
        Me.x1str.Name = "x1str"
        Me.x1str.Size = New System.Drawing.Size(44, 20)
        Me.x1str.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(124, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 29)
        Me.Label10.TabIndex = 133
        Me.Label10.Text = "|"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(73, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 29)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "|"
        '
        'Button6
        '
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(100, 51)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 28)
        Me.Button6.TabIndex = 10
        Me.Button6.UseVisualStyleBackColor = True
        '
        'cmdDel
        '
        Me.cmdDel.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdDel.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdDel.Image = CType(resources.GetObject("cmdDel.Image"), System.Drawing.Image)
        Me.cmdDel.Location = New System.Drawing.Point(66, 51)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(28, 28)
        Me.cmdDel.TabIndex = 8
        Me.cmdDel.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button4.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(32, 51)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(28, 28)
        Me.Button4.TabIndex = 7
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 29)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "("
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(175, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 29)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = ")"
        '
        'lblBreite
        '
        Me.lblBreite.AutoSize = True
        Me.lblBreite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBreite.Location = New System.Drawing.Point(110, 184)
        Me.lblBreite.Name = "lblBreite"
        Me.lblBreite.Size = New System.Drawing.Size(0, 16)
        Me.lblBreite.TabIndex = 114
        Me.lblBreite.Visible = False
        '
        'ListPunktfarbe
        '
        Me.ListPunktfarbe.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktfarbe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktfarbe.FormattingEnabled = True
        Me.ListPunktfarbe.Items.AddRange(New Object() {"1"})
        Me.ListPunktfarbe.Location = New System.Drawing.Point(446, 6)
        Me.ListPunktfarbe.Name = "ListPunktfarbe"
        Me.ListPunktfarbe.Size = New System.Drawing.Size(5, 13)
        Me.ListPunktfarbe.TabIndex = 220
        Me.ListPunktfarbe.Visible = False
        '
        'ListLinienArt
        '
        Me.ListLinienArt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListLinienArt.FormattingEnabled = True
        Me.ListLinienArt.Location = New System.Drawing.Point(424, 6)
        Me.ListLinienArt.Name = "ListLinienArt"
        Me.ListLinienArt.Size = New System.Drawing.Size(5, 13)
        Me.ListLinienArt.TabIndex = 218
        Me.ListLinienArt.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Button16)
        Me.GroupBox4.Controls.Add(Me.ListPunktGroesse)
        Me.GroupBox4.Controls.Add(Me.ListVektorPfeile)
        Me.GroupBox4.Controls.Add(Me.btnAb)
        Me.GroupBox4.Controls.Add(Me.BtnAuf)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Controls.Add(Me.Polygonliste)
        Me.GroupBox4.Controls.Add(Me.txtPolygonStr)
        Me.GroupBox4.Location = New System.Drawing.Point(241, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(135, 367)
        Me.GroupBox4.TabIndex = 201
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Polygone "
        '
        'Button16
        '
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button16.Location = New System.Drawing.Point(103, 85)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(16, 16)
        Me.Button16.TabIndex = 240
        Me.Button16.UseVisualStyleBackColor = True
        '
        'ListPunktGroesse
        '
        Me.ListPunktGroesse.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ListPunktGroesse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListPunktGroesse.FormattingEnabled = True
        Me.ListPunktGroesse.Items.AddRange(New Object() {"1"})
        Me.ListPunktGroesse.Location = New System.Drawing.Point(207, 0)
        Me.ListPunktGroesse.Name = "ListPunktGroesse"
        Me.ListPunktGroesse.Size = New System.Drawing.Size(5, 13)
        Me.ListPunktGroesse.TabIndex = 239
        Me.ListPunktGroesse.Visible = False
        '
        'ListVektorPfeile
        '
        Me.ListVektorPfeile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListVektorPfeile.FormattingEnabled = True
        Me.ListVektorPfeile.Location = New System.Drawing.Point(273, 0)
        Me.ListVektorPfeile.Name = "ListVektorPfeile"
        Me.ListVektorPfeile.Size = New System.Drawing.Size(5, 13)
        Me.ListVektorPfeile.TabIndex = 238
        Me.ListVektorPfeile.Visible = False
        '
        'btnAb
        '
        Me.btnAb.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAb.Location = New System.Drawing.Point(103, 195)
        Me.btnAb.Name = "btnAb"
        Me.btnAb.Size = New System.Drawing.Size(28, 28)
        Me.btnAb.TabIndex = 13
        Me.btnAb.Text = ChrW(&HF0DF)
        Me.btnAb.UseVisualStyleBackColor = True
        '
        'BtnAuf
        '
        Me.BtnAuf.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BtnAuf.Location = New System.Drawing.Point(103, 165)
        Me.BtnAuf.Name = "BtnAuf"
        Me.BtnAuf.Size = New System.Drawing.Size(28, 28)
        Me.BtnAuf.TabIndex = 11
        Me.BtnAuf.Text = ChrW(&HF0DD)
        Me.BtnAuf.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button9.Location = New System.Drawing.Point(103, 23)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(16, 16)
        Me.Button9.TabIndex = 206
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(70, 51)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 28)
        Me.Button3.TabIndex = 9
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button5.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(39, 51)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 28)
        Me.Button5.TabIndex = 6
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button7.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(8, 51)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(28, 28)
        Me.Button7.TabIndex = 5
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Polygonliste
        '
        Me.Polygonliste.BackColor = System.Drawing.SystemColors.Info
        Me.Polygonliste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Polygonliste.Font = New System.Drawing.Font("Courier New", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Polygonliste.FormattingEnabled = True
        Me.Polygonliste.ItemHeight = 12
        Me.Polygonliste.Items.AddRange(New Object() {"1"})
        Me.Polygonliste.Location = New System.Drawing.Point(10, 85)
        Me.Polygonliste.Name = "Polygonliste"
        Me.Polygonliste.Size = New System.Drawing.Size(91, 254)
        Me.Polygonliste.TabIndex = 200
        '
        'txtPolygonStr
        '
        Me.txtPolygonStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPolygonStr.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPolygonStr.Location = New System.Drawing.Point(16, 21)
        Me.txtPolygonStr.Name = "txtPolygonStr"
        Me.txtPolygonStr.Size = New System.Drawing.Size(85, 20)
        Me.txtPolygonStr.TabIndex = 5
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
        'ListLinienBreite
        '
        Me.ListLinienBreite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListLinienBreite.FormattingEnabled = True
        Me.ListLinienBreite.Location = New System.Drawing.Point(413, 6)
        Me.ListLinienBreite.Name = "ListLinienBreite"
        Me.ListLinienBreite.Size = New System.Drawing.Size(5, 13)
        Me.ListLinienBreite.TabIndex = 217
        Me.ListLinienBreite.Visible = False
        '
        'ListFuellFarbe
        '
        Me.ListFuellFarbe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListFuellFarbe.FormattingEnabled = True
        Me.ListFuellFarbe.Location = New System.Drawing.Point(391, 6)
        Me.ListFuellFarbe.Name = "ListFuellFarbe"
        Me.ListFuellFarbe.Size = New System.Drawing.Size(5, 13)
        Me.ListFuellFarbe.TabIndex = 215
        Me.ListFuellFarbe.Visible = False
        '
        'ListRandFarbe
        '
        Me.ListRandFarbe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListRandFarbe.FormattingEnabled = True
        Me.ListRandFarbe.Location = New System.Drawing.Point(402, 6)
        Me.ListRandFarbe.Name = "ListRandFarbe"
        Me.ListRandFarbe.Size = New System.Drawing.Size(5, 13)
        Me.ListRandFarbe.TabIndex = 216
        Me.ListRandFarbe.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(2, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(670, 405)
        Me.TabControl1.TabIndex = 17
        '
        'chkskalierbar
        '
        Me.chkskalierbar.AutoSize = True
        Me.chkskalierbar.Checked = True
        Me.chkskalierbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkskalierbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkskalierbar.Location = New System.Drawing.Point(457, 438)
        Me.chkskalierbar.Name = "chkskalierbar"
        Me.chkskalierbar.Size = New System.Drawing.Size(108, 17)
        Me.chkskalierbar.TabIndex = 243
        Me.chkskalierbar.Text = "skalierbare Grafik"
        Me.chkskalierbar.UseVisualStyleBackColor = True
        '
        'chkGruppierung
        '
        Me.chkGruppierung.AutoSize = True
        Me.chkGruppierung.Checked = True
        Me.chkGruppierung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGruppierung.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGruppierung.Location = New System.Drawing.Point(458, 416)
        Me.chkGruppierung.Name = "chkGruppierung"
        Me.chkGruppierung.Size = New System.Drawing.Size(116, 17)
        Me.chkGruppierung.TabIndex = 240
        Me.chkGruppierung.Text = "Objekte gruppieren"
        Me.chkGruppierung.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(568, 433)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(97, 24)
        Me.Button8.TabIndex = 239
        Me.Button8.Text = "Zeichnen"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Yellow
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(568, 457)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(97, 24)
        Me.Button14.TabIndex = 244
        Me.Button14.Text = "Defaultwerte"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = My.Resources.Resources.SaveFileDialog
        Me.BtnSave.Location = New System.Drawing.Point(404, 420)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(31, 25)
        Me.BtnSave.TabIndex = 242
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        Me.BtnLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLoad.Image = My.Resources.Resources.FileOpen
        Me.BtnLoad.Location = New System.Drawing.Point(404, 451)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(28, 25)
        Me.BtnLoad.TabIndex = 241
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FloralWhite
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(680, 19)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(512, 512)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 254
        Me.PictureBox5.TabStop = False
        '
        'chkautoscale
        '
        Me.chkautoscale.AutoSize = True
        Me.chkautoscale.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkautoscale.Location = New System.Drawing.Point(463, 492)
        Me.chkautoscale.Name = "chkautoscale"
        Me.chkautoscale.Size = New System.Drawing.Size(142, 17)
        Me.chkautoscale.TabIndex = 261
        Me.chkautoscale.Text = "automatische Skalierung"
        Me.chkautoscale.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button26.Image = My.Resources.Resources.StopHS
        Me.Button26.Location = New System.Drawing.Point(639, 486)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(26, 26)
        Me.Button26.TabIndex = 260
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button25.Image = My.Resources.Resources.Zoomout
        Me.Button25.Location = New System.Drawing.Point(607, 487)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(26, 26)
        Me.Button25.TabIndex = 259
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(568, 409)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(97, 24)
        Me.Button24.TabIndex = 262
        Me.Button24.Text = "Vorschau"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.maxx1lbl)
        Me.GroupBox8.Controls.Add(Me.minx1lbl)
        Me.GroupBox8.Controls.Add(Me.x3lbl)
        Me.GroupBox8.Controls.Add(Me.BtAchsen)
        Me.GroupBox8.Controls.Add(Me.x2lbl)
        Me.GroupBox8.Controls.Add(Me.x1lbl)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.txtx1Einheit)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.txtx3Einheit)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.txtx2Einheit)
        Me.GroupBox8.Controls.Add(Me.txtyMin)
        Me.GroupBox8.Controls.Add(Me.txtxMax)
        Me.GroupBox8.Controls.Add(Me.txtyMax)
        Me.GroupBox8.Controls.Add(Me.txtxMin)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(11, 409)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(371, 100)
        Me.GroupBox8.TabIndex = 263
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = " Koordinatenfenster "
        '
        'maxx1lbl
        '
        Me.maxx1lbl.AutoSize = True
        Me.maxx1lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxx1lbl.Location = New System.Drawing.Point(209, 20)
        Me.maxx1lbl.Name = "maxx1lbl"
        Me.maxx1lbl.Size = New System.Drawing.Size(19, 13)
        Me.maxx1lbl.TabIndex = 231
        Me.maxx1lbl.Text = "    "
        '
        'minx1lbl
        '
        Me.minx1lbl.AutoSize = True
        Me.minx1lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minx1lbl.Location = New System.Drawing.Point(106, 21)
        Me.minx1lbl.Name = "minx1lbl"
        Me.minx1lbl.Size = New System.Drawing.Size(34, 13)
        Me.minx1lbl.TabIndex = 230
        Me.minx1lbl.Text = "         "
        '
        'x3lbl
        '
        Me.x3lbl.AutoSize = True
        Me.x3lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x3lbl.Location = New System.Drawing.Point(151, 70)
        Me.x3lbl.Name = "x3lbl"
        Me.x3lbl.Size = New System.Drawing.Size(34, 13)
        Me.x3lbl.TabIndex = 229
        Me.x3lbl.Text = "≤ z ≤"
        '
        'x2lbl
        '
        Me.x2lbl.AutoSize = True
        Me.x2lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x2lbl.Location = New System.Drawing.Point(152, 46)
        Me.x2lbl.Name = "x2lbl"
        Me.x2lbl.Size = New System.Drawing.Size(35, 13)
        Me.x2lbl.TabIndex = 228
        Me.x2lbl.Text = "≤ y ≤"
        '
        'x1lbl
        '
        Me.x1lbl.AutoSize = True
        Me.x1lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x1lbl.Location = New System.Drawing.Point(149, 21)
        Me.x1lbl.Name = "x1lbl"
        Me.x1lbl.Size = New System.Drawing.Size(35, 13)
        Me.x1lbl.TabIndex = 227
        Me.x1lbl.Text = "≤ x ≤"
        '
        'AnalytischeGeometrie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.chkautoscale)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.chkskalierbar)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.chkGruppierung)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "AnalytischeGeometrie"
        Me.Size = New System.Drawing.Size(1202, 544)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.MarkierungstrichLaenge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Gitterlinienbreite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Achsenlinienbreite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Groupbox5.ResumeLayout(False)
        Me.Groupbox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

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
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Heftdarstellung As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Chksx1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtx1Einheit As System.Windows.Forms.TextBox
    Friend WithEvents Chkxall As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Chksxall As System.Windows.Forms.CheckBox
    Friend WithEvents Chkx1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtx3Einheit As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtx2Einheit As System.Windows.Forms.TextBox
    Friend WithEvents Chknx3Achse As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFont As System.Windows.Forms.Button
    Friend WithEvents chktransparent As System.Windows.Forms.CheckBox
    Friend WithEvents Chknx2Achse As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents KStil1 As System.Windows.Forms.RadioButton
    Friend WithEvents KStil4 As System.Windows.Forms.RadioButton
    Friend WithEvents KStil3 As System.Windows.Forms.RadioButton
    Friend WithEvents KStil2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cmdKaestchenfarbe As System.Windows.Forms.Button
    Friend WithEvents Gitterlinienbreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents chknx1Achse As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox

    Friend WithEvents optPfeil1 As System.Windows.Forms.RadioButton
    Friend WithEvents optPfeil2 As System.Windows.Forms.RadioButton
    Friend WithEvents optPfeil4 As System.Windows.Forms.RadioButton
    Friend WithEvents optPfeil3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cmdAchsenfarbe As System.Windows.Forms.Button
    Friend WithEvents Achsenlinienbreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAchsen As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtxMin As System.Windows.Forms.TextBox
    Friend WithEvents txtxMax As System.Windows.Forms.TextBox
    Friend WithEvents txtyMin As System.Windows.Forms.TextBox
    Friend WithEvents txtyMax As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ListPunktBreite As System.Windows.Forms.ListBox
    Friend WithEvents ListPunktArt As System.Windows.Forms.ListBox
    Friend WithEvents ListTransparenz As System.Windows.Forms.ListBox
    Friend WithEvents Groupbox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents btnPunktauf As System.Windows.Forms.Button
    Friend WithEvents btnPunktab As System.Windows.Forms.Button
    Friend WithEvents PunktName As System.Windows.Forms.TextBox
    Friend WithEvents Punktliste As System.Windows.Forms.ListBox
    Friend WithEvents x3str As System.Windows.Forms.TextBox
    Friend WithEvents x2str As System.Windows.Forms.TextBox
    Friend WithEvents x1str As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents lblBreite As System.Windows.Forms.Label
    Friend WithEvents ListPunktfarbe As System.Windows.Forms.ListBox
    Friend WithEvents ListLinienArt As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents btnAb As System.Windows.Forms.Button
    Friend WithEvents BtnAuf As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents txtKoeffD As System.Windows.Forms.TextBox
    Friend WithEvents Polygonliste As System.Windows.Forms.ListBox
    Friend WithEvents txtKoeffC As System.Windows.Forms.TextBox
    Friend WithEvents txtPolygonStr As System.Windows.Forms.TextBox
    Friend WithEvents txtKoeffB As System.Windows.Forms.TextBox
    Friend WithEvents txtKoeffA As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents ListLinienBreite As ListBox
    Friend WithEvents ListFuellFarbe As ListBox
    Friend WithEvents ListRandFarbe As ListBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents chkskalierbar As CheckBox
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnLoad As Button
    Friend WithEvents chkGruppierung As CheckBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents ListVektorPfeile As ListBox
    Friend WithEvents Label21 As Label
    Friend WithEvents MarkierungstrichLaenge As NumericUpDown
    Friend WithEvents Label23 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents BtAchsen As Button
    Friend WithEvents ListPunktGroesse As ListBox
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txtv3 As TextBox
    Friend WithEvents txtv2 As TextBox
    Friend WithEvents txtv1 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtu3 As TextBox
    Friend WithEvents txtu2 As TextBox
    Friend WithEvents txtu1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtp3 As TextBox
    Friend WithEvents txtp2 As TextBox
    Friend WithEvents txtp1 As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents txtt2 As TextBox
    Friend WithEvents txtt1 As TextBox
    Friend WithEvents txts2 As TextBox
    Friend WithEvents txts1 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtr2 As TextBox
    Friend WithEvents txtr1 As TextBox
    Friend WithEvents Label41 As Label

End Class
