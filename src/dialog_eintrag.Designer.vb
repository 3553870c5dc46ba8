<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_eintrag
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_name = New System.Windows.Forms.TextBox()
        Me.l_sn1 = New System.Windows.Forms.Label()
        Me.l_sn2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_anr = New System.Windows.Forms.MaskedTextBox()
        Me.b_uebernehmen = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tb_sn2 = New CymeLin.seriennummer()
        Me.tb_sn1 = New CymeLin.seriennummer()
        Me.l_telnr = New System.Windows.Forms.Label()
        Me.tb_TelNr = New CymeLin.hexfield()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(105, 184)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(83, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name:"
        '
        'tb_name
        '
        Me.tb_name.Location = New System.Drawing.Point(131, 24)
        Me.tb_name.MaxLength = 24
        Me.tb_name.Name = "tb_name"
        Me.tb_name.Size = New System.Drawing.Size(186, 20)
        Me.tb_name.TabIndex = 0
        '
        'l_sn1
        '
        Me.l_sn1.AutoSize = True
        Me.l_sn1.Location = New System.Drawing.Point(12, 59)
        Me.l_sn1.Name = "l_sn1"
        Me.l_sn1.Size = New System.Drawing.Size(86, 13)
        Me.l_sn1.TabIndex = 3
        Me.l_sn1.Text = "Seriennummer 1:"
        '
        'l_sn2
        '
        Me.l_sn2.AutoSize = True
        Me.l_sn2.Location = New System.Drawing.Point(12, 88)
        Me.l_sn2.Name = "l_sn2"
        Me.l_sn2.Size = New System.Drawing.Size(86, 13)
        Me.l_sn2.TabIndex = 4
        Me.l_sn2.Text = "Seriennummer 2:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Appartmentnummer:"
        '
        'tb_anr
        '
        Me.tb_anr.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.tb_anr.HidePromptOnLeave = True
        Me.tb_anr.Location = New System.Drawing.Point(131, 116)
        Me.tb_anr.Mask = "000000"
        Me.tb_anr.Name = "tb_anr"
        Me.tb_anr.Size = New System.Drawing.Size(100, 20)
        Me.tb_anr.TabIndex = 3
        Me.tb_anr.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'b_uebernehmen
        '
        Me.b_uebernehmen.Location = New System.Drawing.Point(14, 184)
        Me.b_uebernehmen.Name = "b_uebernehmen"
        Me.b_uebernehmen.Size = New System.Drawing.Size(85, 23)
        Me.b_uebernehmen.TabIndex = 5
        Me.b_uebernehmen.Text = "Übernehmen"
        Me.b_uebernehmen.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(194, 184)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(83, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'tb_sn2
        '
        Me.tb_sn2.AllowDrop = True
        Me.tb_sn2.Location = New System.Drawing.Point(131, 85)
        Me.tb_sn2.MaxLength = 7
        Me.tb_sn2.Name = "tb_sn2"
        Me.tb_sn2.Size = New System.Drawing.Size(100, 20)
        Me.tb_sn2.TabIndex = 2
        '
        'tb_sn1
        '
        Me.tb_sn1.AllowDrop = True
        Me.tb_sn1.Location = New System.Drawing.Point(131, 56)
        Me.tb_sn1.MaxLength = 7
        Me.tb_sn1.Name = "tb_sn1"
        Me.tb_sn1.Size = New System.Drawing.Size(100, 20)
        Me.tb_sn1.TabIndex = 1
        '
        'l_telnr
        '
        Me.l_telnr.AutoSize = True
        Me.l_telnr.Location = New System.Drawing.Point(13, 148)
        Me.l_telnr.Name = "l_telnr"
        Me.l_telnr.Size = New System.Drawing.Size(83, 13)
        Me.l_telnr.TabIndex = 15
        Me.l_telnr.Text = "Telefonnummer:"
        '
        'tb_TelNr
        '
        Me.tb_TelNr.Location = New System.Drawing.Point(131, 145)
        Me.tb_TelNr.MaxLength = 10
        Me.tb_TelNr.Name = "tb_TelNr"
        Me.tb_TelNr.Size = New System.Drawing.Size(100, 20)
        Me.tb_TelNr.TabIndex = 4
        '
        'dialog_eintrag
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(367, 227)
        Me.Controls.Add(Me.tb_TelNr)
        Me.Controls.Add(Me.l_telnr)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.b_uebernehmen)
        Me.Controls.Add(Me.tb_anr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tb_sn2)
        Me.Controls.Add(Me.tb_sn1)
        Me.Controls.Add(Me.l_sn2)
        Me.Controls.Add(Me.l_sn1)
        Me.Controls.Add(Me.tb_name)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_eintrag"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_eintrag"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_name As System.Windows.Forms.TextBox
    Friend WithEvents l_sn1 As System.Windows.Forms.Label
    Friend WithEvents l_sn2 As System.Windows.Forms.Label
    Friend WithEvents tb_sn1 As CymeLin.seriennummer
    Friend WithEvents tb_sn2 As CymeLin.seriennummer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_anr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents b_uebernehmen As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents l_telnr As System.Windows.Forms.Label
    Friend WithEvents tb_TelNr As CymeLin.hexfield
End Class
