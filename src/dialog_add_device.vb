''' <summary>
''' Adds an unrecognised device offline to the chosen project and category; its type is chosen when
''' it is opened (dialog_device_selection).
''' </summary>
Public Class dialog_add_device

    Private Sub dialog_add_device_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OK_Button.Text = set_string(7, "OK")
        Cancel_Button.Text = set_string(8, "Abbrechen")
        For Each p As obdavio_project In form_main.o_projektliste
            lb_projekt.Items.Add(p.s_name)
        Next
        lb_projekt.SelectedIndex = 0
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim p As obdavio_project = CType(form_main.o_projektliste(lb_projekt.SelectedItem), obdavio_project)
        ' The same family codes as the search of each category in form_main; families 1 and 5
        ' are searched with categories 0 and 2 and go there.
        Dim familie As String = "0"
        If rb_innen_tc20.Checked Then familie = "1"
        If rb_senakt_tc20l.Checked Then familie = "5"
        If rb_aussenstation.Checked Then familie = "2"
        If rb_senakt.Checked Then familie = "6"
        If rb_bus.Checked Then familie = "4"
        If rb_zutritt.Checked Then familie = "B"
        Dim sn As Integer = 1
        While p.geraeteliste.Contains(CStr(sn))
            sn += 1
        End While
        p.geraeteliste.Add(New obdavio_device(CStr(sn), familie, familie), CStr(sn))
        form_main.UpdateTree(False)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
