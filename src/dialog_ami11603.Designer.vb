<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_ami11603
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
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.col_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_sn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_sn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_telnr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_anr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.b_hinzufuegen = New System.Windows.Forms.Button()
        Me.b_bearbeiten = New System.Windows.Forms.Button()
        Me.b_Loeschen = New System.Windows.Forms.Button()
        Me.b_AlleLoeschen = New System.Windows.Forms.Button()
        Me.cb_fbo1100 = New System.Windows.Forms.CheckBox()
        Me.gb_version.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(304, 64)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        Me.tb_bemerkung.TabIndex = 3
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(301, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Bemerkung:"
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(542, 45)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(160, 56)
        Me.gb_version.TabIndex = 6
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
        Me.l_hardware.Text = "Hardware: "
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
        Me.tb_bezeichnung.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Bezeichnung:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "AS Adresse:"
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Location = New System.Drawing.Point(121, 79)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 5
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_name, Me.col_sn1, Me.col_sn2, Me.col_telnr, Me.col_anr})
        Me.DataGridView1.Location = New System.Drawing.Point(39, 190)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(560, 400)
        Me.DataGridView1.TabIndex = 8
        '
        'col_name
        '
        Me.col_name.HeaderText = "Name"
        Me.col_name.Name = "col_name"
        Me.col_name.ReadOnly = True
        Me.col_name.Width = 200
        '
        'col_sn1
        '
        Me.col_sn1.HeaderText = "Seriennummer 1"
        Me.col_sn1.Name = "col_sn1"
        Me.col_sn1.ReadOnly = True
        '
        'col_sn2
        '
        Me.col_sn2.HeaderText = "Seriennummer 2"
        Me.col_sn2.Name = "col_sn2"
        Me.col_sn2.ReadOnly = True
        '
        'col_telnr
        '
        Me.col_telnr.HeaderText = "Telefonnummer"
        Me.col_telnr.Name = "col_telnr"
        Me.col_telnr.ReadOnly = True
        '
        'col_anr
        '
        Me.col_anr.HeaderText = "Appartmentnummer"
        Me.col_anr.Name = "col_anr"
        Me.col_anr.ReadOnly = True
        Me.col_anr.Width = 120
        '
        'b_hinzufuegen
        '
        Me.b_hinzufuegen.Location = New System.Drawing.Point(615, 190)
        Me.b_hinzufuegen.Name = "b_hinzufuegen"
        Me.b_hinzufuegen.Size = New System.Drawing.Size(110, 23)
        Me.b_hinzufuegen.TabIndex = 9
        Me.b_hinzufuegen.Text = "Hinzufügen"
        Me.b_hinzufuegen.UseVisualStyleBackColor = True
        '
        'b_bearbeiten
        '
        Me.b_bearbeiten.Location = New System.Drawing.Point(615, 219)
        Me.b_bearbeiten.Name = "b_bearbeiten"
        Me.b_bearbeiten.Size = New System.Drawing.Size(110, 23)
        Me.b_bearbeiten.TabIndex = 10
        Me.b_bearbeiten.Text = "Bearbeiten"
        Me.b_bearbeiten.UseVisualStyleBackColor = True
        '
        'b_Loeschen
        '
        Me.b_Loeschen.Location = New System.Drawing.Point(615, 248)
        Me.b_Loeschen.Name = "b_Loeschen"
        Me.b_Loeschen.Size = New System.Drawing.Size(110, 23)
        Me.b_Loeschen.TabIndex = 11
        Me.b_Loeschen.Text = "Löschen"
        Me.b_Loeschen.UseVisualStyleBackColor = True
        '
        'b_AlleLoeschen
        '
        Me.b_AlleLoeschen.Location = New System.Drawing.Point(615, 277)
        Me.b_AlleLoeschen.Name = "b_AlleLoeschen"
        Me.b_AlleLoeschen.Size = New System.Drawing.Size(110, 23)
        Me.b_AlleLoeschen.TabIndex = 12
        Me.b_AlleLoeschen.Text = "Alle löschen"
        Me.b_AlleLoeschen.UseVisualStyleBackColor = True
        '
        'cb_fbo1100
        '
        Me.cb_fbo1100.AutoSize = True
        Me.cb_fbo1100.Location = New System.Drawing.Point(39, 163)
        Me.cb_fbo1100.Name = "cb_fbo1100"
        Me.cb_fbo1100.Size = New System.Drawing.Size(180, 17)
        Me.cb_fbo1100.TabIndex = 7
        Me.cb_fbo1100.Text = "Telefonnummern (FBO1100)"
        Me.cb_fbo1100.UseVisualStyleBackColor = True
        '
        'dialog_ami11603
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 610)
        Me.Controls.Add(Me.cb_fbo1100)
        Me.Controls.Add(Me.b_AlleLoeschen)
        Me.Controls.Add(Me.b_Loeschen)
        Me.Controls.Add(Me.b_bearbeiten)
        Me.Controls.Add(Me.b_hinzufuegen)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_ami11603"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_ami11603"
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents col_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_sn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_sn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_telnr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_anr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents b_hinzufuegen As System.Windows.Forms.Button
    Friend WithEvents b_bearbeiten As System.Windows.Forms.Button
    Friend WithEvents b_Loeschen As System.Windows.Forms.Button
    Friend WithEvents b_AlleLoeschen As System.Windows.Forms.Button
    Friend WithEvents cb_fbo1100 As System.Windows.Forms.CheckBox
End Class
