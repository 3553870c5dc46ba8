<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AmiUserControl
    Inherits System.Windows.Forms.UserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.l_nr = New System.Windows.Forms.Label()
        Me.cb_funktion = New System.Windows.Forms.ComboBox()
        Me.tb_code = New CymeLin.hexfield()
        Me.cb_relais = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'l_nr
        '
        Me.l_nr.AutoSize = True
        Me.l_nr.Location = New System.Drawing.Point(3, 10)
        Me.l_nr.Name = "l_nr"
        Me.l_nr.Size = New System.Drawing.Size(16, 13)
        Me.l_nr.TabIndex = 0
        Me.l_nr.Text = "1."
        '
        'cb_funktion
        '
        Me.cb_funktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_funktion.FormattingEnabled = True
        Me.cb_funktion.Location = New System.Drawing.Point(75, 7)
        Me.cb_funktion.Name = "cb_funktion"
        Me.cb_funktion.Size = New System.Drawing.Size(460, 21)
        Me.cb_funktion.TabIndex = 1
        '
        'tb_code
        '
        Me.tb_code.Location = New System.Drawing.Point(554, 7)
        Me.tb_code.Name = "tb_code"
        Me.tb_code.Size = New System.Drawing.Size(65, 20)
        Me.tb_code.TabIndex = 2
        '
        'cb_relais
        '
        Me.cb_relais.AutoSize = True
        Me.cb_relais.Location = New System.Drawing.Point(660, 10)
        Me.cb_relais.Name = "cb_relais"
        Me.cb_relais.Size = New System.Drawing.Size(15, 14)
        Me.cb_relais.TabIndex = 3
        Me.cb_relais.UseVisualStyleBackColor = True
        '
        'AmiUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.l_nr)
        Me.Controls.Add(Me.cb_funktion)
        Me.Controls.Add(Me.tb_code)
        Me.Controls.Add(Me.cb_relais)
        Me.Name = "AmiUserControl"
        Me.Size = New System.Drawing.Size(739, 35)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l_nr As System.Windows.Forms.Label
    Friend WithEvents cb_funktion As System.Windows.Forms.ComboBox
    Friend WithEvents tb_code As CymeLin.hexfield
    Friend WithEvents cb_relais As System.Windows.Forms.CheckBox

End Class
