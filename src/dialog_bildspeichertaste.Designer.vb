<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_bildspeichertaste
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.l_verz_bildspeicher = New System.Windows.Forms.Label()
        Me.cbox_verz_bildspeicher = New System.Windows.Forms.ComboBox()
        Me.r_bild = New System.Windows.Forms.RadioButton()
        Me.r_video = New System.Windows.Forms.RadioButton()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(231, 122)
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
        'l_verz_bildspeicher
        '
        Me.l_verz_bildspeicher.AutoSize = True
        Me.l_verz_bildspeicher.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_verz_bildspeicher.Location = New System.Drawing.Point(12, 28)
        Me.l_verz_bildspeicher.Name = "l_verz_bildspeicher"
        Me.l_verz_bildspeicher.Size = New System.Drawing.Size(214, 13)
        Me.l_verz_bildspeicher.TabIndex = 148
        Me.l_verz_bildspeicher.Text = "Verzögerungszeit für Bild- Videospeicherung"
        '
        'cbox_verz_bildspeicher
        '
        Me.cbox_verz_bildspeicher.FormattingEnabled = True
        Me.cbox_verz_bildspeicher.Location = New System.Drawing.Point(263, 25)
        Me.cbox_verz_bildspeicher.Name = "cbox_verz_bildspeicher"
        Me.cbox_verz_bildspeicher.Size = New System.Drawing.Size(111, 21)
        Me.cbox_verz_bildspeicher.TabIndex = 1
        '
        'r_bild
        '
        Me.r_bild.AutoSize = True
        Me.r_bild.Location = New System.Drawing.Point(15, 64)
        Me.r_bild.Name = "r_bild"
        Me.r_bild.Size = New System.Drawing.Size(171, 17)
        Me.r_bild.TabIndex = 2
        Me.r_bild.TabStop = True
        Me.r_bild.Text = "Bildspeicherung (max. 600 Stk)"
        Me.r_bild.UseVisualStyleBackColor = True
        '
        'r_video
        '
        Me.r_video.AutoSize = True
        Me.r_video.Location = New System.Drawing.Point(15, 100)
        Me.r_video.Name = "r_video"
        Me.r_video.Size = New System.Drawing.Size(206, 17)
        Me.r_video.TabIndex = 3
        Me.r_video.TabStop = True
        Me.r_video.Text = "Videospeicherung (max. 60 Stk je 10s)"
        Me.r_video.UseVisualStyleBackColor = True
        '
        'dialog_bildspeichertaste
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(389, 163)
        Me.Controls.Add(Me.r_video)
        Me.Controls.Add(Me.r_bild)
        Me.Controls.Add(Me.l_verz_bildspeicher)
        Me.Controls.Add(Me.cbox_verz_bildspeicher)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_bildspeichertaste"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bildspeichertaste"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents l_verz_bildspeicher As System.Windows.Forms.Label
    Friend WithEvents cbox_verz_bildspeicher As System.Windows.Forms.ComboBox
    Friend WithEvents r_bild As System.Windows.Forms.RadioButton
    Friend WithEvents r_video As System.Windows.Forms.RadioButton

End Class
