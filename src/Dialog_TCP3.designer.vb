<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tcp3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gb_version = New System.Windows.Forms.GroupBox
        Me.l_hardware = New System.Windows.Forms.Label
        Me.l_software = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cb_vollduplex = New System.Windows.Forms.CheckBox
        Me.l_SchaltdauerS1 = New System.Windows.Forms.Label
        Me.cb_SchaltdauerS1 = New System.Windows.Forms.ComboBox
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox
        Me.cb_geraetepar3 = New System.Windows.Forms.CheckBox
        Me.cb_geraetepar4 = New System.Windows.Forms.CheckBox
        Me.cb_geraetepar5 = New System.Windows.Forms.CheckBox
        Me.cb_geraetepar6 = New System.Windows.Forms.CheckBox
        Me.cbox_qton = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbox_sprechzeit = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbox_tuerbereit = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cb_as_sperre = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_taste1 = New System.Windows.Forms.Button
        Me.b_taste2 = New System.Windows.Forms.Button
        Me.gruppe_ttn = New System.Windows.Forms.GroupBox
        Me.cb_gruppe3 = New CymeLin.as_combobox
        Me.cb_gruppe2 = New CymeLin.as_combobox
        Me.cb_gruppe1 = New CymeLin.as_combobox
        Me.l_gruppe3 = New System.Windows.Forms.Label
        Me.l_gruppe2 = New System.Windows.Forms.Label
        Me.l_gruppe1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb_s2_5 = New System.Windows.Forms.RadioButton
        Me.rb_s2_4 = New System.Windows.Forms.RadioButton
        Me.rb_s2_3 = New System.Windows.Forms.RadioButton
        Me.rb_s2_2 = New System.Windows.Forms.RadioButton
        Me.rb_s2_1 = New System.Windows.Forms.RadioButton
        Me.cb_sprechzeit_begrenzen = New System.Windows.Forms.CheckBox
        Me.cb_langsametastenabfrage = New System.Windows.Forms.CheckBox
        Me.l_SchaltdauerS2 = New System.Windows.Forms.Label
        Me.cb_SchaltdauerS2 = New System.Windows.Forms.ComboBox
        Me.cbox_as = New CymeLin.as_combobox
        Me.gb_version.SuspendLayout()
        Me.gruppe_ttn.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(599, 20)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 131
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(19, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Bezeichnung:"
        '
        'cb_vollduplex
        '
        Me.cb_vollduplex.AutoSize = True
        Me.cb_vollduplex.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_vollduplex.Location = New System.Drawing.Point(311, 90)
        Me.cb_vollduplex.Name = "cb_vollduplex"
        Me.cb_vollduplex.Size = New System.Drawing.Size(235, 17)
        Me.cb_vollduplex.TabIndex = 128
        Me.cb_vollduplex.Text = "Vollduplexmodus (nur bei Telefonen sinnvoll)"
        Me.cb_vollduplex.UseVisualStyleBackColor = True
        '
        'l_SchaltdauerS1
        '
        Me.l_SchaltdauerS1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_SchaltdauerS1.Location = New System.Drawing.Point(310, 168)
        Me.l_SchaltdauerS1.Name = "l_SchaltdauerS1"
        Me.l_SchaltdauerS1.Size = New System.Drawing.Size(109, 22)
        Me.l_SchaltdauerS1.TabIndex = 126
        Me.l_SchaltdauerS1.Text = "S1 Schaltdauer:"
        '
        'cb_SchaltdauerS1
        '
        Me.cb_SchaltdauerS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_SchaltdauerS1.FormattingEnabled = True
        Me.cb_SchaltdauerS1.Location = New System.Drawing.Point(435, 165)
        Me.cb_SchaltdauerS1.Name = "cb_SchaltdauerS1"
        Me.cb_SchaltdauerS1.Size = New System.Drawing.Size(121, 21)
        Me.cb_SchaltdauerS1.TabIndex = 125
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(312, 400)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        Me.tb_bemerkung.TabIndex = 124
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(309, 384)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "Bemerkung :"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(104, 20)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 122
        '
        'cb_geraetepar3
        '
        Me.cb_geraetepar3.AutoSize = True
        Me.cb_geraetepar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar3.Location = New System.Drawing.Point(312, 42)
        Me.cb_geraetepar3.Name = "cb_geraetepar3"
        Me.cb_geraetepar3.Size = New System.Drawing.Size(164, 17)
        Me.cb_geraetepar3.TabIndex = 118
        Me.cb_geraetepar3.Text = "Lichtschaltfunktion aktivieren"
        Me.cb_geraetepar3.UseVisualStyleBackColor = True
        '
        'cb_geraetepar4
        '
        Me.cb_geraetepar4.AutoSize = True
        Me.cb_geraetepar4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar4.Location = New System.Drawing.Point(311, 113)
        Me.cb_geraetepar4.Name = "cb_geraetepar4"
        Me.cb_geraetepar4.Size = New System.Drawing.Size(224, 17)
        Me.cb_geraetepar4.TabIndex = 117
        Me.cb_geraetepar4.Text = "Türöffnen nur während Sprechverbindung"
        Me.cb_geraetepar4.UseVisualStyleBackColor = True
        '
        'cb_geraetepar5
        '
        Me.cb_geraetepar5.AutoSize = True
        Me.cb_geraetepar5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar5.Location = New System.Drawing.Point(312, 19)
        Me.cb_geraetepar5.Name = "cb_geraetepar5"
        Me.cb_geraetepar5.Size = New System.Drawing.Size(213, 17)
        Me.cb_geraetepar5.TabIndex = 116
        Me.cb_geraetepar5.Text = "Türöffner nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar5.UseVisualStyleBackColor = True
        '
        'cb_geraetepar6
        '
        Me.cb_geraetepar6.AutoSize = True
        Me.cb_geraetepar6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar6.Location = New System.Drawing.Point(312, 65)
        Me.cb_geraetepar6.Name = "cb_geraetepar6"
        Me.cb_geraetepar6.Size = New System.Drawing.Size(216, 17)
        Me.cb_geraetepar6.TabIndex = 115
        Me.cb_geraetepar6.Text = "Sprechen nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar6.UseVisualStyleBackColor = True
        '
        'cbox_qton
        '
        Me.cbox_qton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_qton.DropDownWidth = 300
        Me.cbox_qton.FormattingEnabled = True
        Me.cbox_qton.Items.AddRange(New Object() {"Grundzustand", "kurzer Quittungston bei Türrufen", "kein Quittungston bei Türrufen (außer P-Mode)"})
        Me.cbox_qton.Location = New System.Drawing.Point(144, 174)
        Me.cbox_qton.Name = "cbox_qton"
        Me.cbox_qton.Size = New System.Drawing.Size(121, 21)
        Me.cbox_qton.TabIndex = 112
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(19, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Quittungstöne:"
        '
        'cbox_sprechzeit
        '
        Me.cbox_sprechzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_sprechzeit.FormattingEnabled = True
        Me.cbox_sprechzeit.Location = New System.Drawing.Point(144, 118)
        Me.cbox_sprechzeit.Name = "cbox_sprechzeit"
        Me.cbox_sprechzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_sprechzeit.TabIndex = 108
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(19, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Sprechzeitbegrenzung:"
        '
        'cbox_tuerbereit
        '
        Me.cbox_tuerbereit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_tuerbereit.FormattingEnabled = True
        Me.cbox_tuerbereit.Location = New System.Drawing.Point(144, 91)
        Me.cbox_tuerbereit.Name = "cbox_tuerbereit"
        Me.cbox_tuerbereit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_tuerbereit.TabIndex = 107
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(19, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "Türbereitschaftzeit:"
        '
        'cb_as_sperre
        '
        Me.cb_as_sperre.AutoSize = True
        Me.cb_as_sperre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_as_sperre.Location = New System.Drawing.Point(191, 57)
        Me.cb_as_sperre.Name = "cb_as_sperre"
        Me.cb_as_sperre.Size = New System.Drawing.Size(74, 17)
        Me.cb_as_sperre.TabIndex = 105
        Me.cb_as_sperre.Text = "AS-Sperre"
        Me.cb_as_sperre.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(19, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "AS Adresse:"
        '
        'b_taste1
        '
        Me.b_taste1.Location = New System.Drawing.Point(31, 355)
        Me.b_taste1.Name = "b_taste1"
        Me.b_taste1.Size = New System.Drawing.Size(135, 23)
        Me.b_taste1.TabIndex = 132
        Me.b_taste1.Text = "Funktion Taste 1"
        Me.b_taste1.UseVisualStyleBackColor = True
        '
        'b_taste2
        '
        Me.b_taste2.Location = New System.Drawing.Point(31, 394)
        Me.b_taste2.Name = "b_taste2"
        Me.b_taste2.Size = New System.Drawing.Size(135, 23)
        Me.b_taste2.TabIndex = 133
        Me.b_taste2.Text = "Funktion Taste 2"
        Me.b_taste2.UseVisualStyleBackColor = True
        '
        'gruppe_ttn
        '
        Me.gruppe_ttn.Controls.Add(Me.cb_gruppe3)
        Me.gruppe_ttn.Controls.Add(Me.cb_gruppe2)
        Me.gruppe_ttn.Controls.Add(Me.cb_gruppe1)
        Me.gruppe_ttn.Controls.Add(Me.l_gruppe3)
        Me.gruppe_ttn.Controls.Add(Me.l_gruppe2)
        Me.gruppe_ttn.Controls.Add(Me.l_gruppe1)
        Me.gruppe_ttn.Location = New System.Drawing.Point(22, 211)
        Me.gruppe_ttn.Name = "gruppe_ttn"
        Me.gruppe_ttn.Size = New System.Drawing.Size(253, 125)
        Me.gruppe_ttn.TabIndex = 134
        Me.gruppe_ttn.TabStop = False
        Me.gruppe_ttn.Text = "Gruppennummer editieren"
        '
        'cb_gruppe3
        '
        Me.cb_gruppe3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe3.FormattingEnabled = True
        Me.cb_gruppe3.Location = New System.Drawing.Point(115, 82)
        Me.cb_gruppe3.Name = "cb_gruppe3"
        Me.cb_gruppe3.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe3.TabIndex = 5
        '
        'cb_gruppe2
        '
        Me.cb_gruppe2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe2.FormattingEnabled = True
        Me.cb_gruppe2.Location = New System.Drawing.Point(115, 54)
        Me.cb_gruppe2.Name = "cb_gruppe2"
        Me.cb_gruppe2.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe2.TabIndex = 4
        '
        'cb_gruppe1
        '
        Me.cb_gruppe1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe1.FormattingEnabled = True
        Me.cb_gruppe1.Location = New System.Drawing.Point(115, 26)
        Me.cb_gruppe1.Name = "cb_gruppe1"
        Me.cb_gruppe1.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe1.TabIndex = 3
        '
        'l_gruppe3
        '
        Me.l_gruppe3.AutoSize = True
        Me.l_gruppe3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_gruppe3.Location = New System.Drawing.Point(6, 85)
        Me.l_gruppe3.Name = "l_gruppe3"
        Me.l_gruppe3.Size = New System.Drawing.Size(54, 13)
        Me.l_gruppe3.TabIndex = 2
        Me.l_gruppe3.Text = "Gruppe III"
        '
        'l_gruppe2
        '
        Me.l_gruppe2.AutoSize = True
        Me.l_gruppe2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_gruppe2.Location = New System.Drawing.Point(6, 57)
        Me.l_gruppe2.Name = "l_gruppe2"
        Me.l_gruppe2.Size = New System.Drawing.Size(51, 13)
        Me.l_gruppe2.TabIndex = 1
        Me.l_gruppe2.Text = "Gruppe II"
        '
        'l_gruppe1
        '
        Me.l_gruppe1.AutoSize = True
        Me.l_gruppe1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_gruppe1.Location = New System.Drawing.Point(6, 29)
        Me.l_gruppe1.Name = "l_gruppe1"
        Me.l_gruppe1.Size = New System.Drawing.Size(48, 13)
        Me.l_gruppe1.TabIndex = 0
        Me.l_gruppe1.Text = "Gruppe I"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_s2_5)
        Me.GroupBox1.Controls.Add(Me.rb_s2_4)
        Me.GroupBox1.Controls.Add(Me.rb_s2_3)
        Me.GroupBox1.Controls.Add(Me.rb_s2_2)
        Me.GroupBox1.Controls.Add(Me.rb_s2_1)
        Me.GroupBox1.Location = New System.Drawing.Point(306, 244)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(287, 129)
        Me.GroupBox1.TabIndex = 136
        Me.GroupBox1.TabStop = False
        '
        'rb_s2_5
        '
        Me.rb_s2_5.AutoSize = True
        Me.rb_s2_5.Location = New System.Drawing.Point(7, 102)
        Me.rb_s2_5.Name = "rb_s2_5"
        Me.rb_s2_5.Size = New System.Drawing.Size(224, 17)
        Me.rb_s2_5.TabIndex = 4
        Me.rb_s2_5.TabStop = True
        Me.rb_s2_5.Text = "S2 schaltet bei Türruf mit Blinkmuster 4 Hz"
        Me.rb_s2_5.UseVisualStyleBackColor = True
        '
        'rb_s2_4
        '
        Me.rb_s2_4.AutoSize = True
        Me.rb_s2_4.Location = New System.Drawing.Point(7, 79)
        Me.rb_s2_4.Name = "rb_s2_4"
        Me.rb_s2_4.Size = New System.Drawing.Size(224, 17)
        Me.rb_s2_4.TabIndex = 3
        Me.rb_s2_4.TabStop = True
        Me.rb_s2_4.Text = "S2 schaltet bei Türruf mit Blinkmuster 2 Hz"
        Me.rb_s2_4.UseVisualStyleBackColor = True
        '
        'rb_s2_3
        '
        Me.rb_s2_3.AutoSize = True
        Me.rb_s2_3.Location = New System.Drawing.Point(7, 57)
        Me.rb_s2_3.Name = "rb_s2_3"
        Me.rb_s2_3.Size = New System.Drawing.Size(224, 17)
        Me.rb_s2_3.TabIndex = 2
        Me.rb_s2_3.TabStop = True
        Me.rb_s2_3.Text = "S2 schaltet bei Türruf mit Blinkmuster 1 Hz"
        Me.rb_s2_3.UseVisualStyleBackColor = True
        '
        'rb_s2_2
        '
        Me.rb_s2_2.AutoSize = True
        Me.rb_s2_2.Location = New System.Drawing.Point(7, 34)
        Me.rb_s2_2.Name = "rb_s2_2"
        Me.rb_s2_2.Size = New System.Drawing.Size(141, 17)
        Me.rb_s2_2.TabIndex = 1
        Me.rb_s2_2.TabStop = True
        Me.rb_s2_2.Text = "S2 schaltet an bei Türruf"
        Me.rb_s2_2.UseVisualStyleBackColor = True
        '
        'rb_s2_1
        '
        Me.rb_s2_1.AutoSize = True
        Me.rb_s2_1.Location = New System.Drawing.Point(7, 11)
        Me.rb_s2_1.Name = "rb_s2_1"
        Me.rb_s2_1.Size = New System.Drawing.Size(165, 17)
        Me.rb_s2_1.TabIndex = 0
        Me.rb_s2_1.TabStop = True
        Me.rb_s2_1.Text = "S2 schaltet bei Licht Protokoll"
        Me.rb_s2_1.UseVisualStyleBackColor = True
        '
        'cb_sprechzeit_begrenzen
        '
        Me.cb_sprechzeit_begrenzen.AutoSize = True
        Me.cb_sprechzeit_begrenzen.Location = New System.Drawing.Point(774, 478)
        Me.cb_sprechzeit_begrenzen.Name = "cb_sprechzeit_begrenzen"
        Me.cb_sprechzeit_begrenzen.Size = New System.Drawing.Size(184, 17)
        Me.cb_sprechzeit_begrenzen.TabIndex = 135
        Me.cb_sprechzeit_begrenzen.Text = "Sprechzeit begrenzen (ca. 1 min.)"
        Me.cb_sprechzeit_begrenzen.UseVisualStyleBackColor = True
        Me.cb_sprechzeit_begrenzen.Visible = False
        '
        'cb_langsametastenabfrage
        '
        Me.cb_langsametastenabfrage.AutoSize = True
        Me.cb_langsametastenabfrage.Location = New System.Drawing.Point(311, 136)
        Me.cb_langsametastenabfrage.Name = "cb_langsametastenabfrage"
        Me.cb_langsametastenabfrage.Size = New System.Drawing.Size(147, 17)
        Me.cb_langsametastenabfrage.TabIndex = 138
        Me.cb_langsametastenabfrage.Text = "Langsame Tastenabfrage"
        Me.cb_langsametastenabfrage.UseVisualStyleBackColor = True
        '
        'l_SchaltdauerS2
        '
        Me.l_SchaltdauerS2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_SchaltdauerS2.Location = New System.Drawing.Point(310, 203)
        Me.l_SchaltdauerS2.Name = "l_SchaltdauerS2"
        Me.l_SchaltdauerS2.Size = New System.Drawing.Size(109, 22)
        Me.l_SchaltdauerS2.TabIndex = 140
        Me.l_SchaltdauerS2.Text = "S2 Schaltdauer:"
        '
        'cb_SchaltdauerS2
        '
        Me.cb_SchaltdauerS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_SchaltdauerS2.FormattingEnabled = True
        Me.cb_SchaltdauerS2.Location = New System.Drawing.Point(435, 200)
        Me.cb_SchaltdauerS2.Name = "cb_SchaltdauerS2"
        Me.cb_SchaltdauerS2.Size = New System.Drawing.Size(121, 21)
        Me.cb_SchaltdauerS2.TabIndex = 139
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(104, 55)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 120
        '
        'dialog_tcp3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 545)
        Me.Controls.Add(Me.l_SchaltdauerS2)
        Me.Controls.Add(Me.cb_SchaltdauerS2)
        Me.Controls.Add(Me.l_SchaltdauerS1)
        Me.Controls.Add(Me.cb_SchaltdauerS1)
        Me.Controls.Add(Me.cb_langsametastenabfrage)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cb_sprechzeit_begrenzen)
        Me.Controls.Add(Me.gruppe_ttn)
        Me.Controls.Add(Me.b_taste2)
        Me.Controls.Add(Me.b_taste1)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cb_vollduplex)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.cb_geraetepar3)
        Me.Controls.Add(Me.cb_geraetepar4)
        Me.Controls.Add(Me.cb_geraetepar5)
        Me.Controls.Add(Me.cb_geraetepar6)
        Me.Controls.Add(Me.cbox_qton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbox_sprechzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbox_tuerbereit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_as_sperre)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_tcp3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_tcp3"
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.gruppe_ttn.ResumeLayout(False)
        Me.gruppe_ttn.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cb_vollduplex As System.Windows.Forms.CheckBox
    Friend WithEvents l_SchaltdauerS1 As System.Windows.Forms.Label
    Friend WithEvents cb_SchaltdauerS1 As System.Windows.Forms.ComboBox
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents cb_geraetepar3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_qton As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbox_sprechzeit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbox_tuerbereit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cb_as_sperre As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_taste1 As System.Windows.Forms.Button
    Friend WithEvents b_taste2 As System.Windows.Forms.Button
    Friend WithEvents gruppe_ttn As System.Windows.Forms.GroupBox
    Friend WithEvents cb_gruppe3 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe2 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe1 As CymeLin.as_combobox
    Friend WithEvents l_gruppe3 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe2 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_s2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_s2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_s2_5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_s2_4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_s2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents cb_sprechzeit_begrenzen As System.Windows.Forms.CheckBox
    Friend WithEvents cb_langsametastenabfrage As System.Windows.Forms.CheckBox
    Friend WithEvents l_SchaltdauerS2 As System.Windows.Forms.Label
    Friend WithEvents cb_SchaltdauerS2 As System.Windows.Forms.ComboBox
End Class
