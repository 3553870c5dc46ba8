Imports System.Resources
Public Class dialog_tklw
    ''' <summary>
    ''' Owning TKLW whose storage, names and versions this dialog reads and writes; it must be set
    ''' before the form loads, since Load and every handler dereference it.
    ''' </summary>
    Public myowner As TKLW
    ''' <summary>
    ''' Filled in Load with the eight ringtone combos; the profile handler walks it in this
    ''' insertion order to rebuild each list.
    ''' </summary>
    Dim my_ringtone_boxes As New Collection
    Private Sub dialog_tklw_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub dialog_tklw_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        L_ParalleleSN1.Text = set_string(784, "Parallele Seriennummer 1: ")
        l_Bezeichnung.Text = set_string(111, "Bezeichnung:")
        l_Bemerkung.Text = set_string(870, "Bemerkung :")
        L_ParalleleSN2.Text = set_string(785, "Parallele Seriennummer 2: ")
        l_GrenzRuftonAS.Text = set_string(128, "Grenz-Rufton-AS")
        l_ruftonlautstaerke.Text = set_string(863, "Ruftonlautstärke:")
        l_gespraech.Text = set_string(864, "Gesprächslautstärke:")
        cb_durchsage_n_ir.Text = set_string(1095, "Freigabe Durchsage nach Internruf")
        cb_sync.Text = set_string(1320, "mit TKISV synchronisieren")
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
        l_rufton.Text = set_string(1290, "Rufton")
        l_typ.Text = set_string(896, "Type:")

        'Lesen der Einstellungdaten
        Dim saved_status As Char = myowner.o_stoarage.Status
        ' The storage status is saved and resistent is held True while the controls are filled,
        ' because setting their values fires the change handlers below, which write back into
        ' storage; both are restored after the profile is set.
        myowner.o_stoarage.resistent = True
        sn_parallel_1.load_my_address(0, 3, myowner.o_stoarage)
        sn_parallel_2.load_my_address(0, 9, myowner.o_stoarage)
        ' Stored volumes are capped at 7 before reaching the track bar, so a stored byte of 12
        ' shows as 7.
        TrackBar_rufton.Value = Math.Min(CInt(myowner.o_stoarage.get_byte(0, 20)), 7)
        TrackBar_gespraech.Value = Math.Min(CInt(myowner.o_stoarage.get_byte(0, 21)), 7)
        ' The border list holds 0 to 63, so the selected index equals the stored value; a stored
        ' 80 is capped to index 63.
        cbox_grenzas.InitializeItems(0, 63, "", -1, False)
        cbox_grenzas.SelectedIndex = Math.Min(CInt(myowner.o_stoarage.get_byte(0, 22)), 63)
        cb_sync.Checked = myowner.o_stoarage.get_bit(0, 13, 0)
        cb_durchsage_n_ir.Checked = myowner.o_stoarage.get_bit(0, 15, 1)

        ' Only boxes added here are refreshed when the ringtone profile changes.
        my_ringtone_boxes.Add(cbox_as2ruf)
        my_ringtone_boxes.Add(cbox_asruf)
        my_ringtone_boxes.Add(cbox_ertruf)
        my_ringtone_boxes.Add(cbox_intruf)
        my_ringtone_boxes.Add(cbox_subrufton1)
        my_ringtone_boxes.Add(cbox_subrufton2)
        my_ringtone_boxes.Add(cbox_subrufton3)
        my_ringtone_boxes.Add(cbox_subrufton4)

        ' Each speaker panel carries the combo it plays, read back in lautspr_Click.
        lautspr1.Tag = cbox_asruf
        lautspr2.Tag = cbox_as2ruf
        lautspr3.Tag = cbox_intruf
        lautspr4.Tag = cbox_ertruf
        lautspr5.Tag = cbox_subrufton1
        lautspr6.Tag = cbox_subrufton2
        lautspr7.Tag = cbox_subrufton3
        lautspr8.Tag = cbox_subrufton4


        ' Each combo's Tag is the byte address in storage whose 4-bit field at bit 7 holds that
        ' call type's ringtone number, used both when selecting and when writing.
        cbox_as2ruf.Tag = 12
        cbox_asruf.Tag = 3
        cbox_intruf.Tag = 6
        cbox_ertruf.Tag = 9
        cbox_subrufton1.Tag = 16
        cbox_subrufton2.Tag = 17
        cbox_subrufton3.Tag = 18
        cbox_subrufton4.Tag = 19
        ' The profile comes from a 2-bit field at byte 14, bit 1, capped at 2, so a value of 3
        ' selects index 2; this assignment fires comb_ringtone_profile_SelectedIndexChanged, which
        ' fills the ringtone boxes, so the box and tag setup above has to come first.
        comb_ringtone_profile.SelectedIndex = Math.Min(Bin2Dec(myowner.o_stoarage.get_bits(0, 14, 1, 2)), 2)
        myowner.o_stoarage.Status = saved_status
        myowner.o_stoarage.resistent = False

        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")
        ' If no software version is known, the software label shows the not-read text and the
        ' hardware label stays blank.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
        ' The name is kept with a trailing colon, so "TKLW 1:" splits to "TKLW 1" for the list;
        ' cbox_tklw_name_SelectedIndexChanged adds the colon back.
        cbox_tklw_name.SelectedItem = myowner.s_name.Split(":"c)(0)
    End Sub


    Private Sub sn_parallel_Leave(ByVal sender As Object, e As EventArgs)
        ' Empty text becomes "0" so CInt does not fail; the number is then written as a 20-bit
        ' field at byte 16, bit 3.
        If sn_parallel_1.Text = "" Then sn_parallel_1.Text = "0"
        myowner.o_stoarage.set_bits(0, 16, 3, Dec2Bin(CInt(sn_parallel_1.Text)), 20)
    End Sub
    Private Sub sn_parallel_2_Leave(ByVal sender As Object, e As EventArgs)
        ' Same as the first serial number, but written at byte 19.
        If sn_parallel_2.Text = "" Then sn_parallel_2.Text = "0"
        myowner.o_stoarage.set_bits(0, 19, 3, Dec2Bin(CInt(sn_parallel_2.Text)), 20)
    End Sub
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tb_bezeichnung.Leave
        ' Leaving the field stores the text and redraws the tree, whereas the remark below is
        ' stored on every keystroke without a redraw.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub
    Private Sub TrackBar_rufton_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar_rufton.Scroll
        myowner.o_stoarage.set_byte(0, 20, CByte(TrackBar_rufton.Value), True)
    End Sub

    Private Sub TrackBar_gespraech_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar_gespraech.Scroll
        myowner.o_stoarage.set_byte(0, 21, CByte(TrackBar_gespraech.Value), True)
    End Sub

    Private Sub cbox_grenzas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbox_grenzas.SelectedIndexChanged
        ' The selected index is stored directly as the border value, 0 to 63.
        myowner.o_stoarage.set_byte(0, 22, CByte(cbox_grenzas.SelectedIndex), True)
    End Sub

    Private Sub comb_ringtone_profile_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comb_ringtone_profile.SelectedIndexChanged
        ' The whole of byte 14 is written with the index, although Load reads only the 2-bit
        ' field.
        myowner.o_stoarage.set_byte(0, 14, CByte(comb_ringtone_profile.SelectedIndex), True)
        ' Every box gets a fresh item list for the chosen profile: index 0 and 1 call set_obdavio,
        ' then init or initish3030; index 2 calls set_belsavex(True) and then init.
        For Each box_item As Object In my_ringtone_boxes
            Dim ringtone_box As rufton_cb = DirectCast(box_item, rufton_cb)
            Select Case comb_ringtone_profile.SelectedIndex
                Case 0 'TKISA
                    ringtone_box.set_obdavio()
                    ringtone_box.init()
                Case 1 'ISH3030
                    ringtone_box.set_obdavio()
                    ringtone_box.initish3030()
                Case 2 'TKISV
                    ringtone_box.set_belsavex(True)
                    ringtone_box.init()
            End Select
            Try
                ' Only the cbox_as2ruf box gets one extra item appended at the end of its list.
                If ringtone_box.Name.Contains("cbox_as2ruf") Then
                    ringtone_box.Items.Add(set_string(117, "wie AS=0"))
                End If
                ' A stored nibble of 15 in the as2ruf field selects that extra last item; any
                ' other nibble is used directly as the index, so nibble 4 selects item 4. Setting
                ' SelectedIndex fires cbox_ruf_SelectedIndexChanged, which writes the value back.
                If ringtone_box.Name.Contains("cbox_as2ruf") And Bin2Dec(myowner.o_stoarage.get_bits(0, ringtone_box.Tag, 7, 4)) = 15 Then
                    ringtone_box.SelectedIndex = ringtone_box.Items.Count - 1
                Else
                    ringtone_box.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, ringtone_box.Tag, 7, 4))
                End If

            Catch ex As Exception

            End Try

        Next

    End Sub


    Private Sub lautspr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lautspr2.Click, lautspr1.Click, lautspr6.Click, lautspr5.Click, lautspr4.Click, lautspr3.Click, lautspr8.Click, lautspr7.Click
        ' The panel's Tag was set in Load to the combo whose ringtone it plays.
        Dim speaker_panel As Panel = DirectCast(sender, Panel)
        Dim ruftoncombo As rufton_cb = DirectCast(speaker_panel.Tag, rufton_cb)
        ruftoncombo.play()
    End Sub
    Private Sub cbox_ruf_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbox_as2ruf.SelectedIndexChanged, cbox_asruf.SelectedIndexChanged, cbox_ertruf.SelectedIndexChanged, cbox_intruf.SelectedIndexChanged, cbox_subrufton1.SelectedIndexChanged, cbox_subrufton2.SelectedIndexChanged, cbox_subrufton3.SelectedIndexChanged, cbox_subrufton4.SelectedIndexChanged
        Dim ruftoncombo As rufton_cb = DirectCast(sender, rufton_cb)
        ' This mirrors the load rule: choosing the extra last item of cbox_as2ruf stores "1111"
        ' (15), and any other choice stores its index in the 4-bit field at the address held in
        ' the box's Tag.
        If ruftoncombo.Name.Contains("cbox_as2ruf") And ruftoncombo.SelectedIndex = ruftoncombo.Items.Count - 1 Then
            myowner.o_stoarage.set_bits(0, ruftoncombo.Tag, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, ruftoncombo.Tag, 7, Dec2Bin(ruftoncombo.SelectedIndex), 4)
        End If

    End Sub

    Private Sub cb_durchsage_n_ir_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cb_durchsage_n_ir.CheckedChanged
        ' Bit 1 of byte 15, the same bit that Load reads into this checkbox.
        myowner.o_stoarage.set_bit(0, 15, 1, cb_durchsage_n_ir.Checked)
    End Sub

    Private Sub cb_sync_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cb_sync.CheckedChanged
        ' Bit 0 of byte 13, the same bit that Load reads into this checkbox.
        myowner.o_stoarage.set_bit(0, 13, 0, cb_sync.Checked)
    End Sub

    Private Sub cbox_tklw_name_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbox_tklw_name.SelectedIndexChanged
        ' The colon is put back so the stored name keeps the form that Load splits on, and the
        ' tree then shows the new name.
        myowner.s_name = cbox_tklw_name.SelectedItem & ":"
        form_main.UpdateTree(False)
    End Sub

End Class
