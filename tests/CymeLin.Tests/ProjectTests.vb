Imports CymeLin.My

''' <summary>
''' The main window's offline jobs, run through its menus as form_main joins them.
''' </summary>
Public Class ProjectTests

    ''' <summary>
    ''' Returns the program's default form_main instance. UI.Run keeps every test on one
    ''' user-interface thread, so each test gets this same form, and Hauptfenster has to reset what
    ''' earlier tests left behind.
    ''' </summary>
    Private ReadOnly Property Haupt As form_main
        Get
            Return MyProject.Forms.form_main
        End Get
    End Property

    ''' <summary>
    ''' Opens form_main offline with no project, as the demo path does.
    ''' </summary>
    Private Sub Hauptfenster()
        ' If an earlier test already showed the form, its MDI windows are closed, the project list
        ' is emptied and the tree rebuilt. Otherwise demo is set before Show, so the form opens
        ' offline with no project.
        If Haupt.Visible Then
            For Each f As Form In Haupt.MdiChildren
                f.Close()
            Next
            Haupt.o_projektliste.Clear()
            Haupt.UpdateTree(False)
        Else
            Haupt.demo = True
            Haupt.Show()
        End If
        ' The OBDAVIO device group offers the BVS30 the tests use.
        MySettings.Default.obdavio = True
        ' Clearing the recorded texts means each test's assertions on Meldung.Texte see only the
        ' message boxes that test answered.
        Meldung.Texte.Clear()
    End Sub

    ''' <summary>
    ''' The input box is modal, so PerformClick does not return until it closes. The UI.Wenn timer
    ''' is therefore armed first: it ticks inside the modal loop, fills in the name, and closes the
    ''' box by setting DialogResult to OK.
    ''' </summary>
    Private Sub Projekt_anlegen(ByVal name As String)
        UI.Wenn(Function()
                    If Not MyProject.Forms.OBDAVIOInputBox.Visible Then Return False
                    MyProject.Forms.OBDAVIOInputBox.TextBox1.Text = name
                    MyProject.Forms.OBDAVIOInputBox.DialogResult = DialogResult.OK
                    Return True
                End Function)
        Haupt.MenuProjekteNeu.PerformClick()
    End Sub

    ''' <summary>
    ''' Adds an unrecognised device to the project through dialog_add_device and makes it a
    ''' BVS30 through dialog_device_selection.
    ''' </summary>
    Private Function Bvs30_hinzufuegen(ByVal p As obdavio_project) As obdavio_device
        ' The fourth node under the first project is the group the new device lands in; the
        ' i_treenode check of 3 below confirms this.
        Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3)
        Haupt.HinzufügenToolStripMenuItem.PerformClick()
        ' The bus option must already be selected when the dialog comes up; OK then adds the
        ' device with it.
        Assert.True(MyProject.Forms.dialog_add_device.rb_bus.Checked)
        MyProject.Forms.dialog_add_device.OK_Button.PerformClick()
        ' Indexing by Count takes the last entry, because the list is indexed from 1, as
        ' o_projektliste(1) also shows.
        Dim neu As obdavio_device = CType(p.geraeteliste(p.geraeteliste.Count), obdavio_device)
        Assert.Equal(3, neu.i_treenode)
        ' The newly added device's node is the group's last node; selecting it makes it the target
        ' of the type choice.
        Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).LastNode
        ' Keeps ticking until the type dialog is found and its OK button takes a click, then picks
        ' the BVS30 entry and confirms.
        UI.Wenn(Function()
                    Dim auswahl As dialog_device_selection = DeviceTypeTests.Typauswahl()
                    If auswahl Is Nothing Then Return False
                    auswahl.ListBox1.SelectedItem = "(V)BVS30"
                    Return UI.Klick(auswahl.OK_Button)
                End Function)
        ' The type choice is answered by the timer while this call runs. The last entry is then
        ' read again instead of returning neu, since after the choice it can be a different object
        ' of the chosen type.
        neu.display(p)
        Return CType(p.geraeteliste(p.geraeteliste.Count), obdavio_device)
    End Function

    ''' <summary>
    ''' An empty name, a name with a dot, and "haus" are all refused. The last one shows that an
    ''' existing "Haus" blocks a name differing only in case.
    ''' </summary>
    <Fact>
    Public Sub Neues_Projekt_verweigert_leere_Punkt_und_doppelte_Namen()
        UI.Run(Sub()
                   Hauptfenster()
                   Projekt_anlegen("Haus")
                   For Each falsch As String In New String() {"", "a.b", "haus"}
                       ' The error box is answered by its own timer, armed before the modal input
                       ' box opens; both timers tick inside the modal loops.
                       Meldung.Beantworten(DialogResult.OK)
                       Projekt_anlegen(falsch)
                   Next
                   ' Only the first, valid project may exist after the three refused attempts.
                   Assert.Equal(1, Haupt.o_projektliste.Count)
                   Assert.Equal("Haus", Haupt.TreeView1.Nodes(0).Nodes(0).Text)
                   Assert.Equal(New String() {"Ungültiger Projektname", "Ungültiger Projektname", "Projektname bereits vergeben"}, Meldung.Texte.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub Geraet_offline_hinzufuegen_Typ_waehlen_und_Grundzustand_laden()
        UI.Run(Sub()
                   Hauptfenster()
                   Projekt_anlegen("Haus")
                   Dim p As obdavio_project = CType(Haupt.o_projektliste(1), obdavio_project)
                   Dim bvs As obdavio_device = Bvs30_hinzufuegen(p)
                   Assert.IsType(Of Bvs30Device)(bvs)
                   Assert.StartsWith("BVS30:", Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(0).Text)
                   Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(0)
                   ' Arms an OK answer for the message box the Grundzustand command brings up,
                   ' before the click blocks on it.
                   Meldung.Beantworten(DialogResult.OK)
                   Haupt.GrundzustandLadenToolStripMenuItem.PerformClick()
                   Assert.True(bvs.o_stoarage.selected)
                   Assert.IsType(Of dialog_bvs30)(bvs.myfenster)
                   ' The dialog stands in form_main's MDI area, which must not be laid out at 1 x 1.
                   Assert.Same(Haupt, bvs.myfenster.MdiParent)
                   ' The dialog's container must have a real layout width; a width above 100 rules
                   ' out the 1 x 1 layout.
                   Assert.True(bvs.myfenster.Parent.Width > 100)
                   Assert.True(bvs.is_visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' Round trip through the save menu and BinaryFormatter with projekt_binder. The set byte, the
    ''' added extension, and the extension's link back to its owner must all survive.
    ''' </summary>
    <Fact>
    Public Sub Projektdatei_haelt_Geraete_Daten_und_Erweiterungen()
        UI.Run(Sub()
                   Hauptfenster()
                   Projekt_anlegen("Haus")
                   Dim p As obdavio_project = CType(Haupt.o_projektliste(1), obdavio_project)
                   Dim bvs As obdavio_device = Bvs30_hinzufuegen(p)
                   bvs.standard()
                   bvs.o_stoarage.set_byte(0, "5", 42)
                   bvs.childs.Add(New PetDevice(bvs))
                   Dim gelesen As obdavio_project = Gespeichert_und_gelesen(p)
                   ' The read project's device list is keyed by serial number, so the copy is
                   ' found with the original's serialnumber.
                   Dim kopie As Bvs30Device = CType(gelesen.geraeteliste(bvs.serialnumber), Bvs30Device)
                   Assert.Equal(42, kopie.o_stoarage.get_byte(0, "5"))
                   Assert.False(kopie.is_visible)
                   ' Extensions are indexed from 1, so childs(1) is the first one.
                   Assert.IsType(Of PetDevice)(kopie.childs(1))
                   ' The owner link must point to the read copy, not to the device the file was
                   ' written from.
                   Assert.Same(kopie, CType(kopie.childs(1), obdavio_erweiterung).myowner)
               End Sub)
    End Sub

    <Fact>
    Public Sub Seriennummer_aendern_loeschen_und_Erweiterungen()
        UI.Run(Sub()
                   Hauptfenster()
                   Projekt_anlegen("Haus")
                   Dim p As obdavio_project = CType(Haupt.o_projektliste(1), obdavio_project)
                   ' A plain device with serial "77" is placed first, so renaming the BVS30 to
                   ' "77" collides, and the BVS30 becomes the group's second node, Nodes(1).
                   p.geraeteliste.Add(New obdavio_device("77", "4", "4"), "77")
                   Dim bvs As obdavio_device = Bvs30_hinzufuegen(p)
                   ' The serial number changes; a number already in the project is refused.
                   For Each nummer As String In New String() {"4711", "77"}
                       Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(1)
                       ' Only the colliding number brings up a message box, so an answer is armed
                       ' only for "77".
                       If nummer = "77" Then Meldung.Beantworten(DialogResult.OK)
                       ' While nothing has been recorded, the handler types the number and clicks
                       ' OK. "And" evaluates Klick in both cases, but True is returned only for
                       ' "4711", which closes the dialog. For "77" the refusal box appears; once
                       ' its text is recorded, the next tick cancels the dialog.
                       UI.Wenn(Function()
                                   If Not MyProject.Forms.dialog_sn_neu.Visible Then Return False
                                   If Meldung.Texte.Count = 0 Then
                                       MyProject.Forms.dialog_sn_neu.Seriennummer1.Text = nummer
                                       Return UI.Klick(MyProject.Forms.dialog_sn_neu.OK_Button) And nummer = "4711"
                                   End If
                                   MyProject.Forms.dialog_sn_neu.DialogResult = DialogResult.Cancel
                                   Return True
                               End Function)
                       Haupt.SeriennummerÄndernToolStripMenuItem.PerformClick()
                   Next
                   Assert.Equal(New String() {"Seriennummer bereits vorhanden"}, Meldung.Texte.ToArray())
                   ' The rename re-keys the list, so the same object is now found under "4711".
                   Assert.Same(bvs, p.geraeteliste("4711"))
                   ' Extensions: a PET under the device, then deleted.
                   Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(1)
                   Haupt.PETToolStripMenuItem.PerformClick()
                   Assert.IsType(Of PetDevice)(bvs.childs(1))
                   ' The PET's node is the first child under the device's node.
                   Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(1).Nodes(0)
                   ' This menu item deletes the selected extension; the item without the 1 suffix,
                   ' used below, deletes the device.
                   Haupt.LöschenToolStripMenuItem1.PerformClick()
                   Assert.Equal(0, bvs.childs.Count)
                   ' Delete the device.
                   Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(1)
                   Haupt.LöschenToolStripMenuItem.PerformClick()
                   Assert.False(p.geraeteliste.Contains("4711"))
                   ' Only the "77" device's node remains in the group.
                   Assert.Equal(1, Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Optionen_verlangen_eine_Geraetegruppe_und_Hilfe_ein_aus()
        UI.Run(Sub()
                   Hauptfenster()
                   Haupt.AusblendenToolStripMenuItem.PerformClick()
                   Assert.False(Haupt.TableLayoutPanel1.Visible)
                   Haupt.EinblendenToolStripMenuItem.PerformClick()
                   Assert.True(Haupt.TableLayoutPanel1.Visible)
                   Dim offen As Boolean
                   ' The handler below unchecks both device groups and clicks OK, then returns
                   ' False so the timer keeps ticking. OK is refused with a message box that this
                   ' answer records. On the next tick the handler notes whether the dialog is
                   ' still open and cancels it.
                   Meldung.Beantworten(DialogResult.OK)
                   UI.Wenn(Function()
                               If Not MyProject.Forms.dialog_optionen.Visible Then Return False
                               If Meldung.Texte.Count = 0 Then
                                   MyProject.Forms.dialog_optionen.ObdavioCheckBox.Checked = False
                                   MyProject.Forms.dialog_optionen.JungBelsavexCheckBox.Checked = False
                                   UI.Klick(MyProject.Forms.dialog_optionen.OK_Button)
                                   Return False
                               End If
                               offen = MyProject.Forms.dialog_optionen.Visible
                               MyProject.Forms.dialog_optionen.DialogResult = DialogResult.Cancel
                               Return True
                           End Function)
                   Haupt.OptionenToolStripMenuItem.PerformClick()
                   Assert.Equal(New String() {"Mindestens eine Gerätegruppe muss aktiviert werden"}, Meldung.Texte.ToArray())
                   Assert.True(offen)
                   ' MySettings is shared by all later tests, so the BelSaVeX group is switched
                   ' back on here.
                   MySettings.Default.belsavex = True
               End Sub)
    End Sub

    <Fact>
    Public Sub Geraet_in_anderes_Projekt_ziehen_kopiert_es()
        UI.Run(Sub()
                   Hauptfenster()
                   Projekt_anlegen("Haus")
                   Projekt_anlegen("Hof")
                   Dim quelle As obdavio_project = CType(Haupt.o_projektliste("Haus"), obdavio_project)
                   Dim ziel As obdavio_project = CType(Haupt.o_projektliste("Hof"), obdavio_project)
                   Dim bvs As obdavio_device = Bvs30_hinzufuegen(quelle)
                   bvs.standard()
                   Dim knoten As TreeNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(0)
                   ' The drop target is taken from the selected node, so the second project's node
                   ' is selected before the drop.
                   Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(1)
                   Dim daten As New DataObject(knoten)
                   ' The handler is non-public and is reached by reflection; the DataObject
                   ' carries the dragged node, and the point 0, 0 is not used to find the target
                   ' here.
                   Dim ablegen = GetType(form_main).GetMethod("TreeView1_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   ablegen.Invoke(Haupt, New Object() {Haupt.TreeView1, New DragEventArgs(daten, 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)})
                   Dim kopie As obdavio_device = CType(ziel.geraeteliste(bvs.serialnumber), obdavio_device)
                   Assert.IsType(Of Bvs30Device)(kopie)
                   ' The drop creates a separate copy with its own storage, and the source project
                   ' keeps its device.
                   Assert.NotSame(bvs, kopie)
                   Assert.NotSame(bvs.o_stoarage, kopie.o_stoarage)
                   Assert.True(quelle.geraeteliste.Contains(bvs.serialnumber))
                   Assert.StartsWith("BVS30:", Haupt.TreeView1.Nodes(0).Nodes(1).Nodes(3).Nodes(0).Text)
                   ' A tLeser-M takes the keys of its project along.
                   Dim leser As New tLeser_M(New obdavio_device("4711", "B", "A02"), 2)
                   quelle.geraeteliste.Add(leser, leser.serialnumber)
                   quelle.AC_M_Keylist.Add(New tkey_m("0A0B0C", "Haustür"), "0A0B0C")
                   Haupt.UpdateTree(False)
                   Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(1)
                   ablegen.Invoke(Haupt, New Object() {Haupt.TreeView1, New DragEventArgs(New DataObject(Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(4).Nodes(0)), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)})
                   ' Dropping the reader copies the key from the source project's AC_M_Keylist
                   ' into the target's.
                   Assert.True(ziel.AC_M_Keylist.Contains("0A0B0C"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Beenden_fragt_und_speichert_jedes_Projekt()
        UI.Run(Sub()
                   Hauptfenster()
                   Projekt_anlegen("Haus")
                   Projekt_anlegen("Hof")
                   Dim dateien As New List(Of String)
                   For Each p As obdavio_project In Haupt.o_projektliste
                       ' GetTempFileName creates an empty file; deleting it means File.Exists
                       ' below can only be true if saving wrote the file.
                       p.datei = IO.Path.GetTempFileName()
                       IO.File.Delete(p.datei)
                       dateien.Add(p.datei)
                   Next
                   ' The form is kept in a local because the default instance is no longer this
                   ' form once it is disposed; reading Haupt afterwards would return a new form.
                   Dim fenster As form_main = Haupt
                   ' A single Yes answers the one save question, which covers both projects, as
                   ' the assertion below shows.
                   Meldung.Beantworten(DialogResult.Yes)
                   fenster.BeendenToolStripMenuItem.PerformClick()
                   Assert.Equal(New String() {"Sollen die Veränderungen gespeichert werden?"}, Meldung.Texte.ToArray())
                   Assert.True(IO.File.Exists(dateien(0)) And IO.File.Exists(dateien(1)))
                   Assert.True(fenster.IsDisposed)
               End Sub)
    End Sub

    ''' <summary>
    ''' A device dragged over empty space in the tree can't be dropped there, and stays selected.
    ''' </summary>
    <Fact>
    Public Sub Geraet_ueber_leere_Flaeche_ziehen_laesst_die_Auswahl()
        UI.Run(Sub()
                   Hauptfenster()
                   Projekt_anlegen("Haus")
                   Bvs30_hinzufuegen(CType(Haupt.o_projektliste("Haus"), obdavio_project))
                   Dim knoten As TreeNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes(0)
                   Haupt.TreeView1.SelectedNode = knoten
                   ' A point 5 pixels from the left and 3 above the bottom of the tree's client
                   ' area, converted to screen coordinates because DragEventArgs carries screen
                   ' coordinates.
                   Dim leer As Drawing.Point = Haupt.TreeView1.PointToScreen(New Drawing.Point(5, Haupt.TreeView1.ClientSize.Height - 3))
                   ' Precondition: the tree must have empty space at that point, not a node.
                   Assert.Null(Haupt.TreeView1.GetNodeAt(Haupt.TreeView1.PointToClient(leer)))
                   Dim ueber As New DragEventArgs(New DataObject(knoten), 0, leer.X, leer.Y, DragDropEffects.Move, DragDropEffects.Move)
                   GetType(form_main).GetMethod("TreeView1_DragOver", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Haupt, New Object() {Haupt.TreeView1, ueber})
                   ' Dragging over empty space must refuse the drop and must not move the
                   ' selection away from the dragged node.
                   Assert.Equal(DragDropEffects.None, ueber.Effect)
                   Assert.Same(knoten, Haupt.TreeView1.SelectedNode)
               End Sub)
    End Sub
End Class
