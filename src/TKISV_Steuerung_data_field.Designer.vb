<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKISV_Steuerung_data_field
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Steuerfunktion1 = New CymeLin.steuerfunktion()
        Me.TkisV_data_field1 = New CymeLin.TKISV_data_field()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("JUNG", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(413, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Steuerfunktion1
        '
        Me.Steuerfunktion1.Font = New System.Drawing.Font("JUNG", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Steuerfunktion1.Location = New System.Drawing.Point(300, 1)
        Me.Steuerfunktion1.MaxLength = 3
        Me.Steuerfunktion1.Name = "Steuerfunktion1"
        Me.Steuerfunktion1.Size = New System.Drawing.Size(55, 29)
        Me.Steuerfunktion1.TabIndex = 1
        Me.Steuerfunktion1.Text = "0"
        '
        'TkisV_data_field1
        '
        Me.TkisV_data_field1.Location = New System.Drawing.Point(-4, -3)
        Me.TkisV_data_field1.Name = "TkisV_data_field1"
        Me.TkisV_data_field1.Size = New System.Drawing.Size(464, 40)
        Me.TkisV_data_field1.TabIndex = 0
        '
        'TKISV_Steuerung_data_field
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Steuerfunktion1)
        Me.Controls.Add(Me.TkisV_data_field1)
        Me.Name = "TKISV_Steuerung_data_field"
        Me.Size = New System.Drawing.Size(463, 33)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TkisV_data_field1 As TKISV_data_field
    Friend WithEvents Steuerfunktion1 As steuerfunktion
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

End Class
