<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox1))
        Me.ok = New System.Windows.Forms.Button()
        Me.Lbl_psi = New System.Windows.Forms.Label()
        Me.LabelCompanyName = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.l_hotline = New System.Windows.Forms.Label()
        Me.Link_Download = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'ok
        '
        Me.ok.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ok.Location = New System.Drawing.Point(450, 162)
        Me.ok.Margin = New System.Windows.Forms.Padding(10)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(121, 23)
        Me.ok.TabIndex = 1
        Me.ok.Text = "Schließen"
        Me.ok.UseVisualStyleBackColor = True
        '
        'Lbl_psi
        '
        Me.Lbl_psi.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lbl_psi.AutoSize = True
        Me.Lbl_psi.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_psi.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lbl_psi.Location = New System.Drawing.Point(145, 165)
        Me.Lbl_psi.Margin = New System.Windows.Forms.Padding(8)
        Me.Lbl_psi.Name = "Lbl_psi"
        Me.Lbl_psi.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_psi.TabIndex = 3
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.AutoSize = True
        Me.LabelCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LabelCompanyName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LabelCompanyName.Location = New System.Drawing.Point(415, 30)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(35, 13)
        Me.LabelCompanyName.TabIndex = 4
        Me.LabelCompanyName.Text = "Firma &"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.BackColor = System.Drawing.Color.Transparent
        Me.LabelVersion.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LabelVersion.Location = New System.Drawing.Point(415, 53)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(42, 13)
        Me.LabelVersion.TabIndex = 5
        Me.LabelVersion.Text = "Version"
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LabelCopyright.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LabelCopyright.Location = New System.Drawing.Point(415, 77)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(51, 13)
        Me.LabelCopyright.TabIndex = 6
        Me.LabelCopyright.Text = "Copyright"
        '
        'l_hotline
        '
        Me.l_hotline.AutoSize = True
        Me.l_hotline.BackColor = System.Drawing.Color.Transparent
        Me.l_hotline.Location = New System.Drawing.Point(415, 101)
        Me.l_hotline.Name = "l_hotline"
        Me.l_hotline.Size = New System.Drawing.Size(136, 13)
        Me.l_hotline.TabIndex = 7
        Me.l_hotline.Text = "Hotline 0 12 34 - 567 89 00"
        '
        'Link_Download
        '
        Me.Link_Download.AutoSize = True
        Me.Link_Download.BackColor = System.Drawing.Color.Transparent
        Me.Link_Download.Location = New System.Drawing.Point(415, 124)
        Me.Link_Download.Name = "Link_Download"
        Me.Link_Download.Size = New System.Drawing.Size(94, 13)
        Me.Link_Download.TabIndex = 8
        Me.Link_Download.TabStop = True
        Me.Link_Download.Text = "Download Configo"
        '
        'AboutBox1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(581, 195)
        Me.Controls.Add(Me.Link_Download)
        Me.Controls.Add(Me.l_hotline)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelCompanyName)
        Me.Controls.Add(Me.Lbl_psi)
        Me.Controls.Add(Me.ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AboutBox1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents Lbl_psi As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents l_hotline As System.Windows.Forms.Label
    Friend WithEvents Link_Download As System.Windows.Forms.LinkLabel
End Class
