Partial Public Class dialog_e60
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Tab_Allgemein = New System.Windows.Forms.TabPage()
        Me.Tab_VideoAllgemein = New System.Windows.Forms.TabPage()
        Me.Tab_Videostationen = New System.Windows.Forms.TabPage()
        Me.Tab_Internrufe = New System.Windows.Forms.TabPage()
        Me.Tab_Steuerfunktionen = New System.Windows.Forms.TabPage()
        Me.Tab_Rufumleitungen = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_Typ = New System.Windows.Forms.Label()
        Me.cbox_is_auswahl = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_software = New System.Windows.Forms.Label()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.Ruftonauswahl = New System.Windows.Forms.GroupBox()
        Me.Label_asklein = New System.Windows.Forms.Label()
        Me.cbox_asruf = New CymeLin.rufton_cb()
        Me.lautspr1 = New System.Windows.Forms.Panel()
        Me.Label_sub1 = New System.Windows.Forms.Label()
        Me.cbox_subrufton1 = New CymeLin.rufton_cb()
        Me.lautspr5 = New System.Windows.Forms.Panel()
        Me.Label_asgroß = New System.Windows.Forms.Label()
        Me.cbox_as2ruf = New CymeLin.rufton_cb()
        Me.lautspr2 = New System.Windows.Forms.Panel()
        Me.Label_sub2 = New System.Windows.Forms.Label()
        Me.cbox_subrufton2 = New CymeLin.rufton_cb()
        Me.lautspr6 = New System.Windows.Forms.Panel()
        Me.Label_internruf = New System.Windows.Forms.Label()
        Me.cbox_intruf = New CymeLin.rufton_cb()
        Me.lautspr3 = New System.Windows.Forms.Panel()
        Me.Label1_sub3 = New System.Windows.Forms.Label()
        Me.cbox_subrufton3 = New CymeLin.rufton_cb()
        Me.lautspr7 = New System.Windows.Forms.Panel()
        Me.Label_etagenruf = New System.Windows.Forms.Label()
        Me.cbox_ertruf = New CymeLin.rufton_cb()
        Me.lautspr4 = New System.Windows.Forms.Panel()
        Me.Label_sub4 = New System.Windows.Forms.Label()
        Me.cbox_subrufton4 = New CymeLin.rufton_cb()
        Me.lautspr8 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbox_grenzas = New CymeLin.as_combobox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.sn_parallel = New CymeLin.seriennummer()
        Me.cb_etagen = New System.Windows.Forms.CheckBox()
        Me.cb_sprechrichtung = New System.Windows.Forms.CheckBox()
        Me.cb_wechselsprechen = New System.Windows.Forms.CheckBox()
        Me.cb_internruf = New System.Windows.Forms.CheckBox()
        Me.cb_sprechzeit = New System.Windows.Forms.CheckBox()
        Me.cb_absender = New System.Windows.Forms.CheckBox()
        Me.cb_betriebsled = New System.Windows.Forms.CheckBox()
        Me.cb_syncLaeutewerk = New System.Windows.Forms.CheckBox()
        Me.label_rufton = New System.Windows.Forms.Label()
        Me.TrackBar_rufton = New System.Windows.Forms.TrackBar()
        Me.label_gespraech = New System.Windows.Forms.Label()
        Me.TrackBar_gespraech = New System.Windows.Forms.TrackBar()
        Me.l_minus_gespraech = New System.Windows.Forms.Label()
        Me.l_plus_gespraech = New System.Windows.Forms.Label()
        Me.label_wiedergabe = New System.Windows.Forms.Label()
        Me.TrackBar_wiedergabe = New System.Windows.Forms.TrackBar()
        Me.l_minus_wiedergabe = New System.Windows.Forms.Label()
        Me.l_plus_wiedergabe = New System.Windows.Forms.Label()
        Me.GroupBox_videoeffekte = New System.Windows.Forms.GroupBox()
        Me.l_farbton = New System.Windows.Forms.Label()
        Me.TrackBar_Farbton = New System.Windows.Forms.TrackBar()
        Me.l_helligkeit = New System.Windows.Forms.Label()
        Me.TrackBar_Helligkeit = New System.Windows.Forms.TrackBar()
        Me.l_kontrast = New System.Windows.Forms.Label()
        Me.TrackBar_Kontrast = New System.Windows.Forms.TrackBar()
        Me.groupbox_einbaurichtung = New System.Windows.Forms.GroupBox()
        Me.rb_einbau_horizontal = New System.Windows.Forms.RadioButton()
        Me.rb_einbau_vertikal = New System.Windows.Forms.RadioButton()
        Me.l_bildverzoegerung = New System.Windows.Forms.Label()
        Me.cbox_bildverzoegerung = New System.Windows.Forms.ComboBox()
        Me.l_bildabschalt = New System.Windows.Forms.Label()
        Me.cbox_bildabschalt = New System.Windows.Forms.ComboBox()
        Me.l_sprache = New System.Windows.Forms.Label()
        Me.cbox_sprache = New System.Windows.Forms.ComboBox()
        Me.l_grenz_video_as = New System.Windows.Forms.Label()
        Me.cbox_grenz_vas = New CymeLin.as_combobox()
        Me.cb_bildmemo = New System.Windows.Forms.CheckBox()
        Me.cb_menu_tueroffnung = New System.Windows.Forms.CheckBox()
        Me.cb_menu_etagentueroeffnung = New System.Windows.Forms.CheckBox()
        Me.l_anzahl_v = New System.Windows.Forms.Label()
        Me.cbox_video_anzahl = New System.Windows.Forms.ComboBox()
        Me.l_zeile1_v = New System.Windows.Forms.Label()
        Me.l_zeile2_v = New System.Windows.Forms.Label()
        Me.l_zeile3_v = New System.Windows.Forms.Label()
        Me.l_as_adresse = New System.Windows.Forms.Label()
        Me.l_typ = New System.Windows.Forms.Label()
        Me.data_video_1 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_2 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_3 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_4 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_5 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_6 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_7 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_8 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_9 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_10 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_11 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_12 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_13 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_14 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_15 = New CymeLin.TKISV_Video_data_field()
        Me.data_video_16 = New CymeLin.TKISV_Video_data_field()
        Me.l_anzahl_i = New System.Windows.Forms.Label()
        Me.cbox_internruf_anzahl = New System.Windows.Forms.ComboBox()
        Me.l_zeile1_i = New System.Windows.Forms.Label()
        Me.l_zeile2_i = New System.Windows.Forms.Label()
        Me.l_zeile3_i = New System.Windows.Forms.Label()
        Me.l_seriennummer = New System.Windows.Forms.Label()
        Me.TkisV_Internruf_data_field1 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field2 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field3 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field4 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field5 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field6 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field7 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field8 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field9 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field10 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field11 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field12 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field13 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field14 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field15 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Internruf_data_field16 = New CymeLin.TKISV_Internruf_data_field()
        Me.l_anzahl_s = New System.Windows.Forms.Label()
        Me.cbox_steuerung_anzahl = New System.Windows.Forms.ComboBox()
        Me.l_zeile1_s = New System.Windows.Forms.Label()
        Me.l_zeile2_s = New System.Windows.Forms.Label()
        Me.l_zeile3_s = New System.Windows.Forms.Label()
        Me.l_steuerfunktion_s = New System.Windows.Forms.Label()
        Me.TkisV_Steuerung_data_field1 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field2 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field3 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field4 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field5 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field6 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field7 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field8 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field9 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field10 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field11 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field12 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field13 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field14 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field15 = New CymeLin.TKISV_Steuerung_data_field()
        Me.TkisV_Steuerung_data_field16 = New CymeLin.TKISV_Steuerung_data_field()
        Me.l_anzahl_r = New System.Windows.Forms.Label()
        Me.cbox_rufumleitung_anzahl = New System.Windows.Forms.ComboBox()
        Me.l_zeile1_r = New System.Windows.Forms.Label()
        Me.l_zeile2_r = New System.Windows.Forms.Label()
        Me.l_zeile3_r = New System.Windows.Forms.Label()
        Me.l_seriennummer_r = New System.Windows.Forms.Label()
        Me.TkisV_Rufumleitung_data_field1 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Rufumleitung_data_field2 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Rufumleitung_data_field3 = New CymeLin.TKISV_Internruf_data_field()
        Me.TkisV_Rufumleitung_data_field4 = New CymeLin.TKISV_Internruf_data_field()
        Me.Tab_Allgemein.SuspendLayout()
        Me.Tab_VideoAllgemein.SuspendLayout()
        Me.Tab_Videostationen.SuspendLayout()
        Me.Tab_Internrufe.SuspendLayout()
        Me.Tab_Steuerfunktionen.SuspendLayout()
        Me.Tab_Rufumleitungen.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.Ruftonauswahl.SuspendLayout()
        Me.TrackBar_rufton.SuspendLayout()
        Me.TrackBar_gespraech.SuspendLayout()
        Me.TrackBar_wiedergabe.SuspendLayout()
        Me.GroupBox_videoeffekte.SuspendLayout()
        Me.TrackBar_Farbton.SuspendLayout()
        Me.TrackBar_Helligkeit.SuspendLayout()
        Me.TrackBar_Kontrast.SuspendLayout()
        Me.groupbox_einbaurichtung.SuspendLayout()
        Me.SuspendLayout()
        Me.TabControl1.Location = New System.Drawing.Point(5, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(880, 720)
        Me.Tab_Allgemein.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Allgemein.Name = "Tab_Allgemein"
        Me.Tab_Allgemein.Size = New System.Drawing.Size(872, 694)
        Me.Tab_Allgemein.Text = "Allgemein"
        Me.Tab_VideoAllgemein.Location = New System.Drawing.Point(4, 22)
        Me.Tab_VideoAllgemein.Name = "Tab_VideoAllgemein"
        Me.Tab_VideoAllgemein.Size = New System.Drawing.Size(872, 694)
        Me.Tab_VideoAllgemein.Text = "Video allgemein"
        Me.Tab_Videostationen.AutoScroll = True
        Me.Tab_Videostationen.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Videostationen.Name = "Tab_Videostationen"
        Me.Tab_Videostationen.Size = New System.Drawing.Size(872, 694)
        Me.Tab_Videostationen.Text = "Videostationen"
        Me.Tab_Internrufe.AutoScroll = True
        Me.Tab_Internrufe.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Internrufe.Name = "Tab_Internrufe"
        Me.Tab_Internrufe.Size = New System.Drawing.Size(872, 694)
        Me.Tab_Internrufe.Text = "Internrufe"
        Me.Tab_Steuerfunktionen.AutoScroll = True
        Me.Tab_Steuerfunktionen.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Steuerfunktionen.Name = "Tab_Steuerfunktionen"
        Me.Tab_Steuerfunktionen.Size = New System.Drawing.Size(872, 694)
        Me.Tab_Steuerfunktionen.Text = "Steuerfunktionen"
        Me.Tab_Rufumleitungen.AutoScroll = True
        Me.Tab_Rufumleitungen.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Rufumleitungen.Name = "Tab_Rufumleitungen"
        Me.Tab_Rufumleitungen.Size = New System.Drawing.Size(872, 694)
        Me.Tab_Rufumleitungen.Text = "Rufumleitungen"
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 500)
        Me.Label_Typ.AutoSize = True
        Me.Label_Typ.Location = New System.Drawing.Point(320, 12)
        Me.Label_Typ.Name = "Label_Typ"
        Me.Label_Typ.Text = "Typ:"
        Me.cbox_is_auswahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_is_auswahl.Location = New System.Drawing.Point(420, 9)
        Me.cbox_is_auswahl.Name = "cbox_is_auswahl"
        Me.cbox_is_auswahl.Size = New System.Drawing.Size(180, 21)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(320, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Bezeichnung:"
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Location = New System.Drawing.Point(420, 37)
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(180, 20)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(620, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Bemerkung:"
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Location = New System.Drawing.Point(620, 30)
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.Size = New System.Drawing.Size(230, 60)
        Me.tb_bemerkung.Text = ""
        Me.gb_version.Location = New System.Drawing.Point(620, 95)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(120, 56)
        Me.gb_version.Text = "Version"
        Me.l_software.AutoSize = True
        Me.l_software.Location = New System.Drawing.Point(6, 16)
        Me.l_software.Name = "l_software"
        Me.l_software.Text = "Software: "
        Me.l_hardware.AutoSize = True
        Me.l_hardware.Location = New System.Drawing.Point(6, 34)
        Me.l_hardware.Name = "l_hardware"
        Me.l_hardware.Text = "Hardware: "
        Me.Ruftonauswahl.Location = New System.Drawing.Point(320, 160)
        Me.Ruftonauswahl.Name = "Ruftonauswahl"
        Me.Ruftonauswahl.Size = New System.Drawing.Size(540, 175)
        Me.Ruftonauswahl.Text = "Ruftonauswahl"
        Me.Label_asklein.AutoSize = True
        Me.Label_asklein.Location = New System.Drawing.Point(10, 25)
        Me.Label_asklein.Name = "Label_asklein"
        Me.Label_asklein.Text = "AS <= Grenz-AS"
        Me.cbox_asruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_asruf.Location = New System.Drawing.Point(110, 22)
        Me.cbox_asruf.Name = "cbox_asruf"
        Me.cbox_asruf.Size = New System.Drawing.Size(120, 21)
        Me.lautspr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr1.Location = New System.Drawing.Point(235, 22)
        Me.lautspr1.Name = "lautspr1"
        Me.lautspr1.Size = New System.Drawing.Size(21, 21)
        Me.Label_sub1.AutoSize = True
        Me.Label_sub1.Location = New System.Drawing.Point(280, 25)
        Me.Label_sub1.Name = "Label_sub1"
        Me.Label_sub1.Text = "Subrufton 1"
        Me.cbox_subrufton1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton1.Location = New System.Drawing.Point(380, 22)
        Me.cbox_subrufton1.Name = "cbox_subrufton1"
        Me.cbox_subrufton1.Size = New System.Drawing.Size(120, 21)
        Me.lautspr5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr5.Location = New System.Drawing.Point(505, 22)
        Me.lautspr5.Name = "lautspr5"
        Me.lautspr5.Size = New System.Drawing.Size(21, 21)
        Me.Label_asgroß.AutoSize = True
        Me.Label_asgroß.Location = New System.Drawing.Point(10, 55)
        Me.Label_asgroß.Name = "Label_asgroß"
        Me.Label_asgroß.Text = "AS > Grenz-AS"
        Me.cbox_as2ruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as2ruf.Items.AddRange(New Object() {"wie AS=0"})
        Me.cbox_as2ruf.Location = New System.Drawing.Point(110, 52)
        Me.cbox_as2ruf.Name = "cbox_as2ruf"
        Me.cbox_as2ruf.Size = New System.Drawing.Size(120, 21)
        Me.lautspr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr2.Location = New System.Drawing.Point(235, 52)
        Me.lautspr2.Name = "lautspr2"
        Me.lautspr2.Size = New System.Drawing.Size(21, 21)
        Me.Label_sub2.AutoSize = True
        Me.Label_sub2.Location = New System.Drawing.Point(280, 55)
        Me.Label_sub2.Name = "Label_sub2"
        Me.Label_sub2.Text = "Subrufton 2"
        Me.cbox_subrufton2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton2.Location = New System.Drawing.Point(380, 52)
        Me.cbox_subrufton2.Name = "cbox_subrufton2"
        Me.cbox_subrufton2.Size = New System.Drawing.Size(120, 21)
        Me.lautspr6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr6.Location = New System.Drawing.Point(505, 52)
        Me.lautspr6.Name = "lautspr6"
        Me.lautspr6.Size = New System.Drawing.Size(21, 21)
        Me.Label_internruf.AutoSize = True
        Me.Label_internruf.Location = New System.Drawing.Point(10, 85)
        Me.Label_internruf.Name = "Label_internruf"
        Me.Label_internruf.Text = "Internruf"
        Me.cbox_intruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_intruf.Location = New System.Drawing.Point(110, 82)
        Me.cbox_intruf.Name = "cbox_intruf"
        Me.cbox_intruf.Size = New System.Drawing.Size(120, 21)
        Me.lautspr3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr3.Location = New System.Drawing.Point(235, 82)
        Me.lautspr3.Name = "lautspr3"
        Me.lautspr3.Size = New System.Drawing.Size(21, 21)
        Me.Label1_sub3.AutoSize = True
        Me.Label1_sub3.Location = New System.Drawing.Point(280, 85)
        Me.Label1_sub3.Name = "Label1_sub3"
        Me.Label1_sub3.Text = "Subrufton 3"
        Me.cbox_subrufton3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton3.Location = New System.Drawing.Point(380, 82)
        Me.cbox_subrufton3.Name = "cbox_subrufton3"
        Me.cbox_subrufton3.Size = New System.Drawing.Size(120, 21)
        Me.lautspr7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr7.Location = New System.Drawing.Point(505, 82)
        Me.lautspr7.Name = "lautspr7"
        Me.lautspr7.Size = New System.Drawing.Size(21, 21)
        Me.Label_etagenruf.AutoSize = True
        Me.Label_etagenruf.Location = New System.Drawing.Point(10, 115)
        Me.Label_etagenruf.Name = "Label_etagenruf"
        Me.Label_etagenruf.Text = "Etagenruf"
        Me.cbox_ertruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_ertruf.Location = New System.Drawing.Point(110, 112)
        Me.cbox_ertruf.Name = "cbox_ertruf"
        Me.cbox_ertruf.Size = New System.Drawing.Size(120, 21)
        Me.lautspr4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr4.Location = New System.Drawing.Point(235, 112)
        Me.lautspr4.Name = "lautspr4"
        Me.lautspr4.Size = New System.Drawing.Size(21, 21)
        Me.Label_sub4.AutoSize = True
        Me.Label_sub4.Location = New System.Drawing.Point(280, 115)
        Me.Label_sub4.Name = "Label_sub4"
        Me.Label_sub4.Text = "Subrufton 4"
        Me.cbox_subrufton4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_subrufton4.Location = New System.Drawing.Point(380, 112)
        Me.cbox_subrufton4.Name = "cbox_subrufton4"
        Me.cbox_subrufton4.Size = New System.Drawing.Size(120, 21)
        Me.lautspr8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lautspr8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr8.Location = New System.Drawing.Point(505, 112)
        Me.lautspr8.Name = "lautspr8"
        Me.lautspr8.Size = New System.Drawing.Size(21, 21)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 145)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Grenz-Rufton-AS"
        Me.cbox_grenzas.Location = New System.Drawing.Point(110, 142)
        Me.cbox_grenzas.Name = "cbox_grenzas"
        Me.cbox_grenzas.Size = New System.Drawing.Size(61, 21)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(320, 348)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Parallele Seriennummer 1:"
        Me.sn_parallel.Location = New System.Drawing.Point(480, 345)
        Me.sn_parallel.Name = "sn_parallel"
        Me.sn_parallel.Size = New System.Drawing.Size(100, 20)
        Me.cb_etagen.AutoSize = True
        Me.cb_etagen.Location = New System.Drawing.Point(320, 378)
        Me.cb_etagen.Name = "cb_etagen"
        Me.cb_etagen.Text = "Etagentüröffnerfunktion"
        Me.cb_sprechrichtung.AutoSize = True
        Me.cb_sprechrichtung.Location = New System.Drawing.Point(320, 400)
        Me.cb_sprechrichtung.Name = "cb_sprechrichtung"
        Me.cb_sprechrichtung.Text = "Sprechrichtungslenkung an Türstationen möglich"
        Me.cb_wechselsprechen.AutoSize = True
        Me.cb_wechselsprechen.Location = New System.Drawing.Point(320, 422)
        Me.cb_wechselsprechen.Name = "cb_wechselsprechen"
        Me.cb_wechselsprechen.Text = "Wechselsprechen fest programmiert"
        Me.cb_internruf.AutoSize = True
        Me.cb_internruf.Location = New System.Drawing.Point(320, 444)
        Me.cb_internruf.Name = "cb_internruf"
        Me.cb_internruf.Text = "Automatische Gesprächsaufschaltung nach Internruf"
        Me.cb_sprechzeit.AutoSize = True
        Me.cb_sprechzeit.Location = New System.Drawing.Point(320, 466)
        Me.cb_sprechzeit.Name = "cb_sprechzeit"
        Me.cb_sprechzeit.Text = "Sprechzeit unendlich / deaktiviert automatische Gesprächsabschaltung"
        Me.cb_absender.AutoSize = True
        Me.cb_absender.Location = New System.Drawing.Point(320, 488)
        Me.cb_absender.Name = "cb_absender"
        Me.cb_absender.Text = "Bei Internrufen wird Absender SNR in Steuerfunktionen(mitgesendet)"
        Me.cb_betriebsled.Visible = False
        Me.cb_betriebsled.AutoSize = True
        Me.cb_betriebsled.Location = New System.Drawing.Point(320, 510)
        Me.cb_betriebsled.Name = "cb_betriebsled"
        Me.cb_betriebsled.Text = "blaue LED Betriebsanzeige"
        Me.cb_syncLaeutewerk.Visible = False
        Me.cb_syncLaeutewerk.AutoSize = True
        Me.cb_syncLaeutewerk.Location = New System.Drawing.Point(320, 532)
        Me.cb_syncLaeutewerk.Name = "cb_syncLaeutewerk"
        Me.cb_syncLaeutewerk.Text = "Syncronisierung mit TKLW"
        Me.label_rufton.Visible = False
        Me.label_rufton.AutoSize = True
        Me.label_rufton.Location = New System.Drawing.Point(320, 560)
        Me.label_rufton.Name = "label_rufton"
        Me.label_rufton.Text = "Ruftonlautstärke:"
        Me.TrackBar_rufton.Maximum = 7
        Me.TrackBar_rufton.Visible = False
        Me.TrackBar_rufton.Location = New System.Drawing.Point(330, 580)
        Me.TrackBar_rufton.Name = "TrackBar_rufton"
        Me.TrackBar_rufton.Size = New System.Drawing.Size(104, 45)
        Me.label_gespraech.Visible = False
        Me.label_gespraech.AutoSize = True
        Me.label_gespraech.Location = New System.Drawing.Point(500, 560)
        Me.label_gespraech.Name = "label_gespraech"
        Me.label_gespraech.Text = "Gesprächslautstärke:"
        Me.TrackBar_gespraech.Maximum = 7
        Me.TrackBar_gespraech.Visible = False
        Me.TrackBar_gespraech.Location = New System.Drawing.Point(510, 580)
        Me.TrackBar_gespraech.Name = "TrackBar_gespraech"
        Me.TrackBar_gespraech.Size = New System.Drawing.Size(104, 45)
        Me.l_minus_gespraech.Visible = False
        Me.l_minus_gespraech.AutoSize = True
        Me.l_minus_gespraech.Location = New System.Drawing.Point(500, 590)
        Me.l_minus_gespraech.Name = "l_minus_gespraech"
        Me.l_minus_gespraech.Text = "-"
        Me.l_plus_gespraech.Visible = False
        Me.l_plus_gespraech.AutoSize = True
        Me.l_plus_gespraech.Location = New System.Drawing.Point(616, 590)
        Me.l_plus_gespraech.Name = "l_plus_gespraech"
        Me.l_plus_gespraech.Text = "+"
        Me.label_wiedergabe.Visible = False
        Me.label_wiedergabe.AutoSize = True
        Me.label_wiedergabe.Location = New System.Drawing.Point(680, 560)
        Me.label_wiedergabe.Name = "label_wiedergabe"
        Me.label_wiedergabe.Text = "Wiedergabelautstärke:"
        Me.TrackBar_wiedergabe.Maximum = 7
        Me.TrackBar_wiedergabe.Visible = False
        Me.TrackBar_wiedergabe.Location = New System.Drawing.Point(690, 580)
        Me.TrackBar_wiedergabe.Name = "TrackBar_wiedergabe"
        Me.TrackBar_wiedergabe.Size = New System.Drawing.Size(104, 45)
        Me.l_minus_wiedergabe.Visible = False
        Me.l_minus_wiedergabe.AutoSize = True
        Me.l_minus_wiedergabe.Location = New System.Drawing.Point(680, 590)
        Me.l_minus_wiedergabe.Name = "l_minus_wiedergabe"
        Me.l_minus_wiedergabe.Text = "-"
        Me.l_plus_wiedergabe.Visible = False
        Me.l_plus_wiedergabe.AutoSize = True
        Me.l_plus_wiedergabe.Location = New System.Drawing.Point(796, 590)
        Me.l_plus_wiedergabe.Name = "l_plus_wiedergabe"
        Me.l_plus_wiedergabe.Text = "+"
        Me.GroupBox_videoeffekte.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox_videoeffekte.Name = "GroupBox_videoeffekte"
        Me.GroupBox_videoeffekte.Size = New System.Drawing.Size(400, 190)
        Me.GroupBox_videoeffekte.Text = "Videoeinstellungen"
        Me.l_farbton.AutoSize = True
        Me.l_farbton.Location = New System.Drawing.Point(10, 30)
        Me.l_farbton.Name = "l_farbton"
        Me.l_farbton.Text = "Farbton"
        Me.TrackBar_Farbton.Maximum = 16
        Me.TrackBar_Farbton.Location = New System.Drawing.Point(120, 20)
        Me.TrackBar_Farbton.Name = "TrackBar_Farbton"
        Me.TrackBar_Farbton.Size = New System.Drawing.Size(104, 45)
        Me.l_helligkeit.AutoSize = True
        Me.l_helligkeit.Location = New System.Drawing.Point(10, 80)
        Me.l_helligkeit.Name = "l_helligkeit"
        Me.l_helligkeit.Text = "Helligkeit"
        Me.TrackBar_Helligkeit.Maximum = 16
        Me.TrackBar_Helligkeit.Location = New System.Drawing.Point(120, 70)
        Me.TrackBar_Helligkeit.Name = "TrackBar_Helligkeit"
        Me.TrackBar_Helligkeit.Size = New System.Drawing.Size(104, 45)
        Me.l_kontrast.AutoSize = True
        Me.l_kontrast.Location = New System.Drawing.Point(10, 130)
        Me.l_kontrast.Name = "l_kontrast"
        Me.l_kontrast.Text = "Kontrast"
        Me.TrackBar_Kontrast.Maximum = 16
        Me.TrackBar_Kontrast.Location = New System.Drawing.Point(120, 120)
        Me.TrackBar_Kontrast.Name = "TrackBar_Kontrast"
        Me.TrackBar_Kontrast.Size = New System.Drawing.Size(104, 45)
        Me.groupbox_einbaurichtung.Location = New System.Drawing.Point(430, 10)
        Me.groupbox_einbaurichtung.Name = "groupbox_einbaurichtung"
        Me.groupbox_einbaurichtung.Size = New System.Drawing.Size(200, 80)
        Me.groupbox_einbaurichtung.Text = "Einbaurichtung"
        Me.rb_einbau_horizontal.AutoSize = True
        Me.rb_einbau_horizontal.Location = New System.Drawing.Point(10, 22)
        Me.rb_einbau_horizontal.Name = "rb_einbau_horizontal"
        Me.rb_einbau_horizontal.Text = "Horizontal"
        Me.rb_einbau_vertikal.AutoSize = True
        Me.rb_einbau_vertikal.Location = New System.Drawing.Point(10, 48)
        Me.rb_einbau_vertikal.Name = "rb_einbau_vertikal"
        Me.rb_einbau_vertikal.Text = "Vertikal"
        Me.l_bildverzoegerung.AutoSize = True
        Me.l_bildverzoegerung.Location = New System.Drawing.Point(10, 223)
        Me.l_bildverzoegerung.Name = "l_bildverzoegerung"
        Me.l_bildverzoegerung.Text = "Bildspeicher-Timeout"
        Me.cbox_bildverzoegerung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_bildverzoegerung.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5})
        Me.cbox_bildverzoegerung.Location = New System.Drawing.Point(200, 220)
        Me.cbox_bildverzoegerung.Name = "cbox_bildverzoegerung"
        Me.cbox_bildverzoegerung.Size = New System.Drawing.Size(120, 21)
        Me.l_bildabschalt.AutoSize = True
        Me.l_bildabschalt.Location = New System.Drawing.Point(10, 253)
        Me.l_bildabschalt.Name = "l_bildabschalt"
        Me.l_bildabschalt.Text = "Abschaltzeit"
        Me.cbox_bildabschalt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_bildabschalt.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5})
        Me.cbox_bildabschalt.Location = New System.Drawing.Point(200, 250)
        Me.cbox_bildabschalt.Name = "cbox_bildabschalt"
        Me.cbox_bildabschalt.Size = New System.Drawing.Size(120, 21)
        Me.l_sprache.AutoSize = True
        Me.l_sprache.Location = New System.Drawing.Point(10, 283)
        Me.l_sprache.Name = "l_sprache"
        Me.l_sprache.Text = "Sprache"
        Me.cbox_sprache.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_sprache.Items.AddRange(New Object() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13})
        Me.cbox_sprache.Location = New System.Drawing.Point(200, 280)
        Me.cbox_sprache.Name = "cbox_sprache"
        Me.cbox_sprache.Size = New System.Drawing.Size(120, 21)
        Me.l_grenz_video_as.AutoSize = True
        Me.l_grenz_video_as.Location = New System.Drawing.Point(10, 313)
        Me.l_grenz_video_as.Name = "l_grenz_video_as"
        Me.l_grenz_video_as.Text = "Grenz-Video-AS:"
        Me.cbox_grenz_vas.Location = New System.Drawing.Point(200, 310)
        Me.cbox_grenz_vas.Name = "cbox_grenz_vas"
        Me.cbox_grenz_vas.Size = New System.Drawing.Size(61, 21)
        Me.cb_bildmemo.AutoSize = True
        Me.cb_bildmemo.Location = New System.Drawing.Point(10, 350)
        Me.cb_bildmemo.Name = "cb_bildmemo"
        Me.cb_bildmemo.Text = "Bildmemo"
        Me.cb_menu_tueroffnung.AutoSize = True
        Me.cb_menu_tueroffnung.Location = New System.Drawing.Point(10, 374)
        Me.cb_menu_tueroffnung.Name = "cb_menu_tueroffnung"
        Me.cb_menu_tueroffnung.Text = "Türöffnerautomatik freigeben"
        Me.cb_menu_etagentueroeffnung.AutoSize = True
        Me.cb_menu_etagentueroeffnung.Location = New System.Drawing.Point(10, 398)
        Me.cb_menu_etagentueroeffnung.Name = "cb_menu_etagentueroeffnung"
        Me.cb_menu_etagentueroeffnung.Text = "Etagentüröffnerautomatik freigeben"
        Me.l_anzahl_v.AutoSize = True
        Me.l_anzahl_v.Location = New System.Drawing.Point(10, 13)
        Me.l_anzahl_v.Name = "l_anzahl_v"
        Me.l_anzahl_v.Text = "Anzahl:"
        Me.cbox_video_anzahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_video_anzahl.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16})
        Me.cbox_video_anzahl.Location = New System.Drawing.Point(80, 10)
        Me.cbox_video_anzahl.Name = "cbox_video_anzahl"
        Me.cbox_video_anzahl.Size = New System.Drawing.Size(60, 21)
        Me.l_zeile1_v.AutoSize = True
        Me.l_zeile1_v.Location = New System.Drawing.Point(20, 45)
        Me.l_zeile1_v.Name = "l_zeile1_v"
        Me.l_zeile1_v.Text = "Zeile 1:"
        Me.l_zeile2_v.AutoSize = True
        Me.l_zeile2_v.Location = New System.Drawing.Point(115, 45)
        Me.l_zeile2_v.Name = "l_zeile2_v"
        Me.l_zeile2_v.Text = "Zeile 2:"
        Me.l_zeile3_v.AutoSize = True
        Me.l_zeile3_v.Location = New System.Drawing.Point(210, 45)
        Me.l_zeile3_v.Name = "l_zeile3_v"
        Me.l_zeile3_v.Text = "Zeile 3:"
        Me.l_as_adresse.AutoSize = True
        Me.l_as_adresse.Location = New System.Drawing.Point(320, 45)
        Me.l_as_adresse.Name = "l_as_adresse"
        Me.l_as_adresse.Text = "AS-Adresse:"
        Me.l_typ.AutoSize = True
        Me.l_typ.Location = New System.Drawing.Point(420, 45)
        Me.l_typ.Name = "l_typ"
        Me.l_typ.Text = "Typ:"
        Me.data_video_1.Visible = False
        Me.data_video_1.Location = New System.Drawing.Point(10, 65)
        Me.data_video_1.Name = "data_video_1"
        Me.data_video_1.Size = New System.Drawing.Size(664, 35)
        Me.data_video_2.Visible = False
        Me.data_video_2.Location = New System.Drawing.Point(10, 102)
        Me.data_video_2.Name = "data_video_2"
        Me.data_video_2.Size = New System.Drawing.Size(664, 35)
        Me.data_video_3.Visible = False
        Me.data_video_3.Location = New System.Drawing.Point(10, 139)
        Me.data_video_3.Name = "data_video_3"
        Me.data_video_3.Size = New System.Drawing.Size(664, 35)
        Me.data_video_4.Visible = False
        Me.data_video_4.Location = New System.Drawing.Point(10, 176)
        Me.data_video_4.Name = "data_video_4"
        Me.data_video_4.Size = New System.Drawing.Size(664, 35)
        Me.data_video_5.Visible = False
        Me.data_video_5.Location = New System.Drawing.Point(10, 213)
        Me.data_video_5.Name = "data_video_5"
        Me.data_video_5.Size = New System.Drawing.Size(664, 35)
        Me.data_video_6.Visible = False
        Me.data_video_6.Location = New System.Drawing.Point(10, 250)
        Me.data_video_6.Name = "data_video_6"
        Me.data_video_6.Size = New System.Drawing.Size(664, 35)
        Me.data_video_7.Visible = False
        Me.data_video_7.Location = New System.Drawing.Point(10, 287)
        Me.data_video_7.Name = "data_video_7"
        Me.data_video_7.Size = New System.Drawing.Size(664, 35)
        Me.data_video_8.Visible = False
        Me.data_video_8.Location = New System.Drawing.Point(10, 324)
        Me.data_video_8.Name = "data_video_8"
        Me.data_video_8.Size = New System.Drawing.Size(664, 35)
        Me.data_video_9.Visible = False
        Me.data_video_9.Location = New System.Drawing.Point(10, 361)
        Me.data_video_9.Name = "data_video_9"
        Me.data_video_9.Size = New System.Drawing.Size(664, 35)
        Me.data_video_10.Visible = False
        Me.data_video_10.Location = New System.Drawing.Point(10, 398)
        Me.data_video_10.Name = "data_video_10"
        Me.data_video_10.Size = New System.Drawing.Size(664, 35)
        Me.data_video_11.Visible = False
        Me.data_video_11.Location = New System.Drawing.Point(10, 435)
        Me.data_video_11.Name = "data_video_11"
        Me.data_video_11.Size = New System.Drawing.Size(664, 35)
        Me.data_video_12.Visible = False
        Me.data_video_12.Location = New System.Drawing.Point(10, 472)
        Me.data_video_12.Name = "data_video_12"
        Me.data_video_12.Size = New System.Drawing.Size(664, 35)
        Me.data_video_13.Visible = False
        Me.data_video_13.Location = New System.Drawing.Point(10, 509)
        Me.data_video_13.Name = "data_video_13"
        Me.data_video_13.Size = New System.Drawing.Size(664, 35)
        Me.data_video_14.Visible = False
        Me.data_video_14.Location = New System.Drawing.Point(10, 546)
        Me.data_video_14.Name = "data_video_14"
        Me.data_video_14.Size = New System.Drawing.Size(664, 35)
        Me.data_video_15.Visible = False
        Me.data_video_15.Location = New System.Drawing.Point(10, 583)
        Me.data_video_15.Name = "data_video_15"
        Me.data_video_15.Size = New System.Drawing.Size(664, 35)
        Me.data_video_16.Visible = False
        Me.data_video_16.Location = New System.Drawing.Point(10, 620)
        Me.data_video_16.Name = "data_video_16"
        Me.data_video_16.Size = New System.Drawing.Size(664, 35)
        Me.l_anzahl_i.AutoSize = True
        Me.l_anzahl_i.Location = New System.Drawing.Point(10, 13)
        Me.l_anzahl_i.Name = "l_anzahl_i"
        Me.l_anzahl_i.Text = "Anzahl:"
        Me.cbox_internruf_anzahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_internruf_anzahl.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16})
        Me.cbox_internruf_anzahl.Location = New System.Drawing.Point(80, 10)
        Me.cbox_internruf_anzahl.Name = "cbox_internruf_anzahl"
        Me.cbox_internruf_anzahl.Size = New System.Drawing.Size(60, 21)
        Me.l_zeile1_i.AutoSize = True
        Me.l_zeile1_i.Location = New System.Drawing.Point(20, 45)
        Me.l_zeile1_i.Name = "l_zeile1_i"
        Me.l_zeile1_i.Text = "Zeile 1:"
        Me.l_zeile2_i.AutoSize = True
        Me.l_zeile2_i.Location = New System.Drawing.Point(115, 45)
        Me.l_zeile2_i.Name = "l_zeile2_i"
        Me.l_zeile2_i.Text = "Zeile 2:"
        Me.l_zeile3_i.AutoSize = True
        Me.l_zeile3_i.Location = New System.Drawing.Point(210, 45)
        Me.l_zeile3_i.Name = "l_zeile3_i"
        Me.l_zeile3_i.Text = "Zeile 3:"
        Me.l_seriennummer.AutoSize = True
        Me.l_seriennummer.Location = New System.Drawing.Point(320, 45)
        Me.l_seriennummer.Name = "l_seriennummer"
        Me.l_seriennummer.Text = "Seriennummer:"
        Me.TkisV_Internruf_data_field1.Visible = False
        Me.TkisV_Internruf_data_field1.Location = New System.Drawing.Point(10, 65)
        Me.TkisV_Internruf_data_field1.Name = "TkisV_Internruf_data_field1"
        Me.TkisV_Internruf_data_field1.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field2.Visible = False
        Me.TkisV_Internruf_data_field2.Location = New System.Drawing.Point(10, 101)
        Me.TkisV_Internruf_data_field2.Name = "TkisV_Internruf_data_field2"
        Me.TkisV_Internruf_data_field2.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field3.Visible = False
        Me.TkisV_Internruf_data_field3.Location = New System.Drawing.Point(10, 137)
        Me.TkisV_Internruf_data_field3.Name = "TkisV_Internruf_data_field3"
        Me.TkisV_Internruf_data_field3.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field4.Visible = False
        Me.TkisV_Internruf_data_field4.Location = New System.Drawing.Point(10, 173)
        Me.TkisV_Internruf_data_field4.Name = "TkisV_Internruf_data_field4"
        Me.TkisV_Internruf_data_field4.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field5.Visible = False
        Me.TkisV_Internruf_data_field5.Location = New System.Drawing.Point(10, 209)
        Me.TkisV_Internruf_data_field5.Name = "TkisV_Internruf_data_field5"
        Me.TkisV_Internruf_data_field5.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field6.Visible = False
        Me.TkisV_Internruf_data_field6.Location = New System.Drawing.Point(10, 245)
        Me.TkisV_Internruf_data_field6.Name = "TkisV_Internruf_data_field6"
        Me.TkisV_Internruf_data_field6.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field7.Visible = False
        Me.TkisV_Internruf_data_field7.Location = New System.Drawing.Point(10, 281)
        Me.TkisV_Internruf_data_field7.Name = "TkisV_Internruf_data_field7"
        Me.TkisV_Internruf_data_field7.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field8.Visible = False
        Me.TkisV_Internruf_data_field8.Location = New System.Drawing.Point(10, 317)
        Me.TkisV_Internruf_data_field8.Name = "TkisV_Internruf_data_field8"
        Me.TkisV_Internruf_data_field8.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field9.Visible = False
        Me.TkisV_Internruf_data_field9.Location = New System.Drawing.Point(10, 353)
        Me.TkisV_Internruf_data_field9.Name = "TkisV_Internruf_data_field9"
        Me.TkisV_Internruf_data_field9.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field10.Visible = False
        Me.TkisV_Internruf_data_field10.Location = New System.Drawing.Point(10, 389)
        Me.TkisV_Internruf_data_field10.Name = "TkisV_Internruf_data_field10"
        Me.TkisV_Internruf_data_field10.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field11.Visible = False
        Me.TkisV_Internruf_data_field11.Location = New System.Drawing.Point(10, 425)
        Me.TkisV_Internruf_data_field11.Name = "TkisV_Internruf_data_field11"
        Me.TkisV_Internruf_data_field11.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field12.Visible = False
        Me.TkisV_Internruf_data_field12.Location = New System.Drawing.Point(10, 461)
        Me.TkisV_Internruf_data_field12.Name = "TkisV_Internruf_data_field12"
        Me.TkisV_Internruf_data_field12.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field13.Visible = False
        Me.TkisV_Internruf_data_field13.Location = New System.Drawing.Point(10, 497)
        Me.TkisV_Internruf_data_field13.Name = "TkisV_Internruf_data_field13"
        Me.TkisV_Internruf_data_field13.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field14.Visible = False
        Me.TkisV_Internruf_data_field14.Location = New System.Drawing.Point(10, 533)
        Me.TkisV_Internruf_data_field14.Name = "TkisV_Internruf_data_field14"
        Me.TkisV_Internruf_data_field14.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field15.Visible = False
        Me.TkisV_Internruf_data_field15.Location = New System.Drawing.Point(10, 569)
        Me.TkisV_Internruf_data_field15.Name = "TkisV_Internruf_data_field15"
        Me.TkisV_Internruf_data_field15.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Internruf_data_field16.Visible = False
        Me.TkisV_Internruf_data_field16.Location = New System.Drawing.Point(10, 605)
        Me.TkisV_Internruf_data_field16.Name = "TkisV_Internruf_data_field16"
        Me.TkisV_Internruf_data_field16.Size = New System.Drawing.Size(431, 34)
        Me.l_anzahl_s.AutoSize = True
        Me.l_anzahl_s.Location = New System.Drawing.Point(10, 13)
        Me.l_anzahl_s.Name = "l_anzahl_s"
        Me.l_anzahl_s.Text = "Anzahl:"
        Me.cbox_steuerung_anzahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_steuerung_anzahl.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16})
        Me.cbox_steuerung_anzahl.Location = New System.Drawing.Point(80, 10)
        Me.cbox_steuerung_anzahl.Name = "cbox_steuerung_anzahl"
        Me.cbox_steuerung_anzahl.Size = New System.Drawing.Size(60, 21)
        Me.l_zeile1_s.AutoSize = True
        Me.l_zeile1_s.Location = New System.Drawing.Point(20, 45)
        Me.l_zeile1_s.Name = "l_zeile1_s"
        Me.l_zeile1_s.Text = "Zeile 1:"
        Me.l_zeile2_s.AutoSize = True
        Me.l_zeile2_s.Location = New System.Drawing.Point(115, 45)
        Me.l_zeile2_s.Name = "l_zeile2_s"
        Me.l_zeile2_s.Text = "Zeile 2:"
        Me.l_zeile3_s.AutoSize = True
        Me.l_zeile3_s.Location = New System.Drawing.Point(210, 45)
        Me.l_zeile3_s.Name = "l_zeile3_s"
        Me.l_zeile3_s.Text = "Zeile 3:"
        Me.l_steuerfunktion_s.AutoSize = True
        Me.l_steuerfunktion_s.Location = New System.Drawing.Point(320, 45)
        Me.l_steuerfunktion_s.Name = "l_steuerfunktion_s"
        Me.l_steuerfunktion_s.Text = "Steuerfunktion:"
        Me.TkisV_Steuerung_data_field1.Visible = False
        Me.TkisV_Steuerung_data_field1.Location = New System.Drawing.Point(10, 65)
        Me.TkisV_Steuerung_data_field1.Name = "TkisV_Steuerung_data_field1"
        Me.TkisV_Steuerung_data_field1.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field2.Visible = False
        Me.TkisV_Steuerung_data_field2.Location = New System.Drawing.Point(10, 100)
        Me.TkisV_Steuerung_data_field2.Name = "TkisV_Steuerung_data_field2"
        Me.TkisV_Steuerung_data_field2.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field3.Visible = False
        Me.TkisV_Steuerung_data_field3.Location = New System.Drawing.Point(10, 135)
        Me.TkisV_Steuerung_data_field3.Name = "TkisV_Steuerung_data_field3"
        Me.TkisV_Steuerung_data_field3.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field4.Visible = False
        Me.TkisV_Steuerung_data_field4.Location = New System.Drawing.Point(10, 170)
        Me.TkisV_Steuerung_data_field4.Name = "TkisV_Steuerung_data_field4"
        Me.TkisV_Steuerung_data_field4.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field5.Visible = False
        Me.TkisV_Steuerung_data_field5.Location = New System.Drawing.Point(10, 205)
        Me.TkisV_Steuerung_data_field5.Name = "TkisV_Steuerung_data_field5"
        Me.TkisV_Steuerung_data_field5.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field6.Visible = False
        Me.TkisV_Steuerung_data_field6.Location = New System.Drawing.Point(10, 240)
        Me.TkisV_Steuerung_data_field6.Name = "TkisV_Steuerung_data_field6"
        Me.TkisV_Steuerung_data_field6.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field7.Visible = False
        Me.TkisV_Steuerung_data_field7.Location = New System.Drawing.Point(10, 275)
        Me.TkisV_Steuerung_data_field7.Name = "TkisV_Steuerung_data_field7"
        Me.TkisV_Steuerung_data_field7.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field8.Visible = False
        Me.TkisV_Steuerung_data_field8.Location = New System.Drawing.Point(10, 310)
        Me.TkisV_Steuerung_data_field8.Name = "TkisV_Steuerung_data_field8"
        Me.TkisV_Steuerung_data_field8.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field9.Visible = False
        Me.TkisV_Steuerung_data_field9.Location = New System.Drawing.Point(10, 345)
        Me.TkisV_Steuerung_data_field9.Name = "TkisV_Steuerung_data_field9"
        Me.TkisV_Steuerung_data_field9.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field10.Visible = False
        Me.TkisV_Steuerung_data_field10.Location = New System.Drawing.Point(10, 380)
        Me.TkisV_Steuerung_data_field10.Name = "TkisV_Steuerung_data_field10"
        Me.TkisV_Steuerung_data_field10.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field11.Visible = False
        Me.TkisV_Steuerung_data_field11.Location = New System.Drawing.Point(10, 415)
        Me.TkisV_Steuerung_data_field11.Name = "TkisV_Steuerung_data_field11"
        Me.TkisV_Steuerung_data_field11.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field12.Visible = False
        Me.TkisV_Steuerung_data_field12.Location = New System.Drawing.Point(10, 450)
        Me.TkisV_Steuerung_data_field12.Name = "TkisV_Steuerung_data_field12"
        Me.TkisV_Steuerung_data_field12.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field13.Visible = False
        Me.TkisV_Steuerung_data_field13.Location = New System.Drawing.Point(10, 485)
        Me.TkisV_Steuerung_data_field13.Name = "TkisV_Steuerung_data_field13"
        Me.TkisV_Steuerung_data_field13.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field14.Visible = False
        Me.TkisV_Steuerung_data_field14.Location = New System.Drawing.Point(10, 520)
        Me.TkisV_Steuerung_data_field14.Name = "TkisV_Steuerung_data_field14"
        Me.TkisV_Steuerung_data_field14.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field15.Visible = False
        Me.TkisV_Steuerung_data_field15.Location = New System.Drawing.Point(10, 555)
        Me.TkisV_Steuerung_data_field15.Name = "TkisV_Steuerung_data_field15"
        Me.TkisV_Steuerung_data_field15.Size = New System.Drawing.Size(463, 33)
        Me.TkisV_Steuerung_data_field16.Visible = False
        Me.TkisV_Steuerung_data_field16.Location = New System.Drawing.Point(10, 590)
        Me.TkisV_Steuerung_data_field16.Name = "TkisV_Steuerung_data_field16"
        Me.TkisV_Steuerung_data_field16.Size = New System.Drawing.Size(463, 33)
        Me.l_anzahl_r.AutoSize = True
        Me.l_anzahl_r.Location = New System.Drawing.Point(10, 13)
        Me.l_anzahl_r.Name = "l_anzahl_r"
        Me.l_anzahl_r.Text = "Anzahl:"
        Me.cbox_rufumleitung_anzahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufumleitung_anzahl.Items.AddRange(New Object() {0, 1, 2, 3, 4})
        Me.cbox_rufumleitung_anzahl.Location = New System.Drawing.Point(80, 10)
        Me.cbox_rufumleitung_anzahl.Name = "cbox_rufumleitung_anzahl"
        Me.cbox_rufumleitung_anzahl.Size = New System.Drawing.Size(60, 21)
        Me.l_zeile1_r.AutoSize = True
        Me.l_zeile1_r.Location = New System.Drawing.Point(20, 45)
        Me.l_zeile1_r.Name = "l_zeile1_r"
        Me.l_zeile1_r.Text = "Zeile 1:"
        Me.l_zeile2_r.AutoSize = True
        Me.l_zeile2_r.Location = New System.Drawing.Point(115, 45)
        Me.l_zeile2_r.Name = "l_zeile2_r"
        Me.l_zeile2_r.Text = "Zeile 2:"
        Me.l_zeile3_r.AutoSize = True
        Me.l_zeile3_r.Location = New System.Drawing.Point(210, 45)
        Me.l_zeile3_r.Name = "l_zeile3_r"
        Me.l_zeile3_r.Text = "Zeile 3:"
        Me.l_seriennummer_r.AutoSize = True
        Me.l_seriennummer_r.Location = New System.Drawing.Point(320, 45)
        Me.l_seriennummer_r.Name = "l_seriennummer_r"
        Me.l_seriennummer_r.Text = "Seriennummer:"
        Me.TkisV_Rufumleitung_data_field1.Visible = False
        Me.TkisV_Rufumleitung_data_field1.Location = New System.Drawing.Point(10, 65)
        Me.TkisV_Rufumleitung_data_field1.Name = "TkisV_Rufumleitung_data_field1"
        Me.TkisV_Rufumleitung_data_field1.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Rufumleitung_data_field2.Visible = False
        Me.TkisV_Rufumleitung_data_field2.Location = New System.Drawing.Point(10, 101)
        Me.TkisV_Rufumleitung_data_field2.Name = "TkisV_Rufumleitung_data_field2"
        Me.TkisV_Rufumleitung_data_field2.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Rufumleitung_data_field3.Visible = False
        Me.TkisV_Rufumleitung_data_field3.Location = New System.Drawing.Point(10, 137)
        Me.TkisV_Rufumleitung_data_field3.Name = "TkisV_Rufumleitung_data_field3"
        Me.TkisV_Rufumleitung_data_field3.Size = New System.Drawing.Size(431, 34)
        Me.TkisV_Rufumleitung_data_field4.Visible = False
        Me.TkisV_Rufumleitung_data_field4.Location = New System.Drawing.Point(10, 173)
        Me.TkisV_Rufumleitung_data_field4.Name = "TkisV_Rufumleitung_data_field4"
        Me.TkisV_Rufumleitung_data_field4.Size = New System.Drawing.Size(431, 34)
        Me.TabControl1.Controls.Add(Me.Tab_Allgemein)
        Me.TabControl1.Controls.Add(Me.Tab_VideoAllgemein)
        Me.TabControl1.Controls.Add(Me.Tab_Videostationen)
        Me.TabControl1.Controls.Add(Me.Tab_Internrufe)
        Me.TabControl1.Controls.Add(Me.Tab_Steuerfunktionen)
        Me.TabControl1.Controls.Add(Me.Tab_Rufumleitungen)
        Me.Tab_Allgemein.Controls.Add(Me.Panel1)
        Me.Tab_Allgemein.Controls.Add(Me.Label_Typ)
        Me.Tab_Allgemein.Controls.Add(Me.cbox_is_auswahl)
        Me.Tab_Allgemein.Controls.Add(Me.Label1)
        Me.Tab_Allgemein.Controls.Add(Me.tb_bezeichnung)
        Me.Tab_Allgemein.Controls.Add(Me.Label8)
        Me.Tab_Allgemein.Controls.Add(Me.tb_bemerkung)
        Me.Tab_Allgemein.Controls.Add(Me.gb_version)
        Me.Tab_Allgemein.Controls.Add(Me.Ruftonauswahl)
        Me.Tab_Allgemein.Controls.Add(Me.Label7)
        Me.Tab_Allgemein.Controls.Add(Me.sn_parallel)
        Me.Tab_Allgemein.Controls.Add(Me.cb_etagen)
        Me.Tab_Allgemein.Controls.Add(Me.cb_sprechrichtung)
        Me.Tab_Allgemein.Controls.Add(Me.cb_wechselsprechen)
        Me.Tab_Allgemein.Controls.Add(Me.cb_internruf)
        Me.Tab_Allgemein.Controls.Add(Me.cb_sprechzeit)
        Me.Tab_Allgemein.Controls.Add(Me.cb_absender)
        Me.Tab_Allgemein.Controls.Add(Me.cb_betriebsled)
        Me.Tab_Allgemein.Controls.Add(Me.cb_syncLaeutewerk)
        Me.Tab_Allgemein.Controls.Add(Me.label_rufton)
        Me.Tab_Allgemein.Controls.Add(Me.TrackBar_rufton)
        Me.Tab_Allgemein.Controls.Add(Me.label_gespraech)
        Me.Tab_Allgemein.Controls.Add(Me.TrackBar_gespraech)
        Me.Tab_Allgemein.Controls.Add(Me.l_minus_gespraech)
        Me.Tab_Allgemein.Controls.Add(Me.l_plus_gespraech)
        Me.Tab_Allgemein.Controls.Add(Me.label_wiedergabe)
        Me.Tab_Allgemein.Controls.Add(Me.TrackBar_wiedergabe)
        Me.Tab_Allgemein.Controls.Add(Me.l_minus_wiedergabe)
        Me.Tab_Allgemein.Controls.Add(Me.l_plus_wiedergabe)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.Ruftonauswahl.Controls.Add(Me.Label_asklein)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_asruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr1)
        Me.Ruftonauswahl.Controls.Add(Me.Label_sub1)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton1)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr5)
        Me.Ruftonauswahl.Controls.Add(Me.Label_asgroß)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_as2ruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr2)
        Me.Ruftonauswahl.Controls.Add(Me.Label_sub2)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton2)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr6)
        Me.Ruftonauswahl.Controls.Add(Me.Label_internruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_intruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr3)
        Me.Ruftonauswahl.Controls.Add(Me.Label1_sub3)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton3)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr7)
        Me.Ruftonauswahl.Controls.Add(Me.Label_etagenruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_ertruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr4)
        Me.Ruftonauswahl.Controls.Add(Me.Label_sub4)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_subrufton4)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr8)
        Me.Ruftonauswahl.Controls.Add(Me.Label13)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_grenzas)
        Me.Tab_VideoAllgemein.Controls.Add(Me.GroupBox_videoeffekte)
        Me.Tab_VideoAllgemein.Controls.Add(Me.groupbox_einbaurichtung)
        Me.Tab_VideoAllgemein.Controls.Add(Me.l_bildverzoegerung)
        Me.Tab_VideoAllgemein.Controls.Add(Me.cbox_bildverzoegerung)
        Me.Tab_VideoAllgemein.Controls.Add(Me.l_bildabschalt)
        Me.Tab_VideoAllgemein.Controls.Add(Me.cbox_bildabschalt)
        Me.Tab_VideoAllgemein.Controls.Add(Me.l_sprache)
        Me.Tab_VideoAllgemein.Controls.Add(Me.cbox_sprache)
        Me.Tab_VideoAllgemein.Controls.Add(Me.l_grenz_video_as)
        Me.Tab_VideoAllgemein.Controls.Add(Me.cbox_grenz_vas)
        Me.Tab_VideoAllgemein.Controls.Add(Me.cb_bildmemo)
        Me.Tab_VideoAllgemein.Controls.Add(Me.cb_menu_tueroffnung)
        Me.Tab_VideoAllgemein.Controls.Add(Me.cb_menu_etagentueroeffnung)
        Me.GroupBox_videoeffekte.Controls.Add(Me.l_farbton)
        Me.GroupBox_videoeffekte.Controls.Add(Me.TrackBar_Farbton)
        Me.GroupBox_videoeffekte.Controls.Add(Me.l_helligkeit)
        Me.GroupBox_videoeffekte.Controls.Add(Me.TrackBar_Helligkeit)
        Me.GroupBox_videoeffekte.Controls.Add(Me.l_kontrast)
        Me.GroupBox_videoeffekte.Controls.Add(Me.TrackBar_Kontrast)
        Me.groupbox_einbaurichtung.Controls.Add(Me.rb_einbau_horizontal)
        Me.groupbox_einbaurichtung.Controls.Add(Me.rb_einbau_vertikal)
        Me.Tab_Videostationen.Controls.Add(Me.l_anzahl_v)
        Me.Tab_Videostationen.Controls.Add(Me.cbox_video_anzahl)
        Me.Tab_Videostationen.Controls.Add(Me.l_zeile1_v)
        Me.Tab_Videostationen.Controls.Add(Me.l_zeile2_v)
        Me.Tab_Videostationen.Controls.Add(Me.l_zeile3_v)
        Me.Tab_Videostationen.Controls.Add(Me.l_as_adresse)
        Me.Tab_Videostationen.Controls.Add(Me.l_typ)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_1)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_2)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_3)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_4)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_5)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_6)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_7)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_8)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_9)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_10)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_11)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_12)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_13)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_14)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_15)
        Me.Tab_Videostationen.Controls.Add(Me.data_video_16)
        Me.Tab_Internrufe.Controls.Add(Me.l_anzahl_i)
        Me.Tab_Internrufe.Controls.Add(Me.cbox_internruf_anzahl)
        Me.Tab_Internrufe.Controls.Add(Me.l_zeile1_i)
        Me.Tab_Internrufe.Controls.Add(Me.l_zeile2_i)
        Me.Tab_Internrufe.Controls.Add(Me.l_zeile3_i)
        Me.Tab_Internrufe.Controls.Add(Me.l_seriennummer)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field1)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field2)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field3)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field4)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field5)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field6)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field7)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field8)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field9)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field10)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field11)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field12)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field13)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field14)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field15)
        Me.Tab_Internrufe.Controls.Add(Me.TkisV_Internruf_data_field16)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.l_anzahl_s)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.cbox_steuerung_anzahl)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.l_zeile1_s)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.l_zeile2_s)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.l_zeile3_s)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.l_steuerfunktion_s)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field1)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field2)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field3)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field4)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field5)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field6)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field7)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field8)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field9)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field10)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field11)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field12)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field13)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field14)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field15)
        Me.Tab_Steuerfunktionen.Controls.Add(Me.TkisV_Steuerung_data_field16)
        Me.Tab_Rufumleitungen.Controls.Add(Me.l_anzahl_r)
        Me.Tab_Rufumleitungen.Controls.Add(Me.cbox_rufumleitung_anzahl)
        Me.Tab_Rufumleitungen.Controls.Add(Me.l_zeile1_r)
        Me.Tab_Rufumleitungen.Controls.Add(Me.l_zeile2_r)
        Me.Tab_Rufumleitungen.Controls.Add(Me.l_zeile3_r)
        Me.Tab_Rufumleitungen.Controls.Add(Me.l_seriennummer_r)
        Me.Tab_Rufumleitungen.Controls.Add(Me.TkisV_Rufumleitung_data_field1)
        Me.Tab_Rufumleitungen.Controls.Add(Me.TkisV_Rufumleitung_data_field2)
        Me.Tab_Rufumleitungen.Controls.Add(Me.TkisV_Rufumleitung_data_field3)
        Me.Tab_Rufumleitungen.Controls.Add(Me.TkisV_Rufumleitung_data_field4)
        '
        'dialog_e60
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 730)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "dialog_e60"
        Me.Text = "dialog_e60"
        Me.Tab_Allgemein.ResumeLayout(False)
        Me.Tab_Allgemein.PerformLayout()
        Me.Tab_VideoAllgemein.ResumeLayout(False)
        Me.Tab_VideoAllgemein.PerformLayout()
        Me.Tab_Videostationen.ResumeLayout(False)
        Me.Tab_Videostationen.PerformLayout()
        Me.Tab_Internrufe.ResumeLayout(False)
        Me.Tab_Internrufe.PerformLayout()
        Me.Tab_Steuerfunktionen.ResumeLayout(False)
        Me.Tab_Steuerfunktionen.PerformLayout()
        Me.Tab_Rufumleitungen.ResumeLayout(False)
        Me.Tab_Rufumleitungen.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.Ruftonauswahl.ResumeLayout(False)
        Me.Ruftonauswahl.PerformLayout()
        Me.TrackBar_rufton.ResumeLayout(False)
        Me.TrackBar_rufton.PerformLayout()
        Me.TrackBar_gespraech.ResumeLayout(False)
        Me.TrackBar_gespraech.PerformLayout()
        Me.TrackBar_wiedergabe.ResumeLayout(False)
        Me.TrackBar_wiedergabe.PerformLayout()
        Me.GroupBox_videoeffekte.ResumeLayout(False)
        Me.GroupBox_videoeffekte.PerformLayout()
        Me.TrackBar_Farbton.ResumeLayout(False)
        Me.TrackBar_Farbton.PerformLayout()
        Me.TrackBar_Helligkeit.ResumeLayout(False)
        Me.TrackBar_Helligkeit.PerformLayout()
        Me.TrackBar_Kontrast.ResumeLayout(False)
        Me.TrackBar_Kontrast.PerformLayout()
        Me.groupbox_einbaurichtung.ResumeLayout(False)
        Me.groupbox_einbaurichtung.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
