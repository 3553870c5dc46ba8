''' <summary>
''' Dialog for an ami1010x owner, which must be assigned to myowner before the form loads. On load
''' it fills the localized labels, reads the six-bit AS address and the AS-Sperre bit 7 from storage
''' into the controls, and shows the version text. After that, each control's event writes its value
''' straight back to the owner or its storage.
''' </summary>
Public Class dialog_ami1010x

    Public myowner As ami1010x

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave


        ' The name is stored and the tree refreshed only when the field loses focus, while the
        ' remark is written on every keystroke.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)


    End Sub


    Private Sub dialog_ami1010x_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label1.Text = set_string(704, "Bezeichnung:")
        Label3.Text = set_string(695, "Bemerkung:")
        cb_as_sperre.Text = set_string(191, "AS-Sperre")
        Label2.Text = set_string(162, "AS Adresse:")


        ' Filling the controls below fires their change handlers, which write to storage, so
        ' Status is put back to its earlier value afterwards.
        Dim old_status As Char = myowner.o_stoarage.Status

        myowner.o_stoarage.resistent = True
        cbox_as.InitializeItems(0, 63, "", -1, False)
        ' A stored address of 0, or one beyond the list's 0 to 63, leaves the selection as
        ' InitializeItems left it.
        If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) <> 0 AndAlso Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
            cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
        End If

        cb_as_sperre.Checked = myowner.o_stoarage.get_bit(0, "0", 7)

        cbox_as.Enabled = cb_as_sperre.Checked

        myowner.o_stoarage.Status = old_status
        myowner.o_stoarage.resistent = False


        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' An empty software version means none has been read yet, so the hardware label is
        ' cleared.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If


    End Sub

    Private Sub dialog_ami1010x_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' The item text, not the index, is converted by Dec2Bin and written to the address bits.
        myowner.o_stoarage.set_bits(0, 0, 6, Dec2Bin(cbox_as.Text), 7)

    End Sub

    Private Sub cb_as_sperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 0, 7, cb_as_sperre.Checked)

        ' Unchecking resets the list to index 0, which also writes address 0 through
        ' cbox_as_SelectedIndexChanged if the index changed. Checking restores the stored address,
        ' or index 0 when that address is 64 or more.
        If Not cb_as_sperre.Checked Then
            cbox_as.SelectedIndex = 0
            cbox_as.Enabled = False
        Else
            cbox_as.Enabled = True
            If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
                cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
            Else
                cbox_as.SelectedIndex = 0
            End If

        End If

    End Sub
End Class
