' Manages the main window's project tree: creating, renaming, saving and removing projects, and
' adding, copying, searching for, deleting and writing devices. Projects live in o_projektliste,
' keyed by name. TreeView1 mirrors them in levels: root (0), project (1), device category (2),
' device (3) and entries below a device (4). Project and device nodes carry their objects in Tag,
' and each change to the list is followed by UpdateTree(False). Saving always clones the project,
' runs prepare2store on the clone and writes it with BinaryFormatter. Device identification sends
' bus commands and polls WaitForKennung, and closing the form offers to save before the bus port
' is closed and settings are stored.
Imports System.IO.Ports
Imports System.Threading
Imports System.Drawing.Color

Partial Public Class form_main
    Inherits System.Windows.Forms.Form

    Dim s_protokoll As String = "" 'Protokollspeicher Geraetebuskommunikation
    Dim i_letzte_sn As Long = 0 'letzte geraetesn
    Public s_TraceBuf As String = "   " 'Puffer für jeden Datenstrang. Alle anderen Bytes werden über Events geleert
    ''' <summary>
    ''' Set True before each identification request in geraetkennung_ermitteln; its wait loop ends
    ''' early as soon as the flag reads False, otherwise after about one second.
    ''' </summary>
    Public WaitForKennung As Boolean = False
    ''' <summary>
    ''' VB Collection of obdavio_project objects keyed by project name, so Contains and Remove work
    ''' on the name. Renaming a project therefore means removing and re-adding it under the new key.
    ''' </summary>
    Public o_projektliste As Collection = New Collection
    Public tastendialog As Boolean = False
    Public s_psisn As Integer = 0 'simulierte türsprecherseriennummer
    Public s_psiname As String = "offline" 'simulierter türspechername
    Public demo As Boolean = False 'demomodus
    Public SearchOut As Boolean = False
    Public lastdevicetime As DateTime = Now
    Public tuerruf As String = "" 'simulierte tuerstationserdrufadresse
    Public fixcomport As String = ""
    Dim monitor As Boolean = False
    ''' <summary>
    ''' True only while geraetkennung_ermitteln is running its identification pass.
    ''' </summary>
    Public kennungsabfrage As Boolean = False
    Public receivekey As Boolean = False
    Dim lastkey As String = ""
    Dim leseras As String = "00"
    Public werkszustand_laden As Boolean = False
    Public mysmsstat As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Mono lays out the client area of an auto-sized MDI container at 1 x 1 pixel, which hides
        ' every device dialog.
        AutoSize = False
    End Sub

    ''' <summary>
    ''' Writes one project to disk and reports the outcome: Cancel if the user dismisses the file
    ''' dialog, OK after the file is written. If there is no project, or no project node is selected
    ''' while several are open, the function exits early with the default value, DialogResult.None.
    ''' MenuProjekteEntfernen treats only Cancel as a reason to stop.
    ''' </summary>
    Private Function projekt_speichern() As DialogResult
        Dim af As New obdavio_project("", "")
        Dim p As obdavio_project

        If o_projektliste.Count = 0 Then
            MessageBox.Show(set_string(471, "Kein Projekt geöffnet"))
            Exit Function
        End If

        ' With a single project, its node is taken directly as the first child of the root,
        ' whatever is selected. With several projects, a level-1 node must be selected.
        If  o_projektliste.Count = 1 Then
            p = TreeView1.Nodes(0).Nodes(0).Tag
        Else

            If TreeView1.SelectedNode.Level <> 1 Then
                MessageBox.Show(set_string(472, "Bitte ein Projekt markieren"))
                Exit Function
            End If
            p = CType(TreeView1.SelectedNode.Tag, obdavio_project)

        End If


        ' A project without a file name has not been saved yet, so it asks for a path first. An
        ' existing path is overwritten without asking.
        If p.datei = "" Then
            Dim mysave As New SaveFileDialog

            mysave.FileName = p.s_name
            mysave.Filter = set_string(469, "OBDAVIO Projekte (*.obdavio)|*.obdavio")
            Dim myret As DialogResult = mysave.ShowDialog()
            If myret = DialogResult.OK Then
                ' The path is set on the live project before cloning, so the clone carries it and
                ' later saves skip the dialog.
                p.datei = mysave.FileName                                     ' dem Projekt bekannt machen
                af = CType(p.Clone, obdavio_project)
                ' prepare2store runs on the clone, not on p, so the open project is not changed by
                ' the storing step. FileMode.Create truncates an existing file.
                af.prepare2store()
                Dim fs As New System.IO.FileStream( _
                       af.datei, _
                       System.IO.FileMode.Create)
                Dim serializer As _
                   New System.Runtime.Serialization. _
                       Formatters.Binary.BinaryFormatter
                serializer.Serialize(fs, af)
                fs.Close()
            Else
                Return (DialogResult.Cancel)
            End If

        Else
            af = CType(p.Clone, obdavio_project)
            af.prepare2store()
            Dim fs As New System.IO.FileStream( _
                 af.datei, _
                 System.IO.FileMode.Create)
            Dim serializer As _
       New System.Runtime.Serialization. _
           Formatters.Binary.BinaryFormatter
            serializer.Serialize(fs, af)
            fs.Close()
        End If

        Return (DialogResult.OK)

    End Function

    ''' <summary>
    ''' Validates the name and adds a new project under that name as key. Checks run in order:
    ''' duplicate name first, then empty or containing a dot. For example, "Haus.1" is rejected as
    ''' invalid and " Haus " is stored as "Haus".
    ''' </summary>
    Private Sub MenuProjekteNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuProjekteNeu.Click, NeuesProjektAnlegenToolStripMenuItem.Click

        OBDAVIOInputBox.LabelText.Text = set_string(473, "Bitte einen Projektnamen eingeben")
        OBDAVIOInputBox.Text = set_string(86, "Neues Projekt anlegen")
        Dim myreturn As DialogResult = OBDAVIOInputBox.ShowDialog(Me)
        If myreturn = DialogResult.OK Then
            Dim s As String = OBDAVIOInputBox.TextBox1.Text
            s = s.Trim()
            If o_projektliste.Contains(s) Then
                MessageBox.Show(set_string(474, "Projektname bereits vergeben"))
            Else
                If s = "" Or s.Contains(".") = True Then
                    MessageBox.Show(set_string(475, "Ungültiger Projektname"))
                Else
                    Dim p As New obdavio_project(s, "default")
                    ' The name is the collection key, which keeps project names unique within
                    ' o_projektliste.
                    o_projektliste.Add(p, s)
                    UpdateTree(False)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the add-device dialog without blocking. If a category node is selected, it preselects
    ''' that node's project and the matching device kind. The category index maps 0 to indoor, 1 to
    ''' outdoor, 2 to sensors/actuators, 3 to bus and 4 to access. Other selections leave the
    ''' dialog's defaults.
    ''' </summary>
    Private Sub MenuGeraetHinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MenuGeraetHinzufuegen.Click, HinzufügenToolStripMenuItem.Click
        If o_projektliste.Count = 0 Then
            MessageBox.Show(set_string(477, "Bitte zunächst ein Projekt anlegen"))
        Else
            dialog_add_device.Show(Me)
            If TreeView1.SelectedNode.Level = 2 Then
                Dim p As obdavio_project = CType(TreeView1.SelectedNode.Parent.Tag, obdavio_project)
                dialog_add_device.lb_projekt.SelectedItem = p.s_name
                Select Case TreeView1.SelectedNode.Index
                    Case 0
                        dialog_add_device.rb_Innenstation.Checked = True
                    Case 1
                        dialog_add_device.rb_aussenstation.Checked = True
                    Case 2
                        dialog_add_device.rb_senakt.Checked = True
                    Case 3
                        dialog_add_device.rb_bus.Checked = True
                    Case 4
                        dialog_add_device.rb_zutritt.Checked = True
                End Select

            End If

        End If
    End Sub

    ''' <summary>
    ''' Copies a dragged device into the project under the drop point. The source keeps its device:
    ''' the target receives a clone, even though the drag reports a Move effect.
    ''' </summary>
    Private Sub TreeView1_DragDrop(ByVal sender As Object, _
                       ByVal e As DragEventArgs) _
                       Handles TreeView1.DragDrop

        ' Dropping on a category or a device is redirected to the owning project, so a drop
        ' anywhere inside a project lands on that project.
        If TreeView1.SelectedNode.Level = 2 Then
            TreeView1.SelectedNode = TreeView1.SelectedNode.Parent
        ElseIf TreeView1.SelectedNode.Level = 3 Then ' zum Projektlevel gehn
            TreeView1.SelectedNode = TreeView1.SelectedNode.Parent.Parent
        End If

        If TreeView1.SelectedNode.Level = 1 Then ' kopierziel muss projekt sein
            If Not e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then Exit Sub

            Dim drpTree As TreeView = CType(sender, TreeView)

            ' The drop data is in the form of another TreeNode.
            Dim drgNode As TreeNode = _
                CType(e.Data.GetData( _
                    "System.Windows.Forms.TreeNode"), TreeNode)
            Dim targetnode As TreeNode = drpTree.SelectedNode

            'kopierquelle enth. rohe geräte daten
            Dim qd As obdavio_device = CType(drgNode.Tag, obdavio_device)

            Dim nd As New obdavio_device

            'Element kopieren
            nd = CType(qd.Clone, obdavio_device)

            ' The copy is added without its own window; deleting it later only closes a window
            ' when is_visible is True.
            nd.is_visible = False 'kopie soll nicht dargestellt werden

            ' kopierziel enth. Projektdaten
            Dim p As obdavio_project = CType(TreeView1.SelectedNode.Tag, obdavio_project)

            ' prüfen, ob sn schon verwendet wird

            If p.geraeteliste.Contains(nd.serialnumber) Then 'sn ist schon vorhanden
                ' With whithproject False the dialog only changes the serial number of the
                ' detached copy. If it is not confirmed with OK, nothing is added. The later Add
                ' uses nd.serialnumber as it stands after the dialog.
                With dialog_sn_neu
                    .whithproject = False
                    .adevice = nd
                    .Text = set_string(282, "Seriennummer bereits vorhanden")

                    If .ShowDialog(Me) <> DialogResult.OK Then
                        Exit Sub 'vorgang abbrechen
                    End If

                End With

            End If

            ' gerät an projekt anhängen
            p.geraeteliste.Add(nd, nd.serialnumber)

            'falls gerät ein ipakl gerät ist
            'projektkopie um die quellkeys erweitern
            If qd.GetType.ToString = "CymeLin.ipakl" Then
                ' For these device types the source project's key records are merged into the
                ' target project. Keys already present are skipped, because adding a duplicate key
                ' to a Collection raises an error. The type check compares the full type name,
                ' namespace included.
                For Each key As KeyRecord In qd.myprojekt.AC_Keylist
                    If Not p.AC_Keylist.Contains(key.key) Then
                        p.AC_Keylist.Add(key, key.key)
                    End If
                Next key
            End If

            If qd.GetType.ToString = "CymeLin.tLeser_M" Then
                For Each key As tkey_m In qd.myprojekt.AC_M_Keylist
                    If Not p.AC_M_Keylist.Contains(key.Key) Then
                        p.AC_M_Keylist.Add(key, key.Key)
                    End If
                Next key
            End If

            'Treeview aktualisieren
            UpdateTree(False)

        End If


    End Sub

    ''' <summary>
    ''' Only device nodes (level 3) start a drag; projects, categories and sub-entries cannot be
    ''' moved.
    ''' </summary>
    Private Sub TreeView1_ItemDrag(ByVal sender As Object, _
                        ByVal e As ItemDragEventArgs) _
                        Handles TreeView1.ItemDrag

        ' Start the drag-and-drop operation with a DragDropEffects.Move effect.
        Try

            ' Only device nodes (level 3) can be dragged. The empty Catch ignores any error from
            ' starting the drag.
            If CType(e.Item, TreeNode).Level = 3 Then
                DoDragDrop(e.Item, DragDropEffects.Move)
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Accepts only TreeNode data, so drags from outside the tree show the no-drop cursor.
    ''' </summary>
    Private Sub TreeView1_DragEnter(ByVal sender As Object, _
                         ByVal e As DragEventArgs) _
                         Handles TreeView1.DragEnter

        ' See if the data is of the custom type TreeNode.
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            ' Set the effect to Move.
            e.Effect = DragDropEffects.Move
        Else
            ' Otherwise, don't allow this data to be dropped here.
            e.Effect = DragDropEffects.None
        End If

    End Sub
    ''' <summary>
    ''' Follows the cursor during a drag, selecting the node under it so DragDrop can read the
    ''' target from SelectedNode. It refuses drops onto empty space.
    ''' </summary>
    Private Sub TreeView1_DragOver(ByVal sender As Object, _
                            ByVal e As DragEventArgs) _
                            Handles TreeView1.DragOver

        ' See if the data is of the custom type TreeNode.
        If Not e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then Exit Sub

        Dim drpTree As TreeView = CType(sender, TreeView)
        Dim ptd As New Point(e.X, e.Y)
        ' DragEventArgs gives screen coordinates, and GetNodeAt needs client coordinates of the
        ' tree.
        Dim pt As Point = drpTree.PointToClient(ptd)

        Dim targetnode As TreeNode = drpTree.GetNodeAt(pt)
        If targetnode Is Nothing Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        ' übergebene nd in zeiger reinschreiben
        If Not drpTree.SelectedNode Is targetnode Then
            drpTree.SelectedNode = targetnode
            Dim nd As TreeNode = _
                CType(e.Data.GetData( _
                    "System.Windows.Forms.TreeNode"), TreeNode)
            Dim io As TreeNode = targetnode
            While Not io Is Nothing
                If io Is nd Then
                    e.Effect = DragDropEffects.None
                    Exit Sub
                Else
                    io = io.Parent
                End If

            End While
        End If

        e.Effect = DragDropEffects.Move

    End Sub

    ''' <summary>
    ''' Deletes the selected device: its window is closed first (if shown), then it is removed from
    ''' the project by serial number, CleanUp is called and the tree is rebuilt.
    ''' </summary>
    Private Sub MenuLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MenuLoeschen.Click, LöschenToolStripMenuItem.Click
        If TreeView1.SelectedNode.Level = 3 Then
            Dim d As obdavio_device = CType(TreeView1.SelectedNode.Tag, obdavio_device)


            ' A device node's grandparent is its project node; the parent is the category.
            Dim p As obdavio_project = CType(TreeView1.SelectedNode.Parent.Parent.Tag, obdavio_project)
            If d.is_visible Then
                d.myfenster.Close()
            End If
            p.geraeteliste.Remove(d.serialnumber)
            d.CleanUp()
            UpdateTree(False)
        End If
    End Sub

    ''' <summary>
    ''' Starts a bus search for one device category of one project. It requires a category node
    ''' (level 2) to be selected.
    ''' </summary>
    Private Sub GeraeteSuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles GeraeteSuchenToolStripMenuItem.Click, SuchenToolStripMenuItem.Click

        If o_projektliste.Count = 0 Then
            MessageBox.Show(set_string(479, "Bitte zunächst ein Projekt anlegen!"))
            Exit Sub
        End If

        If TreeView1.SelectedNode.Level <> 2 Then
            MessageBox.Show(set_string(480, "Bitte unter einem Projekt die Geräteart: Innenstationen, Außenstationen oder Sensoren/ Aktoren selektieren"))
        Else
            ' für innenstation = 0
            ' für außenstation = 2

            ' für sensoren/aktoren = 6, für bus = 4, für zutritt = B

            Select Case TreeView1.SelectedNode.Index
                Case 0
                    s_geraeteart = "0"
                Case 1
                    s_geraeteart = "2"
                Case 2
                    s_geraeteart = "6"
                Case 3
                    s_geraeteart = "4"
                Case 4
                    s_geraeteart = "B"
            End Select

            ' Resetting the step counter and setting akt_project before geraete_suchen lets the
            ' search start from the first step and add found devices to the chosen project.
            iSRCStep = 0 ' suchschritt zurücksetzen

            akt_project = CType(TreeView1.SelectedNode.Parent.Tag, obdavio_project)

            ' suche initalisieren
            geraete_suchen(s_geraeteart)

        End If

    End Sub

    ''' <summary>
    ''' Closes a project after offering to save it. Yes saves through projekt_speichern and stops if
    ''' that returns Cancel, No discards changes, and Cancel keeps the project open.
    ''' </summary>
    Private Sub MenuProjekteEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MenuProjekteEntfernen.Click, EntfernenToolStripMenuItem.Click
        If o_projektliste.Count = 0 Then
            MessageBox.Show(set_string(471, "Kein Projekt geöffnet"))
        Else
            Dim p As obdavio_project
            If o_projektliste.Count = 1 Then
                p = TreeView1.Nodes(0).Nodes(0).Tag
            Else
                If TreeView1.SelectedNode.Level <> 1 Then
                    MessageBox.Show(set_string(472, "Bitte ein Projekt markieren"))
                    Exit Sub
                End If
                p = CType(TreeView1.SelectedNode.Tag, obdavio_project)
            End If

            Select Case MessageBox.Show(set_string(1058, "Sollen Ihre Änderungen in ") & p.s_name & " gespeichert werden?", "", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes
                    If projekt_speichern() = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Case Windows.Forms.DialogResult.No

                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select

            Dim d As obdavio_device

            ' Open device windows are closed before the project leaves the list, so no window
            ' stays bound to a removed project.
            For Each d In p.geraeteliste
                If d.is_visible Then
                    d.myfenster.Close()
                End If
            Next d

            o_projektliste.Remove(p.s_name)
            UpdateTree(False)
        End If
    End Sub


    ''' <summary>
    ''' Renames the selected project. The new name must not already be a key; renaming a project to
    ''' its current name is therefore rejected as already taken. It must also be non-empty and
    ''' contain no dot.
    ''' </summary>
    Private Sub MenuProjektUmbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MenuProjektUmbenennen.Click, UmbenennenToolStripMenuItem.Click
        If o_projektliste.Count = 0 Then
            MessageBox.Show(set_string(471, "Kein Projekt geöffnet"))
        Else
            Dim p As obdavio_project
            If o_projektliste.Count = 1 Then
                p = TreeView1.Nodes(0).Nodes(0).Tag
            Else
                If TreeView1.SelectedNode.Level <> 1 Then
                    MessageBox.Show(set_string(472, "Bitte ein Projekt markieren"))
                    Exit Sub
                End If
                p = CType(TreeView1.SelectedNode.Tag, obdavio_project)
            End If

            OBDAVIOInputBox.Text = set_string(483, "Projekt umbenennen")
            OBDAVIOInputBox.LabelText.Text = set_string(1059, "Bitte einen neuen Projektnamen eingeben")
            Dim myreturn As DialogResult = OBDAVIOInputBox.ShowDialog(Me)
            If myreturn = DialogResult.OK Then
                Dim s As String = OBDAVIOInputBox.TextBox1.Text
                If o_projektliste.Contains(s) Then
                    MessageBox.Show(set_string(484, "Dieser Projektname ist bereits vergeben"))
                    Exit Sub
                End If
                If s = "" Or s.Contains(".") = True Then
                    MessageBox.Show(set_string(475, "Ungültiger Projektname"))
                    Exit Sub
                End If
                ' Collection keys cannot be changed in place, so the project is removed under its
                ' old name and re-added under the new one.
                o_projektliste.Remove(p.s_name)
                p.s_name = s
                o_projektliste.Add(p, p.s_name)
                UpdateTree(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the serial-number dialog for the selected device. Unlike the copy in
    ''' TreeView1_DragDrop, whithproject is True and the owning project is passed, since here the
    ''' device already belongs to it.
    ''' </summary>
    Private Sub MenuGeraetSNrAendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MenuGeraetSNrAendern.Click, SeriennummerÄndernToolStripMenuItem.Click

        If TreeView1.SelectedNode.Level = 3 Then

            dialog_sn_neu.whithproject = True
            dialog_sn_neu.aproject = CType(TreeView1.SelectedNode.Parent.Parent.Tag, obdavio_project)
            dialog_sn_neu.adevice = CType(TreeView1.SelectedNode.Tag, obdavio_device)
            dialog_sn_neu.Seriennummer1.Text = dialog_sn_neu.adevice.serialnumber
            dialog_sn_neu.ShowDialog(Me)
        End If

    End Sub


    ''' <summary>
    ''' Always asks for a target file and stores the chosen path in the project, so later saves and
    ''' the close prompt write to that file without asking again.
    ''' </summary>
    Private Sub MenuProjektSpeichernUnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MenuProjektSpeichernUnter.Click, SpeichernUnterToolStripMenuItem.Click

        Dim p As obdavio_project

        Dim af As New obdavio_project("", "")

        If o_projektliste.Count = 0 Then
            MessageBox.Show(set_string(471, "Kein Projekt geöffnet"))
            Exit Sub
        Else
            If o_projektliste.Count = 1 Then
                p = TreeView1.Nodes(0).Nodes(0).Tag
            Else


                If TreeView1.SelectedNode.Level <> 1 Then
                    MessageBox.Show(set_string(472, "Bitte ein Projekt markieren"))
                    Exit Sub
                End If
                p = CType(TreeView1.SelectedNode.Tag, obdavio_project)

            End If
        End If


        Dim mysave As New SaveFileDialog

        mysave.FileName = p.s_name
        mysave.Filter = set_string(469, "OBDAVIO Projekte (*.obdavio)|*.obdavio")
        If mysave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim s As String = mysave.FileName
            p.datei = s                                     ' dem Projekt bekannt machen
            af = CType(p.Clone, obdavio_project)
            af.prepare2store()
            Dim fs As New System.IO.FileStream( _
               s, _
               System.IO.FileMode.Create)
            Dim serializer As _
               New System.Runtime.Serialization. _
                   Formatters.Binary.BinaryFormatter
            serializer.Serialize(fs, af)
            fs.Close()
        End If

    End Sub

    ''' <summary>
    ''' A right click selects the node under the cursor, then assigns the context menu that fits
    ''' that node's level. Clicking empty space leaves selection and menu unchanged.
    ''' </summary>
    Private Sub TreeView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim myNode As TreeNode = TreeView1.GetNodeAt(e.X, e.Y)
            If myNode Is Nothing Then
                Exit Sub
            Else
                TreeView1.SelectedNode = myNode
            End If

            Select Case TreeView1.SelectedNode.Level
                Case 0
                    TreeView1.ContextMenuStrip = ContextMenuStrip4
                Case 1
                    TreeView1.ContextMenuStrip = ContextMenuStrip3
                Case 2
                    TreeView1.ContextMenuStrip = ContextMenuStrip2
                Case 3
                    TreeView1.ContextMenuStrip = ContextMenuStrip1
                    ' The extension entry is offered only for devices in the outdoor-station
                    ' category (index 1) whose node text does not start with "SN:", "TK" or "ASI".
                    ErweiterungHinzufügenToolStripMenuItem.Visible = (myNode.Parent.Index = 1) And Not (myNode.Text.StartsWith("SN:") Or myNode.Text.StartsWith("TK") Or myNode.Text.StartsWith("ASI"))
                Case 4
                    ' The first three characters of a sub-entry's text are skipped before the
                    ' prefix test, so the text needs at least three characters. Entries whose rest
                    ' starts with "ASI" or "TKEBM" get no context menu.
                    If Not (myNode.Text.Substring(3).StartsWith("ASI") Or myNode.Text.Substring(3).StartsWith("TKEBM")) Then
                        TreeView1.ContextMenuStrip = ContextMenuStrip5

                    Else
                        TreeView1.ContextMenuStrip = Nothing
                    End If
                Case Else
                    TreeView1.ContextMenuStrip = Nothing
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Opens the EEPROM editor for the selected device. An already visible editor is closed first
    ''' so it can be rebound to the new device. It opens only if the device's storage has been read,
    ''' as shown by b_selected.
    ''' </summary>
    Private Sub EERPOMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles EERPOMToolStripMenuItem.Click
        If TreeView1.SelectedNode.Level = 3 Then

            With dialog_eeprom_mani
                If .Visible Then .Close()
                .myowner = CType(TreeView1.SelectedNode.Tag, obdavio_device)

                If .myowner.o_stoarage.b_selected Then
                    dialog_eeprom_mani.Show()
                Else
                    MessageBox.Show(set_string(485, "Bitte erst Gerät auslesen"))
                End If


            End With

        End If
    End Sub

    ''' <summary>
    ''' Writes the whole stored configuration of the selected device back to the bus. A full write
    ''' calls alles_geaendert and then restore2bus on the storage.
    ''' </summary>
    Private Sub KomplettSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles KomplettSpeichernToolStripMenuItem.Click, AusgewähltesGerätToolStripMenuItem.Click
        Dim akt_dev As obdavio_device = CType(TreeView1.SelectedNode.Tag, obdavio_device)

        ' The long-runtime warning applies only to BelsavexDevice with video configuration and only
        ' when erwtkisv is enabled. Answering No stops before anything is written.
        If akt_dev.ToString.Contains("BelsavexDevice") And My.Settings.erwtkisv Then
            Dim akt_tkism As BelsavexDevice = CType(akt_dev, BelsavexDevice)
            If akt_tkism.videokonfiguration Then
                If MessageBox.Show(set_string(1190, "Dieser Vorgang dauert pro TKISV > 10 min. Normalerweise reicht eine Aktualisierung der Geräte-EEPROMs. Möchten Sie den Vorgang trotzdem fortsetzen?"), "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If

        If akt_dev.o_stoarage.selected Then
            akt_dev.o_stoarage.alles_geaendert()
            akt_dev.o_stoarage.restore2bus()

            ' The second storage follows the same pair of calls only when it exists and erwtkisv
            ' is set. If it has not been read, a separate failure message is shown after the first
            ' storage was already written.
            If Not akt_dev.o_stoarage2 Is Nothing And My.Settings.erwtkisv Then
                If akt_dev.o_stoarage2.selected Then

                    akt_dev.o_stoarage2.alles_geaendert()
                    akt_dev.o_stoarage2.restore2bus()

                Else
                    MessageBox.Show(set_string(467, "Speichern nicht möglich"))
                End If
            End If
        Else
            MessageBox.Show(set_string(467, "Speichern nicht möglich"))
        End If
    End Sub
    Private Sub OnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OnlineToolStripMenuItem.Click
        online(False)
    End Sub
    Private Sub OfflineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OfflineToolStripMenuItem.Click
        offline()
    End Sub

    ''' <summary>
    ''' Sends identification requests for every device not yet recognised, in all projects, and then
    ''' converts still-unknown devices of tree group 4 into ipakl devices. Thread.Sleep blocks the
    ''' calling thread, so each unrecognised device can take up to about 1.2 seconds (200 ms plus
    ''' 100 times 10 ms).
    ''' </summary>
    Sub geraetkennung_ermitteln()
        kennungsabfrage = True
        ' alle erkennenkommandos versenden
        For Each p As obdavio_project In o_projektliste

            akt_project = p
            For Each d As obdavio_device In p.geraeteliste

                akt_device = d

                If Not d.erkannt Then
                    SerialPort_senden(" 580" & d.s_class)
                    Thread.Sleep(200)

                    ' Builds the request from the serial number as at most five hex digits.
                    ' Example: serial 4660 gives Hex "1234", padded and cut to "01234", so the
                    ' text sent is " 501234C0".
                    SerialPort_senden(" 5" & Modul_OBDAVIO.Right("00000" & Hex(d.serialnumber), 5) & "C0")

                    akt_device = d
                    WaitForKennung = True

                    For i As Short = 1 To 100
                        Thread.Sleep(10)
                        If Not WaitForKennung Then Exit For
                    Next i
                End If
            Next d
            ' The second pass runs after all requests for the project have been answered or timed
            ' out. Replacing a device is done by removing it and adding the ipakl wrapper under
            ' the same serial key.
            For Each d As obdavio_device In p.geraeteliste


                If Not d.erkannt And d.i_treenode = 4 Then
                    Dim nd As New ipakl(d)
                    'geraetekennung anhängen
                    p.geraeteliste.Remove(nd.serialnumber)

                    p.geraeteliste.Add(nd, nd.serialnumber)
                    nd.erkannt = True
                End If
            Next d
        Next p

        kennungsabfrage = False
    End Sub

#Region "#######################Hilfstexte_aus/ein blenden################"
    ''' <summary>
    ''' Hides the help panel and stores the choice in My.Settings.hilfe. The two menu entries are
    ''' toggled so only the opposite action is available.
    ''' </summary>
    Private Sub AusblendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles AusblendenToolStripMenuItem.Click
        TableLayoutPanel1.Visible = False
        My.Settings.hilfe = False
        AusblendenToolStripMenuItem.Enabled = False
        EinblendenToolStripMenuItem.Enabled = True
    End Sub

    Private Sub EinblendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles EinblendenToolStripMenuItem.Click
        TableLayoutPanel1.Visible = True
        My.Settings.hilfe = True

        AusblendenToolStripMenuItem.Enabled = True
        EinblendenToolStripMenuItem.Enabled = False
    End Sub
#End Region

    ''' <summary>
    ''' When projects are open, it asks once whether to save all of them. Yes saves each project the
    ''' same way as projekt_speichern, No closes without saving, and Cancel keeps the window open.
    ''' </summary>
    Private Sub form_main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim af As obdavio_project
        Dim p As obdavio_project
        If o_projektliste.Count > 0 Then


            Select Case MessageBox.Show(set_string(1060, "Sollen die Veränderungen gespeichert werden?"), "", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes
                    For Each p In o_projektliste
                        If p.datei = "" Then
                            Dim mysave As New SaveFileDialog
                            mysave.FileName = p.s_name
                            mysave.Filter = set_string(469, "OBDAVIO Projekte (*.obdavio)|*.obdavio")
                            If mysave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                p.datei = mysave.FileName                                     ' dem Projekt bekannt machen
                                af = CType(p.Clone, obdavio_project)
                                af.prepare2store()
                                Dim fs As New System.IO.FileStream( _
                                       af.datei, _
                                       System.IO.FileMode.Create)
                                Dim serializer As _
                                   New System.Runtime.Serialization. _
                                       Formatters.Binary.BinaryFormatter
                                serializer.Serialize(fs, af)
                                fs.Close()
                            Else
                                ' Cancelling the file dialog for one unsaved project keeps the
                                ' form open. The loop still continues and saves the remaining
                                ' projects.
                                e.Cancel = True
                            End If

                        Else
                            af = CType(p.Clone, obdavio_project)
                            af.prepare2store()
                            Dim fs As New System.IO.FileStream( _
                                 af.datei, _
                                 System.IO.FileMode.Create)
                            Dim serializer As _
                       New System.Runtime.Serialization. _
                           Formatters.Binary.BinaryFormatter
                            serializer.Serialize(fs, af)
                            fs.Close()
                        End If
                    Next
                Case Windows.Forms.DialogResult.No

                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
        End If

        ' The port is closed and settings are saved only when closing actually proceeds.
        If e.Cancel Then Exit Sub

        If SP_Bus.IsOpen Then SP_Bus.Close()

        My.Settings.Save()


    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Closing raises FormClosing, so the save prompt runs and can stop the exit. The hidden
        ' StartInfo then ends too; under Mono, Application.Exit would leave its loop waiting.
        Close()

    End Sub
    Public Sub TreeFarbeSetzen()

        Dim i As Short = CShort(o_projektliste.Count)
    End Sub

End Class
