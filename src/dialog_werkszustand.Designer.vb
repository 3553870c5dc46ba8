<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_werkszustand
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.l_ladezeiten1 = New System.Windows.Forms.Label()
        Me.l_ladezeiten2 = New System.Windows.Forms.Label()
        Me.b_weiter = New System.Windows.Forms.Button()
        Me.b_abbrechen = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.rb_werkszustand = New System.Windows.Forms.RadioButton()
        Me.rb_auslesen = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'l_ladezeiten1
        '
        Me.l_ladezeiten1.AutoSize = True
        Me.l_ladezeiten1.Location = New System.Drawing.Point(151, 69)
        Me.l_ladezeiten1.Name = "l_ladezeiten1"
        Me.l_ladezeiten1.Size = New System.Drawing.Size(152, 13)
        Me.l_ladezeiten1.TabIndex = 3
        Me.l_ladezeiten1.Text = "Ladezeiten pro TKISV < 5 sec."
        '
        'l_ladezeiten2
        '
        Me.l_ladezeiten2.AutoSize = True
        Me.l_ladezeiten2.Location = New System.Drawing.Point(150, 132)
        Me.l_ladezeiten2.Name = "l_ladezeiten2"
        Me.l_ladezeiten2.Size = New System.Drawing.Size(151, 13)
        Me.l_ladezeiten2.TabIndex = 4
        Me.l_ladezeiten2.Text = "Ladezeiten pro TKISV > 5 min."
        '
        'b_weiter
        '
        Me.b_weiter.Location = New System.Drawing.Point(76, 170)
        Me.b_weiter.Name = "b_weiter"
        Me.b_weiter.Size = New System.Drawing.Size(103, 23)
        Me.b_weiter.TabIndex = 6
        Me.b_weiter.Text = "weiter"
        Me.b_weiter.UseVisualStyleBackColor = True
        '
        'b_abbrechen
        '
        Me.b_abbrechen.Location = New System.Drawing.Point(210, 170)
        Me.b_abbrechen.Name = "b_abbrechen"
        Me.b_abbrechen.Size = New System.Drawing.Size(103, 23)
        Me.b_abbrechen.TabIndex = 7
        Me.b_abbrechen.Text = "abbrechen"
        Me.b_abbrechen.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(112, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(37, 35)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(112, 120)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(37, 35)
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'rb_werkszustand
        '
        Me.rb_werkszustand.AutoSize = True
        Me.rb_werkszustand.Checked = True
        Me.rb_werkszustand.Location = New System.Drawing.Point(94, 35)
        Me.rb_werkszustand.Name = "rb_werkszustand"
        Me.rb_werkszustand.Size = New System.Drawing.Size(192, 17)
        Me.rb_werkszustand.TabIndex = 10
        Me.rb_werkszustand.TabStop = True
        Me.rb_werkszustand.Text = "Erstinbetriebnahme (Werkszustand)"
        Me.rb_werkszustand.UseVisualStyleBackColor = True
        '
        'rb_auslesen
        '
        Me.rb_auslesen.AutoSize = True
        Me.rb_auslesen.Location = New System.Drawing.Point(94, 97)
        Me.rb_auslesen.Name = "rb_auslesen"
        Me.rb_auslesen.Size = New System.Drawing.Size(172, 17)
        Me.rb_auslesen.TabIndex = 11
        Me.rb_auslesen.TabStop = True
        Me.rb_auslesen.Text = "Programmierte Geräte auslesen"
        Me.rb_auslesen.UseVisualStyleBackColor = True
        '
        'dialog_werkszustand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 231)
        Me.Controls.Add(Me.rb_auslesen)
        Me.Controls.Add(Me.rb_werkszustand)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.b_abbrechen)
        Me.Controls.Add(Me.b_weiter)
        Me.Controls.Add(Me.l_ladezeiten2)
        Me.Controls.Add(Me.l_ladezeiten1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_werkszustand"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l_ladezeiten1 As System.Windows.Forms.Label
    Friend WithEvents l_ladezeiten2 As System.Windows.Forms.Label
    Friend WithEvents b_weiter As System.Windows.Forms.Button
    Friend WithEvents b_abbrechen As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents rb_werkszustand As System.Windows.Forms.RadioButton
    Friend WithEvents rb_auslesen As System.Windows.Forms.RadioButton
End Class
