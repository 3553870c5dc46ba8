Imports CymeLin.My
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Every device type opens: the type choice (dialog_device_selection) and each type's default
''' state offline, and a PAK read from the bus stand-in (tests/bus.sh: 7001, page 0 from
''' pak_test.eep).
''' </summary>
Public Class DeviceTypeTests

    ''' <summary>
    ''' The type choice that is open (a fresh dialog each time), or Nothing.
    ''' </summary>
    Friend Shared Function Typauswahl() As dialog_device_selection
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If TypeOf f Is dialog_device_selection AndAlso f.Visible Then Return CType(f, dialog_device_selection)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Walks every type that the type choice offers, as form_main does it offline: a device added
    ''' through "Gerät hinzufügen" in its category, opened (the type choice), the type chosen, then
    ''' opened again with its default state (display) and closed. Messages, exceptions and types
    ''' whose dialog stays shut are collected.
    ''' </summary>
    <Fact>
    Public Sub Jeder_angebotene_Typ_oeffnet_offline_seinen_Dialog()
        Dim fehler As New List(Of String)
        Dim obdavio As Boolean = MySettings.Default.obdavio, belsavex As Boolean = MySettings.Default.belsavex
        Try
            UI.Run(Sub()
                       MySettings.Default.obdavio = True
                       MySettings.Default.belsavex = True
                       Dim haupt As form_main = MyProject.Forms.form_main
                       Dim p As obdavio_project = Leeres_Projekt("Typen")
                       haupt.UpdateTree(False)

                       Dim typ As String = ""
                       Dim meldungen As New Windows.Forms.Timer With {.Interval = 100}
                       AddHandler meldungen.Tick, Sub()
                                                      For Each f As Form In System.Windows.Forms.Application.OpenForms
                                                          If f.GetType.Name = "MessageBoxForm" Then
                                                              fehler.Add(typ & ": " & CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                                              ' A handler that throws while the box closes must not stop this timer.
                                                              Try
                                                                  f.DialogResult = DialogResult.OK
                                                              Catch ex As Exception
                                                                  fehler.Add(typ & ": " & ex.GetType.Name & " " & ex.Message)
                                                              End Try
                                                              Exit For
                                                          End If
                                                      Next
                                                  End Sub
                       meldungen.Start()
                       Try
                           ' Family -> the category whose search finds it (form_main, Modul_SP.geraete_suchen).
                           For Each fk As String() In {({"0", "0"}), ({"1", "0"}), ({"2", "1"}), ({"4", "3"}), ({"5", "2"}), ({"6", "2"}), ({"B", "4"})}
                               Dim familie As String = fk(0), kategorie As Integer = CInt(fk(1))
                               Dim typen As List(Of String) = Nothing
                               Dim i As Integer = 0
                               Do
                                   Try
                                       haupt.TreeView1.SelectedNode = haupt.TreeView1.Nodes(0).Nodes(0).Nodes(kategorie)
                                       haupt.HinzufügenToolStripMenuItem.PerformClick()
                                       If familie = "1" Then MyProject.Forms.dialog_add_device.rb_innen_tc20.Checked = True
                                       If familie = "5" Then MyProject.Forms.dialog_add_device.rb_senakt_tc20l.Checked = True
                                       MyProject.Forms.dialog_add_device.OK_Button.PerformClick()
                                       Dim neu As obdavio_device = CType(p.geraeteliste(p.geraeteliste.Count), obdavio_device)
                                       Assert.Equal(familie, neu.s_class)
                                       Assert.Equal(kategorie, CInt(neu.i_treenode))
                                       For Each k As TreeNode In haupt.TreeView1.Nodes(0).Nodes(0).Nodes(kategorie).Nodes
                                           If k.Tag Is neu Then haupt.TreeView1.SelectedNode = k
                                       Next
                                       Dim liste As New List(Of String)
                                       UI.Wenn(Function()
                                                   Dim auswahl As dialog_device_selection = Typauswahl()
                                                   If auswahl Is Nothing Then Return False
                                                   For Each eintrag As Object In auswahl.ListBox1.Items
                                                       liste.Add(CStr(eintrag))
                                                   Next
                                                   If typen Is Nothing Then typen = New List(Of String)(liste)
                                                   typ = typen(i)
                                                   auswahl.ListBox1.SelectedItem = typ
                                                   Return UI.Klick(auswahl.OK_Button)
                                               End Function)
                                       neu.display(p)
                                       ' Each opening shows just the family's types.
                                       Assert.Equal(typen, liste)
                                       Dim geraet As obdavio_device = CType(p.geraeteliste(neu.serialnumber), obdavio_device)
                                       Assert.NotSame(neu, geraet)
                                       ' display loads the default state offline but passes over a missing file, and
                                       ' the dialog then asks to go online; loading it first names what is missing. Only
                                       ' a dummy (a supply unit) holds no memory.
                                       Try
                                           geraet.standard()
                                       Catch ex As IOException
                                           fehler.Add(typ & ": " & ex.Message)
                                       End Try
                                       If Not geraet.o_stoarage.selected And Not TypeOf geraet Is dummy Then
                                           fehler.Add(typ & ": " & geraet.GetType.Name & " has no default state")
                                       Else
                                           geraet.display(p)
                                           If geraet.is_visible Then
                                               geraet.myfenster.Close()
                                           Else
                                               fehler.Add(typ & ": " & geraet.GetType.Name & " not opened")
                                           End If
                                       End If
                                   Catch ex As Exception When typen IsNot Nothing
                                       fehler.Add(typ & ": " & ex.GetType.Name & " " & ex.Message)
                                   Finally
                                       ' A dialog left half made by an exception would take part in later events.
                                       For Each fenster As Form In haupt.MdiChildren
                                           fenster.Dispose()
                                       Next
                                   End Try
                                   i += 1
                               Loop While i < typen.Count
                           Next
                           Assert.Equal(41, p.geraeteliste.Count)
                       Finally
                           System.Windows.Forms.Application.DoEvents()
                           meldungen.Stop()
                           haupt.o_projektliste.Clear()
                           haupt.UpdateTree(False)
                       End Try
                   End Sub)
        Finally
            MySettings.Default.obdavio = obdavio
            MySettings.Default.belsavex = belsavex
        End Try
        Assert.True(fehler.Count = 0, String.Join(Environment.NewLine, fehler))
    End Sub

    ''' <summary>
    ''' A PAK found on the bus sets no length of its own: it reads its whole page 0 and opens.
    ''' </summary>
    <Fact>
    Public Sub PAK_vom_Bus_wird_gelesen_und_geoeffnet()
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim p As obdavio_project = CType(f.o_projektliste(1), obdavio_project)
                   p.geraeteliste.Add(New obdavio_device("7001", "2", "2"), "7001")
                   f.UpdateTree(True)
                   Dim pak As PakDevice = CType(p.geraeteliste("7001"), PakDevice)
                   pak.display(p)
                   Assert.True(pak.o_stoarage.selected)
                   Assert.Equal(256, pak.o_stoarage.c_eepromvalues(0).Count)
                   Assert.Equal(&H5A, CInt(pak.o_stoarage.get_byte(0, "255")))
                   Dim d As dialog_pak = CType(pak.myfenster, dialog_pak)
                   Assert.Equal(21, d.cbox_as.SelectedIndex)
                   Assert.True(d.cb_geraetepar7.Checked)
                   OnlineTests.Schliessen(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Every default file that the code names is beside the program, spelled as the code spells it.
    ''' </summary>
    <Fact>
    Public Sub Jede_genannte_Standarddatei_liegt_beim_Programm()
        Dim ordner As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(ordner.FullName, "src", "CymeLin.vbproj"))
            ordner = ordner.Parent
        Loop
        Dim fehlt As New SortedSet(Of String)
        For Each datei As String In Directory.GetFiles(Path.Combine(ordner.FullName, "src"), "*.vb")
            For Each m As Match In Regex.Matches(File.ReadAllText(datei), "OBDAVIO Geraete\\[^""]*\.eep")
                If Not File.Exists(Path.Combine(System.Windows.Forms.Application.StartupPath, m.Value.Replace("\"c, Path.DirectorySeparatorChar))) Then fehlt.Add(m.Value)
            Next
        Next
        Assert.True(fehlt.Count = 0, String.Join(Environment.NewLine, fehlt))
    End Sub
End Class
