<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_vmx_basis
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
        Me.L_parallel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Ruftonauswahl = New System.Windows.Forms.GroupBox()
        Me.cbox_ertruf = New CymeLin.rufton_cb()
        Me.cbox_intruf = New CymeLin.rufton_cb()
        Me.cbox_as2ruf = New CymeLin.rufton_cb()
        Me.cbox_asruf = New CymeLin.rufton_cb()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.sn_parallel = New CymeLin.seriennummer()
        Me.Ruftonauswahl.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(30, 125)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 230)
        Me.Panel1.TabIndex = 41
        '
        'L_parallel
        '
        Me.L_parallel.AutoSize = True
        Me.L_parallel.Location = New System.Drawing.Point(27, 59)
        Me.L_parallel.Name = "L_parallel"
        Me.L_parallel.Size = New System.Drawing.Size(120, 13)
        Me.L_parallel.TabIndex = 46
        Me.L_parallel.Text = "Parallele Seriennummer:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(27, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(229, 13)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Klicken Sie auf die zu programmierende Taste!!"
        '
        'Ruftonauswahl
        '
        Me.Ruftonauswahl.Controls.Add(Me.cbox_ertruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_intruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_as2ruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_asruf)
        Me.Ruftonauswahl.Controls.Add(Me.Label2)
        Me.Ruftonauswahl.Controls.Add(Me.Label3)
        Me.Ruftonauswahl.Controls.Add(Me.Label4)
        Me.Ruftonauswahl.Controls.Add(Me.Label5)
        Me.Ruftonauswahl.Location = New System.Drawing.Point(290, 21)
        Me.Ruftonauswahl.Name = "Ruftonauswahl"
        Me.Ruftonauswahl.Size = New System.Drawing.Size(264, 203)
        Me.Ruftonauswahl.TabIndex = 51
        Me.Ruftonauswahl.TabStop = False
        Me.Ruftonauswahl.Text = "Ruftonauswahl"
        '
        'cbox_ertruf
        '
        Me.cbox_ertruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_ertruf.FormattingEnabled = True
        Me.cbox_ertruf.Location = New System.Drawing.Point(96, 158)
        Me.cbox_ertruf.Name = "cbox_ertruf"
        Me.cbox_ertruf.Size = New System.Drawing.Size(150, 21)
        Me.cbox_ertruf.TabIndex = 20
        '
        'cbox_intruf
        '
        Me.cbox_intruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_intruf.FormattingEnabled = True
        Me.cbox_intruf.Location = New System.Drawing.Point(96, 119)
        Me.cbox_intruf.Name = "cbox_intruf"
        Me.cbox_intruf.Size = New System.Drawing.Size(150, 21)
        Me.cbox_intruf.TabIndex = 19
        '
        'cbox_as2ruf
        '
        Me.cbox_as2ruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as2ruf.FormattingEnabled = True
        Me.cbox_as2ruf.Location = New System.Drawing.Point(96, 77)
        Me.cbox_as2ruf.Name = "cbox_as2ruf"
        Me.cbox_as2ruf.Size = New System.Drawing.Size(150, 21)
        Me.cbox_as2ruf.TabIndex = 18
        '
        'cbox_asruf
        '
        Me.cbox_asruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_asruf.FormattingEnabled = True
        Me.cbox_asruf.Location = New System.Drawing.Point(96, 35)
        Me.cbox_asruf.Name = "cbox_asruf"
        Me.cbox_asruf.Size = New System.Drawing.Size(150, 21)
        Me.cbox_asruf.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "AS = 0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "AS > 0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Internruf"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Etagenruf"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(153, 21)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(121, 20)
        Me.tb_bezeichnung.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Bezeichnung:"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(290, 252)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(264, 96)
        Me.tb_bemerkung.TabIndex = 55
        Me.tb_bemerkung.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(287, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Bemerkung:"
        '
        'sn_parallel
        '
        Me.sn_parallel.AllowDrop = True
        Me.sn_parallel.Location = New System.Drawing.Point(153, 56)
        Me.sn_parallel.MaxLength = 7
        Me.sn_parallel.Name = "sn_parallel"
        Me.sn_parallel.Size = New System.Drawing.Size(100, 20)
        Me.sn_parallel.TabIndex = 47
        '
        'dialog_vmx_basis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(580, 370)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ruftonauswahl)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.sn_parallel)
        Me.Controls.Add(Me.L_parallel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_vmx_basis"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_vmx_basis"
        Me.Ruftonauswahl.ResumeLayout(False)
        Me.Ruftonauswahl.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sn_parallel As CymeLin.seriennummer
    Friend WithEvents L_parallel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Ruftonauswahl As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbox_ertruf As CymeLin.rufton_cb
    Friend WithEvents cbox_intruf As CymeLin.rufton_cb
    Friend WithEvents cbox_as2ruf As CymeLin.rufton_cb
    Friend WithEvents cbox_asruf As CymeLin.rufton_cb
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
