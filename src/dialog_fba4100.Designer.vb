<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_fba4100
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.l_Bezeichnung = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.l_Bemerkung = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.l_sms_sn = New System.Windows.Forms.Label()
        Me.l_FreiesProtokoll1 = New System.Windows.Forms.Label()
        Me.b_protokoll = New System.Windows.Forms.Button()
        Me.cb_hintergrundbeleuchtung = New System.Windows.Forms.CheckBox()
        Me.tb_display1 = New System.Windows.Forms.TextBox()
        Me.gb_display = New System.Windows.Forms.GroupBox()
        Me.tb_display4 = New System.Windows.Forms.TextBox()
        Me.tb_display3 = New System.Windows.Forms.TextBox()
        Me.tb_display2 = New System.Windows.Forms.TextBox()
        Me.tb_sms_sn = New CymeLin.seriennummer()
        Me.tb_freiesprotokoll = New CymeLin.hexfield()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.l_Relaisschaltzeit = New System.Windows.Forms.Label()
        Me.cb_relaisschaltzeit = New System.Windows.Forms.ComboBox()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.gb_display.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.SuspendLayout()
        '
        'l_Bezeichnung
        '
        Me.l_Bezeichnung.AutoSize = True
        Me.l_Bezeichnung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_Bezeichnung.Location = New System.Drawing.Point(266, 204)
        Me.l_Bezeichnung.Name = "l_Bezeichnung"
        Me.l_Bezeichnung.Size = New System.Drawing.Size(72, 13)
        Me.l_Bezeichnung.TabIndex = 73
        Me.l_Bezeichnung.Text = "Bezeichnung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(351, 201)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 74
        '
        'l_Bemerkung
        '
        Me.l_Bemerkung.AutoSize = True
        Me.l_Bemerkung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_Bemerkung.Location = New System.Drawing.Point(266, 247)
        Me.l_Bemerkung.Name = "l_Bemerkung"
        Me.l_Bemerkung.Size = New System.Drawing.Size(64, 13)
        Me.l_Bemerkung.TabIndex = 75
        Me.l_Bemerkung.Text = "Bemerkung:"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(269, 263)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(173, 96)
        Me.tb_bemerkung.TabIndex = 76
        Me.tb_bemerkung.Text = ""
        '
        'l_sms_sn
        '
        Me.l_sms_sn.AutoSize = True
        Me.l_sms_sn.Location = New System.Drawing.Point(27, 33)
        Me.l_sms_sn.Name = "l_sms_sn"
        Me.l_sms_sn.Size = New System.Drawing.Size(153, 13)
        Me.l_sms_sn.TabIndex = 77
        Me.l_sms_sn.Text = "Kurzmittteilungs Seriennummer:"
        '
        'l_FreiesProtokoll1
        '
        Me.l_FreiesProtokoll1.AutoSize = True
        Me.l_FreiesProtokoll1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_FreiesProtokoll1.Location = New System.Drawing.Point(27, 69)
        Me.l_FreiesProtokoll1.Name = "l_FreiesProtokoll1"
        Me.l_FreiesProtokoll1.Size = New System.Drawing.Size(82, 13)
        Me.l_FreiesProtokoll1.TabIndex = 345
        Me.l_FreiesProtokoll1.Text = "Freies Protokoll:"
        '
        'b_protokoll
        '
        Me.b_protokoll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_protokoll.Location = New System.Drawing.Point(247, 62)
        Me.b_protokoll.Name = "b_protokoll"
        Me.b_protokoll.Size = New System.Drawing.Size(128, 26)
        Me.b_protokoll.TabIndex = 346
        Me.b_protokoll.Text = "Protokoll eingeben"
        Me.b_protokoll.UseVisualStyleBackColor = True
        '
        'cb_hintergrundbeleuchtung
        '
        Me.cb_hintergrundbeleuchtung.AutoSize = True
        Me.cb_hintergrundbeleuchtung.Location = New System.Drawing.Point(30, 108)
        Me.cb_hintergrundbeleuchtung.Name = "cb_hintergrundbeleuchtung"
        Me.cb_hintergrundbeleuchtung.Size = New System.Drawing.Size(140, 17)
        Me.cb_hintergrundbeleuchtung.TabIndex = 348
        Me.cb_hintergrundbeleuchtung.Text = "Hintergrundbeleuchtung"
        Me.cb_hintergrundbeleuchtung.UseVisualStyleBackColor = True
        '
        'tb_display1
        '
        Me.tb_display1.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_display1.Location = New System.Drawing.Point(16, 23)
        Me.tb_display1.MaxLength = 16
        Me.tb_display1.Name = "tb_display1"
        Me.tb_display1.Size = New System.Drawing.Size(168, 23)
        Me.tb_display1.TabIndex = 350
        '
        'gb_display
        '
        Me.gb_display.Controls.Add(Me.tb_display4)
        Me.gb_display.Controls.Add(Me.tb_display3)
        Me.gb_display.Controls.Add(Me.tb_display2)
        Me.gb_display.Controls.Add(Me.tb_display1)
        Me.gb_display.Location = New System.Drawing.Point(30, 204)
        Me.gb_display.Name = "gb_display"
        Me.gb_display.Size = New System.Drawing.Size(205, 166)
        Me.gb_display.TabIndex = 354
        Me.gb_display.TabStop = False
        Me.gb_display.Text = "Displaytext"
        '
        'tb_display4
        '
        Me.tb_display4.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_display4.Location = New System.Drawing.Point(16, 125)
        Me.tb_display4.MaxLength = 16
        Me.tb_display4.Name = "tb_display4"
        Me.tb_display4.Size = New System.Drawing.Size(168, 23)
        Me.tb_display4.TabIndex = 353
        '
        'tb_display3
        '
        Me.tb_display3.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_display3.Location = New System.Drawing.Point(16, 96)
        Me.tb_display3.MaxLength = 16
        Me.tb_display3.Name = "tb_display3"
        Me.tb_display3.Size = New System.Drawing.Size(168, 23)
        Me.tb_display3.TabIndex = 352
        '
        'tb_display2
        '
        Me.tb_display2.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_display2.Location = New System.Drawing.Point(16, 52)
        Me.tb_display2.MaxLength = 16
        Me.tb_display2.Name = "tb_display2"
        Me.tb_display2.Size = New System.Drawing.Size(168, 23)
        Me.tb_display2.TabIndex = 351
        '
        'tb_sms_sn
        '
        Me.tb_sms_sn.AllowDrop = True
        Me.tb_sms_sn.Location = New System.Drawing.Point(199, 30)
        Me.tb_sms_sn.MaxLength = 7
        Me.tb_sms_sn.Name = "tb_sms_sn"
        Me.tb_sms_sn.Size = New System.Drawing.Size(75, 20)
        Me.tb_sms_sn.TabIndex = 355
        '
        'tb_freiesprotokoll
        '
        Me.tb_freiesprotokoll.Location = New System.Drawing.Point(127, 66)
        Me.tb_freiesprotokoll.MaxLength = 8
        Me.tb_freiesprotokoll.Name = "tb_freiesprotokoll"
        Me.tb_freiesprotokoll.Size = New System.Drawing.Size(100, 20)
        Me.tb_freiesprotokoll.TabIndex = 347
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.FBA4100_UP
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(416, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(253, 126)
        Me.Panel1.TabIndex = 356
        '
        'l_Relaisschaltzeit
        '
        Me.l_Relaisschaltzeit.AutoSize = True
        Me.l_Relaisschaltzeit.Location = New System.Drawing.Point(27, 146)
        Me.l_Relaisschaltzeit.Name = "l_Relaisschaltzeit"
        Me.l_Relaisschaltzeit.Size = New System.Drawing.Size(83, 13)
        Me.l_Relaisschaltzeit.TabIndex = 357
        Me.l_Relaisschaltzeit.Text = "Relaisschaltzeit:"
        '
        'cb_relaisschaltzeit
        '
        Me.cb_relaisschaltzeit.FormattingEnabled = True
        Me.cb_relaisschaltzeit.Location = New System.Drawing.Point(127, 143)
        Me.cb_relaisschaltzeit.Name = "cb_relaisschaltzeit"
        Me.cb_relaisschaltzeit.Size = New System.Drawing.Size(108, 21)
        Me.cb_relaisschaltzeit.TabIndex = 358
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(695, 33)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 359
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
        'dialog_fba4100
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 522)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.cb_relaisschaltzeit)
        Me.Controls.Add(Me.l_Relaisschaltzeit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tb_sms_sn)
        Me.Controls.Add(Me.gb_display)
        Me.Controls.Add(Me.cb_hintergrundbeleuchtung)
        Me.Controls.Add(Me.l_FreiesProtokoll1)
        Me.Controls.Add(Me.tb_freiesprotokoll)
        Me.Controls.Add(Me.b_protokoll)
        Me.Controls.Add(Me.l_sms_sn)
        Me.Controls.Add(Me.l_Bezeichnung)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.l_Bemerkung)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_fba4100"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_fba4100"
        Me.gb_display.ResumeLayout(False)
        Me.gb_display.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l_Bezeichnung As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents l_Bemerkung As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents l_sms_sn As System.Windows.Forms.Label
    Friend WithEvents l_FreiesProtokoll1 As System.Windows.Forms.Label
    Friend WithEvents tb_freiesprotokoll As CymeLin.hexfield
    Friend WithEvents b_protokoll As System.Windows.Forms.Button
    Friend WithEvents cb_hintergrundbeleuchtung As System.Windows.Forms.CheckBox
    Friend WithEvents tb_display1 As System.Windows.Forms.TextBox
    Friend WithEvents gb_display As System.Windows.Forms.GroupBox
    Friend WithEvents tb_sms_sn As CymeLin.seriennummer
    Friend WithEvents tb_display4 As System.Windows.Forms.TextBox
    Friend WithEvents tb_display3 As System.Windows.Forms.TextBox
    Friend WithEvents tb_display2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents l_Relaisschaltzeit As System.Windows.Forms.Label
    Friend WithEvents cb_relaisschaltzeit As System.Windows.Forms.ComboBox
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
End Class
