<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tcp_taste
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
        TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        OK_Button = New System.Windows.Forms.Button()
        Cancel_Button = New System.Windows.Forms.Button()
        tb_bezeichnung = New System.Windows.Forms.TextBox()
        Label6 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        cbox_funktion1 = New System.Windows.Forms.ComboBox()
        Label1 = New System.Windows.Forms.Label()
        Steuerfunktion1 = New CymeLin.steuerfunktion()
        tb_seriennr1 = New CymeLin.seriennummer()
        TableLayoutPanel1.SuspendLayout()
        SuspendLayout()
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.Controls.Add(OK_Button, 0, 0)
        TableLayoutPanel1.Controls.Add(Cancel_Button, 1, 0)
        TableLayoutPanel1.Location = New System.Drawing.Point(118, 151)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        OK_Button.Location = New System.Drawing.Point(3, 3)
        OK_Button.Name = "OK_Button"
        OK_Button.Size = New System.Drawing.Size(67, 23)
        OK_Button.TabIndex = 0
        OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Cancel_Button.Name = "Cancel_Button"
        Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Cancel_Button.TabIndex = 1
        Cancel_Button.Text = "Abbrechen"
        '
        'tb_bezeichnung
        '
        tb_bezeichnung.Location = New System.Drawing.Point(109, 101)
        tb_bezeichnung.Name = "tb_bezeichnung"
        tb_bezeichnung.Size = New System.Drawing.Size(121, 20)
        tb_bezeichnung.TabIndex = 26
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(21, 104)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(72, 13)
        Label6.TabIndex = 25
        Label6.Text = "Bezeichnung:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(21, 23)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(64, 13)
        Label3.TabIndex = 22
        Label3.Text = "Belegung 1:"
        '
        'cbox_funktion1
        '
        cbox_funktion1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbox_funktion1.FormattingEnabled = True
        cbox_funktion1.Items.AddRange(New Object() {"Türruf", "Licht", "Steuerfunktion", "keine Funktion"})
        cbox_funktion1.Location = New System.Drawing.Point(109, 20)
        cbox_funktion1.Name = "cbox_funktion1"
        cbox_funktion1.Size = New System.Drawing.Size(121, 21)
        cbox_funktion1.TabIndex = 21
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(21, 53)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(86, 13)
        Label1.TabIndex = 20
        Label1.Text = "Seriennummer 1:"
        '
        'Steuerfunktion1
        '
        Steuerfunktion1.Location = New System.Drawing.Point(109, 50)
        Steuerfunktion1.MaxLength = 3
        Steuerfunktion1.Name = "Steuerfunktion1"
        Steuerfunktion1.Size = New System.Drawing.Size(64, 20)
        Steuerfunktion1.TabIndex = 24
        '
        'tb_seriennr1
        '
        tb_seriennr1.AllowDrop = True
        tb_seriennr1.Location = New System.Drawing.Point(109, 50)
        tb_seriennr1.MaxLength = 7
        tb_seriennr1.Name = "tb_seriennr1"
        tb_seriennr1.Size = New System.Drawing.Size(121, 20)
        tb_seriennr1.TabIndex = 23
        '
        'dialog_tcp_taste
        '
        AcceptButton = OK_Button
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        CancelButton = Cancel_Button
        ClientSize = New System.Drawing.Size(276, 192)
        Controls.Add(tb_bezeichnung)
        Controls.Add(Label6)
        Controls.Add(Steuerfunktion1)
        Controls.Add(tb_seriennr1)
        Controls.Add(Label3)
        Controls.Add(cbox_funktion1)
        Controls.Add(Label1)
        Controls.Add(TableLayoutPanel1)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "dialog_tcp_taste"
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "dialog_obdavio_taste"
        TableLayoutPanel1.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Steuerfunktion1 As Global.CymeLin.steuerfunktion
    Friend WithEvents tb_seriennr1 As CymeLin.seriennummer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbox_funktion1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
