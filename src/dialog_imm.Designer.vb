<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_imm
    Inherits dialog_ish3030

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.l_tasten_anklicken = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(12, 130)
        Me.Panel1.Size = New System.Drawing.Size(300, 350)
        '
        'b_funksensor
        '
        Me.b_funksensor.Visible = False
        '
        'l_tasten_anklicken
        '
        Me.l_tasten_anklicken.AutoSize = True
        Me.l_tasten_anklicken.Location = New System.Drawing.Point(12, 105)
        Me.l_tasten_anklicken.Name = "l_tasten_anklicken"
        Me.l_tasten_anklicken.Size = New System.Drawing.Size(250, 13)
        Me.l_tasten_anklicken.TabIndex = 26
        Me.l_tasten_anklicken.Text = "Klicken Sie auf die zu programmierende Taste!!"
        Me.l_tasten_anklicken.Visible = False
        '
        'dialog_imm
        '
        Me.ClientSize = New System.Drawing.Size(963, 593)
        Me.Controls.Add(Me.l_tasten_anklicken)
        Me.Name = "dialog_imm"
        Me.Text = "dialog_imm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l_tasten_anklicken As System.Windows.Forms.Label
End Class
