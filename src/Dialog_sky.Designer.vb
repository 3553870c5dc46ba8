Partial Class dialog_sky
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dialog_sky))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabAllgemein = New System.Windows.Forms.TabPage()
        Me.b_sms = New System.Windows.Forms.Button()
        Me.Fvm1000Button = New System.Windows.Forms.Button()
        Me.cb_etagenvideof_aktivieren = New System.Windows.Forms.CheckBox()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.cb_betriebsled = New System.Windows.Forms.CheckBox()
        Me.cb_etagen = New System.Windows.Forms.CheckBox()
        Me.cb_sprechrichtung = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Ruftonauswahl = New System.Windows.Forms.GroupBox()
        Me.lautspr8 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cbox_subrufton4 = New CymeLin.rufton_cb()
        Me.lautspr7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cbox_subrufton3 = New CymeLin.rufton_cb()
        Me.lautspr5 = New System.Windows.Forms.Panel()
        Me.cbox_subrufton1 = New CymeLin.rufton_cb()
        Me.lautspr6 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.cbox_subrufton2 = New CymeLin.rufton_cb()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lautspr4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cbox_ertruf = New CymeLin.rufton_cb()
        Me.lautspr3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cbox_intruf = New CymeLin.rufton_cb()
        Me.lautspr1 = New System.Windows.Forms.Panel()
        Me.cbox_asruf = New CymeLin.rufton_cb()
        Me.lautspr2 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbox_as2ruf = New CymeLin.rufton_cb()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbox_grenzas = New CymeLin.as_combobox()
        Me.cbox_grenz_vas = New CymeLin.as_combobox()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L_parallel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cb_sprechzeit = New System.Windows.Forms.CheckBox()
        Me.cb_internruf = New System.Windows.Forms.CheckBox()
        Me.cb_wechselsprechen = New System.Windows.Forms.CheckBox()
        Me.cb_absender = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TrackBar_rufton = New System.Windows.Forms.TrackBar()
        Me.label_rufton = New System.Windows.Forms.Label()
        Me.sn_parallel = New CymeLin.seriennummer()
        Me.TabInternruf = New System.Windows.Forms.TabPage()
        Me.IrCountBox = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Seriennummer10 = New CymeLin.seriennummer()
        Me.Seriennummer9 = New CymeLin.seriennummer()
        Me.Seriennummer8 = New CymeLin.seriennummer()
        Me.Seriennummer7 = New CymeLin.seriennummer()
        Me.Seriennummer6 = New CymeLin.seriennummer()
        Me.Seriennummer5 = New CymeLin.seriennummer()
        Me.Seriennummer4 = New CymeLin.seriennummer()
        Me.Seriennummer3 = New CymeLin.seriennummer()
        Me.Seriennummer2 = New CymeLin.seriennummer()
        Me.Seriennummer1 = New CymeLin.seriennummer()
        Me.Skyline_data_field10 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field9 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field8 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field7 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field6 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field5 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field4 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field3 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field2 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field1 = New CymeLin.skyline_data_field()
        Me.TabSteuerfunktion = New System.Windows.Forms.TabPage()
        Me.gb_led_funktionsanzeige = New System.Windows.Forms.GroupBox()
        Me.LedOwnSerialCheckBox = New System.Windows.Forms.CheckBox()
        Me.LedSerialNumberLabel = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Steuerfunktion_LED_aus = New CymeLin.steuerfunktion()
        Me.Steuerfunktion_LED_an = New CymeLin.steuerfunktion()
        Me.LedSerialNumber = New CymeLin.seriennummer()
        Me.ControlFunctionCountBox = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.eigeneSN20 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN19 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN18 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN17 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN16 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN15 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN14 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN13 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN12 = New System.Windows.Forms.CheckBox()
        Me.eigeneSN11 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Funktion20 = New System.Windows.Forms.ComboBox()
        Me.Funktion19 = New System.Windows.Forms.ComboBox()
        Me.Funktion18 = New System.Windows.Forms.ComboBox()
        Me.Funktion17 = New System.Windows.Forms.ComboBox()
        Me.Funktion16 = New System.Windows.Forms.ComboBox()
        Me.Funktion15 = New System.Windows.Forms.ComboBox()
        Me.Funktion14 = New System.Windows.Forms.ComboBox()
        Me.Funktion13 = New System.Windows.Forms.ComboBox()
        Me.Funktion12 = New System.Windows.Forms.ComboBox()
        Me.Funktion11 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Steuerfunktion30 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion29 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion28 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion27 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion26 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion25 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion24 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion23 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion22 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion21 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion20 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion19 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion18 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion17 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion16 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion15 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion14 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion13 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion12 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion11 = New CymeLin.steuerfunktion()
        Me.Seriennummer20 = New CymeLin.seriennummer()
        Me.Seriennummer19 = New CymeLin.seriennummer()
        Me.Seriennummer18 = New CymeLin.seriennummer()
        Me.Seriennummer17 = New CymeLin.seriennummer()
        Me.Seriennummer16 = New CymeLin.seriennummer()
        Me.Seriennummer15 = New CymeLin.seriennummer()
        Me.Seriennummer14 = New CymeLin.seriennummer()
        Me.Seriennummer13 = New CymeLin.seriennummer()
        Me.Seriennummer12 = New CymeLin.seriennummer()
        Me.Seriennummer11 = New CymeLin.seriennummer()
        Me.Skyline_data_field11 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field12 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field13 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field14 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field15 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field16 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field17 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field18 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field19 = New CymeLin.skyline_data_field()
        Me.Skyline_data_field20 = New CymeLin.skyline_data_field()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.As_combobox1 = New CymeLin.as_combobox()
        Me.As_combobox2 = New CymeLin.as_combobox()
        Me.As_combobox3 = New CymeLin.as_combobox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Rufton_cb1 = New CymeLin.rufton_cb()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Rufton_cb2 = New CymeLin.rufton_cb()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Rufton_cb3 = New CymeLin.rufton_cb()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Rufton_cb4 = New CymeLin.rufton_cb()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Rufton_cb5 = New CymeLin.rufton_cb()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Rufton_cb6 = New CymeLin.rufton_cb()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Rufton_cb7 = New CymeLin.rufton_cb()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Rufton_cb8 = New CymeLin.rufton_cb()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.As_combobox4 = New CymeLin.as_combobox()
        Me.As_combobox5 = New CymeLin.as_combobox()
        Me.Seriennummer21 = New CymeLin.seriennummer()
        Me.TabControl1.SuspendLayout()
        Me.TabAllgemein.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.Ruftonauswahl.SuspendLayout()
        Me.lautspr8.SuspendLayout()
        Me.lautspr7.SuspendLayout()
        Me.lautspr6.SuspendLayout()
        Me.lautspr4.SuspendLayout()
        Me.lautspr3.SuspendLayout()
        Me.lautspr2.SuspendLayout()
        CType(Me.TrackBar_rufton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInternruf.SuspendLayout()
        Me.TabSteuerfunktion.SuspendLayout()
        Me.gb_led_funktionsanzeige.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabAllgemein)
        Me.TabControl1.Controls.Add(Me.TabInternruf)
        Me.TabControl1.Controls.Add(Me.TabSteuerfunktion)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1175, 724)
        Me.TabControl1.TabIndex = 0
        'TabAllgemein
        Me.TabAllgemein.AutoScroll = True
        Me.TabAllgemein.BackColor = System.Drawing.SystemColors.Control
        Me.TabAllgemein.Controls.Add(Me.b_sms)
        Me.TabAllgemein.Controls.Add(Me.Fvm1000Button)
        Me.TabAllgemein.Controls.Add(Me.cb_etagenvideof_aktivieren)
        Me.TabAllgemein.Controls.Add(Me.gb_version)
        Me.TabAllgemein.Controls.Add(Me.cb_betriebsled)
        Me.TabAllgemein.Controls.Add(Me.cb_etagen)
        Me.TabAllgemein.Controls.Add(Me.cb_sprechrichtung)
        Me.TabAllgemein.Controls.Add(Me.Label9)
        Me.TabAllgemein.Controls.Add(Me.tb_bezeichnung)
        Me.TabAllgemein.Controls.Add(Me.Label15)
        Me.TabAllgemein.Controls.Add(Me.Label1)
        Me.TabAllgemein.Controls.Add(Me.Label14)
        Me.TabAllgemein.Controls.Add(Me.Ruftonauswahl)
        Me.TabAllgemein.Controls.Add(Me.cbox_grenzas)
        Me.TabAllgemein.Controls.Add(Me.cbox_grenz_vas)
        Me.TabAllgemein.Controls.Add(Me.tb_bemerkung)
        Me.TabAllgemein.Controls.Add(Me.Panel1)
        Me.TabAllgemein.Controls.Add(Me.L_parallel)
        Me.TabAllgemein.Controls.Add(Me.Label6)
        Me.TabAllgemein.Controls.Add(Me.cb_sprechzeit)
        Me.TabAllgemein.Controls.Add(Me.cb_internruf)
        Me.TabAllgemein.Controls.Add(Me.cb_wechselsprechen)
        Me.TabAllgemein.Controls.Add(Me.cb_absender)
        Me.TabAllgemein.Controls.Add(Me.Label7)
        Me.TabAllgemein.Controls.Add(Me.Label8)
        Me.TabAllgemein.Controls.Add(Me.TrackBar_rufton)
        Me.TabAllgemein.Controls.Add(Me.label_rufton)
        Me.TabAllgemein.Controls.Add(Me.sn_parallel)
        Me.TabAllgemein.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabAllgemein.Location = New System.Drawing.Point(4, 22)
        Me.TabAllgemein.Name = "TabAllgemein"
        Me.TabAllgemein.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAllgemein.Size = New System.Drawing.Size(1167, 698)
        Me.TabAllgemein.TabIndex = 0
        Me.TabAllgemein.Text = "Allgemein"
        'b_sms
        Me.b_sms.BackgroundImage = My.Resources.Resources.sms_symbol
        Me.b_sms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.b_sms.Location = New System.Drawing.Point(510, 299)
        Me.b_sms.Name = "b_sms"
        Me.b_sms.Size = New System.Drawing.Size(40, 50)
        Me.b_sms.TabIndex = 193
        Me.b_sms.UseVisualStyleBackColor = True
        'Fvm1000Button
        Me.Fvm1000Button.BackgroundImage = My.Resources.Resources.fvm1000_symbol
        Me.Fvm1000Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Fvm1000Button.Location = New System.Drawing.Point(455, 299)
        Me.Fvm1000Button.Name = "b_fvm1000"
        Me.Fvm1000Button.Size = New System.Drawing.Size(40, 50)
        Me.Fvm1000Button.TabIndex = 192
        Me.Fvm1000Button.UseVisualStyleBackColor = True
        'cb_etagenvideof_aktivieren
        Me.cb_etagenvideof_aktivieren.AutoSize = True
        Me.cb_etagenvideof_aktivieren.Location = New System.Drawing.Point(28, 332)
        Me.cb_etagenvideof_aktivieren.Name = "cb_etagenvideof_aktivieren"
        Me.cb_etagenvideof_aktivieren.Size = New System.Drawing.Size(173, 17)
        Me.cb_etagenvideof_aktivieren.TabIndex = 189
        Me.cb_etagenvideof_aktivieren.Text = "Etagenvideofunktion aktivieren"
        Me.cb_etagenvideof_aktivieren.UseVisualStyleBackColor = True
        'gb_version
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(801, 27)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 147
        Me.gb_version.TabStop = False
        Me.gb_version.Text = "Version"
        'l_hardware
        Me.l_hardware.AutoSize = True
        Me.l_hardware.Location = New System.Drawing.Point(6, 34)
        Me.l_hardware.Name = "l_hardware"
        Me.l_hardware.Size = New System.Drawing.Size(53, 13)
        Me.l_hardware.TabIndex = 1
        Me.l_hardware.Text = "Harware: "
        'l_software
        Me.l_software.AutoSize = True
        Me.l_software.Location = New System.Drawing.Point(6, 16)
        Me.l_software.Name = "l_software"
        Me.l_software.Size = New System.Drawing.Size(55, 13)
        Me.l_software.TabIndex = 0
        Me.l_software.Text = "Software: "
        'cb_betriebsled
        Me.cb_betriebsled.AutoSize = True
        Me.cb_betriebsled.Location = New System.Drawing.Point(28, 309)
        Me.cb_betriebsled.Name = "cb_betriebsled"
        Me.cb_betriebsled.Size = New System.Drawing.Size(154, 17)
        Me.cb_betriebsled.TabIndex = 146
        Me.cb_betriebsled.Text = "blaue LED Betriebsanzeige"
        Me.cb_betriebsled.UseVisualStyleBackColor = True
        'cb_etagen
        Me.cb_etagen.AutoSize = True
        Me.cb_etagen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_etagen.Location = New System.Drawing.Point(28, 169)
        Me.cb_etagen.Name = "cb_etagen"
        Me.cb_etagen.Size = New System.Drawing.Size(137, 17)
        Me.cb_etagen.TabIndex = 136
        Me.cb_etagen.Text = "Etagentüröffnerfunktion"
        Me.cb_etagen.UseVisualStyleBackColor = True
        'cb_sprechrichtung
        Me.cb_sprechrichtung.AutoSize = True
        Me.cb_sprechrichtung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_sprechrichtung.Location = New System.Drawing.Point(28, 192)
        Me.cb_sprechrichtung.Name = "cb_sprechrichtung"
        Me.cb_sprechrichtung.Size = New System.Drawing.Size(257, 17)
        Me.cb_sprechrichtung.TabIndex = 137
        Me.cb_sprechrichtung.Text = "Sprechrichtungslenkung an Türstationen möglich"
        Me.cb_sprechrichtung.UseVisualStyleBackColor = True
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(798, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 134
        Me.Label9.Text = "Bemerkung :"
        'tb_bezeichnung
        Me.tb_bezeichnung.Location = New System.Drawing.Point(150, 24)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(121, 20)
        Me.tb_bezeichnung.TabIndex = 133
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(257, 415)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 13)
        Me.Label15.TabIndex = 145
        Me.Label15.Text = "max"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(25, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "Bezeichnung:"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(142, 415)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "min"
        'Ruftonauswahl
        Me.Ruftonauswahl.Controls.Add(Me.lautspr8)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton4)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr7)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton3)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr5)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton1)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr6)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton2)
        Me.Ruftonauswahl.Controls.Add(Me.Label2)
        Me.Ruftonauswahl.Controls.Add(Me.Label10)
        Me.Ruftonauswahl.Controls.Add(Me.Label11)
        Me.Ruftonauswahl.Controls.Add(Me.Label12)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr4)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_ertruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr3)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_intruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr1)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_asruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr2)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_as2ruf)
        Me.Ruftonauswahl.Controls.Add(Me.Label3)
        Me.Ruftonauswahl.Controls.Add(Me.Label4)
        Me.Ruftonauswahl.Controls.Add(Me.Label5)
        Me.Ruftonauswahl.Controls.Add(Me.Label13)
        Me.Ruftonauswahl.Location = New System.Drawing.Point(455, 24)
        Me.Ruftonauswahl.Margin = New System.Windows.Forms.Padding(0)
        Me.Ruftonauswahl.Name = "Ruftonauswahl"
        Me.Ruftonauswahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Ruftonauswahl.Size = New System.Drawing.Size(325, 254)
        Me.Ruftonauswahl.TabIndex = 135
        Me.Ruftonauswahl.TabStop = False
        Me.Ruftonauswahl.Text = "Ruftonauswahl"
        'lautspr8
        Me.lautspr8.BackgroundImage = CType(resources.GetObject("lautspr8.BackgroundImage"), System.Drawing.Image)
        Me.lautspr8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr8.Controls.Add(Me.Panel6)
        Me.lautspr8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr8.Location = New System.Drawing.Point(284, 222)
        Me.lautspr8.Name = "lautspr8"
        Me.lautspr8.Size = New System.Drawing.Size(26, 21)
        Me.lautspr8.TabIndex = 66
        'Panel6
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel6.Location = New System.Drawing.Point(-14, -43)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(26, 21)
        Me.Panel6.TabIndex = 49
        'cbox_subrufton4
        Me.cbox_subrufton4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton4.FormattingEnabled = True
        Me.cbox_subrufton4.Location = New System.Drawing.Point(152, 222)
        Me.cbox_subrufton4.Name = "cbox_subrufton4"
        Me.cbox_subrufton4.Size = New System.Drawing.Size(126, 21)
        Me.cbox_subrufton4.TabIndex = 65
        'lautspr7
        Me.lautspr7.BackgroundImage = CType(resources.GetObject("lautspr7.BackgroundImage"), System.Drawing.Image)
        Me.lautspr7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr7.Controls.Add(Me.Panel8)
        Me.lautspr7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr7.Location = New System.Drawing.Point(284, 195)
        Me.lautspr7.Name = "lautspr7"
        Me.lautspr7.Size = New System.Drawing.Size(26, 21)
        Me.lautspr7.TabIndex = 64
        'Panel8
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel8.Location = New System.Drawing.Point(-14, -43)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(26, 21)
        Me.Panel8.TabIndex = 49
        'cbox_subrufton3
        Me.cbox_subrufton3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton3.FormattingEnabled = True
        Me.cbox_subrufton3.Location = New System.Drawing.Point(152, 195)
        Me.cbox_subrufton3.Name = "cbox_subrufton3"
        Me.cbox_subrufton3.Size = New System.Drawing.Size(126, 21)
        Me.cbox_subrufton3.TabIndex = 63
        'lautspr5
        Me.lautspr5.BackgroundImage = CType(resources.GetObject("lautspr5.BackgroundImage"), System.Drawing.Image)
        Me.lautspr5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr5.Location = New System.Drawing.Point(284, 141)
        Me.lautspr5.Name = "lautspr5"
        Me.lautspr5.Size = New System.Drawing.Size(26, 21)
        Me.lautspr5.TabIndex = 62
        'cbox_subrufton1
        Me.cbox_subrufton1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton1.FormattingEnabled = True
        Me.cbox_subrufton1.Location = New System.Drawing.Point(152, 141)
        Me.cbox_subrufton1.Name = "cbox_subrufton1"
        Me.cbox_subrufton1.Size = New System.Drawing.Size(126, 21)
        Me.cbox_subrufton1.TabIndex = 61
        'lautspr6
        Me.lautspr6.BackgroundImage = CType(resources.GetObject("lautspr6.BackgroundImage"), System.Drawing.Image)
        Me.lautspr6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr6.Controls.Add(Me.Panel11)
        Me.lautspr6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr6.Location = New System.Drawing.Point(284, 168)
        Me.lautspr6.Name = "lautspr6"
        Me.lautspr6.Size = New System.Drawing.Size(26, 21)
        Me.lautspr6.TabIndex = 60
        'Panel11
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel11.Location = New System.Drawing.Point(-14, -43)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(26, 21)
        Me.Panel11.TabIndex = 49
        'cbox_subrufton2
        Me.cbox_subrufton2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton2.FormattingEnabled = True
        Me.cbox_subrufton2.Location = New System.Drawing.Point(152, 168)
        Me.cbox_subrufton2.Name = "cbox_subrufton2"
        Me.cbox_subrufton2.Size = New System.Drawing.Size(126, 21)
        Me.cbox_subrufton2.TabIndex = 59
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(17, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Subrufton 1"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(17, 171)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Subrufton 2"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(17, 198)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Subrufton 3"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(17, 225)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Subrufton 4"
        'lautspr4
        Me.lautspr4.BackgroundImage = CType(resources.GetObject("lautspr4.BackgroundImage"), System.Drawing.Image)
        Me.lautspr4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr4.Controls.Add(Me.Panel5)
        Me.lautspr4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr4.Location = New System.Drawing.Point(284, 114)
        Me.lautspr4.Name = "lautspr4"
        Me.lautspr4.Size = New System.Drawing.Size(26, 21)
        Me.lautspr4.TabIndex = 54
        'Panel5
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5.Location = New System.Drawing.Point(-14, -43)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(26, 21)
        Me.Panel5.TabIndex = 49
        'cbox_ertruf
        Me.cbox_ertruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_ertruf.FormattingEnabled = True
        Me.cbox_ertruf.Location = New System.Drawing.Point(152, 114)
        Me.cbox_ertruf.Name = "cbox_ertruf"
        Me.cbox_ertruf.Size = New System.Drawing.Size(126, 21)
        Me.cbox_ertruf.TabIndex = 53
        'lautspr3
        Me.lautspr3.BackgroundImage = CType(resources.GetObject("lautspr3.BackgroundImage"), System.Drawing.Image)
        Me.lautspr3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr3.Controls.Add(Me.Panel4)
        Me.lautspr3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr3.Location = New System.Drawing.Point(284, 86)
        Me.lautspr3.Name = "lautspr3"
        Me.lautspr3.Size = New System.Drawing.Size(26, 21)
        Me.lautspr3.TabIndex = 52
        'Panel4
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Location = New System.Drawing.Point(-14, -43)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(26, 21)
        Me.Panel4.TabIndex = 49
        'cbox_intruf
        Me.cbox_intruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_intruf.FormattingEnabled = True
        Me.cbox_intruf.Location = New System.Drawing.Point(152, 86)
        Me.cbox_intruf.Name = "cbox_intruf"
        Me.cbox_intruf.Size = New System.Drawing.Size(126, 21)
        Me.cbox_intruf.TabIndex = 51
        'lautspr1
        Me.lautspr1.BackgroundImage = CType(resources.GetObject("lautspr1.BackgroundImage"), System.Drawing.Image)
        Me.lautspr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr1.Location = New System.Drawing.Point(284, 32)
        Me.lautspr1.Name = "lautspr1"
        Me.lautspr1.Size = New System.Drawing.Size(26, 21)
        Me.lautspr1.TabIndex = 50
        'cbox_asruf
        Me.cbox_asruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_asruf.FormattingEnabled = True
        Me.cbox_asruf.Location = New System.Drawing.Point(152, 32)
        Me.cbox_asruf.Name = "cbox_asruf"
        Me.cbox_asruf.Size = New System.Drawing.Size(126, 21)
        Me.cbox_asruf.TabIndex = 49
        'lautspr2
        Me.lautspr2.BackgroundImage = CType(resources.GetObject("lautspr2.BackgroundImage"), System.Drawing.Image)
        Me.lautspr2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr2.Controls.Add(Me.Panel2)
        Me.lautspr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr2.Location = New System.Drawing.Point(284, 59)
        Me.lautspr2.Name = "lautspr2"
        Me.lautspr2.Size = New System.Drawing.Size(26, 21)
        Me.lautspr2.TabIndex = 48
        'Panel2
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Location = New System.Drawing.Point(-14, -43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(26, 21)
        Me.Panel2.TabIndex = 49
        'cbox_as2ruf
        Me.cbox_as2ruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as2ruf.FormattingEnabled = True
        Me.cbox_as2ruf.Items.AddRange(New Object() {"wie AS=0"})
        Me.cbox_as2ruf.Location = New System.Drawing.Point(152, 59)
        Me.cbox_as2ruf.Name = "cbox_as2ruf"
        Me.cbox_as2ruf.Size = New System.Drawing.Size(126, 21)
        Me.cbox_as2ruf.TabIndex = 10
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(17, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "AS <= Grenz-AS"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(17, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "AS > Grenz-AS"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(17, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Internruf"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(17, 117)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Etagenruf"
        'cbox_grenzas
        Me.cbox_grenzas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_grenzas.FormattingEnabled = True
        Me.cbox_grenzas.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_grenzas.Location = New System.Drawing.Point(171, 96)
        Me.cbox_grenzas.Name = "cbox_grenzas"
        Me.cbox_grenzas.Size = New System.Drawing.Size(100, 21)
        Me.cbox_grenzas.TabIndex = 131
        'cbox_grenz_vas
        Me.cbox_grenz_vas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_grenz_vas.FormattingEnabled = True
        Me.cbox_grenz_vas.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_grenz_vas.Location = New System.Drawing.Point(171, 56)
        Me.cbox_grenz_vas.Name = "cbox_grenz_vas"
        Me.cbox_grenz_vas.Size = New System.Drawing.Size(100, 21)
        Me.cbox_grenz_vas.TabIndex = 130
        'tb_bemerkung
        Me.tb_bemerkung.Location = New System.Drawing.Point(801, 112)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 61)
        Me.tb_bemerkung.TabIndex = 123
        Me.tb_bemerkung.Text = ""
        'Panel1
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(28, 473)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(119, 105)
        Me.Panel1.TabIndex = 124
        'L_parallel
        Me.L_parallel.AutoSize = True
        Me.L_parallel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_parallel.Location = New System.Drawing.Point(24, 139)
        Me.L_parallel.Name = "L_parallel"
        Me.L_parallel.Size = New System.Drawing.Size(120, 13)
        Me.L_parallel.TabIndex = 125
        Me.L_parallel.Text = "Parallele Seriennummer:"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(24, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 128
        Me.Label6.Text = "Grenz-Video-AS:"
        'cb_sprechzeit
        Me.cb_sprechzeit.AutoSize = True
        Me.cb_sprechzeit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_sprechzeit.Location = New System.Drawing.Point(28, 259)
        Me.cb_sprechzeit.Name = "cb_sprechzeit"
        Me.cb_sprechzeit.Size = New System.Drawing.Size(363, 17)
        Me.cb_sprechzeit.TabIndex = 140
        Me.cb_sprechzeit.Text = "Sprechzeit unendlich / deaktiviert automatische Gesprächsabschaltung"
        Me.cb_sprechzeit.UseVisualStyleBackColor = True
        'cb_internruf
        Me.cb_internruf.AutoSize = True
        Me.cb_internruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_internruf.Location = New System.Drawing.Point(28, 238)
        Me.cb_internruf.Name = "cb_internruf"
        Me.cb_internruf.Size = New System.Drawing.Size(274, 17)
        Me.cb_internruf.TabIndex = 139
        Me.cb_internruf.Text = "Automatische Gesprächsaufschaltung nach Internruf"
        Me.cb_internruf.UseVisualStyleBackColor = True
        'cb_wechselsprechen
        Me.cb_wechselsprechen.AutoSize = True
        Me.cb_wechselsprechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_wechselsprechen.Location = New System.Drawing.Point(28, 215)
        Me.cb_wechselsprechen.Name = "cb_wechselsprechen"
        Me.cb_wechselsprechen.Size = New System.Drawing.Size(195, 17)
        Me.cb_wechselsprechen.TabIndex = 138
        Me.cb_wechselsprechen.Text = "Wechselsprechen fest programmiert"
        Me.cb_wechselsprechen.UseVisualStyleBackColor = True
        'cb_absender
        Me.cb_absender.AutoSize = True
        Me.cb_absender.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_absender.Location = New System.Drawing.Point(28, 276)
        Me.cb_absender.Name = "cb_absender"
        Me.cb_absender.Size = New System.Drawing.Size(205, 30)
        Me.cb_absender.TabIndex = 141
        Me.cb_absender.Text = "Bei Internrufen wird Absender SNR in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Steuerfunktionen mitge" & _
            "sendet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cb_absender.UseVisualStyleBackColor = True
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(25, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Grenz-Rufton-AS"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(25, 440)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(229, 13)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "Klicken Sie auf die zu programmierende Taste!!"
        'TrackBar_rufton
        Me.TrackBar_rufton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar_rufton.LargeChange = 1
        Me.TrackBar_rufton.Location = New System.Drawing.Point(142, 384)
        Me.TrackBar_rufton.Maximum = 3
        Me.TrackBar_rufton.Name = "TrackBar_rufton"
        Me.TrackBar_rufton.Size = New System.Drawing.Size(141, 45)
        Me.TrackBar_rufton.TabIndex = 143
        'label_rufton
        Me.label_rufton.AutoSize = True
        Me.label_rufton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_rufton.Location = New System.Drawing.Point(25, 394)
        Me.label_rufton.Name = "label_rufton"
        Me.label_rufton.Size = New System.Drawing.Size(88, 13)
        Me.label_rufton.TabIndex = 142
        Me.label_rufton.Text = "Ruftonlautstärke:"
        'sn_parallel
        Me.sn_parallel.AllowDrop = True
        Me.sn_parallel.Location = New System.Drawing.Point(171, 136)
        Me.sn_parallel.MaxLength = 7
        Me.sn_parallel.Name = "sn_parallel"
        Me.sn_parallel.Size = New System.Drawing.Size(100, 20)
        Me.sn_parallel.TabIndex = 126
        'TabInternruf
        Me.TabInternruf.AutoScroll = True
        Me.TabInternruf.BackColor = System.Drawing.SystemColors.Control
        Me.TabInternruf.Controls.Add(Me.IrCountBox)
        Me.TabInternruf.Controls.Add(Me.Label25)
        Me.TabInternruf.Controls.Add(Me.Label17)
        Me.TabInternruf.Controls.Add(Me.Label16)
        Me.TabInternruf.Controls.Add(Me.Seriennummer10)
        Me.TabInternruf.Controls.Add(Me.Seriennummer9)
        Me.TabInternruf.Controls.Add(Me.Seriennummer8)
        Me.TabInternruf.Controls.Add(Me.Seriennummer7)
        Me.TabInternruf.Controls.Add(Me.Seriennummer6)
        Me.TabInternruf.Controls.Add(Me.Seriennummer5)
        Me.TabInternruf.Controls.Add(Me.Seriennummer4)
        Me.TabInternruf.Controls.Add(Me.Seriennummer3)
        Me.TabInternruf.Controls.Add(Me.Seriennummer2)
        Me.TabInternruf.Controls.Add(Me.Seriennummer1)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field10)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field9)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field8)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field7)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field6)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field5)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field4)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field3)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field2)
        Me.TabInternruf.Controls.Add(Me.Skyline_data_field1)
        Me.TabInternruf.Location = New System.Drawing.Point(4, 22)
        Me.TabInternruf.Name = "TabInternruf"
        Me.TabInternruf.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInternruf.Size = New System.Drawing.Size(1167, 698)
        Me.TabInternruf.TabIndex = 1
        Me.TabInternruf.Text = "Internrufmenu"
        'IrCountBox
        Me.IrCountBox.FormattingEnabled = True
        Me.IrCountBox.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.IrCountBox.Location = New System.Drawing.Point(213, 36)
        Me.IrCountBox.Name = "cb_anzahl_ir"
        Me.IrCountBox.Size = New System.Drawing.Size(91, 21)
        Me.IrCountBox.TabIndex = 243
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(33, 39)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(126, 13)
        Me.Label25.TabIndex = 242
        Me.Label25.Text = "Anzahl der Eintragungen:"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(322, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Seriennummer:"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(33, 81)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Anzeigetext:"
        'Seriennummer10
        Me.Seriennummer10.AllowDrop = True
        Me.Seriennummer10.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer10.Location = New System.Drawing.Point(325, 425)
        Me.Seriennummer10.MaxLength = 7
        Me.Seriennummer10.Name = "Seriennummer10"
        Me.Seriennummer10.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer10.TabIndex = 20
        'Seriennummer9
        Me.Seriennummer9.AllowDrop = True
        Me.Seriennummer9.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer9.Location = New System.Drawing.Point(325, 390)
        Me.Seriennummer9.MaxLength = 7
        Me.Seriennummer9.Name = "Seriennummer9"
        Me.Seriennummer9.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer9.TabIndex = 18
        'Seriennummer8
        Me.Seriennummer8.AllowDrop = True
        Me.Seriennummer8.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer8.Location = New System.Drawing.Point(325, 354)
        Me.Seriennummer8.MaxLength = 7
        Me.Seriennummer8.Name = "Seriennummer8"
        Me.Seriennummer8.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer8.TabIndex = 16
        'Seriennummer7
        Me.Seriennummer7.AllowDrop = True
        Me.Seriennummer7.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer7.Location = New System.Drawing.Point(325, 319)
        Me.Seriennummer7.MaxLength = 7
        Me.Seriennummer7.Name = "Seriennummer7"
        Me.Seriennummer7.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer7.TabIndex = 14
        'Seriennummer6
        Me.Seriennummer6.AllowDrop = True
        Me.Seriennummer6.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer6.Location = New System.Drawing.Point(325, 284)
        Me.Seriennummer6.MaxLength = 7
        Me.Seriennummer6.Name = "Seriennummer6"
        Me.Seriennummer6.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer6.TabIndex = 12
        'Seriennummer5
        Me.Seriennummer5.AllowDrop = True
        Me.Seriennummer5.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer5.Location = New System.Drawing.Point(325, 249)
        Me.Seriennummer5.MaxLength = 7
        Me.Seriennummer5.Name = "Seriennummer5"
        Me.Seriennummer5.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer5.TabIndex = 10
        'Seriennummer4
        Me.Seriennummer4.AllowDrop = True
        Me.Seriennummer4.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer4.Location = New System.Drawing.Point(325, 214)
        Me.Seriennummer4.MaxLength = 7
        Me.Seriennummer4.Name = "Seriennummer4"
        Me.Seriennummer4.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer4.TabIndex = 8
        'Seriennummer3
        Me.Seriennummer3.AllowDrop = True
        Me.Seriennummer3.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer3.Location = New System.Drawing.Point(325, 176)
        Me.Seriennummer3.MaxLength = 7
        Me.Seriennummer3.Name = "Seriennummer3"
        Me.Seriennummer3.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer3.TabIndex = 6
        'Seriennummer2
        Me.Seriennummer2.AllowDrop = True
        Me.Seriennummer2.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer2.Location = New System.Drawing.Point(325, 141)
        Me.Seriennummer2.MaxLength = 7
        Me.Seriennummer2.Name = "Seriennummer2"
        Me.Seriennummer2.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer2.TabIndex = 4
        'Seriennummer1
        Me.Seriennummer1.AllowDrop = True
        Me.Seriennummer1.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer1.Location = New System.Drawing.Point(325, 106)
        Me.Seriennummer1.MaxLength = 7
        Me.Seriennummer1.Name = "Seriennummer1"
        Me.Seriennummer1.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer1.TabIndex = 2
        'Skyline_data_field10
        Me.Skyline_data_field10.firstbyte = "361"
        Me.Skyline_data_field10.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field10.Location = New System.Drawing.Point(36, 425)
        Me.Skyline_data_field10.MaxLength = 24
        Me.Skyline_data_field10.Name = "Skyline_data_field10"
        Me.Skyline_data_field10.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field10.TabIndex = 19
        'Skyline_data_field9
        Me.Skyline_data_field9.firstbyte = "341"
        Me.Skyline_data_field9.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field9.Location = New System.Drawing.Point(36, 390)
        Me.Skyline_data_field9.MaxLength = 24
        Me.Skyline_data_field9.Name = "Skyline_data_field9"
        Me.Skyline_data_field9.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field9.TabIndex = 17
        'Skyline_data_field8
        Me.Skyline_data_field8.firstbyte = "321"
        Me.Skyline_data_field8.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field8.Location = New System.Drawing.Point(36, 354)
        Me.Skyline_data_field8.MaxLength = 24
        Me.Skyline_data_field8.Name = "Skyline_data_field8"
        Me.Skyline_data_field8.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field8.TabIndex = 15
        'Skyline_data_field7
        Me.Skyline_data_field7.firstbyte = "301"
        Me.Skyline_data_field7.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field7.Location = New System.Drawing.Point(36, 319)
        Me.Skyline_data_field7.MaxLength = 24
        Me.Skyline_data_field7.Name = "Skyline_data_field7"
        Me.Skyline_data_field7.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field7.TabIndex = 13
        'Skyline_data_field6
        Me.Skyline_data_field6.firstbyte = "2E1"
        Me.Skyline_data_field6.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field6.Location = New System.Drawing.Point(36, 284)
        Me.Skyline_data_field6.MaxLength = 24
        Me.Skyline_data_field6.Name = "Skyline_data_field6"
        Me.Skyline_data_field6.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field6.TabIndex = 11
        'Skyline_data_field5
        Me.Skyline_data_field5.firstbyte = "2C1"
        Me.Skyline_data_field5.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field5.Location = New System.Drawing.Point(36, 249)
        Me.Skyline_data_field5.MaxLength = 24
        Me.Skyline_data_field5.Name = "Skyline_data_field5"
        Me.Skyline_data_field5.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field5.TabIndex = 9
        'Skyline_data_field4
        Me.Skyline_data_field4.firstbyte = "2A1"
        Me.Skyline_data_field4.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field4.Location = New System.Drawing.Point(36, 214)
        Me.Skyline_data_field4.MaxLength = 24
        Me.Skyline_data_field4.Name = "Skyline_data_field4"
        Me.Skyline_data_field4.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field4.TabIndex = 7
        'Skyline_data_field3
        Me.Skyline_data_field3.firstbyte = "281"
        Me.Skyline_data_field3.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field3.Location = New System.Drawing.Point(36, 177)
        Me.Skyline_data_field3.MaxLength = 24
        Me.Skyline_data_field3.Name = "Skyline_data_field3"
        Me.Skyline_data_field3.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field3.TabIndex = 5
        'Skyline_data_field2
        Me.Skyline_data_field2.firstbyte = "261"
        Me.Skyline_data_field2.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field2.Location = New System.Drawing.Point(36, 141)
        Me.Skyline_data_field2.MaxLength = 24
        Me.Skyline_data_field2.Name = "Skyline_data_field2"
        Me.Skyline_data_field2.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field2.TabIndex = 3
        'Skyline_data_field1
        Me.Skyline_data_field1.firstbyte = "241"
        Me.Skyline_data_field1.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field1.Location = New System.Drawing.Point(36, 106)
        Me.Skyline_data_field1.MaxLength = 24
        Me.Skyline_data_field1.Name = "Skyline_data_field1"
        Me.Skyline_data_field1.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field1.TabIndex = 1
        'TabSteuerfunktion
        Me.TabSteuerfunktion.AutoScroll = True
        Me.TabSteuerfunktion.BackColor = System.Drawing.SystemColors.Control
        Me.TabSteuerfunktion.Controls.Add(Me.gb_led_funktionsanzeige)
        Me.TabSteuerfunktion.Controls.Add(Me.ControlFunctionCountBox)
        Me.TabSteuerfunktion.Controls.Add(Me.Label24)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN20)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN19)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN18)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN17)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN16)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN15)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN14)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN13)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN12)
        Me.TabSteuerfunktion.Controls.Add(Me.eigeneSN11)
        Me.TabSteuerfunktion.Controls.Add(Me.Label23)
        Me.TabSteuerfunktion.Controls.Add(Me.Label22)
        Me.TabSteuerfunktion.Controls.Add(Me.Label21)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion20)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion19)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion18)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion17)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion16)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion15)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion14)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion13)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion12)
        Me.TabSteuerfunktion.Controls.Add(Me.Funktion11)
        Me.TabSteuerfunktion.Controls.Add(Me.Label20)
        Me.TabSteuerfunktion.Controls.Add(Me.Label18)
        Me.TabSteuerfunktion.Controls.Add(Me.Label19)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion30)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion29)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion28)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion27)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion26)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion25)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion24)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion23)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion22)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion21)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion20)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion19)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion18)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion17)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion16)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion15)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion14)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion13)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion12)
        Me.TabSteuerfunktion.Controls.Add(Me.Steuerfunktion11)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer20)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer19)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer18)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer17)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer16)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer15)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer14)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer13)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer12)
        Me.TabSteuerfunktion.Controls.Add(Me.Seriennummer11)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field11)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field12)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field13)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field14)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field15)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field16)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field17)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field18)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field19)
        Me.TabSteuerfunktion.Controls.Add(Me.Skyline_data_field20)
        Me.TabSteuerfunktion.Location = New System.Drawing.Point(4, 22)
        Me.TabSteuerfunktion.Name = "TabSteuerfunktion"
        Me.TabSteuerfunktion.Size = New System.Drawing.Size(1167, 698)
        Me.TabSteuerfunktion.TabIndex = 2
        Me.TabSteuerfunktion.Text = "Steuerfunktion"
        'gb_led_funktionsanzeige
        Me.gb_led_funktionsanzeige.Controls.Add(Me.LedOwnSerialCheckBox)
        Me.gb_led_funktionsanzeige.Controls.Add(Me.LedSerialNumberLabel)
        Me.gb_led_funktionsanzeige.Controls.Add(Me.Label27)
        Me.gb_led_funktionsanzeige.Controls.Add(Me.Label26)
        Me.gb_led_funktionsanzeige.Controls.Add(Me.Steuerfunktion_LED_aus)
        Me.gb_led_funktionsanzeige.Controls.Add(Me.Steuerfunktion_LED_an)
        Me.gb_led_funktionsanzeige.Controls.Add(Me.LedSerialNumber)
        Me.gb_led_funktionsanzeige.Location = New System.Drawing.Point(28, 471)
        Me.gb_led_funktionsanzeige.Name = "gb_led_funktionsanzeige"
        Me.gb_led_funktionsanzeige.Size = New System.Drawing.Size(299, 150)
        Me.gb_led_funktionsanzeige.TabIndex = 242
        Me.gb_led_funktionsanzeige.TabStop = False
        Me.gb_led_funktionsanzeige.Text = "LED Funktionsanzeige Sensor"
        'LedOwnSerialCheckBox
        Me.LedOwnSerialCheckBox.AutoSize = True
        Me.LedOwnSerialCheckBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LedOwnSerialCheckBox.Location = New System.Drawing.Point(27, 86)
        Me.LedOwnSerialCheckBox.Name = "cb_LED_eSN"
        Me.LedOwnSerialCheckBox.Size = New System.Drawing.Size(184, 17)
        Me.LedOwnSerialCheckBox.TabIndex = 63
        Me.LedOwnSerialCheckBox.Text = "eigene Seriennummer verwenden"
        Me.LedOwnSerialCheckBox.UseVisualStyleBackColor = True
        'LedSerialNumberLabel
        Me.LedSerialNumberLabel.AutoSize = True
        Me.LedSerialNumberLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LedSerialNumberLabel.Location = New System.Drawing.Point(24, 117)
        Me.LedSerialNumberLabel.Name = "l_LED_SN"
        Me.LedSerialNumberLabel.Size = New System.Drawing.Size(77, 13)
        Me.LedSerialNumberLabel.TabIndex = 64
        Me.LedSerialNumberLabel.Text = "Seriennummer:"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(24, 59)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 13)
        Me.Label27.TabIndex = 63
        Me.Label27.Text = "Funktion LED aus:"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(24, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 13)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Funktion LED an:"
        'Steuerfunktion_LED_aus
        Me.Steuerfunktion_LED_aus.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion_LED_aus.Location = New System.Drawing.Point(172, 55)
        Me.Steuerfunktion_LED_aus.MaxLength = 3
        Me.Steuerfunktion_LED_aus.Name = "Steuerfunktion_LED_aus"
        Me.Steuerfunktion_LED_aus.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion_LED_aus.TabIndex = 62
        'Steuerfunktion_LED_an
        Me.Steuerfunktion_LED_an.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion_LED_an.Location = New System.Drawing.Point(172, 27)
        Me.Steuerfunktion_LED_an.MaxLength = 3
        Me.Steuerfunktion_LED_an.Name = "Steuerfunktion_LED_an"
        Me.Steuerfunktion_LED_an.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion_LED_an.TabIndex = 61
        'LedSerialNumber
        Me.LedSerialNumber.AllowDrop = True
        Me.LedSerialNumber.Location = New System.Drawing.Point(172, 114)
        Me.LedSerialNumber.MaxLength = 7
        Me.LedSerialNumber.Name = "SN_LED"
        Me.LedSerialNumber.Size = New System.Drawing.Size(100, 20)
        Me.LedSerialNumber.TabIndex = 64
        'ControlFunctionCountBox
        Me.ControlFunctionCountBox.FormattingEnabled = True
        Me.ControlFunctionCountBox.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ControlFunctionCountBox.Location = New System.Drawing.Point(193, 29)
        Me.ControlFunctionCountBox.Name = "cb_anzahl_stfkt"
        Me.ControlFunctionCountBox.Size = New System.Drawing.Size(91, 21)
        Me.ControlFunctionCountBox.TabIndex = 241
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(25, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(126, 13)
        Me.Label24.TabIndex = 240
        Me.Label24.Text = "Anzahl der Eintragungen:"
        'eigeneSN20
        Me.eigeneSN20.AutoSize = True
        Me.eigeneSN20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN20.Location = New System.Drawing.Point(632, 423)
        Me.eigeneSN20.Name = "eigeneSN20"
        Me.eigeneSN20.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN20.TabIndex = 57
        Me.eigeneSN20.UseVisualStyleBackColor = True
        'eigeneSN19
        Me.eigeneSN19.AutoSize = True
        Me.eigeneSN19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN19.Location = New System.Drawing.Point(632, 388)
        Me.eigeneSN19.Name = "eigeneSN19"
        Me.eigeneSN19.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN19.TabIndex = 51
        Me.eigeneSN19.UseVisualStyleBackColor = True
        'eigeneSN18
        Me.eigeneSN18.AutoSize = True
        Me.eigeneSN18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN18.Location = New System.Drawing.Point(632, 352)
        Me.eigeneSN18.Name = "eigeneSN18"
        Me.eigeneSN18.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN18.TabIndex = 45
        Me.eigeneSN18.UseVisualStyleBackColor = True
        'eigeneSN17
        Me.eigeneSN17.AutoSize = True
        Me.eigeneSN17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN17.Location = New System.Drawing.Point(632, 316)
        Me.eigeneSN17.Name = "eigeneSN17"
        Me.eigeneSN17.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN17.TabIndex = 39
        Me.eigeneSN17.UseVisualStyleBackColor = True
        'eigeneSN16
        Me.eigeneSN16.AutoSize = True
        Me.eigeneSN16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN16.Location = New System.Drawing.Point(632, 282)
        Me.eigeneSN16.Name = "eigeneSN16"
        Me.eigeneSN16.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN16.TabIndex = 33
        Me.eigeneSN16.UseVisualStyleBackColor = True
        'eigeneSN15
        Me.eigeneSN15.AutoSize = True
        Me.eigeneSN15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN15.Location = New System.Drawing.Point(632, 247)
        Me.eigeneSN15.Name = "eigeneSN15"
        Me.eigeneSN15.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN15.TabIndex = 27
        Me.eigeneSN15.UseVisualStyleBackColor = True
        'eigeneSN14
        Me.eigeneSN14.AutoSize = True
        Me.eigeneSN14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN14.Location = New System.Drawing.Point(632, 212)
        Me.eigeneSN14.Name = "eigeneSN14"
        Me.eigeneSN14.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN14.TabIndex = 21
        Me.eigeneSN14.UseVisualStyleBackColor = True
        'eigeneSN13
        Me.eigeneSN13.AutoSize = True
        Me.eigeneSN13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN13.Location = New System.Drawing.Point(632, 174)
        Me.eigeneSN13.Name = "eigeneSN13"
        Me.eigeneSN13.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN13.TabIndex = 15
        Me.eigeneSN13.UseVisualStyleBackColor = True
        'eigeneSN12
        Me.eigeneSN12.AutoSize = True
        Me.eigeneSN12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN12.Location = New System.Drawing.Point(632, 138)
        Me.eigeneSN12.Name = "eigeneSN12"
        Me.eigeneSN12.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN12.TabIndex = 9
        Me.eigeneSN12.UseVisualStyleBackColor = True
        'eigeneSN11
        Me.eigeneSN11.AutoSize = True
        Me.eigeneSN11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.eigeneSN11.Location = New System.Drawing.Point(632, 103)
        Me.eigeneSN11.Name = "eigeneSN11"
        Me.eigeneSN11.Size = New System.Drawing.Size(15, 14)
        Me.eigeneSN11.TabIndex = 3
        Me.eigeneSN11.UseVisualStyleBackColor = True
        'Label23
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(594, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(92, 26)
        Me.Label23.TabIndex = 239
        Me.Label23.Text = "Eigene SN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "senden:"
        'Label22
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(899, 62)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 26)
        Me.Label22.TabIndex = 238
        Me.Label22.Text = "Steuerfunktion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aus:"
        'Label21
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(817, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 26)
        Me.Label21.TabIndex = 237
        Me.Label21.Text = "Steuerfunktion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "an:"
        'Funktion20
        Me.Funktion20.FormattingEnabled = True
        Me.Funktion20.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion20.Location = New System.Drawing.Point(28, 420)
        Me.Funktion20.Name = "Funktion20"
        Me.Funktion20.Size = New System.Drawing.Size(272, 21)
        Me.Funktion20.TabIndex = 55
        'Funktion19
        Me.Funktion19.FormattingEnabled = True
        Me.Funktion19.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion19.Location = New System.Drawing.Point(28, 385)
        Me.Funktion19.Name = "Funktion19"
        Me.Funktion19.Size = New System.Drawing.Size(272, 21)
        Me.Funktion19.TabIndex = 49
        'Funktion18
        Me.Funktion18.FormattingEnabled = True
        Me.Funktion18.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion18.Location = New System.Drawing.Point(28, 350)
        Me.Funktion18.Name = "Funktion18"
        Me.Funktion18.Size = New System.Drawing.Size(272, 21)
        Me.Funktion18.TabIndex = 43
        'Funktion17
        Me.Funktion17.FormattingEnabled = True
        Me.Funktion17.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion17.Location = New System.Drawing.Point(28, 313)
        Me.Funktion17.Name = "Funktion17"
        Me.Funktion17.Size = New System.Drawing.Size(272, 21)
        Me.Funktion17.TabIndex = 37
        'Funktion16
        Me.Funktion16.FormattingEnabled = True
        Me.Funktion16.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion16.Location = New System.Drawing.Point(28, 279)
        Me.Funktion16.Name = "Funktion16"
        Me.Funktion16.Size = New System.Drawing.Size(272, 21)
        Me.Funktion16.TabIndex = 31
        'Funktion15
        Me.Funktion15.FormattingEnabled = True
        Me.Funktion15.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion15.Location = New System.Drawing.Point(28, 243)
        Me.Funktion15.Name = "Funktion15"
        Me.Funktion15.Size = New System.Drawing.Size(272, 21)
        Me.Funktion15.TabIndex = 25
        'Funktion14
        Me.Funktion14.FormattingEnabled = True
        Me.Funktion14.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion14.Location = New System.Drawing.Point(28, 209)
        Me.Funktion14.Name = "Funktion14"
        Me.Funktion14.Size = New System.Drawing.Size(272, 21)
        Me.Funktion14.TabIndex = 19
        'Funktion13
        Me.Funktion13.FormattingEnabled = True
        Me.Funktion13.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion13.Location = New System.Drawing.Point(28, 170)
        Me.Funktion13.Name = "Funktion13"
        Me.Funktion13.Size = New System.Drawing.Size(272, 21)
        Me.Funktion13.TabIndex = 13
        'Funktion12
        Me.Funktion12.FormattingEnabled = True
        Me.Funktion12.Items.AddRange(New Object() {"einfach", "ein/ aus", "enocean"})
        Me.Funktion12.Location = New System.Drawing.Point(28, 136)
        Me.Funktion12.Name = "Funktion12"
        Me.Funktion12.Size = New System.Drawing.Size(272, 21)
        Me.Funktion12.TabIndex = 7
        'Funktion11
        Me.Funktion11.FormattingEnabled = True
        Me.Funktion11.Items.AddRange(New Object() {"Steuerfunktion senden", "1. und 2. Steuerfunktion im Wechsel senden", "Sensorfunktion"})
        Me.Funktion11.Location = New System.Drawing.Point(28, 100)
        Me.Funktion11.Name = "Funktion11"
        Me.Funktion11.Size = New System.Drawing.Size(272, 21)
        Me.Funktion11.TabIndex = 1
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(25, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 13)
        Me.Label20.TabIndex = 206
        Me.Label20.Text = "Funktion:"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(692, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 13)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Seriennummer:"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(316, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 13)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "Anzeigetext:"
        'Steuerfunktion30
        Me.Steuerfunktion30.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion30.Location = New System.Drawing.Point(902, 419)
        Me.Steuerfunktion30.MaxLength = 3
        Me.Steuerfunktion30.Name = "Steuerfunktion30"
        Me.Steuerfunktion30.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion30.TabIndex = 60
        'Steuerfunktion29
        Me.Steuerfunktion29.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion29.Location = New System.Drawing.Point(902, 384)
        Me.Steuerfunktion29.MaxLength = 3
        Me.Steuerfunktion29.Name = "Steuerfunktion29"
        Me.Steuerfunktion29.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion29.TabIndex = 54
        'Steuerfunktion28
        Me.Steuerfunktion28.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion28.Location = New System.Drawing.Point(902, 348)
        Me.Steuerfunktion28.MaxLength = 3
        Me.Steuerfunktion28.Name = "Steuerfunktion28"
        Me.Steuerfunktion28.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion28.TabIndex = 48
        'Steuerfunktion27
        Me.Steuerfunktion27.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion27.Location = New System.Drawing.Point(902, 312)
        Me.Steuerfunktion27.MaxLength = 3
        Me.Steuerfunktion27.Name = "Steuerfunktion27"
        Me.Steuerfunktion27.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion27.TabIndex = 42
        'Steuerfunktion26
        Me.Steuerfunktion26.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion26.Location = New System.Drawing.Point(902, 278)
        Me.Steuerfunktion26.MaxLength = 3
        Me.Steuerfunktion26.Name = "Steuerfunktion26"
        Me.Steuerfunktion26.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion26.TabIndex = 36
        'Steuerfunktion25
        Me.Steuerfunktion25.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion25.Location = New System.Drawing.Point(902, 243)
        Me.Steuerfunktion25.MaxLength = 3
        Me.Steuerfunktion25.Name = "Steuerfunktion25"
        Me.Steuerfunktion25.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion25.TabIndex = 30
        'Steuerfunktion24
        Me.Steuerfunktion24.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion24.Location = New System.Drawing.Point(902, 208)
        Me.Steuerfunktion24.MaxLength = 3
        Me.Steuerfunktion24.Name = "Steuerfunktion24"
        Me.Steuerfunktion24.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion24.TabIndex = 24
        'Steuerfunktion23
        Me.Steuerfunktion23.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion23.Location = New System.Drawing.Point(902, 170)
        Me.Steuerfunktion23.MaxLength = 3
        Me.Steuerfunktion23.Name = "Steuerfunktion23"
        Me.Steuerfunktion23.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion23.TabIndex = 18
        'Steuerfunktion22
        Me.Steuerfunktion22.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion22.Location = New System.Drawing.Point(902, 135)
        Me.Steuerfunktion22.MaxLength = 3
        Me.Steuerfunktion22.Name = "Steuerfunktion22"
        Me.Steuerfunktion22.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion22.TabIndex = 12
        'Steuerfunktion21
        Me.Steuerfunktion21.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion21.Location = New System.Drawing.Point(902, 99)
        Me.Steuerfunktion21.MaxLength = 3
        Me.Steuerfunktion21.Name = "Steuerfunktion21"
        Me.Steuerfunktion21.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion21.TabIndex = 6
        'Steuerfunktion20
        Me.Steuerfunktion20.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion20.Location = New System.Drawing.Point(820, 419)
        Me.Steuerfunktion20.MaxLength = 3
        Me.Steuerfunktion20.Name = "Steuerfunktion20"
        Me.Steuerfunktion20.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion20.TabIndex = 59
        'Steuerfunktion19
        Me.Steuerfunktion19.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion19.Location = New System.Drawing.Point(820, 384)
        Me.Steuerfunktion19.MaxLength = 3
        Me.Steuerfunktion19.Name = "Steuerfunktion19"
        Me.Steuerfunktion19.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion19.TabIndex = 53
        'Steuerfunktion18
        Me.Steuerfunktion18.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion18.Location = New System.Drawing.Point(820, 348)
        Me.Steuerfunktion18.MaxLength = 3
        Me.Steuerfunktion18.Name = "Steuerfunktion18"
        Me.Steuerfunktion18.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion18.TabIndex = 47
        'Steuerfunktion17
        Me.Steuerfunktion17.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion17.Location = New System.Drawing.Point(820, 312)
        Me.Steuerfunktion17.MaxLength = 3
        Me.Steuerfunktion17.Name = "Steuerfunktion17"
        Me.Steuerfunktion17.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion17.TabIndex = 41
        'Steuerfunktion16
        Me.Steuerfunktion16.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion16.Location = New System.Drawing.Point(820, 278)
        Me.Steuerfunktion16.MaxLength = 3
        Me.Steuerfunktion16.Name = "Steuerfunktion16"
        Me.Steuerfunktion16.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion16.TabIndex = 35
        'Steuerfunktion15
        Me.Steuerfunktion15.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion15.Location = New System.Drawing.Point(820, 243)
        Me.Steuerfunktion15.MaxLength = 3
        Me.Steuerfunktion15.Name = "Steuerfunktion15"
        Me.Steuerfunktion15.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion15.TabIndex = 29
        'Steuerfunktion14
        Me.Steuerfunktion14.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion14.Location = New System.Drawing.Point(820, 208)
        Me.Steuerfunktion14.MaxLength = 3
        Me.Steuerfunktion14.Name = "Steuerfunktion14"
        Me.Steuerfunktion14.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion14.TabIndex = 23
        'Steuerfunktion13
        Me.Steuerfunktion13.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion13.Location = New System.Drawing.Point(820, 170)
        Me.Steuerfunktion13.MaxLength = 3
        Me.Steuerfunktion13.Name = "Steuerfunktion13"
        Me.Steuerfunktion13.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion13.TabIndex = 17
        'Steuerfunktion12
        Me.Steuerfunktion12.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion12.Location = New System.Drawing.Point(820, 134)
        Me.Steuerfunktion12.MaxLength = 3
        Me.Steuerfunktion12.Name = "Steuerfunktion12"
        Me.Steuerfunktion12.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion12.TabIndex = 11
        'Steuerfunktion11
        Me.Steuerfunktion11.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Steuerfunktion11.Location = New System.Drawing.Point(820, 99)
        Me.Steuerfunktion11.MaxLength = 3
        Me.Steuerfunktion11.Name = "Steuerfunktion11"
        Me.Steuerfunktion11.Size = New System.Drawing.Size(49, 22)
        Me.Steuerfunktion11.TabIndex = 5
        'Seriennummer20
        Me.Seriennummer20.AllowDrop = True
        Me.Seriennummer20.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer20.Location = New System.Drawing.Point(695, 419)
        Me.Seriennummer20.MaxLength = 7
        Me.Seriennummer20.Name = "Seriennummer20"
        Me.Seriennummer20.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer20.TabIndex = 58
        'Seriennummer19
        Me.Seriennummer19.AllowDrop = True
        Me.Seriennummer19.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer19.Location = New System.Drawing.Point(695, 384)
        Me.Seriennummer19.MaxLength = 7
        Me.Seriennummer19.Name = "Seriennummer19"
        Me.Seriennummer19.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer19.TabIndex = 52
        'Seriennummer18
        Me.Seriennummer18.AllowDrop = True
        Me.Seriennummer18.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer18.Location = New System.Drawing.Point(695, 348)
        Me.Seriennummer18.MaxLength = 7
        Me.Seriennummer18.Name = "Seriennummer18"
        Me.Seriennummer18.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer18.TabIndex = 46
        'Seriennummer17
        Me.Seriennummer17.AllowDrop = True
        Me.Seriennummer17.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer17.Location = New System.Drawing.Point(695, 312)
        Me.Seriennummer17.MaxLength = 7
        Me.Seriennummer17.Name = "Seriennummer17"
        Me.Seriennummer17.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer17.TabIndex = 40
        'Seriennummer16
        Me.Seriennummer16.AllowDrop = True
        Me.Seriennummer16.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer16.Location = New System.Drawing.Point(695, 278)
        Me.Seriennummer16.MaxLength = 7
        Me.Seriennummer16.Name = "Seriennummer16"
        Me.Seriennummer16.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer16.TabIndex = 34
        'Seriennummer15
        Me.Seriennummer15.AllowDrop = True
        Me.Seriennummer15.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer15.Location = New System.Drawing.Point(695, 243)
        Me.Seriennummer15.MaxLength = 7
        Me.Seriennummer15.Name = "Seriennummer15"
        Me.Seriennummer15.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer15.TabIndex = 28
        'Seriennummer14
        Me.Seriennummer14.AllowDrop = True
        Me.Seriennummer14.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer14.Location = New System.Drawing.Point(695, 208)
        Me.Seriennummer14.MaxLength = 7
        Me.Seriennummer14.Name = "Seriennummer14"
        Me.Seriennummer14.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer14.TabIndex = 22
        'Seriennummer13
        Me.Seriennummer13.AllowDrop = True
        Me.Seriennummer13.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer13.Location = New System.Drawing.Point(695, 170)
        Me.Seriennummer13.MaxLength = 7
        Me.Seriennummer13.Name = "Seriennummer13"
        Me.Seriennummer13.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer13.TabIndex = 16
        'Seriennummer12
        Me.Seriennummer12.AllowDrop = True
        Me.Seriennummer12.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer12.Location = New System.Drawing.Point(695, 135)
        Me.Seriennummer12.MaxLength = 7
        Me.Seriennummer12.Name = "Seriennummer12"
        Me.Seriennummer12.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer12.TabIndex = 10
        'Seriennummer11
        Me.Seriennummer11.AllowDrop = True
        Me.Seriennummer11.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Seriennummer11.Location = New System.Drawing.Point(695, 100)
        Me.Seriennummer11.MaxLength = 7
        Me.Seriennummer11.Name = "Seriennummer11"
        Me.Seriennummer11.Size = New System.Drawing.Size(100, 22)
        Me.Seriennummer11.TabIndex = 4
        'Skyline_data_field11
        Me.Skyline_data_field11.firstbyte = "361"
        Me.Skyline_data_field11.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field11.Location = New System.Drawing.Point(319, 100)
        Me.Skyline_data_field11.MaxLength = 24
        Me.Skyline_data_field11.Name = "Skyline_data_field11"
        Me.Skyline_data_field11.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field11.TabIndex = 2
        'Skyline_data_field12
        Me.Skyline_data_field12.firstbyte = "341"
        Me.Skyline_data_field12.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field12.Location = New System.Drawing.Point(319, 135)
        Me.Skyline_data_field12.MaxLength = 24
        Me.Skyline_data_field12.Name = "Skyline_data_field12"
        Me.Skyline_data_field12.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field12.TabIndex = 8
        'Skyline_data_field13
        Me.Skyline_data_field13.firstbyte = "321"
        Me.Skyline_data_field13.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field13.Location = New System.Drawing.Point(319, 170)
        Me.Skyline_data_field13.MaxLength = 24
        Me.Skyline_data_field13.Name = "Skyline_data_field13"
        Me.Skyline_data_field13.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field13.TabIndex = 14
        'Skyline_data_field14
        Me.Skyline_data_field14.firstbyte = "301"
        Me.Skyline_data_field14.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field14.Location = New System.Drawing.Point(319, 208)
        Me.Skyline_data_field14.MaxLength = 24
        Me.Skyline_data_field14.Name = "Skyline_data_field14"
        Me.Skyline_data_field14.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field14.TabIndex = 20
        'Skyline_data_field15
        Me.Skyline_data_field15.firstbyte = "2E1"
        Me.Skyline_data_field15.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field15.Location = New System.Drawing.Point(319, 243)
        Me.Skyline_data_field15.MaxLength = 24
        Me.Skyline_data_field15.Name = "Skyline_data_field15"
        Me.Skyline_data_field15.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field15.TabIndex = 26
        'Skyline_data_field16
        Me.Skyline_data_field16.firstbyte = "2C1"
        Me.Skyline_data_field16.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field16.Location = New System.Drawing.Point(319, 278)
        Me.Skyline_data_field16.MaxLength = 24
        Me.Skyline_data_field16.Name = "Skyline_data_field16"
        Me.Skyline_data_field16.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field16.TabIndex = 32
        'Skyline_data_field17
        Me.Skyline_data_field17.firstbyte = "2A1"
        Me.Skyline_data_field17.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field17.Location = New System.Drawing.Point(319, 312)
        Me.Skyline_data_field17.MaxLength = 24
        Me.Skyline_data_field17.Name = "Skyline_data_field17"
        Me.Skyline_data_field17.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field17.TabIndex = 38
        'Skyline_data_field18
        Me.Skyline_data_field18.firstbyte = "281"
        Me.Skyline_data_field18.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field18.Location = New System.Drawing.Point(319, 348)
        Me.Skyline_data_field18.MaxLength = 24
        Me.Skyline_data_field18.Name = "Skyline_data_field18"
        Me.Skyline_data_field18.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field18.TabIndex = 44
        'Skyline_data_field19
        Me.Skyline_data_field19.firstbyte = "261"
        Me.Skyline_data_field19.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field19.Location = New System.Drawing.Point(319, 384)
        Me.Skyline_data_field19.MaxLength = 24
        Me.Skyline_data_field19.Name = "Skyline_data_field19"
        Me.Skyline_data_field19.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field19.TabIndex = 50
        'Skyline_data_field20
        Me.Skyline_data_field20.firstbyte = "241"
        Me.Skyline_data_field20.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.Skyline_data_field20.Location = New System.Drawing.Point(319, 419)
        Me.Skyline_data_field20.MaxLength = 24
        Me.Skyline_data_field20.Name = "Skyline_data_field20"
        Me.Skyline_data_field20.Size = New System.Drawing.Size(268, 22)
        Me.Skyline_data_field20.TabIndex = 56
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.As_combobox1)
        Me.GroupBox2.Controls.Add(Me.As_combobox2)
        Me.GroupBox2.Controls.Add(Me.As_combobox3)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Location = New System.Drawing.Point(457, 287)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(253, 125)
        Me.GroupBox2.TabIndex = 188
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Kurzmitteilungsgruppe:"
        Me.GroupBox2.Visible = False
        'As_combobox1
        Me.As_combobox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox1.FormattingEnabled = True
        Me.As_combobox1.Location = New System.Drawing.Point(115, 82)
        Me.As_combobox1.Name = "As_combobox1"
        Me.As_combobox1.Size = New System.Drawing.Size(121, 21)
        Me.As_combobox1.TabIndex = 5
        'As_combobox2
        Me.As_combobox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox2.FormattingEnabled = True
        Me.As_combobox2.Location = New System.Drawing.Point(115, 54)
        Me.As_combobox2.Name = "As_combobox2"
        Me.As_combobox2.Size = New System.Drawing.Size(121, 21)
        Me.As_combobox2.TabIndex = 4
        'As_combobox3
        Me.As_combobox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox3.FormattingEnabled = True
        Me.As_combobox3.Location = New System.Drawing.Point(115, 26)
        Me.As_combobox3.Name = "As_combobox3"
        Me.As_combobox3.Size = New System.Drawing.Size(121, 21)
        Me.As_combobox3.TabIndex = 3
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(6, 85)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Gruppe III"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(6, 57)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Gruppe II"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(6, 29)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Gruppe I"
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(28, 332)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(159, 17)
        Me.CheckBox1.TabIndex = 187
        Me.CheckBox1.Text = "Kurzmitteilungen empfangen"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Location = New System.Drawing.Point(801, 27)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(118, 56)
        Me.GroupBox3.TabIndex = 147
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Version"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 34)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Harware: "
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Software: "
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(28, 309)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox2.TabIndex = 146
        Me.CheckBox2.Text = "blaue LED Betriebsanzeige"
        Me.CheckBox2.UseVisualStyleBackColor = True
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(28, 169)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(137, 17)
        Me.CheckBox3.TabIndex = 136
        Me.CheckBox3.Text = "Etagentüröffnerfunktion"
        Me.CheckBox3.UseVisualStyleBackColor = True
        'CheckBox4
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(28, 192)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(257, 17)
        Me.CheckBox4.TabIndex = 137
        Me.CheckBox4.Text = "Sprechrichtungslenkung an Türstationen möglich"
        Me.CheckBox4.UseVisualStyleBackColor = True
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(798, 96)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 13)
        Me.Label33.TabIndex = 134
        Me.Label33.Text = "Bemerkung :"
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(150, 24)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(121, 20)
        Me.TextBox1.TabIndex = 133
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(257, 415)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 13)
        Me.Label34.TabIndex = 145
        Me.Label34.Text = "max"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(25, 27)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 13)
        Me.Label35.TabIndex = 132
        Me.Label35.Text = "Bezeichnung:"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(142, 415)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(23, 13)
        Me.Label36.TabIndex = 144
        Me.Label36.Text = "min"
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb1)
        Me.GroupBox4.Controls.Add(Me.Panel9)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb2)
        Me.GroupBox4.Controls.Add(Me.Panel12)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb3)
        Me.GroupBox4.Controls.Add(Me.Panel13)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb4)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.Panel15)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb5)
        Me.GroupBox4.Controls.Add(Me.Panel17)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb6)
        Me.GroupBox4.Controls.Add(Me.Panel19)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb7)
        Me.GroupBox4.Controls.Add(Me.Panel20)
        Me.GroupBox4.Controls.Add(Me.Rufton_cb8)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Location = New System.Drawing.Point(455, 24)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Size = New System.Drawing.Size(325, 254)
        Me.GroupBox4.TabIndex = 135
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ruftonauswahl"
        'Panel3
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3.Location = New System.Drawing.Point(284, 222)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(26, 21)
        Me.Panel3.TabIndex = 66
        'Panel7
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel7.Location = New System.Drawing.Point(-14, -43)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(26, 21)
        Me.Panel7.TabIndex = 49
        'Rufton_cb1
        Me.Rufton_cb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb1.FormattingEnabled = True
        Me.Rufton_cb1.Location = New System.Drawing.Point(152, 222)
        Me.Rufton_cb1.Name = "Rufton_cb1"
        Me.Rufton_cb1.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb1.TabIndex = 65
        'Panel9
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel9.Location = New System.Drawing.Point(284, 195)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(26, 21)
        Me.Panel9.TabIndex = 64
        'Panel10
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel10.Location = New System.Drawing.Point(-14, -43)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(26, 21)
        Me.Panel10.TabIndex = 49
        'Rufton_cb2
        Me.Rufton_cb2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb2.FormattingEnabled = True
        Me.Rufton_cb2.Location = New System.Drawing.Point(152, 195)
        Me.Rufton_cb2.Name = "Rufton_cb2"
        Me.Rufton_cb2.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb2.TabIndex = 63
        'Panel12
        Me.Panel12.BackgroundImage = CType(resources.GetObject("Panel12.BackgroundImage"), System.Drawing.Image)
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel12.Location = New System.Drawing.Point(284, 141)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(26, 21)
        Me.Panel12.TabIndex = 62
        'Rufton_cb3
        Me.Rufton_cb3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb3.FormattingEnabled = True
        Me.Rufton_cb3.Location = New System.Drawing.Point(152, 141)
        Me.Rufton_cb3.Name = "Rufton_cb3"
        Me.Rufton_cb3.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb3.TabIndex = 61
        'Panel13
        Me.Panel13.BackgroundImage = CType(resources.GetObject("Panel13.BackgroundImage"), System.Drawing.Image)
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel13.Location = New System.Drawing.Point(284, 168)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(26, 21)
        Me.Panel13.TabIndex = 60
        'Panel14
        Me.Panel14.BackgroundImage = CType(resources.GetObject("Panel14.BackgroundImage"), System.Drawing.Image)
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel14.Location = New System.Drawing.Point(-14, -43)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(26, 21)
        Me.Panel14.TabIndex = 49
        'Rufton_cb4
        Me.Rufton_cb4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb4.FormattingEnabled = True
        Me.Rufton_cb4.Location = New System.Drawing.Point(152, 168)
        Me.Rufton_cb4.Name = "Rufton_cb4"
        Me.Rufton_cb4.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb4.TabIndex = 59
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(17, 145)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 13)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "Subrufton 1"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(17, 171)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 13)
        Me.Label38.TabIndex = 56
        Me.Label38.Text = "Subrufton 2"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(17, 198)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 13)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "Subrufton 3"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(17, 225)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(62, 13)
        Me.Label40.TabIndex = 58
        Me.Label40.Text = "Subrufton 4"
        'Panel15
        Me.Panel15.BackgroundImage = CType(resources.GetObject("Panel15.BackgroundImage"), System.Drawing.Image)
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel15.Location = New System.Drawing.Point(284, 114)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(26, 21)
        Me.Panel15.TabIndex = 54
        'Panel16
        Me.Panel16.BackgroundImage = CType(resources.GetObject("Panel16.BackgroundImage"), System.Drawing.Image)
        Me.Panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel16.Location = New System.Drawing.Point(-14, -43)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(26, 21)
        Me.Panel16.TabIndex = 49
        'Rufton_cb5
        Me.Rufton_cb5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb5.FormattingEnabled = True
        Me.Rufton_cb5.Location = New System.Drawing.Point(152, 114)
        Me.Rufton_cb5.Name = "Rufton_cb5"
        Me.Rufton_cb5.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb5.TabIndex = 53
        'Panel17
        Me.Panel17.BackgroundImage = CType(resources.GetObject("Panel17.BackgroundImage"), System.Drawing.Image)
        Me.Panel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel17.Controls.Add(Me.Panel18)
        Me.Panel17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel17.Location = New System.Drawing.Point(284, 86)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(26, 21)
        Me.Panel17.TabIndex = 52
        'Panel18
        Me.Panel18.BackgroundImage = CType(resources.GetObject("Panel18.BackgroundImage"), System.Drawing.Image)
        Me.Panel18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel18.Location = New System.Drawing.Point(-14, -43)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(26, 21)
        Me.Panel18.TabIndex = 49
        'Rufton_cb6
        Me.Rufton_cb6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb6.FormattingEnabled = True
        Me.Rufton_cb6.Location = New System.Drawing.Point(152, 86)
        Me.Rufton_cb6.Name = "Rufton_cb6"
        Me.Rufton_cb6.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb6.TabIndex = 51
        'Panel19
        Me.Panel19.BackgroundImage = CType(resources.GetObject("Panel19.BackgroundImage"), System.Drawing.Image)
        Me.Panel19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel19.Location = New System.Drawing.Point(284, 32)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(26, 21)
        Me.Panel19.TabIndex = 50
        'Rufton_cb7
        Me.Rufton_cb7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb7.FormattingEnabled = True
        Me.Rufton_cb7.Location = New System.Drawing.Point(152, 32)
        Me.Rufton_cb7.Name = "Rufton_cb7"
        Me.Rufton_cb7.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb7.TabIndex = 49
        'Panel20
        Me.Panel20.BackgroundImage = CType(resources.GetObject("Panel20.BackgroundImage"), System.Drawing.Image)
        Me.Panel20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel20.Controls.Add(Me.Panel21)
        Me.Panel20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel20.Location = New System.Drawing.Point(284, 59)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(26, 21)
        Me.Panel20.TabIndex = 48
        'Panel21
        Me.Panel21.BackgroundImage = CType(resources.GetObject("Panel21.BackgroundImage"), System.Drawing.Image)
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel21.Location = New System.Drawing.Point(-14, -43)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(26, 21)
        Me.Panel21.TabIndex = 49
        'Rufton_cb8
        Me.Rufton_cb8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Rufton_cb8.FormattingEnabled = True
        Me.Rufton_cb8.Items.AddRange(New Object() {"wie AS=0"})
        Me.Rufton_cb8.Location = New System.Drawing.Point(152, 59)
        Me.Rufton_cb8.Name = "Rufton_cb8"
        Me.Rufton_cb8.Size = New System.Drawing.Size(126, 21)
        Me.Rufton_cb8.TabIndex = 10
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(17, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(84, 13)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "AS <= Grenz-AS"
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(17, 62)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(78, 13)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "AS > Grenz-AS"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(17, 89)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(46, 13)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Internruf"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(17, 117)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(53, 13)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "Etagenruf"
        'RichTextBox1
        Me.RichTextBox1.Location = New System.Drawing.Point(801, 112)
        Me.RichTextBox1.MaxLength = 1000
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(176, 61)
        Me.RichTextBox1.TabIndex = 123
        Me.RichTextBox1.Text = ""
        'Panel22
        Me.Panel22.AutoSize = True
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.Controls.Add(Me.Button1)
        Me.Panel22.Location = New System.Drawing.Point(28, 473)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(100, 105)
        Me.Panel22.TabIndex = 124
        'Button1
        Me.Button1.BackgroundImage = My.Resources.Resources.fvm1000_symbol
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(14, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 53)
        Me.Button1.TabIndex = 189
        Me.Button1.UseVisualStyleBackColor = True
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(24, 139)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(120, 13)
        Me.Label45.TabIndex = 125
        Me.Label45.Text = "Parallele Seriennummer:"
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(24, 63)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(85, 13)
        Me.Label46.TabIndex = 128
        Me.Label46.Text = "Grenz-Video-AS:"
        'CheckBox5
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox5.Location = New System.Drawing.Point(28, 259)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(363, 17)
        Me.CheckBox5.TabIndex = 140
        Me.CheckBox5.Text = "Sprechzeit unendlich / deaktiviert automatische Gesprächsabschaltung"
        Me.CheckBox5.UseVisualStyleBackColor = True
        'CheckBox6
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(28, 238)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(274, 17)
        Me.CheckBox6.TabIndex = 139
        Me.CheckBox6.Text = "Automatische Gesprächsaufschaltung nach Internruf"
        Me.CheckBox6.UseVisualStyleBackColor = True
        'CheckBox7
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox7.Location = New System.Drawing.Point(28, 215)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(195, 17)
        Me.CheckBox7.TabIndex = 138
        Me.CheckBox7.Text = "Wechselsprechen fest programmiert"
        Me.CheckBox7.UseVisualStyleBackColor = True
        'CheckBox8
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox8.Location = New System.Drawing.Point(28, 276)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(205, 30)
        Me.CheckBox8.TabIndex = 141
        Me.CheckBox8.Text = "Bei Internrufen wird Absender SNR in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Steuerfunktionen mitge" & _
            "sendet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CheckBox8.UseVisualStyleBackColor = True
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(25, 99)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(87, 13)
        Me.Label47.TabIndex = 129
        Me.Label47.Text = "Grenz-Rufton-AS"
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(25, 440)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(229, 13)
        Me.Label48.TabIndex = 127
        Me.Label48.Text = "Klicken Sie auf die zu programmierende Taste!!"
        'TrackBar1
        Me.TrackBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(142, 384)
        Me.TrackBar1.Maximum = 3
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(141, 45)
        Me.TrackBar1.TabIndex = 143
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(25, 394)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(88, 13)
        Me.Label49.TabIndex = 142
        Me.Label49.Text = "Ruftonlautstärke:"
        'As_combobox4
        Me.As_combobox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox4.FormattingEnabled = True
        Me.As_combobox4.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.As_combobox4.Location = New System.Drawing.Point(171, 96)
        Me.As_combobox4.Name = "As_combobox4"
        Me.As_combobox4.Size = New System.Drawing.Size(100, 21)
        Me.As_combobox4.TabIndex = 131
        'As_combobox5
        Me.As_combobox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox5.FormattingEnabled = True
        Me.As_combobox5.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63,
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.As_combobox5.Location = New System.Drawing.Point(171, 56)
        Me.As_combobox5.Name = "As_combobox5"
        Me.As_combobox5.Size = New System.Drawing.Size(100, 21)
        Me.As_combobox5.TabIndex = 130
        'Seriennummer21
        Me.Seriennummer21.AllowDrop = True
        Me.Seriennummer21.Location = New System.Drawing.Point(171, 136)
        Me.Seriennummer21.MaxLength = 7
        Me.Seriennummer21.Name = "Seriennummer21"
        Me.Seriennummer21.Size = New System.Drawing.Size(100, 20)
        Me.Seriennummer21.TabIndex = 126
        'dialog_sky
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1175, 724)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_sky"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_sky"
        Me.TabControl1.ResumeLayout(False)
        Me.TabAllgemein.ResumeLayout(False)
        Me.TabAllgemein.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.Ruftonauswahl.ResumeLayout(False)
        Me.Ruftonauswahl.PerformLayout()
        Me.lautspr8.ResumeLayout(False)
        Me.lautspr7.ResumeLayout(False)
        Me.lautspr6.ResumeLayout(False)
        Me.lautspr4.ResumeLayout(False)
        Me.lautspr3.ResumeLayout(False)
        Me.lautspr2.ResumeLayout(False)
        CType(Me.TrackBar_rufton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInternruf.ResumeLayout(False)
        Me.TabInternruf.PerformLayout()
        Me.TabSteuerfunktion.ResumeLayout(False)
        Me.TabSteuerfunktion.PerformLayout()
        Me.gb_led_funktionsanzeige.ResumeLayout(False)
        Me.gb_led_funktionsanzeige.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
