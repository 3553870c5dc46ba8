<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_sms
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.gruppe_sms = New System.Windows.Forms.GroupBox()
        Me.cb_gruppe3 = New CymeLin.as_combobox()
        Me.cb_gruppe2 = New CymeLin.as_combobox()
        Me.cb_gruppe1 = New CymeLin.as_combobox()
        Me.l_gruppe3 = New System.Windows.Forms.Label()
        Me.l_gruppe2 = New System.Windows.Forms.Label()
        Me.l_gruppe1 = New System.Windows.Forms.Label()
        Me.cb_SMS_Feature = New System.Windows.Forms.CheckBox()
        Me.gruppe_sms.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(222, 206)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'gruppe_sms
        '
        Me.gruppe_sms.Controls.Add(Me.cb_gruppe3)
        Me.gruppe_sms.Controls.Add(Me.cb_gruppe2)
        Me.gruppe_sms.Controls.Add(Me.cb_gruppe1)
        Me.gruppe_sms.Controls.Add(Me.l_gruppe3)
        Me.gruppe_sms.Controls.Add(Me.l_gruppe2)
        Me.gruppe_sms.Controls.Add(Me.l_gruppe1)
        Me.gruppe_sms.Location = New System.Drawing.Point(36, 72)
        Me.gruppe_sms.Name = "gruppe_sms"
        Me.gruppe_sms.Size = New System.Drawing.Size(253, 125)
        Me.gruppe_sms.TabIndex = 189
        Me.gruppe_sms.TabStop = False
        Me.gruppe_sms.Text = "Kurzmitteilungsgruppe:"
        Me.gruppe_sms.Visible = False
        '
        'cb_gruppe3
        '
        Me.cb_gruppe3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe3.FormattingEnabled = True
        Me.cb_gruppe3.Location = New System.Drawing.Point(115, 82)
        Me.cb_gruppe3.Name = "cb_gruppe3"
        Me.cb_gruppe3.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe3.TabIndex = 5
        '
        'cb_gruppe2
        '
        Me.cb_gruppe2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe2.FormattingEnabled = True
        Me.cb_gruppe2.Location = New System.Drawing.Point(115, 54)
        Me.cb_gruppe2.Name = "cb_gruppe2"
        Me.cb_gruppe2.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe2.TabIndex = 4
        '
        'cb_gruppe1
        '
        Me.cb_gruppe1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe1.FormattingEnabled = True
        Me.cb_gruppe1.Location = New System.Drawing.Point(115, 26)
        Me.cb_gruppe1.Name = "cb_gruppe1"
        Me.cb_gruppe1.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe1.TabIndex = 3
        '
        'l_gruppe3
        '
        Me.l_gruppe3.AutoSize = True
        Me.l_gruppe3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_gruppe3.Location = New System.Drawing.Point(6, 85)
        Me.l_gruppe3.Name = "l_gruppe3"
        Me.l_gruppe3.Size = New System.Drawing.Size(54, 13)
        Me.l_gruppe3.TabIndex = 2
        Me.l_gruppe3.Text = "Gruppe III"
        '
        'l_gruppe2
        '
        Me.l_gruppe2.AutoSize = True
        Me.l_gruppe2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_gruppe2.Location = New System.Drawing.Point(6, 57)
        Me.l_gruppe2.Name = "l_gruppe2"
        Me.l_gruppe2.Size = New System.Drawing.Size(51, 13)
        Me.l_gruppe2.TabIndex = 1
        Me.l_gruppe2.Text = "Gruppe II"
        '
        'l_gruppe1
        '
        Me.l_gruppe1.AutoSize = True
        Me.l_gruppe1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.l_gruppe1.Location = New System.Drawing.Point(6, 29)
        Me.l_gruppe1.Name = "l_gruppe1"
        Me.l_gruppe1.Size = New System.Drawing.Size(48, 13)
        Me.l_gruppe1.TabIndex = 0
        Me.l_gruppe1.Text = "Gruppe I"
        '
        'cb_SMS_Feature
        '
        Me.cb_SMS_Feature.AutoSize = True
        Me.cb_SMS_Feature.Location = New System.Drawing.Point(36, 35)
        Me.cb_SMS_Feature.Name = "cb_SMS_Feature"
        Me.cb_SMS_Feature.Size = New System.Drawing.Size(159, 17)
        Me.cb_SMS_Feature.TabIndex = 190
        Me.cb_SMS_Feature.Text = "Kurzmitteilungen empfangen"
        Me.cb_SMS_Feature.UseVisualStyleBackColor = True
        '
        'dialog_sms
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(317, 241)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.cb_SMS_Feature)
        Me.Controls.Add(Me.gruppe_sms)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_sms"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_sms"
        Me.gruppe_sms.ResumeLayout(False)
        Me.gruppe_sms.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents gruppe_sms As System.Windows.Forms.GroupBox
    Friend WithEvents cb_gruppe3 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe2 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe1 As CymeLin.as_combobox
    Friend WithEvents l_gruppe3 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe2 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe1 As System.Windows.Forms.Label
    Friend WithEvents cb_SMS_Feature As System.Windows.Forms.CheckBox
End Class
