<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tcu3
    Inherits dialog_tcu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Testmodus = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbox_module = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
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
        '        'dialog_tcu3
        '
        Me.ClientSize = New System.Drawing.Size(740, 392)
        Me.Controls.Add(Me.cbox_module)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Testmodus)
        Me.Name = "dialog_tcu3"
        Me.Text = "dialog_tcu3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Testmodus As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbox_module As System.Windows.Forms.ComboBox
End Class
