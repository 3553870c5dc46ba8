' Edits the settings held in the owner's bit-addressed storage, myowner.o_stoarage, for a unit
' drawn as a six-key panel. On load, the form reads every field from storage into checkboxes,
' comboboxes and text fields. It also fills two tables of per-row controls: ir_controls for ten
' internal-call entries and stfkt_controls for ten control-function entries, each entry a 32-byte
' block whose segment and byte come from a hexadecimal address. After that, each change handler
' writes its control's value back to the same address it was read from, so the read in the Load
' handler and the write in the handler must stay in step. The two count comboboxes enable only the
' first N rows of each table, and the function comboboxes decide which of a row's two
' steuerfunktion controls are shown.
Partial Public Class dialog_cai2000
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the owner's is_visible flag when the form closes.
    ''' </summary>
    Private Sub dialog_cai2000_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Fills every control from myowner.o_stoarage. Assigning Checked or SelectedIndex raises the
    ''' change handlers below, so each assignment also writes the same value back to storage. The
    ''' row tables must therefore be filled before any assignment whose handler indexes them.
    ''' </summary>
    Protected Overridable Sub dialog_ecoos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cb_absender.Text = set_string(127, "Bei Internrufen wird Absender SNR in Steuerfunktionen mitgesendet")
        cb_etagen.Text = set_string(122, "Etagentüröffnerfunktion")
        cb_internruf.Text = set_string(125, "Automatische Gesprächsaufschaltung nach Internruf")
        cb_sprechrichtung.Text = set_string(123, "Sprechrichtungslenkung an Türstationen möglich")
        cb_sprechzeit.Text = set_string(126, "Spreichzeit unendlich / deaktiviert automatische Gesprächsabschaltung")
        cb_wechselsprechen.Text = set_string(124, "Wechselsprechen fest programmiert")
        cbox_as2ruf.Items(0) = set_string(117, "wie AS=0")
        L_parallel.Text = set_string(137, "Parallele Seriennummer:")
        label_rufton.Text = set_string(863, "Ruftonlautstärke:")
        Label1.Text = set_string(111, "Bezeichnung:")
        Label10.Text = set_string(114, "Subrufton 2")
        Label11.Text = set_string(115, "Subrufton 3")
        Label12.Text = set_string(116, "Subrufton 4")
        Label13.Text = set_string(869, "Etagenruf")
        Label2.Text = set_string(113, "Subrufton 1")
        Label3.Text = set_string(118, "AS <= Grenz-AS")
        Label4.Text = set_string(119, "AS > Grenz-AS")
        Label5.Text = set_string(56, "Internruf")
        Label6.Text = set_string(234, "Grenz-Video-AS:")
        Label7.Text = set_string(128, "Grenz-Rufton-AS")
        Label8.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Label9.Text = set_string(870, "Bemerkung :")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        TabAllgemein.Text = set_string(913, "")
        TabInternruf.Text = set_string(955, "")
        TabSteuerfunktion.Text = set_string(52, "")
        Label25.Text = set_string(956, "")
        Label16.Text = set_string(957, "")
        Label17.Text = set_string(14, "")
        Label24.Text = set_string(956, "")
        Label20.Text = set_string(161, "")
        Label19.Text = set_string(957, "")
        Label23.Text = set_string(364, "") & ":"
        Label18.Text = set_string(14, "")
        Label21.Text = set_string(964, "")
        Label22.Text = set_string(963, "")
        GroupBox1.Text = set_string(958, "")
        Label26.Text = set_string(961, "")
        Label27.Text = set_string(960, "")
        LedSerialCheckBox.Text = set_string(959, "")
        LedSerialLabel.Text = set_string(14, "")
        cb_etagenvideof_aktivieren.Text = set_string(1304, "Etagenvideofunktion aktivieren")
        gruppe_gfa.Text = set_string(1091, "Gruppennummer editieren")
        l_gruppe1.Text = set_string(782, "Gruppe I")
        l_gruppe2.Text = set_string(781, "Gruppe II")
        l_gruppe3.Text = set_string(780, "Gruppe III")

        Dim tmp_value As Short
        Dim tmp_value2 As Short
        Dim tmp_value3 As Short
        Dim save_status As Char
        save_status = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        ' Ruftöne initialisieren
        cbox_asruf.initsky()
        cbox_as2ruf.initsky()
        cbox_as2ruf.Items.Add(set_string(316, "wie AS<=Grenz-AS"))
        cbox_intruf.initsky()
        cbox_ertruf.initsky()
        cbox_subrufton1.initsky()
        cbox_subrufton2.initsky()
        cbox_subrufton3.initsky()
        cbox_subrufton4.initsky()


        cbox_grenzas.InitializeItems(0, 63, "", -1, False)
        ' Read as 8 bits but selected only when below 64, because the combobox holds items 0 to
        ' 63. A larger stored value leaves no selection, raises no handler and so is not
        ' rewritten.
        tmp_value2 = Bin2Dec(myowner.o_stoarage.get_bits(0, 22, 7, 8))
        If tmp_value2 < 64 Then cbox_grenzas.SelectedIndex = tmp_value2
        cbox_grenz_vas.InitializeItems(0, 63, "", -1, False)
        tmp_value3 = Bin2Dec(myowner.o_stoarage.get_bits(0, 2, 7, 8))
        If tmp_value3 < 64 Then cbox_grenz_vas.SelectedIndex = tmp_value3


        ' Allgemein
        cb_etagen.Checked = myowner.o_stoarage.get_bit(0, 15, 0)
        cb_sprechrichtung.Checked = myowner.o_stoarage.get_bit(0, 15, 2)
        cb_wechselsprechen.Checked = myowner.o_stoarage.get_bit(0, 15, 3)
        cb_internruf.Checked = myowner.o_stoarage.get_bit(0, 15, 4)
        cb_sprechzeit.Checked = myowner.o_stoarage.get_bit(0, 23, 0)
        cb_absender.Checked = myowner.o_stoarage.get_bit(0, 23, 1)
        ' Matches the rule in cb_wechselsprechen_CheckedChanged: the speech-direction option is
        ' shown only while alternating speech is on.
        cb_sprechrichtung.Visible = cb_wechselsprechen.Checked

        cbox_asruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 7, 4))
        ' A stored value of 15 is shown as entry 13, and cbox_as2ruf_SelectedIndexChanged writes
        ' entry 13 back as 15 ("1111"). Every other value selects the entry with the same number,
        ' e.g. stored 4 selects entry 4.
        tmp_value = Bin2Dec(myowner.o_stoarage.get_bits(0, 12, 7, 4))

        If tmp_value = 15 Then
            cbox_as2ruf.SelectedIndex = 13
        Else
            cbox_as2ruf.SelectedIndex = tmp_value
        End If

        cbox_subrufton1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 32, 7, 4))
        cbox_subrufton2.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 33, 7, 4))
        cbox_subrufton3.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 34, 7, 4))
        cbox_subrufton4.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 35, 7, 4))


        ' Rufton lautstärke
        TrackBar_rufton.Value = Math.Min(myowner.o_stoarage.get_byte(0, 20), 3)


        ' Parallele Seriennummer
        sn_parallel.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))

        gruppe_gfa.Visible = True
        cb_gruppe1.InitializeItems(0, 63, "", -1, False)
        cb_gruppe2.InitializeItems(0, 63, "", -1, False)
        cb_gruppe3.InitializeItems(0, 63, "", -1, False)
        ' Group numbers are whole bytes 59 to 61 of segment 0; stored values above 63 are shown as
        ' 63.
        cb_gruppe1.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 59), 63)
        cb_gruppe2.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 60), 63)
        cb_gruppe3.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 61), 63)

        Dim jj As Integer
        ' Ten internal-call rows. Row jj uses a 32-byte block starting at 577 + 32*(jj-1), with
        ' its serial number 26 bytes later at 603 + 32*(jj-1).
        For jj = 1 To 10
            Dim tmp_string As String
            Dim tmp_SN As seriennummer
            Dim seg, pos As Short
            Dim ir_taste As skyline_data_field

            ir_taste = TabInternruf.Controls("skyline_data_field" & jj)
            ' firstbyte is passed as a hex string, e.g. "241" for jj = 1.
            ir_taste.firstbyte = Hex(577 + (jj - 1) * 32)
            ir_taste.load(myowner)
            ' Column 0 holds the data field and column 1 the serial number;
            ' cb_anzahl_ir_SelectedIndexChanged enables them row by row.
            ir_controls(jj - 1, 0) = ir_taste

            tmp_SN = TabInternruf.Controls("Seriennummer" & jj)
            ' The three-digit hex string is split into a one-digit segment and a two-digit byte
            ' position. For jj = 1, 603 is "25B", giving segment 2 and position &H5B = 91; for jj
            ' = 10, 891 is "37B", giving segment 3 and position 123. This needs the address to
            ' stay between 256 and 4095 so that Hex returns exactly three digits.
            tmp_string = Hex(603 + 32 * (jj - 1))
            seg = CInt("&H" & tmp_string.Substring(0, 1))
            pos = CInt("&H" & tmp_string.Substring(1, 2))
            tmp_SN.load_my_address(seg, pos, myowner.o_stoarage)
            ir_controls(jj - 1, 1) = tmp_SN
        Next jj

        ' Set only after all ten ir_controls rows exist, because the change handler enables rows 0
        ' to 9 by index. Stored values above 10 are shown as 10.
        InternalCallCountComboBox.SelectedIndex = Math.Min(Bin2Dec(myowner.o_stoarage.get_bits(0, 53, 3, 4)), 10)

        ' Ten control-function rows, numbered 11 to 20 to match the control names. Row jj uses the
        ' block at 257 + 32*(jj-11), with its serial number at 283 + 32*(jj-11).
        For jj = 11 To 20
            Dim tmp_int As Short
            Dim tmp_string As String
            Dim pos As Short
            Dim seg As Short
            Dim tmp_SN As seriennummer
            Dim cb_funk As ComboBox
            Dim cb_eigeneSN As CheckBox
            Dim skyline_data_field1 As skyline_data_field

            skyline_data_field1 = TabSteuerfunktion.Controls("skyline_data_field" & jj)
            skyline_data_field1.firstbyte = Hex(257 + (jj - 11) * 32)
            skyline_data_field1.load(myowner)

            tmp_SN = TabSteuerfunktion.Controls("Seriennummer" & jj)
            tmp_string = Hex(283 + 32 * (jj - 11))
            seg = CInt("&H" & tmp_string.Substring(0, 1))
            pos = CInt("&H" & tmp_string.Substring(1, 2))
            tmp_SN.load_my_address(seg, pos, myowner.o_stoarage)
            cb_funk = TabSteuerfunktion.Controls("Funktion" & jj)
            cb_funk.Items.Clear()
            cb_funk.Items.Add(set_string(159, "Steuerfunktion senden"))
            cb_funk.Items.Add(set_string(968, "1. und 2. Steuerfunktion im Wechsel senden"))
            cb_funk.Items.Add(set_string(969, "Sensorfunktion"))


            ' The 2-bit function selector sits 27 bytes before the serial number, at the block's
            ' first byte. For jj = 11, 283 is "11B", so seg = 1 and pos = 27, and the selector is
            ' read at segment 1, byte 0.
            tmp_int = Bin2Dec(myowner.o_stoarage.get_bits(seg, pos - 27, 1, 2))
            ' & binds looser than -, so the Tag is the segment digit followed by the decimal byte,
            ' e.g. "10" for jj = 11 and "232" for jj = 20 (segment 2, byte 59 - 27).
            ' Funktion_SelectedIndexChanged reads the first character back as the segment, which
            ' works only while the segment is a single digit.
            cb_funk.Tag = seg & pos - 27
            ' stfkt_controls columns: 0 is the function combobox, 1 the data field, 2 the
            ' own-serial checkbox, 3 the serial number, and 4 and 5 the first and second
            ' steuerfunktion.
            stfkt_controls(jj - 11, 1) = skyline_data_field1
            stfkt_controls(jj - 11, 0) = cb_funk
            stfkt_controls(jj - 11, 3) = tmp_SN

            Dim st As steuerfunktion = TabSteuerfunktion.Controls("Steuerfunktion" & jj)

            ' The first steuerfunktion for row jj is named Steuerfunktion jj and reads 3 bytes
            ' after the serial number. The second is named Steuerfunktion jj+10 and reads 4 bytes
            ' after it.
            st.load_my_address(seg, pos + 3, myowner.o_stoarage)
            stfkt_controls(jj - 11, 4) = st
            st = TabSteuerfunktion.Controls("Steuerfunktion" & jj + 10)

            st.load_my_address(seg, pos + 4, myowner.o_stoarage)


            stfkt_controls(jj - 11, 5) = st

            cb_eigeneSN = TabSteuerfunktion.Controls("eigeneSN" & jj)
            ' Tag is the segment and then the byte of the serial number, e.g. "127" for jj = 11.
            ' eigeneSN_CheckedChanged writes bit 7 of that byte.
            cb_eigeneSN.Tag = CStr(seg) & CStr(pos)
            stfkt_controls(jj - 11, 2) = cb_eigeneSN
            cb_eigeneSN.Checked = myowner.o_stoarage.get_bit(seg, pos, 7)
            ' The 2-bit field can hold 3, but the combobox has only three entries, so a stored 3
            ' leaves no selection. This assignment comes after columns 4 and 5 are stored because
            ' its handler changes their visibility.
            If tmp_int < 3 Then
                cb_funk.SelectedIndex = tmp_int
            End If
        Next
        ' Set after the loop for the same reason as the internal-call count: its handler touches
        ' all six columns of rows 0 to 9. Values above 10 are shown as 10.
        FunctionCountComboBox.SelectedIndex = Math.Min(Bin2Dec(myowner.o_stoarage.get_bits(0, 53, 7, 4)), 10)
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)
        cb_etagenvideof_aktivieren.Checked = myowner.o_stoarage.get_bit(0, 15, 5)
        draw_cai2000()
        ' Puts back the Status saved before loading, so the writes echoed by the change handlers
        ' during loading leave it as it was.
        myowner.o_stoarage.Status = save_status
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")
        ' When no software version has been read, the hardware label is left empty.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub


    ''' <summary>
    ''' Sets the panel's size and background, then creates the six key buttons only while vmtasten
    ''' is empty, so repeated calls add no duplicates. Keys 1 to 4 sit in a row at y = 150 with x =
    ''' 40, 72, 104 and 136; keys 5 and 6 sit at y = 172 with x = 40 and 72.
    ''' </summary>
    Protected Overridable Sub draw_cai2000()
        Panel1.Height = 344
        Panel1.Width = 199
        Panel1.BackgroundImageLayout = ImageLayout.Zoom
        Panel1.BackgroundImage = My.Resources.cai2000
        Dim g As Graphics
        g = Panel1.CreateGraphics
        g.Dispose()
        If vmtasten.Count = 0 Then

            Dim cai2000taste As cai2000taste
            Dim ii As Short
            For ii = 0 To 3
                cai2000taste = New cai2000taste(ii + 1, 40 + ii * 32, 150, ScaleFactor, 0, Me)
                vmtasten.Add(cai2000taste)
            Next
            For ii = 0 To 1
                cai2000taste = New cai2000taste(ii + 5, 40 + ii * 32, 172, ScaleFactor, 0, Me)
                vmtasten.Add(cai2000taste)
            Next
        End If
    End Sub

    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        ' Each tone combobox writes its selected index as a 4-bit field at the same address the
        ' Load handler reads; this one uses byte 9.
        myowner.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Index 13 is stored as 15, the reverse of the mapping in the Load handler; every other index
    ''' is stored unchanged.
    ''' </summary>
    Protected Overridable Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        If cbox_as2ruf.SelectedIndex = 13 Then
            myowner.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If

    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Writes the parallel serial number as a 20-bit field. An empty box becomes "0" and is stored
    ''' as 0. Text that is not a whole number from 0 to 1048575, the largest 20-bit value, stays in
    ''' the box, and storage keeps its old value.
    ''' </summary>
    Private Sub sn_parallel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn_parallel.Leave
        If sn_parallel.Text = "" Then sn_parallel.Text = "0"
        Dim wert As Integer
        If Integer.TryParse(sn_parallel.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(wert), 20)
        End If
    End Sub

    ''' <summary>
    ''' Each speaker button plays the tone selected in its paired combobox.
    ''' </summary>
    Private Sub lautspr2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr2.Click
        cbox_as2ruf.play()
    End Sub

    Private Sub lautspr1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr1.Click
        cbox_asruf.play()
    End Sub

    Private Sub lautspr3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr3.Click
        cbox_intruf.play()
    End Sub

    Private Sub lautspr4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr4.Click
        cbox_ertruf.play()
    End Sub


    ''' <summary>
    ''' The name is taken on Leave rather than on each keystroke, then the main tree is refreshed so
    ''' it shows the new name.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub


    ''' <summary>
    ''' The remark is copied on every text change, with no tree refresh.
    ''' </summary>
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub lautspr5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr5.Click
        cbox_subrufton1.play()
    End Sub

    Private Sub lautspr6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr6.Click
        cbox_subrufton2.play()
    End Sub

    Private Sub lautspr7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr7.Click
        cbox_subrufton3.play()
    End Sub

    Private Sub lautspr8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr8.Click
        cbox_subrufton4.play()
    End Sub

    ''' <summary>
    ''' Sub-tones 1 to 4 use the consecutive bytes 32 to 35, each a 4-bit field at bit 7.
    ''' </summary>
    Private Sub cbox_subrufton1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_subrufton1.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 32, 7, Dec2Bin(cbox_subrufton1.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_subrufton2.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 33, 7, Dec2Bin(cbox_subrufton2.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_subrufton3.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 34, 7, Dec2Bin(cbox_subrufton3.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_subrufton4.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 35, 7, Dec2Bin(cbox_subrufton4.SelectedIndex), 4)
    End Sub

    Private Sub cb_etagen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_etagen.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 0, cb_etagen.Checked)
    End Sub

    Private Sub cb_sprechrichtung_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_sprechrichtung.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 2, cb_sprechrichtung.Checked)
    End Sub

    ''' <summary>
    ''' Turning alternating speech off hides the speech-direction option and unchecks it, which
    ''' through cb_sprechrichtung_CheckedChanged also clears bit 2. Turning it back on only shows
    ''' the option again, with its previous state.
    ''' </summary>
    Private Sub cb_wechselsprechen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_wechselsprechen.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 3, cb_wechselsprechen.Checked)
        cb_sprechrichtung.Visible = cb_wechselsprechen.Checked
        If cb_wechselsprechen.Checked = False Then
            cb_sprechrichtung.Checked = False
        End If

    End Sub

    Private Sub cb_internruf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_internruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 4, cb_internruf.Checked)
    End Sub

    Private Sub cb_sprechzeit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_sprechzeit.CheckedChanged
        myowner.o_stoarage.set_bit(0, 23, 0, cb_sprechzeit.Checked)
    End Sub

    Private Sub cb_absender_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_absender.CheckedChanged
        myowner.o_stoarage.set_bit(0, 23, 1, cb_absender.Checked)
    End Sub

    ''' <summary>
    ''' Stores the number parsed from the selected item's text, not the index, as 8 bits at byte 22
    ''' bit 7, where the Load handler reads it.
    ''' </summary>
    Private Sub cbox_grenzas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_grenzas.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 22, 7, Dec2Bin(CLng(cbox_grenzas.Text)), 8)
    End Sub

    Private Sub TrackBar_rufton_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_rufton.Scroll
        ' Stores the slider value as the whole byte 20; the Load handler shows stored values above
        ' 3 as 3.
        myowner.o_stoarage.set_byte(0, 20, CByte(TrackBar_rufton.Value), True)
    End Sub

    Private Sub cbox_grenz_vas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_grenz_vas.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 2, 7, Dec2Bin(CLng(cbox_grenz_vas.Text)), 8)
    End Sub

    ''' <summary>
    ''' Shared by the ten function comboboxes. The segment and byte come from the Tag set in the
    ''' Load handler. The row comes from the digits after the last lowercase "n" in the name, e.g.
    ''' "Funktion15" gives 15 and row 4. Index 0 shows only the first steuerfunktion, 1 shows both
    ''' and 2 hides both.
    ''' </summary>
    Protected Sub Funktion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Funktion20.SelectedIndexChanged, Funktion19.SelectedIndexChanged, _
   Funktion18.SelectedIndexChanged, Funktion17.SelectedIndexChanged, Funktion16.SelectedIndexChanged, Funktion15.SelectedIndexChanged, _
   Funktion14.SelectedIndexChanged, Funktion13.SelectedIndexChanged, Funktion12.SelectedIndexChanged, Funktion11.SelectedIndexChanged

        Dim cb_funktion As ComboBox
        Dim seg As Short
        Dim pos As Short
        Dim tmp As Short
        Dim index As Short
        cb_funktion = sender
        seg = CInt(cb_funktion.Tag.ToString.Substring(0, 1))
        pos = CInt(cb_funktion.Tag.ToString.Substring(1))
        myowner.o_stoarage.set_bits(seg, pos, 1, Dec2Bin(cb_funktion.SelectedIndex), 2)
        tmp = cb_funktion.Name.LastIndexOf("n") + 1
        index = CInt(cb_funktion.Name.Substring(tmp))
        Select Case cb_funktion.SelectedIndex
            Case 0
                stfkt_controls(index - 11, 4).Visible = True
                stfkt_controls(index - 11, 5).Visible = False
            Case 1
                stfkt_controls(index - 11, 4).Visible = True
                stfkt_controls(index - 11, 5).Visible = True
            Case 2
                stfkt_controls(index - 11, 4).Visible = False
                stfkt_controls(index - 11, 5).Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' The row comes from the digits after the last "N", e.g. "eigeneSN12" gives row 1. When
    ''' checked, the row's serial field is hidden, filled with the owner's own serial number and
    ''' stored. Unchecking only shows the field again and leaves its content. Either way, the flag
    ''' is written as bit 7 of the byte in the Tag.
    ''' </summary>
    Protected Sub eigeneSN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    eigeneSN20.CheckedChanged, eigeneSN19.CheckedChanged, _
   eigeneSN18.CheckedChanged, eigeneSN17.CheckedChanged, eigeneSN16.CheckedChanged, _
   eigeneSN15.CheckedChanged, eigeneSN14.CheckedChanged, eigeneSN13.CheckedChanged, eigeneSN12.CheckedChanged, eigeneSN11.CheckedChanged
        Dim eigeneSN As CheckBox
        Dim index As Short
        Dim seg As Short
        Dim pos As Short
        eigeneSN = sender
        index = CInt(eigeneSN.Name.ToString.Substring(eigeneSN.Name.ToString.LastIndexOf("N") + 1))
        stfkt_controls(index - 11, 3).Visible = Not eigeneSN.Checked
        If eigeneSN.Checked Then
            Dim tmp_SN As seriennummer
            tmp_SN = stfkt_controls(index - 11, 3)

            tmp_SN.Text = myowner.serialnumber
            tmp_SN.store()
        End If
        seg = CInt(eigeneSN.Tag.ToString.Substring(0, 1))
        pos = CInt(eigeneSN.Tag.ToString.Substring(1))
        myowner.o_stoarage.set_bit(seg, pos, 7, eigeneSN.Checked)


    End Sub

    ''' <summary>
    ''' Enables row i when the selected count is greater than i. For example, count 3 enables rows 0
    ''' to 2 and disables rows 3 to 9, and count 0 disables all of them. The count is stored as the
    ''' 4-bit field at byte 53 bit 7, in the same byte as the internal-call count at bit 3.
    ''' </summary>
    Protected Sub cb_anzahl_stfkt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FunctionCountComboBox.SelectedIndexChanged
        Dim i As Integer
        For i = 0 To 9
            Dim tmp_enable As Boolean
            tmp_enable = FunctionCountComboBox.SelectedIndex > i
            stfkt_controls(i, 0).Enabled = tmp_enable
            stfkt_controls(i, 1).Enabled = tmp_enable
            stfkt_controls(i, 2).Enabled = tmp_enable
            stfkt_controls(i, 3).Enabled = tmp_enable
            stfkt_controls(i, 4).Enabled = tmp_enable
            stfkt_controls(i, 5).Enabled = tmp_enable
        Next
        myowner.o_stoarage.set_bits(0, 53, 7, Dec2Bin(FunctionCountComboBox.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Uses the same scheme for the internal-call rows, storing the count as the 4-bit field at
    ''' byte 53 bit 3.
    ''' </summary>
    Protected Sub cb_anzahl_ir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternalCallCountComboBox.SelectedIndexChanged
        Dim i As Integer
        For i = 0 To 9
            Dim tmp_enable As Boolean
            tmp_enable = InternalCallCountComboBox.SelectedIndex > i
            ir_controls(i, 0).Enabled = tmp_enable
            ir_controls(i, 1).Enabled = tmp_enable

        Next
        myowner.o_stoarage.set_bits(0, 53, 3, Dec2Bin(InternalCallCountComboBox.SelectedIndex), 4)
    End Sub


    ''' <summary>
    ''' form_main.tastendialog keeps a second key dialog from opening. It is set before the dialog
    ''' is shown, without blocking and with this form as its owner.
    ''' </summary>
    Private Sub Fvm1000Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fvm1000Button.Click
        If form_main.tastendialog = False Then
            form_main.tastendialog = True
            Dim dialog_bildspeichertaste As New dialog_bildspeichertaste_neu(Fvm1000Button, myowner)
            dialog_bildspeichertaste.StartPosition = FormStartPosition.CenterScreen
            dialog_bildspeichertaste.Show(Me)
        End If
    End Sub

End Class
