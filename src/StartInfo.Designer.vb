<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartInfo))
        Me.b_demo = New System.Windows.Forms.Button()
        Me.b_reg = New System.Windows.Forms.Button()
        Me.lbl_fkey1 = New System.Windows.Forms.Label()
        Me.b_ok = New System.Windows.Forms.Button()
        Me.tb_fkey = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Backgroundlist = New System.Windows.Forms.ImageList(Me.components)
        Me.b_abbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'b_demo
        '
        Me.b_demo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.b_demo.Location = New System.Drawing.Point(22, 437)
        Me.b_demo.Name = "b_demo"
        Me.b_demo.Size = New System.Drawing.Size(223, 48)
        Me.b_demo.TabIndex = 2
        Me.b_demo.Text = "Demoversion starten"
        Me.b_demo.UseVisualStyleBackColor = True
        Me.b_demo.Visible = False
        '
        'b_reg
        '
        Me.b_reg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.b_reg.Location = New System.Drawing.Point(251, 437)
        Me.b_reg.Name = "b_reg"
        Me.b_reg.Size = New System.Drawing.Size(226, 48)
        Me.b_reg.TabIndex = 3
        Me.b_reg.Text = "Registrieren und Seriennummer auslesen"
        Me.b_reg.UseVisualStyleBackColor = True
        Me.b_reg.Visible = False
        '
        'lbl_fkey1
        '
        Me.lbl_fkey1.AutoSize = True
        Me.lbl_fkey1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fkey1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fkey1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_fkey1.Location = New System.Drawing.Point(342, 394)
        Me.lbl_fkey1.Name = "lbl_fkey1"
        Me.lbl_fkey1.Size = New System.Drawing.Size(128, 19)
        Me.lbl_fkey1.TabIndex = 3
        Me.lbl_fkey1.Text = "Freischaltcode:"
        Me.lbl_fkey1.Visible = False
        '
        'b_ok
        '
        Me.b_ok.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.b_ok.Location = New System.Drawing.Point(597, 437)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(108, 48)
        Me.b_ok.TabIndex = 5
        Me.b_ok.Text = "OK"
        Me.b_ok.UseVisualStyleBackColor = True
        Me.b_ok.Visible = False
        '
        'tb_fkey
        '
        Me.tb_fkey.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tb_fkey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tb_fkey.Location = New System.Drawing.Point(483, 391)
        Me.tb_fkey.MaxLength = 10
        Me.tb_fkey.Name = "tb_fkey"
        Me.tb_fkey.Size = New System.Drawing.Size(222, 26)
        Me.tb_fkey.TabIndex = 1
        Me.tb_fkey.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Backgroundlist
        '
        Me.Backgroundlist.ImageStream = CType(resources.GetObject("Backgroundlist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Backgroundlist.TransparentColor = System.Drawing.Color.Transparent
        Me.Backgroundlist.Images.SetKeyName(0, "configo-Startfenster-lang1.jpg")
        Me.Backgroundlist.Images.SetKeyName(1, "configo-Startfenster-kurz.jpg")
        '
        'b_abbrechen
        '
        Me.b_abbrechen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.b_abbrechen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_abbrechen.Location = New System.Drawing.Point(483, 437)
        Me.b_abbrechen.Name = "b_abbrechen"
        Me.b_abbrechen.Size = New System.Drawing.Size(108, 48)
        Me.b_abbrechen.TabIndex = 4
        Me.b_abbrechen.Text = "Abbrechen"
        Me.b_abbrechen.UseVisualStyleBackColor = True
        Me.b_abbrechen.Visible = False
        '
        'StartInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(726, 505)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_abbrechen)
        Me.Controls.Add(Me.tb_fkey)
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.lbl_fkey1)
        Me.Controls.Add(Me.b_reg)
        Me.Controls.Add(Me.b_demo)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StartInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StartInfo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b_demo As System.Windows.Forms.Button
    Friend WithEvents b_reg As System.Windows.Forms.Button
    Friend WithEvents lbl_fkey1 As System.Windows.Forms.Label
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents tb_fkey As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Backgroundlist As System.Windows.Forms.ImageList
    Friend WithEvents b_abbrechen As Button
End Class
