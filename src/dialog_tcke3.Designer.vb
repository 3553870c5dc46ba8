<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tcke3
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.l_pes = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.TextBox()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Testmodus = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(68, 213)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 45
        '
        'l_pes
        '
        Me.l_pes.AutoSize = True
        Me.l_pes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_pes.Location = New System.Drawing.Point(65, 183)
        Me.l_pes.Name = "l_pes"
        Me.l_pes.Size = New System.Drawing.Size(264, 13)
        Me.l_pes.TabIndex = 43
        Me.l_pes.Text = "Klicken Sie auf den zu programmierenden Matrixpunkt!"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(379, 63)
        Me.tb_bemerkung.Multiline = True
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.Size = New System.Drawing.Size(142, 90)
        Me.tb_bemerkung.TabIndex = 42
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(146, 63)
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(135, 20)
        Me.tb_bezeichnung.TabIndex = 41
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(306, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Bemerkung: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(65, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Bezeichnung: "
        '
        'Testmodus
        '
        Me.Testmodus.Location = New System.Drawing.Point(68, 466)
        Me.Testmodus.Name = "Testmodus"
        Me.Testmodus.Size = New System.Drawing.Size(186, 23)
        Me.Testmodus.TabIndex = 85
        Me.Testmodus.Text = "Tastenprüfmodus starten"
        Me.Testmodus.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(65, 505)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(433, 13)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "ermöglicht die Bestimmung: an welchen Klemmpunkten ist die Klingeltaste angeschlo" & _
    "ssen?"
        '
        'dialog_tcke3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 545)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Testmodus)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.l_pes)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_tcke3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_tcke3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents l_pes As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.TextBox
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Testmodus As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
