''' <summary>
''' Form that shows and edits a dummy device, filling localized labels, remark, description, version
''' info and a notice from the device on load, and writing edits straight back to it. myowner must
''' be set before the form loads, as show_me does, because every handler dereferences it.
''' </summary>
Public Class dialog_dummy
    Public myowner As dummy

    Private Sub tb_bemerkung_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is stored on every keystroke, unlike the description, which is stored only
        ' when its box loses focus.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(sender As System.Object, e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        ' The tree is rebuilt because the description changed.
        form_main.UpdateTree(False)
    End Sub

    Private Sub dialog_dummy_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = set_string(704, "Bezeichnung:")
        Label3.Text = set_string(695, "Bemerkung:")

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' Hardware text appears only when a software version was read.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If

        ' Settings versions other than 1, 2 or 3 leave l_text as designed.
        Select Case My.Settings.version
            Case 1, 3
                l_text.Text = set_string(703, "Keine Konfiguration dieses Gerätes mit Configo möglich")
            Case 2
                l_text.Text = set_string(979, "Keine Konfiguration dieses Gerätes mit der BELSAVEX Inbetriebnahme-Software möglich")
        End Select
    End Sub

    Private Sub dialog_dummy_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

End Class
