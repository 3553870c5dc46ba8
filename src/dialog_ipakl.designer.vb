<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_ipakl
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
        Me.components = New System.ComponentModel.Container()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cb_rdauer = New System.Windows.Forms.ComboBox()
        Me.lb_n_key = New System.Windows.Forms.ListBox()
        Me.lb_a_key = New System.Windows.Forms.ListBox()
        Me.b_add = New System.Windows.Forms.Button()
        Me.b_delete = New System.Windows.Forms.Button()
        Me.b_sort_no = New System.Windows.Forms.Button()
        Me.b_sort_alph = New System.Windows.Forms.Button()
        Me.b_add_pkey = New System.Windows.Forms.Button()
        Me.b_delete_pkey = New System.Windows.Forms.Button()
        Me.cb_funktion = New System.Windows.Forms.ComboBox()
        Me.tb_key_bez = New System.Windows.Forms.TextBox()
        Me.cb_extern = New System.Windows.Forms.CheckBox()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.b_zuordnung = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.b_kopieren_za = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(388, 28)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 98)
        Me.tb_bemerkung.TabIndex = 1
        Me.tb_bemerkung.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(304, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(119, 28)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 59
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(34, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Bezeichnung:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(34, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "AS Adresse:"
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(34, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Relaisschaltzeit:"
        '
        'cb_rdauer
        '
        Me.cb_rdauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_rdauer.FormattingEnabled = True
        Me.cb_rdauer.Location = New System.Drawing.Point(159, 140)
        Me.cb_rdauer.Name = "cb_rdauer"
        Me.cb_rdauer.Size = New System.Drawing.Size(121, 21)
        Me.cb_rdauer.TabIndex = 5
        '
        'lb_n_key
        '
        Me.lb_n_key.FormattingEnabled = True
        Me.lb_n_key.Location = New System.Drawing.Point(37, 220)
        Me.lb_n_key.Name = "lb_n_key"
        Me.lb_n_key.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lb_n_key.Size = New System.Drawing.Size(147, 199)
        Me.lb_n_key.Sorted = True
        Me.lb_n_key.TabIndex = 66
        '
        'lb_a_key
        '
        Me.lb_a_key.FormattingEnabled = True
        Me.lb_a_key.Location = New System.Drawing.Point(421, 220)
        Me.lb_a_key.Name = "lb_a_key"
        Me.lb_a_key.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lb_a_key.Size = New System.Drawing.Size(147, 199)
        Me.lb_a_key.Sorted = True
        Me.lb_a_key.TabIndex = 67
        '
        'b_add
        '
        Me.b_add.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_add.Location = New System.Drawing.Point(205, 236)
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(196, 23)
        Me.b_add.TabIndex = 68
        Me.b_add.Text = "> > > Hinzufügen"
        Me.b_add.UseVisualStyleBackColor = True
        '
        'b_delete
        '
        Me.b_delete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_delete.Location = New System.Drawing.Point(205, 265)
        Me.b_delete.Name = "b_delete"
        Me.b_delete.Size = New System.Drawing.Size(196, 23)
        Me.b_delete.TabIndex = 69
        Me.b_delete.Text = "< < < Entfernen"
        Me.b_delete.UseVisualStyleBackColor = True
        '
        'b_sort_no
        '
        Me.b_sort_no.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_sort_no.Location = New System.Drawing.Point(205, 311)
        Me.b_sort_no.Name = "b_sort_no"
        Me.b_sort_no.Size = New System.Drawing.Size(196, 23)
        Me.b_sort_no.TabIndex = 70
        Me.b_sort_no.Text = "Sortierung nach Schlüsselnummer"
        Me.b_sort_no.UseVisualStyleBackColor = True
        '
        'b_sort_alph
        '
        Me.b_sort_alph.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_sort_alph.Location = New System.Drawing.Point(205, 340)
        Me.b_sort_alph.Name = "b_sort_alph"
        Me.b_sort_alph.Size = New System.Drawing.Size(196, 23)
        Me.b_sort_alph.TabIndex = 71
        Me.b_sort_alph.Text = "Sortierung nach Bezeichnung"
        Me.b_sort_alph.UseVisualStyleBackColor = True
        '
        'b_add_pkey
        '
        Me.b_add_pkey.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_add_pkey.Location = New System.Drawing.Point(37, 425)
        Me.b_add_pkey.Name = "b_add_pkey"
        Me.b_add_pkey.Size = New System.Drawing.Size(147, 50)
        Me.b_add_pkey.TabIndex = 72
        Me.b_add_pkey.Text = "Schlüssel dem Projekt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hinzufügen"
        Me.b_add_pkey.UseVisualStyleBackColor = True
        '
        'b_delete_pkey
        '
        Me.b_delete_pkey.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_delete_pkey.Location = New System.Drawing.Point(37, 481)
        Me.b_delete_pkey.Name = "b_delete_pkey"
        Me.b_delete_pkey.Size = New System.Drawing.Size(147, 50)
        Me.b_delete_pkey.TabIndex = 73
        Me.b_delete_pkey.Text = "Schlüssel aus dem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Projekt löschen"
        Me.b_delete_pkey.UseVisualStyleBackColor = True
        '
        'cb_funktion
        '
        Me.cb_funktion.DropDownWidth = 300
        Me.cb_funktion.FormattingEnabled = True
        Me.cb_funktion.Items.AddRange(New Object() {"Türöffner mit AS-Adresse", "Steuerfunktion 1 mit eigener Seriennummer"})
        Me.cb_funktion.Location = New System.Drawing.Point(421, 425)
        Me.cb_funktion.Name = "cb_funktion"
        Me.cb_funktion.Size = New System.Drawing.Size(147, 21)
        Me.cb_funktion.TabIndex = 74
        Me.cb_funktion.Visible = False
        '
        'tb_key_bez
        '
        Me.tb_key_bez.Location = New System.Drawing.Point(421, 452)
        Me.tb_key_bez.MaxLength = 20
        Me.tb_key_bez.Name = "tb_key_bez"
        Me.tb_key_bez.Size = New System.Drawing.Size(147, 20)
        Me.tb_key_bez.TabIndex = 75
        Me.tb_key_bez.Visible = False
        '
        'cb_extern
        '
        Me.cb_extern.AutoSize = True
        Me.cb_extern.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_extern.Location = New System.Drawing.Point(37, 68)
        Me.cb_extern.Name = "cb_extern"
        Me.cb_extern.Size = New System.Drawing.Size(120, 17)
        Me.cb_extern.TabIndex = 76
        Me.cb_extern.Text = "externe Auswertung"
        Me.cb_extern.UseVisualStyleBackColor = True
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, _
            32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, _
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, _
            32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, _
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, _
            32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, _
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, _
            32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, _
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, _
            32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, _
            0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, _
            32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(159, 105)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 4
        '
        'b_zuordnung
        '
        Me.b_zuordnung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_zuordnung.Location = New System.Drawing.Point(37, 537)
        Me.b_zuordnung.Name = "b_zuordnung"
        Me.b_zuordnung.Size = New System.Drawing.Size(147, 50)
        Me.b_zuordnung.TabIndex = 77
        Me.b_zuordnung.Text = "Zuordnung anzeigen"
        Me.b_zuordnung.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 195)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Verfügbare Schlüssel:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(418, 195)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 79
        Me.Label3.Text = "Schlüssel des Lesers:"
        '
        'b_kopieren_za
        '
        Me.b_kopieren_za.Location = New System.Drawing.Point(205, 369)
        Me.b_kopieren_za.Name = "b_kopieren_za"
        Me.b_kopieren_za.Size = New System.Drawing.Size(196, 50)
        Me.b_kopieren_za.TabIndex = 131
        Me.b_kopieren_za.Text = "Markierte Schlüssel in Zwischenablage kopieren"
        Me.b_kopieren_za.UseVisualStyleBackColor = True
        '
        'dialog_ipakl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 584)
        Me.Controls.Add(Me.b_kopieren_za)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_zuordnung)
        Me.Controls.Add(Me.cb_extern)
        Me.Controls.Add(Me.tb_key_bez)
        Me.Controls.Add(Me.cb_funktion)
        Me.Controls.Add(Me.b_delete_pkey)
        Me.Controls.Add(Me.b_add_pkey)
        Me.Controls.Add(Me.b_sort_alph)
        Me.Controls.Add(Me.b_sort_no)
        Me.Controls.Add(Me.b_delete)
        Me.Controls.Add(Me.b_add)
        Me.Controls.Add(Me.lb_a_key)
        Me.Controls.Add(Me.lb_n_key)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cb_rdauer)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_ipakl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_ipak"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cb_rdauer As System.Windows.Forms.ComboBox
    Friend WithEvents lb_n_key As System.Windows.Forms.ListBox
    Friend WithEvents lb_a_key As System.Windows.Forms.ListBox
    Friend WithEvents b_add As System.Windows.Forms.Button
    Friend WithEvents b_delete As System.Windows.Forms.Button
    Friend WithEvents b_sort_no As System.Windows.Forms.Button
    Friend WithEvents b_sort_alph As System.Windows.Forms.Button
    Friend WithEvents b_add_pkey As System.Windows.Forms.Button
    Friend WithEvents b_delete_pkey As System.Windows.Forms.Button
    Friend WithEvents cb_funktion As System.Windows.Forms.ComboBox
    Friend WithEvents tb_key_bez As System.Windows.Forms.TextBox
    Friend WithEvents cb_extern As System.Windows.Forms.CheckBox
    Friend WithEvents b_zuordnung As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b_kopieren_za As System.Windows.Forms.Button
End Class
