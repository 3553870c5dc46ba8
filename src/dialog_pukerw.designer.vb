<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_pukerw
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
        Me.b_progmod = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbox_pukerw = New System.Windows.Forms.ComboBox()
        Me.tb_bemerkung = New System.Windows.Forms.TextBox()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.l_pes = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'b_progmod
        '
        Me.b_progmod.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_progmod.Location = New System.Drawing.Point(378, 202)
        Me.b_progmod.Name = "b_progmod"
        Me.b_progmod.Size = New System.Drawing.Size(142, 34)
        Me.b_progmod.TabIndex = 40
        Me.b_progmod.Text = "Programmiermodus an"
        Me.b_progmod.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(67, 202)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 39
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(64, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Tastenanzahl wählen"
        '
        'cbox_pukerw
        '
        Me.cbox_pukerw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_pukerw.FormattingEnabled = True
        Me.cbox_pukerw.Items.AddRange(New Object() {"4 Tasten", "5 Tasten", "6 Tasten", "7 Tasten", "8 Tasten", "9 Tasten", "10 Tasten"})
        Me.cbox_pukerw.Location = New System.Drawing.Point(210, 126)
        Me.cbox_pukerw.Name = "cbox_pukerw"
        Me.cbox_pukerw.Size = New System.Drawing.Size(100, 21)
        Me.cbox_pukerw.TabIndex = 35
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(378, 52)
        Me.tb_bemerkung.Multiline = True
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.Size = New System.Drawing.Size(142, 90)
        Me.tb_bemerkung.TabIndex = 34
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(145, 52)
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(135, 20)
        Me.tb_bezeichnung.TabIndex = 33
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(305, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Bemerkung: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(64, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Bezeichnung: "
        '
        'l_pes
        '
        Me.l_pes.AutoSize = True
        Me.l_pes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_pes.Location = New System.Drawing.Point(64, 172)
        Me.l_pes.Name = "l_pes"
        Me.l_pes.Size = New System.Drawing.Size(584, 13)
        Me.l_pes.TabIndex = 41
        Me.l_pes.Text = "Zur Programmierung Klicken Sie auf die zu programmierende Taste!!. Zur Übernahme " & _
            "mit der rechten Maustaste anklicken."
        Me.l_pes.Visible = False
        '
        'dialog_pukerw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(740, 495)
        Me.Controls.Add(Me.l_pes)
        Me.Controls.Add(Me.b_progmod)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbox_pukerw)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_pukerw"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_pukerw"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b_progmod As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbox_pukerw As System.Windows.Forms.ComboBox
    Friend WithEvents tb_bemerkung As System.Windows.Forms.TextBox
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_pes As System.Windows.Forms.Label
End Class
