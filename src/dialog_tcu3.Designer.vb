<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tcu3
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
        Me.l_tcu = New System.Windows.Forms.Label()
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cb_tdauer = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbox_rufzeit = New System.Windows.Forms.ComboBox()
        Me.Testmodus = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbox_module = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(62, 258)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 105)
        Me.Panel1.TabIndex = 32
        '
        'cb_geraetepar2
        '
        Me.cb_geraetepar2.AutoSize = True
        Me.cb_geraetepar2.Location = New System.Drawing.Point(316, 323)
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
        Me.cb_geraetepar4.Location = New System.Drawing.Point(316, 346)
        Me.cb_geraetepar4.Name = "cb_geraetepar4"
        Me.cb_geraetepar4.Size = New System.Drawing.Size(224, 17)
        Me.cb_geraetepar4.TabIndex = 41
        Me.cb_geraetepar4.Text = "Türöffnen nur während Sprechverbindung"
        Me.cb_geraetepar4.UseVisualStyleBackColor = True
        Me.cb_geraetepar4.Visible = False
        '
        'cb_geraetepar5
        '
        Me.cb_geraetepar5.AutoSize = True
        Me.cb_geraetepar5.Location = New System.Drawing.Point(316, 33)
        Me.cb_geraetepar5.Name = "cb_geraetepar5"
        Me.cb_geraetepar5.Size = New System.Drawing.Size(213, 17)
        Me.cb_geraetepar5.TabIndex = 40
        Me.cb_geraetepar5.Text = "Türöffner nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar5.UseVisualStyleBackColor = True
        '
        'cb_geraetepar6
        '
        Me.cb_geraetepar6.AutoSize = True
        Me.cb_geraetepar6.Location = New System.Drawing.Point(316, 79)
        Me.cb_geraetepar6.Name = "cb_geraetepar6"
        Me.cb_geraetepar6.Size = New System.Drawing.Size(216, 17)
        Me.cb_geraetepar6.TabIndex = 39
        Me.cb_geraetepar6.Text = "Sprechen nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar6.UseVisualStyleBackColor = True
        '
        'cb_geraetepar7
        '
        Me.cb_geraetepar7.AutoSize = True
        Me.cb_geraetepar7.Location = New System.Drawing.Point(316, 102)
        Me.cb_geraetepar7.Name = "cb_geraetepar7"
        Me.cb_geraetepar7.Size = New System.Drawing.Size(113, 17)
        Me.cb_geraetepar7.TabIndex = 38
        Me.cb_geraetepar7.Text = "Programmiersperre"
        Me.cb_geraetepar7.UseVisualStyleBackColor = True
        '
        'cb_geraetepar1
        '
        Me.cb_geraetepar1.AutoSize = True
        Me.cb_geraetepar1.Location = New System.Drawing.Point(316, 300)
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
        Me.cbox_rufton.Location = New System.Drawing.Point(148, 173)
        Me.cbox_rufton.Name = "cbox_rufton"
        Me.cbox_rufton.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufton.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Quittungstöne:"
        '
        'l_tcu
        '
        Me.l_tcu.AutoSize = True
        Me.l_tcu.Location = New System.Drawing.Point(23, 232)
        Me.l_tcu.Name = "l_tcu"
        Me.l_tcu.Size = New System.Drawing.Size(264, 13)
        Me.l_tcu.TabIndex = 33
        Me.l_tcu.Text = "Klicken Sie auf den zu programmierenden Matrixpunkt!"
        Me.l_tcu.Visible = False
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
        Me.tb_bemerkung.Location = New System.Drawing.Point(316, 145)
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
        Me.Label8.Location = New System.Drawing.Point(313, 129)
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
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(23, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Türöffner-Dauer:"
        '
        'cb_tdauer
        '
        Me.cb_tdauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_tdauer.FormattingEnabled = True
        Me.cb_tdauer.Location = New System.Drawing.Point(148, 145)
        Me.cb_tdauer.Name = "cb_tdauer"
        Me.cb_tdauer.Size = New System.Drawing.Size(121, 21)
        Me.cb_tdauer.TabIndex = 58
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(23, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 22)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Rufzeit:"
        '
        'cbox_rufzeit
        '
        Me.cbox_rufzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufzeit.FormattingEnabled = True
        Me.cbox_rufzeit.Location = New System.Drawing.Point(148, 201)
        Me.cbox_rufzeit.Name = "cbox_rufzeit"
        Me.cbox_rufzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufzeit.TabIndex = 64
        '
        'Testmodus
        '
        Me.Testmodus.Location = New System.Drawing.Point(540, 19)
        Me.Testmodus.Name = "Testmodus"
        Me.Testmodus.Size = New System.Drawing.Size(186, 23)
        Me.Testmodus.TabIndex = 66
        Me.Testmodus.Text = "Tastenprüfmodus starten"
        Me.Testmodus.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(537, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(190, 45)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "ermöglicht die Bestimmung: an welchen Klemmpunkten ist die Klingeltaste angeschlo" & _
    "ssen?"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(537, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 13)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "Modul"
        '
        'cbox_module
        '
        Me.cbox_module.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_module.FormattingEnabled = True
        Me.cbox_module.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.cbox_module.Location = New System.Drawing.Point(640, 103)
        Me.cbox_module.Name = "cbox_module"
        Me.cbox_module.Size = New System.Drawing.Size(62, 21)
        Me.cbox_module.TabIndex = 69
        '
        'dialog_tcu3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(740, 392)
        Me.Controls.Add(Me.cbox_module)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Testmodus)
        Me.Controls.Add(Me.Label9)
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
        Me.Controls.Add(Me.l_tcu)
        Me.Controls.Add(Me.cbox_sprechzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbox_tuerbereit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_as_sperre)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_tcu3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_tcu3"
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
    Friend WithEvents l_tcu As System.Windows.Forms.Label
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
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbox_rufzeit As System.Windows.Forms.ComboBox
    Friend WithEvents Testmodus As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbox_module As System.Windows.Forms.ComboBox
End Class
