''' <summary>
''' Dialog for viewing and editing a Tre2Device's settings through myowner: Load fills captions,
''' copies bit fields from o_stoarage into checkboxes, combo boxes and text boxes, then calls
''' anpassen to show only the fields that the checked functions need. Every control handler writes
''' its value straight back into o_stoarage, and the checkbox handlers also rerun anpassen. Load
''' keeps resistent True while the controls are filled and restores the saved Status at the end. The
''' name, remark and version text come from fields on the owner rather than from storage, and
''' closing the form clears is_visible.
''' </summary>
Public Class dialog_tre2
    Public myowner As Tre2Device
    Private Sub dialog_tre2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub
    Private Sub dialog_tre2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Ausloesebedingung.Text = set_string(934, "Auslösebedingung")
        cbox_etagenruf.Text = set_string(58, "Etagenruf")
        cbox_internruf.Text = set_string(56, "Internruf")
        cbox_sprechenanfang.Text = set_string(226, "Sprechenanfang")
        cbox_sprechenende.Text = set_string(227, "Sprechenende")
        cbox_steuerprotokoll.Text = set_string(228, "Steuerprotokoll")
        cbox_tuerlang.Text = set_string(229, "Türöffner, lang")
        cbox_tuerlangkurz.Text = set_string(230, "Türöffner, lang und kurz")
        cbox_tuerruf.Text = set_string(57, "Türruf")
        l_as.Text = set_string(225, "AS-Adresse")
        l_schaltzeit.Text = set_string(231, "Schaltzeit")
        l_sn.Text = set_string(59, "Seriennummer")
        l_steuerf.Text = set_string(52, "Steuerfunktion")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")

        ' Saved here and written back after the population steps below, which may change it.
        Dim bstat As Char = myowner.o_stoarage.Status

        ' Setting Checked, SelectedIndex and Text below raises the change handlers, which write
        ' the same values back to storage while resistent is still True.
        myowner.o_stoarage.resistent = True
        ' The 64 items 0 to 63 cover every value of the 6-bit field loaded at 39, so that value
        ' can be used directly as SelectedIndex.
        cb_as.InitializeItems(0, 63, "", -1, False)
        ' The last argument picks bits 0 to 7 of the same location, one bit per checkbox; tuerruf
        ' is bit 6 and tuerlangkurz bit 7, which is not the order of the captions above.
        cbox_internruf.Checked = myowner.o_stoarage.get_bit(0, 6, 0)
        cbox_etagenruf.Checked = myowner.o_stoarage.get_bit(0, 6, 1)
        cbox_sprechenanfang.Checked = myowner.o_stoarage.get_bit(0, 6, 2)
        cbox_sprechenende.Checked = myowner.o_stoarage.get_bit(0, 6, 3)
        cbox_steuerprotokoll.Checked = myowner.o_stoarage.get_bit(0, 6, 4)
        cbox_tuerlang.Checked = myowner.o_stoarage.get_bit(0, 6, 5)
        cbox_tuerruf.Checked = myowner.o_stoarage.get_bit(0, 6, 6)
        cbox_tuerlangkurz.Checked = myowner.o_stoarage.get_bit(0, 6, 7)

        'TextBoxen mit Werten füllen:
        tb_steuerf.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 5, 7, 8))
        ' Reads a 6-bit field, range 0 to 63, and turns it into an index into the items added at
        ' 27.
        cb_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 4, 5, 6))
        ' The serial number is a 20-bit field, so it ranges from 0 to 1048575.
        tb_sn.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 3, 20))

        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.set_bit(0, 0, 0, True)

        ' Called once after all checkboxes hold their loaded state, so field visibility and
        ' cb_zeit match storage.
        anpassen()

        ' The switching time controls are hidden for this variant, but anpassen still fills and
        ' selects cb_zeit.
        If myowner.s_name.Contains("FFL1000") Then
            cb_zeit.Visible = False
            l_schaltzeit.Visible = False
        End If

        myowner.o_stoarage.Status = bstat
        form_main.UpdateTree(False)

        'Textboxen füllen:
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        'Version:
        gb_version.Text = set_string(4, "Version")

        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub
    ''' <summary>
    ''' Hides every optional field, then shows the serial number when any of five functions is
    ''' checked (not sprechenanfang, sprechenende or tuerlangkurz), the control function only with
    ''' steuerprotokoll, and the AS address only with tuerlangkurz.
    ''' </summary>
    Private Sub anpassen()
        l_sn.Visible = False
        tb_sn.Visible = False
        l_as.Visible = False
        cb_as.Visible = False
        l_steuerf.Visible = False
        tb_steuerf.Visible = False

        If cbox_internruf.Checked = True Or _
            cbox_etagenruf.Checked = True Or _
            cbox_steuerprotokoll.Checked = True Or _
            cbox_tuerlang.Checked = True Or _
            cbox_tuerruf.Checked = True Then
            l_sn.Visible = True
            tb_sn.Visible = True
        End If
        If cbox_steuerprotokoll.Checked = True Then
            l_steuerf.Visible = True
            tb_steuerf.Visible = True
        End If
        If cbox_tuerlangkurz.Checked = True Then
            l_as.Visible = True
            cb_as.Visible = True
        End If

        ' Rebuilt on each call, so every checkbox change refills the list and selects the stored
        ' time again.
        cb_zeit.Items.Clear()
        ' Item i sits at index i - 1; a stored byte of 10 selects index 9, shown as 10 followed by
        ' the localized seconds text.
        For i As Integer = 1 To 255
            cb_zeit.Items.Add(i & set_string(406, " sec."))
        Next

        ' A stored 0 has no matching item and leaves the combo box without a selection.
        If myowner.o_stoarage.get_byte(0, 7) > 0 Then
            cb_zeit.SelectedIndex = (myowner.o_stoarage.get_byte(0, 7)) - 1
        End If
    End Sub

    Private Sub cb_as_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_as.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 4, 5, Dec2Bin(cb_as.SelectedIndex), 6)
    End Sub
    Private Sub tb_steuerf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_steuerf.TextChanged
        Dim wert As Byte
        ' Text that is not a number from 0 to 255 fails TryParse and leaves storage unchanged; the
        ' value fills the whole byte at location 5, the same 8 bits loaded into this box.
        If Byte.TryParse(tb_steuerf.Text, wert) Then
            myowner.o_stoarage.set_byte(0, 5, wert, True)
        End If
    End Sub
    Private Sub tb_sn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_sn.TextChanged
        ' An empty field is stored as 0. Setting Text raises this handler once more with "0", and
        ' that parses as a number.
        If tb_sn.Text = "" Then
            tb_sn.Text = "0"
        End If
        Dim sn As Integer
        ' Non-numeric text leaves the stored serial number unchanged.
        If Integer.TryParse(tb_sn.Text, sn) Then
            myowner.o_stoarage.set_bits(0, 1, 3, Dec2Bin(sn), 20)
        End If
    End Sub
    ''' <summary>
    ''' Each checkbox handler writes only its own bit and then reruns anpassen, so the visible
    ''' fields follow the current combination.
    ''' </summary>
    Private Sub cbox_internruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_internruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 0, cbox_internruf.Checked)
        anpassen()
    End Sub
    Private Sub cbox_etagenruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_etagenruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 1, cbox_etagenruf.Checked)
        anpassen()
    End Sub
    Private Sub cbox_sprechenanfang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprechenanfang.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 2, cbox_sprechenanfang.Checked)
        anpassen()
    End Sub
    Private Sub cbox_sprechenende_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprechenende.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 3, cbox_sprechenende.Checked)
        anpassen()
    End Sub
    Private Sub cbox_steuerprotokoll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_steuerprotokoll.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 4, cbox_steuerprotokoll.Checked)
        anpassen()
    End Sub
    Private Sub cbox_tuerlang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerlang.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 5, cbox_tuerlang.Checked)
        anpassen()
    End Sub
    Private Sub cbox_tuerruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 6, cbox_tuerruf.Checked)
        anpassen()
    End Sub
    Private Sub cbox_tuerlangkurz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerlangkurz.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 7, cbox_tuerlangkurz.Checked)
        anpassen()
    End Sub
    Private Sub cb_zeit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_zeit.SelectedIndexChanged
        ' Inverse of the mapping at 101: index 9 stores 10.
        myowner.o_stoarage.set_byte(0, 7, CByte(cb_zeit.SelectedIndex + 1), True)
    End Sub
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is copied on every keystroke, while the name below is copied only on Leave,
        ' together with a tree refresh.
        myowner.bemerkung = tb_bemerkung.Text()
    End Sub
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text()
        form_main.UpdateTree(False)
    End Sub

End Class
