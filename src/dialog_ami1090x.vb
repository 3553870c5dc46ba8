''' <summary>
''' Shows one device's settings from its owner's storage in checkboxes, combo boxes and text boxes,
''' and each change handler writes its value straight back to the owner or its storage. Load saves
''' the storage's Status and sets resistent while it fills the controls, then restores both; filling
''' the controls also fires the change handlers, so the storage is rewritten with the values just
''' read. draw_ami1090x then places one klingeltaste panel per button on Panel1. Each panel builds
''' its tooltip from its own bytes of the same storage and opens dialog_ami_klingeltaste when
''' clicked.
''' </summary>
Public Class dialog_ami1090x
    Dim speicherklingel(20, 1) As Short
    Public myowner As Ami1090xModule
    Private Sub dialog_ami1090x_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '*****************************
        'Label aus Datei auslesen

        cb_geraetepar7.Text = set_string(63, "Programmiersperre")
        l_pak.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Label1.Text = set_string(162, "AS Adresse:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")

        '--------Hintergrundbeleuchtung-------------
        cb_hintergrundbeleuchtung.Text = set_string(1342, "Hintergrundbeleuchtung")
        gb_einbauposition.Text = set_string(1344, "Einbauposition")
        l_zeile.Text = set_string(1346, "Zeile")
        l_spalte.Text = set_string(1345, "Spalte")



        ' Status is saved here and written back after the controls are filled, so everything
        ' between runs with resistent set to True.
        Dim isresistent As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True

        cbox_as.InitializeItems(0, 63, "", -1, False)
        ' The list holds 64 entries (0 to 63), so a 7-bit value of 64 or more would be no valid
        ' index and selects entry 0 instead.
        If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
            cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
        Else
            cbox_as.SelectedIndex = 0
        End If
        ' Setting Checked here fires cb_geraetepar7_CheckedChanged, which writes the same bit
        ' back.
        cb_geraetepar7.Checked = myowner.o_stoarage.get_bit(0, 4, 7)

        '--------Hintergrundbeleuchtung-------------
        cb_hintergrundbeleuchtung.Checked = myowner.o_stoarage.get_bit(0, 6, 0)

        '--------Einbauposition-------------
        If myowner.x_position > 0 And myowner.x_position < 17 Then
            comb_spalte.SelectedIndex = myowner.x_position - 1
        End If
        If myowner.y_position > 0 And myowner.y_position < 17 Then
            comb_zeile.SelectedIndex = myowner.y_position - 1
        End If

        myowner.o_stoarage.Status = isresistent
        myowner.o_stoarage.resistent = False

        ' Refreshes the main tree after the storage has been touched during loading.
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If

        draw_ami1090x()
    End Sub
    Private Sub dialog_ami1090x_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the owner's visibility flag when the window is closed.
        myowner.is_visible = False
    End Sub

    Private Sub draw_ami1090x()

        Panel1.BackgroundImage = myowner.mybild

        ' Buttons fill from the bottom slot up. For example, tasten = 2 gives i = 2 and 3: tops
        ' 170 and 239, start bytes 20 and 26, and names "3. …" and "4. …". Each button has six
        ' bytes. With tasten = 0 the loop does not run.
        For i As Short = 4 - myowner.tasten To 3

            ' Only the first word of the localized button text is kept after the number.
            Dim klingeltaste_pic As New klingeltaste(227, 32 + i * 69, 55, 8 + i * 6, Me, i + 1 & ". " & set_string(374, "Klingeltaste").Split(" "c)(0))
            klingeltaste_pic.BorderStyle = Windows.Forms.BorderStyle.FixedSingle

        Next

        Panel1.Visible = True
    End Sub
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' The combo box text is parsed as a number and stored as 7 bits, the same field Load
        ' reads.
        myowner.o_stoarage.set_bits(0, 0, 6, Dec2Bin(CLng(cbox_as.Text)), 7)
    End Sub

    Private Sub cb_geraetepar7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 7, cb_geraetepar7.Checked)
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' Uses Leave rather than TextChanged, so the tree is refreshed once per edit and not on
        ' every keystroke.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub


    Private Sub cb_hintergrundbeleuchtung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_hintergrundbeleuchtung.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 0, cb_hintergrundbeleuchtung.Checked)
    End Sub

    Private Sub comb_spalte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_spalte.SelectedIndexChanged
        myowner.x_position = comb_spalte.SelectedIndex + 1
    End Sub

    Private Sub comb_zeile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_zeile.SelectedIndexChanged
        myowner.y_position = comb_zeile.SelectedIndex + 1
    End Sub



    ''' <summary>
    ''' A transparent, clickable square on Panel1 that stands for one button. Its tooltip describes
    ''' the function stored at i_byte.
    ''' </summary>
    Public Class klingeltaste
        Inherits Panel
        Public GridX As Short
        Public GridY As Short
        Public i_byte As Short
        Private l_myname As String = ""
        Private mywindow As dialog_ami1090x
        Private Canvas As Graphics
        Dim toolTip1 As New ToolTip()
        Public myklingeltastenbezeichnungen As Collection
        Public isclicked As Boolean = False

        Public Property myname() As String
            Get
                Return l_myname
            End Get
            Set(ByVal value As String)
                l_myname = value
                addtooltip()
            End Set
        End Property

        Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_size As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_ami1090x, ByVal l_myname As String)
            Me.Cursor = Cursors.Hand
            Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Me.BackColor = Color.Transparent
            mywindow = l_mywindow
            ' The name collection lives on the owner and is created on first use, so all buttons
            ' share it and it outlasts this dialog.
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen

            i_byte = l_i_byte

            Me.Left = l_x
            Me.Top = l_y

            Me.Height = l_size
            Me.Width = l_size

            ' Setting myname runs addtooltip through the property setter, so the tooltip is built
            ' here and again at the end of the constructor.
            myname = l_myname
            AddHandler Me.Click, AddressOf myClick
            AddHandler Me.Paint, AddressOf drawme

            mywindow.Panel1.Controls.Add(Me)
            addtooltip()
        End Sub

        Public Sub addtooltip()

            ' The upper 4 bits of the first byte select the function: "0001" means light, and
            ' "0010" means control function, whose number is the whole next byte. Any other value
            ' is treated as a door call.
            Select Case mywindow.myowner.o_stoarage.get_bits(0, i_byte, 7, 4)
                Case "0001"
                    toolTip1.SetToolTip(Me, set_string(196, "Licht"))

                Case "0010"
                    toolTip1.SetToolTip(Me, set_string(383, "Steuerfunktion: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, i_byte + 1, 7, 8)))
                Case Else
                    ' For a door call, the upper 4 bits of byte i_byte+3 decide the layout. "0000"
                    ' means two 20-bit serial numbers, starting at bit 3 of i_byte and of
                    ' i_byte+3. Any other value means a single serial number.
                    Select Case mywindow.myowner.o_stoarage.get_bits(0, i_byte + 3, 7, 4)
                        Case "0000"
                            toolTip1.SetToolTip(Me, set_string(500, "Türruf SN1: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, i_byte, 3, 20)) & ControlChars.Cr & set_string(501, "Türruf SN2: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, i_byte + 3, 3, 20)))
                        Case Else
                            toolTip1.SetToolTip(Me, set_string(384, "Türruf SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, i_byte, 3, 20)))
                    End Select
            End Select

            ' If the shared collection has an entry keyed by this button's name, that label is
            ' added on a new line.
            If myklingeltastenbezeichnungen.Contains(l_myname) Then
                toolTip1.SetToolTip(Me, toolTip1.GetToolTip(Me) & ControlChars.Cr & set_string(761, "Bezeichnung: ") & myklingeltastenbezeichnungen(l_myname))
            End If
            toolTip1.Active = True
        End Sub

        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' A new editor opens only while form_main.tastendialog is False. It gets this panel,
            ' the shared storage and the start byte, and is shown modeless and owned by the
            ' dialog.
            If form_main.tastendialog = False Then
                Me.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
                Dim newdialog As New dialog_ami_klingeltaste(Me)
                newdialog.Text = l_myname
                newdialog.speicher = mywindow.myowner.o_stoarage
                newdialog.startbyte = i_byte
                isclicked = True
                newdialog.Show(mywindow)
            End If
        End Sub

        Public Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            ' isclicked is set only in myClick, so once clicked the panel keeps its sunken border
            ' on every repaint.
            If isclicked Then
                Me.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            Else
                Me.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            End If
        End Sub
    End Class


End Class
