Partial Public Class dialog_fbo1100

    Private Sub dialog_fbo1100_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' One ds_fbo1000 row per speed-dial memory, plus the last row (number WahlspeicherGroesse) for
    ''' the basic memory, listed below the office-code group on the Wahlspeicher tab.
    ''' </summary>
    Private Sub dialog_fbo1100_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim state As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        For i As Integer = 0 To myowner.WahlspeicherGroesse
            Dim ds As New ds_fbo1000(i, myowner)
            ds.Location = New Point(28, l_Bezeichnung.Bottom + 6 + i * ds.Height)
            TabWahlspeicher.Controls.Add(ds)
            ds.init()
            mywahlspeicher.Add(ds)
        Next
        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = state
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub
End Class
