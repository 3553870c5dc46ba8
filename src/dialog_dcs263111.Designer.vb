<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_dcs263111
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
        Me.components = New System.ComponentModel.Container()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ProgramHintLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cb_geraetepar2 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar3 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar4 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar6 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar7 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar1 = New System.Windows.Forms.CheckBox()
        Me.cbox_rufton = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cb_as_sperre = New System.Windows.Forms.CheckBox()
        Me.cbox_sprechzeit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbox_tuerbereit = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.SwVersionLabel4 = New System.Windows.Forms.Label()
        Me.SwVersionLabel3 = New System.Windows.Forms.Label()
        Me.SwVersionLabel2 = New System.Windows.Forms.Label()
        Me.SwVersionLabel1 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cb_modul4 = New System.Windows.Forms.ComboBox()
        Me.cb_modul3 = New System.Windows.Forms.ComboBox()
        Me.cb_modul2 = New System.Windows.Forms.ComboBox()
        Me.cb_modul1 = New System.Windows.Forms.ComboBox()
        Me.b_ModuleSuchen = New System.Windows.Forms.Button()
        Me.SP_modulsuche = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cbox_as = New CymeLin.as_combobox()
        Me.l_tastenzahl1 = New System.Windows.Forms.Label()
        Me.l_tastenzahl2 = New System.Windows.Forms.Label()
        Me.l_tastenzahl3 = New System.Windows.Forms.Label()
        Me.l_tastenzahl4 = New System.Windows.Forms.Label()
        Me.gb_version.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(607, 35)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 132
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
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(327, 183)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        Me.tb_bemerkung.TabIndex = 127
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(324, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(119, 32)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 108
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(34, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 107
        Me.Label6.Text = "Bezeichnung:"
        '
        'ProgramHintLabel
        '
        Me.ProgramHintLabel.AutoSize = True
        Me.ProgramHintLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgramHintLabel.Location = New System.Drawing.Point(37, 301)
        Me.ProgramHintLabel.Name = "ProgramHintLabel"
        Me.ProgramHintLabel.Size = New System.Drawing.Size(229, 13)
        Me.ProgramHintLabel.TabIndex = 125
        Me.ProgramHintLabel.Text = "Klicken Sie auf die zu programmierende Taste!!"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(180, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 200)
        Me.Panel1.TabIndex = 113
        '
        'cb_geraetepar2
        '
        Me.cb_geraetepar2.AutoSize = True
        Me.cb_geraetepar2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar2.Location = New System.Drawing.Point(595, 160)
        Me.cb_geraetepar2.Name = "cb_geraetepar2"
        Me.cb_geraetepar2.Size = New System.Drawing.Size(218, 17)
        Me.cb_geraetepar2.TabIndex = 123
        Me.cb_geraetepar2.Text = "Poweraufschaltung bei Türöffnerfunktion"
        Me.cb_geraetepar2.UseVisualStyleBackColor = True
        Me.cb_geraetepar2.Visible = False
        '
        'cb_geraetepar3
        '
        Me.cb_geraetepar3.AutoSize = True
        Me.cb_geraetepar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar3.Location = New System.Drawing.Point(327, 67)
        Me.cb_geraetepar3.Name = "cb_geraetepar3"
        Me.cb_geraetepar3.Size = New System.Drawing.Size(164, 17)
        Me.cb_geraetepar3.TabIndex = 122
        Me.cb_geraetepar3.Text = "Lichtschaltfunktion aktivieren"
        Me.cb_geraetepar3.UseVisualStyleBackColor = True
        '
        'cb_geraetepar4
        '
        Me.cb_geraetepar4.AutoSize = True
        Me.cb_geraetepar4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar4.Location = New System.Drawing.Point(595, 184)
        Me.cb_geraetepar4.Name = "cb_geraetepar4"
        Me.cb_geraetepar4.Size = New System.Drawing.Size(224, 17)
        Me.cb_geraetepar4.TabIndex = 121
        Me.cb_geraetepar4.Text = "Türöffnen nur während Sprechverbindung"
        Me.cb_geraetepar4.UseVisualStyleBackColor = True
        Me.cb_geraetepar4.Visible = False
        '
        'cb_geraetepar6
        '
        Me.cb_geraetepar6.AutoSize = True
        Me.cb_geraetepar6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar6.Location = New System.Drawing.Point(327, 90)
        Me.cb_geraetepar6.Name = "cb_geraetepar6"
        Me.cb_geraetepar6.Size = New System.Drawing.Size(216, 17)
        Me.cb_geraetepar6.TabIndex = 119
        Me.cb_geraetepar6.Text = "Sprechen nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar6.UseVisualStyleBackColor = True
        '
        'cb_geraetepar7
        '
        Me.cb_geraetepar7.AutoSize = True
        Me.cb_geraetepar7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar7.Location = New System.Drawing.Point(327, 113)
        Me.cb_geraetepar7.Name = "cb_geraetepar7"
        Me.cb_geraetepar7.Size = New System.Drawing.Size(113, 17)
        Me.cb_geraetepar7.TabIndex = 118
        Me.cb_geraetepar7.Text = "Programmiersperre"
        Me.cb_geraetepar7.UseVisualStyleBackColor = True
        '
        'cb_geraetepar1
        '
        Me.cb_geraetepar1.AutoSize = True
        Me.cb_geraetepar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar1.Location = New System.Drawing.Point(595, 137)
        Me.cb_geraetepar1.Name = "cb_geraetepar1"
        Me.cb_geraetepar1.Size = New System.Drawing.Size(249, 17)
        Me.cb_geraetepar1.TabIndex = 117
        Me.cb_geraetepar1.Text = "Lautsprecher bei Türöffnerfunktion ausschalten"
        Me.cb_geraetepar1.UseVisualStyleBackColor = True
        Me.cb_geraetepar1.Visible = False
        '
        'cbox_rufton
        '
        Me.cbox_rufton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufton.DropDownWidth = 300
        Me.cbox_rufton.FormattingEnabled = True
        Me.cbox_rufton.Items.AddRange(New Object() {"Grundzustand", "Quittungston bei Aufbau einer Sprechverbindung setzen", "kurzer Quittungston bei Türrufen", "kein Quittungston bei Türrufen (außer P-Mode)"})
        Me.cbox_rufton.Location = New System.Drawing.Point(158, 184)
        Me.cbox_rufton.Name = "cbox_rufton"
        Me.cbox_rufton.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufton.TabIndex = 116
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(33, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "Quittungstöne:"
        '
        'cb_as_sperre
        '
        Me.cb_as_sperre.AutoSize = True
        Me.cb_as_sperre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_as_sperre.Location = New System.Drawing.Point(206, 65)
        Me.cb_as_sperre.Name = "cb_as_sperre"
        Me.cb_as_sperre.Size = New System.Drawing.Size(74, 17)
        Me.cb_as_sperre.TabIndex = 106
        Me.cb_as_sperre.Text = "AS-Sperre"
        Me.cb_as_sperre.UseVisualStyleBackColor = True
        '
        'cbox_sprechzeit
        '
        Me.cbox_sprechzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_sprechzeit.FormattingEnabled = True
        Me.cbox_sprechzeit.Location = New System.Drawing.Point(159, 153)
        Me.cbox_sprechzeit.Name = "cbox_sprechzeit"
        Me.cbox_sprechzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_sprechzeit.TabIndex = 111
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(34, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Sprechzeitbegrenzung:"
        '
        'cbox_tuerbereit
        '
        Me.cbox_tuerbereit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_tuerbereit.FormattingEnabled = True
        Me.cbox_tuerbereit.Location = New System.Drawing.Point(159, 123)
        Me.cbox_tuerbereit.Name = "cbox_tuerbereit"
        Me.cbox_tuerbereit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_tuerbereit.TabIndex = 110
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(34, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "Türbereitschaftzeit:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(34, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "AS Adresse:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(180, 225)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 200)
        Me.Panel2.TabIndex = 133
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.Location = New System.Drawing.Point(180, 430)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 200)
        Me.Panel3.TabIndex = 134
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel4.Location = New System.Drawing.Point(180, 635)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 200)
        Me.Panel4.TabIndex = 135
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel5.Controls.Add(Me.l_tastenzahl4)
        Me.Panel5.Controls.Add(Me.l_tastenzahl3)
        Me.Panel5.Controls.Add(Me.l_tastenzahl2)
        Me.Panel5.Controls.Add(Me.l_tastenzahl1)
        Me.Panel5.Controls.Add(Me.SwVersionLabel4)
        Me.Panel5.Controls.Add(Me.SwVersionLabel3)
        Me.Panel5.Controls.Add(Me.SwVersionLabel2)
        Me.Panel5.Controls.Add(Me.SwVersionLabel1)
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.cb_modul4)
        Me.Panel5.Controls.Add(Me.cb_modul3)
        Me.Panel5.Controls.Add(Me.cb_modul2)
        Me.Panel5.Controls.Add(Me.cb_modul1)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Location = New System.Drawing.Point(40, 334)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(400, 855)
        Me.Panel5.TabIndex = 136
        '
        'SwVersionLabel4
        '
        Me.SwVersionLabel4.AutoSize = True
        Me.SwVersionLabel4.Location = New System.Drawing.Point(30, 800)
        Me.SwVersionLabel4.Name = "SwVersionLabel4"
        Me.SwVersionLabel4.Size = New System.Drawing.Size(63, 13)
        Me.SwVersionLabel4.TabIndex = 146
        Me.SwVersionLabel4.Text = "SW Version"
        '
        'SwVersionLabel3
        '
        Me.SwVersionLabel3.AutoSize = True
        Me.SwVersionLabel3.Location = New System.Drawing.Point(30, 600)
        Me.SwVersionLabel3.Name = "SwVersionLabel3"
        Me.SwVersionLabel3.Size = New System.Drawing.Size(63, 13)
        Me.SwVersionLabel3.TabIndex = 145
        Me.SwVersionLabel3.Text = "SW Version"
        '
        'SwVersionLabel2
        '
        Me.SwVersionLabel2.AutoSize = True
        Me.SwVersionLabel2.Location = New System.Drawing.Point(30, 400)
        Me.SwVersionLabel2.Name = "SwVersionLabel2"
        Me.SwVersionLabel2.Size = New System.Drawing.Size(63, 13)
        Me.SwVersionLabel2.TabIndex = 144
        Me.SwVersionLabel2.Text = "SW Version"
        '
        'SwVersionLabel1
        '
        Me.SwVersionLabel1.AutoSize = True
        Me.SwVersionLabel1.Location = New System.Drawing.Point(30, 195)
        Me.SwVersionLabel1.Name = "SwVersionLabel1"
        Me.SwVersionLabel1.Size = New System.Drawing.Size(63, 13)
        Me.SwVersionLabel1.TabIndex = 143
        Me.SwVersionLabel1.Text = "SW Version"
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.DIP4
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel9.Location = New System.Drawing.Point(50, 695)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(80, 95)
        Me.Panel9.TabIndex = 142
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.DIP3
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel8.Location = New System.Drawing.Point(50, 490)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(80, 95)
        Me.Panel8.TabIndex = 141
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.DIP2
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel7.Location = New System.Drawing.Point(50, 285)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(80, 95)
        Me.Panel7.TabIndex = 140
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.DIP1
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.Location = New System.Drawing.Point(50, 80)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(80, 95)
        Me.Panel6.TabIndex = 0
        '
        'cb_modul4
        '
        Me.cb_modul4.FormattingEnabled = True
        Me.cb_modul4.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cb_modul4.Location = New System.Drawing.Point(50, 655)
        Me.cb_modul4.Name = "cb_modul4"
        Me.cb_modul4.Size = New System.Drawing.Size(80, 21)
        Me.cb_modul4.TabIndex = 139
        '
        'cb_modul3
        '
        Me.cb_modul3.FormattingEnabled = True
        Me.cb_modul3.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cb_modul3.Location = New System.Drawing.Point(50, 450)
        Me.cb_modul3.Name = "cb_modul3"
        Me.cb_modul3.Size = New System.Drawing.Size(80, 21)
        Me.cb_modul3.TabIndex = 138
        '
        'cb_modul2
        '
        Me.cb_modul2.FormattingEnabled = True
        Me.cb_modul2.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cb_modul2.Location = New System.Drawing.Point(50, 245)
        Me.cb_modul2.Name = "cb_modul2"
        Me.cb_modul2.Size = New System.Drawing.Size(78, 21)
        Me.cb_modul2.TabIndex = 137
        '
        'cb_modul1
        '
        Me.cb_modul1.FormattingEnabled = True
        Me.cb_modul1.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cb_modul1.Location = New System.Drawing.Point(50, 40)
        Me.cb_modul1.Name = "cb_modul1"
        Me.cb_modul1.Size = New System.Drawing.Size(80, 21)
        Me.cb_modul1.TabIndex = 136
        '
        'b_ModuleSuchen
        '
        Me.b_ModuleSuchen.Location = New System.Drawing.Point(45, 238)
        Me.b_ModuleSuchen.Name = "b_ModuleSuchen"
        Me.b_ModuleSuchen.Size = New System.Drawing.Size(153, 41)
        Me.b_ModuleSuchen.TabIndex = 137
        Me.b_ModuleSuchen.Tag = ""
        Me.b_ModuleSuchen.Text = "Module suchen"
        Me.b_ModuleSuchen.UseVisualStyleBackColor = True
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(119, 63)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 124
        '
        'l_tastenzahl1
        '
        Me.l_tastenzahl1.AutoSize = True
        Me.l_tastenzahl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_tastenzahl1.Location = New System.Drawing.Point(20, 20)
        Me.l_tastenzahl1.Name = "l_tastenzahl1"
        Me.l_tastenzahl1.Size = New System.Drawing.Size(108, 13)
        Me.l_tastenzahl1.TabIndex = 147
        Me.l_tastenzahl1.Text = "Tastenanzahl wählen"
        '
        'l_tastenzahl2
        '
        Me.l_tastenzahl2.AutoSize = True
        Me.l_tastenzahl2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_tastenzahl2.Location = New System.Drawing.Point(14, 225)
        Me.l_tastenzahl2.Name = "l_tastenzahl2"
        Me.l_tastenzahl2.Size = New System.Drawing.Size(108, 13)
        Me.l_tastenzahl2.TabIndex = 148
        Me.l_tastenzahl2.Text = "Tastenanzahl wählen"
        '
        'l_tastenzahl3
        '
        Me.l_tastenzahl3.AutoSize = True
        Me.l_tastenzahl3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_tastenzahl3.Location = New System.Drawing.Point(14, 430)
        Me.l_tastenzahl3.Name = "l_tastenzahl3"
        Me.l_tastenzahl3.Size = New System.Drawing.Size(108, 13)
        Me.l_tastenzahl3.TabIndex = 149
        Me.l_tastenzahl3.Text = "Tastenanzahl wählen"
        '
        'l_tastenzahl4
        '
        Me.l_tastenzahl4.AutoSize = True
        Me.l_tastenzahl4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_tastenzahl4.Location = New System.Drawing.Point(14, 635)
        Me.l_tastenzahl4.Name = "l_tastenzahl4"
        Me.l_tastenzahl4.Size = New System.Drawing.Size(108, 13)
        Me.l_tastenzahl4.TabIndex = 150
        Me.l_tastenzahl4.Text = "Tastenanzahl wählen"
        '
        'dialog_dcs263111
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1381, 1062)
        Me.Controls.Add(Me.b_ModuleSuchen)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ProgramHintLabel)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.cb_geraetepar2)
        Me.Controls.Add(Me.cb_geraetepar3)
        Me.Controls.Add(Me.cb_geraetepar4)
        Me.Controls.Add(Me.cb_geraetepar6)
        Me.Controls.Add(Me.cb_geraetepar7)
        Me.Controls.Add(Me.cb_geraetepar1)
        Me.Controls.Add(Me.cbox_rufton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cb_as_sperre)
        Me.Controls.Add(Me.cbox_sprechzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbox_tuerbereit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_dcs263111"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_dcs263111"
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ProgramHintLabel As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents cb_geraetepar2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_rufton As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cb_as_sperre As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_sprechzeit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbox_tuerbereit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cb_modul1 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_modul4 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_modul3 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_modul2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents b_ModuleSuchen As System.Windows.Forms.Button
    Friend WithEvents SP_modulsuche As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SwVersionLabel4 As System.Windows.Forms.Label
    Friend WithEvents SwVersionLabel3 As System.Windows.Forms.Label
    Friend WithEvents SwVersionLabel2 As System.Windows.Forms.Label
    Friend WithEvents SwVersionLabel1 As System.Windows.Forms.Label
    Friend WithEvents l_tastenzahl4 As System.Windows.Forms.Label
    Friend WithEvents l_tastenzahl3 As System.Windows.Forms.Label
    Friend WithEvents l_tastenzahl2 As System.Windows.Forms.Label
    Friend WithEvents l_tastenzahl1 As System.Windows.Forms.Label
End Class
