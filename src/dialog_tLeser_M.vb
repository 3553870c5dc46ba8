''' <summary>
''' Edits one reader's settings and key assignments, which are all kept as bytes and bits in the
''' owner's o_stoarage: page 0 holds the settings and pages 1 to 8 hold the key slots. Load fills
''' every control from storage and registers each stored key in the project's AC_M_Keylist. After
''' that, the change, leave and click handlers write each edit straight back into storage or into
''' the key objects. sortlist is the one place that rebuilds the two key lists, split by whether a
''' key is active for this reader's serial number, and the actions that alter keys call it
''' afterwards. myowner must be set before the form loads, since Load and most handlers reach
''' storage through it.
''' </summary>
Public Class dialog_tLeser_M
    ''' <summary>
    ''' Reader whose storage and keys this dialog edits; Load uses it at once, so it has to be
    ''' assigned before the form is shown.
    ''' </summary>
    Public myowner As tLeser_M
    ''' <summary>
    ''' Set by the two sort buttons and copied into each key's sortnames flag by sortlist; b_sort_no
    ''' sets it back to False.
    ''' </summary>
    Dim sortbyname As Boolean = False

    ''' <summary>
    ''' Tells the owner the dialog is no longer shown once the window has closed.
    ''' </summary>
    Private Sub dialog_tLeser_M_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Works in a fixed order: captions first, then the settings bytes, the key slots, the free
    ''' protocols and flags, and last the names, version and lists. Key registration has to finish
    ''' before sortlist runs.
    ''' </summary>
    Private Sub dialog_tLeser_M_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        b_add.Text = "> > > " & set_string(405, "Hinzufügen")
        b_add_pkey.Text = set_string(754, "Schlüssel dem Projekt hinzufügen")
        b_delete.Text = "< < < " & set_string(751, "Entfernen")
        b_delete_pkey.Text = set_string(755, "Schlüssel aus dem Projekt löschen")
        b_protokoll1.Text = set_string(1126, "Protokoll 1 eingeben")
        b_protokoll2.Text = set_string(1124, "Protokoll 2 eingeben")
        b_protokoll3.Text = set_string(1122, "Protokoll 3 eingeben")
        b_protokoll4.Text = set_string(1120, "Protokoll 4 eingeben")
        b_read_keym.Text = set_string(1099, "Einlesen von Schlüsseln starten")
        b_sort_alph.Text = set_string(753, "Sortierung nach Bezeichnung")
        b_sort_no.Text = set_string(752, "Sortierung nach Schlüsselnummer")
        b_kopieren_za.Text = set_string(1434, "Markierte Schlüssel in Zwischenablage kopieren")
        b_zuordnung.Text = set_string(910, "Zuordnung anzeigen")
        cb_extern.Text = set_string(1102, "Zentralmodus aktiv")
        cb_funktion.Items.Item(0) = set_string(756, "Türöffner mit AS-Adresse")
        cb_funktion.Items.Item(1) = set_string(757, "Steuerfunktion 1 mit eigener Seriennummer")
        cb_funktion.Items.Item(10) = set_string(1111, "Steuerfunktion 75")
        cb_funktion.Items.Item(11) = set_string(1112, "Steuerfunktion 76")
        cb_funktion.Items.Item(12) = set_string(1113, "Steuerfunktion 77")
        cb_funktion.Items.Item(13) = set_string(1114, "Steuerfunktion 78")
        cb_funktion.Items.Item(14) = set_string(1115, "Steuerfunktion 79")
        cb_funktion.Items.Item(15) = set_string(1116, "Steuerfunktion 80")
        cb_funktion.Items.Item(2) = set_string(1103, "Freies Protokoll 1")
        cb_funktion.Items.Item(3) = set_string(1104, "Freies Protokoll 2")
        cb_funktion.Items.Item(4) = set_string(1105, "Freies Protokoll 3")
        cb_funktion.Items.Item(5) = set_string(1106, "Freies Protokoll 4")
        cb_funktion.Items.Item(6) = set_string(1107, "Steuerfunktion 71")
        cb_funktion.Items.Item(7) = set_string(1108, "Steuerfunktion 72")
        cb_funktion.Items.Item(8) = set_string(1109, "Steuerfunktion 73")
        cb_funktion.Items.Item(9) = set_string(1110, "Steuerfunktion 74")
        cb_ohne_bus.Text = set_string(1100, "Betrieb ohne OBDAVIO:Bus")
        cb_Programmiersperre.Text = set_string(1101, "Programmiersperre ein")
        Label1.Text = set_string(162, "AS Adresse:")
        Label10.Text = set_string(1121, "Freies Protokoll 4:")
        l_sabotage.Text = set_string(1119, "Steuerfunktion bei Sabotage-Alarm")
        l_mastertransponder.Text = set_string(1118, "Mastertransponder")
        Label2.Text = set_string(911, "Verfügbare Schlüssel:")
        Label3.Text = set_string(912, "Schlüssel des Lesers:")
        Label4.Text = set_string(1127, "Freies Protokoll 1:")
        Label5.Text = set_string(1125, "Freies Protokoll 2:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label7.Text = set_string(736, "Relaisschaltzeit:")
        Label8.Text = set_string(110, "Bemerkung:")
        Label9.Text = set_string(1123, "Freies Protokoll 3:")
        TabErweiterungen.Text = set_string(1117, "erweiterte Einstellungen")
        TabGrundeinstellungen.Text = set_string(1098, "Grundeinstellungen")

        cb_tueroeffnerrelais.Text = set_string(1174, "")
        cb_akustische_signalisierung.Text = set_string(1175, "")
        cb_programmiermodus.Text = set_string(1176, "")
        l_mastercode.Text = set_string(747, "")
        cb_sabotagealarm.Text = set_string(1177, "")

        ' The flag is forced to True before any storage is read and is never cleared here.
        If myowner.o_stoarage.sides_are_continual <> True Then
            myowner.o_stoarage.sides_are_continual = True
        End If
        Dim actStatus As Char
        Dim i, j As Integer
        Dim s As String

        ' Status is kept here and put back after loading, with resistent True in between. This
        ' matters because assigning control values below fires the handlers that call set_byte and
        ' set_bit with True.
        actStatus = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True

        ' The AS address byte (page 0, byte "1") is used directly as the list index within the 0
        ' to 63 range given to InitializeItems.
        cbox_as.InitializeItems(0, 63, "", -1, False)
        cbox_as.SelectedIndex = myowner.o_stoarage.get_byte(0, "1")
        ' Index 0 means disabled and indexes 1 to 255 are seconds, so the stored relay time byte
        ' maps one to one onto SelectedIndex; a stored 10 shows "10 Sec.".
        cb_rdauer.Items.Add(set_string(791, "deaktiviert"))
        For i = 1 To 255
            cb_rdauer.Items.Add(i & " Sec.")
        Next
        i = myowner.o_stoarage.get_byte(0, "2")
        cb_rdauer.SelectedIndex = i

        ' Pages 1 to 8 each hold 32 key slots of 8 bytes (j = 0, 8, ..., 248), giving 256 slots in
        ' all. x counts them from 1 across pages and is the slot number a key registers at; for
        ' example, page 2 with j = 16 is slot 35.
        Dim x, y As Integer
        x = 1
        For y = 1 To 8
            For j = 0 To 248 Step 8
                If (j = 0 And y = 0) Then j = 32
                ' Bit 7 of a slot's first byte marks the slot as deleted, so no key is registered
                ' for it. x still advances, so slot numbers stay tied to position.
                If myowner.o_stoarage.get_bit(y, j, 7) Then
                    'Schlüssellöschung
                Else
                    ' The key number is the four bytes at offsets 2 to 5 of the slot, joined as
                    ' hex; the same string is the key under which AC_M_Keylist stores it.
                    s = ""
                    For i = 0 To 3
                        s = s & myowner.o_stoarage.get_byte_hex(y, j + 2 + i)
                    Next
                    Dim key As New tkey_m(s, set_string(476, "default"))
                    key.register(myowner.serialnumber, myowner.o_stoarage, x)
                    ' A key number already in the project reuses the existing project key, so a
                    ' key found on several readers stays one object registered with each reader's
                    ' serial number.
                    If Not myowner.myprojekt.AC_M_Keylist.Contains(s) Then
                        myowner.myprojekt.AC_M_Keylist.Add(key, s)
                    Else
                        key = myowner.myprojekt.AC_M_Keylist.Item(s)
                        key.register(myowner.serialnumber, myowner.o_stoarage, x)
                    End If
                End If
                x = x + 1
            Next
        Next

        ' Bits 1 to 4 of byte "5" mark the four free protocols as four bytes long. x is the last
        ' offset read, so the loop reads x + 1 bytes: protocol 1 is bytes 8 and 9, or 8 to 11 when
        ' its bit is set.
        x = 1
        If myowner.o_stoarage.get_bit(0, "5", 1) Then x = 3
        For i = 0 To x
            ' Each append fires tb_freiesprotokoll_1_TextChanged, which only writes the bytes and
            ' the length bit back once the box holds four or eight characters.
            tb_freiesprotokoll_1.Text &= myowner.o_stoarage.get_byte_hex(0, 8 + i)
        Next
        x = 1
        If myowner.o_stoarage.get_bit(0, "5", 2) Then x = 3
        For i = 0 To x
            tb_freiesprotokoll_2.Text &= myowner.o_stoarage.get_byte_hex(0, 12 + i)
        Next
        x = 1
        If myowner.o_stoarage.get_bit(0, "5", 3) Then x = 3
        For i = 0 To x
            tb_freiesprotokoll_3.Text &= myowner.o_stoarage.get_byte_hex(0, 16 + i)
        Next
        x = 1
        If myowner.o_stoarage.get_bit(0, "5", 4) Then x = 3
        For i = 0 To x
            tb_freiesprotokoll_4.Text &= myowner.o_stoarage.get_byte_hex(0, 20 + i)
        Next


        ' The sabotage control function value is capped at 199 and tied to page 0, offset 7 of the
        ' storage.
        tb_sfk_sabotage.max = 199
        tb_sfk_sabotage.load_my_address(0, 7, myowner.o_stoarage)


        tb_mastertransponder.load_my_address(0, 27, myowner, 4)
        ' The master code is bytes 24 to 26, which give six hex digits. Setting the text writes
        ' the same bytes back through tb_mastercode_TextChanged.
        tb_mastercode.Text = myowner.o_stoarage.get_byte_hex(0, 24) & myowner.o_stoarage.get_byte_hex(0, 25) & myowner.o_stoarage.get_byte_hex(0, 26)
        ' cb_extern is set first among the flags; its CheckedChanged handler enables or disables
        ' most of the other controls.
        cb_extern.Checked = myowner.o_stoarage.get_bit(0, "6", 7)
        cb_Programmiersperre.Checked = myowner.o_stoarage.get_bit(0, "5", 0)
        cb_ohne_bus.Checked = myowner.o_stoarage.get_bit(0, "6", 4)
        cb_tueroeffnerrelais.Checked = myowner.o_stoarage.get_bit(0, "5", 5)
        cb_akustische_signalisierung.Checked = myowner.o_stoarage.get_bit(0, "5", 7)
        cb_programmiermodus.Checked = myowner.o_stoarage.get_bit(0, "5", 6)
        cb_sabotagealarm.Checked = myowner.o_stoarage.get_bit(0, "6", 5)

        ' The sabotage settings group stays visible only for reader type 1.
        If myowner.lesertyp <> 1 Then
            gb_sabotage.Visible = False
        End If

        myowner.o_stoarage.Status = actStatus
        myowner.o_stoarage.resistent = False

        ' Refreshes the main tree after the key loop, which may have added new keys to the project
        ' list.
        form_main.UpdateTree(False)

        ' The name and note boxes are filled only here and are written back on Leave.
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' An empty or missing software version means the reader was never read out, so the
        ' hardware line is left blank.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If

        sortlist()

        ToolTip1.SetToolTip(b_add, set_string(1010, "Schlüssel dem Leser hinzufügen"))
        ToolTip1.SetToolTip(b_delete, set_string(1011, "Schlüssel aus dem Leser entfernen"))
        ToolTip1.SetToolTip(lb_a_key, set_string(1012, "Schlüssel die dem Leser zugeordnet sind"))
        ToolTip1.SetToolTip(lb_n_key, set_string(1013, "Schlüssel die im Projekt verfügbar sind"))
        ToolTip1.SetToolTip(cb_Programmiersperre, set_string(1142, "manuelle und IR-Programmierung abgeschaltet"))
    End Sub

    ''' <summary>
    ''' This runs on Leave, so the note is stored only when focus leaves the box.
    ''' </summary>
    Private Sub tb_bemerkung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.Leave
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ''' <summary>
    ''' Besides storing the name, this also refreshes the main tree.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Writes the selected index as page 0, byte "1". This also runs during Load, when the stored
    ''' value is selected.
    ''' </summary>
    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, "1", cbox_as.SelectedIndex, True)
    End Sub

    Private Sub cb_rdauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_rdauer.SelectedIndexChanged
        Dim tmp As Integer
        tmp = cb_rdauer.SelectedIndex
        ' Caps the value at one byte; the list's 256 entries make 255 the highest index it can
        ' reach.
        If tmp > 255 Then tmp = 255
        myowner.o_stoarage.set_byte(0, "2", tmp, True)
    End Sub

    Private Sub b_sort_alph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sort_alph.Click
        sortbyname = True
        sortlist()
    End Sub

    Private Sub b_sort_no_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sort_no.Click
        sortbyname = False
        sortlist()
    End Sub
    ''' <summary>
    ''' Clears both lists and rebuilds them from the whole project key list. A key active for this
    ''' reader's serial number goes to lb_a_key and any other key goes to lb_n_key. Every key first
    ''' gets the current sortnames mode, and any selections are lost each time.
    ''' </summary>
    Sub sortlist()
        lb_n_key.Items.Clear()
        lb_a_key.Items.Clear()

        Dim x As tkey_m

        For Each x In myowner.myprojekt.AC_M_Keylist
            x.sortnames = sortbyname
            If x.isactiv(myowner.serialnumber) Then
                lb_a_key.Items.Add(x)
            Else
                lb_n_key.Items.Add(x)
            End If
        Next
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Dim c As tkey_m
        Dim i As Short
        ' Nothing happens when no available key is selected.
        If lb_n_key.SelectedIndex = -1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        For Each c In lb_n_key.SelectedItems
            ' freierplatz gives a free slot for each selected key in turn, or -1 when the reader
            ' is full. Keys registered before that point stay registered, and the rest are skipped
            ' after the warning.
            i = myowner.freierplatz
            If i = -1 Then
                MessageBox.Show(set_string(1014, "Der Leser kann maximal 250 Schlüssel speichern!"), set_string(1015, "Warnung"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit For
            End If
            c.register(myowner.serialnumber, myowner.o_stoarage, i)
        Next
        sortlist()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Dim c As tkey_m
        ' Deregistering removes the key from this reader only; it stays in the project list. The
        ' function and name editors are hidden because the selection is gone after the rebuild.
        If lb_a_key.SelectedIndex = -1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        For Each c In lb_a_key.SelectedItems
            c.deregister(myowner.serialnumber)
        Next
        sortlist()
        cb_funktion.Visible = False
        tb_key_bez.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Removes the selected available keys from the project entirely, each after its own
    ''' confirmation showing how many readers it is assigned to. Cancelling one key moves on to the
    ''' next. Removal from AC_M_Keylist comes first, then deregisterall.
    ''' </summary>
    Private Sub b_delete_pkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete_pkey.Click
        Dim c As tkey_m
        For Each c In lb_n_key.SelectedItems
            If MessageBox.Show(set_string(1016, "Der Schlüssel: ") & c.Key & set_string(1017, " ist ") & c.MyMLeser.Count & set_string(1018, " Leser(n) zugeordnet.") & vbLf & set_string(1019, "Soll er wirklich gelöscht werden?"), set_string(1015, "Warnung"), MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                myowner.myprojekt.AC_M_Keylist.Remove(c.Key)
                c.deregisterall()
            End If
        Next
        cb_funktion.Visible = False
        tb_key_bez.Visible = False
        sortlist()
    End Sub

    ''' <summary>
    ''' Hands the add dialog this dialog and the project key list, then rebuilds the lists once the
    ''' modal dialog has closed.
    ''' </summary>
    Private Sub b_add_pkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add_pkey.Click
        dialog_add_keym.myowner = Me
        dialog_add_keym.mykeys = myowner.myprojekt.AC_M_Keylist
        dialog_add_keym.ShowDialog()
        sortlist()
    End Sub

    ''' <summary>
    ''' Also runs when the basic settings tab is entered. With exactly one assigned key selected, it
    ''' shows that key's function for this reader and its name for editing; with none or several
    ''' selected, it hides both editors.
    ''' </summary>
    Private Sub lb_a_key_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_a_key.SelectedIndexChanged, TabGrundeinstellungen.Enter
        Dim k As tkey_m
        If lb_a_key.SelectedItems.Count = 1 Then
            k = lb_a_key.SelectedItem
            ' Setting SelectedIndex here fires cb_funktion_SelectedIndexChanged, which writes the
            ' same function back to the key.
            cb_funktion.SelectedIndex = k.Funktion_auslesen(myowner.serialnumber)
            cb_funktion.Visible = True
            tb_key_bez.Text = k.Bezeichnung
            tb_key_bez.Visible = True
        Else
            cb_funktion.Visible = False
            tb_key_bez.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen list position, as named in Load, as the function of the selected assigned
    ''' key for this reader's serial number.
    ''' </summary>
    Private Sub cb_funktion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_funktion.SelectedIndexChanged
        Dim k As tkey_m
        k = lb_a_key.SelectedItem
        k.Funktion_setzen(myowner.serialnumber, cb_funktion.SelectedIndex)
    End Sub

    ''' <summary>
    ''' A click in the available list clears the assigned selection and hides its editors, so only
    ''' one list holds a selection.
    ''' </summary>
    Private Sub lb_n_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_n_key.Click
        lb_a_key.SelectedIndex = -1
        cb_funktion.Visible = False
        tb_key_bez.Visible = False
    End Sub

    ''' <summary>
    ''' The reverse case: a click in the assigned list clears the available selection.
    ''' </summary>
    Private Sub lb_a_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_a_key.Click
        lb_n_key.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Renames the selected assigned key, then rebuilds the lists so the new name is shown and
    ''' sorted.
    ''' </summary>
    Private Sub tb_key_bez_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_key_bez.Leave
        Dim ak As tkey_m
        If lb_a_key.SelectedItems.Count = 1 Then
            ak = lb_a_key.SelectedItem
            ak.Bezeichnung = tb_key_bez.Text
            sortlist()
        End If
    End Sub

    Private Sub dialog_tLeser_M_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint, TabGrundeinstellungen.Paint

    End Sub

    ''' <summary>
    ''' Stores central mode in bit 7 of byte "6" and locks or unlocks the key lists, key buttons,
    ''' relay time, protocol fields and related settings together. Unchecking re-enables each of
    ''' them.
    ''' </summary>
    Private Sub cb_extern_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_extern.CheckedChanged
        myowner.o_stoarage.set_bit(0, "6", 7, cb_extern.Checked)
        lb_a_key.Enabled = Not cb_extern.Checked
        lb_n_key.Enabled = Not cb_extern.Checked
        cb_rdauer.Enabled = Not cb_extern.Checked
        cb_Programmiersperre.Enabled = Not cb_extern.Checked
        cb_ohne_bus.Enabled = Not cb_extern.Checked
        b_add.Enabled = Not cb_extern.Checked
        b_delete.Enabled = Not cb_extern.Checked
        b_delete_pkey.Enabled = Not cb_extern.Checked
        b_add_pkey.Enabled = Not cb_extern.Checked
        b_sort_alph.Enabled = Not cb_extern.Checked
        b_sort_no.Enabled = Not cb_extern.Checked
        b_zuordnung.Enabled = Not cb_extern.Checked
        b_read_keym.Enabled = Not cb_extern.Checked
        b_protokoll1.Enabled = Not cb_extern.Checked
        b_protokoll2.Enabled = Not cb_extern.Checked
        b_protokoll3.Enabled = Not cb_extern.Checked
        b_protokoll4.Enabled = Not cb_extern.Checked
        tb_freiesprotokoll_1.Enabled = Not cb_extern.Checked
        tb_freiesprotokoll_2.Enabled = Not cb_extern.Checked
        tb_freiesprotokoll_3.Enabled = Not cb_extern.Checked
        tb_freiesprotokoll_4.Enabled = Not cb_extern.Checked
        tb_mastertransponder.Enabled = Not cb_extern.Checked
        tb_sfk_sabotage.Enabled = Not cb_extern.Checked
    End Sub

    ''' <summary>
    ''' Rebuilds the lists whenever the form is entered, so key changes made in other dialogs show
    ''' up.
    ''' </summary>
    Private Sub dialog_tLeser_M_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        sortlist()
    End Sub

    ''' <summary>
    ''' Opens the assignment dialog modally once for each selected available key, one after another.
    ''' </summary>
    Private Sub b_zuordnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_zuordnung.Click
        Dim c As tkey_m
        For Each c In lb_n_key.SelectedItems
            dialog_zuordnung.MyKeyM = c
            dialog_zuordnung.ShowDialog(Me)
        Next
    End Sub

    ''' <summary>
    ''' Leaving the basic tab clears the assigned selection; through its SelectedIndexChanged
    ''' handler, that hides the function and name editors.
    ''' </summary>
    Private Sub TabGrundeinstellungen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabGrundeinstellungen.Leave
        lb_a_key.SelectedIndex = -1
    End Sub


    Private Sub tb_freiesprotokoll_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_freiesprotokoll_1.TextChanged
        ' Only four or eight characters are written; any other length leaves storage untouched.
        ' Each pair of hex digits is one byte from offset 8: "12AB34CD" writes &H12, &HAB, &H34
        ' and &HCD to bytes 8 to 11 and sets bit 1 of byte "5", while "12AB" writes bytes 8 and 9
        ' and clears that bit.
        If tb_freiesprotokoll_1.Text.Length <> 4 And tb_freiesprotokoll_1.Text.Length <> 8 Then Exit Sub
        Dim x As Integer

        For x = 0 To tb_freiesprotokoll_1.Text.Length - 1 Step 2
            ' x steps 0, 2, 4, 6, so x / 2 is the byte offset 0 to 3 from the protocol's start.
            myowner.o_stoarage.set_byte(0, 8 + (x / 2), Val("&H" & tb_freiesprotokoll_1.Text.Substring(0 + x, 2)), True)
        Next
        myowner.o_stoarage.set_bit(0, "5", 1, tb_freiesprotokoll_1.Text.Length > 4)
    End Sub

    ''' <summary>
    ''' Same scheme as protocol 1, at bytes 12 to 15 with bit 2 of byte "5".
    ''' </summary>
    Private Sub tb_freiesprotokoll_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_freiesprotokoll_2.TextChanged
        If tb_freiesprotokoll_2.Text.Length <> 4 And tb_freiesprotokoll_2.Text.Length <> 8 Then Exit Sub
        Dim x As Integer

        For x = 0 To tb_freiesprotokoll_2.Text.Length - 1 Step 2
            myowner.o_stoarage.set_byte(0, 12 + (x / 2), Val("&H" & tb_freiesprotokoll_2.Text.Substring(0 + x, 2)), True)
        Next
        myowner.o_stoarage.set_bit(0, "5", 2, tb_freiesprotokoll_2.Text.Length > 4)
    End Sub

    ''' <summary>
    ''' Same scheme at bytes 16 to 19 with bit 3 of byte "5".
    ''' </summary>
    Private Sub tb_freiesprotokoll_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_freiesprotokoll_3.TextChanged
        If tb_freiesprotokoll_3.Text.Length <> 4 And tb_freiesprotokoll_3.Text.Length <> 8 Then Exit Sub
        Dim x As Integer
        For x = 0 To tb_freiesprotokoll_3.Text.Length - 1 Step 2
            myowner.o_stoarage.set_byte(0, 16 + (x / 2), Val("&H" & tb_freiesprotokoll_3.Text.Substring(0 + x, 2)), True)
        Next
        myowner.o_stoarage.set_bit(0, "5", 3, tb_freiesprotokoll_3.Text.Length > 4)
    End Sub
    ''' <summary>
    ''' Same scheme at bytes 20 to 23 with bit 4 of byte "5".
    ''' </summary>
    Private Sub tb_freiesprotokoll_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_freiesprotokoll_4.TextChanged
        If tb_freiesprotokoll_4.Text.Length <> 4 And tb_freiesprotokoll_4.Text.Length <> 8 Then Exit Sub
        Dim x As Integer
        For x = 0 To tb_freiesprotokoll_4.Text.Length - 1 Step 2
            myowner.o_stoarage.set_byte(0, 20 + (x / 2), Val("&H" & tb_freiesprotokoll_4.Text.Substring(0 + x, 2)), True)
        Next
        myowner.o_stoarage.set_bit(0, "5", 4, tb_freiesprotokoll_4.Text.Length > 4)
    End Sub

    ''' <summary>
    ''' The protocol dialog is shown modeless and gets the text box itself. Any text it puts into
    ''' the box is saved through that box's TextChanged handler.
    ''' </summary>
    Private Sub b_protokoll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_protokoll1.Click
        dialog_melder_protokoll.tb_melderprotokoll = tb_freiesprotokoll_1
        dialog_melder_protokoll.Show(Me)

    End Sub

    Private Sub b_protokoll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_protokoll2.Click
        dialog_melder_protokoll.tb_melderprotokoll = tb_freiesprotokoll_2
        dialog_melder_protokoll.Show(Me)
    End Sub

    Private Sub b_protokoll3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_protokoll3.Click
        dialog_melder_protokoll.tb_melderprotokoll = tb_freiesprotokoll_3
        dialog_melder_protokoll.Show(Me)
    End Sub

    Private Sub b_protokoll4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_protokoll4.Click
        dialog_melder_protokoll.tb_melderprotokoll = tb_freiesprotokoll_4
        dialog_melder_protokoll.Show(Me)
    End Sub

    ''' <summary>
    ''' Reading keys requires the programming lock to be checked and the storage Status not to be
    ''' "e". If either check fails, only a message is shown.
    ''' </summary>
    Private Sub b_read_keym_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_read_keym.Click
        If cb_Programmiersperre.Checked = False Then
            MessageBox.Show(set_string(1140, "Für diese Funktion bitte Programmiesperre setzen und den EEPROM aktualisieren"))
            Exit Sub
        End If
        If myowner.o_stoarage.Status = "e" Then
            MessageBox.Show(set_string(1141, "Für diese Funktion bitte den EEPROM aktualisieren"))
            Exit Sub
        End If

        dialog_read_keym.myowner = Me
        dialog_read_keym.ShowDialog()
        ' The read dialog may register keys, so the lists are rebuilt after it closes.
        sortlist()
    End Sub

    ''' <summary>
    ''' The programming lock is bit 0 of byte "5".
    ''' </summary>
    Private Sub cb_Programmiersperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Programmiersperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, "5", 0, cb_Programmiersperre.Checked)
    End Sub

    ''' <summary>
    ''' Operation without the bus is bit 4 of byte "6".
    ''' </summary>
    Private Sub cb_ohne_bus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_ohne_bus.CheckedChanged
        myowner.o_stoarage.set_bit(0, "6", 4, cb_ohne_bus.Checked)
    End Sub

    ''' <summary>
    ''' The door opener relay flag is bit 5 of byte "5".
    ''' </summary>
    Private Sub cb_tueroeffnerrelais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_tueroeffnerrelais.CheckedChanged
        myowner.o_stoarage.set_bit(0, "5", 5, cb_tueroeffnerrelais.Checked)
    End Sub

    ''' <summary>
    ''' Acoustic signalling is bit 7 of byte "5".
    ''' </summary>
    Private Sub cb_akkustische_signalisierung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_akustische_signalisierung.CheckedChanged
        myowner.o_stoarage.set_bit(0, "5", 7, cb_akustische_signalisierung.Checked)
    End Sub

    ''' <summary>
    ''' Programming mode is bit 6 of byte "5".
    ''' </summary>
    Private Sub cb_programmiermodus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_programmiermodus.CheckedChanged
        myowner.o_stoarage.set_bit(0, "5", 6, cb_programmiermodus.Checked)
    End Sub

    ''' <summary>
    ''' The text is padded with leading zeros to six characters and must then be exactly six hex
    ''' digits, otherwise nothing is written. For example, "1F" becomes "00001F" and writes 0, 0 and
    ''' &amp;H1F to bytes 24 to 26.
    ''' </summary>
    Private Sub tb_mastercode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_mastercode.TextChanged
        Dim tmp As String

        tmp = Modul_OBDAVIO.Right("000000" & tb_mastercode.Text, 6)
        If Not System.Text.RegularExpressions.Regex.IsMatch(tmp, "^[0-9A-Fa-f]{6}$") Then Exit Sub

        myowner.o_stoarage.set_byte(0, 24, CInt("&H" & tmp.Substring(0, 2)), True)
        myowner.o_stoarage.set_byte(0, 25, CInt("&H" & tmp.Substring(2, 2)), True)
        myowner.o_stoarage.set_byte(0, 26, CInt("&H" & tmp.Substring(4, 2)), True)

    End Sub


    ''' <summary>
    ''' The sabotage function box is editable only with the sabotage alarm checked and central mode
    ''' off; the alarm flag is bit 5 of byte "6".
    ''' </summary>
    Private Sub cb_sabotagealarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_sabotagealarm.CheckedChanged
        tb_sfk_sabotage.Enabled = cb_sabotagealarm.Checked And Not cb_extern.Checked
        myowner.o_stoarage.set_bit(0, "6", 5, cb_sabotagealarm.Checked)
    End Sub

    ''' <summary>
    ''' Copies the selected keys of both lists, available keys first, one line each: "0000", the key
    ''' number, a tab and the name. The clipboard is cleared even when nothing is selected, and new
    ''' text is set only when at least one line exists.
    ''' </summary>
    Private Sub b_kopieren_za_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_kopieren_za.Click
        Dim clipText As String = ""
        Dim c As tkey_m

        Clipboard.Clear()
        For Each c In lb_n_key.SelectedItems
            clipText &= "0000" & c.Key & vbTab & c.Bezeichnung & vbCrLf
        Next
        For Each c In lb_a_key.SelectedItems
            clipText &= "0000" & c.Key & vbTab & c.Bezeichnung & vbCrLf
        Next
        If clipText.Length > 0 Then Clipboard.SetText(clipText)
    End Sub
End Class
