<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_ami1090x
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
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_software = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cb_geraetepar7 = New System.Windows.Forms.CheckBox()
        Me.l_pak = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_hintergrundbeleuchtung = New System.Windows.Forms.CheckBox()
        Me.gb_einbauposition = New System.Windows.Forms.GroupBox()
        Me.comb_zeile = New System.Windows.Forms.ComboBox()
        Me.comb_spalte = New System.Windows.Forms.ComboBox()
        Me.l_zeile = New System.Windows.Forms.Label()
        Me.l_spalte = New System.Windows.Forms.Label()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.gb_version.SuspendLayout()
        Me.gb_einbauposition.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(304, 64)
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
        Me.Label8.Location = New System.Drawing.Point(301, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "Bemerkung:"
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
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(542, 45)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 132
        Me.gb_version.TabStop = False
        Me.gb_version.Text = "Version"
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
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(121, 45)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 125
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(36, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "Bezeichnung:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.AMI10904
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(39, 230)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 300)
        Me.Panel1.TabIndex = 111
        Me.Panel1.Visible = False
        '
        'cb_geraetepar7
        '
        Me.cb_geraetepar7.AutoSize = True
        Me.cb_geraetepar7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_geraetepar7.Location = New System.Drawing.Point(39, 127)
        Me.cb_geraetepar7.Name = "cb_geraetepar7"
        Me.cb_geraetepar7.Size = New System.Drawing.Size(113, 17)
        Me.cb_geraetepar7.TabIndex = 117
        Me.cb_geraetepar7.Text = "Programmiersperre"
        Me.cb_geraetepar7.UseVisualStyleBackColor = True
        '
        'l_pak
        '
        Me.l_pak.AutoSize = True
        Me.l_pak.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_pak.Location = New System.Drawing.Point(36, 204)
        Me.l_pak.Name = "l_pak"
        Me.l_pak.Size = New System.Drawing.Size(229, 13)
        Me.l_pak.TabIndex = 112
        Me.l_pak.Text = "Klicken Sie auf die zu programmierende Taste!!"
        Me.l_pak.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(36, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "AS Adresse:"
        '
        'cb_hintergrundbeleuchtung
        '
        Me.cb_hintergrundbeleuchtung.AutoSize = True
        Me.cb_hintergrundbeleuchtung.Location = New System.Drawing.Point(39, 150)
        Me.cb_hintergrundbeleuchtung.Name = "cb_hintergrundbeleuchtung"
        Me.cb_hintergrundbeleuchtung.Size = New System.Drawing.Size(140, 17)
        Me.cb_hintergrundbeleuchtung.TabIndex = 133
        Me.cb_hintergrundbeleuchtung.Text = "Hintergrundbeleuchtung"
        Me.cb_hintergrundbeleuchtung.UseVisualStyleBackColor = True
        '
        'gb_einbauposition
        '
        Me.gb_einbauposition.Controls.Add(Me.comb_zeile)
        Me.gb_einbauposition.Controls.Add(Me.comb_spalte)
        Me.gb_einbauposition.Controls.Add(Me.l_zeile)
        Me.gb_einbauposition.Controls.Add(Me.l_spalte)
        Me.gb_einbauposition.Location = New System.Drawing.Point(542, 127)
        Me.gb_einbauposition.Name = "gb_einbauposition"
        Me.gb_einbauposition.Size = New System.Drawing.Size(165, 100)
        Me.gb_einbauposition.TabIndex = 134
        Me.gb_einbauposition.TabStop = False
        Me.gb_einbauposition.Text = "Einbauposition"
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
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(121, 79)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 123
        '
        'dialog_ami1090x
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 624)
        Me.Controls.Add(Me.gb_einbauposition)
        Me.Controls.Add(Me.cb_hintergrundbeleuchtung)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.cb_geraetepar7)
        Me.Controls.Add(Me.l_pak)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_ami1090x"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_ami1090x"
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.gb_einbauposition.ResumeLayout(False)
        Me.gb_einbauposition.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents cb_geraetepar7 As System.Windows.Forms.CheckBox
    Friend WithEvents l_pak As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb_hintergrundbeleuchtung As System.Windows.Forms.CheckBox
    Friend WithEvents gb_einbauposition As System.Windows.Forms.GroupBox
    Friend WithEvents comb_zeile As System.Windows.Forms.ComboBox
    Friend WithEvents comb_spalte As System.Windows.Forms.ComboBox
    Friend WithEvents l_zeile As System.Windows.Forms.Label
    Friend WithEvents l_spalte As System.Windows.Forms.Label
End Class
