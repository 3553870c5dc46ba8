<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_fis1100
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
      Me.Label8 = New System.Windows.Forms.Label
      Me.tb_bezeichnung = New System.Windows.Forms.TextBox
      Me.Label6 = New System.Windows.Forms.Label
      Me.cb_progsperre = New System.Windows.Forms.CheckBox
      Me.rb_etagenruf = New System.Windows.Forms.RadioButton
      Me.rb_klingel = New System.Windows.Forms.RadioButton
      Me.tb_bemerkung = New System.Windows.Forms.TextBox
      Me.Label1 = New System.Windows.Forms.Label
      Me.Label2 = New System.Windows.Forms.Label
      Me.Label3 = New System.Windows.Forms.Label
      Me.Label4 = New System.Windows.Forms.Label
      Me.tb_sn_kanal4 = New CymeLin.seriennummer
      Me.tb_sn_kanal3 = New CymeLin.seriennummer
      Me.tb_sn_kanal2 = New CymeLin.seriennummer
      Me.tb_sn_kanal1 = New CymeLin.seriennummer
      Me.SuspendLayout()
      '
      'Label8
      '
      Me.Label8.AutoSize = True
      Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.Label8.Location = New System.Drawing.Point(312, 32)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.Size(64, 13)
      Me.Label8.TabIndex = 60
      Me.Label8.Text = "Bemerkung:"
      '
      'tb_bezeichnung
      '
      Me.tb_bezeichnung.Location = New System.Drawing.Point(113, 29)
      Me.tb_bezeichnung.MaxLength = 50
      Me.tb_bezeichnung.Name = "tb_bezeichnung"
      Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
      Me.tb_bezeichnung.TabIndex = 59
      '
      'Label6
      '
      Me.Label6.AutoSize = True
      Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
      Me.Label6.Location = New System.Drawing.Point(28, 32)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.Size(72, 13)
      Me.Label6.TabIndex = 58
      Me.Label6.Text = "Bezeichnung:"
      '
      'cb_progsperre
      '
      Me.cb_progsperre.AutoSize = True
      Me.cb_progsperre.Location = New System.Drawing.Point(28, 87)
      Me.cb_progsperre.Name = "cb_progsperre"
      Me.cb_progsperre.Size = New System.Drawing.Size(113, 17)
      Me.cb_progsperre.TabIndex = 62
      Me.cb_progsperre.Text = "Programmiersperre"
      Me.cb_progsperre.UseVisualStyleBackColor = True
      '
      'rb_etagenruf
      '
      Me.rb_etagenruf.AutoSize = True
      Me.rb_etagenruf.Location = New System.Drawing.Point(28, 121)
      Me.rb_etagenruf.Name = "rb_etagenruf"
      Me.rb_etagenruf.Size = New System.Drawing.Size(116, 17)
      Me.rb_etagenruf.TabIndex = 63
      Me.rb_etagenruf.Text = "Etagenrufgenerator"
      Me.rb_etagenruf.UseVisualStyleBackColor = True
      '
      'rb_klingel
      '
      Me.rb_klingel.AutoSize = True
      Me.rb_klingel.Location = New System.Drawing.Point(28, 153)
      Me.rb_klingel.Name = "rb_klingel"
      Me.rb_klingel.Size = New System.Drawing.Size(91, 17)
      Me.rb_klingel.TabIndex = 64
      Me.rb_klingel.Text = "Klingeltableau"
      Me.rb_klingel.UseVisualStyleBackColor = True
      '
      'tb_bemerkung
      '
      Me.tb_bemerkung.Location = New System.Drawing.Point(385, 29)
      Me.tb_bemerkung.Multiline = True
      Me.tb_bemerkung.Name = "tb_bemerkung"
      Me.tb_bemerkung.Size = New System.Drawing.Size(173, 75)
      Me.tb_bemerkung.TabIndex = 65
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.Location = New System.Drawing.Point(28, 200)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(93, 13)
      Me.Label1.TabIndex = 66
      Me.Label1.Text = "Seriennummer E1:"
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.Location = New System.Drawing.Point(28, 234)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(93, 13)
      Me.Label2.TabIndex = 67
      Me.Label2.Text = "Seriennummer E2:"
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.Location = New System.Drawing.Point(28, 268)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(93, 13)
      Me.Label3.TabIndex = 68
      Me.Label3.Text = "Seriennummer E3:"
      '
      'Label4
      '
      Me.Label4.AutoSize = True
      Me.Label4.Location = New System.Drawing.Point(28, 300)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(93, 13)
      Me.Label4.TabIndex = 69
      Me.Label4.Text = "Seriennummer E4:"
      '
      'tb_sn_kanal4
      '
      Me.tb_sn_kanal4.AllowDrop = True
      Me.tb_sn_kanal4.Location = New System.Drawing.Point(174, 297)
      Me.tb_sn_kanal4.MaxLength = 7
      Me.tb_sn_kanal4.Name = "tb_sn_kanal4"
      Me.tb_sn_kanal4.Size = New System.Drawing.Size(100, 20)
      Me.tb_sn_kanal4.TabIndex = 73
      '
      'tb_sn_kanal3
      '
      Me.tb_sn_kanal3.AllowDrop = True
      Me.tb_sn_kanal3.Location = New System.Drawing.Point(174, 265)
      Me.tb_sn_kanal3.MaxLength = 7
      Me.tb_sn_kanal3.Name = "tb_sn_kanal3"
      Me.tb_sn_kanal3.Size = New System.Drawing.Size(100, 20)
      Me.tb_sn_kanal3.TabIndex = 72
      '
      'tb_sn_kanal2
      '
      Me.tb_sn_kanal2.AllowDrop = True
      Me.tb_sn_kanal2.Location = New System.Drawing.Point(174, 231)
      Me.tb_sn_kanal2.MaxLength = 7
      Me.tb_sn_kanal2.Name = "tb_sn_kanal2"
      Me.tb_sn_kanal2.Size = New System.Drawing.Size(100, 20)
      Me.tb_sn_kanal2.TabIndex = 71
      '
      'tb_sn_kanal1
      '
      Me.tb_sn_kanal1.AllowDrop = True
      Me.tb_sn_kanal1.Location = New System.Drawing.Point(174, 197)
      Me.tb_sn_kanal1.MaxLength = 7
      Me.tb_sn_kanal1.Name = "tb_sn_kanal1"
      Me.tb_sn_kanal1.Size = New System.Drawing.Size(100, 20)
      Me.tb_sn_kanal1.TabIndex = 70
      '
      'dialog_fis1100
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(595, 415)
      Me.Controls.Add(Me.tb_sn_kanal4)
      Me.Controls.Add(Me.tb_sn_kanal3)
      Me.Controls.Add(Me.tb_sn_kanal2)
      Me.Controls.Add(Me.tb_sn_kanal1)
      Me.Controls.Add(Me.Label4)
      Me.Controls.Add(Me.Label3)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.Label1)
      Me.Controls.Add(Me.tb_bemerkung)
      Me.Controls.Add(Me.rb_klingel)
      Me.Controls.Add(Me.rb_etagenruf)
      Me.Controls.Add(Me.cb_progsperre)
      Me.Controls.Add(Me.Label8)
      Me.Controls.Add(Me.tb_bezeichnung)
      Me.Controls.Add(Me.Label6)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "dialog_fis1100"
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "dialog_fis1100"
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents Label8 As System.Windows.Forms.Label
   Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
   Friend WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents cb_progsperre As System.Windows.Forms.CheckBox
   Friend WithEvents rb_etagenruf As System.Windows.Forms.RadioButton
   Friend WithEvents rb_klingel As System.Windows.Forms.RadioButton
   Friend WithEvents tb_bemerkung As System.Windows.Forms.TextBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents tb_sn_kanal1 As CymeLin.seriennummer
   Friend WithEvents tb_sn_kanal2 As CymeLin.seriennummer
   Friend WithEvents tb_sn_kanal3 As CymeLin.seriennummer
   Friend WithEvents tb_sn_kanal4 As CymeLin.seriennummer
End Class
