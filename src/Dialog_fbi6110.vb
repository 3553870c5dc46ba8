''' <summary>
''' Shows one Fbi6110Device's designation, remark and versions, writing edits straight back into
''' that device object.
''' </summary>
Public Class dialog_fbi6110

    ''' <summary>
    ''' Must be set before the form loads, because every handler dereferences it.
    ''' </summary>
    Public myowner As Fbi6110Device


    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Copied on every keystroke.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The designation is stored only when focus leaves the box, then the main tree is
        ' refreshed.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub


    Private Sub dialog_fbi6110_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = set_string(704, "Bezeichnung:")
        Label6.Text = set_string(695, "Bemerkung:")

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung


        gb_version.Text = set_string(4, "Version")
        ' An empty software version means nothing was read, so the hardware label is cleared.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub

    Private Sub dialog_fbi6110_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.is_visible = False
    End Sub
End Class
