<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_fbi6110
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
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Steuerfunktion13 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion14 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion15 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion16 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion9 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion10 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion11 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion12 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion5 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion6 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion7 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion8 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion4 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion3 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion2 = New CymeLin.steuerfunktion()
        Me.Steuerfunktion1 = New CymeLin.steuerfunktion()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(25, 65)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        Me.tb_bemerkung.TabIndex = 159
        Me.tb_bemerkung.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(22, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 161
        Me.Label6.Text = "Bemerkung :"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(117, 22)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(121, 20)
        Me.tb_bezeichnung.TabIndex = 158
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(22, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Bezeichnung:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion13)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion14)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion15)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion16)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion9)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion10)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion11)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion12)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion5)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion6)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion7)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion8)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion4)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion3)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion2)
        Me.GroupBox1.Controls.Add(Me.Steuerfunktion1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 208)
        Me.GroupBox1.TabIndex = 162
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IP Einstellungen"
        '
        'Steuerfunktion13
        '
        Me.Steuerfunktion13.Location = New System.Drawing.Point(344, 152)
        Me.Steuerfunktion13.MaxLength = 3
        Me.Steuerfunktion13.Name = "Steuerfunktion13"
        Me.Steuerfunktion13.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion13.TabIndex = 19
        Me.Steuerfunktion13.Text = "1"
        '
        'Steuerfunktion14
        '
        Me.Steuerfunktion14.Location = New System.Drawing.Point(274, 152)
        Me.Steuerfunktion14.MaxLength = 3
        Me.Steuerfunktion14.Name = "Steuerfunktion14"
        Me.Steuerfunktion14.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion14.TabIndex = 18
        Me.Steuerfunktion14.Text = "0"
        '
        'Steuerfunktion15
        '
        Me.Steuerfunktion15.Location = New System.Drawing.Point(203, 152)
        Me.Steuerfunktion15.MaxLength = 3
        Me.Steuerfunktion15.Name = "Steuerfunktion15"
        Me.Steuerfunktion15.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion15.TabIndex = 17
        Me.Steuerfunktion15.Text = "168"
        '
        'Steuerfunktion16
        '
        Me.Steuerfunktion16.Location = New System.Drawing.Point(135, 152)
        Me.Steuerfunktion16.MaxLength = 3
        Me.Steuerfunktion16.Name = "Steuerfunktion16"
        Me.Steuerfunktion16.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion16.TabIndex = 16
        Me.Steuerfunktion16.Text = "192"
        '
        'Steuerfunktion9
        '
        Me.Steuerfunktion9.Location = New System.Drawing.Point(344, 113)
        Me.Steuerfunktion9.MaxLength = 3
        Me.Steuerfunktion9.Name = "Steuerfunktion9"
        Me.Steuerfunktion9.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion9.TabIndex = 15
        Me.Steuerfunktion9.Text = "254"
        '
        'Steuerfunktion10
        '
        Me.Steuerfunktion10.Location = New System.Drawing.Point(274, 113)
        Me.Steuerfunktion10.MaxLength = 3
        Me.Steuerfunktion10.Name = "Steuerfunktion10"
        Me.Steuerfunktion10.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion10.TabIndex = 14
        Me.Steuerfunktion10.Text = "0"
        '
        'Steuerfunktion11
        '
        Me.Steuerfunktion11.Location = New System.Drawing.Point(203, 113)
        Me.Steuerfunktion11.MaxLength = 3
        Me.Steuerfunktion11.Name = "Steuerfunktion11"
        Me.Steuerfunktion11.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion11.TabIndex = 13
        Me.Steuerfunktion11.Text = "168"
        '
        'Steuerfunktion12
        '
        Me.Steuerfunktion12.Location = New System.Drawing.Point(135, 113)
        Me.Steuerfunktion12.MaxLength = 3
        Me.Steuerfunktion12.Name = "Steuerfunktion12"
        Me.Steuerfunktion12.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion12.TabIndex = 12
        Me.Steuerfunktion12.Text = "192"
        '
        'Steuerfunktion5
        '
        Me.Steuerfunktion5.Location = New System.Drawing.Point(344, 73)
        Me.Steuerfunktion5.MaxLength = 3
        Me.Steuerfunktion5.Name = "Steuerfunktion5"
        Me.Steuerfunktion5.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion5.TabIndex = 11
        Me.Steuerfunktion5.Text = "0"
        '
        'Steuerfunktion6
        '
        Me.Steuerfunktion6.Location = New System.Drawing.Point(274, 73)
        Me.Steuerfunktion6.MaxLength = 3
        Me.Steuerfunktion6.Name = "Steuerfunktion6"
        Me.Steuerfunktion6.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion6.TabIndex = 10
        Me.Steuerfunktion6.Text = "255"
        '
        'Steuerfunktion7
        '
        Me.Steuerfunktion7.Location = New System.Drawing.Point(203, 73)
        Me.Steuerfunktion7.MaxLength = 3
        Me.Steuerfunktion7.Name = "Steuerfunktion7"
        Me.Steuerfunktion7.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion7.TabIndex = 9
        Me.Steuerfunktion7.Text = "255"
        '
        'Steuerfunktion8
        '
        Me.Steuerfunktion8.Location = New System.Drawing.Point(135, 73)
        Me.Steuerfunktion8.MaxLength = 3
        Me.Steuerfunktion8.Name = "Steuerfunktion8"
        Me.Steuerfunktion8.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion8.TabIndex = 8
        Me.Steuerfunktion8.Text = "255"
        '
        'Steuerfunktion4
        '
        Me.Steuerfunktion4.Location = New System.Drawing.Point(344, 33)
        Me.Steuerfunktion4.MaxLength = 3
        Me.Steuerfunktion4.Name = "Steuerfunktion4"
        Me.Steuerfunktion4.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion4.TabIndex = 7
        Me.Steuerfunktion4.Text = "10"
        '
        'Steuerfunktion3
        '
        Me.Steuerfunktion3.Location = New System.Drawing.Point(274, 33)
        Me.Steuerfunktion3.MaxLength = 3
        Me.Steuerfunktion3.Name = "Steuerfunktion3"
        Me.Steuerfunktion3.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion3.TabIndex = 6
        Me.Steuerfunktion3.Text = "0"
        '
        'Steuerfunktion2
        '
        Me.Steuerfunktion2.Location = New System.Drawing.Point(203, 33)
        Me.Steuerfunktion2.MaxLength = 3
        Me.Steuerfunktion2.Name = "Steuerfunktion2"
        Me.Steuerfunktion2.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion2.TabIndex = 5
        Me.Steuerfunktion2.Text = "168"
        '
        'Steuerfunktion1
        '
        Me.Steuerfunktion1.Location = New System.Drawing.Point(135, 33)
        Me.Steuerfunktion1.MaxLength = 3
        Me.Steuerfunktion1.Name = "Steuerfunktion1"
        Me.Steuerfunktion1.Size = New System.Drawing.Size(41, 20)
        Me.Steuerfunktion1.TabIndex = 4
        Me.Steuerfunktion1.Text = "192"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "DNS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Gateway:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Subnetzmaske"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "IP Adresse"
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(334, 25)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 163
        Me.gb_version.TabStop = False
        Me.gb_version.Text = "Version"
        '
        'l_hardware
        '
        Me.l_hardware.AutoSize = True
        Me.l_hardware.Location = New System.Drawing.Point(6, 34)
        Me.l_hardware.Name = "l_hardware"
        Me.l_hardware.Size = New System.Drawing.Size(53, 13)
        Me.l_hardware.TabIndex = 1
        Me.l_hardware.Text = "Harware: "
        '
        'l_software
        '
        Me.l_software.AutoSize = True
        Me.l_software.Location = New System.Drawing.Point(6, 16)
        Me.l_software.Name = "l_software"
        Me.l_software.Size = New System.Drawing.Size(55, 13)
        Me.l_software.TabIndex = 0
        Me.l_software.Text = "Software: "
        '
        'dialog_fbi6110
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 582)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_fbi6110"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_fbi6110"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Steuerfunktion4 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion3 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion2 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion1 As CymeLin.steuerfunktion
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Steuerfunktion13 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion14 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion15 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion16 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion9 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion10 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion11 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion12 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion5 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion6 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion7 As CymeLin.steuerfunktion
    Friend WithEvents Steuerfunktion8 As CymeLin.steuerfunktion
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
End Class
