'
' Das Dialogfenster, um die Funktion fuer eine Innenministeuertaste einzustellen
'
Public Class dialog_imm_taste
    ' Ein eeprom zum editieren
    Public speicher As eeprom
    ''' <summary>
    ''' startbyte, side and speicher must be set by the caller before the form loads, because the
    ''' Load handler reads the key's current settings from speicher at startbyte on side, and
    ''' OK_Button_Click writes back to the same place.
    ''' </summary>
    Public startbyte As Short
    Public side As Short
    ' Die Tastennummer speichern
    Public number As Short
    ''' <summary>
    ''' Receives the owner control passed to the constructor, so that control must be a
    ''' dialog_imm.immtaste. It is used to refresh the tooltip after saving and to reset its
    ''' isclicked state when the form closes.
    ''' </summary>
    Private myowner As dialog_imm.immtaste

    ' Konstruktor
    Public Sub New(ByVal owner As Windows.Forms.Control)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        myowner = owner

    End Sub
    ' Die speichern-Taste wurde gedrückt
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' DialogResult is set to OK before the bits are written. Because of this it is already OK
        ' even when the AS-address check below leaves the handler early.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        'neue bits setzen
        Select Case cbox_funktion.SelectedIndex
            ' The list index maps to a four-bit function code: 0 to "0000", 1 to "0001", 2 to
            ' "0011", 3 to "0100", 4 to "1010" and 5 to "1111". This is the same table the Load
            ' handler uses to turn the stored code back into a selection. With no selection (-1)
            ' nothing is written, but the tooltip refresh and Close still run.
            Case 0
                ' Only this function requires a selection. Without an AS address the user gets a
                ' message and nothing is written.
                If comb_as.SelectedIndex <> -1 Then
                    ' Auswahl von Türruf/Gegensprechen
                    speicher.set_bits(side, CStr(startbyte), 7, "0000", 4)
                    ' Adresse speichern
                    speicher.set_bits(side, CStr(startbyte + 4), 7, Dec2Bin(CLng(comb_as.Text)), 8)
                    ' Lautstärke speichern
                    speicher.set_bit(side, CStr(startbyte + 3), 0, cb_1.Checked)
                    ' individualisierung des Tons speichern
                    speicher.set_bit(side, CStr(startbyte + 3), 1, cb_2.Checked)
                    ' Ton speichern
                    If cb_2.Checked = False Then
                        ' The ringtone index (0 to 2, from the three items added in Load) is
                        ' stored only when the base-module tone is not used. Otherwise the
                        ' previous tone bits are left as they were.
                        speicher.set_bits(side, CStr(startbyte + 5), 7, Dec2Bin(cbox_rufton.SelectedIndex), 4)
                    End If
                Else
                    ' Like every set_string call here, the number selects a text and the German
                    ' string is the fallback.
                    MessageBox.Show(set_string(1008, "Bitte eine AS-Adresse auswählen!"))
                    Exit Sub
                End If
            ' An empty serial field is stored as 0. Non-numeric text makes CLng throw before the
            ' serial is written, but after the function code has already changed. The 20 serial
            ' bits start at bit 3 of startbyte, directly after the four code bits, matching
            ' get_bits(side, startbyte, 3, 20) in Load.
            Case 1
                ' Kommunikation Innensprechstelle
                speicher.set_bits(side, CStr(startbyte), 7, "0001", 4)
                ' Die Seriennummer speichern
                speicher.set_bits(side, CStr(startbyte), 3, Dec2Bin(If(sn_feld.Text = "", 0, CLng(sn_feld.Text))), 20)
                ' Lautstärke speichern
                speicher.set_bit(side, CStr(startbyte + 3), 0, cb_1.Checked)
                ' individualisierung des Tons speichern
                speicher.set_bit(side, CStr(startbyte + 3), 1, cb_2.Checked)
                ' Ton speichern
                If cb_2.Checked = False Then
                    speicher.set_bits(side, CStr(startbyte + 5), 7, Dec2Bin(cbox_rufton.SelectedIndex), 4)
                End If
            ' The sensor function writes a fixed 40-bit pattern starting at startbyte + 3. This
            ' covers the flag byte as well as the address and tone bytes, so cb_1, cb_2 and the
            ' other fields have no effect for this function.
            Case 2
                '  Sensorfunktion
                speicher.set_bits(side, CStr(startbyte), 7, "0011", 4)
                ' Die Seriennummer speichern
                speicher.set_bits(side, CStr(startbyte), 3, Dec2Bin(If(sn_feld.Text = "", 0, CLng(sn_feld.Text))), 20)
                ' Rauchalarm
                speicher.set_bits(side, CStr(startbyte + 3), 7, "1101000000000010000001000000000100000011", 40)
            ' Call forwarding stores only the code and the serial. The bytes from startbyte + 3
            ' onward keep whatever an earlier function left there.
            Case 3
                ' Rufumleitung
                speicher.set_bits(side, CStr(startbyte), 7, "0100", 4)
                ' Die Seriennummer speichern
                speicher.set_bits(side, CStr(startbyte), 3, Dec2Bin(If(sn_feld.Text = "", 0, CLng(sn_feld.Text))), 20)
            Case 4
                ' Steuerfunktion senden
                ' Funktion
                speicher.set_bits(side, CStr(startbyte), 7, "1010", 4)
                ' Seriennummer
                speicher.set_bits(side, CStr(startbyte), 3, Dec2Bin(If(sn_feld.Text = "", 0, CLng(sn_feld.Text))), 20)
                ' The whole flag byte is cleared first, so stale bits from another function (for
                ' example the sensor pattern) do not remain. Only the two checkbox bits are then
                ' set.
                speicher.set_bits(side, CStr(startbyte + 3), 7, "00000000", 8)
                ' Wechseln und Ton
                speicher.set_bit(side, CStr(startbyte + 3), 0, cb_1.Checked)
                ' individualisierung des Tons speichern
                speicher.set_bit(side, CStr(startbyte + 3), 1, cb_2.Checked)
                ' Steuerfunktion 1
                speicher.set_bits(side, CStr(startbyte + 4), 7, Dec2Bin(CInt(Steuerfunktion1.Text)), 8)
                ' Steuerfunktion 2
                speicher.set_bits(side, CStr(startbyte + 5), 7, Dec2Bin(CInt(Steuerfunktion2.Text)), 8)
            ' "Key not assigned" writes only the code. The serial and the following bytes stay
            ' untouched.
            Case 5
                speicher.set_bits(side, CStr(startbyte), 7, "1111", 4)
        End Select
        ' tooltip neu setzen
        myowner.addtooltip()
        ' Alles fertig, Dialog wieder schliessen
        Me.Close()
    End Sub
    ' Der Dialog wird abgebrochen
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the texts, loads the stored values into every control, and only then selects the
    ''' function. Selecting the function fires cbox_funktion_SelectedIndexChanged, which decides
    ''' which of those controls are shown.
    ''' </summary>
    Private Sub dialog_imm_taste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        cb_1.Text = set_string(163, "Maximale Ruftonlautstärke")
        cb_2.Text = set_string(164, "ind. Rufton")
        cbox_funktion.Items(0) = set_string(156, "Bearbeitung Türruf/Sprechen zur Tür/Türöffner")
        cbox_funktion.Items(1) = set_string(157, "Kommunikation Innensprechstelle")
        cbox_funktion.Items(2) = set_string(158, "Sensorfunktion")
        cbox_funktion.Items(3) = set_string(136, "Rufumleitung")
        cbox_funktion.Items(4) = set_string(159, "Steuerfunktion senden")
        cbox_funktion.Items(5) = set_string(160, "Taste nicht belegt")

        l_1.Text = set_string(14, "Seriennummer:")
        l_2.Text = set_string(162, "AS Adresse:")
        l_3.Text = set_string(162, "AS Adresse:")
        Label1.Text = set_string(161, "Funktion:")

        OK_Button.Text = set_string(7, "OK")

        ' Rufton
        cbox_rufton.init()
        ' The three ringtone entries give indices 0 to 2, which are the values OK_Button_Click
        ' stores as the tone.
        cbox_rufton.Items.Add(set_string(356, "Signalton"))
        cbox_rufton.Items.Add(set_string(357, "Alarmton 1"))
        cbox_rufton.Items.Add(set_string(358, "Alarmton 2"))
        ' Combobox für die As-Adresse laden
        comb_as.InitializeItems(0, 63, "", -1, False)
        ' Serielle Nummer lesen
        sn_feld.Text = CStr(Bin2Dec(speicher.get_bits(side, CStr(startbyte), 3, 20)))
        ' Adresse lesen
        If Bin2Dec(speicher.get_bits(side, startbyte + 4, 7, 8)) < 64 Then
            ' The address combo holds 0 to 63, so the list index equals the address. Example: a
            ' stored byte of 12 selects entry 12, while 70 fails the check above and leaves the
            ' box empty.
            comb_as.SelectedIndex = Bin2Dec(speicher.get_bits(side, startbyte + 4, 7, 8))
        Else
            comb_as.SelectedIndex = -1
        End If
        ' Lautsprecher
        cbox_rufton.SelectedIndex = Bin2Dec(speicher.get_bits(side, startbyte + 5, 7, 4))
        ' Rufton individualisierbar
        cbox_rufton.Visible = speicher.get_bit(side, startbyte + 3, 1)

        ' Steuerfunktion 1
        Steuerfunktion1.Text = CStr(Bin2Dec(speicher.get_bits(side, startbyte + 4, 7, 8)))
        ' Steuerfunktion 2
        Steuerfunktion2.Text = CStr(Bin2Dec(speicher.get_bits(side, startbyte + 5, 7, 8)))

        ' A code not in this list leaves the function box unselected, so the visibility handler
        ' does not run for it.
        Select Case speicher.get_bits(side, CStr(startbyte), 7, 4)
            Case "0000"
                cbox_funktion.SelectedIndex = 0
            Case "0001"
                cbox_funktion.SelectedIndex = 1

            Case "0011"
                cbox_funktion.SelectedIndex = 2
            Case "0100"
                cbox_funktion.SelectedIndex = 3
            Case "1010"
                cbox_funktion.SelectedIndex = 4
            Case "1111"
                cbox_funktion.SelectedIndex = 5
        End Select
        ' The checkboxes are loaded after the function selection. If a value changes,
        ' cb_2_CheckedChanged and cb_1_CheckedChanged then correct the visibility and enabled
        ' state that SelectedIndexChanged set from the earlier checkbox values.
        cb_1.Checked = speicher.get_bit(side, CStr(startbyte + 3), 0)
        cb_2.Checked = speicher.get_bit(side, CStr(startbyte + 3), 1)

        ' The key number comes from matching the window title, set by the caller, against the
        ' localized titles: key n gives n + 10, so "Taste 1" becomes 11 and "Taste 10" becomes 20.
        ' A title that matches none of them leaves number unchanged.
        Select Case Me.Text
            Case set_string(334, "Taste 1")
                Me.number = 11
            Case set_string(335, "Taste 2")
                Me.number = 12
            Case set_string(336, "Taste 3")
                Me.number = 13
            Case set_string(337, "Taste 4")
                Me.number = 14
            Case set_string(338, "Taste 5")
                Me.number = 15
            Case set_string(339, "Taste 6")
                Me.number = 16
            Case set_string(340, "Taste 7")
                Me.number = 17
            Case set_string(341, "Taste 8")
                Me.number = 18
            Case set_string(342, "Taste 9")
                Me.number = 19
            Case set_string(343, "Taste 10")
                Me.number = 20
        End Select
    End Sub

    ''' <summary>
    ''' Every optional control is first hidden and re-enabled, so settings from the previously shown
    ''' function do not carry over. For example, the disabled serial field from function 4 is
    ''' enabled again. Function 5 shows no extra controls.
    ''' </summary>
    Private Sub cbox_funktion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion.SelectedIndexChanged
        Steuerfunktion2.Enabled = True
        sn_feld.Enabled = True
        l_1.Visible = False
        sn_feld.Visible = False
        l_2.Visible = False
        l_3.Visible = False
        comb_as.Visible = False
        cb_1.Visible = False
        cb_2.Visible = False
        Steuerfunktion1.Visible = False
        Steuerfunktion2.Visible = False
        cbox_rufton.Visible = False
        lautspr1.Visible = False
        ' Auswahl nach Funktion
        Select Case cbox_funktion.SelectedIndex
            Case 0
                ' Adresse
                l_2.Visible = True
                comb_as.Visible = True
                ' Lautstärke
                cb_1.Text = set_string(163, "Maximale Ruftonlautstärke")
                cb_2.Visible = True
                cb_2.Text = set_string(1009, "Rufton vom Grundmodul verwenden")
                ' For function 0, volume is offered only while the key's own tone is used, because
                ' cb_2 means "use the base-module tone".
                cb_1.Visible = Not cb_2.Checked
                l_2.Text = set_string(162, "AS Adresse:")

                If cb_2.Checked = False Then
                    cbox_rufton.Visible = True
                    lautspr1.Visible = True
                Else
                    cb_1.Visible = False
                End If
            Case 1
                ' Seriennummer
                l_1.Visible = True
                l_1.Text = set_string(14, "Seriennummer:")
                sn_feld.Visible = True
                ' Lautstärke
                cb_1.Visible = True
                cb_1.Text = set_string(163, "Maximale Ruftonlautstärke")
                cb_2.Visible = True
                cb_2.Text = set_string(1009, "Rufton vom Grundmodul verwenden")
                If cb_2.Checked = False Then
                    cbox_rufton.Visible = True
                    lautspr1.Visible = True
                Else
                    cb_1.Visible = False
                End If
            Case 2, 3
                ' Seriennummer
                l_1.Visible = True
                l_1.Text = set_string(14, "Seriennummer:")
                sn_feld.Visible = True

            Case 4
                ' Steuerfunktion
                Steuerfunktion1.Visible = True
                Steuerfunktion2.Visible = True
                ' Seriennummer
                l_1.Visible = True
                l_1.Text = set_string(360, "Individuelle SN:")
                sn_feld.Visible = True
                ' tonwechsel
                l_3.Visible = True
                l_3.Text = set_string(361, "Steuerfunktion 1")
                l_2.Visible = True
                l_2.Text = set_string(362, "Steuerfunktion 2")
                cb_1.Visible = True
                cb_1.Text = set_string(968, "1. und 2. Steuerfunktion im Wechsel senden")
                ' For the control function, cb_1 means "send both control functions alternately",
                ' so the second value can be edited only when it is checked. cb_2 means "send own
                ' serial number", which disables the serial field.
                Steuerfunktion2.Enabled = cb_1.Checked
                cb_2.Visible = True
                cb_2.Text = set_string(364, "Eigene SN senden")
                sn_feld.Enabled = Not cb_2.Checked
        End Select

    End Sub

    ''' <summary>
    ''' cb_2 has two meanings: for function 4 it switches the serial field, and for all other
    ''' functions it hides the tone choice and volume.
    ''' </summary>
    Private Sub cb_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_2.CheckedChanged
        If cbox_funktion.SelectedIndex <> 4 Then
            If cb_2.Checked = False Then
                cbox_rufton.Visible = True
                lautspr1.Visible = True
                cb_1.Visible = True
            Else
                cbox_rufton.Visible = False
                lautspr1.Visible = False
                cb_1.Visible = False
                ' Clearing cb_1 makes sure the volume flag is saved as false while the base-module
                ' tone is selected.
                cb_1.Checked = False
            End If
        Else
            sn_feld.Enabled = Not cb_2.Checked
        End If
    End Sub

    ''' <summary>
    ''' Runs for both OK and Cancel, since both end in Close. It releases the owner key's clicked
    ''' state and clears form_main.tastendialog.
    ''' </summary>
    Private Sub dialog_imm_taste_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.isclicked = False
        myowner.Refresh()
        form_main.tastendialog = False
    End Sub

    Private Sub lautspr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr1.Click
        ' Plays the tone currently selected in cbox_rufton, so the user can hear it before saving.
        cbox_rufton.play()
    End Sub

    Private Sub cb_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_1.CheckedChanged
        If cbox_funktion.SelectedIndex = 4 Then
            ' Keeps Steuerfunktion2 tied to the alternate-sending option only while the control
            ' function is selected. For the other functions cb_1 is the volume flag.
            Steuerfunktion2.Enabled = cb_1.Checked
        End If
    End Sub
End Class
