Partial Public Class dialog_fbo1100

    ''' <summary>
    ''' Clears the owner's is_visible flag on every close of the form, whether by the close box or
    ''' by code.
    ''' </summary>
    Private Sub dialog_fbo1100_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' One ds_fbo1000 row per speed-dial memory, plus the last row (number WahlspeicherGroesse) for
    ''' the basic memory, listed below the office-code group on the Wahlspeicher tab.
    ''' </summary>
    Private Sub dialog_fbo1100_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Status is saved here and restored after parameter_laden, so any change handlers fired
        ' while the controls are filled leave the storage's Status as it was before the window
        ' opened.
        Dim state As Char = myowner.o_stoarage.Status
        ' While resistent is set, cbox_typ_SelectedIndexChanged and
        ' comb_BlkNummer_SelectedIndexChanged exit at once, so showing the stored type or block
        ' number neither reloads the window nor rewrites the block byte.
        myowner.o_stoarage.resistent = True
        ' The bound is inclusive, so WahlspeicherGroesse + 1 rows are made; with
        ' WahlspeicherGroesse = 20 that is rows 0..20.
        For i As Integer = 0 To myowner.WahlspeicherGroesse
            Dim ds As New ds_fbo1000(i, myowner)
            ' Rows stack downward from 6 pixels below l_Bezeichnung; row 3, for example, starts at
            ' l_Bezeichnung.Bottom + 6 + 3 * ds.Height.
            ds.Location = New Point(28, l_Bezeichnung.Bottom + 6 + i * ds.Height)
            TabWahlspeicher.Controls.Add(ds)
            ds.init()
            ' mywahlspeicher must be filled before parameter_laden runs, because parameter_laden
            ' and comb_BlkNummer_SelectedIndexChanged call LoadBlockNumber on every row in this
            ' list.
            mywahlspeicher.Add(ds)
        Next
        ' parameter_laden adds list items without clearing them first, so it fits a single call
        ' per window load.
        parameter_laden()
        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = state
        ' Name and remark are shown only after resistent is cleared; tb_bemerkung's TextChanged
        ' then copies the same text back to the owner.
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        ' Without a read-out software version, the software label gets the set_string(1298, "nicht
        ' ausgelesen") text and the hardware label is blanked, since a hardware version alone is
        ' not shown.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark reaches the owner on every keystroke, while the name waits for Leave.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' Writing the name only on Leave lets form_main.UpdateTree(False) run once per edit
        ' instead of once per keystroke.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    ' Page 0 keeps the parameters before the speed-dial records (myowner.offset = 64):
    '   0 type (FboType)                     1 bus loop: 0 = 20 Ohm, 1 = 60 Ohm
    '   2 status bits: 0 Aufschaltton, 1 Fehlerton, 2 Türöffner 32 bit, 3 Eingangs-PIN not asked,
    '     4 TKI Kennton sent, 5 ring tones suppressed, 7..6 internal calls (0 ignore, 1 door call,
    '     2 floor call)
    '   3 ModeCTRL: bit n is rb_ModeCTRLn   4 priority 0..2   5 talk time / 10 s, 0 = unlimited
    '   6 actuator time of the **-key, coded as in ds_fbo1000 (FF off, 11..19 = 1..9 s, 10..90 s)
    '   7 rings to answer (low nibble, 1..9), delay until dialling in s (high nibble)
    '   8 call answer: 0 wait for commands, 1 connect to the AS   9 ATIn ring timeout: 0 10 s, 1 45 s
    '  10 delay after a door call in s     11..12 TKI PIN (high byte first)
    '  13..15 device SN for the digit mode (20 bits from bit 3 of byte 13)
    '  16 office code mode: rb_WahlspeicherAKZn is n - 1   17 two-digit office code 0..99
    '  18 block number (blknrMinusBefehlsOffset)   19 SensorModeCTRL: bit n is rb_SensorModeCTRLn
    '  20 AS address of the sensor call    21 speed-dial slot of the sensor (0 is memory 10)
    '  22..24, 25..27, 28..30 internal call SN 1..3 (20 bits from bit 3), bit 7 = active
    Private Const P_SCHLEIFE As Integer = 1, P_STATUS As Integer = 2, P_MODE As Integer = 3
    ''' <summary>
    ''' Each constant is the page-0 address of a field in the layout above; for multi-byte fields
    ''' (PIN, serial numbers) it is the first byte.
    ''' </summary>
    Private Const P_PRIO As Integer = 4, P_SPRECHZEIT As Integer = 5, P_APORT As Integer = 6, P_RUFE As Integer = 7
    Private Const P_RUFANNAHME As Integer = 8, P_ATIN As Integer = 9, P_BELEGEN As Integer = 10, P_PIN As Integer = 11
    Private Const P_SN_ZIFFERN As Integer = 13, P_AKZ As Integer = 16, P_AKZ_NUMMER As Integer = 17, P_BLOCK As Integer = 18
    Private Const P_SENSOR As Integer = 19, P_EPORT_AS As Integer = 20, P_EPORT_WMEM As Integer = 21, P_INTERN_SN As Integer = 22
    ''' <summary>
    ''' Talk times in seconds, in the order of cbox_Sprechzeit; the byte keeps seconds / 10, so
    ''' index 9 (120 s) is stored as 12, and every entry is a multiple of 10 so the division is
    ''' exact.
    ''' </summary>
    Private Shared ReadOnly sprechzeiten() As Integer = {10, 20, 30, 40, 50, 60, 70, 80, 90, 120, 180, 240, 300, 360, 420, 480, 540}

    Private Function p_byte(ByVal adresse As Integer) As Integer
        ' The helpers p_byte, p_setzen, p_bit, p_bits and p_bits_setzen always address page 0 and
        ' pass the address as a string key.
        Return myowner.o_stoarage.get_byte(0, CStr(adresse))
    End Function

    Private Sub p_setzen(ByVal adresse As Integer, ByVal wert As Integer)
        ' wert must lie in 0..255, since CByte raises an OverflowException outside that range.
        myowner.o_stoarage.set_byte(0, CStr(adresse), CByte(wert), True)
    End Sub

    Private Sub p_bit(ByVal adresse As Integer, ByVal bit As Integer, ByVal wert As Boolean)
        ' The bit is written only when it differs from the stored one, so re-setting the same
        ' state leaves the storage untouched.
        If myowner.o_stoarage.get_bit(0, CStr(adresse), bit) <> wert Then myowner.o_stoarage.set_bit(0, CStr(adresse), bit, wert)
    End Sub

    Private Function p_bits(ByVal adresse As Integer, ByVal start As Integer, ByVal laenge As Integer) As Integer
        ' In the calls here, start is the top bit of the field and the field runs downward:
        ' (P_RUFE, 7, 4) is the high nibble and (P_RUFE, 3, 4) the low nibble.
        Return Bin2Dec(myowner.o_stoarage.get_bits(0, CStr(adresse), start, laenge))
    End Function

    Private Sub p_bits_setzen(ByVal adresse As Integer, ByVal start As Integer, ByVal laenge As Integer, ByVal wert As Integer)
        ' Like p_bit, the field is rewritten only if its value changes; Dec2Bin's result is
        ' written with width laenge.
        If p_bits(adresse, start, laenge) <> wert Then myowner.o_stoarage.set_bits(0, CStr(adresse), start, Dec2Bin(wert), laenge)
    End Sub

    ''' <summary>
    ''' Fills the lists and shows every parameter control from page 0. Load calls it while resistent
    ''' is set, so the change handlers raised here write nothing.
    ''' </summary>
    Private Sub parameter_laden()
        ' s is the same storage the p_ helpers use, read here directly with integer addresses for
        ' single bits.
        Dim s As eeprom = myowner.o_stoarage
        ' Lists the designer leaves empty get the entries their labels name.
        cbox_APort_Schaltzeit.Items.Add("deaktiviert")
        ' The resulting 19 entries are index 0 = off, 1..9 = 1..9 s, 10..18 = 10..90 s, the
        ' mapping both the load code and cbox_APort_Schaltzeit_SelectedIndexChanged rely on.
        For i = 1 To 9
            cbox_APort_Schaltzeit.Items.Add(i & " sec.")
        Next
        For i = 10 To 90 Step 10
            cbox_APort_Schaltzeit.Items.Add(i & " sec.")
        Next
        ' Sixteen entries each, 0..15, so a 4-bit field value is also the list index.
        For i = 0 To 15
            cbox_RufeUndZeit2.Items.Add(i & " sec.")
            cbox_BelegenVerzoegerung.Items.Add(i & " sec.")
        Next
        ' Index equals the office code, so 7 is stored as 7 and shown as "07".
        For i = 0 To 99
            cbox_WahlspeicherAKZ.Items.Add(Format(i, "00"))
        Next
        ' All 256 byte values have an entry, which is why the block byte can be used as
        ' SelectedIndex without a range check.
        For i = 0 To 255
            comb_BlkNummer.Items.Add(i)
        Next
        ' Entries show slot + 10 while the index is the stored slot; with WahlspeicherGroesse = 20
        ' the list reads 10..29 and slot 0 shows 10.
        For i = 1 To myowner.WahlspeicherGroesse
            cbox_EPort_WMEM_Nummer.Items.Add(i + 9)
        Next
        cbox_EPort_AS_Adresse.InitializeItems(0, 63, "", -1, False)

        ' Parameter
        If myowner.FboType >= 0 And myowner.FboType < cbox_typ.Items.Count Then cbox_typ.SelectedIndex = myowner.FboType
        ' Both buttons come from the same byte; a value other than 0 or 1 leaves both unchecked.
        rb_60ohm.Checked = p_byte(P_SCHLEIFE) = 1
        rb_20ohm.Checked = p_byte(P_SCHLEIFE) = 0
        cb_StatusAufschaltton.Checked = s.get_bit(0, P_STATUS, 0)
        cb_StatusFehlerton.Checked = s.get_bit(0, P_STATUS, 1)
        rb_StatusTOE_Laenge2.Checked = s.get_bit(0, P_STATUS, 2)
        rb_StatusTOE_Laenge1.Checked = Not rb_StatusTOE_Laenge2.Checked
        Dim prio() As RadioButton = {rb_verbindungsAufbau1, rb_verbindungsAufbau2, rb_verbindungsAufbau3}
        ' A priority of 3 or more checks no button, keeping the index inside the three-element
        ' array.
        If p_byte(P_PRIO) < 3 Then prio(p_byte(P_PRIO)).Checked = True
        ' The stored byte times 10 is looked up in sprechzeiten: 12 gives 120 and index 9; 0 gives
        ' -1 and checks rb_Sprechzeit1; a value such as 11 (110 s) matches nothing and leaves both
        ' buttons unchecked.
        Dim sprechzeit As Integer = Array.IndexOf(sprechzeiten, p_byte(P_SPRECHZEIT) * 10)
        If sprechzeit >= 0 Then cbox_Sprechzeit.SelectedIndex = sprechzeit
        rb_Sprechzeit1.Checked = p_byte(P_SPRECHZEIT) = 0
        rb_Sprechzeit2.Checked = sprechzeit >= 0
        cbox_Sprechzeit.Enabled = rb_Sprechzeit2.Checked
        ' Inverse of cbox_APort_Schaltzeit_SelectedIndexChanged: 15 gives index 5 (5 s), 40 gives
        ' 40 \ 10 + 9 = 13 ("40 sec."); any other byte leaves the list unselected.
        Select Case p_byte(P_APORT)
            Case &HFF
                cbox_APort_Schaltzeit.SelectedIndex = 0
            Case 11 To 19
                cbox_APort_Schaltzeit.SelectedIndex = p_byte(P_APORT) - 10
            Case 10, 20, 30, 40, 50, 60, 70, 80, 90
                cbox_APort_Schaltzeit.SelectedIndex = p_byte(P_APORT) \ 10 + 9
        End Select

        ' Telefon Schnittstelle
        If p_bits(P_RUFE, 3, 4) >= 1 And p_bits(P_RUFE, 3, 4) <= 9 Then cbox_RufeUndZeit.SelectedIndex = p_bits(P_RUFE, 3, 4) - 1
        ' The ring count 1..9 in the low nibble becomes index 0..8 above, with 0 or 10..15
        ' selecting nothing; the high nibble (0..15) always fits the 16-entry list.
        cbox_RufeUndZeit2.SelectedIndex = p_bits(P_RUFE, 7, 4)
        rb_RufannahmeFunktion2.Checked = p_byte(P_RUFANNAHME) = 1
        rb_RufannahmeFunktion1.Checked = p_byte(P_RUFANNAHME) = 0
        rb_StatusEingangsPIN2.Checked = s.get_bit(0, P_STATUS, 3)
        rb_StatusEingangsPIN1.Checked = Not rb_StatusEingangsPIN2.Checked
        ' The PIN is a big-endian 16-bit value: bytes 18 and 52 give 18 * 256 + 52 = 4660; 0 is
        ' shown as an empty box, and an empty box is written back as 0.
        Dim pin As Integer = p_byte(P_PIN) * 256 + p_byte(P_PIN + 1)
        tb_TKI_PinCode.Text = If(pin = 0, "", CStr(pin))
        Dim mode() As RadioButton = {rb_ModeCTRL0, rb_ModeCTRL1, rb_ModeCTRL2, rb_ModeCTRL3, rb_ModeCTRL4, rb_ModeCTRL5, rb_ModeCTRL6}
        For i = 0 To 6
            ' Only set bits check a button; a cleared bit does not uncheck one.
            If s.get_bit(0, P_MODE, i) Then mode(i).Checked = True
        Next
        ' The 20 bits span the low nibble of byte 13 plus bytes 14 and 15.
        tb_SN20bit_Parallel.Text = p_bits(P_SN_ZIFFERN, 3, 20)
        rb_StatusTKI_KenntonSenden2.Checked = s.get_bit(0, P_STATUS, 4)
        rb_StatusTKI_KenntonSenden1.Checked = Not rb_StatusTKI_KenntonSenden2.Checked
        rb_StatusRuftonaustastung2.Checked = s.get_bit(0, P_STATUS, 5)
        rb_StatusRuftonaustastung1.Checked = Not rb_StatusRuftonaustastung2.Checked
        rb_ATIn_RuftonTOut2.Checked = p_byte(P_ATIN) = 1
        rb_ATIn_RuftonTOut1.Checked = p_byte(P_ATIN) = 0
        If p_byte(P_BELEGEN) < cbox_BelegenVerzoegerung.Items.Count Then cbox_BelegenVerzoegerung.SelectedIndex = p_byte(P_BELEGEN)

        ' Wahlspeicher
        comb_BlkNummer.SelectedIndex = p_byte(P_BLOCK)
        ' The owner's block offset is set before the rows' LoadBlockNumber calls, the same order
        ' comb_BlkNummer_SelectedIndexChanged keeps.
        myowner.blknrMinusBefehlsOffset = p_byte(P_BLOCK)
        For Each ds As ds_fbo1000 In mywahlspeicher
            ds.LoadBlockNumber()
        Next
        Dim akz() As RadioButton = {rb_WahlspeicherAKZ1, rb_WahlspeicherAKZ2, rb_WahlspeicherAKZ3, rb_WahlspeicherAKZ4, rb_WahlspeicherAKZ5, rb_WahlspeicherAKZ6, rb_WahlspeicherAKZ7}
        ' Mode n checks button n + 1; values of 7 or more check none.
        If p_byte(P_AKZ) < 7 Then akz(p_byte(P_AKZ)).Checked = True
        If p_byte(P_AKZ_NUMMER) < 100 Then cbox_WahlspeicherAKZ.SelectedIndex = p_byte(P_AKZ_NUMMER)
        ' Only the first office-code mode uses the two-digit number, so the list is usable only
        ' then.
        cbox_WahlspeicherAKZ.Enabled = rb_WahlspeicherAKZ1.Checked

        ' Sensor
        Dim sensor() As RadioButton = {Nothing, rb_SensorModeCTRL1, rb_SensorModeCTRL2, rb_SensorModeCTRL3, rb_SensorModeCTRL4}
        ' The array's Nothing at index 0 lets the index equal the bit number; bit 0 of the sensor
        ' byte is not read here.
        For i = 1 To 4
            If s.get_bit(0, P_SENSOR, i) Then sensor(i).Checked = True
        Next
        cbox_EPort_AS_Adresse.load_my_address(0, P_EPORT_AS, s)
        ' The stored slot is the index, so slot 0 selects the entry shown as 10.
        If p_byte(P_EPORT_WMEM) < cbox_EPort_WMEM_Nummer.Items.Count Then cbox_EPort_WMEM_Nummer.SelectedIndex = p_byte(P_EPORT_WMEM)

        ' Internrufe
        Dim intern() As RadioButton = {rb_StatusInternrufe1, rb_StatusInternrufe2, rb_StatusInternrufe3}
        ' Bits 7..6 = 3 leaves all three buttons unchecked.
        If p_bits(P_STATUS, 7, 2) < 3 Then intern(p_bits(P_STATUS, 7, 2)).Checked = True
        Dim sn() As seriennummer = {tb_InternSN1, tb_InternSN2, tb_InternSN3}
        Dim aktiv() As CheckBox = {cb_InternSN1, cb_InternSN2, cb_InternSN3}
        Dim bezeichnung() As TextBox = {tb_BezeichnungInternSN1, tb_BezeichnungInternSN2, tb_BezeichnungInternSN3}
        For i = 0 To 2
            ' Each serial number takes three bytes, at 22, 25 and 28, and bit 7 of its first byte
            ' is the active flag beside the 20 number bits.
            sn(i).load_my_address(0, P_INTERN_SN + 3 * i, s)
            aktiv(i).Checked = s.get_bit(0, P_INTERN_SN + 3 * i, 7)
            ' Names of the internal calls are kept on the owner, not in page 0.
            bezeichnung(i).Text = myowner.bezeichnungInternSN(i)
        Next
    End Sub

    ''' <summary>
    ''' Another type has another number of speed-dial records and pages: the default state of the
    ''' new type is loaded (written as "Grundzustand laden") and the window opened again.
    ''' </summary>
    Private Sub cbox_typ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_typ.SelectedIndexChanged
        ' Nothing happens with no selection, with the type already set, or while Load holds
        ' resistent.
        If cbox_typ.SelectedIndex < 0 Or cbox_typ.SelectedIndex = myowner.FboType Or myowner.o_stoarage.resistent Then Exit Sub
        myowner.FboType = cbox_typ.SelectedIndex
        ' As "Grundzustand laden" does, the pages are emptied before the files fill them again.
        For i = 0 To 4
            ' Pages 0..4 are emptied so that standard fills them for the new type from scratch;
            ' reload_window then rebuilds this dialog, whose row count depends on the type.
            myowner.o_stoarage.c_eepromvalues(i).Clear()
        Next
        myowner.standard()
        myowner.reload_window()
    End Sub

    Private Sub rb_ohm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_60ohm.CheckedChanged, rb_20ohm.CheckedChanged
        ' The guard skips a moment with neither button checked; when one is checked, the value is
        ' written from rb_60ohm's state, so repeated events write the same byte.
        If rb_60ohm.Checked Or rb_20ohm.Checked Then p_setzen(P_SCHLEIFE, If(rb_60ohm.Checked, 1, 0))
    End Sub

    Private Sub cb_StatusAufschaltton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_StatusAufschaltton.CheckedChanged
        p_bit(P_STATUS, 0, cb_StatusAufschaltton.Checked)
    End Sub

    Private Sub cb_StatusFehlerton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_StatusFehlerton.CheckedChanged
        p_bit(P_STATUS, 1, cb_StatusFehlerton.Checked)
    End Sub

    Private Sub rb_StatusTOE_Laenge1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_StatusTOE_Laenge1.CheckedChanged
        ' Only Laenge1's event is handled, and bit 2 always takes Laenge2's state.
        If rb_StatusTOE_Laenge1.Checked Or rb_StatusTOE_Laenge2.Checked Then p_bit(P_STATUS, 2, rb_StatusTOE_Laenge2.Checked)
    End Sub

    Private Sub rb_verbindungsAufbau_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_verbindungsAufbau1.CheckedChanged, rb_verbindungsAufbau2.CheckedChanged, rb_verbindungsAufbau3.CheckedChanged
        ' The number after the name prefix, minus one, is stored: rb_verbindungsAufbau3 writes 2;
        ' unchecked buttons write nothing.
        If sender.Checked Then p_setzen(P_PRIO, CInt(sender.Name.Substring("rb_verbindungsAufbau".Length)) - 1)
    End Sub

    Private Sub rb_Sprechzeit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_Sprechzeit1.CheckedChanged, rb_Sprechzeit2.CheckedChanged, cbox_Sprechzeit.SelectedIndexChanged
        cbox_Sprechzeit.Enabled = rb_Sprechzeit2.Checked
        If rb_Sprechzeit1.Checked Then
            p_setzen(P_SPRECHZEIT, 0)
        ElseIf rb_Sprechzeit2.Checked Then
            ' Choosing index 0 here raises this handler again for the list, which writes the same
            ' value before the write below.
            If cbox_Sprechzeit.SelectedIndex < 0 Then cbox_Sprechzeit.SelectedIndex = 0
            ' Index 10 gives 180 s, stored as 18.
            p_setzen(P_SPRECHZEIT, sprechzeiten(cbox_Sprechzeit.SelectedIndex) \ 10)
        End If
    End Sub

    Private Sub cbox_APort_Schaltzeit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_APort_Schaltzeit.SelectedIndexChanged
        ' Index 0 writes &HFF, index 5 writes 15, index 13 writes (13 - 9) * 10 = 40.
        Select Case cbox_APort_Schaltzeit.SelectedIndex
            Case 0
                p_setzen(P_APORT, &HFF)
            Case 1 To 9
                p_setzen(P_APORT, cbox_APort_Schaltzeit.SelectedIndex + 10)
            Case 10 To 18
                p_setzen(P_APORT, (cbox_APort_Schaltzeit.SelectedIndex - 9) * 10)
        End Select
    End Sub

    Private Sub cbox_RufeUndZeit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_RufeUndZeit.SelectedIndexChanged
        ' Index 0..8 is stored as 1..9 in the low nibble.
        If cbox_RufeUndZeit.SelectedIndex >= 0 Then p_bits_setzen(P_RUFE, 3, 4, cbox_RufeUndZeit.SelectedIndex + 1)
    End Sub

    Private Sub cbox_RufeUndZeit2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_RufeUndZeit2.SelectedIndexChanged
        If cbox_RufeUndZeit2.SelectedIndex >= 0 Then p_bits_setzen(P_RUFE, 7, 4, cbox_RufeUndZeit2.SelectedIndex)
    End Sub

    Private Sub rb_RufannahmeFunktion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_RufannahmeFunktion1.CheckedChanged, rb_RufannahmeFunktion2.CheckedChanged
        ' The value follows rb_RufannahmeFunktion2 whichever button raised the event; the sender
        ' check stops the unchecked one from writing.
        If sender.Checked Then p_setzen(P_RUFANNAHME, If(rb_RufannahmeFunktion2.Checked, 1, 0))
    End Sub

    Private Sub rb_StatusEingangsPIN1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_StatusEingangsPIN1.CheckedChanged
        ' Bit 3 follows rb_StatusEingangsPIN2, as on load.
        If rb_StatusEingangsPIN1.Checked Or rb_StatusEingangsPIN2.Checked Then p_bit(P_STATUS, 3, rb_StatusEingangsPIN2.Checked)
    End Sub

    Private Sub tb_TKI_PinCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_TKI_PinCode.TextChanged
        ' CInt raises an exception on non-numeric text; 4660 is split into 4660 \ 256 = 18 and
        ' 4660 Mod 256 = 52, and a value above 65535 overflows the high byte in p_setzen.
        Dim pin As Integer = If(tb_TKI_PinCode.Text = "", 0, CInt(tb_TKI_PinCode.Text))
        p_setzen(P_PIN, pin \ 256)
        p_setzen(P_PIN + 1, pin Mod 256)
    End Sub

    ''' <summary>
    ''' The buttons of the groups Wahlarten, Amtstyp and Verbindungsstart each stand for one bit of
    ''' the ModeCTRL byte: a change clears the bit of the button left and sets the new one.
    ''' </summary>
    Private Sub rb_ModeCTRL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_ModeCTRL0.CheckedChanged, rb_ModeCTRL1.CheckedChanged, rb_ModeCTRL2.CheckedChanged, rb_ModeCTRL3.CheckedChanged, rb_ModeCTRL4.CheckedChanged, rb_ModeCTRL5.CheckedChanged, rb_ModeCTRL6.CheckedChanged
        ' The unchecked button's event clears its bit and the checked one's sets its own, so each
        ' group keeps one set bit.
        p_bit(P_MODE, CInt(sender.Name.Substring("rb_ModeCTRL".Length)), sender.Checked)
    End Sub

    Private Sub tb_SN20bit_Parallel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_SN20bit_Parallel.TextChanged
        ' An empty box stores 0; the number fills the 20-bit field read on load.
        p_bits_setzen(P_SN_ZIFFERN, 3, 20, If(tb_SN20bit_Parallel.Text = "", 0, CInt(tb_SN20bit_Parallel.Text)))
    End Sub

    Private Sub rb_StatusTKI_KenntonSenden1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_StatusTKI_KenntonSenden1.CheckedChanged
        ' Bit 4 takes rb_StatusTKI_KenntonSenden2's state, like the other paired status bits.
        If rb_StatusTKI_KenntonSenden1.Checked Or rb_StatusTKI_KenntonSenden2.Checked Then p_bit(P_STATUS, 4, rb_StatusTKI_KenntonSenden2.Checked)
    End Sub

    Private Sub rb_StatusRuftonaustastung_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_StatusRuftonaustastung1.CheckedChanged, rb_StatusRuftonaustastung2.CheckedChanged
        ' Bit 5 is set when rb_StatusRuftonaustastung2 is checked.
        If sender.Checked Then p_bit(P_STATUS, 5, rb_StatusRuftonaustastung2.Checked)
    End Sub

    Private Sub rb_ATIn_RuftonTOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_ATIn_RuftonTOut1.CheckedChanged, rb_ATIn_RuftonTOut2.CheckedChanged
        ' 1 is stored for the 45 s timeout button, 0 otherwise.
        If sender.Checked Then p_setzen(P_ATIN, If(rb_ATIn_RuftonTOut2.Checked, 1, 0))
    End Sub

    Private Sub cbox_BelegenVerzoegerung_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_BelegenVerzoegerung.SelectedIndexChanged
        ' The index is the delay in seconds, 0..15.
        If cbox_BelegenVerzoegerung.SelectedIndex >= 0 Then p_setzen(P_BELEGEN, cbox_BelegenVerzoegerung.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The ASI that gets the digits in digit mode is the TCU (TcuDevice2) of the project whose serial
    ''' number the field "Geräte SN Ziffernmodus" holds; the button is usable while there is one.
    ''' </summary>
    Private Sub TabTelefonSchnittstelle_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabTelefonSchnittstelle.Enter
        ' The search starts from Nothing each time, so a device from an earlier visit is not kept;
        ' if several TcuDevice2 match, the last in geraeteliste wins.
        _asiDevice = Nothing
        If myowner.myprojekt IsNot Nothing Then
            For Each g As obdavio_device In myowner.myprojekt.geraeteliste
                ' The match uses the text box, not the stored bytes, so an edited serial number
                ' counts at once.
                If TypeOf g Is TcuDevice2 AndAlso CStr(g.serialnumber) = tb_SN20bit_Parallel.Text Then _asiDevice = g
            Next
        End If
        b_ASIProgrammieren.Enabled = _asiDevice IsNot Nothing
    End Sub

    ''' <summary>
    ''' Opens the dialog of that ASI, where its keys are programmed.
    ''' </summary>
    Private Sub b_ASIProgrammieren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_ASIProgrammieren.Click
        ' The search is repeated so a serial number typed since entering the tab is used.
        TabTelefonSchnittstelle_Enter(sender, e)
        If _asiDevice IsNot Nothing Then _asiDevice.display(myowner.myprojekt)
    End Sub

    Private Sub comb_BlkNummer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comb_BlkNummer.SelectedIndexChanged
        ' During Load the stored index is only shown; nothing is written back.
        If comb_BlkNummer.SelectedIndex < 0 Or myowner.o_stoarage.resistent Then Exit Sub
        myowner.blknrMinusBefehlsOffset = comb_BlkNummer.SelectedIndex
        ' Block offset and page byte are both updated before the rows reload their block numbers.
        p_setzen(P_BLOCK, comb_BlkNummer.SelectedIndex)
        For Each ds As ds_fbo1000 In mywahlspeicher
            ds.LoadBlockNumber()
        Next
    End Sub

    Private Sub rb_WahlspeicherAKZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_WahlspeicherAKZ1.CheckedChanged, rb_WahlspeicherAKZ2.CheckedChanged, rb_WahlspeicherAKZ3.CheckedChanged, rb_WahlspeicherAKZ4.CheckedChanged, rb_WahlspeicherAKZ5.CheckedChanged, rb_WahlspeicherAKZ6.CheckedChanged, rb_WahlspeicherAKZ7.CheckedChanged
        cbox_WahlspeicherAKZ.Enabled = rb_WahlspeicherAKZ1.Checked
        ' The number after the name prefix, minus one, is stored: rb_WahlspeicherAKZ1 writes 0.
        If sender.Checked Then p_setzen(P_AKZ, CInt(sender.Name.Substring("rb_WahlspeicherAKZ".Length)) - 1)
    End Sub

    Private Sub cbox_WahlspeicherAKZ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_WahlspeicherAKZ.SelectedIndexChanged
        ' The index is the office code stored, 0..99.
        If cbox_WahlspeicherAKZ.SelectedIndex >= 0 Then p_setzen(P_AKZ_NUMMER, cbox_WahlspeicherAKZ.SelectedIndex)
    End Sub

    Private Sub rb_SensorModeCTRL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_SensorModeCTRL1.CheckedChanged, rb_SensorModeCTRL2.CheckedChanged, rb_SensorModeCTRL3.CheckedChanged, rb_SensorModeCTRL4.CheckedChanged
        ' Sensor buttons 1..4 each own the bit of their number; unchecking clears it.
        p_bit(P_SENSOR, CInt(sender.Name.Substring("rb_SensorModeCTRL".Length)), sender.Checked)
    End Sub

    ''' <summary>
    ''' The list is an as_combobox: after load_my_address it writes the address itself.
    ''' </summary>
    Private Sub cbox_EPort_AS_Adresse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_EPort_AS_Adresse.SelectedIndexChanged
    End Sub

    Private Sub cbox_EPort_WMEM_Nummer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_EPort_WMEM_Nummer.SelectedIndexChanged
        ' The stored slot is the index, one less than 10 below the shown memory number.
        If cbox_EPort_WMEM_Nummer.SelectedIndex >= 0 Then p_setzen(P_EPORT_WMEM, cbox_EPort_WMEM_Nummer.SelectedIndex)
    End Sub

    Private Sub rb_StatusInternrufe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_StatusInternrufe1.CheckedChanged, rb_StatusInternrufe2.CheckedChanged, rb_StatusInternrufe3.CheckedChanged
        ' rb_StatusInternrufe1..3 store 0..2 in bits 7..6 of the status byte.
        If sender.Checked Then p_bits_setzen(P_STATUS, 7, 2, CInt(sender.Name.Substring("rb_StatusInternrufe".Length)) - 1)
    End Sub

    Private Sub cb_InternSN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_InternSN1.CheckedChanged, cb_InternSN2.CheckedChanged, cb_InternSN3.CheckedChanged
        ' cb_InternSN2, for example, sets bit 7 of byte 22 + 3 * 1 = 25.
        p_bit(P_INTERN_SN + 3 * (CInt(sender.Name.Substring("cb_InternSN".Length)) - 1), 7, sender.Checked)
    End Sub

    Private Sub tb_BezeichnungInternSN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_BezeichnungInternSN1.TextChanged, tb_BezeichnungInternSN2.TextChanged, tb_BezeichnungInternSN3.TextChanged
        ' The name suffix 1..3 picks entry 0..2 of the owner's bezeichnungInternSN.
        myowner.bezeichnungInternSN(CInt(sender.Name.Substring("tb_BezeichnungInternSN".Length)) - 1) = sender.Text
    End Sub
End Class
