<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_melder_protokoll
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.r_tuerruf = New System.Windows.Forms.RadioButton()
        Me.r_internruf = New System.Windows.Forms.RadioButton()
        Me.r_tueroeffner_lang = New System.Windows.Forms.RadioButton()
        Me.r_tueroeffnerkurz = New System.Windows.Forms.RadioButton()
        Me.r_licht = New System.Windows.Forms.RadioButton()
        Me.r_steuer = New System.Windows.Forms.RadioButton()
        Me.l_sn = New System.Windows.Forms.Label()
        Me.l_as = New System.Windows.Forms.Label()
        Me.l_sfk = New System.Windows.Forms.Label()
        Me.tb_sfk = New CymeLin.steuerfunktion()
        Me.cb_as = New CymeLin.as_combobox()
        Me.tb_sn = New CymeLin.seriennummer()
        Me.r_etagenruf = New System.Windows.Forms.RadioButton()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(168, 239)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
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
        Me.Cancel_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'r_tuerruf
        '
        Me.r_tuerruf.AutoSize = True
        Me.r_tuerruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.r_tuerruf.Location = New System.Drawing.Point(28, 37)
        Me.r_tuerruf.Name = "r_tuerruf"
        Me.r_tuerruf.Size = New System.Drawing.Size(53, 17)
        Me.r_tuerruf.TabIndex = 1
        Me.r_tuerruf.TabStop = True
        Me.r_tuerruf.Text = "Türruf"
        Me.r_tuerruf.UseVisualStyleBackColor = True
        '
        'r_internruf
        '
        Me.r_internruf.AutoSize = True
        Me.r_internruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.r_internruf.Location = New System.Drawing.Point(28, 83)
        Me.r_internruf.Name = "r_internruf"
        Me.r_internruf.Size = New System.Drawing.Size(64, 17)
        Me.r_internruf.TabIndex = 2
        Me.r_internruf.TabStop = True
        Me.r_internruf.Text = "Internruf"
        Me.r_internruf.UseVisualStyleBackColor = True
        '
        'r_tueroeffner_lang
        '
        Me.r_tueroeffner_lang.AutoSize = True
        Me.r_tueroeffner_lang.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.r_tueroeffner_lang.Location = New System.Drawing.Point(28, 106)
        Me.r_tueroeffner_lang.Name = "r_tueroeffner_lang"
        Me.r_tueroeffner_lang.Size = New System.Drawing.Size(129, 17)
        Me.r_tueroeffner_lang.TabIndex = 3
        Me.r_tueroeffner_lang.TabStop = True
        Me.r_tueroeffner_lang.Text = "Türöffnerfunktion lang"
        Me.r_tueroeffner_lang.UseVisualStyleBackColor = True
        '
        'r_tueroeffnerkurz
        '
        Me.r_tueroeffnerkurz.AutoSize = True
        Me.r_tueroeffnerkurz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.r_tueroeffnerkurz.Location = New System.Drawing.Point(28, 129)
        Me.r_tueroeffnerkurz.Name = "r_tueroeffnerkurz"
        Me.r_tueroeffnerkurz.Size = New System.Drawing.Size(129, 17)
        Me.r_tueroeffnerkurz.TabIndex = 4
        Me.r_tueroeffnerkurz.TabStop = True
        Me.r_tueroeffnerkurz.Text = "Türöffnerfunktion kurz"
        Me.r_tueroeffnerkurz.UseVisualStyleBackColor = True
        '
        'r_licht
        '
        Me.r_licht.AutoSize = True
        Me.r_licht.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.r_licht.Location = New System.Drawing.Point(28, 152)
        Me.r_licht.Name = "r_licht"
        Me.r_licht.Size = New System.Drawing.Size(86, 17)
        Me.r_licht.TabIndex = 5
        Me.r_licht.TabStop = True
        Me.r_licht.Text = "Lichtfunktion"
        Me.r_licht.UseVisualStyleBackColor = True
        '
        'r_steuer
        '
        Me.r_steuer.AutoSize = True
        Me.r_steuer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.r_steuer.Location = New System.Drawing.Point(28, 175)
        Me.r_steuer.Name = "r_steuer"
        Me.r_steuer.Size = New System.Drawing.Size(94, 17)
        Me.r_steuer.TabIndex = 6
        Me.r_steuer.TabStop = True
        Me.r_steuer.Text = "Steuerfunktion"
        Me.r_steuer.UseVisualStyleBackColor = True
        '
        'l_sn
        '
        Me.l_sn.AutoSize = True
        Me.l_sn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_sn.Location = New System.Drawing.Point(168, 37)
        Me.l_sn.Name = "l_sn"
        Me.l_sn.Size = New System.Drawing.Size(74, 13)
        Me.l_sn.TabIndex = 7
        Me.l_sn.Text = "Seriennummer"
        Me.l_sn.Visible = False
        '
        'l_as
        '
        Me.l_as.AutoSize = True
        Me.l_as.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_as.Location = New System.Drawing.Point(168, 83)
        Me.l_as.Name = "l_as"
        Me.l_as.Size = New System.Drawing.Size(62, 13)
        Me.l_as.TabIndex = 9
        Me.l_as.Text = "AS-Adresse"
        Me.l_as.Visible = False
        '
        'l_sfk
        '
        Me.l_sfk.AutoSize = True
        Me.l_sfk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_sfk.Location = New System.Drawing.Point(168, 133)
        Me.l_sfk.Name = "l_sfk"
        Me.l_sfk.Size = New System.Drawing.Size(76, 13)
        Me.l_sfk.TabIndex = 11
        Me.l_sfk.Text = "Steuerfunktion"
        Me.l_sfk.Visible = False
        '
        'tb_sfk
        '
        Me.tb_sfk.Location = New System.Drawing.Point(168, 152)
        Me.tb_sfk.MaxLength = 3
        Me.tb_sfk.Name = "tb_sfk"
        Me.tb_sfk.Size = New System.Drawing.Size(49, 20)
        Me.tb_sfk.TabIndex = 12
        Me.tb_sfk.Visible = False
        Me.tb_sfk.WordWrap = False
        '
        'cb_as
        '
        Me.cb_as.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_as.FormattingEnabled = True
        Me.cb_as.Location = New System.Drawing.Point(168, 103)
        Me.cb_as.Name = "cb_as"
        Me.cb_as.Size = New System.Drawing.Size(103, 21)
        Me.cb_as.TabIndex = 10
        Me.cb_as.Visible = False
        '
        'tb_sn
        '
        Me.tb_sn.AllowDrop = True
        Me.tb_sn.Location = New System.Drawing.Point(171, 57)
        Me.tb_sn.MaxLength = 7
        Me.tb_sn.Name = "tb_sn"
        Me.tb_sn.Size = New System.Drawing.Size(100, 20)
        Me.tb_sn.TabIndex = 8
        Me.tb_sn.Visible = False
        Me.tb_sn.WordWrap = False
        '
        'r_etagenruf
        '
        Me.r_etagenruf.AutoSize = True
        Me.r_etagenruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.r_etagenruf.Location = New System.Drawing.Point(28, 60)
        Me.r_etagenruf.Name = "r_etagenruf"
        Me.r_etagenruf.Size = New System.Drawing.Size(71, 17)
        Me.r_etagenruf.TabIndex = 13
        Me.r_etagenruf.TabStop = True
        Me.r_etagenruf.Text = "Etagenruf"
        Me.r_etagenruf.UseVisualStyleBackColor = True
        '
        'dialog_melder_protokoll
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(326, 280)
        Me.Controls.Add(Me.r_etagenruf)
        Me.Controls.Add(Me.tb_sfk)
        Me.Controls.Add(Me.l_sfk)
        Me.Controls.Add(Me.cb_as)
        Me.Controls.Add(Me.l_as)
        Me.Controls.Add(Me.tb_sn)
        Me.Controls.Add(Me.l_sn)
        Me.Controls.Add(Me.r_steuer)
        Me.Controls.Add(Me.r_licht)
        Me.Controls.Add(Me.r_tueroeffnerkurz)
        Me.Controls.Add(Me.r_tueroeffner_lang)
        Me.Controls.Add(Me.r_internruf)
        Me.Controls.Add(Me.r_tuerruf)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_melder_protokoll"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sensorprotokoll"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents r_tuerruf As System.Windows.Forms.RadioButton
    Friend WithEvents r_internruf As System.Windows.Forms.RadioButton
    Friend WithEvents r_tueroeffner_lang As System.Windows.Forms.RadioButton
    Friend WithEvents r_tueroeffnerkurz As System.Windows.Forms.RadioButton
    Friend WithEvents r_licht As System.Windows.Forms.RadioButton
    Friend WithEvents r_steuer As System.Windows.Forms.RadioButton
    Friend WithEvents l_sn As System.Windows.Forms.Label
    Friend WithEvents tb_sn As seriennummer
    Friend WithEvents l_as As System.Windows.Forms.Label
    Friend WithEvents cb_as As as_combobox
    Friend WithEvents l_sfk As System.Windows.Forms.Label
    Friend WithEvents tb_sfk As steuerfunktion
    Friend WithEvents r_etagenruf As System.Windows.Forms.RadioButton
End Class
