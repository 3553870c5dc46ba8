''' <summary>
''' Settings dialog for an fbi4500 module. It binds its controls to bytes 1, 3, 4, 5, 6 and 7 of
''' block 0 in the owner's o_stoarage. Load fills every control from storage, and each change
''' handler writes its control's value straight back. Load saves the storage Status and sets
''' resistent for the duration of the fill, because filling controls fires those write-back
''' handlers. Closing the form clears the owner's is_visible flag. The OSD button sends bus commands
''' before and after a modal preset dialog.
''' </summary>
Public Class dialog_fbi4500
    ''' <summary>
    ''' Must be assigned before the form is shown, since Load and every handler dereference it.
    ''' </summary>
    Public myowner As fbi4500

    Private Sub dialog_fbi4500_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub dialog_fbi4500_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        l_Bezeichnung.Text = set_string(111, "Bezeichnung:")
        l_Bemerkung.Text = set_string(110, "Bemerkung:")
        l_preselectas1.Text = set_string(1327, "Preset1 AS Adresse")
        l_preselectas2.Text = set_string(1328, "Preset2 AS Adresse")
        l_ubertragungsrate.Text = set_string(1329, "Übertragungsrate")
        l_kamera.Text = set_string(252, "Kamera").Split(" "c)(0)
        l_step_sfkt.Text = set_string(1330, "Step Steuerfunktion")
        cb_stop_pen.Text = set_string(1331, "Automatisches Stop Protokoll nach schwenken bzw. neigen")
        cb_stop_zoom.Text = set_string(1332, "Automatisches Stop Protokoll nach zoom")
        l_geschw_kamera.Text = set_string(1333, "Kamerageschwindigkeit")
        l_rs485.Text = set_string(1334, "RS485 Kameraadresse")
        l_stfkt.Text = set_string(52, "Steuerfunktion") & ":"
        b_kamera_osd.Text = set_string(1335, "Kamera OSD Menu")


        ' Captured before any control is filled and restored at the end of Load, so that handler
        ' writes caused by filling do not leave Status changed.
        Dim lastStatus As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True

        'Preselects initialisieren
        Dim j As Int16 = 1 'abhängige Zähler
        ' Preset controls are found by type name in the group's control order and numbered 1, 2, 3
        ' and so on in that order.
        For Each ctl As System.Windows.Forms.Control In GroupBox_Preselect.Controls
            If (ctl.ToString().Contains("US_preselect")) Then
                Dim US As US_preselect = ctl
                US.init(j, myowner)

                j = j + 1
            End If
        Next
        As_preset_1.InitializeItems(0, 63, "", -1, False)
        As_preset_1.load_my_address(0, 0, myowner.o_stoarage)
        As_preset_2.InitializeItems(0, 63, "", -1, False)
        ' Placed after the 0 to 63 range, so "deaktiviert" is index 64, the index the preset-2
        ' handler treats as disabled.
        As_preset_2.Items.Add("deaktiviert")
        stfk_step.load_my_address(0, 3, myowner.o_stoarage)
        stfk_step.max = 199
        ' Checking the box fires its handler, which disables the step control and writes 239 to
        ' byte 3 again.
        If stfk_step.Text = "239" Then
            cb_Bildumschalttaste.Checked = True
        End If



        Dim value As Int16
        ' Byte 4 holds two 4-bit fields, one read from bit 7 and one from bit 3. Values past the
        ' combo's list are ignored and leave it unselected.
        value = Bin2Dec(myowner.o_stoarage.get_bits(0, 4, 7, 4))
        If value < 4 Then
            cbox_uebertragungsrate.SelectedIndex = value
        End If

        value = Bin2Dec(myowner.o_stoarage.get_bits(0, 4, 3, 4))
        If value < 3 Then
            cbox_kamera.SelectedIndex = value
        End If

        cb_stop_pen.Checked = myowner.o_stoarage.get_bit(0, 5, 0)
        cb_stop_zoom.Checked = myowner.o_stoarage.get_bit(0, 5, 1)

        tb_geschw_kamera.load_my_address(0, 6, myowner.o_stoarage)
        tb_rs485_kamera.load_my_address(0, 7, myowner.o_stoarage)

        ' Bit 7 of byte 1 marks preset 2 as disabled. Otherwise the byte is clamped, so 70 selects
        ' index 63.
        If myowner.o_stoarage.get_bit(0, 1, 7) Then
            As_preset_2.SelectedIndex = 64
        Else
            As_preset_2.SelectedIndex = Math.Min(CInt(myowner.o_stoarage.get_byte(0, 1)), 63)
        End If
        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = lastStatus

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
    End Sub

    Private Sub As_preset_2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles As_preset_2.SelectedIndexChanged
        ' Writing 255 sets bit 7, which Load reads back as disabled.
        If As_preset_2.SelectedIndex = 64 Then
            myowner.o_stoarage.set_byte(0, 1, 255, True)
        Else
            myowner.o_stoarage.set_byte(0, 1, CType(As_preset_2.SelectedIndex, Byte), True)
        End If
    End Sub

    Private Sub cbox_uebertragungsrate_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_uebertragungsrate.SelectedIndexChanged
        ' Writes the same 4-bit field that Load reads, so the list index is the stored value.
        myowner.o_stoarage.set_bits(0, 4, 7, Dec2Bin(cbox_uebertragungsrate.SelectedIndex), 4)
    End Sub

    Private Sub cbox_kamera_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_kamera.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 4, 3, Dec2Bin(cbox_kamera.SelectedIndex), 4)
    End Sub

    Private Sub cb_stop_pen_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_stop_pen.CheckedChanged
        myowner.o_stoarage.set_bit(0, 5, 0, cb_stop_pen.Checked)
    End Sub

    Private Sub cb_stop_zoom_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_stop_zoom.CheckedChanged
        myowner.o_stoarage.set_bit(0, 5, 1, cb_stop_zoom.Checked)
    End Sub

    Private Sub b_kamera_osd_Click(sender As System.Object, e As System.EventArgs) Handles b_kamera_osd.Click
        If form_main.SP_Bus.IsOpen Then
            ' The serial number becomes 5 hex digits, so serial 1234 gives " 6004D2CC". The
            ' matching "D7" command is sent after the modal dialog closes.
            SerialPort_senden(" 6" & Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5) & "CC")
            System.Threading.Thread.Sleep(300)
            SerialPort_senden(" 6800B0CC")
            dialog_preset.Text = b_kamera_osd.Text
            dialog_preset.myowner = Me.myowner
            dialog_preset.ShowDialog(Me)
            SerialPort_senden(" 6" & Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5) & "D7")
        Else
            MessageBox.Show(set_string(1326, "Diese Funktion ist nur im Online-Modus möglich"))
        End If
    End Sub

    ''' <summary>
    ''' The remark is stored on every keystroke. The name is stored only on Leave, because saving it
    ''' also rebuilds the tree.
    ''' </summary>
    Private Sub tb_bemerkung_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(sender As System.Object, e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub cb_Bildumschalttaste_CheckedChanged(sender As Object, e As EventArgs) Handles cb_Bildumschalttaste.CheckedChanged
        ' Checked locks byte 3 at 239; unchecked resets it to 8, the same value the step control
        ' then shows.
        If cb_Bildumschalttaste.Checked Then
            stfk_step.Enabled = False
            stfk_step.Text = "239"
            myowner.o_stoarage.set_byte(0, 3, 239, True)
        Else
            stfk_step.Enabled = True
            stfk_step.Text = "8"
            myowner.o_stoarage.set_byte(0, 3, 8, True)
        End If
    End Sub

End Class
