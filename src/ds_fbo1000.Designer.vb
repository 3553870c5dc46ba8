<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ds_fbo1000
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
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox
        Me.tb_WMEM = New System.Windows.Forms.TextBox
        Me.tb_Telefonnummer = New System.Windows.Forms.TextBox
        Me.tb_Seriennummer = New System.Windows.Forms.TextBox
        Me.cbox_Nachfolger = New System.Windows.Forms.ComboBox
        Me.cbox_Nachtziel = New System.Windows.Forms.ComboBox
        Me.cbox_Rufzeit = New System.Windows.Forms.ComboBox
        Me.cb_TueroeffnerAutomatik = New System.Windows.Forms.CheckBox
        Me.cboxAPortSchaltzeit = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(3, 3)
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(180, 20)
        Me.tb_bezeichnung.TabIndex = 0
        '
        'tb_WMEM
        '
        Me.tb_WMEM.Location = New System.Drawing.Point(201, 3)
        Me.tb_WMEM.Name = "tb_WMEM"
        Me.tb_WMEM.ReadOnly = True
        Me.tb_WMEM.Size = New System.Drawing.Size(39, 20)
        Me.tb_WMEM.TabIndex = 1
        '
        'tb_Telefonnummer
        '
        Me.tb_Telefonnummer.Location = New System.Drawing.Point(373, 3)
        Me.tb_Telefonnummer.MaxLength = 16
        Me.tb_Telefonnummer.Name = "tb_Telefonnummer"
        Me.tb_Telefonnummer.Size = New System.Drawing.Size(143, 20)
        Me.tb_Telefonnummer.TabIndex = 2
        '
        'tb_Seriennummer
        '
        Me.tb_Seriennummer.Location = New System.Drawing.Point(267, 3)
        Me.tb_Seriennummer.Name = "tb_Seriennummer"
        Me.tb_Seriennummer.ReadOnly = True
        Me.tb_Seriennummer.Size = New System.Drawing.Size(100, 20)
        Me.tb_Seriennummer.TabIndex = 3
        '
        'cbox_Nachfolger
        '
        Me.cbox_Nachfolger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_Nachfolger.FormattingEnabled = True
        Me.cbox_Nachfolger.Location = New System.Drawing.Point(531, 2)
        Me.cbox_Nachfolger.Name = "cbox_Nachfolger"
        Me.cbox_Nachfolger.Size = New System.Drawing.Size(82, 21)
        Me.cbox_Nachfolger.TabIndex = 4
        '
        'cbox_Nachtziel
        '
        Me.cbox_Nachtziel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_Nachtziel.FormattingEnabled = True
        Me.cbox_Nachtziel.Location = New System.Drawing.Point(619, 2)
        Me.cbox_Nachtziel.Name = "cbox_Nachtziel"
        Me.cbox_Nachtziel.Size = New System.Drawing.Size(82, 21)
        Me.cbox_Nachtziel.TabIndex = 5
        '
        'cbox_Rufzeit
        '
        Me.cbox_Rufzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_Rufzeit.FormattingEnabled = True
        Me.cbox_Rufzeit.Location = New System.Drawing.Point(707, 3)
        Me.cbox_Rufzeit.Name = "cbox_Rufzeit"
        Me.cbox_Rufzeit.Size = New System.Drawing.Size(82, 21)
        Me.cbox_Rufzeit.TabIndex = 6
        '
        'cb_TueroeffnerAutomatik
        '
        Me.cb_TueroeffnerAutomatik.AutoSize = True
        Me.cb_TueroeffnerAutomatik.Location = New System.Drawing.Point(804, 6)
        Me.cb_TueroeffnerAutomatik.Name = "cb_TueroeffnerAutomatik"
        Me.cb_TueroeffnerAutomatik.Size = New System.Drawing.Size(15, 14)
        Me.cb_TueroeffnerAutomatik.TabIndex = 7
        Me.cb_TueroeffnerAutomatik.UseVisualStyleBackColor = True
        '
        'cboxAPortSchaltzeit
        '
        Me.cboxAPortSchaltzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAPortSchaltzeit.FormattingEnabled = True
        Me.cboxAPortSchaltzeit.Location = New System.Drawing.Point(875, 2)
        Me.cboxAPortSchaltzeit.Name = "cboxAPortSchaltzeit"
        Me.cboxAPortSchaltzeit.Size = New System.Drawing.Size(82, 21)
        Me.cboxAPortSchaltzeit.TabIndex = 8
        '
        'ds_fbo1000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboxAPortSchaltzeit)
        Me.Controls.Add(Me.cb_TueroeffnerAutomatik)
        Me.Controls.Add(Me.cbox_Rufzeit)
        Me.Controls.Add(Me.cbox_Nachtziel)
        Me.Controls.Add(Me.cbox_Nachfolger)
        Me.Controls.Add(Me.tb_Seriennummer)
        Me.Controls.Add(Me.tb_Telefonnummer)
        Me.Controls.Add(Me.tb_WMEM)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Name = "ds_fbo1000"
        Me.Size = New System.Drawing.Size(963, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents tb_WMEM As System.Windows.Forms.TextBox
    Friend WithEvents tb_Telefonnummer As System.Windows.Forms.TextBox
    Friend WithEvents tb_Seriennummer As System.Windows.Forms.TextBox
    Friend WithEvents cbox_Nachfolger As System.Windows.Forms.ComboBox
    Friend WithEvents cbox_Nachtziel As System.Windows.Forms.ComboBox
    Friend WithEvents cbox_Rufzeit As System.Windows.Forms.ComboBox
    Friend WithEvents cb_TueroeffnerAutomatik As System.Windows.Forms.CheckBox
    Friend WithEvents cboxAPortSchaltzeit As System.Windows.Forms.ComboBox

End Class
