<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKISV_Video_data_field_alt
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.As_combobox1 = New CymeLin.as_combobox()
        Me.TkisV_data_field1 = New CymeLin.TKISV_data_field()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("JUNG", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"None", "Jung Digital", "Jung Komp", "PAL", "NTSC", "PTZ"})
        Me.ComboBox1.Location = New System.Drawing.Point(448, 0)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(212, 30)
        Me.ComboBox1.TabIndex = 3
        '
        'As_combobox1
        '
        Me.As_combobox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox1.Font = New System.Drawing.Font("JUNG", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.As_combobox1.FormattingEnabled = True
        Me.As_combobox1.Location = New System.Drawing.Point(295, 0)
        Me.As_combobox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.As_combobox1.Name = "As_combobox1"
        Me.As_combobox1.Size = New System.Drawing.Size(135, 30)
        Me.As_combobox1.TabIndex = 2
        '
        'TkisV_data_field1
        '
        Me.TkisV_data_field1.Location = New System.Drawing.Point(0, -4)
        Me.TkisV_data_field1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TkisV_data_field1.Name = "TkisV_data_field1"
        Me.TkisV_data_field1.Size = New System.Drawing.Size(282, 43)
        Me.TkisV_data_field1.TabIndex = 4
        '
        'TKISV_Video_data_field_alt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TkisV_data_field1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.As_combobox1)
        Me.Font = New System.Drawing.Font("JUNG", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "TKISV_Video_data_field"
        Me.Size = New System.Drawing.Size(664, 35)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents As_combobox1 As as_combobox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TkisV_data_field1 As CymeLin.TKISV_data_field
End Class
