''' <summary>
''' Edits an fbs1105 device's configuration, which is held in the owner's o_stoarage object. On
''' load, it sets each control's caption through set_string lookups and copies stored bits into the
''' radio buttons, the address combobox and the embedded address controls. After that, each change
''' handler writes its control's value back into the same storage positions: position 6 holds the
''' sensor protocol choice, position 7 the contact option and position 4 the AS address. Closing the
''' dialog clears the owner's is_visible flag.
''' </summary>
Public Class dialog_fbs1105
    ''' <summary>
    ''' Must be assigned before the form is shown, because Load and every handler use it.
    ''' </summary>
    Public myowner As fbs1105


    Private Sub dialog_fbs1105_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub dialog_fbs1105_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_Bezeichnung.Text = set_string(111, "Bezeichnung:")
        l_Bemerkung.Text = set_string(110, "Bemerkung:")
        l_Sensorprotokoll.Text = set_string(685, "Sensorprotokoll").Replace(":", "")
        rb_internruf.Text = set_string(56, "Internruf")
        rb_etagenruf.Text = set_string(58, "Etagenruf")
        rb_licht.Text = set_string(196, "Licht")
        rb_steuerprotokoll.Text = set_string(228, "Steuerprotokoll")
        rb_tuerlang.Text = set_string(229, "Türöffner, lang")
        rb_tuerkurz.Text = set_string(1296, "Türöffner, kurz")
        l_seriennummer.Text = set_string(59, "Seriennummer")
        l_as.Text = set_string(225, "AS-Adresse")
        gb_KontaktOptionen.Text = set_string(1297, "Kontakt Optionen")
        rb_normalyclosed.Text = set_string(688, "Protokoll bei Öffnen des Sensors senden")
        rb_normalyopen.Text = set_string(689, "Protokoll bei Schließen des Sensors senden")
        ' Setting the controls below raises the change handlers, which write to storage, so Status
        ' is saved here and restored at the end of Load.
        Dim einkaufsdaten_speicher As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        Steuerfunktion1.load_my_address(0, 5, myowner.o_stoarage)
        As_combobox1.InitializeItems(0, 63, "", -1, False)
        ' The combobox index equals the decimal value of the stored bits, so the items 0 to 63
        ' must cover every stored value.
        As_combobox1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 4, 5, 6))
        Seriennummer1.load_my_address(0, 1, myowner.o_stoarage)
        ' Open is checked first as the default, so it stays selected when bit 0 of position 7 is
        ' clear.
        rb_normalyopen.Checked = True
        rb_normalyclosed.Checked = myowner.o_stoarage.get_bit(0, 7, 0)
        rb_etagenruf.Checked = myowner.o_stoarage.get_bit(0, 6, 1)
        rb_internruf.Checked = myowner.o_stoarage.get_bit(0, 6, 2)
        rb_licht.Checked = myowner.o_stoarage.get_bit(0, 6, 3)
        rb_steuerprotokoll.Checked = myowner.o_stoarage.get_bit(0, 6, 4)
        rb_tuerlang.Checked = myowner.o_stoarage.get_bit(0, 6, 5)
        ' Bit 6 of position 6 has no radio button here and is never read.
        rb_tuerkurz.Checked = myowner.o_stoarage.get_bit(0, 6, 7)
        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = einkaufsdaten_speicher
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' With no software version read, the hardware label is blanked as well.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub

    Private Sub anpassen()

    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is stored on every keystroke, while the name is stored only on Leave, where
        ' the tree is also refreshed.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    ''' <summary>
    ''' Both contact buttons share this handler, so one switch runs it twice, and both runs store
    ''' the same value.
    ''' </summary>
    Private Sub rb_normalyopen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_normalyopen.CheckedChanged, rb_normalyclosed.CheckedChanged
        myowner.o_stoarage.set_bit(0, 0, 0, True)
        myowner.o_stoarage.set_bit(0, 7, 0, rb_normalyclosed.Checked)
    End Sub

    Private Sub rb_sensorprotokoll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_internruf.CheckedChanged, rb_etagenruf.CheckedChanged, rb_licht.CheckedChanged, rb_tuerkurz.CheckedChanged, rb_tuerlang.CheckedChanged, rb_steuerprotokoll.CheckedChanged
        myowner.o_stoarage.set_bit(0, 0, 0, True)
        ' Clearing the whole position first means only the checked protocol's bit remains; for
        ' example, choosing Licht leaves just bit 3 set, a value of 8.
        myowner.o_stoarage.set_byte(0, 6, 0, False)
        myowner.o_stoarage.set_bit(0, 6, 1, rb_etagenruf.Checked)
        myowner.o_stoarage.set_bit(0, 6, 2, rb_internruf.Checked)
        myowner.o_stoarage.set_bit(0, 6, 3, rb_licht.Checked)
        myowner.o_stoarage.set_bit(0, 6, 4, rb_steuerprotokoll.Checked)
        myowner.o_stoarage.set_bit(0, 6, 5, rb_tuerlang.Checked)
        myowner.o_stoarage.set_bit(0, 6, 7, rb_tuerkurz.Checked)
        ' The serial number applies only to Internruf, Etagenruf and Türöffner lang. The
        ' control-function selector replaces the AS address when Steuerprotokoll is chosen.
        l_seriennummer.Visible = rb_internruf.Checked Or rb_etagenruf.Checked Or rb_tuerlang.Checked
        Seriennummer1.Visible = rb_internruf.Checked Or rb_etagenruf.Checked Or rb_tuerlang.Checked
        l_as.Visible = Not rb_steuerprotokoll.Checked
        As_combobox1.Visible = Not rb_steuerprotokoll.Checked
        l_stfkt.Visible = rb_steuerprotokoll.Checked
        Steuerfunktion1.Visible = rb_steuerprotokoll.Checked
    End Sub


    Private Sub As_combobox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles As_combobox1.SelectedIndexChanged
        myowner.o_stoarage.set_bit(0, 0, 0, True)
        ' The index is stored as the byte itself; for example, index 17 is stored as 17 and is
        ' read back through get_bits and Bin2Dec on the next load.
        myowner.o_stoarage.set_byte(0, 4, CByte(As_combobox1.SelectedIndex), False)
    End Sub

End Class
