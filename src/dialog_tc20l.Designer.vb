<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_tc20l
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dialog_tc20l))
        Me.gruppe_ttn = New System.Windows.Forms.GroupBox()
        Me.cb_gruppe3 = New CymeLin.as_combobox()
        Me.cb_gruppe2 = New CymeLin.as_combobox()
        Me.cb_gruppe1 = New CymeLin.as_combobox()
        Me.l_gruppe3 = New System.Windows.Forms.Label()
        Me.l_gruppe2 = New System.Windows.Forms.Label()
        Me.l_gruppe1 = New System.Windows.Forms.Label()
        Me.tb_bemerkung = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ruftonauswahl = New System.Windows.Forms.GroupBox()
        Me.lautspr4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lautspr3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lautspr2 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lautspr1 = New System.Windows.Forms.Panel()
        Me.cbox_ertruf = New CymeLin.rufton_cb()
        Me.cbox_intruf = New CymeLin.rufton_cb()
        Me.cbox_as2ruf = New CymeLin.rufton_cb()
        Me.cbox_asruf = New CymeLin.rufton_cb()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L_parallel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.sn_parallel_2 = New CymeLin.seriennummer()
        Me.sn_parallel_1 = New CymeLin.seriennummer()
        Me.gruppe_ttn.SuspendLayout()
        Me.Ruftonauswahl.SuspendLayout()
        Me.lautspr4.SuspendLayout()
        Me.lautspr3.SuspendLayout()
        Me.lautspr2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gruppe_ttn
        '
        Me.gruppe_ttn.Controls.Add(Me.cb_gruppe3)
        Me.gruppe_ttn.Controls.Add(Me.cb_gruppe2)
        Me.gruppe_ttn.Controls.Add(Me.cb_gruppe1)
        Me.gruppe_ttn.Controls.Add(Me.l_gruppe3)
        Me.gruppe_ttn.Controls.Add(Me.l_gruppe2)
        Me.gruppe_ttn.Controls.Add(Me.l_gruppe1)
        Me.gruppe_ttn.Location = New System.Drawing.Point(24, 125)
        Me.gruppe_ttn.Name = "gruppe_ttn"
        Me.gruppe_ttn.Size = New System.Drawing.Size(253, 125)
        Me.gruppe_ttn.TabIndex = 96
        Me.gruppe_ttn.TabStop = False
        Me.gruppe_ttn.Text = "Alarmgruppe editieren"
        '
        'cb_gruppe3
        '
        Me.cb_gruppe3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe3.FormattingEnabled = True
        Me.cb_gruppe3.Location = New System.Drawing.Point(115, 82)
        Me.cb_gruppe3.Name = "cb_gruppe3"
        Me.cb_gruppe3.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe3.TabIndex = 6
        '
        'cb_gruppe2
        '
        Me.cb_gruppe2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe2.FormattingEnabled = True
        Me.cb_gruppe2.Location = New System.Drawing.Point(115, 54)
        Me.cb_gruppe2.Name = "cb_gruppe2"
        Me.cb_gruppe2.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe2.TabIndex = 5
        '
        'cb_gruppe1
        '
        Me.cb_gruppe1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_gruppe1.FormattingEnabled = True
        Me.cb_gruppe1.Location = New System.Drawing.Point(115, 26)
        Me.cb_gruppe1.Name = "cb_gruppe1"
        Me.cb_gruppe1.Size = New System.Drawing.Size(121, 21)
        Me.cb_gruppe1.TabIndex = 4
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
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(379, 253)
        Me.tb_bemerkung.MaxLength = 1000
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 96)
        Me.tb_bemerkung.TabIndex = 11
        Me.tb_bemerkung.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(376, 237)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 91
        Me.Label6.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(156, 22)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(121, 20)
        Me.tb_bezeichnung.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(25, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "Bezeichnung:"
        '
        'Ruftonauswahl
        '
        Me.Ruftonauswahl.Controls.Add(Me.lautspr4)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr3)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr2)
        Me.Ruftonauswahl.Controls.Add(Me.lautspr1)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_ertruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_intruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_as2ruf)
        Me.Ruftonauswahl.Controls.Add(Me.cbox_asruf)
        Me.Ruftonauswahl.Controls.Add(Me.Label2)
        Me.Ruftonauswahl.Controls.Add(Me.Label3)
        Me.Ruftonauswahl.Controls.Add(Me.Label4)
        Me.Ruftonauswahl.Controls.Add(Me.Label5)
        Me.Ruftonauswahl.Location = New System.Drawing.Point(304, 22)
        Me.Ruftonauswahl.Name = "Ruftonauswahl"
        Me.Ruftonauswahl.Size = New System.Drawing.Size(274, 203)
        Me.Ruftonauswahl.TabIndex = 88
        Me.Ruftonauswahl.TabStop = False
        Me.Ruftonauswahl.Text = "Ruftonauswahl"
        '
        'lautspr4
        '
        Me.lautspr4.BackgroundImage = CType(resources.GetObject("lautspr4.BackgroundImage"), System.Drawing.Image)
        Me.lautspr4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr4.Controls.Add(Me.Panel5)
        Me.lautspr4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr4.Location = New System.Drawing.Point(237, 158)
        Me.lautspr4.Name = "lautspr4"
        Me.lautspr4.Size = New System.Drawing.Size(26, 21)
        Me.lautspr4.TabIndex = 61
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5.Location = New System.Drawing.Point(6, -43)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(26, 21)
        Me.Panel5.TabIndex = 49
        '
        'lautspr3
        '
        Me.lautspr3.BackgroundImage = CType(resources.GetObject("lautspr3.BackgroundImage"), System.Drawing.Image)
        Me.lautspr3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr3.Controls.Add(Me.Panel4)
        Me.lautspr3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr3.Location = New System.Drawing.Point(237, 119)
        Me.lautspr3.Name = "lautspr3"
        Me.lautspr3.Size = New System.Drawing.Size(26, 21)
        Me.lautspr3.TabIndex = 60
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Location = New System.Drawing.Point(6, -43)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(26, 21)
        Me.Panel4.TabIndex = 49
        '
        'lautspr2
        '
        Me.lautspr2.BackgroundImage = CType(resources.GetObject("lautspr2.BackgroundImage"), System.Drawing.Image)
        Me.lautspr2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr2.Controls.Add(Me.Panel2)
        Me.lautspr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr2.Location = New System.Drawing.Point(237, 78)
        Me.lautspr2.Name = "lautspr2"
        Me.lautspr2.Size = New System.Drawing.Size(26, 21)
        Me.lautspr2.TabIndex = 59
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Location = New System.Drawing.Point(6, -43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(26, 21)
        Me.Panel2.TabIndex = 49
        '
        'lautspr1
        '
        Me.lautspr1.BackgroundImage = CType(resources.GetObject("lautspr1.BackgroundImage"), System.Drawing.Image)
        Me.lautspr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.lautspr1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lautspr1.Location = New System.Drawing.Point(237, 35)
        Me.lautspr1.Name = "lautspr1"
        Me.lautspr1.Size = New System.Drawing.Size(26, 21)
        Me.lautspr1.TabIndex = 58
        '
        'cbox_ertruf
        '
        Me.cbox_ertruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_ertruf.FormattingEnabled = True
        Me.cbox_ertruf.Items.AddRange(New Object() {"Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2", "Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2"})
        Me.cbox_ertruf.Location = New System.Drawing.Point(96, 158)
        Me.cbox_ertruf.Name = "cbox_ertruf"
        Me.cbox_ertruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_ertruf.TabIndex = 10
        '
        'cbox_intruf
        '
        Me.cbox_intruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_intruf.FormattingEnabled = True
        Me.cbox_intruf.Items.AddRange(New Object() {"Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2", "Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2"})
        Me.cbox_intruf.Location = New System.Drawing.Point(96, 119)
        Me.cbox_intruf.Name = "cbox_intruf"
        Me.cbox_intruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_intruf.TabIndex = 9
        '
        'cbox_as2ruf
        '
        Me.cbox_as2ruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_as2ruf.FormattingEnabled = True
        Me.cbox_as2ruf.Items.AddRange(New Object() {"Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2", "Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2", "wie as=0"})
        Me.cbox_as2ruf.Location = New System.Drawing.Point(96, 77)
        Me.cbox_as2ruf.Name = "cbox_as2ruf"
        Me.cbox_as2ruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_as2ruf.TabIndex = 8
        '
        'cbox_asruf
        '
        Me.cbox_asruf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbox_asruf.FormattingEnabled = True
        Me.cbox_asruf.Items.AddRange(New Object() {"Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2", "Alphaton 1", "Alphaton 2", "Alphaton 3", "Alphaton 4", "Alphaton 5", "Alphaton 6", "Gong einfach", "Zweiklangton 1", "Zweiklangton 2", "Dreiklangton", "Alphaton dreifach", "Gong mehrfach 1", "Gong mehrfach 2"})
        Me.cbox_asruf.Location = New System.Drawing.Point(96, 35)
        Me.cbox_asruf.Name = "cbox_asruf"
        Me.cbox_asruf.Size = New System.Drawing.Size(135, 21)
        Me.cbox_asruf.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(18, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "AS = 0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(18, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "AS > 0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(18, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Internruf"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(18, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Etagenruf"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(24, 274)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 105)
        Me.Panel1.TabIndex = 84
        '
        'L_parallel
        '
        Me.L_parallel.AutoSize = True
        Me.L_parallel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L_parallel.Location = New System.Drawing.Point(25, 60)
        Me.L_parallel.Name = "L_parallel"
        Me.L_parallel.Size = New System.Drawing.Size(132, 13)
        Me.L_parallel.TabIndex = 85
        Me.L_parallel.Text = "Parallele Seriennummer 1: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(25, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 13)
        Me.Label7.TabIndex = 97
        Me.Label7.Text = "Parallele Seriennummer 2: "
        '
        'sn_parallel_2
        '
        Me.sn_parallel_2.AllowDrop = True
        Me.sn_parallel_2.Location = New System.Drawing.Point(156, 93)
        Me.sn_parallel_2.MaxLength = 7
        Me.sn_parallel_2.Name = "sn_parallel_2"
        Me.sn_parallel_2.Size = New System.Drawing.Size(100, 20)
        Me.sn_parallel_2.TabIndex = 3
        '
        'sn_parallel_1
        '
        Me.sn_parallel_1.AllowDrop = True
        Me.sn_parallel_1.Location = New System.Drawing.Point(156, 57)
        Me.sn_parallel_1.MaxLength = 7
        Me.sn_parallel_1.Name = "sn_parallel_1"
        Me.sn_parallel_1.Size = New System.Drawing.Size(100, 20)
        Me.sn_parallel_1.TabIndex = 2
        '
        'dialog_tc20l
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 415)
        Me.Controls.Add(Me.sn_parallel_2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.gruppe_ttn)
        Me.Controls.Add(Me.tb_bemerkung)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tb_bezeichnung)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ruftonauswahl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.sn_parallel_1)
        Me.Controls.Add(Me.L_parallel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_tc20l"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_tc20l"
        Me.gruppe_ttn.ResumeLayout(False)
        Me.gruppe_ttn.PerformLayout()
        Me.Ruftonauswahl.ResumeLayout(False)
        Me.Ruftonauswahl.PerformLayout()
        Me.lautspr4.ResumeLayout(False)
        Me.lautspr3.ResumeLayout(False)
        Me.lautspr2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gruppe_ttn As System.Windows.Forms.GroupBox
    Friend WithEvents cb_gruppe3 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe2 As CymeLin.as_combobox
    Friend WithEvents cb_gruppe1 As CymeLin.as_combobox
    Friend WithEvents l_gruppe3 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe2 As System.Windows.Forms.Label
    Friend WithEvents l_gruppe1 As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ruftonauswahl As System.Windows.Forms.GroupBox
    Friend WithEvents lautspr4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lautspr3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lautspr2 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lautspr1 As System.Windows.Forms.Panel
    Friend WithEvents cbox_ertruf As CymeLin.rufton_cb
    Friend WithEvents cbox_intruf As CymeLin.rufton_cb
    Friend WithEvents cbox_as2ruf As CymeLin.rufton_cb
    Friend WithEvents cbox_asruf As CymeLin.rufton_cb
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sn_parallel_1 As CymeLin.seriennummer
    Friend WithEvents L_parallel As System.Windows.Forms.Label
    Friend WithEvents sn_parallel_2 As CymeLin.seriennummer
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
