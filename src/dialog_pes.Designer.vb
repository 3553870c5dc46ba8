<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_pes
    Inherits dialog_pes_basis

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cb_geraetepar5 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cb_tdauer = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbox_rufzeit = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(23, 282)
        Me.Panel1.Size = New System.Drawing.Size(100, 105)
        '
        'cb_geraetepar5
        '
        Me.cb_geraetepar5.AutoSize = True
        Me.cb_geraetepar5.Location = New System.Drawing.Point(316, 102)
        Me.cb_geraetepar5.Name = "cb_geraetepar5"
        Me.cb_geraetepar5.Size = New System.Drawing.Size(213, 17)
        Me.cb_geraetepar5.TabIndex = 40
        Me.cb_geraetepar5.Text = "Türöffner nur bei aktiver Türbereitschaft"
        Me.cb_geraetepar5.UseVisualStyleBackColor = True
        '
        'cb_geraetepar6
        '
        Me.cb_geraetepar6.Location = New System.Drawing.Point(316, 125)
        Me.cb_geraetepar6.Size = New System.Drawing.Size(216, 17)
        '
        'cb_geraetepar7
        '
        Me.cb_geraetepar7.Location = New System.Drawing.Point(316, 148)
        Me.cb_geraetepar7.Size = New System.Drawing.Size(113, 17)
        '
        'cbox_rufton
        '
        Me.cbox_rufton.Location = New System.Drawing.Point(148, 173)
        Me.cbox_rufton.Size = New System.Drawing.Size(121, 21)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(23, 176)
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        '
        'l_pes
        '
        Me.l_pes.Location = New System.Drawing.Point(23, 260)
        Me.l_pes.Size = New System.Drawing.Size(264, 13)
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(316, 191)
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(313, 175)
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(23, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Türöffner-Dauer:"
        '
        'cb_tdauer
        '
        Me.cb_tdauer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_tdauer.FormattingEnabled = True
        Me.cb_tdauer.Location = New System.Drawing.Point(148, 145)
        Me.cb_tdauer.Name = "cb_tdauer"
        Me.cb_tdauer.Size = New System.Drawing.Size(121, 21)
        Me.cb_tdauer.TabIndex = 58
        '
        'Label9
        '
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(23, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 22)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Rufzeit:"
        '
        'cbox_rufzeit
        '
        Me.cbox_rufzeit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_rufzeit.FormattingEnabled = True
        Me.cbox_rufzeit.Location = New System.Drawing.Point(148, 201)
        Me.cbox_rufzeit.Name = "cbox_rufzeit"
        Me.cbox_rufzeit.Size = New System.Drawing.Size(121, 21)
        Me.cbox_rufzeit.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(23, 232)
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        '
        'cbox_pes
        '
        Me.cbox_pes.Location = New System.Drawing.Point(148, 229)
        Me.cbox_pes.Size = New System.Drawing.Size(121, 21)
        '
        'dialog_pes
        '
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbox_rufzeit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cb_tdauer)
        Me.Controls.Add(Me.cb_geraetepar5)
        Me.Name = "dialog_pes"
        Me.Text = "dialog_pes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cb_geraetepar5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cb_tdauer As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbox_rufzeit As System.Windows.Forms.ComboBox
End Class
