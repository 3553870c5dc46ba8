''' <summary>
''' Edits the configuration of one tcp3 device, reached through myowner, by mapping form controls
''' onto bit fields in the owner's o_stoarage. The Load handler fills the labels with translated
''' text and builds the list items in dialog_init. It then reads each field from storage and sets
''' the matching control, and from then on each change handler writes its control's value back into
''' the same field. The name and the remark go to plain string properties of the owner instead. The
''' two key buttons open a separate dialog on the same storage, starting at byte 8 for key 1 and
''' byte 12 for key 2.
''' </summary>
Public Class dialog_tcp3

    ''' <summary>
    ''' Must be assigned before the form loads, because the Load handler and every change handler
    ''' dereference it without a check.
    ''' </summary>
    Public myowner As tcp3
    Public mypen As New Pen(Brushes.Gray, 1)

    ''' <summary>
    ''' Methode die beim Start des Dialogfensters ausgeführt wird
    ''' </summary>
    ''' <param name="sender">Objekts das dieses Ereignis auslöst. </param>
    ''' <param name="e">Ein{System.EventArgs}-Ereignisobjekt, das die Funktion enthält, die beim Aufruf eines Ereignishandlers übergeben werden. </param>
    Protected Sub dialog_tcu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cb_as_sperre.Text = Module_MultiLanguage.set_string(191, "AS-Sperre")
        cb_geraetepar3.Text = Module_MultiLanguage.set_string(169, "Lichtschaltfunktion aktivieren")
        cb_geraetepar4.Text = Module_MultiLanguage.set_string(170, "Türöffnen nur während Sprechverbindung")
        cb_geraetepar5.Text = Module_MultiLanguage.set_string(171, "Türöffner nur bei aktiver Türbereitschaft")
        cb_geraetepar6.Text = Module_MultiLanguage.set_string(172, "Sprechen nur bei aktiver Türbereitschaft")
        cb_vollduplex.Text = Module_MultiLanguage.set_string(886, "Vollduplexmodus (nur bei Telefonen sinnvoll)")
        cbox_qton.Items(0) = Module_MultiLanguage.set_string(174, "Grundzustand")
        cbox_qton.Items(1) = Module_MultiLanguage.set_string(176, "kurzer Quittungston bei Türrufen")
        cbox_qton.Items(2) = Module_MultiLanguage.set_string(177, "kein Quittungston bei Türrufen (außer P-Mode)")
        Label1.Text = Module_MultiLanguage.set_string(162, "AS Adresse:")
        Label2.Text = Module_MultiLanguage.set_string(190, "Türbereitschaftzeit:")
        Label3.Text = Module_MultiLanguage.set_string(189, "Sprechzeitbegrenzung:")
        Label4.Text = Module_MultiLanguage.set_string(178, "Quittungstöne:")
        Label6.Text = Module_MultiLanguage.set_string(111, "Bezeichnung:")
        l_SchaltdauerS1.Text = Module_MultiLanguage.set_string(1426, "S1 Schaltdauer")
        ' Reuses the S1 text and replaces every "1" in it with "2", so "S1 Schaltdauer" becomes
        ' "S2 Schaltdauer"; any other "1" in a translation would be changed as well.
        l_SchaltdauerS2.Text = Module_MultiLanguage.set_string(1426, "S1 Schaltdauer").Replace("1", "2")
        cb_langsametastenabfrage.Text = Module_MultiLanguage.set_string(1427, "Langsame Tastenabfrage")
        Label8.Text = Module_MultiLanguage.set_string(870, "Bemerkung :")
        gruppe_ttn.Text = Module_MultiLanguage.set_string(1091, "Gruppennummer editieren")
        l_gruppe1.Text = Module_MultiLanguage.set_string(782, "Gruppe I")
        l_gruppe2.Text = Module_MultiLanguage.set_string(781, "Gruppe II")
        l_gruppe3.Text = Module_MultiLanguage.set_string(780, "Gruppe III")
        cb_sprechzeit_begrenzen.Text = Module_MultiLanguage.set_string(1374, "Sprechzeit begrenzen (ca. 1 min.)")
        rb_s2_1.Text = Module_MultiLanguage.set_string(1375, "S2 schaltet bei Licht Protokoll")
        rb_s2_2.Text = Module_MultiLanguage.set_string(1428, "S2 schaltet an bei Türruf")
        ' The three blink options share one translated text and differ only in the frequency
        ' suffix.
        rb_s2_3.Text = Module_MultiLanguage.set_string(1376, "S2 schaltet bei Türruf mit Blinkmuster") + " 1 Hz"
        rb_s2_4.Text = Module_MultiLanguage.set_string(1376, "S2 schaltet bei Türruf mit Blinkmuster") + " 2 Hz"
        rb_s2_5.Text = Module_MultiLanguage.set_string(1376, "S2 schaltet bei Türruf mit Blinkmuster") + " 4 Hz"
        b_taste1.Text = Module_MultiLanguage.set_string(1377, "Funktion Taste") + " 1"
        b_taste2.Text = Module_MultiLanguage.set_string(1377, "Funktion Taste") + " 2"

        ' Setting the controls below fires their change handlers, which write the same values
        ' straight back into storage; the storage Status is saved here and restored once loading
        ' is done, and resistent stays True for the whole span.
        Dim old_status As Char
        old_status = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True


        ' Must run before any SelectedIndex below is set, because it adds the items for the time
        ' and switch-duration lists; selecting an index that does not exist yet would throw.
        dialog_init()
        cbox_as.InitializeItems(0, 63, "", -1, False)
        ' The AS address is the 7-bit field at byte 0 ending at bit 6, so it can hold 0 to 127,
        ' but the list only offers 0 to 63. A stored 0 or a value of 64 or more leaves the
        ' selection untouched. For example, a stored 0101010 gives 42, which is selected.
        If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) <> 0 AndAlso Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
        ' Bit 7 of byte 0 is the AS lock, sitting just above the address field, and the address
        ' list can only be used while it is set.
        cb_as_sperre.Checked = myowner.o_stoarage.get_bit(0, "0", 7)
        cbox_as.Enabled = cb_as_sperre.Checked
        ' Byte 18 holds two 4-bit fields: the door-ready time in the upper bits from bit 7, and
        ' the talk-time limit in the lower bits from bit 3. The index equals the field value, so
        ' 0101 selects index 5, shown as 40 Sec.
        cbox_tuerbereit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 18, 7, 4))
        cbox_sprechzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 18, 3, 4))
        ' Byte 1 holds the S1 switch duration in its upper four bits and S2 in its lower four;
        ' index n is shown as n seconds.
        cb_SchaltdauerS1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 7, 4))
        cb_SchaltdauerS2.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 3, 4))
        cb_geraetepar3.Checked = myowner.o_stoarage.get_bit(0, 20, 2)
        cb_geraetepar4.Checked = myowner.o_stoarage.get_bit(0, 20, 3)
        cb_geraetepar5.Checked = myowner.o_stoarage.get_bit(0, 20, 4)
        cb_geraetepar6.Checked = myowner.o_stoarage.get_bit(0, 20, 5)
        cb_vollduplex.Checked = myowner.o_stoarage.get_bit(0, 22, 2)
        cb_sprechzeit_begrenzen.Checked = myowner.o_stoarage.get_bit(0, 2, 7)
        cb_langsametastenabfrage.Checked = myowner.o_stoarage.get_bit(0, 6, 0)

        'Gruppen
        cb_gruppe1.InitializeItems(0, 63, "", -1, False)
        ' Each group number is a 6-bit field ending at bit 5, in byte 3, 4 or 5, so the lists
        ' offer 0 to 63 and the index equals the stored value.
        cb_gruppe1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 5, 6))
        cb_gruppe2.InitializeItems(0, 63, "", -1, False)
        cb_gruppe2.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 4, 5, 6))
        cb_gruppe3.InitializeItems(0, 63, "", -1, False)
        cb_gruppe3.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 5, 5, 6))

        Dim funktion As String
        ' Bit 6 of byte 2 decides whether S2 follows the light protocol (clear) or switches on a
        ' door call (set), in which case bits 3 to 0 pick the pattern. A 4-bit value other than
        ' the four listed checks no radio button.
        If myowner.o_stoarage.get_bit(0, 2, 6) = True Then
            funktion = myowner.o_stoarage.get_bits(0, 2, 3, 4)
            Select Case funktion
                Case "0000"
                    rb_s2_2.Checked = True
                Case "0001"
                    rb_s2_3.Checked = True
                Case "1001"
                    rb_s2_4.Checked = True
                Case "0101"
                    rb_s2_5.Checked = True
            End Select

        Else
            rb_s2_1.Checked = True
        End If

        Dim temp_det1 As String
        ' The acknowledge tone is the 2-bit field at byte 19 ending at bit 2; the value 11 matches
        ' no case and leaves the list selection unchanged.
        temp_det1 = myowner.o_stoarage.get_bits(0, 19, 2, 2)

        Select Case temp_det1
            Case "00"
                cbox_qton.SelectedIndex = 0
            Case "01"
                cbox_qton.SelectedIndex = 1
            Case "10"
                cbox_qton.SelectedIndex = 2
        End Select
        ' Restored only after all controls are set, so the write-backs from the handlers above do
        ' not leave Status changed.
        myowner.o_stoarage.Status = old_status
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)


        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = Module_MultiLanguage.set_string(4, "Version")
        ' An empty software version means no version has been read from the device; the hardware
        ' label is then cleared instead of showing an empty value.
        If String.IsNullOrEmpty(myowner.sw_version) = True Then
            l_software.Text = Module_MultiLanguage.set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " + myowner.sw_version
            l_hardware.Text = "Hardware: " + myowner.hw_version
        End If

    End Sub

    ''' <summary>
    ''' Methode die beim schliessen des fensters ausgeführt wird
    ''' </summary>
    ''' <param name="sender">Objekts das dieses Ereignis auslöst. </param>
    ''' <param name="e">Ein{System.EventArgs}-Ereignisobjekt, das die Funktion enthält, die beim Aufruf eines Ereignishandlers übergeben werden. </param>
    Protected Sub dialog_pes_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the owner's is_visible flag when the dialog closes.
        myowner.is_visible = False

    End Sub


    ''' <summary>
    ''' Dialog initialisieren und das aussehen anpassen
    ''' </summary>
    Protected Sub dialog_init()
        Dim i As Integer
        ' Index 0 of both time lists is "unbegrenzt", so a stored 0 means no limit.
        cbox_tuerbereit.Items.Add(Module_MultiLanguage.set_string(371, "unbegrenzt"))
        cbox_sprechzeit.Items.Add(Module_MultiLanguage.set_string(371, "unbegrenzt"))

        For i = 1 To 15
            ' Index i stands for i times 8 seconds, so the lists run from 8 to 120 Sec. in
            ' 8-second steps; 15 steps plus the unlimited entry cover all 16 values of a 4-bit
            ' field.
            cbox_tuerbereit.Items.Add(CStr(i * 8) + Module_MultiLanguage.set_string(372, " Sec."))
            cbox_sprechzeit.Items.Add(CStr(i * 8) + Module_MultiLanguage.set_string(372, " Sec."))
            ' Unlike the time lists, the switch-duration entries start at 0 Sec., so the index is
            ' the number of seconds itself.
            cb_SchaltdauerS1.Items.Add(CStr(i - 1) + Module_MultiLanguage.set_string(372, " Sec."))
            cb_SchaltdauerS2.Items.Add(CStr(i - 1) + Module_MultiLanguage.set_string(372, " Sec."))
        Next
        ' These extra entries give S1 and S2 sixteen entries each, indices 0 to 15, one for every
        ' value of their 4-bit fields.
        cb_SchaltdauerS1.Items.Add(Module_MultiLanguage.set_string(373, "15 Sec."))
        cb_SchaltdauerS2.Items.Add(Module_MultiLanguage.set_string(373, "15 Sec."))

    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn die AS nummer geändert wird
    ''' </summary>
    Protected Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' Converts the displayed number, not the index, into the 7-bit address field; the two are
        ' the same here because the list runs 0 to 63 in order.
        myowner.o_stoarage.set_bits(0, 0, 6, Dec2Bin(CLng(cbox_as.Text)), 7)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn die AS Sperre geändert wird
    ''' </summary>
    Protected Sub cb_as_sperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        ' The lock bit is written first. Clearing it selects address 0, which through
        ' cbox_as_SelectedIndexChanged also writes 0 into the address field, and then disables the
        ' list.
        myowner.o_stoarage.set_bit(0, 0, 7, cb_as_sperre.Checked)
        If cb_as_sperre.Checked = False Then
            cbox_as.SelectedIndex = 0
            cbox_as.Enabled = False
        Else
            cbox_as.Enabled = True
            ' When the lock is set again, the list is filled from whatever address is stored now;
            ' a value of 64 or more falls back to 0.
            If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
                cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
            Else
                cbox_as.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn die Türbereitintervalzeit geändert wird
    ''' </summary>
    Protected Sub cbox_tuerbereit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerbereit.SelectedIndexChanged
        ' The index goes directly into the 4-bit field, so index 15 (120 Sec.) becomes 1111 and
        ' index 0 (unlimited) becomes 0000.
        myowner.o_stoarage.set_bits(0, 18, 7, Dec2Bin(cbox_tuerbereit.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn die Sprechzeit intervalzeit geändert wird
    ''' </summary>
    Protected Sub cbox_sprechzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprechzeit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 18, 3, Dec2Bin(cbox_sprechzeit.SelectedIndex), 4)
    End Sub


    ''' <summary>
    ''' Wird ausgelöst wenn die Quittierungstoneinstellung geändert wird
    ''' </summary>
    Protected Sub cbox_qton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_qton.SelectedIndexChanged
        ' Writes the same bit patterns the Load handler reads, so index 0, 1 and 2 map to 00, 01
        ' and 10; any other index writes nothing.
        Select Case cbox_qton.SelectedIndex
            Case 0
                myowner.o_stoarage.set_bits(0, 19, 2, "00", 2)
            Case 1
                myowner.o_stoarage.set_bits(0, 19, 2, "01", 2)
            Case 2
                myowner.o_stoarage.set_bits(0, 19, 2, "10", 2)
        End Select
    End Sub


    ''' <summary>
    ''' Wird ausgelöst wenn bit2 1183 'LICHTSCHALTFUNKTION AKTIVIEREN' geändert wird
    ''' </summary>
    Protected Sub cb_geraetepar3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar3.CheckedChanged

        ' Byte 20 carries four independent flags in bits 2 to 5, one per checkbox, and each
        ' handler touches only its own bit.
        myowner.o_stoarage.set_bit(0, 20, 2, cb_geraetepar3.Checked)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn bit3 1183 'Türöffnen nur während Sprechverbindung' geändert wird 69
    ''' </summary>
    Protected Sub cb_geraetepar4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar4.CheckedChanged

        myowner.o_stoarage.set_bit(0, 20, 3, cb_geraetepar4.Checked)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn bit4 1183 'Türöffner nur bei aktiver Türbereitschaft' geändert wird
    ''' </summary>
    Protected Sub cb_geraetepar5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar5.CheckedChanged

        ' Only bit 4 of byte 20 is written here. Bit 3 belongs to cb_geraetepar4.
        myowner.o_stoarage.set_bit(0, 20, 4, cb_geraetepar5.Checked)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn bit5 1183 'Sprechen nur bei aktiver Türbereitschaft' geändert wird
    ''' </summary>
    Protected Sub cb_geraetepar6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar6.CheckedChanged

        myowner.o_stoarage.set_bit(0, 20, 5, cb_geraetepar6.Checked)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn die bezeichnung verlassen wird
    ''' </summary>
    Protected Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The name is stored only when the text box loses focus, and the tree on the main form is
        ' refreshed so it shows the new name.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub


    ''' <summary>
    ''' Wird ausgelöst wenn die Bemerkung geändert wird
    ''' </summary>
    Protected Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Unlike the name, the remark is stored on every keystroke and does not trigger a tree
        ' refresh.
        myowner.bemerkung = tb_bemerkung.Text


    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn die Türöffnendauer geändert wird
    ''' </summary>
    Protected Sub cb_tdauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_SchaltdauerS1.SelectedIndexChanged
        ' Writes the S1 duration into the upper four bits of byte 1; the index equals the seconds,
        ' so 7 Sec. is stored as 0111.
        myowner.o_stoarage.set_bits(0, 1, 7, Dec2Bin(cb_SchaltdauerS1.SelectedIndex), 4)

    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn bit2 für Vollduplex geändert wird 1381
    ''' </summary>
    Protected Sub cb_vollduplex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_vollduplex.CheckedChanged

        ' Bit 2 of byte 22 is the only full-duplex flag this dialog touches.
        myowner.o_stoarage.set_bit(0, 22, 2, cb_vollduplex.Checked)
    End Sub

    Private Sub b_taste1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_taste1.Click
        ' The form_main.tastendialog flag allows only one key dialog at a time; a second click
        ' while it is True does nothing.
        If form_main.tastendialog = False Then
            form_main.tastendialog = True
            Dim taste As New dialog_tcp_taste
            taste.Text = Module_MultiLanguage.set_string(1377, "Funktion Taste") + " 1"
            taste.speicher = myowner.o_stoarage
            ' The key dialog is given the owner's storage, and its settings for key 1 begin at
            ' byte 8.
            taste.startbyte = 8
            taste.Show(Me)
        End If
    End Sub

    Private Sub b_taste2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_taste2.Click
        If form_main.tastendialog = False Then
            form_main.tastendialog = True
            Dim taste As New dialog_tcp_taste
            taste.Text = Module_MultiLanguage.set_string(1377, "Funktion Taste") + " 2"
            taste.speicher = myowner.o_stoarage
            ' Key 2 uses the same dialog and storage, with its settings beginning at byte 12.
            taste.startbyte = 12
            taste.Show(Me)
        End If
    End Sub

    Private Sub cb_gruppe1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe1.SelectedIndexChanged
        ' The list index 0 to 63 is written as a 6-bit value into byte 3 ending at bit 5, the same
        ' field the Load handler reads.
        myowner.o_stoarage.set_bits(0, 3, 5, Modul_OBDAVIO.Dec2Bin(cb_gruppe1.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe2.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 4, 5, Modul_OBDAVIO.Dec2Bin(cb_gruppe2.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe3.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 5, 5, Modul_OBDAVIO.Dec2Bin(cb_gruppe3.SelectedIndex), 6)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst wenn die Sprechzeit begrenzt geändert wird
    ''' </summary>
    Private Sub cb_sprechzeit_begrenzen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_sprechzeit_begrenzen.CheckedChanged

        ' Bit 7 of byte 2 switches the talk-time limit of about one minute on or off.
        myowner.o_stoarage.set_bit(0, 2, 7, cb_sprechzeit_begrenzen.Checked)
    End Sub

    ''' <summary>
    ''' All five radio buttons share this handler, so one change of choice runs it twice, once for
    ''' the button being cleared and once for the one being set. Each run checks the current state,
    ''' so both runs write the same values.
    ''' </summary>
    Private Sub rb_s2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_s2_1.CheckedChanged, rb_s2_2.CheckedChanged, rb_s2_3.CheckedChanged, rb_s2_4.CheckedChanged, rb_s2_5.CheckedChanged
        If rb_s2_1.Checked Then
            ' In light-protocol mode only the mode bit is cleared, and bits 3 to 0 keep whatever
            ' pattern they held before.
            myowner.o_stoarage.set_bit(0, 2, 6, False)
        ElseIf rb_s2_2.Checked Then
            myowner.o_stoarage.set_bit(0, 2, 6, True)
            ' Each door-call option sets the mode bit and then writes its own 4-bit pattern,
            ' matching the cases the Load handler reads back.
            myowner.o_stoarage.set_bits(0, 2, 3, "0000", 4)
        ElseIf rb_s2_3.Checked Then
            myowner.o_stoarage.set_bit(0, 2, 6, True)
            myowner.o_stoarage.set_bits(0, 2, 3, "0001", 4)
        ElseIf rb_s2_4.Checked Then
            myowner.o_stoarage.set_bit(0, 2, 6, True)
            myowner.o_stoarage.set_bits(0, 2, 3, "1001", 4)
        ElseIf rb_s2_5.Checked Then
            myowner.o_stoarage.set_bit(0, 2, 6, True)
            myowner.o_stoarage.set_bits(0, 2, 3, "0101", 4)
        End If
    End Sub

    Private Sub cb_langsametastenabfrage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_langsametastenabfrage.CheckedChanged
        ' Bit 0 of byte 6 is the slow key-scan flag.
        myowner.o_stoarage.set_bit(0, 6, 0, cb_langsametastenabfrage.Checked)
    End Sub

    Private Sub cb_SchaltdauerS2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_SchaltdauerS2.SelectedIndexChanged
        ' Writes the S2 duration into the lower four bits of byte 1, beside the S1 field.
        myowner.o_stoarage.set_bits(0, 1, 3, Dec2Bin(cb_SchaltdauerS2.SelectedIndex), 4)
    End Sub
End Class
