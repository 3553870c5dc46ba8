<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_add_device
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lb_projekt = New System.Windows.Forms.ListBox()
        Me.rb_Innenstation = New System.Windows.Forms.RadioButton()
        Me.rb_innen_tc20 = New System.Windows.Forms.RadioButton()
        Me.rb_aussenstation = New System.Windows.Forms.RadioButton()
        Me.rb_senakt = New System.Windows.Forms.RadioButton()
        Me.rb_senakt_tc20l = New System.Windows.Forms.RadioButton()
        Me.rb_bus = New System.Windows.Forms.RadioButton()
        Me.rb_zutritt = New System.Windows.Forms.RadioButton()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_projekt
        '
        Me.lb_projekt.Location = New System.Drawing.Point(12, 12)
        Me.lb_projekt.Name = "lb_projekt"
        Me.lb_projekt.Size = New System.Drawing.Size(150, 173)
        Me.lb_projekt.TabIndex = 0
        '
        'rb_Innenstation .. rb_zutritt; rb_innen_tc20 and rb_senakt_tc20l add the families 1 and 5
        '(TC20x, TC20Lx) in the category whose search finds them
        '
        Dim i As Integer = 0
        For Each rb As System.Windows.Forms.RadioButton In New System.Windows.Forms.RadioButton() {Me.rb_Innenstation, Me.rb_innen_tc20, Me.rb_aussenstation, Me.rb_senakt, Me.rb_senakt_tc20l, Me.rb_bus, Me.rb_zutritt}
            rb.AutoSize = True
            rb.Location = New System.Drawing.Point(175, 12 + 26 * i)
            rb.TabIndex = 1 + i
            Me.Controls.Add(rb)
            i += 1
        Next
        Me.rb_Innenstation.Checked = True
        Me.rb_Innenstation.Name = "rb_Innenstation"
        Me.rb_Innenstation.Text = "Innenstationen"
        Me.rb_innen_tc20.Name = "rb_innen_tc20"
        Me.rb_innen_tc20.Text = "Innenstationen (TC20x)"
        Me.rb_aussenstation.Name = "rb_aussenstation"
        Me.rb_aussenstation.Text = "Außenstationen"
        Me.rb_senakt.Name = "rb_senakt"
        Me.rb_senakt.Text = "Sensoren/Aktoren"
        Me.rb_senakt_tc20l.Name = "rb_senakt_tc20l"
        Me.rb_senakt_tc20l.Text = "Sensoren/Aktoren (TC20Lx)"
        Me.rb_bus.Name = "rb_bus"
        Me.rb_bus.Text = "Bus"
        Me.rb_zutritt.Name = "rb_zutritt"
        Me.rb_zutritt.Text = "Zutritt"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(200, 200)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(273, 200)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'dialog_add_device
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(360, 235)
        Me.Controls.Add(Me.lb_projekt)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_add_device"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gerät hinzufügen"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lb_projekt As System.Windows.Forms.ListBox
    Friend WithEvents rb_Innenstation As System.Windows.Forms.RadioButton
    Friend WithEvents rb_innen_tc20 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_aussenstation As System.Windows.Forms.RadioButton
    Friend WithEvents rb_senakt As System.Windows.Forms.RadioButton
    Friend WithEvents rb_senakt_tc20l As System.Windows.Forms.RadioButton
    Friend WithEvents rb_bus As System.Windows.Forms.RadioButton
    Friend WithEvents rb_zutritt As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
