<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tre2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.l_as = New System.Windows.Forms.Label
        Me.l_steuerf = New System.Windows.Forms.Label
        Me.l_sn = New System.Windows.Forms.Label
        Me.cbox_internruf = New System.Windows.Forms.CheckBox
        Me.cbox_etagenruf = New System.Windows.Forms.CheckBox
        Me.cbox_sprechenanfang = New System.Windows.Forms.CheckBox
        Me.cbox_sprechenende = New System.Windows.Forms.CheckBox
        Me.cbox_steuerprotokoll = New System.Windows.Forms.CheckBox
        Me.cbox_tuerlang = New System.Windows.Forms.CheckBox
        Me.cbox_tuerruf = New System.Windows.Forms.CheckBox
        Me.cbox_tuerlangkurz = New System.Windows.Forms.CheckBox
        Me.l_schaltzeit = New System.Windows.Forms.Label
        Me.cb_zeit = New System.Windows.Forms.ComboBox
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Ausloesebedingung = New System.Windows.Forms.GroupBox
        Me.tb_steuerf = New steuerfunktion
        Me.tb_sn = New seriennummer
        Me.cb_as = New as_combobox
        Me.gb_version = New System.Windows.Forms.GroupBox
        Me.l_hardware = New System.Windows.Forms.Label
        Me.l_software = New System.Windows.Forms.Label
        Me.Ausloesebedingung.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.SuspendLayout()
        '
        'l_as
        '
        Me.l_as.AutoSize = True
        Me.l_as.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_as.Location = New System.Drawing.Point(27, 93)
        Me.l_as.Name = "l_as"
        Me.l_as.Size = New System.Drawing.Size(62, 13)
        Me.l_as.TabIndex = 20
        Me.l_as.Text = "AS-Adresse"
        '
        'l_steuerf
        '
        Me.l_steuerf.AutoSize = True
        Me.l_steuerf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_steuerf.Location = New System.Drawing.Point(20, 228)
        Me.l_steuerf.Name = "l_steuerf"
        Me.l_steuerf.Size = New System.Drawing.Size(76, 13)
        Me.l_steuerf.TabIndex = 21
        Me.l_steuerf.Text = "Steuerfunktion"
        '
        'l_sn
        '
        Me.l_sn.AutoSize = True
        Me.l_sn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_sn.Location = New System.Drawing.Point(27, 55)
        Me.l_sn.Name = "l_sn"
        Me.l_sn.Size = New System.Drawing.Size(74, 13)
        Me.l_sn.TabIndex = 22
        Me.l_sn.Text = "Seriennummer"
        '
        'cbox_internruf
        '
        Me.cbox_internruf.AutoSize = True
        Me.cbox_internruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_internruf.Location = New System.Drawing.Point(24, 46)
        Me.cbox_internruf.Name = "cbox_internruf"
        Me.cbox_internruf.Size = New System.Drawing.Size(65, 17)
        Me.cbox_internruf.TabIndex = 24
        Me.cbox_internruf.Text = "Internruf"
        Me.cbox_internruf.UseVisualStyleBackColor = True
        '
        'cbox_etagenruf
        '
        Me.cbox_etagenruf.AutoSize = True
        Me.cbox_etagenruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_etagenruf.Location = New System.Drawing.Point(24, 69)
        Me.cbox_etagenruf.Name = "cbox_etagenruf"
        Me.cbox_etagenruf.Size = New System.Drawing.Size(72, 17)
        Me.cbox_etagenruf.TabIndex = 25
        Me.cbox_etagenruf.Text = "Etagenruf"
        Me.cbox_etagenruf.UseVisualStyleBackColor = True
        '
        'cbox_sprechenanfang
        '
        Me.cbox_sprechenanfang.AutoSize = True
        Me.cbox_sprechenanfang.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_sprechenanfang.Location = New System.Drawing.Point(24, 92)
        Me.cbox_sprechenanfang.Name = "cbox_sprechenanfang"
        Me.cbox_sprechenanfang.Size = New System.Drawing.Size(105, 17)
        Me.cbox_sprechenanfang.TabIndex = 26
        Me.cbox_sprechenanfang.Text = "Sprechenanfang"
        Me.cbox_sprechenanfang.UseVisualStyleBackColor = True
        Me.cbox_sprechenanfang.Visible = False
        '
        'cbox_sprechenende
        '
        Me.cbox_sprechenende.AutoSize = True
        Me.cbox_sprechenende.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_sprechenende.Location = New System.Drawing.Point(24, 115)
        Me.cbox_sprechenende.Name = "cbox_sprechenende"
        Me.cbox_sprechenende.Size = New System.Drawing.Size(96, 17)
        Me.cbox_sprechenende.TabIndex = 27
        Me.cbox_sprechenende.Text = "Sprechenende"
        Me.cbox_sprechenende.UseVisualStyleBackColor = True
        Me.cbox_sprechenende.Visible = False
        '
        'cbox_steuerprotokoll
        '
        Me.cbox_steuerprotokoll.AutoSize = True
        Me.cbox_steuerprotokoll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_steuerprotokoll.Location = New System.Drawing.Point(24, 138)
        Me.cbox_steuerprotokoll.Name = "cbox_steuerprotokoll"
        Me.cbox_steuerprotokoll.Size = New System.Drawing.Size(97, 17)
        Me.cbox_steuerprotokoll.TabIndex = 28
        Me.cbox_steuerprotokoll.Text = "Steuerprotokoll"
        Me.cbox_steuerprotokoll.UseVisualStyleBackColor = True
        '
        'cbox_tuerlang
        '
        Me.cbox_tuerlang.AutoSize = True
        Me.cbox_tuerlang.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_tuerlang.Location = New System.Drawing.Point(24, 161)
        Me.cbox_tuerlang.Name = "cbox_tuerlang"
        Me.cbox_tuerlang.Size = New System.Drawing.Size(95, 17)
        Me.cbox_tuerlang.TabIndex = 29
        Me.cbox_tuerlang.Text = "Türöffner, lang"
        Me.cbox_tuerlang.UseVisualStyleBackColor = True
        '
        'cbox_tuerruf
        '
        Me.cbox_tuerruf.AutoSize = True
        Me.cbox_tuerruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_tuerruf.Location = New System.Drawing.Point(24, 23)
        Me.cbox_tuerruf.Name = "cbox_tuerruf"
        Me.cbox_tuerruf.Size = New System.Drawing.Size(54, 17)
        Me.cbox_tuerruf.TabIndex = 30
        Me.cbox_tuerruf.Text = "Türruf"
        Me.cbox_tuerruf.UseVisualStyleBackColor = True
        '
        'cbox_tuerlangkurz
        '
        Me.cbox_tuerlangkurz.AutoSize = True
        Me.cbox_tuerlangkurz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbox_tuerlangkurz.Location = New System.Drawing.Point(24, 184)
        Me.cbox_tuerlangkurz.Name = "cbox_tuerlangkurz"
        Me.cbox_tuerlangkurz.Size = New System.Drawing.Size(139, 17)
        Me.cbox_tuerlangkurz.TabIndex = 31
        Me.cbox_tuerlangkurz.Text = "Türöffner, lang und kurz"
        Me.cbox_tuerlangkurz.UseVisualStyleBackColor = True
        '
        'l_schaltzeit
        '
        Me.l_schaltzeit.AutoSize = True
        Me.l_schaltzeit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_schaltzeit.Location = New System.Drawing.Point(27, 134)
        Me.l_schaltzeit.Name = "l_schaltzeit"
        Me.l_schaltzeit.Size = New System.Drawing.Size(53, 13)
        Me.l_schaltzeit.TabIndex = 32
        Me.l_schaltzeit.Text = "Schaltzeit"
        '
        'cb_zeit
        '
        Me.cb_zeit.FormattingEnabled = True
        Me.cb_zeit.Location = New System.Drawing.Point(112, 131)
        Me.cb_zeit.Name = "cb_zeit"
        Me.cb_zeit.Size = New System.Drawing.Size(111, 21)
        Me.cb_zeit.TabIndex = 33
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(30, 212)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(173, 96)
        Me.tb_bemerkung.TabIndex = 57
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(27, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(112, 16)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 55
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(27, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Bezeichnung:"
        '
        'Ausloesebedingung
        '
        Me.Ausloesebedingung.Controls.Add(Me.cbox_internruf)
        Me.Ausloesebedingung.Controls.Add(Me.tb_steuerf)
        Me.Ausloesebedingung.Controls.Add(Me.l_steuerf)
        Me.Ausloesebedingung.Controls.Add(Me.cbox_etagenruf)
        Me.Ausloesebedingung.Controls.Add(Me.cbox_sprechenanfang)
        Me.Ausloesebedingung.Controls.Add(Me.cbox_sprechenende)
        Me.Ausloesebedingung.Controls.Add(Me.cbox_steuerprotokoll)
        Me.Ausloesebedingung.Controls.Add(Me.cbox_tuerlangkurz)
        Me.Ausloesebedingung.Controls.Add(Me.cbox_tuerlang)
        Me.Ausloesebedingung.Controls.Add(Me.cbox_tuerruf)
        Me.Ausloesebedingung.Location = New System.Drawing.Point(297, 19)
        Me.Ausloesebedingung.Name = "Ausloesebedingung"
        Me.Ausloesebedingung.Size = New System.Drawing.Size(248, 289)
        Me.Ausloesebedingung.TabIndex = 58
        Me.Ausloesebedingung.TabStop = False
        Me.Ausloesebedingung.Text = "Auslösebedingung"
        '
        'tb_steuerf
        '
        Me.tb_steuerf.Location = New System.Drawing.Point(105, 225)
        Me.tb_steuerf.MaxLength = 3
        Me.tb_steuerf.Name = "tb_steuerf"
        Me.tb_steuerf.Size = New System.Drawing.Size(64, 20)
        Me.tb_steuerf.TabIndex = 18
        '
        'tb_sn
        '
        Me.tb_sn.AllowDrop = True
        Me.tb_sn.Location = New System.Drawing.Point(112, 52)
        Me.tb_sn.MaxLength = 7
        Me.tb_sn.Name = "tb_sn"
        Me.tb_sn.Size = New System.Drawing.Size(100, 20)
        Me.tb_sn.TabIndex = 23
        '
        'cb_as
        '
        Me.cb_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_as.FormattingEnabled = True
        Me.cb_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cb_as.Location = New System.Drawing.Point(112, 90)
        Me.cb_as.Name = "cb_as"
        Me.cb_as.Size = New System.Drawing.Size(121, 21)
        Me.cb_as.TabIndex = 2
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(588, 19)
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
        'dialog_tre2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 477)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.Ausloesebedingung)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cb_zeit)
        Me.Controls.Add(Me.tb_sn)
        Me.Controls.Add(Me.l_sn)
        Me.Controls.Add(Me.l_schaltzeit)
        Me.Controls.Add(Me.l_as)
        Me.Controls.Add(Me.cb_as)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_tre2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_tre2"
        Me.Ausloesebedingung.ResumeLayout(False)
        Me.Ausloesebedingung.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cb_as As as_combobox
    Friend WithEvents tb_steuerf As steuerfunktion
    Friend WithEvents l_as As System.Windows.Forms.Label
    Friend WithEvents l_steuerf As System.Windows.Forms.Label
    Friend WithEvents l_sn As System.Windows.Forms.Label
    Friend WithEvents tb_sn As seriennummer
    Friend WithEvents cbox_internruf As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_etagenruf As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_sprechenanfang As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_sprechenende As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_steuerprotokoll As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_tuerlang As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_tuerruf As System.Windows.Forms.CheckBox
    Friend WithEvents cbox_tuerlangkurz As System.Windows.Forms.CheckBox
    Friend WithEvents l_schaltzeit As System.Windows.Forms.Label
    Friend WithEvents cb_zeit As System.Windows.Forms.ComboBox
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Ausloesebedingung As System.Windows.Forms.GroupBox
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
End Class
