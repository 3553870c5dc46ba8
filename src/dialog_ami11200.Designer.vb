Partial Class dialog_ami11200
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tb_AllgemeineParameter = New System.Windows.Forms.TabPage()
        Me.gb_einbauposition = New System.Windows.Forms.GroupBox()
        Me.comb_zeile = New System.Windows.Forms.ComboBox()
        Me.comb_spalte = New System.Windows.Forms.ComboBox()
        Me.l_zeile = New System.Windows.Forms.Label()
        Me.l_spalte = New System.Windows.Forms.Label()
        Me.cb_TastaturmodulEin = New System.Windows.Forms.CheckBox()
        Me.cb_FehleranzeigeEin = New System.Windows.Forms.CheckBox()
        Me.cb_LichtNachKeypress = New System.Windows.Forms.CheckBox()
        Me.cb_Programmiersperre = New System.Windows.Forms.CheckBox()
        Me.cb_VerzoegerungTOE = New System.Windows.Forms.CheckBox()
        Me.cb_zentral = New System.Windows.Forms.CheckBox()
        Me.cb_akkustischesKeypressSignal = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cb_rdauer = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_codes = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tb_ErweiterteFunktionen = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.gb_freieProtokolle = New System.Windows.Forms.GroupBox()
        Me.l_FreiesProtokoll1 = New System.Windows.Forms.Label()
        Me.b_protokoll1 = New System.Windows.Forms.Button()
        Me.l_FreiesProtokoll2 = New System.Windows.Forms.Label()
        Me.b_protokoll2 = New System.Windows.Forms.Button()
        Me.l_FreiesProtokoll3 = New System.Windows.Forms.Label()
        Me.b_protokoll3 = New System.Windows.Forms.Button()
        Me.b_protokoll4 = New System.Windows.Forms.Button()
        Me.l_FreiesProtokoll4 = New System.Windows.Forms.Label()
        Me.cb_ProgrammiermodNurSteuerg = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.UC_Ami1120020 = New AmiUserControl()
        Me.UC_Ami1120019 = New AmiUserControl()
        Me.UC_Ami1120018 = New AmiUserControl()
        Me.UC_Ami1120017 = New AmiUserControl()
        Me.UC_Ami1120016 = New AmiUserControl()
        Me.UC_Ami1120015 = New AmiUserControl()
        Me.UC_Ami1120014 = New AmiUserControl()
        Me.UC_Ami1120013 = New AmiUserControl()
        Me.UC_Ami1120012 = New AmiUserControl()
        Me.UC_Ami1120011 = New AmiUserControl()
        Me.UC_Ami1120010 = New AmiUserControl()
        Me.UC_Ami112009 = New AmiUserControl()
        Me.UC_Ami112008 = New AmiUserControl()
        Me.UC_Ami112007 = New AmiUserControl()
        Me.UC_Ami112006 = New AmiUserControl()
        Me.UC_Ami112005 = New AmiUserControl()
        Me.UC_Ami112004 = New AmiUserControl()
        Me.UC_Ami112003 = New AmiUserControl()
        Me.UC_Ami112002 = New AmiUserControl()
        Me.UC_Ami112001 = New AmiUserControl()
        Me.code21 = New CymeLin.seriennummer()
        Me.tb_freiesprotokoll_1 = New CymeLin.hexfield()
        Me.tb_freiesprotokoll_2 = New CymeLin.hexfield()
        Me.tb_freiesprotokoll_3 = New CymeLin.hexfield()
        Me.tb_freiesprotokoll_4 = New CymeLin.hexfield()
        Me.Hexfield1 = New CymeLin.hexfield()
        Me.Seriennummer1 = New CymeLin.seriennummer()
        Me.Hexfield2 = New CymeLin.hexfield()
        Me.Hexfield3 = New CymeLin.hexfield()
        Me.Hexfield4 = New CymeLin.hexfield()
        Me.As_combobox1 = New CymeLin.as_combobox()
        Me.Hexfield5 = New CymeLin.hexfield()
        Me.Seriennummer2 = New CymeLin.seriennummer()
        Me.Hexfield6 = New CymeLin.hexfield()
        Me.Hexfield7 = New CymeLin.hexfield()
        Me.Hexfield8 = New CymeLin.hexfield()
        Me.As_combobox2 = New CymeLin.as_combobox()
        Me.tabControl1.SuspendLayout()
        Me.tb_AllgemeineParameter.SuspendLayout()
        Me.gb_einbauposition.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.tb_codes.SuspendLayout()
        Me.tb_ErweiterteFunktionen.SuspendLayout()
        Me.gb_freieProtokolle.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tb_AllgemeineParameter)
        Me.tabControl1.Controls.Add(Me.tb_codes)
        Me.tabControl1.Controls.Add(Me.tb_ErweiterteFunktionen)
        Me.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl1.Location = New System.Drawing.Point(0, 0)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(850, 717)
        Me.tabControl1.TabIndex = 0
        '
        'tb_AllgemeineParameter
        '
        Me.tb_AllgemeineParameter.Controls.Add(Me.gb_einbauposition)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_TastaturmodulEin)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_FehleranzeigeEin)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_LichtNachKeypress)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_Programmiersperre)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_VerzoegerungTOE)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_zentral)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_akkustischesKeypressSignal)
        Me.tb_AllgemeineParameter.Controls.Add(Me.Panel1)
        Me.tb_AllgemeineParameter.Controls.Add(Me.gb_version)
        Me.tb_AllgemeineParameter.Controls.Add(Me.Label7)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cb_rdauer)
        Me.tb_AllgemeineParameter.Controls.Add(Me.cbox_as)
        Me.tb_AllgemeineParameter.Controls.Add(Me.Label1)
        Me.tb_AllgemeineParameter.Controls.Add(Me.tb_bemerkung)
        Me.tb_AllgemeineParameter.Controls.Add(Me.Label8)
        Me.tb_AllgemeineParameter.Controls.Add(Me.tb_bezeichnung)
        Me.tb_AllgemeineParameter.Controls.Add(Me.Label6)
        Me.tb_AllgemeineParameter.Location = New System.Drawing.Point(4, 22)
        Me.tb_AllgemeineParameter.Name = "tb_AllgemeineParameter"
        Me.tb_AllgemeineParameter.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_AllgemeineParameter.Size = New System.Drawing.Size(842, 691)
        Me.tb_AllgemeineParameter.TabIndex = 0
        Me.tb_AllgemeineParameter.Text = "Allgemeine Parameter"
        Me.tb_AllgemeineParameter.UseVisualStyleBackColor = True
        '
        'gb_einbauposition
        '
        Me.gb_einbauposition.Controls.Add(Me.comb_zeile)
        Me.gb_einbauposition.Controls.Add(Me.comb_spalte)
        Me.gb_einbauposition.Controls.Add(Me.l_zeile)
        Me.gb_einbauposition.Controls.Add(Me.l_spalte)
        Me.gb_einbauposition.Location = New System.Drawing.Point(542, 90)
        Me.gb_einbauposition.Name = "gb_einbauposition"
        Me.gb_einbauposition.Size = New System.Drawing.Size(165, 100)
        Me.gb_einbauposition.TabIndex = 361
        Me.gb_einbauposition.TabStop = False
        Me.gb_einbauposition.Text = "Einbauposition"
        '
        'comb_zeile
        '
        Me.comb_zeile.FormattingEnabled = True
        Me.comb_zeile.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.comb_zeile.Location = New System.Drawing.Point(84, 62)
        Me.comb_zeile.Name = "comb_zeile"
        Me.comb_zeile.Size = New System.Drawing.Size(47, 21)
        Me.comb_zeile.TabIndex = 3
        '
        'comb_spalte
        '
        Me.comb_spalte.FormattingEnabled = True
        Me.comb_spalte.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.comb_spalte.Location = New System.Drawing.Point(84, 25)
        Me.comb_spalte.Name = "comb_spalte"
        Me.comb_spalte.Size = New System.Drawing.Size(47, 21)
        Me.comb_spalte.TabIndex = 2
        '
        'l_zeile
        '
        Me.l_zeile.AutoSize = True
        Me.l_zeile.Location = New System.Drawing.Point(27, 65)
        Me.l_zeile.Name = "l_zeile"
        Me.l_zeile.Size = New System.Drawing.Size(30, 13)
        Me.l_zeile.TabIndex = 1
        Me.l_zeile.Text = "Zeile"
        '
        'l_spalte
        '
        Me.l_spalte.AutoSize = True
        Me.l_spalte.Location = New System.Drawing.Point(27, 28)
        Me.l_spalte.Name = "l_spalte"
        Me.l_spalte.Size = New System.Drawing.Size(37, 13)
        Me.l_spalte.TabIndex = 0
        Me.l_spalte.Text = "Spalte"
        '
        'cb_TastaturmodulEin
        '
        Me.cb_TastaturmodulEin.AutoSize = True
        Me.cb_TastaturmodulEin.Location = New System.Drawing.Point(31, 370)
        Me.cb_TastaturmodulEin.Name = "cb_TastaturmodulEin"
        Me.cb_TastaturmodulEin.Size = New System.Drawing.Size(110, 17)
        Me.cb_TastaturmodulEin.TabIndex = 360
        Me.cb_TastaturmodulEin.Text = "Tastaturmodul ein"
        Me.cb_TastaturmodulEin.UseVisualStyleBackColor = True
        '
        'cb_FehleranzeigeEin
        '
        Me.cb_FehleranzeigeEin.AutoSize = True
        Me.cb_FehleranzeigeEin.Location = New System.Drawing.Point(32, 347)
        Me.cb_FehleranzeigeEin.Name = "cb_FehleranzeigeEin"
        Me.cb_FehleranzeigeEin.Size = New System.Drawing.Size(109, 17)
        Me.cb_FehleranzeigeEin.TabIndex = 359
        Me.cb_FehleranzeigeEin.Text = "Fehleranzeige ein"
        Me.cb_FehleranzeigeEin.UseVisualStyleBackColor = True
        '
        'cb_LichtNachKeypress
        '
        Me.cb_LichtNachKeypress.AutoSize = True
        Me.cb_LichtNachKeypress.Location = New System.Drawing.Point(32, 324)
        Me.cb_LichtNachKeypress.Name = "cb_LichtNachKeypress"
        Me.cb_LichtNachKeypress.Size = New System.Drawing.Size(204, 17)
        Me.cb_LichtNachKeypress.TabIndex = 358
        Me.cb_LichtNachKeypress.Text = "Lichtprotokoll nach Taste [#] drücken"
        Me.cb_LichtNachKeypress.UseVisualStyleBackColor = True
        '
        'cb_Programmiersperre
        '
        Me.cb_Programmiersperre.AutoSize = True
        Me.cb_Programmiersperre.Location = New System.Drawing.Point(31, 301)
        Me.cb_Programmiersperre.Name = "cb_Programmiersperre"
        Me.cb_Programmiersperre.Size = New System.Drawing.Size(176, 17)
        Me.cb_Programmiersperre.TabIndex = 357
        Me.cb_Programmiersperre.Text = "Manuelle Programmiersperre ein"
        Me.cb_Programmiersperre.UseVisualStyleBackColor = True
        '
        'cb_VerzoegerungTOE
        '
        Me.cb_VerzoegerungTOE.AutoSize = True
        Me.cb_VerzoegerungTOE.Location = New System.Drawing.Point(31, 278)
        Me.cb_VerzoegerungTOE.Name = "cb_VerzoegerungTOE"
        Me.cb_VerzoegerungTOE.Size = New System.Drawing.Size(239, 17)
        Me.cb_VerzoegerungTOE.TabIndex = 356
        Me.cb_VerzoegerungTOE.Text = "Türöffnerrelais bei Türöffnerprotokoll schalten"
        Me.cb_VerzoegerungTOE.UseVisualStyleBackColor = True
        '
        'cb_zentral
        '
        Me.cb_zentral.AutoSize = True
        Me.cb_zentral.Location = New System.Drawing.Point(31, 255)
        Me.cb_zentral.Name = "cb_zentral"
        Me.cb_zentral.Size = New System.Drawing.Size(90, 17)
        Me.cb_zentral.TabIndex = 355
        Me.cb_zentral.Text = "Zentralmodus"
        Me.cb_zentral.UseVisualStyleBackColor = True
        '
        'cb_akkustischesKeypressSignal
        '
        Me.cb_akkustischesKeypressSignal.AutoSize = True
        Me.cb_akkustischesKeypressSignal.Location = New System.Drawing.Point(31, 232)
        Me.cb_akkustischesKeypressSignal.Name = "cb_akkustischesKeypressSignal"
        Me.cb_akkustischesKeypressSignal.Size = New System.Drawing.Size(152, 17)
        Me.cb_akkustischesKeypressSignal.TabIndex = 354
        Me.cb_akkustischesKeypressSignal.Text = "Akkustische Signalisierung"
        Me.cb_akkustischesKeypressSignal.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.AMI11200
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(338, 20)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(170, 170)
        Me.Panel1.TabIndex = 341
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(542, 20)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 340
        Me.gb_version.TabStop = False
        Me.gb_version.Text = "Version"
        '
        'l_hardware
        '
        Me.l_hardware.AutoSize = True
        Me.l_hardware.Location = New System.Drawing.Point(6, 34)
        Me.l_hardware.Name = "l_hardware"
        Me.l_hardware.Size = New System.Drawing.Size(53, 13)
        Me.l_hardware.TabIndex = 1
        Me.l_hardware.Text = "Harware: "
        '
        'l_software
        '
        Me.l_software.AutoSize = True
        Me.l_software.Location = New System.Drawing.Point(6, 16)
        Me.l_software.Name = "l_software"
        Me.l_software.Size = New System.Drawing.Size(55, 13)
        Me.l_software.TabIndex = 0
        Me.l_software.Text = "Software: "
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(22, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 336
        Me.Label7.Text = "Relaisschaltzeit:"
        '
        'cb_rdauer
        '
        Me.cb_rdauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_rdauer.FormattingEnabled = True
        Me.cb_rdauer.Location = New System.Drawing.Point(169, 98)
        Me.cb_rdauer.Name = "cb_rdauer"
        Me.cb_rdauer.Size = New System.Drawing.Size(121, 21)
        Me.cb_rdauer.TabIndex = 332
        Me.cb_rdauer.Tag = "2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(22, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 335
        Me.Label1.Text = "AS Adresse:"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(551, 221)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 83)
        Me.tb_bemerkung.TabIndex = 329
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(548, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 330
        Me.Label8.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(107, 23)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 334
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(22, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 333
        Me.Label6.Text = "Bezeichnung:"
        '
        'tb_codes
        '
        Me.tb_codes.Controls.Add(Me.Label2)
        Me.tb_codes.Controls.Add(Me.Label19)
        Me.tb_codes.Controls.Add(Me.Label18)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120020)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120019)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120018)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120017)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120016)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120015)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120014)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120013)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120012)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120011)
        Me.tb_codes.Controls.Add(Me.UC_Ami1120010)
        Me.tb_codes.Controls.Add(Me.UC_Ami112009)
        Me.tb_codes.Controls.Add(Me.UC_Ami112008)
        Me.tb_codes.Controls.Add(Me.UC_Ami112007)
        Me.tb_codes.Controls.Add(Me.UC_Ami112006)
        Me.tb_codes.Controls.Add(Me.UC_Ami112005)
        Me.tb_codes.Controls.Add(Me.UC_Ami112004)
        Me.tb_codes.Controls.Add(Me.UC_Ami112003)
        Me.tb_codes.Controls.Add(Me.UC_Ami112002)
        Me.tb_codes.Controls.Add(Me.UC_Ami112001)
        Me.tb_codes.Location = New System.Drawing.Point(4, 22)
        Me.tb_codes.Name = "tb_codes"
        Me.tb_codes.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_codes.Size = New System.Drawing.Size(842, 691)
        Me.tb_codes.TabIndex = 1
        Me.tb_codes.Text = "Codes"
        Me.tb_codes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(658, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 362
        Me.Label2.Text = "Relais schalten:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(585, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 341
        Me.Label19.Text = "Code:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(106, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 340
        Me.Label18.Text = "Funktion:"
        '
        'tb_ErweiterteFunktionen
        '
        Me.tb_ErweiterteFunktionen.Controls.Add(Me.code21)
        Me.tb_ErweiterteFunktionen.Controls.Add(Me.Label15)
        Me.tb_ErweiterteFunktionen.Controls.Add(Me.gb_freieProtokolle)
        Me.tb_ErweiterteFunktionen.Controls.Add(Me.cb_ProgrammiermodNurSteuerg)
        Me.tb_ErweiterteFunktionen.Location = New System.Drawing.Point(4, 22)
        Me.tb_ErweiterteFunktionen.Name = "tb_ErweiterteFunktionen"
        Me.tb_ErweiterteFunktionen.Size = New System.Drawing.Size(842, 691)
        Me.tb_ErweiterteFunktionen.TabIndex = 2
        Me.tb_ErweiterteFunktionen.Text = "Erweiterte Funktionen"
        Me.tb_ErweiterteFunktionen.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(68, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 13)
        Me.Label15.TabIndex = 364
        Me.Label15.Text = "Mastercode: "
        '
        'gb_freieProtokolle
        '
        Me.gb_freieProtokolle.Controls.Add(Me.l_FreiesProtokoll1)
        Me.gb_freieProtokolle.Controls.Add(Me.tb_freiesprotokoll_1)
        Me.gb_freieProtokolle.Controls.Add(Me.tb_freiesprotokoll_2)
        Me.gb_freieProtokolle.Controls.Add(Me.tb_freiesprotokoll_3)
        Me.gb_freieProtokolle.Controls.Add(Me.tb_freiesprotokoll_4)
        Me.gb_freieProtokolle.Controls.Add(Me.b_protokoll1)
        Me.gb_freieProtokolle.Controls.Add(Me.l_FreiesProtokoll2)
        Me.gb_freieProtokolle.Controls.Add(Me.b_protokoll2)
        Me.gb_freieProtokolle.Controls.Add(Me.l_FreiesProtokoll3)
        Me.gb_freieProtokolle.Controls.Add(Me.b_protokoll3)
        Me.gb_freieProtokolle.Controls.Add(Me.b_protokoll4)
        Me.gb_freieProtokolle.Controls.Add(Me.l_FreiesProtokoll4)
        Me.gb_freieProtokolle.Location = New System.Drawing.Point(71, 139)
        Me.gb_freieProtokolle.Name = "gb_freieProtokolle"
        Me.gb_freieProtokolle.Size = New System.Drawing.Size(400, 204)
        Me.gb_freieProtokolle.TabIndex = 363
        Me.gb_freieProtokolle.TabStop = False
        '
        'l_FreiesProtokoll1
        '
        Me.l_FreiesProtokoll1.AutoSize = True
        Me.l_FreiesProtokoll1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_FreiesProtokoll1.Location = New System.Drawing.Point(20, 35)
        Me.l_FreiesProtokoll1.Name = "l_FreiesProtokoll1"
        Me.l_FreiesProtokoll1.Size = New System.Drawing.Size(91, 13)
        Me.l_FreiesProtokoll1.TabIndex = 342
        Me.l_FreiesProtokoll1.Text = "Freies Protokoll 1:"
        '
        'b_protokoll1
        '
        Me.b_protokoll1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll1.Location = New System.Drawing.Point(240, 28)
        Me.b_protokoll1.Name = "b_protokoll1"
        Me.b_protokoll1.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll1.TabIndex = 343
        Me.b_protokoll1.Text = "Protokoll 1 eingeben"
        Me.b_protokoll1.UseVisualStyleBackColor = True
        '
        'l_FreiesProtokoll2
        '
        Me.l_FreiesProtokoll2.AutoSize = True
        Me.l_FreiesProtokoll2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_FreiesProtokoll2.Location = New System.Drawing.Point(20, 76)
        Me.l_FreiesProtokoll2.Name = "l_FreiesProtokoll2"
        Me.l_FreiesProtokoll2.Size = New System.Drawing.Size(91, 13)
        Me.l_FreiesProtokoll2.TabIndex = 345
        Me.l_FreiesProtokoll2.Text = "Freies Protokoll 2:"
        '
        'b_protokoll2
        '
        Me.b_protokoll2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll2.Location = New System.Drawing.Point(240, 69)
        Me.b_protokoll2.Name = "b_protokoll2"
        Me.b_protokoll2.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll2.TabIndex = 346
        Me.b_protokoll2.Text = "Protokoll 2 eingeben"
        Me.b_protokoll2.UseVisualStyleBackColor = True
        '
        'l_FreiesProtokoll3
        '
        Me.l_FreiesProtokoll3.AutoSize = True
        Me.l_FreiesProtokoll3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_FreiesProtokoll3.Location = New System.Drawing.Point(20, 118)
        Me.l_FreiesProtokoll3.Name = "l_FreiesProtokoll3"
        Me.l_FreiesProtokoll3.Size = New System.Drawing.Size(91, 13)
        Me.l_FreiesProtokoll3.TabIndex = 348
        Me.l_FreiesProtokoll3.Text = "Freies Protokoll 3:"
        '
        'b_protokoll3
        '
        Me.b_protokoll3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll3.Location = New System.Drawing.Point(240, 111)
        Me.b_protokoll3.Name = "b_protokoll3"
        Me.b_protokoll3.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll3.TabIndex = 349
        Me.b_protokoll3.Text = "Protokoll 3 eingeben"
        Me.b_protokoll3.UseVisualStyleBackColor = True
        '
        'b_protokoll4
        '
        Me.b_protokoll4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll4.Location = New System.Drawing.Point(240, 150)
        Me.b_protokoll4.Name = "b_protokoll4"
        Me.b_protokoll4.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll4.TabIndex = 352
        Me.b_protokoll4.Text = "Protokoll 4 eingeben"
        Me.b_protokoll4.UseVisualStyleBackColor = True
        '
        'l_FreiesProtokoll4
        '
        Me.l_FreiesProtokoll4.AutoSize = True
        Me.l_FreiesProtokoll4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_FreiesProtokoll4.Location = New System.Drawing.Point(20, 157)
        Me.l_FreiesProtokoll4.Name = "l_FreiesProtokoll4"
        Me.l_FreiesProtokoll4.Size = New System.Drawing.Size(91, 13)
        Me.l_FreiesProtokoll4.TabIndex = 351
        Me.l_FreiesProtokoll4.Text = "Freies Protokoll 4:"
        '
        'cb_ProgrammiermodNurSteuerg
        '
        Me.cb_ProgrammiermodNurSteuerg.AutoSize = True
        Me.cb_ProgrammiermodNurSteuerg.Location = New System.Drawing.Point(71, 48)
        Me.cb_ProgrammiermodNurSteuerg.Name = "cb_ProgrammiermodNurSteuerg"
        Me.cb_ProgrammiermodNurSteuerg.Size = New System.Drawing.Size(284, 17)
        Me.cb_ProgrammiermodNurSteuerg.TabIndex = 361
        Me.cb_ProgrammiermodNurSteuerg.Text = "Einleitung des Programmiermodus nur über Steuergerät"
        Me.cb_ProgrammiermodNurSteuerg.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(593, 348)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 26)
        Me.Button1.TabIndex = 352
        Me.Button1.Text = "Protokoll 4 eingeben"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(373, 355)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 351
        Me.Label3.Text = "Freies Protokoll 4:"
        '
        'Button2
        '
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(593, 309)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 26)
        Me.Button2.TabIndex = 349
        Me.Button2.Text = "Protokoll 3 eingeben"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(373, 316)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 348
        Me.Label4.Text = "Freies Protokoll 3:"
        '
        'Button3
        '
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(593, 267)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 26)
        Me.Button3.TabIndex = 346
        Me.Button3.Text = "Protokoll 2 eingeben"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(373, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 345
        Me.Label5.Text = "Freies Protokoll 2:"
        '
        'Button4
        '
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(593, 226)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(128, 26)
        Me.Button4.TabIndex = 343
        Me.Button4.Text = "Protokoll 1 eingeben"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(373, 233)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 342
        Me.Label9.Text = "Freies Protokoll 1:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(31, 393)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(284, 17)
        Me.CheckBox1.TabIndex = 361
        Me.CheckBox1.Text = "Einleitung des Programmiermodus nur über Steuergerät"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(31, 370)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox2.TabIndex = 360
        Me.CheckBox2.Text = "Tastaturmodul ein"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(32, 347)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox3.TabIndex = 359
        Me.CheckBox3.Text = "Fehleranzeige ein"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(32, 324)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(204, 17)
        Me.CheckBox4.TabIndex = 358
        Me.CheckBox4.Text = "Lichtprotokoll nach Taste [#] drücken"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(31, 301)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(176, 17)
        Me.CheckBox5.TabIndex = 357
        Me.CheckBox5.Text = "Manuelle Programmiersperre ein"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(31, 278)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(239, 17)
        Me.CheckBox6.TabIndex = 356
        Me.CheckBox6.Text = "Türöffnerrelais bei Türöffnerprotokoll schalten"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(31, 255)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox7.TabIndex = 355
        Me.CheckBox7.Text = "Zentralmodus"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(31, 232)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(152, 17)
        Me.CheckBox8.TabIndex = 354
        Me.CheckBox8.Text = "Akkustische Signalisierung"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.AMI11200
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(338, 20)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(170, 170)
        Me.Panel2.TabIndex = 341
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(660, 438)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 337
        Me.Label10.Text = "Mastercode: "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(542, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(118, 56)
        Me.GroupBox1.TabIndex = 340
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Version"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Harware: "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Software: "
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(22, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(109, 22)
        Me.Label13.TabIndex = 336
        Me.Label13.Text = "Relaisschaltzeit:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(169, 98)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 332
        Me.ComboBox1.Tag = "2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(22, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 335
        Me.Label14.Text = "AS Adresse:"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(551, 107)
        Me.RichTextBox1.MaxLength = 1000
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(176, 83)
        Me.RichTextBox1.TabIndex = 329
        Me.RichTextBox1.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(548, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 13)
        Me.Label16.TabIndex = 330
        Me.Label16.Text = "Bemerkung:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(107, 23)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(161, 20)
        Me.TextBox1.TabIndex = 334
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(22, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 333
        Me.Label17.Text = "Bezeichnung:"
        '
        'Button5
        '
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(593, 348)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(128, 26)
        Me.Button5.TabIndex = 352
        Me.Button5.Text = "Protokoll 4 eingeben"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(373, 355)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 13)
        Me.Label20.TabIndex = 351
        Me.Label20.Text = "Freies Protokoll 4:"
        '
        'Button6
        '
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.Location = New System.Drawing.Point(593, 309)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(128, 26)
        Me.Button6.TabIndex = 349
        Me.Button6.Text = "Protokoll 3 eingeben"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(373, 316)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 13)
        Me.Label21.TabIndex = 348
        Me.Label21.Text = "Freies Protokoll 3:"
        '
        'Button7
        '
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(593, 267)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(128, 26)
        Me.Button7.TabIndex = 346
        Me.Button7.Text = "Protokoll 2 eingeben"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(373, 274)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(91, 13)
        Me.Label22.TabIndex = 345
        Me.Label22.Text = "Freies Protokoll 2:"
        '
        'Button8
        '
        Me.Button8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button8.Location = New System.Drawing.Point(593, 226)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(128, 26)
        Me.Button8.TabIndex = 343
        Me.Button8.Text = "Protokoll 1 eingeben"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(373, 233)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 13)
        Me.Label23.TabIndex = 342
        Me.Label23.Text = "Freies Protokoll 1:"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(31, 393)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(284, 17)
        Me.CheckBox9.TabIndex = 361
        Me.CheckBox9.Text = "Einleitung des Programmiermodus nur über Steuergerät"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(31, 370)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox10.TabIndex = 360
        Me.CheckBox10.Text = "Tastaturmodul ein"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(32, 347)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox11.TabIndex = 359
        Me.CheckBox11.Text = "Fehleranzeige ein"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(32, 324)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(204, 17)
        Me.CheckBox12.TabIndex = 358
        Me.CheckBox12.Text = "Lichtprotokoll nach Taste [#] drücken"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(31, 301)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(176, 17)
        Me.CheckBox13.TabIndex = 357
        Me.CheckBox13.Text = "Manuelle Programmiersperre ein"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(31, 278)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(239, 17)
        Me.CheckBox14.TabIndex = 356
        Me.CheckBox14.Text = "Türöffnerrelais bei Türöffnerprotokoll schalten"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(31, 255)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox15.TabIndex = 355
        Me.CheckBox15.Text = "Zentralmodus"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(31, 232)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(152, 17)
        Me.CheckBox16.TabIndex = 354
        Me.CheckBox16.Text = "Akkustische Signalisierung"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.AMI11200
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(338, 20)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(170, 170)
        Me.Panel3.TabIndex = 341
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(660, 438)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 13)
        Me.Label24.TabIndex = 337
        Me.Label24.Text = "Mastercode: "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Location = New System.Drawing.Point(542, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(118, 56)
        Me.GroupBox2.TabIndex = 340
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Version"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 34)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Harware: "
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Software: "
        '
        'Label27
        '
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(22, 101)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(109, 22)
        Me.Label27.TabIndex = 336
        Me.Label27.Text = "Relaisschaltzeit:"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(169, 98)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 332
        Me.ComboBox2.Tag = "2"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(22, 74)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 13)
        Me.Label28.TabIndex = 335
        Me.Label28.Text = "AS Adresse:"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(551, 107)
        Me.RichTextBox2.MaxLength = 1000
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox2.Size = New System.Drawing.Size(176, 83)
        Me.RichTextBox2.TabIndex = 329
        Me.RichTextBox2.Text = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(548, 89)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 13)
        Me.Label29.TabIndex = 330
        Me.Label29.Text = "Bemerkung:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(107, 23)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(161, 20)
        Me.TextBox2.TabIndex = 334
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(22, 26)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 13)
        Me.Label30.TabIndex = 333
        Me.Label30.Text = "Bezeichnung:"
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(169, 71)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 331
        '
        'UC_Ami1120020
        '
        Me.UC_Ami1120020.Location = New System.Drawing.Point(31, 583)
        Me.UC_Ami1120020.Name = "UC_Ami1120020"
        Me.UC_Ami1120020.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120020.TabIndex = 361
        '
        'UC_Ami1120019
        '
        Me.UC_Ami1120019.Location = New System.Drawing.Point(31, 554)
        Me.UC_Ami1120019.Name = "UC_Ami1120019"
        Me.UC_Ami1120019.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120019.TabIndex = 360
        '
        'UC_Ami1120018
        '
        Me.UC_Ami1120018.Location = New System.Drawing.Point(31, 525)
        Me.UC_Ami1120018.Name = "UC_Ami1120018"
        Me.UC_Ami1120018.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120018.TabIndex = 359
        '
        'UC_Ami1120017
        '
        Me.UC_Ami1120017.Location = New System.Drawing.Point(31, 496)
        Me.UC_Ami1120017.Name = "UC_Ami1120017"
        Me.UC_Ami1120017.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120017.TabIndex = 358
        '
        'UC_Ami1120016
        '
        Me.UC_Ami1120016.Location = New System.Drawing.Point(31, 467)
        Me.UC_Ami1120016.Name = "UC_Ami1120016"
        Me.UC_Ami1120016.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120016.TabIndex = 357
        '
        'UC_Ami1120015
        '
        Me.UC_Ami1120015.Location = New System.Drawing.Point(31, 438)
        Me.UC_Ami1120015.Name = "UC_Ami1120015"
        Me.UC_Ami1120015.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120015.TabIndex = 356
        '
        'UC_Ami1120014
        '
        Me.UC_Ami1120014.Location = New System.Drawing.Point(31, 409)
        Me.UC_Ami1120014.Name = "UC_Ami1120014"
        Me.UC_Ami1120014.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120014.TabIndex = 355
        '
        'UC_Ami1120013
        '
        Me.UC_Ami1120013.Location = New System.Drawing.Point(31, 380)
        Me.UC_Ami1120013.Name = "UC_Ami1120013"
        Me.UC_Ami1120013.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120013.TabIndex = 354
        '
        'UC_Ami1120012
        '
        Me.UC_Ami1120012.Location = New System.Drawing.Point(31, 351)
        Me.UC_Ami1120012.Name = "UC_Ami1120012"
        Me.UC_Ami1120012.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120012.TabIndex = 353
        '
        'UC_Ami1120011
        '
        Me.UC_Ami1120011.Location = New System.Drawing.Point(31, 324)
        Me.UC_Ami1120011.Name = "UC_Ami1120011"
        Me.UC_Ami1120011.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120011.TabIndex = 352
        '
        'UC_Ami1120010
        '
        Me.UC_Ami1120010.Location = New System.Drawing.Point(31, 294)
        Me.UC_Ami1120010.Name = "UC_Ami1120010"
        Me.UC_Ami1120010.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami1120010.TabIndex = 351
        '
        'UC_Ami112009
        '
        Me.UC_Ami112009.Location = New System.Drawing.Point(31, 265)
        Me.UC_Ami112009.Name = "UC_Ami112009"
        Me.UC_Ami112009.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112009.TabIndex = 350
        '
        'UC_Ami112008
        '
        Me.UC_Ami112008.Location = New System.Drawing.Point(31, 236)
        Me.UC_Ami112008.Name = "UC_Ami112008"
        Me.UC_Ami112008.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112008.TabIndex = 349
        '
        'UC_Ami112007
        '
        Me.UC_Ami112007.Location = New System.Drawing.Point(31, 207)
        Me.UC_Ami112007.Name = "UC_Ami112007"
        Me.UC_Ami112007.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112007.TabIndex = 348
        '
        'UC_Ami112006
        '
        Me.UC_Ami112006.Location = New System.Drawing.Point(31, 178)
        Me.UC_Ami112006.Name = "UC_Ami112006"
        Me.UC_Ami112006.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112006.TabIndex = 347
        '
        'UC_Ami112005
        '
        Me.UC_Ami112005.Location = New System.Drawing.Point(31, 149)
        Me.UC_Ami112005.Name = "UC_Ami112005"
        Me.UC_Ami112005.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112005.TabIndex = 346
        '
        'UC_Ami112004
        '
        Me.UC_Ami112004.Location = New System.Drawing.Point(31, 120)
        Me.UC_Ami112004.Name = "UC_Ami112004"
        Me.UC_Ami112004.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112004.TabIndex = 345
        '
        'UC_Ami112003
        '
        Me.UC_Ami112003.Location = New System.Drawing.Point(31, 91)
        Me.UC_Ami112003.Name = "UC_Ami112003"
        Me.UC_Ami112003.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112003.TabIndex = 344
        '
        'UC_Ami112002
        '
        Me.UC_Ami112002.Location = New System.Drawing.Point(31, 62)
        Me.UC_Ami112002.Name = "UC_Ami112002"
        Me.UC_Ami112002.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112002.TabIndex = 343
        '
        'UC_Ami112001
        '
        Me.UC_Ami112001.Location = New System.Drawing.Point(31, 35)
        Me.UC_Ami112001.Name = "UC_Ami112001"
        Me.UC_Ami112001.Size = New System.Drawing.Size(739, 35)
        Me.UC_Ami112001.TabIndex = 342
        '
        'code21
        '
        Me.code21.AllowDrop = True
        Me.code21.Location = New System.Drawing.Point(143, 89)
        Me.code21.MaxLength = 8
        Me.code21.Name = "code21"
        Me.code21.Size = New System.Drawing.Size(64, 20)
        Me.code21.TabIndex = 365
        Me.code21.Tag = "20"
        '
        'tb_freiesprotokoll_1
        '
        Me.tb_freiesprotokoll_1.Location = New System.Drawing.Point(117, 32)
        Me.tb_freiesprotokoll_1.MaxLength = 8
        Me.tb_freiesprotokoll_1.Name = "tb_freiesprotokoll_1"
        Me.tb_freiesprotokoll_1.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_1.TabIndex = 344
        '
        'tb_freiesprotokoll_2
        '
        Me.tb_freiesprotokoll_2.Location = New System.Drawing.Point(117, 73)
        Me.tb_freiesprotokoll_2.MaxLength = 8
        Me.tb_freiesprotokoll_2.Name = "tb_freiesprotokoll_2"
        Me.tb_freiesprotokoll_2.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_2.TabIndex = 347
        '
        'tb_freiesprotokoll_3
        '
        Me.tb_freiesprotokoll_3.Location = New System.Drawing.Point(117, 115)
        Me.tb_freiesprotokoll_3.MaxLength = 8
        Me.tb_freiesprotokoll_3.Name = "tb_freiesprotokoll_3"
        Me.tb_freiesprotokoll_3.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_3.TabIndex = 350
        '
        'tb_freiesprotokoll_4
        '
        Me.tb_freiesprotokoll_4.Location = New System.Drawing.Point(117, 154)
        Me.tb_freiesprotokoll_4.MaxLength = 8
        Me.tb_freiesprotokoll_4.Name = "tb_freiesprotokoll_4"
        Me.tb_freiesprotokoll_4.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_4.TabIndex = 353
        '
        'Hexfield1
        '
        Me.Hexfield1.Location = New System.Drawing.Point(470, 352)
        Me.Hexfield1.MaxLength = 8
        Me.Hexfield1.Name = "Hexfield1"
        Me.Hexfield1.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield1.TabIndex = 353
        '
        'Seriennummer1
        '
        Me.Seriennummer1.AllowDrop = True
        Me.Seriennummer1.Location = New System.Drawing.Point(663, 454)
        Me.Seriennummer1.MaxLength = 8
        Me.Seriennummer1.Name = "Seriennummer1"
        Me.Seriennummer1.Size = New System.Drawing.Size(64, 20)
        Me.Seriennummer1.TabIndex = 362
        Me.Seriennummer1.Tag = "20"
        '
        'Hexfield2
        '
        Me.Hexfield2.Location = New System.Drawing.Point(470, 313)
        Me.Hexfield2.MaxLength = 8
        Me.Hexfield2.Name = "Hexfield2"
        Me.Hexfield2.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield2.TabIndex = 350
        '
        'Hexfield3
        '
        Me.Hexfield3.Location = New System.Drawing.Point(470, 271)
        Me.Hexfield3.MaxLength = 8
        Me.Hexfield3.Name = "Hexfield3"
        Me.Hexfield3.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield3.TabIndex = 347
        '
        'Hexfield4
        '
        Me.Hexfield4.Location = New System.Drawing.Point(470, 230)
        Me.Hexfield4.MaxLength = 8
        Me.Hexfield4.Name = "Hexfield4"
        Me.Hexfield4.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield4.TabIndex = 344
        '
        'As_combobox1
        '
        Me.As_combobox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox1.FormattingEnabled = True
        Me.As_combobox1.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.As_combobox1.Location = New System.Drawing.Point(169, 71)
        Me.As_combobox1.Name = "As_combobox1"
        Me.As_combobox1.Size = New System.Drawing.Size(62, 21)
        Me.As_combobox1.TabIndex = 331
        '
        'Hexfield5
        '
        Me.Hexfield5.Location = New System.Drawing.Point(470, 352)
        Me.Hexfield5.MaxLength = 8
        Me.Hexfield5.Name = "Hexfield5"
        Me.Hexfield5.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield5.TabIndex = 353
        '
        'Seriennummer2
        '
        Me.Seriennummer2.AllowDrop = True
        Me.Seriennummer2.Location = New System.Drawing.Point(663, 454)
        Me.Seriennummer2.MaxLength = 8
        Me.Seriennummer2.Name = "Seriennummer2"
        Me.Seriennummer2.Size = New System.Drawing.Size(64, 20)
        Me.Seriennummer2.TabIndex = 362
        Me.Seriennummer2.Tag = "20"
        '
        'Hexfield6
        '
        Me.Hexfield6.Location = New System.Drawing.Point(470, 313)
        Me.Hexfield6.MaxLength = 8
        Me.Hexfield6.Name = "Hexfield6"
        Me.Hexfield6.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield6.TabIndex = 350
        '
        'Hexfield7
        '
        Me.Hexfield7.Location = New System.Drawing.Point(470, 271)
        Me.Hexfield7.MaxLength = 8
        Me.Hexfield7.Name = "Hexfield7"
        Me.Hexfield7.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield7.TabIndex = 347
        '
        'Hexfield8
        '
        Me.Hexfield8.Location = New System.Drawing.Point(470, 230)
        Me.Hexfield8.MaxLength = 8
        Me.Hexfield8.Name = "Hexfield8"
        Me.Hexfield8.Size = New System.Drawing.Size(100, 20)
        Me.Hexfield8.TabIndex = 344
        '
        'As_combobox2
        '
        Me.As_combobox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox2.FormattingEnabled = True
        Me.As_combobox2.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.As_combobox2.Location = New System.Drawing.Point(169, 71)
        Me.As_combobox2.Name = "As_combobox2"
        Me.As_combobox2.Size = New System.Drawing.Size(62, 21)
        Me.As_combobox2.TabIndex = 331
        '
        'dialog_ami11200
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 717)
        Me.Controls.Add(Me.tabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_ami11200"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_ami11200"
        Me.tabControl1.ResumeLayout(False)
        Me.tb_AllgemeineParameter.ResumeLayout(False)
        Me.tb_AllgemeineParameter.PerformLayout()
        Me.gb_einbauposition.ResumeLayout(False)
        Me.gb_einbauposition.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.tb_codes.ResumeLayout(False)
        Me.tb_codes.PerformLayout()
        Me.tb_ErweiterteFunktionen.ResumeLayout(False)
        Me.tb_ErweiterteFunktionen.PerformLayout()
        Me.gb_freieProtokolle.ResumeLayout(False)
        Me.gb_freieProtokolle.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
