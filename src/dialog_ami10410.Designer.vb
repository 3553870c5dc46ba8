<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_ami10410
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dialog_ami10410))
        Me.comb_zeile = New System.Windows.Forms.ComboBox()
        Me.gb_einbauposition = New System.Windows.Forms.GroupBox()
        Me.comb_spalte = New System.Windows.Forms.ComboBox()
        Me.l_zeile = New System.Windows.Forms.Label()
        Me.l_spalte = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trackbar_rotation_angle = New System.Windows.Forms.TrackBar()
        Me.l_winkelgroesse = New System.Windows.Forms.Label()
        Me.l_schwelle = New System.Windows.Forms.Label()
        Me.trackbar_schwelle = New System.Windows.Forms.TrackBar()
        Me.comb_hintergrundbeleuchtung = New System.Windows.Forms.ComboBox()
        Me.l_Hintergrundbeleuchtung = New System.Windows.Forms.Label()
        Me.gb_einbauposition.SuspendLayout()
        Me.gb_version.SuspendLayout()
        CType(Me.trackbar_rotation_angle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackbar_schwelle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'gb_einbauposition
        '
        Me.gb_einbauposition.Controls.Add(Me.comb_zeile)
        Me.gb_einbauposition.Controls.Add(Me.comb_spalte)
        Me.gb_einbauposition.Controls.Add(Me.l_zeile)
        Me.gb_einbauposition.Controls.Add(Me.l_spalte)
        Me.gb_einbauposition.Location = New System.Drawing.Point(530, 104)
        Me.gb_einbauposition.Name = "gb_einbauposition"
        Me.gb_einbauposition.Size = New System.Drawing.Size(165, 100)
        Me.gb_einbauposition.TabIndex = 146
        Me.gb_einbauposition.TabStop = False
        Me.gb_einbauposition.Text = "Einbauposition"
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
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(292, 41)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        Me.tb_bemerkung.TabIndex = 143
        Me.tb_bemerkung.Text = ""
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(530, 22)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 144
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
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(289, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(109, 22)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 141
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(24, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "Bezeichnung:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(27, 312)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 300)
        Me.Panel1.TabIndex = 136
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(109, 56)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 139
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "AS Adresse:"
        '
        'trackbar_rotation_angle
        '
        Me.trackbar_rotation_angle.Location = New System.Drawing.Point(27, 120)
        Me.trackbar_rotation_angle.Maximum = 45
        Me.trackbar_rotation_angle.Minimum = 10
        Me.trackbar_rotation_angle.Name = "trackbar_rotation_angle"
        Me.trackbar_rotation_angle.Size = New System.Drawing.Size(243, 45)
        Me.trackbar_rotation_angle.TabIndex = 147
        Me.trackbar_rotation_angle.Value = 10
        '
        'l_winkelgroesse
        '
        Me.l_winkelgroesse.AutoSize = True
        Me.l_winkelgroesse.Location = New System.Drawing.Point(24, 98)
        Me.l_winkelgroesse.Name = "l_winkelgroesse"
        Me.l_winkelgroesse.Size = New System.Drawing.Size(150, 13)
        Me.l_winkelgroesse.TabIndex = 148
        Me.l_winkelgroesse.Text = "Winkelgröße je Schritt (10-45):"
        '
        'l_schwelle
        '
        Me.l_schwelle.AutoSize = True
        Me.l_schwelle.Location = New System.Drawing.Point(21, 166)
        Me.l_schwelle.Name = "l_schwelle"
        Me.l_schwelle.Size = New System.Drawing.Size(211, 13)
        Me.l_schwelle.TabIndex = 150
        Me.l_schwelle.Text = "Schwelle schnell/langsam drehen (50-200):"
        '
        'trackbar_schwelle
        '
        Me.trackbar_schwelle.Location = New System.Drawing.Point(24, 188)
        Me.trackbar_schwelle.Maximum = 200
        Me.trackbar_schwelle.Minimum = 50
        Me.trackbar_schwelle.Name = "trackbar_schwelle"
        Me.trackbar_schwelle.Size = New System.Drawing.Size(243, 45)
        Me.trackbar_schwelle.TabIndex = 149
        Me.trackbar_schwelle.Value = 50
        '
        'comb_hintergrundbeleuchtung
        '
        Me.comb_hintergrundbeleuchtung.FormattingEnabled = True
        Me.comb_hintergrundbeleuchtung.Location = New System.Drawing.Point(196, 246)
        Me.comb_hintergrundbeleuchtung.Name = "comb_hintergrundbeleuchtung"
        Me.comb_hintergrundbeleuchtung.Size = New System.Drawing.Size(181, 21)
        Me.comb_hintergrundbeleuchtung.TabIndex = 152
        '
        'l_Hintergrundbeleuchtung
        '
        Me.l_Hintergrundbeleuchtung.AutoSize = True
        Me.l_Hintergrundbeleuchtung.Location = New System.Drawing.Point(24, 249)
        Me.l_Hintergrundbeleuchtung.Name = "l_Hintergrundbeleuchtung"
        Me.l_Hintergrundbeleuchtung.Size = New System.Drawing.Size(156, 13)
        Me.l_Hintergrundbeleuchtung.TabIndex = 151
        Me.l_Hintergrundbeleuchtung.Text = "Modus Hintergrundbeleuchtung"
        '
        'dialog_ami10410
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 525)
        Me.Controls.Add(Me.comb_hintergrundbeleuchtung)
        Me.Controls.Add(Me.l_Hintergrundbeleuchtung)
        Me.Controls.Add(Me.l_schwelle)
        Me.Controls.Add(Me.trackbar_schwelle)
        Me.Controls.Add(Me.l_winkelgroesse)
        Me.Controls.Add(Me.trackbar_rotation_angle)
        Me.Controls.Add(Me.gb_einbauposition)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_ami10410"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_ami10410"
        Me.gb_einbauposition.ResumeLayout(False)
        Me.gb_einbauposition.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        CType(Me.trackbar_rotation_angle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackbar_schwelle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents comb_zeile As System.Windows.Forms.ComboBox
    Friend WithEvents gb_einbauposition As System.Windows.Forms.GroupBox
    Friend WithEvents comb_spalte As System.Windows.Forms.ComboBox
    Friend WithEvents l_zeile As System.Windows.Forms.Label
    Friend WithEvents l_spalte As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbox_as As as_combobox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trackbar_rotation_angle As System.Windows.Forms.TrackBar
    Friend WithEvents l_winkelgroesse As System.Windows.Forms.Label
    Friend WithEvents l_schwelle As System.Windows.Forms.Label
    Friend WithEvents trackbar_schwelle As System.Windows.Forms.TrackBar
    Friend WithEvents comb_hintergrundbeleuchtung As System.Windows.Forms.ComboBox
    Friend WithEvents l_Hintergrundbeleuchtung As System.Windows.Forms.Label
End Class
