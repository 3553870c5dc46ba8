<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_pes_basis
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
        Me.cb_geraetepar6 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar7 = New System.Windows.Forms.CheckBox()
        Me.cb_geraetepar1 = New System.Windows.Forms.CheckBox()
        Me.cbox_rufton = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.l_pes = New System.Windows.Forms.Label()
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
        Me.cbox_as = New CymeLin.as_combobox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbox_pes = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(23, 226)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 105)
        Me.Panel1.TabIndex = 32
        '
        'cb_geraetepar2
        '
        Me.cb_geraetepar2.AutoSize = True
        Me.cb_geraetepar2.Location = New System.Drawing.Point(316, 33)
        Me.cb_geraetepar2.Name = "cb_geraetepar2"
        Me.cb_geraetepar2.Size = New System.Drawing.Size(218, 17)
        Me.cb_geraetepar2.TabIndex = 43
        Me.cb_geraetepar2.Text = "Poweraufschaltung bei Türöffnerfunktion"
        Me.cb_geraetepar2.UseVisualStyleBackColor = True
        '
        'cb_geraetepar3
        '
        Me.cb_geraetepar3.AutoSize = True
        Me.cb_geraetepar3.Location = New System.Drawing.Point(316, 56)
        Me.cb_geraetepar3.Name = "cb_geraetepar3"
        Me.cb_geraetepar3.Size = New System.Drawing.Size(164, 17)
        Me.cb_geraetepar3.TabIndex = 42
        Me.cb_geraetepar3.Text = "Lichtschaltfunktion aktivieren"
        Me.cb_geraetepar3.UseVisualStyleBackColor = True
        '
        'cb_geraetepar4
        '
        Me.cb_geraetepar4.AutoSize = True
        Me.cb_geraetepar4.Location = New System.Drawing.Point(316, 79)
        Me.cb_geraetepar4.Name = "cb_geraetepar4"
        Me.cb_geraetepar4.Size = New System.Drawing.Size(224, 17)
        Me.cb_geraetepar4.TabIndex = 41
        Me.cb_geraetepar4.Text = "Türöffnen nur während Sprechverbindung"
        Me.cb_geraetepar4.UseVisualStyleBackColor = True
        '
        'cb_geraetepar6
        '
        Me.cb_geraetepar6.AutoSize = True
        Me.cb_geraetepar6.Location = New System.Drawing.Point(316, 102)
        Me.cb_geraetepar6.Name = "cb_geraetepar6"
        Me.cb_geraetepar6.Size = New System.Drawing.Size(216, 17)
        Me.cb_geraetepar6.TabIndex = 39
        Me.cb_geraetepar6.Text = "Sprechen nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar6.UseVisualStyleBackColor = True
        '
        'cb_geraetepar7
        '
        Me.cb_geraetepar7.AutoSize = True
        Me.cb_geraetepar7.Location = New System.Drawing.Point(316, 125)
        Me.cb_geraetepar7.Name = "cb_geraetepar7"
        Me.cb_geraetepar7.Size = New System.Drawing.Size(113, 17)
        Me.cb_geraetepar7.TabIndex = 38
        Me.cb_geraetepar7.Text = "Programmiersperre"
        Me.cb_geraetepar7.UseVisualStyleBackColor = True
        '
        'cb_geraetepar1
        '
        Me.cb_geraetepar1.AutoSize = True
        Me.cb_geraetepar1.Location = New System.Drawing.Point(316, 10)
        Me.cb_geraetepar1.Name = "cb_geraetepar1"
        Me.cb_geraetepar1.Size = New System.Drawing.Size(249, 17)
        Me.cb_geraetepar1.TabIndex = 37
        Me.cb_geraetepar1.Text = "Lautsprecher bei Türöffnerfunktion ausschalten"
        Me.cb_geraetepar1.UseVisualStyleBackColor = True
        '
        'cbox_rufton
        '
        Me.cbox_rufton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufton.DropDownWidth = 300
        Me.cbox_rufton.FormattingEnabled = True
        Me.cbox_rufton.Items.AddRange(New Object() {"Grundzustand", "Quittungston bei Aufbau einer Sprechverbindung setzen", "kurzer Quittungston bei Türrufen", "kein Quittungston bei Türrufen (außer P-Mode)"})
        Me.cbox_rufton.Location = New System.Drawing.Point(148, 145)
        Me.cbox_rufton.Name = "cbox_rufton"
        Me.cbox_rufton.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufton.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Quittungstöne:"
        '
        'l_pes
        '
        Me.l_pes.AutoSize = True
        Me.l_pes.Location = New System.Drawing.Point(23, 204)
        Me.l_pes.Name = "l_pes"
        Me.l_pes.Size = New System.Drawing.Size(264, 13)
        Me.l_pes.TabIndex = 33
        Me.l_pes.Text = "Klicken Sie auf die zu programmierende Taste!!"
        Me.l_pes.Visible = False
        '
        'cbox_sprechzeit
        '
        Me.cbox_sprechzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_sprechzeit.FormattingEnabled = True
        Me.cbox_sprechzeit.Location = New System.Drawing.Point(148, 117)
        Me.cbox_sprechzeit.Name = "cbox_sprechzeit"
        Me.cbox_sprechzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_sprechzeit.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(23, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Sprechzeitbegrenzung:"
        '
        'cbox_tuerbereit
        '
        Me.cbox_tuerbereit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_tuerbereit.FormattingEnabled = True
        Me.cbox_tuerbereit.Location = New System.Drawing.Point(148, 90)
        Me.cbox_tuerbereit.Name = "cbox_tuerbereit"
        Me.cbox_tuerbereit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_tuerbereit.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Türbereitschaftzeit:"
        '
        'cb_as_sperre
        '
        Me.cb_as_sperre.AutoSize = True
        Me.cb_as_sperre.Location = New System.Drawing.Point(195, 56)
        Me.cb_as_sperre.Name = "cb_as_sperre"
        Me.cb_as_sperre.Size = New System.Drawing.Size(74, 17)
        Me.cb_as_sperre.TabIndex = 27
        Me.cb_as_sperre.Text = "AS-Sperre"
        Me.cb_as_sperre.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "AS Adresse:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(108, 19)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Bezeichnung:"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(316, 168)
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
        Me.Label8.Location = New System.Drawing.Point(313, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Bemerkung:"
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(108, 54)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Tastenanzahl wählen"
        '
        'cbox_pes
        '
        Me.cbox_pes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_pes.FormattingEnabled = True
        Me.cbox_pes.Items.AddRange(New Object() {"1 Tasten", "2 Tasten", "3 Tasten", "4 Tasten", "5 Tasten", "6 Tasten", "7 Tasten", "8 Tasten", "9 Tasten", "10 Tasten"})
        Me.cbox_pes.Location = New System.Drawing.Point(148, 173)
        Me.cbox_pes.Name = "cbox_pes"
        Me.cbox_pes.Size = New System.Drawing.Size(121, 21)
        Me.cbox_pes.TabIndex = 66
        '
        'dialog_pes_basis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(601, 560)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbox_pes)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.cb_geraetepar2)
        Me.Controls.Add(Me.cb_geraetepar3)
        Me.Controls.Add(Me.cb_geraetepar4)
        Me.Controls.Add(Me.cb_geraetepar6)
        Me.Controls.Add(Me.cb_geraetepar7)
        Me.Controls.Add(Me.cb_geraetepar1)
        Me.Controls.Add(Me.cbox_rufton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.l_pes)
        Me.Controls.Add(Me.cbox_sprechzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbox_tuerbereit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_as_sperre)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_pes_basis"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_pes_basis"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents l_pes As System.Windows.Forms.Label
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbox_pes As System.Windows.Forms.ComboBox
End Class
