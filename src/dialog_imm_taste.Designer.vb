<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_imm_taste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dialog_imm_taste))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.cbox_funktion = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.l_1 = New System.Windows.Forms.Label()
        Me.l_2 = New System.Windows.Forms.Label()
        Me.cb_1 = New System.Windows.Forms.CheckBox()
        Me.cb_2 = New System.Windows.Forms.CheckBox()
        Me.l_3 = New System.Windows.Forms.Label()
        Me.lautspr1 = New System.Windows.Forms.Panel()
        Me.cbox_rufton = New CymeLin.rufton_cb()
        Me.comb_as = New CymeLin.as_combobox()
        Me.Steuerfunktion2 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion1 = New CymeLin.steuerfunktion()
        Me.sn_feld = New CymeLin.seriennummer()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(117, 235)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'cbox_funktion
        '
        Me.cbox_funktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_funktion.DropDownWidth = 250
        Me.cbox_funktion.FormattingEnabled = True
        Me.cbox_funktion.Items.AddRange(New Object() {"Bearbeitung Türruf/Sprechen zur Tür/Türöffner", "Kommunikation Innensprechstelle", "Sensorfunktion", "Rufumleitung", "Steuerfunktion senden", "Taste nicht belegt"})
        Me.cbox_funktion.Location = New System.Drawing.Point(79, 26)
        Me.cbox_funktion.Name = "cbox_funktion"
        Me.cbox_funktion.Size = New System.Drawing.Size(184, 21)
        Me.cbox_funktion.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Funktion:"
        '
        'l_1
        '
        Me.l_1.AutoSize = True
        Me.l_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_1.Location = New System.Drawing.Point(12, 75)
        Me.l_1.Name = "l_1"
        Me.l_1.Size = New System.Drawing.Size(77, 13)
        Me.l_1.TabIndex = 4
        Me.l_1.Text = "Seriennummer:"
        '
        'l_2
        '
        Me.l_2.AutoSize = True
        Me.l_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_2.Location = New System.Drawing.Point(12, 126)
        Me.l_2.Name = "l_2"
        Me.l_2.Size = New System.Drawing.Size(65, 13)
        Me.l_2.TabIndex = 6
        Me.l_2.Text = "AS Adresse:"
        '
        'cb_1
        '
        Me.cb_1.AutoSize = True
        Me.cb_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_1.Location = New System.Drawing.Point(12, 154)
        Me.cb_1.Name = "cb_1"
        Me.cb_1.Size = New System.Drawing.Size(151, 17)
        Me.cb_1.TabIndex = 7
        Me.cb_1.Text = "Maximale Ruftonlautstärke"
        Me.cb_1.UseVisualStyleBackColor = True
        '
        'cb_2
        '
        Me.cb_2.AutoSize = True
        Me.cb_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_2.Location = New System.Drawing.Point(12, 179)
        Me.cb_2.Name = "cb_2"
        Me.cb_2.Size = New System.Drawing.Size(78, 17)
        Me.cb_2.TabIndex = 8
        Me.cb_2.Text = "ind. Rufton"
        Me.cb_2.UseVisualStyleBackColor = True
        '
        'l_3
        '
        Me.l_3.AutoSize = True
        Me.l_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_3.Location = New System.Drawing.Point(12, 101)
        Me.l_3.Name = "l_3"
        Me.l_3.Size = New System.Drawing.Size(65, 13)
        Me.l_3.TabIndex = 13
        Me.l_3.Text = "AS Adresse:"
        '
        'lautspr1
        '
        Me.lautspr1.BackgroundImage = CType(resources.GetObject("lautspr1.BackgroundImage"), System.Drawing.Image)
        Me.lautspr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr1.Location = New System.Drawing.Point(149, 202)
        Me.lautspr1.Name = "lautspr1"
        Me.lautspr1.Size = New System.Drawing.Size(26, 21)
        Me.lautspr1.TabIndex = 51
        '
        'cbox_rufton
        '
        Me.cbox_rufton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufton.FormattingEnabled = True
        Me.cbox_rufton.Location = New System.Drawing.Point(12, 202)
        Me.cbox_rufton.Name = "cbox_rufton"
        Me.cbox_rufton.Size = New System.Drawing.Size(131, 21)
        Me.cbox_rufton.TabIndex = 14
        '
        'comb_as
        '
        Me.comb_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comb_as.FormattingEnabled = True
        Me.comb_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.comb_as.Location = New System.Drawing.Point(119, 124)
        Me.comb_as.Name = "comb_as"
        Me.comb_as.Size = New System.Drawing.Size(100, 21)
        Me.comb_as.TabIndex = 12
        '
        'Steuerfunktion2
        '
        Me.Steuerfunktion2.Location = New System.Drawing.Point(121, 124)
        Me.Steuerfunktion2.MaxLength = 3
        Me.Steuerfunktion2.Name = "Steuerfunktion2"
        Me.Steuerfunktion2.Size = New System.Drawing.Size(49, 20)
        Me.Steuerfunktion2.TabIndex = 11
        '
        'Steuerfunktion1
        '
        Me.Steuerfunktion1.Location = New System.Drawing.Point(119, 98)
        Me.Steuerfunktion1.MaxLength = 3
        Me.Steuerfunktion1.Name = "Steuerfunktion1"
        Me.Steuerfunktion1.Size = New System.Drawing.Size(49, 20)
        Me.Steuerfunktion1.TabIndex = 10
        '
        'sn_feld
        '
        Me.sn_feld.AllowDrop = True
        Me.sn_feld.Location = New System.Drawing.Point(119, 72)
        Me.sn_feld.MaxLength = 7
        Me.sn_feld.Name = "sn_feld"
        Me.sn_feld.Size = New System.Drawing.Size(100, 20)
        Me.sn_feld.TabIndex = 3
        '
        'dialog_imm_taste
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(275, 276)
        Me.Controls.Add(Me.lautspr1)
        Me.Controls.Add(Me.cbox_rufton)
        Me.Controls.Add(Me.l_3)
        Me.Controls.Add(Me.comb_as)
        Me.Controls.Add(Me.Steuerfunktion2)
        Me.Controls.Add(Me.Steuerfunktion1)
        Me.Controls.Add(Me.cb_2)
        Me.Controls.Add(Me.cb_1)
        Me.Controls.Add(Me.l_2)
        Me.Controls.Add(Me.l_1)
        Me.Controls.Add(Me.sn_feld)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbox_funktion)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_imm_taste"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "dialog_imm_taste"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents cbox_funktion As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sn_feld As CymeLin.seriennummer
    Friend WithEvents l_1 As System.Windows.Forms.Label
    Friend WithEvents l_2 As System.Windows.Forms.Label
    Friend WithEvents cb_1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Steuerfunktion1 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion2 As CymeLin.steuerfunktion
    Friend WithEvents comb_as As CymeLin.as_combobox
    Friend WithEvents l_3 As System.Windows.Forms.Label
    Friend WithEvents cbox_rufton As CymeLin.rufton_cb
    Friend WithEvents lautspr1 As System.Windows.Forms.Panel
End Class
