' This part of the main form connects the device tree and its menus to device EEPROM work: reading
' a single device, writing changed or all EEPROMs of a project back to the bus, finding devices,
' and adding or removing extensions. Handlers find their project and device from the level of the
' selected TreeView node: level 1 holds the obdavio_project in its Tag, level 3 a device, and
' level 4 an item below a device. The form-wide flag werkszustand_laden is set from
' dialog_werkszustand just before a device is read or displayed, and it is reset once that step is
' done. Writing to the bus goes through eeproms_aktualisieren, which both update menus call, and
' is only offered while SP_Bus is open. The form's Load handler translates all control texts and
' applies the settings for help, branding, monitor and language.
Imports System.Threading

Partial Public Class form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the selected device's EEPROM, or only shows its window when its first storage is not
    ''' selected. For a BelsavexDevice with werkszustand_laden set, the stored values are cleared
    ''' instead of read, so the device comes back in its factory state.
    ''' </summary>
    Private Sub AuslesenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuslesenToolStripMenuItem.Click
        'EEPROM vom gerät auslesen
        Dim selected_device As obdavio_device, selected_project As obdavio_project
        Dim sn As String
        ' Only device nodes (level 3) are handled, and their grandparent node carries the project.
        ' Any other level just shows the message.
        If TreeView1.SelectedNode.Level = 3 Then
            selected_device = CType(TreeView1.SelectedNode.Tag, obdavio_device)
            selected_project = CType(TreeView1.SelectedNode.Parent.Parent.Tag, obdavio_project)
            ' The factory-state question is asked only with erwtkisv on and for a BelsavexDevice in
            ' video configuration. Otherwise werkszustand_laden keeps its current value.
            If My.Settings.erwtkisv Then
                Dim nachfrage As Boolean = False
                If selected_device.ToString.Contains("BelsavexDevice") Then
                    ' This implicit conversion relies on every device whose ToString contains
                    ' "BelsavexDevice" being a BelsavexDevice. Any other object would make it throw.
                    Dim tkisv As BelsavexDevice = selected_device
                    nachfrage = tkisv.videokonfiguration
                End If
                If nachfrage Then
                    ' On Cancel the handler stops before anything is read, and werkszustand_laden
                    ' keeps the value it had.
                    If dialog_werkszustand.ShowDialog = DialogResult.Cancel Then
                        Exit Sub
                    Else
                        werkszustand_laden = dialog_werkszustand.rb_werkszustand.Checked
                    End If
                End If
            End If
            ' For these two device name prefixes the device is marked not detected and the tree is
            ' rebuilt. After a 500 ms pause it is looked up again by serial number in the
            ' project's geraeteliste, so every later step works on whatever object the list holds
            ' under that serial.
            If selected_device.s_name.StartsWith("ASI11000") Or selected_device.s_name.StartsWith("TKEBM") Then
                ' The serial number is saved first because selected_device is replaced below and
                ' the lookup needs the old value.
                sn = selected_device.serialnumber
                selected_device.erkannt = False
                UpdateTree(False)

                Thread.Sleep(500)

                selected_device = CType(selected_project.geraeteliste.Item(sn), obdavio_device)
            End If
            ' The storage's selected flag chooses between a real read from the device and the
            ' display-only branch at the end.
            If selected_device.o_stoarage.selected Then
                If (selected_device.ToString.Contains("ipakl")) Then
                    ' Before a reread, this device's serial is deregistered from every key record
                    ' in the project's key list, so that keys point to it again only after the new
                    ' EEPROM content is in.
                    For Each ipkey As KeyRecord In selected_device.myprojekt.AC_Keylist
                        ipkey.deregister(selected_device.serialnumber)
                    Next
                End If
                ' The same deregistration is done for the M key list when the device's ToString
                ' contains "tLeser_M".
                If selected_device.ToString.Contains("tLeser_M") Then
                    For Each ipkey As tkey_m In selected_device.myprojekt.AC_M_Keylist
                        ipkey.deregister(selected_device.serialnumber)
                    Next
                End If
                If selected_device.ToString.Contains("BelsavexDevice") And werkszustand_laden Then
                    ' The bound is inclusive, so up to nine value sets are cleared. For example
                    ' sides = 2 clears entries 0, 1 and 2, and sides = 12 is capped to entries 0
                    ' through 8.
                    For i As Integer = 0 To Math.Min(selected_device.o_stoarage.sides, 8)
                        selected_device.o_stoarage.c_eepromvalues(i).Clear()
                    Next
                    If Not selected_device.o_stoarage2 Is Nothing Then
                        For i As Integer = 0 To Math.Min(selected_device.o_stoarage2.sides, 8)
                            selected_device.o_stoarage2.c_eepromvalues(i).Clear()
                        Next

                        ' Status "e" is the state that eeproms_aktualisieren checks in update
                        ' mode. This marks the second storage for transfer the next time the
                        ' EEPROMs are updated.
                        selected_device.o_stoarage2.Status = "e"
                    End If
                    ' After standard() the device window is closed and built again by display, so
                    ' it shows the reset values rather than the old ones.
                    selected_device.standard()
                    selected_device.myfenster.Close()
                    selected_device.display(selected_project)
                Else

                    ' Because And evaluates both sides, load_from_device always runs. The window
                    ' is reopened only when the load returned True and the device's window is
                    ' visible, and only then is a second storage read as well.
                    If selected_device.o_stoarage.load_from_device() And selected_device.is_visible Then
                        If Not selected_device.o_stoarage2 Is Nothing Then
                            selected_device.o_stoarage2.load_from_device()
                        End If
                        selected_device.myfenster.Close()
                        selected_device.display(selected_project)
                    End If
                End If
            Else 'nur ansehen
                selected_device.display(CType(TreeView1.SelectedNode.Parent.Parent.Tag, obdavio_project))
            End If
            ' The flag applies to one read or display only. It is cleared here so a later action
            ' does not load the factory state by accident.
            werkszustand_laden = False
        Else
            MessageBox.Show(set_string(468, "Bitte Gerät im Gerätebaum markieren"))
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a node acts according to its level: a device or an item below it opens its
    ''' window, the root starts a new project, and a level-2 node starts a device search while the
    ''' bus is open.
    ''' </summary>
    Private Sub TreeView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDoubleClick
        ' While tastendialog is set, double-clicks are ignored completely.
        If tastendialog Then Exit Sub
        ' aktNode is taken from the mouse position and only expanded. The level checks below use
        ' TreeView1.SelectedNode.
        aktNode = TreeView1.GetNodeAt(e.X, e.Y)
        If aktNode Is Nothing Then Exit Sub
        aktNode.Expand()
        If TreeView1.SelectedNode.Level = 3 Then
            Dim selected_device As obdavio_device = CType(TreeView1.SelectedNode.Tag, obdavio_device)
            If My.Settings.erwtkisv Then
                Dim nachfrage As Boolean = False
                If selected_device.ToString.Contains("BelsavexDevice") Then
                    Dim tkisv As BelsavexDevice = selected_device
                    If tkisv.videokonfiguration Then
                        ' Unlike the read-out, this asks only while the second storage is not
                        ' b_selected. For a BelsavexDevice in video configuration, o_stoarage2 must
                        ' exist here.
                        If Not selected_device.o_stoarage2.b_selected Then
                            nachfrage = True
                        End If
                    End If
                End If
                If nachfrage Then
                    If dialog_werkszustand.ShowDialog = DialogResult.Cancel Then
                        Exit Sub
                    Else
                        werkszustand_laden = dialog_werkszustand.rb_werkszustand.Checked
                    End If
                End If
            End If
            ' The device window is shown with the project from the grandparent node, and the
            ' factory-state flag is cleared again right after.
            selected_device.display(CType(TreeView1.SelectedNode.Parent.Parent.Tag, obdavio_project))
            werkszustand_laden = False
        ElseIf TreeView1.SelectedNode.Level = 4 Then
            Dim selected_merker As obdavio_device = CType(TreeView1.SelectedNode.Tag, obdavio_device)
            ' Level-4 nodes sit one level deeper, so their project is found at the
            ' great-grandparent node.
            selected_merker.display(CType(TreeView1.SelectedNode.Parent.Parent.Parent.Tag, obdavio_project))
        ElseIf TreeView1.SelectedNode.Level = 0 Then
            TreeView1.ExpandAll()
            MenuProjekteNeu_Click(sender, e)
        ElseIf TreeView1.SelectedNode.Level = 2 AndAlso SP_Bus.IsOpen Then
            GeraeteSuchenToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Starts a search for all devices of the project that contains the selected node, provided at
    ''' least one project exists.
    ''' </summary>
    Private Sub GeräteSuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeräteSuchenToolStripMenuItem.Click
        If o_projektliste.Count = 0 Then
            MessageBox.Show(set_string(479, "Bitte zunächst ein Projekt anlegen!"))
        Else
            ' The selected node is walked up to its project node, whose Tag is the obdavio_project.
            Dim projekt_node As TreeNode = TreeView1.SelectedNode
            While projekt_node IsNot Nothing AndAlso projekt_node.Level > 1
                projekt_node = projekt_node.Parent
            End While
            If projekt_node Is Nothing OrElse projekt_node.Level <> 1 Then
                MessageBox.Show(set_string(1061, "Bitte ein Projekt im Gerätebaum markieren!"))
                Exit Sub
            End If
            akt_project = CType(projekt_node.Tag, obdavio_project)
            ' The search state is reset before geraete_suchen runs: the step counter goes to zero
            ' and the device type to "0".
            iSRCStep = 0
            s_geraeteart = "0"
            geraete_suchen("all")
        End If
    End Sub

#Region " alle eeproms einlesen"

    'soll nur änderungen laden
    Private Sub AlleGeräteEEPROMsAktualisierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleGeräteEEPROMsAktualisierenToolStripMenuItem.Click, AktualisierenToolStripMenuItem1.Click
        ' Nothing happens while the bus port is closed; no message is shown.
        If SP_Bus.IsOpen Then
            eeproms_aktualisieren(False)
        End If
    End Sub
    ''' <summary>
    ''' Writes EEPROM contents of every device in one project to the bus. With vollstaendig True,
    ''' every selected storage is first flagged as fully changed and then transferred. With False,
    ''' only selected storages whose Status is "e" are transferred.
    ''' </summary>
    Private Sub eeproms_aktualisieren(ByVal vollstaendig As Boolean)
        Dim akt_device As obdavio_device
        Dim ltimer As Long, akt_project As obdavio_project
        ' ltimer holds the second of the last transfer. Starting at zero makes the first device's
        ' wait check come out far above 20, so no wait happens before the first transfer.
        ltimer = 0
        ' With exactly one project open it is used directly, whatever node is selected. Otherwise
        ' the project comes from the selected node's level.
        If o_projektliste.Count = 1 Then 'es kann auch mit hauptmenü auufgerufen werden
            akt_project = CType(o_projektliste.Item(1), obdavio_project)
        Else
            ' The number of Parent steps matches the node depth: level 1 is the project itself,
            ' and level 4 needs three steps up.
            Select Case TreeView1.SelectedNode.Level
                Case 4
                    akt_project = CType(TreeView1.SelectedNode.Parent.Parent.Parent.Tag, obdavio_project)
                Case 3
                    akt_project = CType(TreeView1.SelectedNode.Parent.Parent.Tag, obdavio_project)
                Case 2
                    akt_project = CType(TreeView1.SelectedNode.Parent.Tag, obdavio_project)
                Case 1
                    akt_project = CType(TreeView1.SelectedNode.Tag, obdavio_project)
                Case Else
                    MessageBox.Show(set_string(1061, "Bitte ein Projekt im Gerätebaum markieren!"))
                    Exit Sub
            End Select
        End If
        If My.Settings.erwtkisv Then
            Dim nachfrage As Boolean = False
            ' Or accumulates, so a single BelsavexDevice in video configuration among many is
            ' enough to trigger the warning.
            For Each akt_device In akt_project.geraeteliste
                If akt_device.ToString.Contains("BelsavexDevice") Then
                    Dim tkisv As BelsavexDevice = akt_device
                    nachfrage = nachfrage Or tkisv.videokonfiguration
                End If
            Next
            If nachfrage Then
                ' Answering No cancels the whole update before anything is written.
                If MessageBox.Show(set_string(1190, "Dieser Vorgang dauert pro TKISV > 10 min. Normalerweise reicht eine Aktualisierung der Geräte-EEPROMs. Möchten Sie den Vorgang trotzdem fortsetzen?"), "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If
        For Each akt_device In akt_project.geraeteliste
            ' Only belsavex_as and PUK-DSP devices wait, and only when they are about to be
            ' transferred: always in full mode, otherwise only when the first storage's Status is
            ' "e".
            If (akt_device.ToString.Contains("belsavex_as") Or akt_device.name.StartsWith("PUK-DSP")) AndAlso (vollstaendig Or (akt_device.o_stoarage.Status = "e")) Then
                Dim aktime As Long
                Const anzeige_dauer As Integer = 20
                ' This is the number of seconds since the last transfer. For example, if the last
                ' transfer ended at second 1000 and it is now second 1007, aktime is 7. The
                ' progress bar maximum becomes 20 − 7 = 13 and the loop below waits 13 seconds.
                aktime = Now.Ticks() / TimeSpan.TicksPerSecond - ltimer
                If aktime < anzeige_dauer Then
                    Form_Fortschritt.ProgressBar1.Value = 0
                    Form_Fortschritt.b_abbrechen.Visible = False
                    Form_Fortschritt.Text = ""
                    Form_Fortschritt.Label1.Text = "System Reset!"
                    Form_Fortschritt.Label2.Text = ""
                    Form_Fortschritt.ProgressBar1.Maximum = anzeige_dauer - aktime
                    Form_Fortschritt.ProgressBar1.Step = 1
                    ' DoEvents lets the progress form paint before the UI thread is blocked by the
                    ' sleep loop.
                    Form_Fortschritt.Show()
                    Application.DoEvents()
                End If
                ' Each pass sleeps one second on the UI thread and moves the bar one step, until
                ' 20 seconds have passed since the last transfer.
                While aktime < anzeige_dauer
                    Thread.Sleep(1000)
                    Form_Fortschritt.ProgressBar1.PerformStep()
                    aktime += 1
                End While
                ' Hide is called even when no wait was needed, which leaves a form that was never
                ' shown unchanged.
                Form_Fortschritt.Hide()
            End If
            If vollstaendig Then
                If akt_device.o_stoarage.selected Then
                    ' In full mode alles_geaendert runs before restore2bus, so the whole storage
                    ' is sent and not just its changed values.
                    akt_device.o_stoarage.alles_geaendert()
                    akt_device.o_stoarage.restore2bus()
                    ' The time of each transfer is stored, so the next belsavex_as or PUK-DSP
                    ' device waits relative to it.
                    ltimer = Now.Ticks() / TimeSpan.TicksPerSecond
                End If
            Else
                If akt_device.o_stoarage.selected AndAlso (akt_device.o_stoarage.Status = "e") Then
                    akt_device.o_stoarage.restore2bus()
                    ltimer = Now.Ticks() / TimeSpan.TicksPerSecond
                End If
            End If
            ' The second storage is written only when erwtkisv is on. It follows the same full or
            ' changed-only rule as the first, and a transfer here also resets the wait timer.
            If Not akt_device.o_stoarage2 Is Nothing And My.Settings.erwtkisv Then

                If vollstaendig Then
                    If akt_device.o_stoarage2.selected Then
                        akt_device.o_stoarage2.alles_geaendert()
                        akt_device.o_stoarage2.restore2bus()
                        ltimer = Now.Ticks() / TimeSpan.TicksPerSecond
                    End If
                Else
                    If akt_device.o_stoarage2.selected AndAlso (akt_device.o_stoarage2.Status = "e") Then
                        akt_device.o_stoarage2.restore2bus()
                        ltimer = Now.Ticks() / TimeSpan.TicksPerSecond
                    End If
                End If
            End If

        Next
    End Sub
#End Region

    ''' <summary>
    ''' Switches to German unless German is already checked. Leaving user-specific language and
    ''' saving the setting before Restart lets the new process start with it.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        If Not DeutschToolStripMenuItem.Checked Then
            My.Settings.languser = False
            My.Settings.lang = "de"
            My.Settings.Save()
            Application.Restart()
            ' Under Mono, Restart closes every form but the hidden StartInfo's loop keeps waiting,
            ' so the old process would stay; once the forms are gone it is ended here.
            If IsDisposed Then End
        End If
    End Sub

    ''' <summary>
    ''' Switches to English the same way the German item does, using the same restart handling.
    ''' </summary>
    Private Sub EnglischToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglischToolStripMenuItem.Click
        If Not EnglischToolStripMenuItem.Checked Then
            My.Settings.languser = False
            My.Settings.lang = "en"
            My.Settings.Save()
            Application.Restart()
            If IsDisposed Then End
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected extension from its owner and rebuilds the tree. An open extension
    ''' window is closed first.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem1.Click
        'erweiterung löschen
        Dim erw As obdavio_erweiterung = CType(TreeView1.SelectedNode.Tag, obdavio_erweiterung)
        If erw.is_visible Then
            erw.myfenster.Close()
        End If
        ' Removal goes by position, using the node's zero-based Index plus one. For example, the
        ' first extension node (Index 0) removes position 1, so extension nodes must stay in the
        ' same order as the owner's childs.
        erw.myowner.childs.Remove(TreeView1.SelectedNode.Index + 1)
        UpdateTree(False)
    End Sub

#Region "obdavio erweiterungen"

    ''' <summary>
    ''' One handler serves four menu items, and sender decides the extension type. The selected
    ''' node's Tag must be a obdavio_device, which is passed to the new extension.
    ''' </summary>
    Private Sub ErweiterungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PETToolStripMenuItem.Click, PDTToolStripMenuItem.Click, PUKToolStripMenuItem.Click, TCKEToolStripMenuItem.Click 'erweiterung hinzufügen
        Dim akt_device As obdavio_device = CType(TreeView1.SelectedNode.Tag, obdavio_device)
        If sender.Equals(PUKToolStripMenuItem) Then

            Dim puk As New pukerw(akt_device)
            akt_device.childs.Add(puk)
        ElseIf sender.Equals(PDTToolStripMenuItem) Then

            Dim puk As New PdtExtension(akt_device)
            akt_device.childs.Add(puk)
        ElseIf sender.Equals(PETToolStripMenuItem) Then

            Dim puk As New PetDevice(akt_device)
            akt_device.childs.Add(puk)
        ElseIf sender.Equals(TCKEToolStripMenuItem) Then

            Dim puk As New tcke(akt_device)
            akt_device.childs.Add(puk)

        End If
        ' The tree is rebuilt so the new extension shows up below the device.
        UpdateTree(False)

    End Sub

#End Region


    ''' <summary>
    ''' Opens the alarm test dialog modally, with this form as its owner.
    ''' </summary>
    Private Sub AlarmierungMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmierungMenuItem.Click
        dialog_notruf_test.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' Each control text comes from set_string, with a table number and the German default.
    ''' </summary>
    Private Sub form_main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'texte der form übersetzen

        AktionToolStripMenuItem.Text = set_string(21, "Aktion") 'aktion
        AktualisierenToolStripMenuItem.Text = set_string(81, "aktualisieren") 'aktualisieren
        AktualisierenToolStripMenuItem1.Text = set_string(81, "aktualisieren") 'aktualisieren
        AlarmierungMenuItem.Text = set_string(901, "Alarmierung testen") 'Alarmierung testen
        AlleGeräteEEPROMsAktualisierenToolStripMenuItem.Text = set_string(85, "Alle Geräte-EEPROMs aktualisieren") 'Alle Geräte-EEPROMs aktualisieren
        AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem.Text = set_string(903, "Alle Geräte-EEPROMs vollständig übertragen") 'Alle Geräte-EEPROMs vollständig übertragen
        AlleGeräteEEPROMsAuslesenToolStripMenuItem.Text = set_string(1172, "Alle Geräte-EEPROMs auslesen") 'Alle Geräte-EEPROMs einlesen
        AlleToolStripMenuItem.Text = set_string(36, "Alle") 'alle
        AusblendenToolStripMenuItem.Text = set_string(48, "Hilfe ausblenden") 'Hilfe ausblenden
        AusgewähltesGerätToolStripMenuItem.Text = set_string(35, "Ausgewähltes Gerät") 'Ausgewähltes gerät
        AuslesenToolStripMenuItem.Text = set_string(83, "auslesen") 'auslesen
        b_loeschen.Text = set_string(909, "Löschen") 'löschen
        BeendenToolStripMenuItem.Text = set_string(39, "Beenden") 'beenden
        Button2.Text = set_string(76, "Protokoll eingeben") 'Protokoll eingeben
        CheckBox1.Text = set_string(53, "Rücksetzfunktion (FlipFlop)") 'rücksetzen
        CheckBox10.Text = set_string(54, "Gesprächsanfang") 'gesprächsanfang
        CheckBox11.Text = set_string(55, "Türöffnerfunktion") 'türöffnerfunktion
        CheckBox12.Text = set_string(56, "Internruf") 'internruf
        CheckBox13.Text = set_string(57, "Türruf") 'türruf
        CheckBox14.Text = set_string(58, "Etagenruf") 'etagenruf
        CheckBox15.Text = set_string(53, "Rücksetzfunktion (FlipFlop)") 'rücksetzen
        CheckBox16.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        CheckBox17.Text = set_string(54, "Gesprächsanfang") 'gesprächsanfang
        CheckBox18.Text = set_string(55, "Türöffnerfunktion") 'türöffnerfunktion
        CheckBox19.Text = set_string(56, "Internruf") 'internruf
        CheckBox2.Text = set_string(52, "Steuerfunktion") 'Steuerfunktion
        CheckBox20.Text = set_string(57, "Türruf") 'türruf
        CheckBox21.Text = set_string(58, "Etagenruf") 'etagenruf
        CheckBox22.Text = set_string(62, "Toggelfunktion") 'toggelfunktion
        CheckBox23.Text = set_string(63, "Programmiersperre") 'Programmiersperre
        CheckBox24.Text = set_string(64, "BRE1-VG") 'BRE1-VG
        CheckBox25.Text = set_string(53, "Rücksetzfunktion (FlipFlop)") 'rücksetzen
        CheckBox26.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        CheckBox27.Text = set_string(54, "Gesprächsanfang") 'gesprächsanfang
        CheckBox28.Text = set_string(55, "Türöffnerfunktion") 'türöffnerfunktion
        CheckBox29.Text = set_string(56, "Internruf") 'internruf
        CheckBox3.Text = set_string(54, "Gesprächsanfang") 'gesprächsanfang
        CheckBox30.Text = set_string(57, "Türruf") 'türruf
        CheckBox31.Text = set_string(58, "Etagenruf") 'etagenruf
        CheckBox32.Text = set_string(53, "Rücksetzfunktion (FlipFlop)") 'rücksetzen
        CheckBox33.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        CheckBox34.Text = set_string(54, "Gesprächsanfang") 'gesprächsanfang
        CheckBox35.Text = set_string(55, "Türöffnerfunktion") 'türöffnerfunktion
        CheckBox36.Text = set_string(56, "Internruf") 'internruf
        CheckBox37.Text = set_string(57, "Türruf") 'türruf
        CheckBox38.Text = set_string(58, "Etagenruf") 'etagenruf
        CheckBox4.Text = set_string(55, "Türöffnerfunktion") 'türöffnerfunktion
        CheckBox42.Text = set_string(73, "Schließen des Meldeeinganges schließt Relaikontakt") 'Schliessen des Meldeeingangs
        CheckBox43.Text = set_string(74, "Protokoll bei Öffnen des Meldeeinganges senden") 'Öffnen des Meldeeingangs
        CheckBox44.Text = set_string(75, "Protokoll bei Schließen des Meldeeinganges senden") 'Schliessen des Meldeeingangs
        CheckBox5.Text = set_string(56, "Internruf") 'internruf
        CheckBox6.Text = set_string(57, "Türruf") 'türruf
        CheckBox7.Text = set_string(58, "Etagenruf") 'etagenruf
        CheckBox8.Text = set_string(53, "Rücksetzfunktion (FlipFlop)") 'rücksetzen
        CheckBox9.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        DeutschToolStripMenuItem.Text = set_string(43, "Deutsch") 'deutsch
        BenutzerspezifischeSpracheToolStripMenuItem.Text = set_string(1306, "Benutzerspezifische Sprache") 'benutzerspezifische sprache
        EEPROMSpeichernToolStripMenuItem.Text = set_string(34, "EEPROM speichern") 'eeprom speichern
        EEPROMSpeichernToolStripMenuItem1.Text = set_string(80, "EEPROM") 'eeprom
        EERPOMToolStripMenuItem.Text = set_string(41, "EEPROM anzeigen") 'EEPROM anzeigen
        EinblendenToolStripMenuItem.Text = set_string(49, "Hilfe einblenden") 'Hilfe einblenden
        EnglischToolStripMenuItem.Text = set_string(44, "Englisch") 'englisch
        EntfernenToolStripMenuItem.Text = set_string(28, "schließen") 'schliessen
        ErweiterungHinzufügenToolStripMenuItem.Text = set_string(672, "Erweiterung hinzufügen") 'erweiterung hinzufügen
        ExpertenmodusToolStripMenuItem.Text = set_string(40, "Expertenmodus") 'expertenmodus
        ExtrasToolStripMenuItem.Text = set_string(734, "Extras") 'extras
        Fenster1ToolStripMenuItem.Text = set_string(828, "Fenster") 'fenster
        GeraeteSuchenToolStripMenuItem.Text = set_string(30, "suchen") 'suchen
        GeräteSuchenToolStripMenuItem.Text = set_string(84, "Geräte suchen") ' geräte suchen
        GeräteToolStripMenuItem.Text = set_string(29, "Geräte") 'geräte
        GrundzustandLadenToolStripMenuItem.Text = set_string(937, "Grundzustand laden") 'grundzustand laden
        HilfeToolStripMenuItem.Text = set_string(47, "Hilfe") 'hilfe
        HinzufügenToolStripMenuItem.Text = set_string(31, "hinzufügen") 'hinzufügen
        InfoToolStripMenuItem.Text = set_string(50, "Info") 'info
        KomplettSpeichernToolStripMenuItem.Text = set_string(82, "vollständig übertragen") 'vollständig übertragen
        ComPortLabel.Text = set_string(904, "OFFLINE") 'Offline
        Label10.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        Label11.Text = set_string(59, "Seriennummer") 'Seriennummer
        Label12.Text = set_string(65, "Abfallverzögerung") 'abfallverzögerung
        Label13.Text = set_string(66, "Anzugsverzögerung") 'anzugsverzögerung
        Label14.Text = set_string(67, "Beschreibung") 'beschereibung
        Label15.Text = set_string(68, "Seriennummer des BREX-XX") 'seriennummer des bre.x xx
        Label16.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        Label17.Text = set_string(59, "Seriennummer") 'seriennummer
        Label18.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        Label19.Text = set_string(59, "Seriennummer") 'seriennummer
        Label22.Text = set_string(77, "Melderprotokoll") 'Melderprotokoll
        Label6.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        Label7.Text = set_string(59, "Seriennummer") 'seriennummer
        Label8.Text = set_string(52, "Steuerfunktion") 'steuerfunktion
        Label9.Text = set_string(59, "Seriennummer") 'seriennummer
        LöschenToolStripMenuItem.Text = set_string(32, "löschen") 'löschen
        LöschenToolStripMenuItem1.Text = set_string(32, "löschen") 'löschen
        MenuGeraetHinzufuegen.Text = set_string(31, "hinzufügen") 'hinzufügen
        MenuGeraetSNrAendern.Text = set_string(33, "Seriennummer ändern") 'seriennummer ändern
        MenuLoeschen.Text = set_string(32, "löschen") 'löschen
        MenuProjekte.Text = set_string(22, "Projekte") 'projekte
        TreeView1.Nodes(0).Text = set_string(22, "Projekte") ' projekte
        MenuProjekteEntfernen.Text = set_string(28, "schließen") 'schließen
        MenuProjekteNeu.Text = set_string(24, "neu anlegen") 'neu anlegen
        MenuProjekteSpeichern.Text = set_string(25, "speichern") 'speichern
        MenuProjektSpeichernUnter.Text = set_string(26, "speichern unter") 'speichern unter
        MenuProjektUmbenennen.Text = set_string(27, "umbenennen") 'umbenennen
        MenuProjeteOeffnen.Text = set_string(23, "öffnen") 'öffnen
        MonitorToolStripMenuItem.Text = set_string(902, "Monitor") 'Monitor
        NeuesProjektAnlegenToolStripMenuItem.Text = set_string(86, "Neues Projekt anlegen") 'Neues Projekt anlegen
        OfflineToolStripMenuItem.Text = set_string(38, "offline") 'offline
        OnlineToolStripMenuItem.Text = set_string(37, "online") 'online
        OptionenToolStripMenuItem.Text = set_string(875, "Optionen") 'Optionen
        ProjektÖffnenToolStripMenuItem.Text = set_string(87, "Projekt öffnen") 'Projekt öffnen
        s1prog.Text = set_string(676, "1. Seriennummer Porgrammieren") '1. Seriennummer Porgrammieren 
        s2prog.Text = set_string(677, "2. Seriennummer programmieren") '2. Seriennummer programmieren 
        SeriennummerÄndernToolStripMenuItem.Text = set_string(33, "Seriennummer ändern") 'seriennummer ändern
        SpeichernToolStripMenuItem.Text = set_string(25, "speichern") 'speichern
        SpeichernUnterToolStripMenuItem.Text = set_string(26, "speichern unter") 'speichern unter
        SpracheToolStripMenuItem.Text = set_string(42, "Sprache") 'sprache
        SuchenToolStripMenuItem.Text = set_string(30, "suchen") 'suchen
        TabPage4.Text = set_string(60, "Seriennr. 1") 'seriennummer 1
        TabPage5.Text = set_string(61, "Parameter") 'parameter
        TabPage6.Text = set_string(69, "Seriennr. 2") 'seriennummer 2
        TabPage7.Text = set_string(70, "Etagenlicht Steuerung") 'etagenlicht steuerung
        TabPage8.Text = set_string(71, "Allg. Auslösung") 'allg. auslösung
        TabPage9.Text = set_string(72, "Meldereingang") 'meldereingang
        UmbenennenToolStripMenuItem.Text = set_string(27, "umbenennen") 'umbenennen
        VollständigÜbertragenToolStripMenuItem.Text = set_string(900, "vollständig übertragen")
        KurzmitteilungenToolStripMenuItem.Text = set_string(1305, "Kurzmitteilungen")
        ' The help panel follows the hilfe setting, and exactly one of the show-help and hide-help
        ' items is enabled.
        TableLayoutPanel1.Visible = My.Settings.hilfe
        AusblendenToolStripMenuItem.Enabled = My.Settings.hilfe
        EinblendenToolStripMenuItem.Enabled = Not My.Settings.hilfe
        ' Version 1 or 3 and version 2 get different titles, icons and background images. Any
        ' other value keeps the designer defaults.
        Select Case My.Settings.version
            Case 1, 3
                Me.Text = "configo " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
                Me.Panel1.BackgroundImage = My.Resources.OBDAVIO_Symbol
            Case 2
                Me.Text = set_string(1062, "BELSAVEX Inbetriebnahme-Software ") & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
                Me.Icon = My.Resources.icon_belsavex
                Me.Panel1.BackgroundImage = My.Resources.Jung_symbol
                ' With version 2, only this main-menu entry for full transfer is hidden.
                ' VollständigÜbertragenToolStripMenuItem stays and still leads to the same
                ' handler.
                AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem.Enabled = False
                AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem.Visible = False
        End Select

        MonitorToolStripMenuItem.Checked = My.Settings.monitor

        MonitorPanel.Visible = MonitorToolStripMenuItem.Checked

        ' The user-specific language is checked first. Only when it is off is a language item
        ' checked for "en" or "de", and any other lang value leaves all three unchecked.
        If My.Settings.languser Then
            BenutzerspezifischeSpracheToolStripMenuItem.Checked = True
        Else

            Select Case My.Settings.lang
                Case "en"
                    EnglischToolStripMenuItem.Checked = True
                Case "de"
                    DeutschToolStripMenuItem.Checked = True
            End Select
        End If

        ' Shown only with the obdavio setting on.
        AlarmierungMenuItem.Visible = My.Settings.obdavio

    End Sub

    ''' <summary>
    ''' Clicking the port label toggles the connection: it closes an open bus and otherwise opens
    ''' it.
    ''' </summary>
    Private Sub ComPortLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortLabel.Click
        If SP_Bus.IsOpen Then

            offline()
        Else

            online(False)
        End If
    End Sub

    ''' <summary>
    ''' Opens the options dialog modally, with this form as its owner.
    ''' </summary>
    Private Sub OptionenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionenToolStripMenuItem.Click
        dialog_optionen.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Full transfer of all EEPROMs, offered only while the bus is open. The warning's default
    ''' button is the second one (No), so pressing Enter cancels.
    ''' </summary>
    Private Sub AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleGeräteEEPROMsVollständigÜbertragenToolStripMenuItem.Click, VollständigÜbertragenToolStripMenuItem.Click
        If SP_Bus.IsOpen Then
            If MessageBox.Show(set_string(1063, "Dieser Vorgang kann sehr lange dauern. Normalerweise reicht eine Aktualisierung der Geräte-EEProms. Möchten Sie den Vorgang trotzdem fortsetzen?"), set_string(1015, "Warnung"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' True makes eeproms_aktualisieren flag every selected storage as changed before
                ' sending it.
                eeproms_aktualisieren(True)
            End If
        End If

    End Sub

End Class
