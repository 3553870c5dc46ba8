<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_belsavex_as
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cb_tdauer = New System.Windows.Forms.ComboBox()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cb_geraetepar2 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar3 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar4 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar5 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar6 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar7 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar1 = New System.Windows.Forms.CheckBox()
        Me.cbox_rufton = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.l_belsavex_as = New System.Windows.Forms.Label()
        Me.cbox_belsavex_name = New System.Windows.Forms.ComboBox()
        Me.cbox_sprechzeit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbox_tuerbereit = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cb_as_sperre = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TrackBar_audio = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TrackBar_feedback = New System.Windows.Forms.TrackBar()
        Me.TrackBar_Light = New System.Windows.Forms.TrackBar()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TrackBar_Backlight = New System.Windows.Forms.TrackBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.l_tastenlayoutwarnung = New System.Windows.Forms.Label()
        CType(Me.TrackBar_audio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_feedback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Light, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Backlight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(29, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "Türöffner-Dauer:"
        '
        'cb_tdauer
        '
        Me.cb_tdauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_tdauer.FormattingEnabled = True
        Me.cb_tdauer.Location = New System.Drawing.Point(154, 145)
        Me.cb_tdauer.Name = "cb_tdauer"
        Me.cb_tdauer.Size = New System.Drawing.Size(121, 21)
        Me.cb_tdauer.TabIndex = 83
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(320, 168)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(198, 96)
        Me.tb_bemerkung.TabIndex = 82
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(317, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 81
        Me.Label8.Text = "Bemerkung :"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(114, 24)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 80
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(29, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Bezeichnung:"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(58, 283)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 105)
        Me.Panel1.TabIndex = 67
        '
        'cb_geraetepar2
        '
        Me.cb_geraetepar2.AutoSize = True
        Me.cb_geraetepar2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar2.Location = New System.Drawing.Point(524, 176)
        Me.cb_geraetepar2.Name = "cb_geraetepar2"
        Me.cb_geraetepar2.Size = New System.Drawing.Size(218, 17)
        Me.cb_geraetepar2.TabIndex = 77
        Me.cb_geraetepar2.Text = "Poweraufschaltung bei Türöffnerfunktion"
        Me.cb_geraetepar2.UseVisualStyleBackColor = True
        Me.cb_geraetepar2.Visible = False
        '
        'cb_geraetepar3
        '
        Me.cb_geraetepar3.AutoSize = True
        Me.cb_geraetepar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar3.Location = New System.Drawing.Point(319, 76)
        Me.cb_geraetepar3.Name = "cb_geraetepar3"
        Me.cb_geraetepar3.Size = New System.Drawing.Size(164, 17)
        Me.cb_geraetepar3.TabIndex = 76
        Me.cb_geraetepar3.Text = "Lichtschaltfunktion aktivieren"
        Me.cb_geraetepar3.UseVisualStyleBackColor = True
        '
        'cb_geraetepar4
        '
        Me.cb_geraetepar4.AutoSize = True
        Me.cb_geraetepar4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar4.Location = New System.Drawing.Point(319, 54)
        Me.cb_geraetepar4.Name = "cb_geraetepar4"
        Me.cb_geraetepar4.Size = New System.Drawing.Size(224, 17)
        Me.cb_geraetepar4.TabIndex = 75
        Me.cb_geraetepar4.Text = "Türöffnen nur während Sprechverbindung"
        Me.cb_geraetepar4.UseVisualStyleBackColor = True
        '
        'cb_geraetepar5
        '
        Me.cb_geraetepar5.AutoSize = True
        Me.cb_geraetepar5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar5.Location = New System.Drawing.Point(319, 33)
        Me.cb_geraetepar5.Name = "cb_geraetepar5"
        Me.cb_geraetepar5.Size = New System.Drawing.Size(213, 17)
        Me.cb_geraetepar5.TabIndex = 74
        Me.cb_geraetepar5.Text = "Türöffner nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar5.UseVisualStyleBackColor = True
        '
        'cb_geraetepar6
        '
        Me.cb_geraetepar6.AutoSize = True
        Me.cb_geraetepar6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar6.Location = New System.Drawing.Point(319, 99)
        Me.cb_geraetepar6.Name = "cb_geraetepar6"
        Me.cb_geraetepar6.Size = New System.Drawing.Size(216, 17)
        Me.cb_geraetepar6.TabIndex = 73
        Me.cb_geraetepar6.Text = "Sprechen nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar6.UseVisualStyleBackColor = True
        '
        'cb_geraetepar7
        '
        Me.cb_geraetepar7.AutoSize = True
        Me.cb_geraetepar7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar7.Location = New System.Drawing.Point(319, 121)
        Me.cb_geraetepar7.Name = "cb_geraetepar7"
        Me.cb_geraetepar7.Size = New System.Drawing.Size(113, 17)
        Me.cb_geraetepar7.TabIndex = 72
        Me.cb_geraetepar7.Text = "Programmiersperre"
        Me.cb_geraetepar7.UseVisualStyleBackColor = True
        '
        'cb_geraetepar1
        '
        Me.cb_geraetepar1.AutoSize = True
        Me.cb_geraetepar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar1.Location = New System.Drawing.Point(524, 148)
        Me.cb_geraetepar1.Name = "cb_geraetepar1"
        Me.cb_geraetepar1.Size = New System.Drawing.Size(249, 17)
        Me.cb_geraetepar1.TabIndex = 71
        Me.cb_geraetepar1.Text = "Lautsprecher bei Türöffnerfunktion ausschalten"
        Me.cb_geraetepar1.UseVisualStyleBackColor = True
        Me.cb_geraetepar1.Visible = False
        '
        'cbox_rufton
        '
        Me.cbox_rufton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufton.DropDownWidth = 300
        Me.cbox_rufton.FormattingEnabled = True
        Me.cbox_rufton.Items.AddRange(New Object() {"Grundzustand", "kurzer Quittungston bei Türrufen", "kein Quittungston bei Türrufen (außer P-Mode)"})
        Me.cbox_rufton.Location = New System.Drawing.Point(154, 172)
        Me.cbox_rufton.Name = "cbox_rufton"
        Me.cbox_rufton.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufton.TabIndex = 70
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(29, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Quittungstöne:"
        '
        'l_belsavex_as
        '
        Me.l_belsavex_as.AutoSize = True
        Me.l_belsavex_as.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_belsavex_as.Location = New System.Drawing.Point(55, 258)
        Me.l_belsavex_as.Name = "l_belsavex_as"
        Me.l_belsavex_as.Size = New System.Drawing.Size(229, 13)
        Me.l_belsavex_as.TabIndex = 68
        Me.l_belsavex_as.Text = "Klicken Sie auf die zu programmierende Taste!!"
        Me.l_belsavex_as.Visible = False
        '
        'cbox_belsavex_name
        '
        Me.cbox_belsavex_name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_belsavex_name.FormattingEnabled = True
        Me.cbox_belsavex_name.Items.AddRange(New Object() {"1-4 Tasten", "2-8 Tasten"})
        Me.cbox_belsavex_name.Location = New System.Drawing.Point(79, 220)
        Me.cbox_belsavex_name.Name = "cbox_belsavex_name"
        Me.cbox_belsavex_name.Size = New System.Drawing.Size(196, 21)
        Me.cbox_belsavex_name.TabIndex = 66
        '
        'cbox_sprechzeit
        '
        Me.cbox_sprechzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_sprechzeit.FormattingEnabled = True
        Me.cbox_sprechzeit.Location = New System.Drawing.Point(154, 117)
        Me.cbox_sprechzeit.Name = "cbox_sprechzeit"
        Me.cbox_sprechzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_sprechzeit.TabIndex = 65
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(29, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Sprechzeitbegrenzung:"
        '
        'cbox_tuerbereit
        '
        Me.cbox_tuerbereit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_tuerbereit.FormattingEnabled = True
        Me.cbox_tuerbereit.Location = New System.Drawing.Point(154, 90)
        Me.cbox_tuerbereit.Name = "cbox_tuerbereit"
        Me.cbox_tuerbereit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_tuerbereit.TabIndex = 64
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(29, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Türbereitschaftzeit:"
        '
        'cb_as_sperre
        '
        Me.cb_as_sperre.AutoSize = True
        Me.cb_as_sperre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_as_sperre.Location = New System.Drawing.Point(201, 56)
        Me.cb_as_sperre.Name = "cb_as_sperre"
        Me.cb_as_sperre.Size = New System.Drawing.Size(74, 17)
        Me.cb_as_sperre.TabIndex = 62
        Me.cb_as_sperre.Text = "AS-Sperre"
        Me.cb_as_sperre.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(29, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "AS Adresse:"
        '
        'TrackBar_audio
        '
        Me.TrackBar_audio.LargeChange = 1
        Me.TrackBar_audio.Location = New System.Drawing.Point(26, 36)
        Me.TrackBar_audio.Maximum = 7
        Me.TrackBar_audio.Name = "TrackBar_audio"
        Me.TrackBar_audio.Size = New System.Drawing.Size(148, 45)
        Me.TrackBar_audio.TabIndex = 85
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 13)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "Lautstärke Sprechverbindung:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(129, 13)
        Me.Label9.TabIndex = 87
        Me.Label9.Text = "Lautstärke Quittungstöne:"
        '
        'TrackBar_feedback
        '
        Me.TrackBar_feedback.LargeChange = 1
        Me.TrackBar_feedback.Location = New System.Drawing.Point(26, 100)
        Me.TrackBar_feedback.Maximum = 7
        Me.TrackBar_feedback.Name = "TrackBar_feedback"
        Me.TrackBar_feedback.Size = New System.Drawing.Size(147, 45)
        Me.TrackBar_feedback.TabIndex = 88
        '
        'TrackBar_Light
        '
        Me.TrackBar_Light.LargeChange = 1
        Me.TrackBar_Light.Location = New System.Drawing.Point(26, 164)
        Me.TrackBar_Light.Maximum = 7
        Me.TrackBar_Light.Name = "TrackBar_Light"
        Me.TrackBar_Light.Size = New System.Drawing.Size(147, 45)
        Me.TrackBar_Light.TabIndex = 90
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "Level Lichtsensor:"
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(114, 54)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 78
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(29, 223)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "Typ:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(24, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 93
        Me.Label12.Text = "Aus"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 269)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 13)
        Me.Label13.TabIndex = 96
        Me.Label13.Text = "Aus"
        '
        'TrackBar_Backlight
        '
        Me.TrackBar_Backlight.LargeChange = 1
        Me.TrackBar_Backlight.Location = New System.Drawing.Point(26, 237)
        Me.TrackBar_Backlight.Maximum = 7
        Me.TrackBar_Backlight.Name = "TrackBar_Backlight"
        Me.TrackBar_Backlight.Size = New System.Drawing.Size(147, 45)
        Me.TrackBar_Backlight.TabIndex = 95
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 221)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 13)
        Me.Label14.TabIndex = 94
        Me.Label14.Text = "Level Beleuchtungssensor:"
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.Sonne14x14Pxl
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(137, 196)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(14, 14)
        Me.Panel3.TabIndex = 100
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.MondSymbol
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Location = New System.Drawing.Point(51, 196)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(14, 14)
        Me.Panel2.TabIndex = 99
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.TrackBar_audio)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.TrackBar_Light)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.TrackBar_Backlight)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.TrackBar_feedback)
        Me.Panel4.Location = New System.Drawing.Point(319, 281)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(201, 300)
        Me.Panel4.TabIndex = 101
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(156, 131)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 17)
        Me.Label21.TabIndex = 106
        Me.Label21.Text = "+"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(156, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 17)
        Me.Label20.TabIndex = 104
        Me.Label20.Text = "+"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(34, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 17)
        Me.Label19.TabIndex = 104
        Me.Label19.Text = "-"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(34, 131)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 17)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "-"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(157, 269)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 105
        Me.Label17.Text = "An"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(157, 197)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 102
        Me.Label16.Text = "An"
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.Sonne14x14Pxl
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Location = New System.Drawing.Point(137, 268)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(14, 14)
        Me.Panel5.TabIndex = 104
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 197)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(25, 13)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "Aus"
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.MondSymbol
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Location = New System.Drawing.Point(51, 268)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(14, 14)
        Me.Panel6.TabIndex = 103
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(649, 33)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 102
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
        'l_tastenlayoutwarnung
        '
        Me.l_tastenlayoutwarnung.AutoSize = True
        Me.l_tastenlayoutwarnung.ForeColor = System.Drawing.Color.Red
        Me.l_tastenlayoutwarnung.Location = New System.Drawing.Point(56, 540)
        Me.l_tastenlayoutwarnung.Name = "l_tastenlayoutwarnung"
        Me.l_tastenlayoutwarnung.Size = New System.Drawing.Size(229, 13)
        Me.l_tastenlayoutwarnung.TabIndex = 91
        Me.l_tastenlayoutwarnung.Text = "Rotes Tastenlayout ist technisch nicht möglich!"
        Me.l_tastenlayoutwarnung.Visible = False
        '
        'dialog_belsavex_as
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(899, 627)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.l_tastenlayoutwarnung)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cb_tdauer)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.cb_geraetepar2)
        Me.Controls.Add(Me.cb_geraetepar3)
        Me.Controls.Add(Me.cb_geraetepar4)
        Me.Controls.Add(Me.cb_geraetepar5)
        Me.Controls.Add(Me.cb_geraetepar6)
        Me.Controls.Add(Me.cb_geraetepar7)
        Me.Controls.Add(Me.cb_geraetepar1)
        Me.Controls.Add(Me.cbox_rufton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.l_belsavex_as)
        Me.Controls.Add(Me.cbox_belsavex_name)
        Me.Controls.Add(Me.cbox_sprechzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbox_tuerbereit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_as_sperre)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_belsavex_as"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_belsavex_as"
        CType(Me.TrackBar_audio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_feedback, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Light, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_Backlight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cb_tdauer As System.Windows.Forms.ComboBox
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents cb_geraetepar2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_geraetepar1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_rufton As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents l_belsavex_as As System.Windows.Forms.Label
    Friend WithEvents cbox_belsavex_name As System.Windows.Forms.ComboBox
    Friend WithEvents cbox_sprechzeit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbox_tuerbereit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cb_as_sperre As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_audio As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_feedback As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar_Light As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_Backlight As System.Windows.Forms.TrackBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents l_tastenlayoutwarnung As System.Windows.Forms.Label
End Class
