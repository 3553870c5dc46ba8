''' <summary>
''' Edits an FVU1200's settings. Load reads the address and serial number bit fields from storage
''' page 0 into the controls and fills the label, remark and version fields. The change handlers
''' then write each edit back into those same bits or owner fields. Closing saves a changed label
''' and refreshes the main tree.
''' </summary>
Public Class dialog_fvu1200
    Public myowner As FvuDevice
    Private Sub dialog_fvu1200_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The tree is refreshed only if the label differs, which covers closing while the label
        ' box still has focus and its Leave handler has not run.
        If myowner.bezeichung <> tb_bezeichnung.Text Then
            myowner.bezeichung = tb_bezeichnung.Text
            form_main.UpdateTree(False)
        End If
        myowner.is_visible = False
    End Sub

    Private Sub dialog_fvu1200_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sprache einstellen
        l_as.Text = set_string(225, "AS-Adresse")
        l_sn.Text = set_string(59, "Seriennummer")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")

        ' Status is saved here and restored after setup, so the storage status ends as it was
        ' despite the write-back handlers that fire while the controls are filled below.
        Dim state As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True


        'AS init
        cb_as.InitializeItems(0, 63, "", -1, False)

        'Adresse setzen
        cb_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 4, 5, 6))
        'SN setzen
        tb_sn.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 3, 20))
        myowner.o_stoarage.resistent = False
        ' This runs after resistent is cleared and before Status is restored.
        myowner.o_stoarage.set_bit(0, 0, 0, True)
        myowner.o_stoarage.Status = state

        form_main.UpdateTree(False)
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        'Versionen anzeigen
        gb_version.Text = set_string(4, "Version")
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub


    Private Sub cb_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_as.SelectedIndexChanged
        'adresse schreiben
        myowner.o_stoarage.set_bits(0, 4, 5, Dec2Bin(cb_as.SelectedIndex), 6)

    End Sub

    Private Sub tb_sn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn.TextChanged
        'seriennummer
        If tb_sn.Text = "" Then
            ' Setting Text raises TextChanged again, so 0 is written by the nested call, and this
            ' call then writes 0 too.
            tb_sn.Text = "0"
        End If
        ' The serial number fills a 20-bit field, so it can range from 0 to 1048575.
        myowner.o_stoarage.set_bits(0, 1, 3, Dec2Bin(CInt(tb_sn.Text)), 20)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ''' <summary>
    ''' Unlike FormClosed, this writes the label and refreshes the tree even if the text is
    ''' unchanged.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub
End Class
