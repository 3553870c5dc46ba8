''' <summary>
''' The core model: serial number change, Clone of a device and a project, the tree of a project.
''' </summary>
Public Class ModelTests

    ''' <summary>
    ''' Wraps a plain obdavio_device with serial number sn in a Device, loads its storage from a
    ''' fixed default image and then calls alles_unveraendert, so any change flag a later check
    ''' finds was set by that check's own write.
    ''' </summary>
    Private Function Tc2000(ByVal sn As String) As Device
        Dim d As New Device(New obdavio_device(sn, "1", "1"))
        d.o_stoarage.load_standard(UI.EepDatei(&HFF, &HFF, &HFF, 0, 0, 0, 0, 0, 1, 2, 3, 4, 5, 6, 7, 8))
        d.o_stoarage.alles_unveraendert()
        Return d
    End Function

    <Fact>
    Public Sub Seriennummer_aendern_schreibt_die_Nummer_ins_EEPROM()
        Dim d As Device = Tc2000("5")
        d.serialnumber = "1234"
        Assert.Equal("1234", d.serialnumber)
        ' 1234 = 0x004D2 as 20 bits from bit 3 of byte 0 on.
        Assert.Equal(Right("00000000000000000000" & Dec2Bin(1234), 20), d.o_stoarage.get_bits(0, "0", 3, 20))
        ' Setting serialnumber must also flag cell "15" of page 0 as changed; only flagged cells
        ' count as changed when the image is later updated on the bus.
        Assert.True(CType(d.o_stoarage.c_eepromvalues(0)("15"), memory_cell).b_changed)
    End Sub

    <Fact>
    Public Sub Clone_kopiert_Geraet_und_Projekt_tief()
        Dim p As New obdavio_project("Haus", "default")
        Dim d As Device = Tc2000("7")
        p.geraeteliste.Add(d, d.serialnumber)
        d.myprojekt = p
        ' The clone's storage must be its own: writing 99 into byte 8 of the copy leaves the
        ' original's byte 8 at 1, while myprojekt still points to the same project object.
        Dim kopie As obdavio_device = CType(d.Clone(), obdavio_device)
        kopie.o_stoarage.set_byte(0, "8", 99)
        Assert.Equal(1, d.o_stoarage.get_byte(0, "8"))
        Assert.Same(p, kopie.myprojekt)
        p.datei = "haus.obdavio"
        ' A project clone keeps the file name and copies its devices too: byte 9 written in the
        ' copied device "7" leaves the original's byte 9 at 2.
        Dim pk As obdavio_project = CType(p.Clone(), obdavio_project)
        Assert.Equal("haus.obdavio", pk.datei)
        CType(pk.geraeteliste("7"), obdavio_device).o_stoarage.set_byte(0, "9", 77)
        Assert.Equal(2, d.o_stoarage.get_byte(0, "9"))
    End Sub

    <Fact>
    Public Sub Projektbaum_hat_fuenf_Kategorien_mit_Geraeten_und_Erweiterungen()
        Dim p As New obdavio_project("Haus", "default")
        Dim innen As New obdavio_device("10", "1", "1")
        Dim aussen As New obdavio_device("20", "2", "2")
        Dim erw As New obdavio_erweiterung(aussen)
        aussen.childs.Add(erw)
        p.geraeteliste.Add(innen, "10")
        p.geraeteliste.Add(aussen, "20")
        ' mytree tags the root with the project and gives it five category nodes; device "10" of
        ' family 1 lands in the first, device "20" of family 2 in the second with its extension as
        ' a child node, and the third stays empty.
        Dim baum As TreeNode = p.mytree()
        Assert.Same(p, baum.Tag)
        Assert.Equal(5, baum.Nodes.Count)
        Assert.Same(innen, baum.Nodes(0).Nodes(0).Tag)
        Assert.Same(aussen, baum.Nodes(1).Nodes(0).Tag)
        Assert.StartsWith("SN:", baum.Nodes(1).Nodes(0).Text)
        Assert.Same(erw, baum.Nodes(1).Nodes(0).Nodes(0).Tag)
        Assert.Equal(0, baum.Nodes(2).Nodes.Count)
    End Sub
End Class
