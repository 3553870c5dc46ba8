''' <summary>
''' A settings dialog for one FilDevice: on Load it translates the captions, then fills every
''' control from the device's o_stoarage byte store and from its name, remark and version fields.
''' After that, each control's change or leave handler writes its value straight back to o_stoarage,
''' so there is no separate save step. The ringtone, speaker and blink controls carry their storage
''' address or partner control in Tag, which lets one shared handler serve a whole group. Closing
''' the form clears the owner's is_visible flag.
''' </summary>
Public Class dialog_fil
    ''' <summary>
    ''' Must be assigned before the form is shown, because Load and every handler dereference it
    ''' without a check.
    ''' </summary>
    Public myowner As FilDevice

    Private Sub dialog_fil_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The owner's flag is cleared on every close, whatever the reason for closing.
        myowner.is_visible = False
    End Sub
    ''' <summary>
    ''' Holds the eight ringtone combos so the profile handler can rebuild them all in one loop; its
    ''' items are cast to rufton_cb there.
    ''' </summary>
    Private my_ringtone_boxes As New Collection
    Private Sub dialog_fil_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Uebersetzung
        L_ParalleleSN1.Text = set_string(784, "Parallele Seriennummer 1: ")
        l_Bezeichnung.Text = set_string(111, "Bezeichnung:")
        l_Bemerkung.Text = set_string(870, "Bemerkung :")
        L_ParalleleSN2.Text = set_string(785, "Parallele Seriennummer 2: ")
        l_GrenzRuftonAS.Text = set_string(128, "Grenz-Rufton-AS")
        l_ruftonlautstaerke.Text = set_string(863, "Ruftonlautstärke:")
        l_gespraech.Text = set_string(864, "Gesprächslautstärke:")
        gruppe_gfa.Text = set_string(1282, "Gruppennummer editieren")
        l_gruppe1.Text = set_string(782, "Gruppe I")
        l_gruppe2.Text = set_string(781, "Gruppe II")
        l_gruppe3.Text = set_string(780, "Gruppe III")
        cb_prog_ir.Text = set_string(1283, "Programmierung mit IR-Fernbedienung")
        cb_bedien_ir.Text = set_string(1284, "Bedienung mit IR-Fernbedienung")
        cb_leuchtbalken.Text = set_string(1285, "Leuchtbalken aktivieren")
        cb_gfa.Text = set_string(650, "GFA Funktionen")
        cb_durchsage_n_ir.Text = set_string(1095, "Freigabe Durchsage nach Internruf")
        cb_tastensperre.Text = set_string(1286, "Tastensperre")
        cb_mastercode.Text = set_string(1287, "Kein Mastercode für IR-Fernbedienung")
        l_mastercode.Text = set_string(747, "Mastercode:")
        l_Klangprofil.Text = set_string(1288, "Klangprofil:")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        Label_asklein.Text = set_string(118, "AS <= Grenz-AS")
        Label_asgroß.Text = set_string(119, "AS > Grenz-AS")
        Label_internruf.Text = set_string(56, "Internruf")
        Label_etagenruf.Text = set_string(58, "Etagenruf")
        Label_sub1.Text = set_string(113, "Subrufton 1")
        Label_sub2.Text = set_string(114, "Subrufton 2")
        Label_sub3.Text = set_string(115, "Subrufton 3")
        Label_sub4.Text = set_string(116, "Subrufton 4")
        l_GFA.Text = set_string(1289, "GFA")
        l_rufton.Text = set_string(1290, "Rufton")
        l_Blinkfrequenz.Text = set_string(1291, "Blinksequenz")
        l_Dauer.Text = set_string(1292, "Dauer")
        tp_Allgemein.Text = set_string(913, "Allgemein")
        tp_Ruftoene.Text = set_string(1293, "Ruftöne/ Optische Rufanzeige")
        'Initialisieren der Controls mit Werten aus Datenspeicher
        Dim prev_status As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        'Tab "allgemein"
        sn_parallel_1.load_my_address(0, 3, myowner.o_stoarage)
        sn_parallel_2.load_my_address(0, 9, myowner.o_stoarage)
        ' The master code is kept as three bytes at addresses 24 to 26 and shown as one hex string
        ' built from them; tb_mastercode_Leave splits it the same way.
        tb_mastercode.Text = myowner.o_stoarage.get_byte_hex(0, 24) + myowner.o_stoarage.get_byte_hex(0, 25) + myowner.o_stoarage.get_byte_hex(0, 26)
        cb_gruppe1.InitializeItems(0, 63, "", -1, False)
        ' Stored bytes are clamped to the 64 list entries, so a stored 200 selects index 63 rather
        ' than throwing.
        cb_gruppe1.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 32), 63)
        cb_gruppe2.InitializeItems(0, 63, "", -1, False)
        cb_gruppe2.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 33), 63)
        cb_gruppe3.InitializeItems(0, 63, "", -1, False)
        cb_gruppe3.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 34), 63)
        ' The track bars accept 0 to 7, so a larger stored value is shown as 7.
        TrackBar_rufton.Value = Math.Min(myowner.o_stoarage.get_byte(0, 20), 7)
        TrackBar_gespraech.Value = Math.Min(myowner.o_stoarage.get_byte(0, 21), 7)
        cbox_grenzas.InitializeItems(0, 63, "", -1, False)
        cbox_grenzas.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 22), 63)

        ' The two IR options are stored inverted: a cleared bit 6 or 7 in byte 15 means the box is
        ' checked.
        cb_prog_ir.Checked = Not myowner.o_stoarage.get_bit(0, 15, 6)
        cb_bedien_ir.Checked = Not myowner.o_stoarage.get_bit(0, 15, 7)
        cb_gfa.Checked = myowner.o_stoarage.get_bit(0, 15, 2)
        gruppe_gfa.Visible = cb_gfa.Checked
        cb_tastensperre.Checked = myowner.o_stoarage.get_bit(0, 15, 3)
        cb_mastercode.Checked = myowner.o_stoarage.get_bit(0, 15, 4)
        ' The master code field is hidden when the "no master code" bit is set;
        ' cb_mastercode_CheckedChanged keeps this rule when the box is toggled.
        l_mastercode.Visible = Not cb_mastercode.Checked
        tb_mastercode.Visible = Not cb_mastercode.Checked
        cb_leuchtbalken.Checked = myowner.o_stoarage.get_bit(0, 15, 0)
        cb_durchsage_n_ir.Checked = myowner.o_stoarage.get_bit(0, 15, 1)
        'Konstruktion der Rufton-Control_Array
        my_ringtone_boxes.Add(cbox_as2ruf)
        my_ringtone_boxes.Add(cbox_asruf)
        my_ringtone_boxes.Add(cbox_ertruf)
        my_ringtone_boxes.Add(cbox_intruf)
        my_ringtone_boxes.Add(cbox_subrufton1)
        my_ringtone_boxes.Add(cbox_subrufton2)
        my_ringtone_boxes.Add(cbox_subrufton3)
        my_ringtone_boxes.Add(cbox_subrufton4)

        ' Each speaker panel points to the combo whose tone it plays; lautspr_Click reads this
        ' Tag.
        lautspr1.Tag = cbox_asruf
        lautspr2.Tag = cbox_as2ruf
        lautspr3.Tag = cbox_intruf
        lautspr4.Tag = cbox_ertruf
        lautspr5.Tag = cbox_subrufton1
        lautspr6.Tag = cbox_subrufton2
        lautspr7.Tag = cbox_subrufton3
        lautspr8.Tag = cbox_subrufton4

        ' These Tags are the storage addresses of each combo's 4-bit ringtone field. They must be
        ' set before the profile index below, because that assignment can fire the profile
        ' handler, which reads them.
        cbox_as2ruf.Tag = 12
        cbox_asruf.Tag = 3
        cbox_intruf.Tag = 6
        cbox_ertruf.Tag = 9
        cbox_subrufton1.Tag = 16
        cbox_subrufton2.Tag = 17
        cbox_subrufton3.Tag = 18
        cbox_subrufton4.Tag = 19
        'Initialisierung der Klangprofile/ Ruftoene
        comb_ringtone_profile.SelectedIndex = Math.Min(Bin2Dec(myowner.o_stoarage.get_bits(0, 14, 1, 2)), 2)
        ' Mode and duration boxes alternate addresses: each mode sits at an even address from 48
        ' to 64, and its duration at the next odd one.
        init_blinkmodus_cbox(cb_blinkmode_as, 48)
        init_blinkmodus_cbox(cb_blinkmode_internruf, 50)
        init_blinkmodus_cbox(cb_blinkmode_etagenruf, 52)
        init_blinkmodus_cbox(cb_blinkmode_as2, 54)
        init_blinkmodus_cbox(cb_blinkmode_sub1, 56)
        init_blinkmodus_cbox(cb_blinkmode_sub2, 58)
        init_blinkmodus_cbox(cb_blinkmode_sub3, 60)
        init_blinkmodus_cbox(cb_blinkmode_sub4, 62)
        init_blinkmodus_cbox(cb_blinkmode_gfa, 64)

        init_blinktime_cbox(cb_blinkdauer_as, 49)
        init_blinktime_cbox(cb_blinkdauer_internruf, 51)
        init_blinktime_cbox(cb_blinkdauer_etagenruf, 53)
        init_blinktime_cbox(cb_blinkdauer_as2, 55)
        init_blinktime_cbox(cb_blinkdauer_sub1, 57)
        init_blinktime_cbox(cb_blinkdauer_sub2, 59)
        init_blinktime_cbox(cb_blinkdauer_sub3, 61)
        init_blinktime_cbox(cb_blinkdauer_sub4, 63)
        init_blinktime_cbox(cb_blinkdauer_gfa, 65)
        myowner.o_stoarage.Status = prev_status
        myowner.o_stoarage.resistent = False
        ' Runs after the status is restored, so the tree shows the device as it was before the
        ' dialog filled its controls.
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        'Init version
        gb_version.Text = set_string(4, "Version")
        ' An empty software version leads to a "not read" caption and a blank hardware caption,
        ' rather than "Software: " with nothing after it.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " + myowner.sw_version
            l_hardware.Text = "Hardware: " + myowner.hw_version
        End If
    End Sub

    'private Subs und Funktionen
    Private Sub sn_parallel_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If sn_parallel_1.Text = "" Then
            sn_parallel_1.Text = "0"
        End If
        myowner.o_stoarage.set_bits(0, 16, 3, Dec2Bin(sn_parallel_1.Text), 20)
    End Sub
    Private Sub sn_parallel_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If sn_parallel_2.Text = "" Then
            sn_parallel_2.Text = "0"
        End If
        myowner.o_stoarage.set_bits(0, 19, 3, Dec2Bin(sn_parallel_2.Text), 20)
    End Sub
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The name is written only when focus leaves the box, and the tree is refreshed because it
        ' shows this name.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub
    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Unlike the name, the remark is copied on every keystroke and needs no tree refresh.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub
    Private Sub cb_gruppe1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gruppe1.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 32, cb_gruppe1.SelectedIndex, True)
    End Sub

    Private Sub tb_mastercode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_mastercode.Leave
        ' The entry is left-padded to six hex digits, and any extra digits are cut from the left:
        ' "1A2" becomes "0001A2" and "1234567" becomes "234567".
        tb_mastercode.Text = Modul_OBDAVIO.Right("000000" + tb_mastercode.Text, 6)
        Dim parsed As Integer
        ' If the text is not valid hex, the box is reset to the three stored bytes and nothing is
        ' written.
        If Not Integer.TryParse(tb_mastercode.Text, System.Globalization.NumberStyles.AllowHexSpecifier, Nothing, parsed) Then
            tb_mastercode.Text = myowner.o_stoarage.get_byte_hex(0, 24) + myowner.o_stoarage.get_byte_hex(0, 25) + myowner.o_stoarage.get_byte_hex(0, 26)
            Exit Sub
        End If
        ' Each pair of digits becomes one byte: "0001A2" gives 0x00, 0x01 and 0xA2 for addresses
        ' 24, 25 and 26.
        Dim first As Byte = CInt("&h" + tb_mastercode.Text.Substring(0, 2))
        Dim second As Byte = CInt("&h" + tb_mastercode.Text.Substring(2, 2))
        Dim third As Byte = CInt("&h" + tb_mastercode.Text.Substring(4, 2))
        myowner.o_stoarage.set_byte(0, 24, first, True)
        myowner.o_stoarage.set_byte(0, 25, second, True)
        myowner.o_stoarage.set_byte(0, 26, third, True)
    End Sub

    Private Sub cb_gruppe2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gruppe2.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 33, cb_gruppe2.SelectedIndex, True)
    End Sub

    Private Sub cb_gruppe3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gruppe3.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 34, cb_gruppe3.SelectedIndex, True)
    End Sub
    Private Sub TrackBar_rufton_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_rufton.Scroll
        myowner.o_stoarage.set_byte(0, 20, TrackBar_rufton.Value, True)
    End Sub

    Private Sub TrackBar_gespraech_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_gespraech.Scroll
        myowner.o_stoarage.set_byte(0, 21, TrackBar_gespraech.Value, True)
    End Sub

    Private Sub cbox_grenzas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_grenzas.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 22, cbox_grenzas.SelectedIndex, True)
    End Sub

    Private Sub cb_prog_ir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_prog_ir.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 6, Not cb_prog_ir.Checked)
    End Sub

    Private Sub cb_bedien_ir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_bedien_ir.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 7, Not cb_bedien_ir.Checked)
    End Sub

    Private Sub comb_ringtone_profile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_ringtone_profile.SelectedIndexChanged
        ' Writes the profile index to byte 14, then rebuilds the item list of all eight ringtone
        ' combos to match that profile.
        myowner.o_stoarage.set_byte(0, 14, comb_ringtone_profile.SelectedIndex, True)
        For Each ringtone_box As rufton_cb In my_ringtone_boxes
            Select Case (comb_ringtone_profile.SelectedIndex)
                Case 0
                    ringtone_box.init()
                Case 1
                    ringtone_box.initish3030()
                Case 2
                    ringtone_box.initsky()
            End Select
            ' A stored index past the end of the new list throws when it is assigned; the empty
            ' Catch leaves that combo with no valid selection, and the loop goes on to the next
            ' one.
            Try
                ' Only the as2ruf combo gets an extra last entry, "wie AS=0";
                ' cbox_ruf_SelectedIndexChanged maps that entry to the value 15.
                If ringtone_box.Name.Contains("cbox_as2ruf") Then
                    ringtone_box.Items.Add(set_string(117, "wie AS=0"))
                End If
                ' A stored value of 15 in the as2ruf field selects the extra last entry; any other
                ' value is used as the list index.
                If ringtone_box.Name.Contains("cbox_as2ruf") And Bin2Dec(myowner.o_stoarage.get_bits(0, ringtone_box.Tag, 7, 4)) = 15 Then
                    ringtone_box.SelectedIndex = ringtone_box.Items.Count - 1
                Else
                    ringtone_box.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, ringtone_box.Tag, 7, 4))
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub lautspr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr8.Click, lautspr7.Click, lautspr6.Click, lautspr5.Click, lautspr4.Click, lautspr3.Click, lautspr2.Click, lautspr1.Click
        ' The sender must be one of the lautspr panels, whose Tag was set to a rufton_cb in Load.
        Dim pan As Panel = sender
        Dim my_rufton_cb As rufton_cb = pan.Tag
        my_rufton_cb.play()
    End Sub

    Private Sub cbox_ruf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged, cbox_asruf.SelectedIndexChanged, cbox_intruf.SelectedIndexChanged, cbox_ertruf.SelectedIndexChanged, cbox_subrufton1.SelectedIndexChanged, cbox_subrufton2.SelectedIndexChanged, cbox_subrufton3.SelectedIndexChanged, cbox_subrufton4.SelectedIndexChanged
        Dim rufton_cb As rufton_cb = sender
        ' For as2ruf, picking the extra last entry stores the fixed pattern "1111", which is 15,
        ' not the entry's index. Every other selection stores its own index in the 4-bit field at
        ' the combo's Tag address.
        If rufton_cb.Name.Contains("cbox_as2ruf") And rufton_cb.SelectedIndex = rufton_cb.Items.Count - 1 Then
            myowner.o_stoarage.set_bits(0, rufton_cb.Tag, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, rufton_cb.Tag, 7, Dec2Bin(rufton_cb.SelectedIndex), 4)
        End If

    End Sub

    Private Sub cb_leuchtbalken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_leuchtbalken.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 0, cb_leuchtbalken.Checked)
    End Sub

    Private Sub cb_gfa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gfa.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 2, cb_gfa.Checked)
        ' The group number box is shown only while the GFA option is on, as it was in Load.
        gruppe_gfa.Visible = cb_gfa.Checked
    End Sub

    Private Sub cb_durchsage_n_ir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_durchsage_n_ir.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 1, cb_durchsage_n_ir.Checked)
    End Sub

    Private Sub cb_tastensperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_tastensperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 3, cb_tastensperre.Checked)
    End Sub

    Private Sub cb_mastercode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_mastercode.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 4, cb_mastercode.Checked)
        l_mastercode.Visible = Not cb_mastercode.Checked
        tb_mastercode.Visible = Not cb_mastercode.Checked
    End Sub
    ''' <summary>
    ''' Tag holds the storage address so cb_blink_SelectedIndexChanged knows where to write. The
    ''' list has five entries, with "fast" at both index 1 and index 3. The 3-bit stored value is
    ''' clamped to 4, so values 5 to 7 select "interrupt".
    ''' </summary>
    Private Sub init_blinkmodus_cbox(ByVal thiscbox As ComboBox, ByVal address As Short)
        thiscbox.Tag = address
        thiscbox.Items.Add("off")
        thiscbox.Items.Add("fast")
        thiscbox.Items.Add("slow")
        thiscbox.Items.Add("fast")
        thiscbox.Items.Add("interrupt")
        thiscbox.SelectedIndex = Math.Min(Bin2Dec(myowner.o_stoarage.get_bits(0, address, 2, 3)), 4)
    End Sub

    ''' <summary>
    ''' Index 0 is the door access time label with its colon trimmed. Index i from 1 to 255 means i
    ''' half-seconds: for i = 125, min = 125 \ 120 = 1 and sek = 62.5 Mod 60 = 2.5, giving "1 min.,
    ''' 2,5 sec.". The dot is replaced by a comma for the decimal separator.
    ''' </summary>
    Private Sub init_blinktime_cbox(ByVal thiscbox As ComboBox, ByVal address As Short)
        thiscbox.Tag = address
        thiscbox.Items.Add(set_string(190, "door access time").Trim(":"c))
        For i As Short = 1 To 255 Step 1
            Dim min As Short = (i \ 120)
            Dim sek As Single = ((i / 2) Mod 60)
            If min = 0 Then
                thiscbox.Items.Add(sek.ToString().Replace(".", ",") + " sec.")
            Else
                thiscbox.Items.Add(CStr(CInt(min)) & " min., " & sek.ToString().Replace(".", ",") & " sec.")
            End If
        Next
        ' The list has exactly 256 entries, so any stored byte from 0 to 255 maps directly to an
        ' index without clamping.
        thiscbox.SelectedIndex = myowner.o_stoarage.get_byte(0, address)
    End Sub

    Private Sub cb_blink_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cb_blinkdauer_as2.SelectedIndexChanged, _
        cb_blinkdauer_as.SelectedIndexChanged, _
        cb_blinkdauer_etagenruf.SelectedIndexChanged, _
        cb_blinkdauer_internruf.SelectedIndexChanged, _
        cb_blinkdauer_sub1.SelectedIndexChanged, _
        cb_blinkdauer_sub2.SelectedIndexChanged, _
        cb_blinkdauer_sub3.SelectedIndexChanged, _
        cb_blinkdauer_sub4.SelectedIndexChanged, _
        cb_blinkmode_as2.SelectedIndexChanged, _
        cb_blinkmode_as.SelectedIndexChanged, _
        cb_blinkmode_etagenruf.SelectedIndexChanged, _
        cb_blinkmode_internruf.SelectedIndexChanged, _
        cb_blinkmode_sub1.SelectedIndexChanged, _
        cb_blinkmode_sub2.SelectedIndexChanged, _
        cb_blinkmode_sub3.SelectedIndexChanged, _
        cb_blinkmode_sub4.SelectedIndexChanged, _
        cb_blinkdauer_gfa.SelectedIndexChanged, _
        cb_blinkmode_gfa.SelectedIndexChanged
        ' Shared by both blink groups: the selected index is written as a whole byte to the
        ' address kept in the sender's Tag.
        Dim cbox As ComboBox = sender
        myowner.o_stoarage.set_byte(0, cbox.Tag, cbox.SelectedIndex, True)
    End Sub
End Class
