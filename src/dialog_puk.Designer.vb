<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_puk
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PressKeyLabel = New System.Windows.Forms.Label()
        Me.cbox_puk = New System.Windows.Forms.ComboBox()
        Me.cbox_sprechzeit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbox_tuerbereit = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cb_as_sperre = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cb_tdauer = New System.Windows.Forms.ComboBox()
        Me.RingTimeLabel = New System.Windows.Forms.Label()
        Me.cbox_rufzeit = New System.Windows.Forms.ComboBox()
        Me.P_dsp_regler = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TrackBar_audio = New System.Windows.Forms.TrackBar()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TrackBar_feedback = New System.Windows.Forms.TrackBar()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.P_dsp_regler.SuspendLayout()
        CType(Me.TrackBar_audio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_feedback, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(58, 283)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 105)
        Me.Panel1.TabIndex = 32
        '
        'cb_geraetepar2
        '
        Me.cb_geraetepar2.AutoSize = True
        Me.cb_geraetepar2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar2.Location = New System.Drawing.Point(525, 170)
        Me.cb_geraetepar2.Name = "cb_geraetepar2"
        Me.cb_geraetepar2.Size = New System.Drawing.Size(218, 17)
        Me.cb_geraetepar2.TabIndex = 43
        Me.cb_geraetepar2.Text = "Poweraufschaltung bei Türöffnerfunktion"
        Me.cb_geraetepar2.UseVisualStyleBackColor = True
        Me.cb_geraetepar2.Visible = False
        '
        'cb_geraetepar3
        '
        Me.cb_geraetepar3.AutoSize = True
        Me.cb_geraetepar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar3.Location = New System.Drawing.Point(320, 50)
        Me.cb_geraetepar3.Name = "cb_geraetepar3"
        Me.cb_geraetepar3.Size = New System.Drawing.Size(164, 17)
        Me.cb_geraetepar3.TabIndex = 42
        Me.cb_geraetepar3.Text = "Lichtschaltfunktion aktivieren"
        Me.cb_geraetepar3.UseVisualStyleBackColor = True
        '
        'cb_geraetepar4
        '
        Me.cb_geraetepar4.AutoSize = True
        Me.cb_geraetepar4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar4.Location = New System.Drawing.Point(320, 119)
        Me.cb_geraetepar4.Name = "cb_geraetepar4"
        Me.cb_geraetepar4.Size = New System.Drawing.Size(224, 17)
        Me.cb_geraetepar4.TabIndex = 41
        Me.cb_geraetepar4.Text = "Türöffnen nur während Sprechverbindung"
        Me.cb_geraetepar4.UseVisualStyleBackColor = True
        '
        'cb_geraetepar5
        '
        Me.cb_geraetepar5.AutoSize = True
        Me.cb_geraetepar5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar5.Location = New System.Drawing.Point(319, 27)
        Me.cb_geraetepar5.Name = "cb_geraetepar5"
        Me.cb_geraetepar5.Size = New System.Drawing.Size(213, 17)
        Me.cb_geraetepar5.TabIndex = 40
        Me.cb_geraetepar5.Text = "Türöffner nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar5.UseVisualStyleBackColor = True
        '
        'cb_geraetepar6
        '
        Me.cb_geraetepar6.AutoSize = True
        Me.cb_geraetepar6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar6.Location = New System.Drawing.Point(320, 73)
        Me.cb_geraetepar6.Name = "cb_geraetepar6"
        Me.cb_geraetepar6.Size = New System.Drawing.Size(216, 17)
        Me.cb_geraetepar6.TabIndex = 39
        Me.cb_geraetepar6.Text = "Sprechen nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar6.UseVisualStyleBackColor = True
        '
        'cb_geraetepar7
        '
        Me.cb_geraetepar7.AutoSize = True
        Me.cb_geraetepar7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar7.Location = New System.Drawing.Point(320, 96)
        Me.cb_geraetepar7.Name = "cb_geraetepar7"
        Me.cb_geraetepar7.Size = New System.Drawing.Size(113, 17)
        Me.cb_geraetepar7.TabIndex = 38
        Me.cb_geraetepar7.Text = "Programmiersperre"
        Me.cb_geraetepar7.UseVisualStyleBackColor = True
        '
        'cb_geraetepar1
        '
        Me.cb_geraetepar1.AutoSize = True
        Me.cb_geraetepar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar1.Location = New System.Drawing.Point(526, 147)
        Me.cb_geraetepar1.Name = "cb_geraetepar1"
        Me.cb_geraetepar1.Size = New System.Drawing.Size(249, 17)
        Me.cb_geraetepar1.TabIndex = 37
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
        Me.cbox_rufton.Location = New System.Drawing.Point(154, 166)
        Me.cbox_rufton.Name = "cbox_rufton"
        Me.cbox_rufton.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufton.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(29, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Quittungstöne:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(29, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Tastenanzahl wählen"
        '
        'PressKeyLabel
        '
        Me.PressKeyLabel.AutoSize = True
        Me.PressKeyLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PressKeyLabel.Location = New System.Drawing.Point(55, 258)
        Me.PressKeyLabel.Name = "PressKeyLabel"
        Me.PressKeyLabel.Size = New System.Drawing.Size(229, 13)
        Me.PressKeyLabel.TabIndex = 33
        Me.PressKeyLabel.Text = "Klicken Sie auf die zu programmierende Taste!!"
        Me.PressKeyLabel.Visible = False
        '
        'cbox_puk
        '
        Me.cbox_puk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_puk.FormattingEnabled = True
        Me.cbox_puk.Items.AddRange(New Object() {"1 Tasten", "2 Tasten", "3 Tasten", "4 Tasten", "5 Tasten", "6 Tasten", "7 Tasten", "8 Tasten", "9 Tasten", "10 Tasten"})
        Me.cbox_puk.Location = New System.Drawing.Point(174, 221)
        Me.cbox_puk.Name = "cbox_puk"
        Me.cbox_puk.Size = New System.Drawing.Size(100, 21)
        Me.cbox_puk.TabIndex = 31
        '
        'cbox_sprechzeit
        '
        Me.cbox_sprechzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_sprechzeit.FormattingEnabled = True
        Me.cbox_sprechzeit.Location = New System.Drawing.Point(154, 111)
        Me.cbox_sprechzeit.Name = "cbox_sprechzeit"
        Me.cbox_sprechzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_sprechzeit.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(29, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Sprechzeitbegrenzung:"
        '
        'cbox_tuerbereit
        '
        Me.cbox_tuerbereit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_tuerbereit.FormattingEnabled = True
        Me.cbox_tuerbereit.Location = New System.Drawing.Point(154, 84)
        Me.cbox_tuerbereit.Name = "cbox_tuerbereit"
        Me.cbox_tuerbereit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_tuerbereit.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(29, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Türbereitschaftzeit:"
        '
        'cb_as_sperre
        '
        Me.cb_as_sperre.AutoSize = True
        Me.cb_as_sperre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_as_sperre.Location = New System.Drawing.Point(201, 50)
        Me.cb_as_sperre.Name = "cb_as_sperre"
        Me.cb_as_sperre.Size = New System.Drawing.Size(74, 17)
        Me.cb_as_sperre.TabIndex = 27
        Me.cb_as_sperre.Text = "AS-Sperre"
        Me.cb_as_sperre.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(29, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "AS Adresse:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(114, 18)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(29, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Bezeichnung:"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(320, 158)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        Me.tb_bemerkung.TabIndex = 53
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(317, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Bemerkung:"
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(29, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Türöffner-Dauer:"
        '
        'cb_tdauer
        '
        Me.cb_tdauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_tdauer.FormattingEnabled = True
        Me.cb_tdauer.Location = New System.Drawing.Point(154, 139)
        Me.cb_tdauer.Name = "cb_tdauer"
        Me.cb_tdauer.Size = New System.Drawing.Size(121, 21)
        Me.cb_tdauer.TabIndex = 58
        '
        'RingTimeLabel
        '
        Me.RingTimeLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RingTimeLabel.Location = New System.Drawing.Point(28, 197)
        Me.RingTimeLabel.Name = "RingTimeLabel"
        Me.RingTimeLabel.Size = New System.Drawing.Size(109, 22)
        Me.RingTimeLabel.TabIndex = 65
        Me.RingTimeLabel.Text = "Rufzeit:"
        '
        'cbox_rufzeit
        '
        Me.cbox_rufzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufzeit.FormattingEnabled = True
        Me.cbox_rufzeit.Location = New System.Drawing.Point(153, 194)
        Me.cbox_rufzeit.Name = "cbox_rufzeit"
        Me.cbox_rufzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufzeit.TabIndex = 64
        '
        'P_dsp_regler
        '
        Me.P_dsp_regler.BackColor = System.Drawing.Color.White
        Me.P_dsp_regler.Controls.Add(Me.Label21)
        Me.P_dsp_regler.Controls.Add(Me.Label20)
        Me.P_dsp_regler.Controls.Add(Me.Label19)
        Me.P_dsp_regler.Controls.Add(Me.Label18)
        Me.P_dsp_regler.Controls.Add(Me.TrackBar_audio)
        Me.P_dsp_regler.Controls.Add(Me.Label10)
        Me.P_dsp_regler.Controls.Add(Me.Label11)
        Me.P_dsp_regler.Controls.Add(Me.TrackBar_feedback)
        Me.P_dsp_regler.Location = New System.Drawing.Point(320, 268)
        Me.P_dsp_regler.Name = "P_dsp_regler"
        Me.P_dsp_regler.Size = New System.Drawing.Size(201, 173)
        Me.P_dsp_regler.TabIndex = 102
        Me.P_dsp_regler.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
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
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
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
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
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
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(34, 131)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 17)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "-"
        '
        'TrackBar_audio
        '
        Me.TrackBar_audio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar_audio.LargeChange = 1
        Me.TrackBar_audio.Location = New System.Drawing.Point(26, 36)
        Me.TrackBar_audio.Maximum = 7
        Me.TrackBar_audio.Name = "TrackBar_audio"
        Me.TrackBar_audio.Size = New System.Drawing.Size(148, 45)
        Me.TrackBar_audio.TabIndex = 85
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(24, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 13)
        Me.Label10.TabIndex = 86
        Me.Label10.Text = "Lautstärke Sprechverbindung:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(24, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 13)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "Lautstärke Quittungstöne:"
        '
        'TrackBar_feedback
        '
        Me.TrackBar_feedback.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar_feedback.LargeChange = 1
        Me.TrackBar_feedback.Location = New System.Drawing.Point(26, 100)
        Me.TrackBar_feedback.Maximum = 7
        Me.TrackBar_feedback.Name = "TrackBar_feedback"
        Me.TrackBar_feedback.Size = New System.Drawing.Size(147, 45)
        Me.TrackBar_feedback.TabIndex = 88
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(114, 48)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 44
        '
        'dialog_puk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(727, 682)
        Me.Controls.Add(Me.P_dsp_regler)
        Me.Controls.Add(Me.RingTimeLabel)
        Me.Controls.Add(Me.cbox_rufzeit)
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
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PressKeyLabel)
        Me.Controls.Add(Me.cbox_puk)
        Me.Controls.Add(Me.cbox_sprechzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbox_tuerbereit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_as_sperre)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_puk"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_puk"
        Me.P_dsp_regler.ResumeLayout(False)
        Me.P_dsp_regler.PerformLayout()
        CType(Me.TrackBar_audio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_feedback, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PressKeyLabel As System.Windows.Forms.Label
    Friend WithEvents cbox_puk As System.Windows.Forms.ComboBox
    Friend WithEvents cbox_sprechzeit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbox_tuerbereit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cb_as_sperre As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cb_tdauer As System.Windows.Forms.ComboBox
    Friend WithEvents RingTimeLabel As System.Windows.Forms.Label
    Friend WithEvents cbox_rufzeit As System.Windows.Forms.ComboBox
    Friend WithEvents P_dsp_regler As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_audio As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_feedback As System.Windows.Forms.TrackBar

End Class
