<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tLeser_M
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabtLeser = New System.Windows.Forms.TabControl
        Me.TabGrundeinstellungen = New System.Windows.Forms.TabPage
        Me.b_kopieren_za = New System.Windows.Forms.Button
        Me.gb_version = New System.Windows.Forms.GroupBox
        Me.l_hardware = New System.Windows.Forms.Label
        Me.l_software = New System.Windows.Forms.Label
        Me.cb_akustische_signalisierung = New System.Windows.Forms.CheckBox
        Me.cb_tueroeffnerrelais = New System.Windows.Forms.CheckBox
        Me.b_read_keym = New System.Windows.Forms.Button
        Me.cb_ohne_bus = New System.Windows.Forms.CheckBox
        Me.cb_Programmiersperre = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.b_zuordnung = New System.Windows.Forms.Button
        Me.cb_extern = New System.Windows.Forms.CheckBox
        Me.tb_key_bez = New System.Windows.Forms.TextBox
        Me.b_delete_pkey = New System.Windows.Forms.Button
        Me.b_add_pkey = New System.Windows.Forms.Button
        Me.cb_funktion = New System.Windows.Forms.ComboBox
        Me.b_sort_alph = New System.Windows.Forms.Button
        Me.b_sort_no = New System.Windows.Forms.Button
        Me.b_delete = New System.Windows.Forms.Button
        Me.b_add = New System.Windows.Forms.Button
        Me.lb_a_key = New System.Windows.Forms.ListBox
        Me.lb_n_key = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cb_rdauer = New System.Windows.Forms.ComboBox
        Me.cbox_as = New CymeLin.as_combobox
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabErweiterungen = New System.Windows.Forms.TabPage
        Me.gb_sabotage = New System.Windows.Forms.GroupBox
        Me.cb_sabotagealarm = New System.Windows.Forms.CheckBox
        Me.tb_sfk_sabotage = New CymeLin.steuerfunktion
        Me.l_sabotage = New System.Windows.Forms.Label
        Me.l_mastercode = New System.Windows.Forms.Label
        Me.cb_programmiermodus = New System.Windows.Forms.CheckBox
        Me.l_mastertransponder = New System.Windows.Forms.Label
        Me.b_protokoll4 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.b_protokoll3 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.b_protokoll2 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.b_protokoll1 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.tb_mastercode = New CymeLin.seriennummer
        Me.tb_mastertransponder = New CymeLin.hexfield
        Me.tb_freiesprotokoll_4 = New CymeLin.hexfield
        Me.tb_freiesprotokoll_3 = New CymeLin.hexfield
        Me.tb_freiesprotokoll_2 = New CymeLin.hexfield
        Me.tb_freiesprotokoll_1 = New CymeLin.hexfield
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabtLeser.SuspendLayout()
        Me.TabGrundeinstellungen.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.TabErweiterungen.SuspendLayout()
        Me.gb_sabotage.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabtLeser
        '
        Me.TabtLeser.Controls.Add(Me.TabGrundeinstellungen)
        Me.TabtLeser.Controls.Add(Me.TabErweiterungen)
        Me.TabtLeser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabtLeser.Location = New System.Drawing.Point(0, 0)
        Me.TabtLeser.Name = "TabtLeser"
        Me.TabtLeser.SelectedIndex = 0
        Me.TabtLeser.Size = New System.Drawing.Size(853, 718)
        Me.TabtLeser.TabIndex = 0
        '
        'TabGrundeinstellungen
        '
        Me.TabGrundeinstellungen.AutoScroll = True
        Me.TabGrundeinstellungen.BackColor = System.Drawing.SystemColors.Control
        Me.TabGrundeinstellungen.Controls.Add(Me.b_kopieren_za)
        Me.TabGrundeinstellungen.Controls.Add(Me.gb_version)
        Me.TabGrundeinstellungen.Controls.Add(Me.cb_akustische_signalisierung)
        Me.TabGrundeinstellungen.Controls.Add(Me.cb_tueroeffnerrelais)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_read_keym)
        Me.TabGrundeinstellungen.Controls.Add(Me.cb_ohne_bus)
        Me.TabGrundeinstellungen.Controls.Add(Me.cb_Programmiersperre)
        Me.TabGrundeinstellungen.Controls.Add(Me.Label3)
        Me.TabGrundeinstellungen.Controls.Add(Me.Label2)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_zuordnung)
        Me.TabGrundeinstellungen.Controls.Add(Me.cb_extern)
        Me.TabGrundeinstellungen.Controls.Add(Me.tb_key_bez)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_delete_pkey)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_add_pkey)
        Me.TabGrundeinstellungen.Controls.Add(Me.cb_funktion)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_sort_alph)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_sort_no)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_delete)
        Me.TabGrundeinstellungen.Controls.Add(Me.b_add)
        Me.TabGrundeinstellungen.Controls.Add(Me.lb_a_key)
        Me.TabGrundeinstellungen.Controls.Add(Me.lb_n_key)
        Me.TabGrundeinstellungen.Controls.Add(Me.Label7)
        Me.TabGrundeinstellungen.Controls.Add(Me.cb_rdauer)
        Me.TabGrundeinstellungen.Controls.Add(Me.cbox_as)
        Me.TabGrundeinstellungen.Controls.Add(Me.tb_bemerkung)
        Me.TabGrundeinstellungen.Controls.Add(Me.Label8)
        Me.TabGrundeinstellungen.Controls.Add(Me.Label1)
        Me.TabGrundeinstellungen.Controls.Add(Me.tb_bezeichnung)
        Me.TabGrundeinstellungen.Controls.Add(Me.Label6)
        Me.TabGrundeinstellungen.Location = New System.Drawing.Point(4, 22)
        Me.TabGrundeinstellungen.Name = "TabGrundeinstellungen"
        Me.TabGrundeinstellungen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGrundeinstellungen.Size = New System.Drawing.Size(845, 692)
        Me.TabGrundeinstellungen.TabIndex = 0
        Me.TabGrundeinstellungen.Text = "Grundeinstellungen"
        '
        'b_kopieren_za
        '
        Me.b_kopieren_za.Location = New System.Drawing.Point(213, 387)
        Me.b_kopieren_za.Name = "b_kopieren_za"
        Me.b_kopieren_za.Size = New System.Drawing.Size(196, 50)
        Me.b_kopieren_za.TabIndex = 130
        Me.b_kopieren_za.Text = "Markierte Schlüssel in Zwischenablage kopieren"
        Me.b_kopieren_za.UseVisualStyleBackColor = True
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(606, 26)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 129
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
        'cb_akustische_signalisierung
        '
        Me.cb_akustische_signalisierung.AutoSize = True
        Me.cb_akustische_signalisierung.Location = New System.Drawing.Point(45, 184)
        Me.cb_akustische_signalisierung.Name = "cb_akustische_signalisierung"
        Me.cb_akustische_signalisierung.Size = New System.Drawing.Size(146, 17)
        Me.cb_akustische_signalisierung.TabIndex = 128
        Me.cb_akustische_signalisierung.Text = "Akustische Signalisierung"
        Me.cb_akustische_signalisierung.UseVisualStyleBackColor = True
        '
        'cb_tueroeffnerrelais
        '
        Me.cb_tueroeffnerrelais.AutoSize = True
        Me.cb_tueroeffnerrelais.Location = New System.Drawing.Point(45, 112)
        Me.cb_tueroeffnerrelais.Name = "cb_tueroeffnerrelais"
        Me.cb_tueroeffnerrelais.Size = New System.Drawing.Size(239, 17)
        Me.cb_tueroeffnerrelais.TabIndex = 127
        Me.cb_tueroeffnerrelais.Text = "Türöffnerrelais bei Türöffnerprotokoll schalten"
        Me.cb_tueroeffnerrelais.UseVisualStyleBackColor = True
        '
        'b_read_keym
        '
        Me.b_read_keym.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_read_keym.Location = New System.Drawing.Point(45, 499)
        Me.b_read_keym.Name = "b_read_keym"
        Me.b_read_keym.Size = New System.Drawing.Size(147, 50)
        Me.b_read_keym.TabIndex = 126
        Me.b_read_keym.Text = "Einlesen von Schlüsseln starten"
        Me.b_read_keym.UseVisualStyleBackColor = True
        '
        'cb_ohne_bus
        '
        Me.cb_ohne_bus.AutoSize = True
        Me.cb_ohne_bus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_ohne_bus.Location = New System.Drawing.Point(45, 161)
        Me.cb_ohne_bus.Name = "cb_ohne_bus"
        Me.cb_ohne_bus.Size = New System.Drawing.Size(131, 17)
        Me.cb_ohne_bus.TabIndex = 125
        Me.cb_ohne_bus.Text = "Betrieb ohne OBDAVIO:Bus"
        Me.cb_ohne_bus.UseVisualStyleBackColor = True
        '
        'cb_Programmiersperre
        '
        Me.cb_Programmiersperre.AutoSize = True
        Me.cb_Programmiersperre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_Programmiersperre.Location = New System.Drawing.Point(45, 138)
        Me.cb_Programmiersperre.Name = "cb_Programmiersperre"
        Me.cb_Programmiersperre.Size = New System.Drawing.Size(130, 17)
        Me.cb_Programmiersperre.TabIndex = 124
        Me.cb_Programmiersperre.Text = "Programmiersperre ein"
        Me.cb_Programmiersperre.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(426, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Schlüssel des Lesers:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(42, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Verfügbare Schlüssel:"
        '
        'b_zuordnung
        '
        Me.b_zuordnung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_zuordnung.Location = New System.Drawing.Point(45, 611)
        Me.b_zuordnung.Name = "b_zuordnung"
        Me.b_zuordnung.Size = New System.Drawing.Size(147, 50)
        Me.b_zuordnung.TabIndex = 121
        Me.b_zuordnung.Text = "Zuordnung anzeigen"
        Me.b_zuordnung.UseVisualStyleBackColor = True
        '
        'cb_extern
        '
        Me.cb_extern.AutoSize = True
        Me.cb_extern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_extern.Location = New System.Drawing.Point(679, 108)
        Me.cb_extern.Name = "cb_extern"
        Me.cb_extern.Size = New System.Drawing.Size(116, 17)
        Me.cb_extern.TabIndex = 120
        Me.cb_extern.Text = "Zentralmodus aktiv"
        Me.cb_extern.UseVisualStyleBackColor = True
        Me.cb_extern.Visible = False
        '
        'tb_key_bez
        '
        Me.tb_key_bez.Location = New System.Drawing.Point(429, 470)
        Me.tb_key_bez.MaxLength = 20
        Me.tb_key_bez.Name = "tb_key_bez"
        Me.tb_key_bez.Size = New System.Drawing.Size(147, 20)
        Me.tb_key_bez.TabIndex = 119
        Me.tb_key_bez.Visible = False
        '
        'b_delete_pkey
        '
        Me.b_delete_pkey.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_delete_pkey.Location = New System.Drawing.Point(45, 555)
        Me.b_delete_pkey.Name = "b_delete_pkey"
        Me.b_delete_pkey.Size = New System.Drawing.Size(147, 50)
        Me.b_delete_pkey.TabIndex = 117
        Me.b_delete_pkey.Text = "Schlüssel aus dem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Projekt löschen"
        Me.b_delete_pkey.UseVisualStyleBackColor = True
        '
        'b_add_pkey
        '
        Me.b_add_pkey.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_add_pkey.Location = New System.Drawing.Point(45, 443)
        Me.b_add_pkey.Name = "b_add_pkey"
        Me.b_add_pkey.Size = New System.Drawing.Size(147, 50)
        Me.b_add_pkey.TabIndex = 116
        Me.b_add_pkey.Text = "Schlüssel dem Projekt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hinzufügen"
        Me.b_add_pkey.UseVisualStyleBackColor = True
        '
        'cb_funktion
        '
        Me.cb_funktion.DropDownWidth = 300
        Me.cb_funktion.FormattingEnabled = True
        Me.cb_funktion.Items.AddRange(New Object() {"Türöffner mit AS-Adresse", "Steuerfunktion 1 mit eigener Seriennummer", "Freies Protokoll 1", "Freies Protokoll 2", "Freies Protokoll 3", "Freies Protokoll 4", "Steuerfunktion 71", "Steuerfunktion 72", "Steuerfunktion 73", "Steuerfunktion 74", "Steuerfunktion 75", "Steuerfunktion 76", "Steuerfunktion 77", "Steuerfunktion 78", "Steuerfunktion 79", "Steuerfunktion 80"})
        Me.cb_funktion.Location = New System.Drawing.Point(429, 443)
        Me.cb_funktion.Name = "cb_funktion"
        Me.cb_funktion.Size = New System.Drawing.Size(147, 21)
        Me.cb_funktion.TabIndex = 118
        Me.cb_funktion.Visible = False
        '
        'b_sort_alph
        '
        Me.b_sort_alph.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_sort_alph.Location = New System.Drawing.Point(213, 358)
        Me.b_sort_alph.Name = "b_sort_alph"
        Me.b_sort_alph.Size = New System.Drawing.Size(196, 23)
        Me.b_sort_alph.TabIndex = 115
        Me.b_sort_alph.Text = "Sortierung nach Bezeichnung"
        Me.b_sort_alph.UseVisualStyleBackColor = True
        '
        'b_sort_no
        '
        Me.b_sort_no.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_sort_no.Location = New System.Drawing.Point(213, 327)
        Me.b_sort_no.Name = "b_sort_no"
        Me.b_sort_no.Size = New System.Drawing.Size(196, 23)
        Me.b_sort_no.TabIndex = 114
        Me.b_sort_no.Text = "Sortierung nach Schlüsselnummer"
        Me.b_sort_no.UseVisualStyleBackColor = True
        '
        'b_delete
        '
        Me.b_delete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_delete.Location = New System.Drawing.Point(213, 283)
        Me.b_delete.Name = "b_delete"
        Me.b_delete.Size = New System.Drawing.Size(196, 23)
        Me.b_delete.TabIndex = 113
        Me.b_delete.Text = "< < < Entfernen"
        Me.b_delete.UseVisualStyleBackColor = True
        '
        'b_add
        '
        Me.b_add.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_add.Location = New System.Drawing.Point(213, 254)
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(196, 23)
        Me.b_add.TabIndex = 112
        Me.b_add.Text = "> > > Hinzufügen"
        Me.b_add.UseVisualStyleBackColor = True
        '
        'lb_a_key
        '
        Me.lb_a_key.FormattingEnabled = True
        Me.lb_a_key.Location = New System.Drawing.Point(429, 238)
        Me.lb_a_key.Name = "lb_a_key"
        Me.lb_a_key.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lb_a_key.Size = New System.Drawing.Size(147, 199)
        Me.lb_a_key.Sorted = True
        Me.lb_a_key.TabIndex = 111
        '
        'lb_n_key
        '
        Me.lb_n_key.FormattingEnabled = True
        Me.lb_n_key.Location = New System.Drawing.Point(45, 238)
        Me.lb_n_key.Name = "lb_n_key"
        Me.lb_n_key.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lb_n_key.Size = New System.Drawing.Size(147, 199)
        Me.lb_n_key.Sorted = True
        Me.lb_n_key.TabIndex = 110
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(42, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "Relaisschaltzeit:"
        '
        'cb_rdauer
        '
        Me.cb_rdauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_rdauer.FormattingEnabled = True
        Me.cb_rdauer.Location = New System.Drawing.Point(167, 84)
        Me.cb_rdauer.Name = "cb_rdauer"
        Me.cb_rdauer.Size = New System.Drawing.Size(121, 21)
        Me.cb_rdauer.TabIndex = 105
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(167, 56)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 104
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(396, 27)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 98)
        Me.tb_bemerkung.TabIndex = 102
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(312, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "Bemerkung:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(42, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "AS Adresse:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(127, 27)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 107
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(42, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "Bezeichnung:"
        '
        'TabErweiterungen
        '
        Me.TabErweiterungen.AutoScroll = True
        Me.TabErweiterungen.BackColor = System.Drawing.SystemColors.Control
        Me.TabErweiterungen.Controls.Add(Me.gb_sabotage)
        Me.TabErweiterungen.Controls.Add(Me.l_mastercode)
        Me.TabErweiterungen.Controls.Add(Me.cb_programmiermodus)
        Me.TabErweiterungen.Controls.Add(Me.l_mastertransponder)
        Me.TabErweiterungen.Controls.Add(Me.b_protokoll4)
        Me.TabErweiterungen.Controls.Add(Me.Label10)
        Me.TabErweiterungen.Controls.Add(Me.b_protokoll3)
        Me.TabErweiterungen.Controls.Add(Me.Label9)
        Me.TabErweiterungen.Controls.Add(Me.b_protokoll2)
        Me.TabErweiterungen.Controls.Add(Me.Label5)
        Me.TabErweiterungen.Controls.Add(Me.b_protokoll1)
        Me.TabErweiterungen.Controls.Add(Me.Label4)
        Me.TabErweiterungen.Controls.Add(Me.tb_mastercode)
        Me.TabErweiterungen.Controls.Add(Me.tb_mastertransponder)
        Me.TabErweiterungen.Controls.Add(Me.tb_freiesprotokoll_4)
        Me.TabErweiterungen.Controls.Add(Me.tb_freiesprotokoll_3)
        Me.TabErweiterungen.Controls.Add(Me.tb_freiesprotokoll_2)
        Me.TabErweiterungen.Controls.Add(Me.tb_freiesprotokoll_1)
        Me.TabErweiterungen.Location = New System.Drawing.Point(4, 22)
        Me.TabErweiterungen.Name = "TabErweiterungen"
        Me.TabErweiterungen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabErweiterungen.Size = New System.Drawing.Size(845, 692)
        Me.TabErweiterungen.TabIndex = 1
        Me.TabErweiterungen.Text = "erweiterte Einstellungen"
        '
        'gb_sabotage
        '
        Me.gb_sabotage.Controls.Add(Me.cb_sabotagealarm)
        Me.gb_sabotage.Controls.Add(Me.tb_sfk_sabotage)
        Me.gb_sabotage.Controls.Add(Me.l_sabotage)
        Me.gb_sabotage.Location = New System.Drawing.Point(61, 327)
        Me.gb_sabotage.Name = "gb_sabotage"
        Me.gb_sabotage.Size = New System.Drawing.Size(280, 87)
        Me.gb_sabotage.TabIndex = 45
        Me.gb_sabotage.TabStop = False
        '
        'cb_sabotagealarm
        '
        Me.cb_sabotagealarm.AutoSize = True
        Me.cb_sabotagealarm.Location = New System.Drawing.Point(17, 19)
        Me.cb_sabotagealarm.Name = "cb_sabotagealarm"
        Me.cb_sabotagealarm.Size = New System.Drawing.Size(101, 17)
        Me.cb_sabotagealarm.TabIndex = 44
        Me.cb_sabotagealarm.Text = "Sabotage-Alarm"
        Me.cb_sabotagealarm.UseVisualStyleBackColor = True
        '
        'tb_sfk_sabotage
        '
        Me.tb_sfk_sabotage.Enabled = False
        Me.tb_sfk_sabotage.Location = New System.Drawing.Point(202, 49)
        Me.tb_sfk_sabotage.MaxLength = 3
        Me.tb_sfk_sabotage.Name = "tb_sfk_sabotage"
        Me.tb_sfk_sabotage.Size = New System.Drawing.Size(49, 20)
        Me.tb_sfk_sabotage.TabIndex = 36
        '
        'l_sabotage
        '
        Me.l_sabotage.AutoSize = True
        Me.l_sabotage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_sabotage.Location = New System.Drawing.Point(14, 52)
        Me.l_sabotage.Name = "l_sabotage"
        Me.l_sabotage.Size = New System.Drawing.Size(171, 13)
        Me.l_sabotage.TabIndex = 38
        Me.l_sabotage.Text = "Steuerfunktion bei Sabotage-Alarm"
        '
        'l_mastercode
        '
        Me.l_mastercode.AutoSize = True
        Me.l_mastercode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_mastercode.Location = New System.Drawing.Point(58, 288)
        Me.l_mastercode.Name = "l_mastercode"
        Me.l_mastercode.Size = New System.Drawing.Size(63, 13)
        Me.l_mastercode.TabIndex = 42
        Me.l_mastercode.Text = "Mastercode"
        '
        'cb_programmiermodus
        '
        Me.cb_programmiermodus.AutoSize = True
        Me.cb_programmiermodus.Location = New System.Drawing.Point(61, 437)
        Me.cb_programmiermodus.Name = "cb_programmiermodus"
        Me.cb_programmiermodus.Size = New System.Drawing.Size(284, 17)
        Me.cb_programmiermodus.TabIndex = 41
        Me.cb_programmiermodus.Text = "Einleitung des Programmiermodus nur über Steuergerät"
        Me.cb_programmiermodus.UseVisualStyleBackColor = True
        '
        'l_mastertransponder
        '
        Me.l_mastertransponder.AutoSize = True
        Me.l_mastertransponder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_mastertransponder.Location = New System.Drawing.Point(58, 252)
        Me.l_mastertransponder.Name = "l_mastertransponder"
        Me.l_mastertransponder.Size = New System.Drawing.Size(95, 13)
        Me.l_mastertransponder.TabIndex = 40
        Me.l_mastertransponder.Text = "Mastertransponder"
        '
        'b_protokoll4
        '
        Me.b_protokoll4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll4.Location = New System.Drawing.Point(278, 180)
        Me.b_protokoll4.Name = "b_protokoll4"
        Me.b_protokoll4.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll4.TabIndex = 34
        Me.b_protokoll4.Text = "Protokoll 4 eingeben"
        Me.b_protokoll4.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(58, 187)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Freies Protokoll 4:"
        '
        'b_protokoll3
        '
        Me.b_protokoll3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll3.Location = New System.Drawing.Point(278, 141)
        Me.b_protokoll3.Name = "b_protokoll3"
        Me.b_protokoll3.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll3.TabIndex = 31
        Me.b_protokoll3.Text = "Protokoll 3 eingeben"
        Me.b_protokoll3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(58, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Freies Protokoll 3:"
        '
        'b_protokoll2
        '
        Me.b_protokoll2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll2.Location = New System.Drawing.Point(278, 99)
        Me.b_protokoll2.Name = "b_protokoll2"
        Me.b_protokoll2.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll2.TabIndex = 28
        Me.b_protokoll2.Text = "Protokoll 2 eingeben"
        Me.b_protokoll2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(58, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Freies Protokoll 2:"
        '
        'b_protokoll1
        '
        Me.b_protokoll1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll1.Location = New System.Drawing.Point(278, 58)
        Me.b_protokoll1.Name = "b_protokoll1"
        Me.b_protokoll1.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll1.TabIndex = 25
        Me.b_protokoll1.Text = "Protokoll 1 eingeben"
        Me.b_protokoll1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(58, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Freies Protokoll 1:"
        '
        'tb_mastercode
        '
        Me.tb_mastercode.AllowDrop = True
        Me.tb_mastercode.Location = New System.Drawing.Point(173, 285)
        Me.tb_mastercode.MaxLength = 7
        Me.tb_mastercode.Name = "tb_mastercode"
        Me.tb_mastercode.Size = New System.Drawing.Size(100, 20)
        Me.tb_mastercode.TabIndex = 43
        '
        'tb_mastertransponder
        '
        Me.tb_mastertransponder.Location = New System.Drawing.Point(173, 249)
        Me.tb_mastertransponder.MaxLength = 8
        Me.tb_mastertransponder.Name = "tb_mastertransponder"
        Me.tb_mastertransponder.Size = New System.Drawing.Size(100, 20)
        Me.tb_mastertransponder.TabIndex = 39
        '
        'tb_freiesprotokoll_4
        '
        Me.tb_freiesprotokoll_4.Location = New System.Drawing.Point(155, 184)
        Me.tb_freiesprotokoll_4.MaxLength = 8
        Me.tb_freiesprotokoll_4.Name = "tb_freiesprotokoll_4"
        Me.tb_freiesprotokoll_4.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_4.TabIndex = 35
        '
        'tb_freiesprotokoll_3
        '
        Me.tb_freiesprotokoll_3.Location = New System.Drawing.Point(155, 145)
        Me.tb_freiesprotokoll_3.MaxLength = 8
        Me.tb_freiesprotokoll_3.Name = "tb_freiesprotokoll_3"
        Me.tb_freiesprotokoll_3.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_3.TabIndex = 32
        '
        'tb_freiesprotokoll_2
        '
        Me.tb_freiesprotokoll_2.Location = New System.Drawing.Point(155, 103)
        Me.tb_freiesprotokoll_2.MaxLength = 8
        Me.tb_freiesprotokoll_2.Name = "tb_freiesprotokoll_2"
        Me.tb_freiesprotokoll_2.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_2.TabIndex = 29
        '
        'tb_freiesprotokoll_1
        '
        Me.tb_freiesprotokoll_1.Location = New System.Drawing.Point(155, 62)
        Me.tb_freiesprotokoll_1.MaxLength = 8
        Me.tb_freiesprotokoll_1.Name = "tb_freiesprotokoll_1"
        Me.tb_freiesprotokoll_1.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll_1.TabIndex = 26
        '
        'dialog_tLeser_M
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 718)
        Me.Controls.Add(Me.TabtLeser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_tLeser_M"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_tLeser_M"
        Me.TabtLeser.ResumeLayout(False)
        Me.TabGrundeinstellungen.ResumeLayout(False)
        Me.TabGrundeinstellungen.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.TabErweiterungen.ResumeLayout(False)
        Me.TabErweiterungen.PerformLayout()
        Me.gb_sabotage.ResumeLayout(False)
        Me.gb_sabotage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabtLeser As System.Windows.Forms.TabControl
    Friend WithEvents TabGrundeinstellungen As System.Windows.Forms.TabPage
    Friend WithEvents TabErweiterungen As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_zuordnung As System.Windows.Forms.Button
    Friend WithEvents cb_extern As System.Windows.Forms.CheckBox
    Friend WithEvents tb_key_bez As System.Windows.Forms.TextBox
    Friend WithEvents b_delete_pkey As System.Windows.Forms.Button
    Friend WithEvents b_add_pkey As System.Windows.Forms.Button
    Friend WithEvents cb_funktion As System.Windows.Forms.ComboBox
    Friend WithEvents b_sort_alph As System.Windows.Forms.Button
    Friend WithEvents b_sort_no As System.Windows.Forms.Button
    Friend WithEvents b_delete As System.Windows.Forms.Button
    Friend WithEvents b_add As System.Windows.Forms.Button
    Friend WithEvents lb_a_key As System.Windows.Forms.ListBox
    Friend WithEvents lb_n_key As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cb_rdauer As System.Windows.Forms.ComboBox
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents cb_ohne_bus As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Programmiersperre As System.Windows.Forms.CheckBox
    Friend WithEvents b_protokoll2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tb_freiesprotokoll_2 As CymeLin.hexfield
    Friend WithEvents b_protokoll1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_freiesprotokoll_1 As CymeLin.hexfield
    Friend WithEvents b_protokoll4 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tb_freiesprotokoll_4 As CymeLin.hexfield
    Friend WithEvents b_protokoll3 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tb_freiesprotokoll_3 As CymeLin.hexfield
    Friend WithEvents l_sabotage As System.Windows.Forms.Label
    Friend WithEvents tb_sfk_sabotage As CymeLin.steuerfunktion
    Friend WithEvents l_mastertransponder As System.Windows.Forms.Label
    Friend WithEvents tb_mastertransponder As CymeLin.hexfield
    Friend WithEvents b_read_keym As System.Windows.Forms.Button
    Friend WithEvents cb_tueroeffnerrelais As System.Windows.Forms.CheckBox
    Friend WithEvents cb_akustische_signalisierung As System.Windows.Forms.CheckBox
    Friend WithEvents cb_programmiermodus As System.Windows.Forms.CheckBox
    Friend WithEvents tb_mastercode As CymeLin.seriennummer
    Friend WithEvents l_mastercode As System.Windows.Forms.Label
    Friend WithEvents cb_sabotagealarm As System.Windows.Forms.CheckBox
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents gb_sabotage As System.Windows.Forms.GroupBox
    Friend WithEvents b_kopieren_za As System.Windows.Forms.Button
End Class
