<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_ish3030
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.b_funksensor = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.sn_parallel = New CymeLin.seriennummer
        Me.Ruftonauswahl = New System.Windows.Forms.GroupBox
        Me.lautspr4 = New System.Windows.Forms.Button
        Me.cbox_ertruf = New CymeLin.rufton_cb
        Me.lautspr3 = New System.Windows.Forms.Button
        Me.cbox_intruf = New CymeLin.rufton_cb
        Me.lautspr1 = New System.Windows.Forms.Button
        Me.cbox_asruf = New CymeLin.rufton_cb
        Me.lautspr2 = New System.Windows.Forms.Button
        Me.cbox_as2ruf = New CymeLin.rufton_cb
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Ruftonauswahl.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(300, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 330)
        Me.Panel1.TabIndex = 25
        '
        'b_funksensor
        '
        Me.b_funksensor.Location = New System.Drawing.Point(15, 100)
        Me.b_funksensor.Name = "b_funksensor"
        Me.b_funksensor.Size = New System.Drawing.Size(160, 23)
        Me.b_funksensor.TabIndex = 26
        Me.b_funksensor.Text = "Funksensor anlernen"
        Me.b_funksensor.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Parallele Seriennummer:"
        '
        'sn_parallel
        '
        Me.sn_parallel.AllowDrop = True
        Me.sn_parallel.Location = New System.Drawing.Point(150, 61)
        Me.sn_parallel.MaxLength = 7
        Me.sn_parallel.Name = "sn_parallel"
        Me.sn_parallel.Size = New System.Drawing.Size(104, 20)
        Me.sn_parallel.TabIndex = 47
        '
        'Ruftonauswahl
        '
        Me.Ruftonauswahl.Controls.Add(Me.lautspr4)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_ertruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr3)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_intruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr1)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_asruf)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr2)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_as2ruf)
        Me.Ruftonauswahl.Controls.Add(Me.Label2)
        Me.Ruftonauswahl.Controls.Add(Me.Label3)
        Me.Ruftonauswahl.Controls.Add(Me.Label4)
        Me.Ruftonauswahl.Controls.Add(Me.Label5)
        Me.Ruftonauswahl.Location = New System.Drawing.Point(560, 21)
        Me.Ruftonauswahl.Name = "Ruftonauswahl"
        Me.Ruftonauswahl.Size = New System.Drawing.Size(273, 203)
        Me.Ruftonauswahl.TabIndex = 32
        Me.Ruftonauswahl.TabStop = False
        Me.Ruftonauswahl.Text = "Ruftonauswahl"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Türruf"
        '
        'cbox_asruf
        '
        Me.cbox_asruf.Location = New System.Drawing.Point(96, 32)
        Me.cbox_asruf.Name = "cbox_asruf"
        Me.cbox_asruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_asruf.TabIndex = 49
        '
        'lautspr1
        '
        Me.lautspr1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr1.Location = New System.Drawing.Point(237, 31)
        Me.lautspr1.Name = "lautspr1"
        Me.lautspr1.Size = New System.Drawing.Size(26, 23)
        Me.lautspr1.TabIndex = 50
        Me.lautspr1.Text = "♪"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "AS > 0"
        '
        'cbox_as2ruf
        '
        Me.cbox_as2ruf.Location = New System.Drawing.Point(96, 75)
        Me.cbox_as2ruf.Name = "cbox_as2ruf"
        Me.cbox_as2ruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_as2ruf.TabIndex = 10
        '
        'lautspr2
        '
        Me.lautspr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr2.Location = New System.Drawing.Point(237, 74)
        Me.lautspr2.Name = "lautspr2"
        Me.lautspr2.Size = New System.Drawing.Size(26, 23)
        Me.lautspr2.TabIndex = 48
        Me.lautspr2.Text = "♪"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Internruf"
        '
        'cbox_intruf
        '
        Me.cbox_intruf.Location = New System.Drawing.Point(96, 116)
        Me.cbox_intruf.Name = "cbox_intruf"
        Me.cbox_intruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_intruf.TabIndex = 51
        '
        'lautspr3
        '
        Me.lautspr3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr3.Location = New System.Drawing.Point(237, 115)
        Me.lautspr3.Name = "lautspr3"
        Me.lautspr3.Size = New System.Drawing.Size(26, 23)
        Me.lautspr3.TabIndex = 52
        Me.lautspr3.Text = "♪"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Etagenruf"
        '
        'cbox_ertruf
        '
        Me.cbox_ertruf.Location = New System.Drawing.Point(96, 155)
        Me.cbox_ertruf.Name = "cbox_ertruf"
        Me.cbox_ertruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_ertruf.TabIndex = 53
        '
        'lautspr4
        '
        Me.lautspr4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr4.Location = New System.Drawing.Point(237, 154)
        Me.lautspr4.Name = "lautspr4"
        Me.lautspr4.Size = New System.Drawing.Size(26, 23)
        Me.lautspr4.TabIndex = 54
        Me.lautspr4.Text = "♪"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Bezeichnung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(150, 21)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(121, 20)
        Me.tb_bezeichnung.TabIndex = 50
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(557, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Bemerkung:"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(560, 256)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(273, 96)
        Me.tb_bemerkung.TabIndex = 53
        Me.tb_bemerkung.Text = ""
        '
        'dialog_ish3030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(850, 380)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ruftonauswahl)
        Me.Controls.Add(Me.b_funksensor)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.sn_parallel)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_ish3030"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_ish3030"
        Me.Ruftonauswahl.ResumeLayout(False)
        Me.Ruftonauswahl.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents b_funksensor As System.Windows.Forms.Button
    Friend WithEvents sn_parallel As CymeLin.seriennummer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Ruftonauswahl As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbox_asruf As CymeLin.rufton_cb
    Friend WithEvents cbox_as2ruf As CymeLin.rufton_cb
    Friend WithEvents cbox_intruf As CymeLin.rufton_cb
    Friend WithEvents cbox_ertruf As CymeLin.rufton_cb
    Friend WithEvents lautspr1 As System.Windows.Forms.Button
    Friend WithEvents lautspr2 As System.Windows.Forms.Button
    Friend WithEvents lautspr3 As System.Windows.Forms.Button
    Friend WithEvents lautspr4 As System.Windows.Forms.Button
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
