''' <summary>
''' Edits one reader device's access-control settings and key list, mirroring each choice straight
''' into the owner's byte storage. On load it reads the header bytes of side 0 into the AS address,
''' relay time and external flag controls. It then scans every 8-byte key record in storage and
''' merges each occupied one into the project-wide key list, registering the reader's serial number
''' and slot. sortlist then splits the project keys into the two list boxes by whether they are
''' active for this reader's serial. The add, delete and edit handlers change KeyRecord
''' registrations and call sortlist again to redraw both lists. The form needs myowner set before it
''' loads.
''' </summary>
Public Class dialog_ipakl
    Public myowner As obdavio_device
    ''' <summary>
    ''' Clears the owner's is_visible flag so the owner sees that this dialog is no longer open.
    ''' </summary>
    Private Sub dialog_ipakl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.myowner.is_visible = False
    End Sub

    Private Sub dialog_ipakl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Beschriftungen initialisieren (mehrsprachig)

        Me.b_add.Text = "> > > " & set_string(405, "Hinzufügen")
        Me.b_add_pkey.Text = set_string(754, "Schlüssel dem Projekt hinzufügen")
        Me.b_delete.Text = "< < < " & set_string(751, "Entfernen")
        Me.b_delete_pkey.Text = set_string(755, "Schlüssel aus dem Projekt löschen")
        Me.b_sort_alph.Text = set_string(753, "Sortierung nach Bezeichnung")
        Me.b_sort_no.Text = set_string(752, "Sortierung nach Schlüsselnummer")
        Me.b_kopieren_za.Text = set_string(1434, "Markierte Schlüssel in Zwischenablage kopieren")

        Me.b_zuordnung.Text = set_string(910, "Zuordnung anzeigen")


        Me.cb_extern.Text = set_string(758, "externe Auswertung")
        Me.cb_funktion.Items.Item(0) = Module_MultiLanguage.set_string(756, "Türöffner mit AS-Adresse")
        Me.cb_funktion.Items.Item(1) = Module_MultiLanguage.set_string(757, "Steuerfunktion 1 mit eigener Seriennummer")

        Me.Label1.Text = set_string(162, "AS Adresse:")
        Me.Label2.Text = set_string(911, "Verfügbare Schlüssel:")
        Me.Label3.Text = set_string(912, "Schlüssel des Lesers:")
        Me.Label6.Text = set_string(111, "Bezeichnung:")
        Me.Label7.Text = set_string(736, "Relaisschaltzeit:")
        Me.Label8.Text = set_string(110, "Bemerkung:")

        ' Sets sides_are_continual to True before any storage is read.
        If Not Me.myowner.o_stoarage.sides_are_continual = True Then Me.myowner.o_stoarage.sides_are_continual = True

        Dim myint_x As Integer, myint_y As Integer
        ' The storage Status is saved here and put back after the scan, and resistent stays True
        ' only while the records are read and registered.
        Dim mystore_status As Char = Me.myowner.o_stoarage.Status
        Me.myowner.o_stoarage.resistent = True

        ' The 64 entries 0 to 63 match the AS address byte directly, so the byte value is used as
        ' the list index. Setting SelectedIndex fires cbox_as_SelectedIndexChanged, which writes
        ' the same value back.
        Me.cbox_as.InitializeItems(0, 63, "", -1, False) '64 initialisierungswerte
        Me.cbox_as.SelectedIndex = Me.myowner.o_stoarage.get_byte(0, 1)

        Me.cb_rdauer.Items.Add(Module_MultiLanguage.set_string(791, "deaktiviert"))
        For myint_x = 1 To 33
            Me.cb_rdauer.Items.Add(CStr(myint_x) & " Sec.")
        Next
        ' The relay byte holds the time in steps of 128 ms and is rounded to whole seconds. For
        ' example, byte 39 gives 39*128/1000 = 4.992, which rounds to index 5 ("5 Sec."). Byte 0
        ' gives index 0, "deaktiviert".
        myint_x = Me.myowner.o_stoarage.get_byte(0, 2) * 128 / 1000
        Me.cb_rdauer.SelectedIndex = myint_x
       
        Dim sideone As Integer = 1
        ' The outer loop runs over sides 0 to sides inclusive, and the inner loop steps through
        ' 8-byte records. On side 0 the first 32 bytes are the header (AS address at 1, relay time
        ' at 2, external flag at byte 6 bit 7), so the scan jumps to offset 32.
        For myint_y = 0 To Me.myowner.o_stoarage.sides
            For myint_x = 0 To Me.myowner.o_stoarage.lenght1 - 8 Step 8
                If myint_x = 0 And myint_y = 0 Then
                    myint_x = 32
                End If
                ' A record counts as occupied when bit 7 of its first byte is clear. Its key is
                ' bytes 1 to 6, read from offset 6 down to 1 so that the hex string begins with
                ' the highest byte.
                If Me.myowner.o_stoarage.get_bit(myint_y, myint_x, 7) = False Then
                    Dim myhexvalue As String = ""
                    For mycount As Integer = 5 To 0 Step -1
                        myhexvalue = myhexvalue & Me.myowner.o_stoarage.get_byte_hex(myint_y, myint_x + 1 + mycount)
                    Next mycount
                    ' The new record is registered before the lookup. If the key already exists in
                    ' the project, this record is dropped and the stored one is registered with
                    ' this reader and slot instead, so duplicates never enter AC_Keylist.
                    Dim myNewKey As New KeyRecord(myhexvalue, set_string(476, "default"))
                    myNewKey.register(Me.myowner.serialnumber, Me.myowner.o_stoarage, sideone)
                    If Me.myowner.myprojekt.AC_Keylist.Contains(myhexvalue) = False Then
                        Me.myowner.myprojekt.AC_Keylist.Add(myNewKey, myhexvalue)
                    Else
                        myNewKey = Me.myowner.myprojekt.AC_Keylist.Item(myhexvalue)
                        myNewKey.register(Me.myowner.serialnumber, Me.myowner.o_stoarage, sideone)
                    End If
                End If
                ' sideone counts every record position, occupied or not, so it is the slot number
                ' of the record just read. The first record, at offset 32 of side 0, is slot 1.
                sideone += 1
            Next myint_x
        Next myint_y
        Me.myowner.o_stoarage.Status = mystore_status
        Me.myowner.o_stoarage.resistent = False
        form_main.UpdateTree(0)
        Me.tb_bezeichnung.Text = Me.myowner.bezeichung
        Me.tb_bemerkung.Text = Me.myowner.bemerkung
        sortlist()
        ' Restoring the flag fires cb_extern_CheckedChanged, which enables or disables the key
        ' controls to match.
        Me.cb_extern.Checked = Me.myowner.o_stoarage.get_bit(0, 6, 7)
        Me.ToolTip1.SetToolTip(Me.b_add, Module_MultiLanguage.set_string(1010, "Schlüssel dem Leser hinzufügen"))
        Me.ToolTip1.SetToolTip(Me.b_delete, Module_MultiLanguage.set_string(1011, "Schlüssel aus dem Leser entfernen"))
        Me.ToolTip1.SetToolTip(Me.lb_a_key, Module_MultiLanguage.set_string(1012, "Schlüssel die dem Leser zugeordnet sind"))
        Me.ToolTip1.SetToolTip(Me.lb_n_key, Module_MultiLanguage.set_string(1013, "Schlüssel die im Projekt verfügbar sind"))
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is copied on every keystroke, while the name further down is only copied on
        ' Leave because it also refreshes the tree.
        Me.myowner.bemerkung = Me.tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        Me.myowner.bezeichung = Me.tb_bezeichnung.Text
        form_main.UpdateTree(0)
    End Sub

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        Me.myowner.o_stoarage.set_byte(0, 1, cbox_as.SelectedIndex, True)
    End Sub

    Private Sub cb_rdauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_rdauer.SelectedIndexChanged
        ' This is the reverse of the load conversion. For example, index 5 gives 5000/128 = 39.06,
        ' stored as 39. Index 33 gives 257.8, which rounds to 258 and is capped at 255 to fit the
        ' byte. Reading 255 back gives 32.64, which still shows as 33.
        Dim myint_y As Integer = Me.cb_rdauer.SelectedIndex * 1000 / 128
        If myint_y > 255 Then myint_y = 255
        Me.myowner.o_stoarage.set_byte(0, 2, myint_y, True)
    End Sub

    ''' <summary>
    ''' This is the current list order, copied into each key's sortnames whenever sortlist rebuilds
    ''' the lists.
    ''' </summary>
    Private sortbyname As Boolean = False
    Private Sub b_sort_alph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sort_alph.Click
        Me.sortbyname = True
        Me.sortlist()
    End Sub

    Private Sub b_sort_no_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sort_no.Click
        Me.sortbyname = False
        Me.sortlist()
    End Sub
    ''' <summary>
    ''' Rebuilds both lists from AC_Keylist. Each key lands in exactly one list: assigned when
    ''' isactiv is true for this reader's serial, otherwise available. Any selection is lost.
    ''' </summary>
    Public Sub sortlist()
        Dim mykey As KeyRecord
        Me.lb_n_key.Items.Clear()
        Me.lb_a_key.Items.Clear()

        For Each mykey In Me.myowner.myprojekt.AC_Keylist
            mykey.sortnames = Me.sortbyname
            If mykey.isactiv(Me.myowner.serialnumber) = True Then
                Me.lb_a_key.Items.Add(mykey)
            Else
                Me.lb_n_key.Items.Add(mykey)
            End If
        Next
    End Sub


    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        If Me.lb_n_key.SelectedIndex = -1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Dim mykey As KeyRecord
        Dim a_platz As Short
        For Each mykey In Me.lb_n_key.SelectedItems
            ' freierplatz is read late-bound through CObj and gives the next free slot. A value
            ' below 1 means the reader is full, so the loop stops and the keys already added stay
            ' registered.
            a_platz = CObj(Me.myowner).freierplatz
            If a_platz < 1 Then
                MessageBox.Show(Module_MultiLanguage.set_string(1014, "Der Leser kann maximal 250 Schlüssel speichern!"), Module_MultiLanguage.set_string(1015, "Warnung"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit For
            End If
            mykey.register(Me.myowner.serialnumber, Me.myowner.o_stoarage, a_platz)
        Next
        Me.sortlist()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        If Me.lb_a_key.SelectedIndex = -1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim mykey As KeyRecord

        For Each mykey In Me.lb_a_key.SelectedItems
            ' Only this reader's registration is removed, and the key stays in the project list.
            ' The detail controls are hidden afterwards because the selection is gone after
            ' sortlist.
            mykey.deregister(Me.myowner.serialnumber)
        Next
        Me.sortlist()
        Me.cb_funktion.Visible = False
        Me.tb_key_bez.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub b_delete_pkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete_pkey.Click
        Dim mykey As KeyRecord

        For Each mykey In Me.lb_n_key.SelectedItems
            ' Deletion is offered only for keys in the available list. The prompt shows how many
            ' readers the key is still registered with.
            If MessageBox.Show(Module_MultiLanguage.set_string(1016, "Der Schlüssel: ") & mykey.key & _
                      Module_MultiLanguage.set_string(1017, " ist ") & CStr(mykey.MyLeser.Count) & Module_MultiLanguage.set_string(1018, " Leser(n) zugeordnet.") & vbLf & Module_MultiLanguage.set_string(1019, "Soll er wirklich gelöscht werden?"), _
                         Module_MultiLanguage.set_string(1015, "Warnung"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                ' The key is removed from the project list, and deregisterall then drops it from
                ' every reader that holds it.
                Me.myowner.myprojekt.AC_Keylist.Remove(mykey.key)
                mykey.deregisterall()
            End If
        Next
        Me.cb_funktion.Visible = False
        Me.tb_key_bez.Visible = False
        Me.sortlist()
    End Sub

    Private Sub b_add_pkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add_pkey.Click
        ' The add dialog receives this form and the shared project list. It adds to that list
        ' directly, so sortlist afterwards is enough to show the new keys.
        dialog_key_add.myowner = Me
        dialog_key_add.mykeys = Me.myowner.myprojekt.AC_Keylist
        dialog_key_add.ShowDialog()
        Me.sortlist()
    End Sub

    Private Sub lb_a_key_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_a_key.SelectedIndexChanged
        ' Function and name can only be edited when exactly one assigned key is selected. Setting
        ' cb_funktion.SelectedIndex here fires cb_funktion_SelectedIndexChanged, which writes the
        ' same function back for this reader.
        If Me.lb_a_key.SelectedItems.Count = 1 Then
            Dim myOwner_key As KeyRecord = Me.lb_a_key.SelectedItem
            Me.cb_funktion.SelectedIndex = myOwner_key.Funktion_auslesen(Me.myowner.serialnumber)
            Me.cb_funktion.Visible = True
            Me.tb_key_bez.Text = myOwner_key.Bezeichnung
            Me.tb_key_bez.Visible = True
        Else
            Me.cb_funktion.Visible = False
            Me.tb_key_bez.Visible = False
        End If


    End Sub

    Private Sub cb_funktion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_funktion.SelectedIndexChanged
        ' This relies on the single-selection case above, since the combo box is only visible
        ' then.
        Dim myOwner_key As KeyRecord = Me.lb_a_key.SelectedItem
        myOwner_key.Funktion_setzen(Me.myowner.serialnumber, Me.cb_funktion.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Clicking one list clears the selection in the other, so the detail controls only ever refer
    ''' to an assigned key.
    ''' </summary>
    Private Sub lb_n_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_n_key.Click
        Me.lb_a_key.SelectedIndex = -1
        Me.cb_funktion.Visible = False
        Me.tb_key_bez.Visible = False
    End Sub

    Private Sub lb_a_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_a_key.Click
        Me.lb_n_key.SelectedIndex = -1
    End Sub

   
    Private Sub tb_key_bez_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_key_bez.Leave
        ' The new name is stored on the KeyRecord itself, so it applies in every reader's list.
        ' The lists are rebuilt so that name sorting takes effect.
        If Me.lb_a_key.SelectedItems.Count = 1 Then
            Dim myOwner_key As KeyRecord = Me.lb_a_key.SelectedItem
            myOwner_key.Bezeichnung = Me.tb_key_bez.Text
            Me.sortlist()
        End If
    End Sub

    Private Sub dialog_ipakl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub cb_extern_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_extern.CheckedChanged
        ' The flag is stored in header byte 6, bit 7. While it is set, every control that changes
        ' key assignments or the relay time is disabled.
        Me.myowner.o_stoarage.set_bit(0, 6, 7, Me.cb_extern.Checked)
        Me.lb_a_key.Enabled = Not Me.cb_extern.Checked
        Me.lb_n_key.Enabled = Not Me.cb_extern.Checked
        Me.cb_rdauer.Enabled = Not Me.cb_extern.Checked
        Me.b_add.Enabled = Not Me.cb_extern.Checked
        Me.b_delete.Enabled = Not Me.cb_extern.Checked
        Me.b_delete_pkey.Enabled = Not Me.cb_extern.Checked
        Me.b_add_pkey.Enabled = Not Me.cb_extern.Checked
        Me.b_sort_alph.Enabled = Not Me.cb_extern.Checked
        Me.b_sort_no.Enabled = Not Me.cb_extern.Checked
        Me.b_zuordnung.Enabled = Not Me.cb_extern.Checked
    End Sub

    Private Sub dialog_ipakl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Me.sortlist()
    End Sub

    Private Sub b_zuordnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_zuordnung.Click
        Dim mykey As KeyRecord

        ' One modal assignment dialog opens per selected available key, one after another.
        For Each mykey In Me.lb_n_key.SelectedItems
            dialog_zuordnung.MyKey = mykey
            dialog_zuordnung.ShowDialog(Me)
        Next
    End Sub

    Private Sub dialog_ipakl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Me.lb_a_key.SelectedIndex = -1
    End Sub

    Private Sub b_kopieren_za_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_kopieren_za.Click
        ' Builds one tab-separated "key, name" line per selected key, available keys first and
        ' then assigned ones. The clipboard is cleared first and only filled if something was
        ' selected.
        Dim mystr As String = ""
        Clipboard.Clear()
        For Each mykey As KeyRecord In Me.lb_n_key.SelectedItems
            mystr = mystr & mykey.key & vbTab & mykey.Bezeichnung & vbNewLine
        Next
        For Each mykey As KeyRecord In Me.lb_a_key.SelectedItems
            mystr = mystr & mykey.key & vbTab & mykey.Bezeichnung & vbNewLine
        Next
        If mystr.Length > 0 Then Clipboard.SetText(mystr)
    End Sub

End Class
