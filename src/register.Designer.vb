<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class register
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_firma = New System.Windows.Forms.TextBox()
        Me.tb_vorname = New System.Windows.Forms.TextBox()
        Me.tb_nachname = New System.Windows.Forms.TextBox()
        Me.tb_strasse = New System.Windows.Forms.TextBox()
        Me.tb_tel = New System.Windows.Forms.MaskedTextBox()
        Me.tb_ort = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.b_snauslesen = New System.Windows.Forms.Button()
        Me.cb_updates = New System.Windows.Forms.CheckBox()
        Me.tb_plz = New System.Windows.Forms.TextBox()
        Me.tb_snpsi = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(12, 302)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(126, 23)
        Me.OK_Button.TabIndex = 10
        Me.OK_Button.Text = "Email senden"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(151, 302)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(126, 23)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Firma:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Vorname:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nachname:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Straße:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "PLZ:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Tel:"
        '
        'tb_firma
        '
        Me.tb_firma.Location = New System.Drawing.Point(117, 26)
        Me.tb_firma.Name = "tb_firma"
        Me.tb_firma.Size = New System.Drawing.Size(157, 20)
        Me.tb_firma.TabIndex = 1
        '
        'tb_vorname
        '
        Me.tb_vorname.Location = New System.Drawing.Point(117, 54)
        Me.tb_vorname.Name = "tb_vorname"
        Me.tb_vorname.Size = New System.Drawing.Size(157, 20)
        Me.tb_vorname.TabIndex = 2
        '
        'tb_nachname
        '
        Me.tb_nachname.Location = New System.Drawing.Point(117, 83)
        Me.tb_nachname.Name = "tb_nachname"
        Me.tb_nachname.Size = New System.Drawing.Size(157, 20)
        Me.tb_nachname.TabIndex = 3
        '
        'tb_strasse
        '
        Me.tb_strasse.Location = New System.Drawing.Point(117, 114)
        Me.tb_strasse.Name = "tb_strasse"
        Me.tb_strasse.Size = New System.Drawing.Size(157, 20)
        Me.tb_strasse.TabIndex = 4
        '
        'tb_tel
        '
        Me.tb_tel.Location = New System.Drawing.Point(117, 200)
        Me.tb_tel.Name = "tb_tel"
        Me.tb_tel.Size = New System.Drawing.Size(157, 20)
        Me.tb_tel.TabIndex = 7
        '
        'tb_ort
        '
        Me.tb_ort.Location = New System.Drawing.Point(117, 171)
        Me.tb_ort.Name = "tb_ort"
        Me.tb_ort.Size = New System.Drawing.Size(157, 20)
        Me.tb_ort.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Ort:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Interface SN:"
        '
        'b_snauslesen
        '
        Me.b_snauslesen.Location = New System.Drawing.Point(184, 226)
        Me.b_snauslesen.Name = "b_snauslesen"
        Me.b_snauslesen.Size = New System.Drawing.Size(90, 23)
        Me.b_snauslesen.TabIndex = 9
        Me.b_snauslesen.Text = "SN Auslesen"
        Me.b_snauslesen.UseVisualStyleBackColor = True
        '
        'cb_updates
        '
        Me.cb_updates.AutoSize = True
        Me.cb_updates.Location = New System.Drawing.Point(12, 267)
        Me.cb_updates.Name = "cb_updates"
        Me.cb_updates.Size = New System.Drawing.Size(260, 17)
        Me.cb_updates.TabIndex = 18
        Me.cb_updates.Text = "bitte informieren Sie mich über Programm-Updates"
        Me.cb_updates.UseVisualStyleBackColor = True
        '
        'tb_plz
        '
        Me.tb_plz.Location = New System.Drawing.Point(117, 143)
        Me.tb_plz.MaxLength = 5
        Me.tb_plz.Name = "tb_plz"
        Me.tb_plz.Size = New System.Drawing.Size(53, 20)
        Me.tb_plz.TabIndex = 19
        '
        'tb_snpsi
        '
        Me.tb_snpsi.Location = New System.Drawing.Point(117, 227)
        Me.tb_snpsi.MaxLength = 7
        Me.tb_snpsi.Name = "tb_snpsi"
        Me.tb_snpsi.Size = New System.Drawing.Size(53, 20)
        Me.tb_snpsi.TabIndex = 20
        '
        'register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(289, 337)
        Me.Controls.Add(Me.tb_snpsi)
        Me.Controls.Add(Me.tb_plz)
        Me.Controls.Add(Me.cb_updates)
        Me.Controls.Add(Me.b_snauslesen)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tb_ort)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.tb_tel)
        Me.Controls.Add(Me.tb_strasse)
        Me.Controls.Add(Me.tb_nachname)
        Me.Controls.Add(Me.tb_vorname)
        Me.Controls.Add(Me.tb_firma)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "register"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bitte Geben Sie Ihre Daten ein"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tb_firma As System.Windows.Forms.TextBox
    Friend WithEvents tb_vorname As System.Windows.Forms.TextBox
    Friend WithEvents tb_nachname As System.Windows.Forms.TextBox
    Friend WithEvents tb_strasse As System.Windows.Forms.TextBox
    Friend WithEvents tb_tel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tb_ort As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents b_snauslesen As System.Windows.Forms.Button
    Friend WithEvents cb_updates As System.Windows.Forms.CheckBox
    Friend WithEvents tb_plz As System.Windows.Forms.TextBox
    Friend WithEvents tb_snpsi As System.Windows.Forms.TextBox

End Class
