<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FVU_dev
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.As_combobox1 = New CymeLin.as_combobox()
        Me.L2 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.L4 = New System.Windows.Forms.Label()
        Me.As_combobox3 = New CymeLin.as_combobox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.As_combobox2 = New CymeLin.as_combobox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.L5 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.As_combobox4 = New CymeLin.as_combobox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Head1 = New System.Windows.Forms.Panel()
        Me.H1 = New System.Windows.Forms.Label()
        Me.Head2 = New System.Windows.Forms.Panel()
        Me.H2 = New System.Windows.Forms.Label()
        Me.p3 = New System.Windows.Forms.Panel()
        Me.H3 = New System.Windows.Forms.Label()
        Me.p4 = New System.Windows.Forms.Panel()
        Me.H4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Head1.SuspendLayout()
        Me.Head2.SuspendLayout()
        Me.p3.SuspendLayout()
        Me.p4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.DarkGray
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 139.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.As_combobox1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.As_combobox3, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Head1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Head2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.p3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.p4, 3, 0)
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(454, 210)
        Me.TableLayoutPanel1.TabIndex = 116
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox1.Location = New System.Drawing.Point(298, 60)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(145, 20)
        Me.TextBox1.TabIndex = 132
        '
        'As_combobox1
        '
        Me.As_combobox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.As_combobox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox1.FormattingEnabled = True
        Me.As_combobox1.Location = New System.Drawing.Point(167, 59)
        Me.As_combobox1.Name = "As_combobox1"
        Me.As_combobox1.Size = New System.Drawing.Size(100, 21)
        Me.As_combobox1.TabIndex = 136
        '
        'L2
        '
        Me.L2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.Location = New System.Drawing.Point(92, 58)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(38, 24)
        Me.L2.TabIndex = 121
        Me.L2.Text = "IN1"
        '
        'L1
        '
        Me.L1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.L1.AutoSize = True
        Me.L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Location = New System.Drawing.Point(24, 58)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(26, 24)
        Me.L1.TabIndex = 120
        Me.L1.Text = "M"
        '
        'L4
        '
        Me.L4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.L4.AutoSize = True
        Me.L4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L4.Location = New System.Drawing.Point(92, 138)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(38, 24)
        Me.L4.TabIndex = 123
        Me.L4.Text = "IN3"
        '
        'As_combobox3
        '
        Me.As_combobox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.As_combobox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox3.FormattingEnabled = True
        Me.As_combobox3.Location = New System.Drawing.Point(167, 139)
        Me.As_combobox3.Name = "As_combobox3"
        Me.As_combobox3.Size = New System.Drawing.Size(100, 21)
        Me.As_combobox3.TabIndex = 127
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.L3)
        Me.Panel1.Location = New System.Drawing.Point(75, 90)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(73, 40)
        Me.Panel1.TabIndex = 133
        '
        'L3
        '
        Me.L3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.L3.AutoSize = True
        Me.L3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3.Location = New System.Drawing.Point(17, 8)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(38, 24)
        Me.L3.TabIndex = 122
        Me.L3.Text = "IN2"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Controls.Add(Me.As_combobox2)
        Me.Panel3.Location = New System.Drawing.Point(148, 90)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(139, 40)
        Me.Panel3.TabIndex = 135
        '
        'As_combobox2
        '
        Me.As_combobox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.As_combobox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox2.FormattingEnabled = True
        Me.As_combobox2.Location = New System.Drawing.Point(19, 10)
        Me.As_combobox2.Name = "As_combobox2"
        Me.As_combobox2.Size = New System.Drawing.Size(100, 21)
        Me.As_combobox2.TabIndex = 128
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Location = New System.Drawing.Point(287, 90)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(167, 40)
        Me.Panel2.TabIndex = 134
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox2.Location = New System.Drawing.Point(11, 8)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(145, 20)
        Me.TextBox2.TabIndex = 131
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Controls.Add(Me.L5)
        Me.Panel4.Location = New System.Drawing.Point(75, 170)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(73, 40)
        Me.Panel4.TabIndex = 137
        '
        'L5
        '
        Me.L5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.L5.AutoSize = True
        Me.L5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5.Location = New System.Drawing.Point(17, 10)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(38, 24)
        Me.L5.TabIndex = 122
        Me.L5.Text = "IN4"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.As_combobox4)
        Me.Panel5.Location = New System.Drawing.Point(148, 170)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(139, 40)
        Me.Panel5.TabIndex = 138
        '
        'As_combobox4
        '
        Me.As_combobox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.As_combobox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.As_combobox4.FormattingEnabled = True
        Me.As_combobox4.Location = New System.Drawing.Point(19, 10)
        Me.As_combobox4.Name = "As_combobox4"
        Me.As_combobox4.Size = New System.Drawing.Size(100, 21)
        Me.As_combobox4.TabIndex = 128
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Controls.Add(Me.TextBox4)
        Me.Panel6.Location = New System.Drawing.Point(287, 170)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(167, 40)
        Me.Panel6.TabIndex = 139
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox4.Location = New System.Drawing.Point(11, 10)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(145, 20)
        Me.TextBox4.TabIndex = 129
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox3.Location = New System.Drawing.Point(298, 140)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(145, 20)
        Me.TextBox3.TabIndex = 132
        '
        'Head1
        '
        Me.Head1.BackColor = System.Drawing.Color.DimGray
        Me.Head1.Controls.Add(Me.H1)
        Me.Head1.Location = New System.Drawing.Point(0, 0)
        Me.Head1.Margin = New System.Windows.Forms.Padding(0)
        Me.Head1.Name = "Head1"
        Me.Head1.Size = New System.Drawing.Size(75, 50)
        Me.Head1.TabIndex = 142
        '
        'H1
        '
        Me.H1.AutoSize = True
        Me.H1.BackColor = System.Drawing.Color.Transparent
        Me.H1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.H1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H1.ForeColor = System.Drawing.Color.White
        Me.H1.Location = New System.Drawing.Point(0, 0)
        Me.H1.Name = "H1"
        Me.H1.Size = New System.Drawing.Size(63, 45)
        Me.H1.TabIndex = 131
        Me.H1.Text = "Gerät" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M=Master" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S=Slave"
        '
        'Head2
        '
        Me.Head2.BackColor = System.Drawing.Color.DimGray
        Me.Head2.Controls.Add(Me.H2)
        Me.Head2.Location = New System.Drawing.Point(75, 0)
        Me.Head2.Margin = New System.Windows.Forms.Padding(0)
        Me.Head2.Name = "Head2"
        Me.Head2.Size = New System.Drawing.Size(73, 50)
        Me.Head2.TabIndex = 143
        '
        'H2
        '
        Me.H2.AutoSize = True
        Me.H2.BackColor = System.Drawing.Color.Transparent
        Me.H2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.H2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H2.ForeColor = System.Drawing.Color.White
        Me.H2.Location = New System.Drawing.Point(0, 0)
        Me.H2.Name = "H2"
        Me.H2.Size = New System.Drawing.Size(53, 30)
        Me.H2.TabIndex = 142
        Me.H2.Text = "Kamera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eingang" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.DimGray
        Me.p3.Controls.Add(Me.H3)
        Me.p3.Location = New System.Drawing.Point(148, 0)
        Me.p3.Margin = New System.Windows.Forms.Padding(0)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(139, 50)
        Me.p3.TabIndex = 144
        '
        'H3
        '
        Me.H3.AutoSize = True
        Me.H3.BackColor = System.Drawing.Color.Transparent
        Me.H3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.H3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H3.ForeColor = System.Drawing.Color.White
        Me.H3.Location = New System.Drawing.Point(0, 0)
        Me.H3.Name = "H3"
        Me.H3.Size = New System.Drawing.Size(70, 30)
        Me.H3.TabIndex = 141
        Me.H3.Text = "Kamera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AS-Adresse"
        '
        'p4
        '
        Me.p4.BackColor = System.Drawing.Color.DimGray
        Me.p4.Controls.Add(Me.H4)
        Me.p4.Location = New System.Drawing.Point(287, 0)
        Me.p4.Margin = New System.Windows.Forms.Padding(0)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(167, 50)
        Me.p4.TabIndex = 145
        '
        'H4
        '
        Me.H4.AutoSize = True
        Me.H4.BackColor = System.Drawing.Color.Transparent
        Me.H4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.H4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H4.ForeColor = System.Drawing.Color.White
        Me.H4.Location = New System.Drawing.Point(0, 0)
        Me.H4.Name = "H4"
        Me.H4.Size = New System.Drawing.Size(51, 30)
        Me.H4.TabIndex = 124
        Me.H4.Text = "Kamera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        '
        'FVU_dev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "FVU_dev"
        Me.Size = New System.Drawing.Size(460, 220)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Head1.ResumeLayout(False)
        Me.Head1.PerformLayout()
        Me.Head2.ResumeLayout(False)
        Me.Head2.PerformLayout()
        Me.p3.ResumeLayout(False)
        Me.p3.PerformLayout()
        Me.p4.ResumeLayout(False)
        Me.p4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents L4 As System.Windows.Forms.Label
    Friend WithEvents As_combobox3 As CymeLin.as_combobox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents As_combobox1 As CymeLin.as_combobox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents L3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents As_combobox2 As CymeLin.as_combobox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents L5 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents As_combobox4 As CymeLin.as_combobox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Head1 As System.Windows.Forms.Panel
    Friend WithEvents Head2 As System.Windows.Forms.Panel
    Friend WithEvents p3 As System.Windows.Forms.Panel
    Friend WithEvents p4 As System.Windows.Forms.Panel
    Friend WithEvents H1 As System.Windows.Forms.Label
    Friend WithEvents H2 As System.Windows.Forms.Label
    Friend WithEvents H3 As System.Windows.Forms.Label
    Friend WithEvents H4 As System.Windows.Forms.Label

End Class
