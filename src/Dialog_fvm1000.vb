''' <summary>
''' Edits the settings of one FvmDevice held in myowner, which must be set before the form loads.
''' Load fills the labels from set_string with German fallbacks and binds each control to a byte or
''' bit address in the device's o_stoarage. Every later change writes straight back to that storage,
''' and a name change also refreshes the main tree. Mode values above zero show 32 serial-number
''' rows. The date/time button sends the current clock as two frames over the serial bus.
''' </summary>
Public Class dialog_fvm1000
    Public myowner As FvmDevice
    ''' <summary>
    ''' Holds the 32 serial-number rows built in Load, so that a mode change can show or hide them
    ''' all.
    ''' </summary>
    Private mysndatasets As New Collection
    Private Sub tb_bemerkung_TextChanged(sender As Object, e As EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ''' <summary>
    ''' Uses Leave rather than TextChanged, so the tree is rebuilt once per edit and not once per
    ''' keystroke.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(sender As Object, e As EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(0)
    End Sub

    Private Sub dialog_fvm1000_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        l_Bezeichnung.Text = set_string(704, "Bezeichnung:")
        l_Bemerkung.Text = set_string(695, "Bemerkung:")
        l_Betriebsmodus.Text = set_string(1272, "Betriebsmodus") + ":"
        l_GrenzVideoAS.Text = set_string(234, "Grenz-Video-AS:")
        l_AnzahlBilder.Text = set_string(1273, "Anzahl Bilder pro Türruf:")
        l_Annahmeverzoegerung.Text = set_string(1274, "Aufnahmeverzögerung:")
        l_TimeoutBildwiedergabe.Text = set_string(1275, "Timeout Bildwiedergabe:")
        l_mastercode.Text = set_string(747, "Mastercode:")
        cb_Encryption.Text = set_string(1276, "Bildverschlüsselung")
        cb_SummerWinterTime.Text = set_string(1277, "Sommerzeit automatisch")
        cb_SMS_Feature.Text = set_string(1278, "Kurzmitteilungen empfangen")
        l_Kurzmitteilungsgruppe.Text = set_string(1279, "Kurzmitteilungsgruppe:")
        l_Datumsformat.Text = set_string(1280, "Datumsformat:")
        b_DatumZeit.Text = set_string(1281, "Datum / Uhrzeit stellen")

        l_Bezeichnung_SN.Text = set_string(704, "Bezeichnung:").Replace(":", "")
        l_SN1.Text = set_string(697, "Seriennummer 1")
        l_SN2.Text = set_string(698, "Seriennummer 2")

        tp_Allgemein.Text = set_string(913, "Allgemein")
        tp_Seriennummern.Text = set_string(691, "Seriennummern").Replace(":", "")

        Dim myHS As dataset_fvm1000, icount As Short
        ' Status is captured here and put back at the end of Load, with resistent set True in
        ' between. Whatever the loading writes below do to Status is therefore undone.
        Dim mystatus = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True

        cbox_SMS_Group.InitializeItems(0, 63, "", -1, False)
        cbox_grenzas.InitializeItems(0, 63, "", -1, False)
        cbox_grenzas.load_my_address(0, 0, myowner.o_stoarage)
        ' Clamps the stored byte, so a stored 7 selects index 3. This fires SelectedIndexChanged,
        ' which writes the clamped index back. The row collection is still empty at this point, so
        ' no rows are toggled yet.
        cbox_mode.SelectedIndex = Math.Min(myowner.o_stoarage.get_byte(0, 1), 3)
        cbox_pictureseries.InitializeItems(1, 4, "", -1, False)
        cbox_pictureseries.load_my_address(0, 3, myowner.o_stoarage)
        cbox_picturetimeout.InitializeItems(1, 30, " sec.", -1, False)
        cbox_picturetimeout.load_my_address(0, 2, myowner.o_stoarage)
        cbox_ShowTimeout.InitializeItems(5, 90, " sec.", 255, False)
        cbox_ShowTimeout.load_my_address(0, 8, myowner.o_stoarage)
        cbox_SMS_Group.InitializeItems(0, 63, "", -1, False)
        cbox_SMS_Group.load_my_address(0, 11, myowner.o_stoarage)
        tb_mastercode.load_my_address(0, 21, myowner.o_stoarage)
        cbox_DateLayout.Items.Clear()
        cbox_DateLayout.Items.Add("dd.mm.yyyy")
        cbox_DateLayout.Items.Add("mm.dd.yyyy")
        cbox_DateLayout.Items.Add("yyyy-mm-dd")

        cbox_DateLayout.load_my_address(0, 5, myowner.o_stoarage)
        ' Setting Checked fires the CheckedChanged handlers, which rewrite the same bits while
        ' resistent is still True.
        cb_Encryption.Checked = myowner.o_stoarage.get_bit(0, 4, 0)
        cb_SummerWinterTime.Checked = myowner.o_stoarage.get_bit(0, 9, 0)
        cb_SMS_Feature.Checked = myowner.o_stoarage.get_bit(0, 10, 0)



        ' Stacks the rows 25 pixels apart, so row 0 sits at y=25 and row 31 at y=800. They are
        ' shown only when the mode index is above zero.
        For icount = 0 To 31
            myHS = New dataset_fvm1000(icount, myowner)
            myHS.Location = New Point(50, 25 + (icount * 25))
            tp_Seriennummern.Controls.Add(myHS)
            myHS.Visible = cbox_mode.SelectedIndex > 0
            mysndatasets.Add(myHS, )
        Next

        myowner.o_stoarage.Status = mystatus
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(0)

        ' This fires tb_bemerkung's TextChanged, which writes the same text back. The name box
        ' only writes back on Leave.
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " + myowner.sw_version
            l_hardware.Text = "Hardware: " + myowner.hw_version
        End If
    End Sub

    Private Sub dialog_fvm1000_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears is_visible so the owner knows the dialog is closed.
        myowner.is_visible = False

    End Sub

    Private Sub cbox_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbox_mode.SelectedIndexChanged

        myowner.o_stoarage.set_byte(0, 1, cbox_mode.SelectedIndex, True)

        For Each mys As dataset_fvm1000 In mysndatasets
            mys.Visible = (cbox_mode.SelectedIndex > 0)

        Next


    End Sub

    Private Sub cb_Encryption_CheckedChanged(sender As Object, e As EventArgs) Handles cb_Encryption.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 0, cb_Encryption.Checked)
    End Sub

    Private Sub cb_SummerWinterTime_CheckedChanged(sender As Object, e As EventArgs) Handles cb_SummerWinterTime.CheckedChanged
        myowner.o_stoarage.set_bit(0, 9, 0, cb_SummerWinterTime.Checked)
    End Sub

    Private Sub cb_SMS_Feature_CheckedChanged(sender As Object, e As EventArgs) Handles cb_SMS_Feature.CheckedChanged
        myowner.o_stoarage.set_bit(0, 10, 0, cb_SMS_Feature.Checked)
    End Sub

    Private Sub b_DatumZeit_Click(sender As Object, e As EventArgs) Handles b_DatumZeit.Click
        Dim mydata As String
        Dim tsinfo As UInt64

        ' Does nothing if the bus port is closed.
        If form_main.SP_Bus.IsOpen Then
            ' The date frame is " 6", the month as one hex digit, then the year minus 2000 and the
            ' day as two hex digits each, then "CE". For example, month 11, year offset 25 and day
            ' 9 give " 6B1909CE".
            mydata = " 6"
            mydata &= Hex(Date.Now.Month)
            mydata &= Modul_OBDAVIO.Right("00" & Hex(Date.Now.Year - 2000), 2)
            mydata &= Modul_OBDAVIO.Right("00" & Hex(Date.Now.Day), 2) & "CE"
            SerialPort_senden(mydata)
            ' Packs the seconds into the low 8 bits, the minutes from bit 8 and the hours from bit
            ' 14. For example, 10:30:15 gives 15 + 7680 + 163840 = 171535 = 29E0F, sent as "
            ' 629E0FCD". The largest value, 23:59:59, gives 5FB3B and still fits the five-digit
            ' pad.
            tsinfo = (Date.Now.Second + (Date.Now.Minute << 8) + (Date.Now.Hour << 14))
            SerialPort_senden(" 6" & Modul_OBDAVIO.Right("00000" & Hex(tsinfo), 5) & "CD")
        End If
    End Sub
End Class
