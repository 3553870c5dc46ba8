Partial Class dialog_vsw
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.ChoiceComboBox5.Location = New System.Drawing.Point(415, 4)
        Me.ChoiceComboBox5.Name = "cb_as5"
        Me.ChoiceComboBox5.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox5.TabIndex = 5
        Me.ChoiceComboBox5.Tag = "4"
        '
        'ChoiceComboBox6
        '
        Me.ChoiceComboBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox6.FormattingEnabled = True
        Me.ChoiceComboBox6.Location = New System.Drawing.Point(415, 33)
        Me.ChoiceComboBox6.Name = "cb_as6"
        Me.ChoiceComboBox6.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox6.TabIndex = 6
        Me.ChoiceComboBox6.Tag = "5"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.AutoSize = True
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(367, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "AS:"
        '
        'cb_belegung6
        '
        Me.cb_belegung6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung6.FormattingEnabled = True
        Me.cb_belegung6.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung6.Location = New System.Drawing.Point(123, 33)
        Me.cb_belegung6.Name = "cb_belegung6"
        Me.cb_belegung6.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung6.TabIndex = 4
        Me.cb_belegung6.Tag = "5"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(26, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Kamera 7:"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Slave2
        '
        Me.Slave2.ColumnCount = 4
        Me.Slave2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.72727!))
        Me.Slave2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Slave2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.63636!))
        Me.Slave2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.63636!))
        Me.Slave2.Controls.Add(Me.ChoiceComboBox10, 3, 2)
        Me.Slave2.Controls.Add(Me.Label20, 2, 2)
        Me.Slave2.Controls.Add(Me.cb_belegung10, 1, 2)
        Me.Slave2.Controls.Add(Me.Label21, 2, 1)
        Me.Slave2.Controls.Add(Me.cb_belegung8, 1, 0)
        Me.Slave2.Controls.Add(Me.Label22, 0, 1)
        Me.Slave2.Controls.Add(Me.Label23, 0, 0)
        Me.Slave2.Controls.Add(Me.ChoiceComboBox8, 3, 0)
        Me.Slave2.Controls.Add(Me.ChoiceComboBox9, 3, 1)
        Me.Slave2.Controls.Add(Me.Label24, 2, 0)
        Me.Slave2.Controls.Add(Me.cb_belegung9, 1, 1)
        Me.Slave2.Controls.Add(Me.Label25, 0, 2)
        Me.Slave2.Location = New System.Drawing.Point(43, 314)
        Me.Slave2.Name = "Slave2"
        Me.Slave2.RowCount = 3
        Me.Slave2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.Slave2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.Slave2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.34!))
        Me.Slave2.Size = New System.Drawing.Size(479, 90)
        Me.Slave2.TabIndex = 5
        '
        'ChoiceComboBox10
        '
        Me.ChoiceComboBox10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox10.FormattingEnabled = True
        Me.ChoiceComboBox10.Location = New System.Drawing.Point(415, 63)
        Me.ChoiceComboBox10.Name = "cb_as10"
        Me.ChoiceComboBox10.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox10.TabIndex = 12
        Me.ChoiceComboBox10.Tag = "9"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(367, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "AS:"
        '
        'cb_belegung10
        '
        Me.cb_belegung10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung10.FormattingEnabled = True
        Me.cb_belegung10.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung10.Location = New System.Drawing.Point(123, 63)
        Me.cb_belegung10.Name = "cb_belegung10"
        Me.cb_belegung10.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung10.TabIndex = 10
        Me.cb_belegung10.Tag = "9"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(367, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "AS:"
        '
        'cb_belegung8
        '
        Me.cb_belegung8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung8.FormattingEnabled = True
        Me.cb_belegung8.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung8.Location = New System.Drawing.Point(123, 4)
        Me.cb_belegung8.Name = "cb_belegung8"
        Me.cb_belegung8.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung8.TabIndex = 3
        Me.cb_belegung8.Tag = "7"
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(26, 37)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Kamera 9:"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(26, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Kamera 8:"
        '
        'ChoiceComboBox8
        '
        Me.ChoiceComboBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox8.FormattingEnabled = True
        Me.ChoiceComboBox8.Location = New System.Drawing.Point(415, 4)
        Me.ChoiceComboBox8.Name = "cb_as8"
        Me.ChoiceComboBox8.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox8.TabIndex = 5
        Me.ChoiceComboBox8.Tag = "7"
        '
        'ChoiceComboBox9
        '
        Me.ChoiceComboBox9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox9.FormattingEnabled = True
        Me.ChoiceComboBox9.Location = New System.Drawing.Point(415, 33)
        Me.ChoiceComboBox9.Name = "cb_as9"
        Me.ChoiceComboBox9.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox9.TabIndex = 6
        Me.ChoiceComboBox9.Tag = "8"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(367, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "AS:"
        '
        'cb_belegung9
        '
        Me.cb_belegung9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung9.FormattingEnabled = True
        Me.cb_belegung9.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung9.Location = New System.Drawing.Point(123, 33)
        Me.cb_belegung9.Name = "cb_belegung9"
        Me.cb_belegung9.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung9.TabIndex = 4
        Me.cb_belegung9.Tag = "8"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(23, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "Kamera 10:"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'Slave3
        '
        Me.Slave3.ColumnCount = 4
        Me.Slave3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.72727!))
        Me.Slave3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Slave3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.63636!))
        Me.Slave3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.63636!))
        Me.Slave3.Controls.Add(Me.ChoiceComboBox13, 3, 2)
        Me.Slave3.Controls.Add(Me.Label26, 2, 2)
        Me.Slave3.Controls.Add(Me.cb_belegung13, 1, 2)
        Me.Slave3.Controls.Add(Me.Label27, 2, 1)
        Me.Slave3.Controls.Add(Me.cb_belegung11, 1, 0)
        Me.Slave3.Controls.Add(Me.Label28, 0, 1)
        Me.Slave3.Controls.Add(Me.Label29, 0, 0)
        Me.Slave3.Controls.Add(Me.ChoiceComboBox11, 3, 0)
        Me.Slave3.Controls.Add(Me.ChoiceComboBox12, 3, 1)
        Me.Slave3.Controls.Add(Me.Label30, 2, 0)
        Me.Slave3.Controls.Add(Me.cb_belegung12, 1, 1)
        Me.Slave3.Controls.Add(Me.Label31, 0, 2)
        Me.Slave3.Location = New System.Drawing.Point(43, 404)
        Me.Slave3.Name = "Slave3"
        Me.Slave3.RowCount = 3
        Me.Slave3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.Slave3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.Slave3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.34!))
        Me.Slave3.Size = New System.Drawing.Size(479, 90)
        Me.Slave3.TabIndex = 6
        '
        'ChoiceComboBox13
        '
        Me.ChoiceComboBox13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox13.FormattingEnabled = True
        Me.ChoiceComboBox13.Location = New System.Drawing.Point(415, 63)
        Me.ChoiceComboBox13.Name = "cb_as13"
        Me.ChoiceComboBox13.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox13.TabIndex = 12
        Me.ChoiceComboBox13.Tag = "12"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(367, 67)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "AS:"
        '
        'cb_belegung13
        '
        Me.cb_belegung13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung13.FormattingEnabled = True
        Me.cb_belegung13.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung13.Location = New System.Drawing.Point(123, 63)
        Me.cb_belegung13.Name = "cb_belegung13"
        Me.cb_belegung13.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung13.TabIndex = 10
        Me.cb_belegung13.Tag = "12"
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(367, 37)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "AS:"
        '
        'cb_belegung11
        '
        Me.cb_belegung11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung11.FormattingEnabled = True
        Me.cb_belegung11.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung11.Location = New System.Drawing.Point(123, 4)
        Me.cb_belegung11.Name = "cb_belegung11"
        Me.cb_belegung11.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung11.TabIndex = 3
        Me.cb_belegung11.Tag = "10"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label28.AutoSize = True
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(23, 37)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Kamera 12:"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label29.AutoSize = True
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(23, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 13)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Kamera 11:"
        '
        'ChoiceComboBox11
        '
        Me.ChoiceComboBox11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox11.FormattingEnabled = True
        Me.ChoiceComboBox11.Location = New System.Drawing.Point(415, 4)
        Me.ChoiceComboBox11.Name = "cb_as11"
        Me.ChoiceComboBox11.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox11.TabIndex = 5
        Me.ChoiceComboBox11.Tag = "10"
        '
        'ChoiceComboBox12
        '
        Me.ChoiceComboBox12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox12.FormattingEnabled = True
        Me.ChoiceComboBox12.Location = New System.Drawing.Point(415, 33)
        Me.ChoiceComboBox12.Name = "cb_as12"
        Me.ChoiceComboBox12.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox12.TabIndex = 6
        Me.ChoiceComboBox12.Tag = "11"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label30.AutoSize = True
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(367, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 13)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "AS:"
        '
        'cb_belegung12
        '
        Me.cb_belegung12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung12.FormattingEnabled = True
        Me.cb_belegung12.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung12.Location = New System.Drawing.Point(123, 33)
        Me.cb_belegung12.Name = "cb_belegung12"
        Me.cb_belegung12.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung12.TabIndex = 4
        Me.cb_belegung12.Tag = "11"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label31.AutoSize = True
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(23, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 13)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Kamera 13:"
        '
        'Slave4
        '
        Me.Slave4.ColumnCount = 4
        Me.Slave4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.72727!))
        Me.Slave4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Slave4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.63636!))
        Me.Slave4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.63636!))
        Me.Slave4.Controls.Add(Me.ChoiceComboBox16, 3, 2)
        Me.Slave4.Controls.Add(Me.Label32, 2, 2)
        Me.Slave4.Controls.Add(Me.Label33, 2, 1)
        Me.Slave4.Controls.Add(Me.cb_belegung14, 1, 0)
        Me.Slave4.Controls.Add(Me.Label34, 0, 1)
        Me.Slave4.Controls.Add(Me.Label35, 0, 0)
        Me.Slave4.Controls.Add(Me.ChoiceComboBox14, 3, 0)
        Me.Slave4.Controls.Add(Me.ChoiceComboBox15, 3, 1)
        Me.Slave4.Controls.Add(Me.Label36, 2, 0)
        Me.Slave4.Controls.Add(Me.cb_belegung15, 1, 1)
        Me.Slave4.Controls.Add(Me.Label37, 0, 2)
        Me.Slave4.Controls.Add(Me.cb_belegung16, 1, 2)
        Me.Slave4.Location = New System.Drawing.Point(43, 494)
        Me.Slave4.Name = "Slave4"
        Me.Slave4.RowCount = 3
        Me.Slave4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.Slave4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.Slave4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.34!))
        Me.Slave4.Size = New System.Drawing.Size(479, 90)
        Me.Slave4.TabIndex = 7
        '
        'ChoiceComboBox16
        '
        Me.ChoiceComboBox16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ChoiceComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChoiceComboBox16.FormattingEnabled = True
        Me.ChoiceComboBox16.Location = New System.Drawing.Point(415, 63)
        Me.ChoiceComboBox16.Name = "cb_as16"
        Me.ChoiceComboBox16.Size = New System.Drawing.Size(61, 21)
        Me.ChoiceComboBox16.TabIndex = 12
        Me.ChoiceComboBox16.Tag = "15"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label32.AutoSize = True
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(367, 67)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "AS:"
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(367, 37)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(24, 13)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "AS:"
        '
        'cb_belegung14
        '
        Me.cb_belegung14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cb_belegung14.FormattingEnabled = True
        Me.cb_belegung14.Items.AddRange(New Object() {"Eingang nicht belegt", "Türstation ohne Kamera", "Videotürstation", "Kamera ohne zugeordnete Türstation"})
        Me.cb_belegung14.Location = New System.Drawing.Point(123, 4)
        Me.cb_belegung14.Name = "cb_belegung14"
        Me.cb_belegung14.Size = New System.Drawing.Size(208, 21)
        Me.cb_belegung14.TabIndex = 3
        Me.cb_belegung14.Tag = "13"
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.AutoSize = True
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(23, 37)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 13)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Kamera 15:"
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(23, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 13)
        Me.Label35.TabIndex = 3
    End Sub

End Class
