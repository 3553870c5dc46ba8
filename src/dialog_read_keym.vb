''' <summary>
''' A dialog that collects tkey_m entries in mykeys and shows them in lb_keys, then copies them into
''' the project's AC_M_Keylist when OK is pressed. Loading empties both lists, sets
''' form_main.receivekey and hands lb_keys to form_main. Closing clears that flag again. The remove
''' and refresh routines keep mykeys and lb_keys in step, and the description box edits the selected
''' entry in place.
''' </summary>
Public Class dialog_read_keym
    ''' <summary>
    ''' Removal looks entries up by their Key string, so entries must be stored under that key.
    ''' </summary>
    Public mykeys As New Collection
    Public myowner As dialog_tLeser_M
    Private key As Collection

    Private Sub uebernehmen_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Dim AC_M_Keylist As Collection = myowner.myowner.myprojekt.AC_M_Keylist
        For Each k As tkey_m In mykeys
            ' The duplicate check uses the Key string. A duplicate only triggers a message and is
            ' skipped, and the loop carries on with the remaining keys.
            If AC_M_Keylist.Contains(k.Key) Then
                MessageBox.Show("Schlüssel Nr.: " & k.Key & " ist bereits vorhanden")
            Else
                ' Storing the entry under k.Key lets later Contains checks find it.
                AC_M_Keylist.Add(k, k.Key)
            End If
        Next

        ' The owner re-sorts only after all new keys are merged.
        myowner.sortlist()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_read_keym_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sprachanpassung

        b_RemoveKey.Text = set_string(1133, "Schlüssel löschen")
        Cancel_Button.Text = set_string(8, "Abbrechen")

        Me.Text = set_string(1129, "Einlesen von Schüsseln")
        Label1.Text = set_string(1131, "aktueller Mastertransponder:")
        Label2.Text = set_string(1132, "Mastertransponder kann in den Erweiterten Einstellungen aktualisiert geändert werden. Anschließen muss der EEPROM aktualisiert werden!")
        Label3.Text = set_string(111, "Bezeichnung:")
        OK_Button.Text = set_string(1130, "Übernehmen")

        lb_keys.Items.Clear()
        mykeys.Clear()

        form_main.receivekey = True
        form_main.keylistbox = lb_keys
        L_Mastercode.Text = myowner.tb_mastertransponder.Text
        tb_bezeichnung.Text = ""
        tb_bezeichnung.Enabled = False
    End Sub

    Private Sub dialog_read_keym_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' FormClosed fires after both OK and Cancel, so the flag is always reset.
        form_main.receivekey = False
    End Sub

    Private Sub b_RemoveKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_RemoveKey.Click
        ' This works only with exactly one selected item, and it removes that item from both lists
        ' so they stay matched.
        If lb_keys.SelectedItems.Count = 1 Then
            Dim tmp As tkey_m = lb_keys.SelectedItem
            lb_keys.Items.Remove(lb_keys.SelectedItem)
            mykeys.Remove(tmp.Key)
        End If
    End Sub

    Private Sub lb_keys_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_keys.SelectedIndexChanged
        If lb_keys.SelectedItems.Count = 1 Then
            Dim tmp As tkey_m = lb_keys.SelectedItem
            tb_bezeichnung.Text = tmp.Bezeichnung
            tb_bezeichnung.Enabled = True
        Else
            tb_bezeichnung.Text = ""
            tb_bezeichnung.Enabled = False
        End If
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        If lb_keys.SelectedItems.Count = 1 Then
            Dim tmp As tkey_m = lb_keys.SelectedItem
            ' The text is written into the shared tkey_m object itself. Rebuilding the list then
            ' shows the new description.
            tmp.Bezeichnung = tb_bezeichnung.Text
            lb_keys_refresh()
        End If
    End Sub

    Private Sub lb_keys_refresh()
        lb_keys.Items.Clear()
        ' The rebuilt list follows the order of mykeys.
        For Each t As tkey_m In mykeys
            lb_keys.Items.Add(t)
        Next
    End Sub
End Class
