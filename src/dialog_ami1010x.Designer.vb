<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_ami1010x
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
        Me.tb_bemerkung = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbox_as = New CymeLin.as_combobox()
        Me.cb_as_sperre = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gb_version = New System.Windows.Forms.GroupBox()
        Me.l_hardware = New System.Windows.Forms.Label()
        Me.l_software = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gb_version.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(115, 134)
        Me.tb_bemerkung.Multiline = True
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.Size = New System.Drawing.Size(177, 92)
        Me.tb_bemerkung.TabIndex = 68
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(115, 83)
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(100, 20)
        Me.tb_bezeichnung.TabIndex = 66
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Bezeichnung:"
        '
        'cbox_as
        '
        Me.cbox_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as.FormattingEnabled = True
        Me.cbox_as.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63})
        Me.cbox_as.Location = New System.Drawing.Point(115, 35)
        Me.cbox_as.Name = "cbox_as"
        Me.cbox_as.Size = New System.Drawing.Size(62, 21)
        Me.cbox_as.TabIndex = 80
        '
        'cb_as_sperre
        '
        Me.cb_as_sperre.AutoSize = True
        Me.cb_as_sperre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cb_as_sperre.Location = New System.Drawing.Point(202, 37)
        Me.cb_as_sperre.Name = "cb_as_sperre"
        Me.cb_as_sperre.Size = New System.Drawing.Size(74, 17)
        Me.cb_as_sperre.TabIndex = 79
        Me.cb_as_sperre.Text = "AS-Sperre"
        Me.cb_as_sperre.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(30, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "AS Adresse:"
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(323, 35)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 103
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.AMI1010x
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(33, 259)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(170, 170)
        Me.Panel1.TabIndex = 134
        '
        'dialog_ami1010x
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 452)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gb_version)
        Me.Controls.Add(Me.cbox_as)
        Me.Controls.Add(Me.cb_as_sperre)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_ami1010x"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_ami1010x"
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_bemerkung As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbox_as As CymeLin.as_combobox
    Friend WithEvents cb_as_sperre As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
