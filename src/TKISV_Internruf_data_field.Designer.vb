<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TKISV_Internruf_data_field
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
        Me.TkisV_data_field1 = New CymeLin.TKISV_data_field()
        Me.Seriennummer1 = New CymeLin.seriennummer()
        Me.SuspendLayout()
        '
        'TkisV_data_field1
        '
        Me.TkisV_data_field1.Location = New System.Drawing.Point(-4, -3)
        Me.TkisV_data_field1.Name = "TkisV_data_field1"
        Me.TkisV_data_field1.Size = New System.Drawing.Size(297, 43)
        Me.TkisV_data_field1.TabIndex = 0
        '
        'Seriennummer1
        '
        Me.Seriennummer1.AllowDrop = True
        Me.Seriennummer1.Font = New System.Drawing.Font("JUNG", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seriennummer1.Location = New System.Drawing.Point(324, 2)
        Me.Seriennummer1.MaxLength = 7
        Me.Seriennummer1.Name = "Seriennummer1"
        Me.Seriennummer1.Size = New System.Drawing.Size(100, 29)
        Me.Seriennummer1.TabIndex = 1
        '
        'TKISV_Internruf_data_field
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Seriennummer1)
        Me.Controls.Add(Me.TkisV_data_field1)
        Me.Name = "TKISV_Internruf_data_field"
        Me.Size = New System.Drawing.Size(431, 34)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TkisV_data_field1 As TKISV_data_field
    Friend WithEvents Seriennummer1 As seriennummer
End Class
