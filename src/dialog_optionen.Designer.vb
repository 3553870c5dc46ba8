<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_optionen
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.JungBelsavexCheckBox = New System.Windows.Forms.CheckBox()
        Me.ObdavioCheckBox = New System.Windows.Forms.CheckBox()
        Me.TkisvConfigCheckBox = New System.Windows.Forms.CheckBox()
        Me.cb_updates = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(133, 191)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.JungBelsavexCheckBox)
        Me.GroupBox1.Controls.Add(Me.ObdavioCheckBox)
        Me.GroupBox1.Location = New System.Drawing.Point(34, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(209, 85)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Verfügbare Gerätegruppe"
        '
        'JungBelsavexCheckBox
        '
        Me.JungBelsavexCheckBox.AutoSize = True
        Me.JungBelsavexCheckBox.Checked = Global.CymeLin.My.MySettings.Default.belsavex
        Me.JungBelsavexCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.JungBelsavexCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.CymeLin.My.MySettings.Default, "belsavex", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JungBelsavexCheckBox.Location = New System.Drawing.Point(17, 52)
        Me.JungBelsavexCheckBox.Name = "JungBelsavexCheckBox"
        Me.JungBelsavexCheckBox.Size = New System.Drawing.Size(75, 17)
        Me.JungBelsavexCheckBox.TabIndex = 1
        Me.JungBelsavexCheckBox.Text = "Jung BELSAVEX"
        Me.JungBelsavexCheckBox.UseVisualStyleBackColor = True
        '
        'ObdavioCheckBox
        '
        Me.ObdavioCheckBox.AutoSize = True
        Me.ObdavioCheckBox.Checked = Global.CymeLin.My.MySettings.Default.obdavio
        Me.ObdavioCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ObdavioCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.CymeLin.My.MySettings.Default, "obdavio", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ObdavioCheckBox.Location = New System.Drawing.Point(17, 29)
        Me.ObdavioCheckBox.Name = "ObdavioCheckBox"
        Me.ObdavioCheckBox.Size = New System.Drawing.Size(47, 17)
        Me.ObdavioCheckBox.TabIndex = 0
        Me.ObdavioCheckBox.Text = "OBDAVIO"
        Me.ObdavioCheckBox.UseVisualStyleBackColor = True
        '
        'TkisvConfigCheckBox
        '
        Me.TkisvConfigCheckBox.AutoSize = True
        Me.TkisvConfigCheckBox.Checked = Global.CymeLin.My.MySettings.Default.erwtkisv
        Me.TkisvConfigCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TkisvConfigCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.CymeLin.My.MySettings.Default, "erwtkisv", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TkisvConfigCheckBox.Location = New System.Drawing.Point(51, 131)
        Me.TkisvConfigCheckBox.Name = "TkisvConfigCheckBox"
        Me.TkisvConfigCheckBox.Size = New System.Drawing.Size(172, 17)
        Me.TkisvConfigCheckBox.TabIndex = 3
        Me.TkisvConfigCheckBox.Text = "Erweiterte TKISV-Konfiguration"
        Me.TkisvConfigCheckBox.UseVisualStyleBackColor = True
        Me.TkisvConfigCheckBox.Visible = Global.CymeLin.My.MySettings.Default.belsavex
        '
        'cb_updates
        '
        Me.cb_updates.AutoSize = True
        Me.cb_updates.Checked = Global.CymeLin.My.MySettings.Default.update
        Me.cb_updates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_updates.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.CymeLin.My.MySettings.Default, "update", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cb_updates.Location = New System.Drawing.Point(51, 154)
        Me.cb_updates.Name = "cb_updates"
        Me.cb_updates.Size = New System.Drawing.Size(192, 17)
        Me.cb_updates.TabIndex = 2
        Me.cb_updates.Text = "Automatisch nach Updates suchen"
        Me.cb_updates.UseVisualStyleBackColor = True
        Me.cb_updates.Visible = False
        '
        'dialog_optionen
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(291, 232)
        Me.Controls.Add(Me.TkisvConfigCheckBox)
        Me.Controls.Add(Me.cb_updates)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_optionen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Optionen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents JungBelsavexCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ObdavioCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents cb_updates As System.Windows.Forms.CheckBox
    Friend WithEvents TkisvConfigCheckBox As System.Windows.Forms.CheckBox

End Class
