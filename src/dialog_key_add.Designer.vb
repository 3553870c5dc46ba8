<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_key_add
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
        Me.components = New System.ComponentModel.Container()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.cb_read_key = New System.Windows.Forms.CheckBox()
        Me.cb_com = New System.Windows.Forms.ComboBox()
        Me.key_reader_port = New System.IO.Ports.SerialPort(Me.components)
        Me.tb_key = New CymeLin.hexfield()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(79, 163)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(82, 23)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "Hinzufügen"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(167, 163)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(82, 23)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Schließen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Key: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Bezeichnung: "
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(106, 78)
        Me.tb_bezeichnung.MaxLength = 20
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(143, 20)
        Me.tb_bezeichnung.TabIndex = 2
        '
        'cb_read_key
        '
        Me.cb_read_key.AutoSize = True
        Me.cb_read_key.Location = New System.Drawing.Point(35, 120)
        Me.cb_read_key.Name = "cb_read_key"
        Me.cb_read_key.Size = New System.Drawing.Size(113, 17)
        Me.cb_read_key.TabIndex = 7
        Me.cb_read_key.Text = "Schlüssel einlesen"
        Me.cb_read_key.UseVisualStyleBackColor = True
        '
        'cb_com
        '
        Me.cb_com.FormattingEnabled = True
        Me.cb_com.Items.AddRange(New Object() {"COM 1", "COM 2", "COM 3", "COM 4", "COM 5", "COM 6", "COM 7", "COM 8", "COM 9", "COM 10", "COM 11", "COM 12", "COM 13", "COM 14", "COM 15", "COM 16"})
        Me.cb_com.Location = New System.Drawing.Point(154, 118)
        Me.cb_com.Name = "cb_com"
        Me.cb_com.Size = New System.Drawing.Size(92, 21)
        Me.cb_com.TabIndex = 8
        Me.cb_com.Visible = False
        '
        'key_reader_port
        '
        Me.key_reader_port.DtrEnable = True
        '
        'tb_key
        '
        Me.tb_key.Location = New System.Drawing.Point(106, 43)
        Me.tb_key.MaxLength = 12
        Me.tb_key.Name = "tb_key"
        Me.tb_key.Size = New System.Drawing.Size(143, 20)
        Me.tb_key.TabIndex = 0
        '
        'dialog_key_add
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(268, 201)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.cb_com)
        Me.Controls.Add(Me.cb_read_key)
        Me.Controls.Add(Me.tb_key)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_key_add"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Schlüssel dem Projekt hinzufügen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents tb_key As CymeLin.hexfield
    Friend WithEvents cb_read_key As System.Windows.Forms.CheckBox
    Friend WithEvents cb_com As System.Windows.Forms.ComboBox
    Friend WithEvents key_reader_port As System.IO.Ports.SerialPort
End Class
