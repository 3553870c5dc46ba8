<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_belsavex_as_klingel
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbox_funktion2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbox_funktion1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.l_tastenlayout = New System.Windows.Forms.Label()
        Me.cbox_layout = New System.Windows.Forms.ComboBox()
        Me.Steuerfunktion1 = New CymeLin.steuerfunktion()
        Me.tb_seriennr2 = New CymeLin.seriennummer()
        Me.tb_seriennr1 = New CymeLin.seriennummer()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(104, 232)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(121, 152)
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(121, 20)
        Me.tb_bezeichnung.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(33, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Bezeichnung:"
        '
        'cbox_funktion2
        '
        Me.cbox_funktion2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_funktion2.FormattingEnabled = True
        Me.cbox_funktion2.Items.AddRange(New Object() {"Türruf", "keine Funktion"})
        Me.cbox_funktion2.Location = New System.Drawing.Point(121, 87)
        Me.cbox_funktion2.Name = "cbox_funktion2"
        Me.cbox_funktion2.Size = New System.Drawing.Size(121, 21)
        Me.cbox_funktion2.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(33, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Belegung 2:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(33, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Seriennummer 2:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(33, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Belegung 1:"
        '
        'cbox_funktion1
        '
        Me.cbox_funktion1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_funktion1.FormattingEnabled = True
        Me.cbox_funktion1.Items.AddRange(New Object() {"Türruf", "Licht", "Steuerfunktion"})
        Me.cbox_funktion1.Location = New System.Drawing.Point(121, 26)
        Me.cbox_funktion1.Name = "cbox_funktion1"
        Me.cbox_funktion1.Size = New System.Drawing.Size(121, 21)
        Me.cbox_funktion1.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(33, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Seriennummer 1:"
        '
        'l_tastenlayout
        '
        Me.l_tastenlayout.AutoSize = True
        Me.l_tastenlayout.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_tastenlayout.Location = New System.Drawing.Point(33, 191)
        Me.l_tastenlayout.Name = "l_tastenlayout"
        Me.l_tastenlayout.Size = New System.Drawing.Size(78, 13)
        Me.l_tastenlayout.TabIndex = 26
        Me.l_tastenlayout.Text = "Tasten Layout:"
        '
        'cbox_layout
        '
        Me.cbox_layout.FormattingEnabled = True
        Me.cbox_layout.Items.AddRange(New Object() {"4fach", "2fach", "1fach"})
        Me.cbox_layout.Location = New System.Drawing.Point(121, 188)
        Me.cbox_layout.Name = "cbox_layout"
        Me.cbox_layout.Size = New System.Drawing.Size(121, 21)
        Me.cbox_layout.TabIndex = 27
        '
        'Steuerfunktion1
        '
        Me.Steuerfunktion1.Location = New System.Drawing.Point(121, 56)
        Me.Steuerfunktion1.MaxLength = 3
        Me.Steuerfunktion1.Name = "Steuerfunktion1"
        Me.Steuerfunktion1.Size = New System.Drawing.Size(64, 20)
        Me.Steuerfunktion1.TabIndex = 21
        '
        'tb_seriennr2
        '
        Me.tb_seriennr2.AllowDrop = True
        Me.tb_seriennr2.Location = New System.Drawing.Point(121, 118)
        Me.tb_seriennr2.MaxLength = 7
        Me.tb_seriennr2.Name = "tb_seriennr2"
        Me.tb_seriennr2.Size = New System.Drawing.Size(121, 20)
        Me.tb_seriennr2.TabIndex = 20
        '
        'tb_seriennr1
        '
        Me.tb_seriennr1.AllowDrop = True
        Me.tb_seriennr1.Location = New System.Drawing.Point(121, 56)
        Me.tb_seriennr1.MaxLength = 7
        Me.tb_seriennr1.Name = "tb_seriennr1"
        Me.tb_seriennr1.Size = New System.Drawing.Size(121, 20)
        Me.tb_seriennr1.TabIndex = 18
        '
        'dialog_belsavex_as_klingel
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(262, 273)
        Me.Controls.Add(Me.cbox_layout)
        Me.Controls.Add(Me.l_tastenlayout)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbox_funktion2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Steuerfunktion1)
        Me.Controls.Add(Me.tb_seriennr2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tb_seriennr1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbox_funktion1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_belsavex_as_klingel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "dialog_belsavex_as_klingel"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbox_funktion2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Steuerfunktion1 As CymeLin.steuerfunktion
    Friend WithEvents tb_seriennr2 As CymeLin.seriennummer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_seriennr1 As CymeLin.seriennummer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbox_funktion1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_tastenlayout As System.Windows.Forms.Label
    Friend WithEvents cbox_layout As System.Windows.Forms.ComboBox
End Class
