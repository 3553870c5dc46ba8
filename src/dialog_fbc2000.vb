''' <summary>
''' Dialog for configuring an FBC2000 device: on load it fills two combo boxes from bytes 2 and 1 of
''' the owner's storage, and every later selection writes the chosen index straight back to that
''' byte. The name and remark text boxes edit the owner's fields directly. myowner must be set
''' before Load runs.
''' </summary>
Public Class dialog_fbc2000
    'In diesem Fenster wird das FBC2000 Modul konfiguriert.

    Public myowner As Fbc2000Device    'Hält fest für welches Gerät dieser Dialog geöffnet worden ist.
    Private Sub dialog_fbc2000_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub dialog_fbc2000_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Die Form mit multilagnugage füllen:
        '******************************
        l_Bezeichnung.Text = set_string(111, "Bezeichnung:")
        l_Bemerkung.Text = set_string(110, "Bemerkung:")
        l_tueroeffnerzeit.Text = set_string(666, "Türöffnerzeit:")
        l_blocknummer.Text = set_string(1248, "Blocknummer") & ":"
        '*********************************
        'Die ComboBoxen füllen:
        Dim orig_status As Char
        ' Selecting the stored values below fires SelectedIndexChanged and so set_byte, so the
        ' original Status is saved here and restored afterwards.
        orig_status = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        Dim x As Int16

        'ComboBox: Bloknummer füllen
        For x = 0 To 5
            comb_blocknummer.Items.Add(x)
        Next
        x = myowner.o_stoarage.get_byte(0, 2)

        ' Only values 0 to 5 are valid; anything else leaves no selection and triggers no write.
        If x < 6 Then comb_blocknummer.SelectedIndex = x

        'ComboBox: Türöffnerzeit füllen.
        comb_tueroeffnerzeit.Items.Add(set_string(791, "deaktiviert"))
        For x = 0 To 20
            ' Half-second steps, so index 1 is "0.0 sec." and index 21 is "10.0 sec."; a stored
            ' byte of 3 shows "1.0 sec.".
            comb_tueroeffnerzeit.Items.Add(String.Format("{0:0.0} sec.", x / 2))
        Next
        x = myowner.o_stoarage.get_byte(0, 1)

        ' 22 entries in total: "deaktiviert" at index 0 plus 21 time steps.
        If x < 22 Then comb_tueroeffnerzeit.SelectedIndex = x

        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = orig_status
        form_main.UpdateTree(False)
        '-*****************************
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

    End Sub

    Private Sub tb_bemerkung_TextChanged(sender As Object, e As EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub
    ''' <summary>
    ''' The name is saved only on Leave, because the tree shows it; the remark is saved on every
    ''' change.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(sender As Object, e As EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub comb_blocknummer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comb_blocknummer.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 2, CByte(comb_blocknummer.SelectedIndex), True)
    End Sub

    Private Sub comb_tueroeffnerzeit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comb_tueroeffnerzeit.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 1, CByte(comb_tueroeffnerzeit.SelectedIndex), True)
    End Sub
End Class
