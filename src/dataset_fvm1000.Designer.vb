<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dataset_fvm1000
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
        Me.bezeichnung = New System.Windows.Forms.TextBox()
        Me.sn1 = New CymeLin.seriennummer_long()
        Me.sn2 = New CymeLin.seriennummer_long()
        Me.SuspendLayout()
        '
        'bezeichnung
        '
        Me.bezeichnung.Location = New System.Drawing.Point(3, 3)
        Me.bezeichnung.Name = "bezeichnung"
        Me.bezeichnung.Size = New System.Drawing.Size(266, 20)
        Me.bezeichnung.TabIndex = 0
        '
        'sn1
        '
        Me.sn1.AllowDrop = True
        Me.sn1.Location = New System.Drawing.Point(285, 3)
        Me.sn1.MaxLength = 7
        Me.sn1.Name = "sn1"
        Me.sn1.Size = New System.Drawing.Size(100, 20)
        Me.sn1.TabIndex = 1
        '
        'sn2
        '
        Me.sn2.AllowDrop = True
        Me.sn2.Location = New System.Drawing.Point(401, 3)
        Me.sn2.MaxLength = 7
        Me.sn2.Name = "sn2"
        Me.sn2.Size = New System.Drawing.Size(100, 20)
        Me.sn2.TabIndex = 2
        '
        'dataset_fvm1000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sn2)
        Me.Controls.Add(Me.sn1)
        Me.Controls.Add(Me.bezeichnung)
        Me.Name = "dataset_fvm1000"
        Me.Size = New System.Drawing.Size(507, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents sn1 As CymeLin.seriennummer_long
    Friend WithEvents sn2 As CymeLin.seriennummer_long

End Class
