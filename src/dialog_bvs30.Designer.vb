<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_bvs30
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Label8 = New System.Windows.Forms.Label
        Me.tb_bezeichnung = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.F1_tuerrufe = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.InputPtzControl = New System.Windows.Forms.CheckBox
        Me.InputControl0To199 = New System.Windows.Forms.CheckBox
        Me.InputControl200To254 = New System.Windows.Forms.CheckBox
        Me.InputAssistedLiving = New System.Windows.Forms.CheckBox
        Me.InputGfaFunctions = New System.Windows.Forms.CheckBox
        Me.f1_tueroeffner = New System.Windows.Forms.CheckBox
        Me.f1_alleinternrufe = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.As_min = New CymeLin.as_combobox
        Me.As_max = New CymeLin.as_combobox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.OutputPtzControl = New System.Windows.Forms.CheckBox
        Me.f2_fehlerprotokolle = New System.Windows.Forms.CheckBox
        Me.f2_licht = New System.Windows.Forms.CheckBox
        Me.OutputControl0To199 = New System.Windows.Forms.CheckBox
        Me.OutputControl200To255 = New System.Windows.Forms.CheckBox
        Me.f2_tueroeffnerlang = New System.Windows.Forms.CheckBox
        Me.OutputShortDoorOpener = New System.Windows.Forms.CheckBox
        Me.f2_etagenruf = New System.Windows.Forms.CheckBox
        Me.f2_internruf = New System.Windows.Forms.CheckBox
        Me.f2_tueruf = New System.Windows.Forms.CheckBox
        Me.Seriennummer_AF = New CymeLin.seriennummer
        Me.Label3 = New System.Windows.Forms.Label
        Me.tastensperre = New System.Windows.Forms.CheckBox
        Me.filtermodus = New System.Windows.Forms.CheckBox
        Me.videorelais = New System.Windows.Forms.CheckBox
        Me.tuer_ruf = New System.Windows.Forms.CheckBox
        Me.label_tuer = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tueroeffnerzeit = New System.Windows.Forms.ComboBox
        Me.intervall = New System.Windows.Forms.ComboBox
        Me.sprechzeit = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tb_bemerkung = New System.Windows.Forms.TextBox
        Me.maxtuer = New System.Windows.Forms.ComboBox
        Me.maxinnen = New System.Windows.Forms.ComboBox
        Me.MaxExtensions = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cb_FehlerprotokolleSenden = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.b_filtermodus = New System.Windows.Forms.Button
        Me.gb_version = New System.Windows.Forms.GroupBox
        Me.l_hardware = New System.Windows.Forms.Label
        Me.l_software = New System.Windows.Forms.Label
        Me.b_switch_bvs = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gb_version.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(32, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "Bemerkung:"
        '
        'tb_bezeichnung
        '
        Me.tb_bezeichnung.Location = New System.Drawing.Point(128, 42)
        Me.tb_bezeichnung.MaxLength = 50
        Me.tb_bezeichnung.Name = "tb_bezeichnung"
        Me.tb_bezeichnung.Size = New System.Drawing.Size(161, 20)
        Me.tb_bezeichnung.TabIndex = 59
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(32, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Bezeichnung:"
        '
        'F1_tuerrufe
        '
        Me.F1_tuerrufe.AutoSize = True
        Me.F1_tuerrufe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.F1_tuerrufe.Location = New System.Drawing.Point(6, 91)
        Me.F1_tuerrufe.Name = "F1_tuerrufe"
        Me.F1_tuerrufe.Size = New System.Drawing.Size(145, 17)
        Me.F1_tuerrufe.TabIndex = 63
        Me.F1_tuerrufe.Text = "Türrufe nach AS-Adresse"
        Me.F1_tuerrufe.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.InputPtzControl)
        Me.GroupBox1.Controls.Add(Me.InputControl0To199)
        Me.GroupBox1.Controls.Add(Me.InputControl200To254)
        Me.GroupBox1.Controls.Add(Me.InputAssistedLiving)
        Me.GroupBox1.Controls.Add(Me.InputGfaFunctions)
        Me.GroupBox1.Controls.Add(Me.f1_tueroeffner)
        Me.GroupBox1.Controls.Add(Me.f1_alleinternrufe)
        Me.GroupBox1.Controls.Add(Me.F1_tuerrufe)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.As_min)
        Me.GroupBox1.Controls.Add(Me.As_max)
        Me.GroupBox1.Location = New System.Drawing.Point(45, 71)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(290, 277)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Eingangsfilter vom C Bus zum L Bus"
        '
        'InputPtzControl
        '
        Me.InputPtzControl.AutoSize = True
        Me.InputPtzControl.Location = New System.Drawing.Point(6, 252)
        Me.InputPtzControl.Name = "InputPtzControl"
        Me.InputPtzControl.Size = New System.Drawing.Size(102, 17)
        Me.InputPtzControl.TabIndex = 78
        Me.InputPtzControl.Text = "PTZ Steuerung "
        Me.InputPtzControl.UseVisualStyleBackColor = True
        Me.InputPtzControl.Visible = False
        '
        'InputControl0To199
        '
        Me.InputControl0To199.AutoSize = True
        Me.InputControl0To199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InputControl0To199.Location = New System.Drawing.Point(6, 229)
        Me.InputControl0To199.Name = "InputControl0To199"
        Me.InputControl0To199.Size = New System.Drawing.Size(143, 17)
        Me.InputControl0To199.TabIndex = 68
        Me.InputControl0To199.Text = "Steuerfunktionen 0 - 199"
        Me.InputControl0To199.UseVisualStyleBackColor = True
        '
        'InputControl200To254
        '
        Me.InputControl200To254.AutoSize = True
        Me.InputControl200To254.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InputControl200To254.Location = New System.Drawing.Point(6, 206)
        Me.InputControl200To254.Name = "InputControl200To254"
        Me.InputControl200To254.Size = New System.Drawing.Size(155, 17)
        Me.InputControl200To254.TabIndex = 67
        Me.InputControl200To254.Text = "Steuerfunktionen 200 - 254"
        Me.InputControl200To254.UseVisualStyleBackColor = True
        '
        'InputAssistedLiving
        '
        Me.InputAssistedLiving.AutoSize = True
        Me.InputAssistedLiving.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InputAssistedLiving.Location = New System.Drawing.Point(6, 183)
        Me.InputAssistedLiving.Name = "InputAssistedLiving"
        Me.InputAssistedLiving.Size = New System.Drawing.Size(171, 17)
        Me.InputAssistedLiving.TabIndex = 65
        Me.InputAssistedLiving.Text = "Funktionen Betreutes Wohnen"
        Me.InputAssistedLiving.UseVisualStyleBackColor = True
        '
        'InputGfaFunctions
        '
        Me.InputGfaFunctions.AutoSize = True
        Me.InputGfaFunctions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InputGfaFunctions.Location = New System.Drawing.Point(6, 160)
        Me.InputGfaFunctions.Name = "InputGfaFunctions"
        Me.InputGfaFunctions.Size = New System.Drawing.Size(103, 17)
        Me.InputGfaFunctions.TabIndex = 66
        Me.InputGfaFunctions.Text = "GFA Funktionen"
        Me.InputGfaFunctions.UseVisualStyleBackColor = True
        '
        'f1_tueroeffner
        '
        Me.f1_tueroeffner.AutoSize = True
        Me.f1_tueroeffner.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.f1_tueroeffner.Location = New System.Drawing.Point(6, 137)
        Me.f1_tueroeffner.Name = "f1_tueroeffner"
        Me.f1_tueroeffner.Size = New System.Drawing.Size(107, 17)
        Me.f1_tueroeffner.TabIndex = 65
        Me.f1_tueroeffner.Text = "Türöffnerfunktion"
        Me.f1_tueroeffner.UseVisualStyleBackColor = True
        '
        'f1_alleinternrufe
        '
        Me.f1_alleinternrufe.AutoSize = True
        Me.f1_alleinternrufe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.f1_alleinternrufe.Location = New System.Drawing.Point(6, 114)
        Me.f1_alleinternrufe.Name = "f1_alleinternrufe"
        Me.f1_alleinternrufe.Size = New System.Drawing.Size(91, 17)
        Me.f1_alleinternrufe.TabIndex = 64
        Me.f1_alleinternrufe.Text = "Alle Internrufe"
        Me.f1_alleinternrufe.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 13)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "AS min. für Eingangsfilter: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "AS max. für Eingangsfilter: "
        '
        'As_min
        '
        Me.As_min.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_min.FormattingEnabled = True
        Me.As_min.Location = New System.Drawing.Point(169, 20)
        Me.As_min.Name = "As_min"
        Me.As_min.Size = New System.Drawing.Size(88, 21)
        Me.As_min.TabIndex = 72
        '
        'As_max
        '
        Me.As_max.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_max.FormattingEnabled = True
        Me.As_max.Location = New System.Drawing.Point(169, 47)
        Me.As_max.Name = "As_max"
        Me.As_max.Size = New System.Drawing.Size(88, 21)
        Me.As_max.TabIndex = 73
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OutputPtzControl)
        Me.GroupBox2.Controls.Add(Me.f2_fehlerprotokolle)
        Me.GroupBox2.Controls.Add(Me.f2_licht)
        Me.GroupBox2.Controls.Add(Me.OutputControl0To199)
        Me.GroupBox2.Controls.Add(Me.OutputControl200To255)
        Me.GroupBox2.Controls.Add(Me.f2_tueroeffnerlang)
        Me.GroupBox2.Controls.Add(Me.OutputShortDoorOpener)
        Me.GroupBox2.Controls.Add(Me.f2_etagenruf)
        Me.GroupBox2.Controls.Add(Me.f2_internruf)
        Me.GroupBox2.Controls.Add(Me.f2_tueruf)
        Me.GroupBox2.Controls.Add(Me.Seriennummer_AF)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 66)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(290, 283)
        Me.GroupBox2.TabIndex = 69
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ausgangsfilter vom L Bus zum C Bus"
        '
        'OutputPtzControl
        '
        Me.OutputPtzControl.AutoSize = True
        Me.OutputPtzControl.Location = New System.Drawing.Point(6, 252)
        Me.OutputPtzControl.Name = "OutputPtzControl"
        Me.OutputPtzControl.Size = New System.Drawing.Size(102, 17)
        Me.OutputPtzControl.TabIndex = 77
        Me.OutputPtzControl.Text = "PTZ Steuerung "
        Me.OutputPtzControl.UseVisualStyleBackColor = True
        Me.OutputPtzControl.Visible = False
        '
        'f2_fehlerprotokolle
        '
        Me.f2_fehlerprotokolle.AutoSize = True
        Me.f2_fehlerprotokolle.Location = New System.Drawing.Point(6, 229)
        Me.f2_fehlerprotokolle.Name = "f2_fehlerprotokolle"
        Me.f2_fehlerprotokolle.Size = New System.Drawing.Size(101, 17)
        Me.f2_fehlerprotokolle.TabIndex = 76
        Me.f2_fehlerprotokolle.Text = "Fehlerprotokolle"
        Me.f2_fehlerprotokolle.UseVisualStyleBackColor = True
        Me.f2_fehlerprotokolle.Visible = False
        '
        'f2_licht
        '
        Me.f2_licht.AutoSize = True
        Me.f2_licht.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.f2_licht.Location = New System.Drawing.Point(6, 206)
        Me.f2_licht.Name = "f2_licht"
        Me.f2_licht.Size = New System.Drawing.Size(115, 17)
        Me.f2_licht.TabIndex = 69
        Me.f2_licht.Text = "Lichtschaltfunktion"
        Me.f2_licht.UseVisualStyleBackColor = True
        '
        'OutputControl0To199
        '
        Me.OutputControl0To199.AutoSize = True
        Me.OutputControl0To199.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OutputControl0To199.Location = New System.Drawing.Point(6, 183)
        Me.OutputControl0To199.Name = "OutputControl0To199"
        Me.OutputControl0To199.Size = New System.Drawing.Size(143, 17)
        Me.OutputControl0To199.TabIndex = 68
        Me.OutputControl0To199.Text = "Steuerfunktionen 0 - 199"
        Me.OutputControl0To199.UseVisualStyleBackColor = True
        '
        'OutputControl200To255
        '
        Me.OutputControl200To255.AutoSize = True
        Me.OutputControl200To255.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OutputControl200To255.Location = New System.Drawing.Point(6, 160)
        Me.OutputControl200To255.Name = "OutputControl200To255"
        Me.OutputControl200To255.Size = New System.Drawing.Size(155, 17)
        Me.OutputControl200To255.TabIndex = 67
        Me.OutputControl200To255.Text = "Steuerfunktionen 200 - 255"
        Me.OutputControl200To255.UseVisualStyleBackColor = True
        '
        'f2_tueroeffnerlang
        '
        Me.f2_tueroeffnerlang.AutoSize = True
        Me.f2_tueroeffnerlang.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.f2_tueroeffnerlang.Location = New System.Drawing.Point(6, 137)
        Me.f2_tueroeffnerlang.Name = "f2_tueroeffnerlang"
        Me.f2_tueroeffnerlang.Size = New System.Drawing.Size(130, 17)
        Me.f2_tueroeffnerlang.TabIndex = 65
        Me.f2_tueroeffnerlang.Text = "Türöffnerfunktion lang"
        Me.f2_tueroeffnerlang.UseVisualStyleBackColor = True
        '
        'OutputShortDoorOpener
        '
        Me.OutputShortDoorOpener.AutoSize = True
        Me.OutputShortDoorOpener.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OutputShortDoorOpener.Location = New System.Drawing.Point(6, 114)
        Me.OutputShortDoorOpener.Name = "OutputShortDoorOpener"
        Me.OutputShortDoorOpener.Size = New System.Drawing.Size(130, 17)
        Me.OutputShortDoorOpener.TabIndex = 66
        Me.OutputShortDoorOpener.Text = "Türöffnerfunktion kurz"
        Me.OutputShortDoorOpener.UseVisualStyleBackColor = True
        '
        'f2_etagenruf
        '
        Me.f2_etagenruf.AutoSize = True
        Me.f2_etagenruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.f2_etagenruf.Location = New System.Drawing.Point(6, 91)
        Me.f2_etagenruf.Name = "f2_etagenruf"
        Me.f2_etagenruf.Size = New System.Drawing.Size(72, 17)
        Me.f2_etagenruf.TabIndex = 65
        Me.f2_etagenruf.Text = "Etagenruf"
        Me.f2_etagenruf.UseVisualStyleBackColor = True
        '
        'f2_internruf
        '
        Me.f2_internruf.AutoSize = True
        Me.f2_internruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.f2_internruf.Location = New System.Drawing.Point(6, 68)
        Me.f2_internruf.Name = "f2_internruf"
        Me.f2_internruf.Size = New System.Drawing.Size(231, 17)
        Me.f2_internruf.TabIndex = 64
        Me.f2_internruf.Text = "Internrufe mit Seriennummer (x,x+1,x+2,x+3)"
        Me.f2_internruf.UseVisualStyleBackColor = True
        '
        'f2_tueruf
        '
        Me.f2_tueruf.AutoSize = True
        Me.f2_tueruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.f2_tueruf.Location = New System.Drawing.Point(6, 45)
        Me.f2_tueruf.Name = "f2_tueruf"
        Me.f2_tueruf.Size = New System.Drawing.Size(220, 17)
        Me.f2_tueruf.TabIndex = 63
        Me.f2_tueruf.Text = "Türrufe mit Seriennummer (x,x+1,x+2,x+3)"
        Me.f2_tueruf.UseVisualStyleBackColor = True
        '
        'Seriennummer_AF
        '
        Me.Seriennummer_AF.AllowDrop = True
        Me.Seriennummer_AF.Location = New System.Drawing.Point(131, 16)
        Me.Seriennummer_AF.MaxLength = 7
        Me.Seriennummer_AF.Name = "Seriennummer_AF"
        Me.Seriennummer_AF.Size = New System.Drawing.Size(106, 20)
        Me.Seriennummer_AF.TabIndex = 75
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(5, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "SN für Ausgangsfilter:"
        '
        'tastensperre
        '
        Me.tastensperre.AutoSize = True
        Me.tastensperre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tastensperre.Location = New System.Drawing.Point(17, 113)
        Me.tastensperre.Name = "tastensperre"
        Me.tastensperre.Size = New System.Drawing.Size(144, 17)
        Me.tastensperre.TabIndex = 76
        Me.tastensperre.Text = "Sperre Programmiertaster"
        Me.tastensperre.UseVisualStyleBackColor = True
        '
        'filtermodus
        '
        Me.filtermodus.AutoSize = True
        Me.filtermodus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.filtermodus.Location = New System.Drawing.Point(17, 136)
        Me.filtermodus.Name = "filtermodus"
        Me.filtermodus.Size = New System.Drawing.Size(79, 17)
        Me.filtermodus.TabIndex = 77
        Me.filtermodus.Text = "Filtermodus"
        Me.filtermodus.UseVisualStyleBackColor = True
        Me.filtermodus.Visible = False
        '
        'videorelais
        '
        Me.videorelais.AutoSize = True
        Me.videorelais.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.videorelais.Location = New System.Drawing.Point(17, 159)
        Me.videorelais.Name = "videorelais"
        Me.videorelais.Size = New System.Drawing.Size(171, 17)
        Me.videorelais.TabIndex = 78
        Me.videorelais.Text = "Videorelais als Lichtschaltrelais"
        Me.videorelais.UseVisualStyleBackColor = True
        '
        'tuer_ruf
        '
        Me.tuer_ruf.AutoSize = True
        Me.tuer_ruf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tuer_ruf.Location = New System.Drawing.Point(17, 182)
        Me.tuer_ruf.Name = "tuer_ruf"
        Me.tuer_ruf.Size = New System.Drawing.Size(212, 17)
        Me.tuer_ruf.TabIndex = 79
        Me.tuer_ruf.Text = "lange Türöffnerfunktion als Rufprotokoll"
        Me.tuer_ruf.UseVisualStyleBackColor = True
        '
        'label_tuer
        '
        Me.label_tuer.AutoSize = True
        Me.label_tuer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_tuer.Location = New System.Drawing.Point(6, 32)
        Me.label_tuer.Name = "label_tuer"
        Me.label_tuer.Size = New System.Drawing.Size(69, 13)
        Me.label_tuer.TabIndex = 80
        Me.label_tuer.Text = "Türöffnerzeit:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(6, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 13)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "Sprechzeitbegrenzung:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(6, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 13)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "Intervall Geräteabfrage:"
        '
        'tueroeffnerzeit
        '
        Me.tueroeffnerzeit.FormattingEnabled = True
        Me.tueroeffnerzeit.Location = New System.Drawing.Point(139, 28)
        Me.tueroeffnerzeit.Name = "tueroeffnerzeit"
        Me.tueroeffnerzeit.Size = New System.Drawing.Size(115, 21)
        Me.tueroeffnerzeit.TabIndex = 83
        '
        'intervall
        '
        Me.intervall.FormattingEnabled = True
        Me.intervall.Location = New System.Drawing.Point(139, 28)
        Me.intervall.Name = "intervall"
        Me.intervall.Size = New System.Drawing.Size(115, 21)
        Me.intervall.TabIndex = 84
        '
        'sprechzeit
        '
        Me.sprechzeit.FormattingEnabled = True
        Me.sprechzeit.Location = New System.Drawing.Point(139, 55)
        Me.sprechzeit.Name = "sprechzeit"
        Me.sprechzeit.Size = New System.Drawing.Size(115, 21)
        Me.sprechzeit.TabIndex = 85
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(6, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 13)
        Me.Label9.TabIndex = 87
        Me.Label9.Text = "max. Anzahl Türstationen"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(6, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 13)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "max. Anzahl Funktionserweiterungen"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(6, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 13)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "max. Anzahl Innenstationen"
        '
        'tb_bemerkung
        '
        Me.tb_bemerkung.Location = New System.Drawing.Point(113, 81)
        Me.tb_bemerkung.Multiline = True
        Me.tb_bemerkung.Name = "tb_bemerkung"
        Me.tb_bemerkung.Size = New System.Drawing.Size(176, 80)
        Me.tb_bemerkung.TabIndex = 93
        '
        'maxtuer
        '
        Me.maxtuer.FormattingEnabled = True
        Me.maxtuer.Location = New System.Drawing.Point(201, 58)
        Me.maxtuer.Name = "maxtuer"
        Me.maxtuer.Size = New System.Drawing.Size(53, 21)
        Me.maxtuer.TabIndex = 97
        '
        'maxinnen
        '
        Me.maxinnen.FormattingEnabled = True
        Me.maxinnen.Location = New System.Drawing.Point(201, 84)
        Me.maxinnen.Name = "maxinnen"
        Me.maxinnen.Size = New System.Drawing.Size(53, 21)
        Me.maxinnen.TabIndex = 98
        '
        'MaxExtensions
        '
        Me.MaxExtensions.FormattingEnabled = True
        Me.MaxExtensions.Location = New System.Drawing.Point(201, 111)
        Me.MaxExtensions.Name = "MaxExtensions"
        Me.MaxExtensions.Size = New System.Drawing.Size(53, 21)
        Me.MaxExtensions.TabIndex = 99
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.MaxExtensions)
        Me.GroupBox3.Controls.Add(Me.intervall)
        Me.GroupBox3.Controls.Add(Me.maxinnen)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.maxtuer)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(29, 175)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(267, 146)
        Me.GroupBox3.TabIndex = 100
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Geräteabfrage am L Bus"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cb_FehlerprotokolleSenden)
        Me.GroupBox4.Controls.Add(Me.tastensperre)
        Me.GroupBox4.Controls.Add(Me.filtermodus)
        Me.GroupBox4.Controls.Add(Me.videorelais)
        Me.GroupBox4.Controls.Add(Me.sprechzeit)
        Me.GroupBox4.Controls.Add(Me.tuer_ruf)
        Me.GroupBox4.Controls.Add(Me.tueroeffnerzeit)
        Me.GroupBox4.Controls.Add(Me.label_tuer)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(333, 45)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(267, 235)
        Me.GroupBox4.TabIndex = 101
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Allgemeine Parameter"
        '
        'cb_FehlerprotokolleSenden
        '
        Me.cb_FehlerprotokolleSenden.AutoSize = True
        Me.cb_FehlerprotokolleSenden.Location = New System.Drawing.Point(17, 205)
        Me.cb_FehlerprotokolleSenden.Name = "cb_FehlerprotokolleSenden"
        Me.cb_FehlerprotokolleSenden.Size = New System.Drawing.Size(139, 17)
        Me.cb_FehlerprotokolleSenden.TabIndex = 86
        Me.cb_FehlerprotokolleSenden.Text = "Fehlerprotokolle senden"
        Me.cb_FehlerprotokolleSenden.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(48, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(250, 13)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Aktivierte Optionen werden vom Filter nicht gesperrt"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(840, 625)
        Me.TabControl1.TabIndex = 103
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage1.Controls.Add(Me.b_filtermodus)
        Me.TabPage1.Controls.Add(Me.gb_version)
        Me.TabPage1.Controls.Add(Me.b_switch_bvs)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.tb_bezeichnung)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.tb_bemerkung)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(832, 599)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Allgemein"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'b_filtermodus
        '
        Me.b_filtermodus.Location = New System.Drawing.Point(29, 364)
        Me.b_filtermodus.Name = "b_filtermodus"
        Me.b_filtermodus.Size = New System.Drawing.Size(174, 29)
        Me.b_filtermodus.TabIndex = 104
        Me.b_filtermodus.Text = "Filtermodus deaktivieren"
        Me.b_filtermodus.UseVisualStyleBackColor = True
        '
        'gb_version
        '
        Me.gb_version.Controls.Add(Me.l_hardware)
        Me.gb_version.Controls.Add(Me.l_software)
        Me.gb_version.Location = New System.Drawing.Point(649, 38)
        Me.gb_version.Name = "gb_version"
        Me.gb_version.Size = New System.Drawing.Size(118, 56)
        Me.gb_version.TabIndex = 103
        Me.gb_version.TabStop = False
        Me.gb_version.Text = "Version"
        '
        'l_hardware
        '
        Me.l_hardware.AutoSize = True
        Me.l_hardware.Location = New System.Drawing.Point(6, 34)
        Me.l_hardware.Name = "l_hardware"
        Me.l_hardware.Size = New System.Drawing.Size(53, 13)
        Me.l_hardware.TabIndex = 1
        Me.l_hardware.Text = "Harware: "
        '
        'l_software
        '
        Me.l_software.AutoSize = True
        Me.l_software.Location = New System.Drawing.Point(6, 16)
        Me.l_software.Name = "l_software"
        Me.l_software.Size = New System.Drawing.Size(55, 13)
        Me.l_software.TabIndex = 0
        Me.l_software.Text = "Software: "
        '
        'b_switch_bvs
        '
        Me.b_switch_bvs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.b_switch_bvs.Location = New System.Drawing.Point(333, 298)
        Me.b_switch_bvs.Name = "b_switch_bvs"
        Me.b_switch_bvs.Size = New System.Drawing.Size(267, 23)
        Me.b_switch_bvs.TabIndex = 102
        Me.b_switch_bvs.Text = "Button1"
        Me.b_switch_bvs.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AllowDrop = True
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(832, 599)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Eingangsfilter"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(832, 599)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ausgangsfilter"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(35, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(250, 13)
        Me.Label12.TabIndex = 103
        Me.Label12.Text = "Aktivierte Optionen werden vom Filter nicht gesperrt"
        '
        'dialog_bvs30
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(840, 625)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_bvs30"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dialog_bvs30"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.gb_version.ResumeLayout(False)
        Me.gb_version.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents F1_tuerrufe As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents f1_alleinternrufe As System.Windows.Forms.CheckBox
    Friend WithEvents InputControl200To254 As System.Windows.Forms.CheckBox
    Friend WithEvents InputAssistedLiving As System.Windows.Forms.CheckBox
    Friend WithEvents InputGfaFunctions As System.Windows.Forms.CheckBox
    Friend WithEvents f1_tueroeffner As System.Windows.Forms.CheckBox
    Friend WithEvents InputControl0To199 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OutputControl0To199 As System.Windows.Forms.CheckBox
    Friend WithEvents OutputControl200To255 As System.Windows.Forms.CheckBox
    Friend WithEvents f2_tueroeffnerlang As System.Windows.Forms.CheckBox
    Friend WithEvents OutputShortDoorOpener As System.Windows.Forms.CheckBox
    Friend WithEvents f2_etagenruf As System.Windows.Forms.CheckBox
    Friend WithEvents f2_internruf As System.Windows.Forms.CheckBox
    Friend WithEvents f2_tueruf As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents As_min As CymeLin.as_combobox
    Friend WithEvents As_max As CymeLin.as_combobox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Seriennummer_AF As CymeLin.seriennummer
    Friend WithEvents tastensperre As System.Windows.Forms.CheckBox
    Friend WithEvents filtermodus As System.Windows.Forms.CheckBox
    Friend WithEvents videorelais As System.Windows.Forms.CheckBox
    Friend WithEvents tuer_ruf As System.Windows.Forms.CheckBox
    Friend WithEvents label_tuer As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tueroeffnerzeit As System.Windows.Forms.ComboBox
    Friend WithEvents intervall As System.Windows.Forms.ComboBox
    Friend WithEvents sprechzeit As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.TextBox
    Friend WithEvents f2_licht As System.Windows.Forms.CheckBox
    Friend WithEvents maxtuer As System.Windows.Forms.ComboBox
    Friend WithEvents maxinnen As System.Windows.Forms.ComboBox
    Friend WithEvents MaxExtensions As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents b_switch_bvs As System.Windows.Forms.Button
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents OutputPtzControl As System.Windows.Forms.CheckBox
    Friend WithEvents f2_fehlerprotokolle As System.Windows.Forms.CheckBox
    Public WithEvents InputPtzControl As System.Windows.Forms.CheckBox
    Friend WithEvents b_filtermodus As System.Windows.Forms.Button
    Friend WithEvents cb_FehlerprotokolleSenden As System.Windows.Forms.CheckBox
End Class
