Imports CymeLin.My

''' <summary>
''' Outdoor panels (PAK, PDS, PES, PUK, TCU2), ecoos, CAI2000, sky and skyline stations: each type
''' made as the program makes it, opened offline through display with its default state, and one
''' of its settings changed through its control; the rules their key, picture memory and SMS
''' dialogs rest on; the project file; an ecoos read from and written to the bus stand-in.
''' </summary>
Public Class OutdoorTests
    Implements IDisposable

    ''' <summary>
    ''' Closes the dialogs a test opened.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs on the UI thread and closes every MDI child of the main form, so each test starts
        ' without the device dialogs an earlier test left open.
        UI.Run(Sub()
                   For Each f As Form In Haupt.MdiChildren
                       f.Close()
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' The main form is the default instance kept by MyProject.Forms, so every test in this class
    ''' and the helpers below work on the same window and its flags.
    ''' </summary>
    Private ReadOnly Property Haupt As form_main
        Get
            Return MyProject.Forms.form_main
        End Get
    End Property

    ''' <summary>
    ''' A device of the bus search (family, type code, firmware) made by Geraet_identifizieren and
    ''' opened through display.
    ''' </summary>
    Private Function Erkannt(ByVal p As obdavio_project, ByVal familie As Char, ByVal kennung As String, Optional ByVal fw As String = "00", Optional ByVal sn As String = "10000") As obdavio_device
        ' The raw device gets the family as both of its type arguments, and the firmware text is
        ' read as hex: "10" gives 16 and "A40" gives 2624.
        Dim roh As New obdavio_device(sn, familie, familie)
        roh.fw_version = CInt("&H" & fw)
        ' It is stored under its serial before identification because Geraet_identifizieren works
        ' on the project's list. The entry is then read back by the same key, since callers cast
        ' the result to PakDevice, ecoos and so on, which the plain roh never is.
        p.geraeteliste.Add(roh, roh.serialnumber)
        Geraet_identifizieren(kennung, familie, roh, p, fw)
        Dim g As obdavio_device = p.geraeteliste(roh.serialnumber)
        ' Identification must have marked the device as recognised, or the dialog opened next
        ' would not be the type's own.
        Assert.True(g.erkannt)
        ' display opens the device's dialog, which callers reach through myfenster.
        g.display(p)
        Return g
    End Function

    ''' <summary>
    ''' A device of the type choice (dialog_device_selection makes it from an unrecognised device
    ''' of family 2 with this constructor call) opened through display.
    ''' </summary>
    Private Function Gewaehlt(ByVal p As obdavio_project, ByVal mach As Func(Of obdavio_device, obdavio_device), Optional ByVal sn As String = "10000") As obdavio_device
        ' mach turns a raw family-2 device into the chosen subclass. The result is listed under
        ' its own serialnumber, so the default 10000 may be added to a project only once.
        Dim g As obdavio_device = mach(New obdavio_device(sn, "2", "2"))
        p.geraeteliste.Add(g, g.serialnumber)
        g.display(p)
        Return g
    End Function

    ''' <summary>
    ''' Clicks a control of a dialog (a bell button, a station key) as the user does.
    ''' </summary>
    Private Sub Klicken(ByVal c As Control)
        ' Click handling is reached through the protected OnClick, so the button's own handler
        ' runs just as it does for a mouse click.
        Ausloesen(c, "OnClick")
    End Sub

    ''' <summary>
    ''' Raises an event of a control that only the user raises (Click, a track bar's Scroll).
    ''' </summary>
    Private Sub Ausloesen(ByVal c As Control, ByVal methode As String)
        ' GetMethod searches the control's type and its base types, and the single EventArgs
        ' argument fits OnClick and OnScroll. An unknown name makes GetMethod return Nothing, and
        ' Invoke then fails.
        c.GetType.GetMethod(methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Returns the first open form of type T, or Nothing. A dialog opened by a click must therefore
    ''' already be in OpenForms when the click returns.
    ''' </summary>
    Private Function Offen(Of T As Form)() As T
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If TypeOf f Is T Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Clicks the first bell button on the dialog's Panel1, enters a door call serial and a label
    ''' in the button's dialog and gives OK; returns the dialog's start byte.
    ''' </summary>
    Private Function Taste_belegen(ByVal fenster As Form, ByVal seriennummer As Integer, ByVal bezeichnung As String) As Short
        Dim taste As klingeltaste = Nothing
        ' Find searches all children and takes the first Panel1. The first klingeltaste in that
        ' panel's control order is the key that gets set.
        For Each c As Control In fenster.Controls.Find("Panel1", True)(0).Controls
            If TypeOf c Is klingeltaste Then taste = c : Exit For
        Next
        Klicken(taste)
        Dim start As Short
        ' PAK keys are their own nested type and open dialog_pak_klingel. Every other bell key
        ' opens dialog_pes_klingel, whose fields are the same ones used here.
        If TypeOf taste Is dialog_pak.klingeltaste Then
            Dim k As dialog_pak_klingel = Offen(Of dialog_pak_klingel)()
            ' A key that has not been set yet must start with the first function.
            Assert.Equal(0, k.cbox_funktion1.SelectedIndex)
            k.tb_seriennr1.Text = CStr(seriennummer)
            k.tb_bezeichnung.Text = bezeichnung
            ' The start byte is taken before OK, while the dialog is still open.
            start = k.startbyte
            k.OK_Button.PerformClick()
        Else
            Dim k As dialog_pes_klingel = Offen(Of dialog_pes_klingel)()
            Assert.Equal(0, k.cbox_funktion1.SelectedIndex)
            k.tb_seriennr1.Text = CStr(seriennummer)
            k.tb_bezeichnung.Text = bezeichnung
            start = k.startbyte
            k.OK_Button.PerformClick()
        End If
        ' After OK the main form's tastendialog flag must be back to False.
        Assert.False(Haupt.tastendialog)
        Return start
    End Function

    <Fact>
    Public Sub Klingeltaste_speichert_Seriennummer_und_Bezeichnung()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Aussen")
                   ' Family 2 with code 400 must yield a PakDevice, or the assignment fails.
                   Dim pak As PakDevice = Erkannt(p, "2"c, "400")
                   Dim s As Short = Taste_belegen(pak.myfenster, 4711, "Haus A")
                   ' On a PAK the first bell key starts at byte 8. Its serial lies in 20 bits read
                   ' from bit 3 of that byte, so 4711 must come back unchanged through Bin2Dec.
                   Assert.Equal(8, s)
                   Assert.Equal(4711, Bin2Dec(pak.o_stoarage.get_bits(0, CStr(s), 3, 20)))
                   ' A PAK keeps its labels under the text key "Klingeltaste Nr. 1". The other
                   ' types at the end of the loop index theirs by number.
                   Assert.Equal("Haus A", pak.myklingeltastenbezeichnungen("Klingeltaste Nr. 1"))
                   For Each mach As Func(Of obdavio_device, obdavio_device) In New Func(Of obdavio_device, obdavio_device)() {
                           Function(r) New PesDevice(r), Function(r) New PukDevice(r), Function(r) New TcuDevice(r), Function(r) New PdsDevice(r, 0)}
                       ' Each type gets a fresh project, so the default serial 10000 never appears
                       ' twice in one list.
                       p = Leeres_Projekt("Aussen")
                       Dim g As obdavio_device = Gewaehlt(p, mach)
                       Dim f As Object = g.myfenster
                       ' The PES and PUK key count boxes start unset, so index 0 is chosen first.
                       ' That puts a bell key on Panel1 for Taste_belegen to find.
                       If TypeOf f Is dialog_pes_basis Then CType(f, dialog_pes_basis).cbox_pes.SelectedIndex = 0
                       If TypeOf f Is dialog_puk Then CType(f, dialog_puk).cbox_puk.SelectedIndex = 0
                       ' 1048575 is 2^20 − 1, the largest value the 20-bit field holds, so a lost
                       ' top bit would show here.
                       s = Taste_belegen(g.myfenster, 1048575, "Haus B")
                       Assert.Equal(1048575, Bin2Dec(g.o_stoarage.get_bits(0, CStr(s), 3, 20)))
                       ' Late binding through Object reaches myklingeltastenbezeichnungen, which
                       ' obdavio_device itself does not declare.
                       Assert.Equal("Haus B", CType(g, Object).myklingeltastenbezeichnungen(1))
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' The key of a station's front panel with this index (its private field).
    ''' </summary>
    Private Function Stationstaste(ByVal fenster As Form, ByVal index As Short) As Control
        For Each c As Control In fenster.Controls.Find("Panel1", True)(0).Controls
            ' GetField with NonPublic finds only fields declared on the control's own type.
            ' Controls without an "index" field are skipped, and Nothing is returned when no key
            ' matches.
            Dim feld As Reflection.FieldInfo = c.GetType.GetField("index", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If feld IsNot Nothing AndAlso CShort(feld.GetValue(c)) = index Then Return c
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Stationstaste_speichert_Funktion_und_Seriennummer()
        UI.Run(Sub()
                   ' Each pair is a type code and the key index that is clicked: 807 and 815 use
                   ' key 3, 830 uses key 2, 809 uses key 4. Firmware "10" is 16.
                   For Each geraet As String() In New String()() {New String() {"807", "3"}, New String() {"815", "3"}, New String() {"830", "2"}, New String() {"809", "4"}}
                       Dim g As ecoos = Erkannt(Leeres_Projekt("Aussen"), "1"c, geraet(0), "10")
                       Klicken(Stationstaste(g.myfenster, CShort(geraet(1))))
                       Dim t As dialog_ecoos_taste = Offen(Of dialog_ecoos_taste)()
                       ' A new key opens on function 0.
                       Assert.Equal(0, t.ComboBox1.SelectedIndex)
                       t.ComboBox1.SelectedIndex = 2
                       t.Seriennummer1.Text = "777"
                       t.OK_Button.PerformClick()
                       Assert.False(Haupt.tastendialog)
                       ' The same byte addresses are checked for every type and key index: four
                       ' bits from bit 7 of byte 13 read "1010", and 777 is read from 20 bits
                       ' starting at bit 3 of byte 3.
                       Assert.Equal("1010", g.o_stoarage.get_bits(0, "13", 7, 4))
                       Assert.Equal(777, Bin2Dec(g.o_stoarage.get_bits(0, "3", 3, 20)))
                       ' Opening the key again shows that the dialog reads the stored function and
                       ' serial back. Cancel then closes it without writing.
                       Klicken(Stationstaste(g.myfenster, CShort(geraet(1))))
                       t = Offen(Of dialog_ecoos_taste)()
                       Assert.Equal(2, t.ComboBox1.SelectedIndex)
                       Assert.Equal("777", t.Seriennummer1.Text)
                       t.Cancel_Button.PerformClick()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Bildspeicher_und_Kurzmitteilungen_landen_im_Speicher()
        UI.Run(Sub()
                   ' Sky 2221, skyline 3012 and CAI2000 have both buttons on their dialogs.
                   For Each kennung As String In New String() {"815", "830", "809"}
                       Dim g As ecoos = Erkannt(Leeres_Projekt("Aussen"), "1"c, kennung, "10")
                       ' Only CAI2000 has its own dialog. The 815 and 830 dialogs both pass the
                       ' dialog_sky cast, so the same button fields serve for both.
                       Dim knopf As Button = If(TypeOf g.myfenster Is dialog_cai2000, CType(g.myfenster, dialog_cai2000).Fvm1000Button, CType(g.myfenster, dialog_sky).Fvm1000Button)
                       Assert.True(knopf.Visible)
                       knopf.PerformClick()
                       Dim b As dialog_bildspeichertaste_neu = Offen(Of dialog_bildspeichertaste_neu)()
                       ' Pending window messages are handled first, so the new dialog has finished
                       ' showing before its boxes are changed.
                       System.Windows.Forms.Application.DoEvents()
                       b.cb_komfortmodus_aktivieren.Checked = True
                       b.OK_Button.PerformClick()
                       ' Comfort mode lands in bit 1 of byte 24.
                       Assert.True(g.o_stoarage.get_bit(0, "24", 1))
                       Dim sms As Button = If(TypeOf g.myfenster Is dialog_cai2000, CType(g.myfenster, dialog_cai2000).b_sms, CType(g.myfenster, dialog_sky).b_sms)
                       sms.PerformClick()
                       Dim s As dialog_sms = Offen(Of dialog_sms)()
                       System.Windows.Forms.Application.DoEvents()
                       s.cb_SMS_Feature.Checked = True
                       ' Entry 17 of the group 3 box is stored as the value 17 in byte 58.
                       s.cb_gruppe3.SelectedIndex = 17
                       s.OK_Button.PerformClick()
                       ' The SMS feature lands in bit 7 of byte 15.
                       Assert.True(g.o_stoarage.get_bit(0, "15", 7))
                       Assert.Equal(17, g.o_stoarage.get_byte(0, "58"))
                       Assert.False(Haupt.tastendialog)
                   Next
                   ' Skyline 3011 has the older picture memory dialog behind its key 3.
                   Dim sl As skyline = Erkannt(Leeres_Projekt("Aussen"), "1"c, "820", "10")
                   Klicken(Stationstaste(sl.myfenster, 3))
                   Dim a As dialog_bildspeichertaste = Offen(Of dialog_bildspeichertaste)()
                   ' Delay entry 7 is stored as 7 in byte 28, and the video choice sets bit 3 of
                   ' byte 23.
                   a.cbox_verz_bildspeicher.SelectedIndex = 7
                   a.r_video.Checked = True
                   a.OK_Button.PerformClick()
                   Assert.Equal(7, sl.o_stoarage.get_byte(0, "28"))
                   Assert.True(sl.o_stoarage.get_bit(0, "23", 3))
               End Sub)
    End Sub

    <Fact>
    Public Sub Projektdatei_haelt_Einstellungen_Tastenzahl_und_Bezeichnungen()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Aussen")
                   Dim pak As PakDevice = Erkannt(p, "2"c, "400")
                   ' Three kinds of device, each with one setting changed, share one project, so a
                   ' single save and read covers all three.
                   CType(pak.myfenster, dialog_pak).cbox_pak.SelectedIndex = 2
                   Taste_belegen(pak.myfenster, 4711, "Haus A")
                   ' Gewaehlt returns a VideoPes with serial 10009. It must also be a PesDevice,
                   ' whose dialog is dialog_pes.
                   Dim pes As PesDevice = Gewaehlt(p, Function(r) New VideoPes(r), "10009")
                   CType(pes.myfenster, dialog_pes).cbox_pes.SelectedIndex = 3
                   Dim eco As ecoos = Erkannt(p, "1"c, "800", "10", "10010")
                   CType(eco.myfenster, dialog_sky).cb_internruf.Checked = True
                   ' The tree is rebuilt offline before the project is saved.
                   Haupt.UpdateTree(False)
                   Dim gelesen As obdavio_project = Gespeichert_und_gelesen(p)
                   ' The copies open offline with what was set, from their own memory image.
                   Leeres_Projekt("Aussen")
                   Dim pak2 As PakDevice = gelesen.geraeteliste("10000")
                   pak2.display(gelesen)
                   Assert.Equal(2, CType(pak2.myfenster, dialog_pak).cbox_pak.SelectedIndex)
                   ' Byte 8 is the PAK's first key start byte, the same one Taste_belegen returned
                   ' before the save.
                   Assert.Equal(4711, Bin2Dec(pak2.o_stoarage.get_bits(0, "8", 3, 20)))
                   Assert.Equal("Haus A", pak2.myklingeltastenbezeichnungen("Klingeltaste Nr. 1"))
                   Dim pes2 As VideoPes = gelesen.geraeteliste("10009")
                   pes2.display(gelesen)
                   Assert.Equal(3, CType(pes2.myfenster, dialog_pes).cbox_pes.SelectedIndex)
                   Dim eco2 As ecoos = gelesen.geraeteliste("10010")
                   eco2.display(gelesen)
                   Assert.True(CType(eco2.myfenster, dialog_sky).cb_internruf.Checked)
               End Sub)
    End Sub

    ''' <summary>
    ''' form_main online on the stand-in (COM1 in the test folder, tests/bus.sh) with one project
    ''' holding the bus device sn of this family, identified by the program.
    ''' </summary>
    Private Function Online(ByVal sn As String, ByVal familie As String) As obdavio_project
        ' The first project of the online main form receives a still unidentified device of this
        ' family. UpdateTree(True) is where the program identifies it.
        Dim p As obdavio_project = OnlineTests.Hauptfenster().o_projektliste(1)
        p.geraeteliste.Add(New obdavio_device(sn, familie, familie), sn)
        Haupt.UpdateTree(True)
        Return p
    End Function

    <Fact>
    Public Sub Ecoos_online_gelesen_geaendert_aktualisiert_und_zurueckgelesen()
        UI.Run(Sub()
                   Dim p As obdavio_project = Online("10001", "1")
                   Dim g As ecoos = p.geraeteliste("10001")
                   Assert.Equal("IVW2211 (Ecoos):", g.name)
                   g.display(p)
                   Dim d As dialog_sky = g.myfenster
                   Assert.Equal(5, d.cbox_asruf.SelectedIndex)
                   Assert.True(d.cb_etagen.Checked)
                   Assert.Equal(33, d.cbox_grenzas.SelectedIndex)
                   d.cbox_intruf.SelectedIndex = 9
                   ' The node four levels down is selected, so Aktualisieren acts on this device.
                   Haupt.TreeView1.SelectedNode = Haupt.TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
                   Haupt.AktualisierenToolStripMenuItem.PerformClick()
                   Assert.Equal("g"c, g.o_stoarage.Status)
                   Assert.Equal("0000005000009000", OnlineTests.Gespeichert("1", "10001", "00").Substring(0, 16))
                   ' The local byte is zeroed first, so reading 0x90 again proves that
                   ' load_from_device fetched it from the bus.
                   g.o_stoarage.c_eepromvalues(0)("6").value = 0
                   Assert.True(g.o_stoarage.load_from_device())
                   Assert.Equal(&H90, CInt(g.o_stoarage.get_byte(0, "6")))
                   ' The dialog is closed and the main form goes back offline, so the following
                   ' tests run offline.
                   d.Close()
                   Haupt.offline()
               End Sub)
    End Sub

    <Fact>
    Public Sub PAK_oeffnet_offline_und_haelt_die_AS_Adresse()
        UI.Run(Sub()
                   Dim g As PakDevice = Erkannt(Leeres_Projekt("Aussen"), "2"c, "400")
                   ' Block 0 of a PAK image has 256 entries. The ecoos test expects 64.
                   Assert.Equal(256, g.o_stoarage.c_eepromvalues(0).Count)
                   Dim d As dialog_pak = g.myfenster
                   Assert.Equal(0, d.cbox_as.SelectedIndex)
                   Assert.Equal(0, d.cbox_pak.SelectedIndex)
                   ' Entry 21 is stored as the seven bits "0010101", which is binary 21, read from
                   ' bit 6 of byte 0. Status "e" after this offline change differs from the "g"
                   ' seen after an online write.
                   d.cbox_as.SelectedIndex = 21
                   Assert.Equal("0010101", g.o_stoarage.get_bits(0, "0", 6, 7))
                   Assert.Equal("e"c, g.o_stoarage.Status)
               End Sub)
    End Sub

    <Fact>
    Public Sub PES_oeffnet_offline_und_haelt_die_Tastenzahl()
        UI.Run(Sub()
                   Dim g As PesDevice = Gewaehlt(Leeres_Projekt("Aussen"), Function(r) New PesDevice(r))
                   Dim d As dialog_pes = g.myfenster
                   ' The default marker AA 55 with byte 124 = 4 means no buttons yet.
                   Assert.Equal(0, g.tasten)
                   Assert.Equal(-1, d.cbox_pes.SelectedIndex)
                   ' Entry 5 writes 16 to byte 124 and gives six keys.
                   d.cbox_pes.SelectedIndex = 5
                   Assert.Equal(16, g.o_stoarage.get_byte(0, "124"))
                   Assert.Equal(6, g.tasten)
               End Sub)
    End Sub

    ''' <summary>
    ''' A PDS from firmware 2624 keeps its key count in byte 124, and opens again with that count.
    ''' </summary>
    <Fact>
    Public Sub PDS_oeffnet_offline_und_haelt_Rufton_und_Tastenzahl()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Aussen")
                   ' Firmware "A40" is 2624, the first firmware whose key count is kept in byte
                   ' 124.
                   Dim g As PdsDevice = Erkannt(p, "2"c, "420", "A40")
                   Dim d As dialog_pds = g.myfenster
                   Assert.Equal(0, d.cbox_rufton.SelectedIndex)
                   ' Ring tone entry 3 comes back as "100", which is 4, so the entry is not stored
                   ' as its own index.
                   d.cbox_rufton.SelectedIndex = 3
                   Assert.Equal("100", g.o_stoarage.get_bits(0, "3", 2, 3))
                   ' Entry 2 writes 3 to byte 124.
                   d.cbox_pes.SelectedIndex = 2
                   Assert.Equal(3, g.o_stoarage.get_byte(0, "124"))
                   ' The dialog is closed and opened again to show that it takes entry 2 back from
                   ' byte 124.
                   d.Close()
                   g.display(p)
                   d = g.myfenster
                   Assert.Equal(2, d.cbox_pes.SelectedIndex)
                   ' 4 keys and more in the coding of dialog_pes, which show_me opens for them.
                   d.cbox_pes.SelectedIndex = 3
                   Assert.Equal(12, g.o_stoarage.get_byte(0, "124"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PUK_DSP_oeffnet_offline_und_haelt_die_Lautstaerke()
        UI.Run(Sub()
                   ' Code 4E0 must be a PUK with DSP, whose volume panel is visible.
                   Dim g As PukDevice = Erkannt(Leeres_Projekt("Aussen"), "2"c, "4E0")
                   Dim d As dialog_puk = g.myfenster
                   Assert.True(d.P_dsp_regler.Visible)
                   d.TrackBar_audio.Value = 5
                   ' Setting Value raises no Scroll, so OnScroll is invoked to run the handler
                   ' that stores the volume, 5, in byte 113.
                   Ausloesen(d.TrackBar_audio, "OnScroll")
                   Assert.Equal(5, g.o_stoarage.get_byte(0, "113"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TCU2_oeffnet_offline_und_haelt_die_Sprechzeit()
        UI.Run(Sub()
                   Dim g As TcuDevice = Gewaehlt(Leeres_Projekt("Aussen"), Function(r) New TcuDevice(r))
                   Dim d As dialog_tcu = g.myfenster
                   Assert.Equal(0, d.cbox_sprechzeit.SelectedIndex)
                   d.cbox_sprechzeit.SelectedIndex = 7
                   ' Talk time entry 7 is stored as "0111", four bits from bit 3 of byte 2.
                   Assert.Equal("0111", g.o_stoarage.get_bits(0, "2", 3, 4))
                   ' Bit 3 of byte 4 belongs to the hidden cb_geraetepar4 and stays as stored.
                   g.o_stoarage.set_bit(0, 4, 3, True)
                   d.cb_geraetepar5.Checked = True
                   d.cb_geraetepar5.Checked = False
                   Assert.True(g.o_stoarage.get_bit(0, 4, 3))
               End Sub)
    End Sub

    <Fact>
    Public Sub Ecoos_oeffnet_offline_und_haelt_den_Rufton()
        UI.Run(Sub()
                   Dim g As ecoos = Erkannt(Leeres_Projekt("Aussen"), "1"c, "807", "10")
                   Assert.Equal("IVW2211 (Ecoos):", g.name)
                   ' The ecoos image has 64 entries in block 0.
                   Assert.Equal(64, g.o_stoarage.c_eepromvalues(0).Count)
                   Dim d As dialog_sky = g.myfenster
                   d.cbox_asruf.SelectedIndex = 12
                   ' Entry 12 is stored as 12 in four bits from bit 7 of byte 3.
                   Assert.Equal(12, Bin2Dec(g.o_stoarage.get_bits(0, "3", 7, 4)))
               End Sub)
    End Sub

    <Fact>
    Public Sub CAI2000_oeffnet_offline_und_haelt_die_Gruppe()
        UI.Run(Sub()
                   Dim g As Cai2000Device = Erkannt(Leeres_Projekt("Aussen"), "1"c, "809", "10")
                   ' A CAI2000 also has a block 3 of 256 entries.
                   Assert.Equal(256, g.o_stoarage.c_eepromvalues(3).Count)
                   Dim d As dialog_cai2000 = g.myfenster
                   d.cb_gruppe2.SelectedIndex = 9
                   ' Group 2 entry 9 is stored as 9 in byte 60.
                   Assert.Equal(9, g.o_stoarage.get_byte(0, "60"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sky_oeffnet_offline_und_haelt_einen_Internruf()
        UI.Run(Sub()
                   Dim g As SkyDevice = Erkannt(Leeres_Projekt("Aussen"), "1"c, "815", "10")
                   Assert.Equal("IVW2221 (Sky):", g.name)
                   Dim d As dialog_sky = g.myfenster
                   d.IrCountBox.SelectedIndex = 4
                   ' Entry 4 is stored as "0100", four bits from bit 3 of byte 53.
                   Assert.Equal("0100", g.o_stoarage.get_bits(0, "53", 3, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub Skyline_oeffnet_offline_und_haelt_die_Betriebs_LED()
        UI.Run(Sub()
                   Dim g As skyline = Erkannt(Leeres_Projekt("Aussen"), "1"c, "830", "10")
                   Dim d As dialog_skyline = g.myfenster
                   Assert.True(d.cb_betriebsled.Visible)
                   d.cb_betriebsled.Checked = True
                   ' The operating LED is bit 2 of byte 23.
                   Assert.True(g.o_stoarage.get_bit(0, "23", 2))
               End Sub)
    End Sub

    ''' <summary>
    ''' Manual programming closed offline stops its step timer, so nothing is sent after the close.
    ''' </summary>
    <Fact>
    Public Sub Manuelles_Programmieren_stoppt_den_Takt_beim_Schliessen()
        UI.Run(Sub()
                   Leeres_Projekt("Aussen")
                   ' OK is given as the answer in advance, so the modal dialog run below needs no
                   ' user.
                   Meldung.Beantworten(DialogResult.OK)
                   MyProject.Forms.Dialog_manprog.etagenruf = "1012342"
                   MyProject.Forms.Dialog_manprog.ShowDialog()
                   ' Once ShowDialog has returned, the step timer must be stopped.
                   Assert.False(MyProject.Forms.Dialog_manprog.Timer1.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' A picture memory key whose delay box holds no list entry still stores its memory type.
    ''' </summary>
    <Fact>
    Public Sub Bildspeichertaste_ohne_Verzoegerungswahl_speichert_die_Speicherart()
        UI.Run(Sub()
                   Dim sl As skyline = Erkannt(Leeres_Projekt("Aussen"), "1"c, "820", "10")
                   Klicken(Stationstaste(sl.myfenster, 3))
                   Dim a As dialog_bildspeichertaste = Offen(Of dialog_bildspeichertaste)()
                   ' Byte 28 is recorded first, so a delay written without a chosen entry would
                   ' show as a change.
                   Dim vorher As Byte = sl.o_stoarage.get_byte(0, "28")
                   ' The delay box is editable: typed text leaves it without a selected entry.
                   a.cbox_verz_bildspeicher.SelectedIndex = -1
                   a.r_video.Checked = True
                   a.OK_Button.PerformClick()
                   ' The delay byte keeps its old value, while bit 3 of byte 23 is still set.
                   Assert.Equal(vorher, sl.o_stoarage.get_byte(0, "28"))
                   Assert.True(sl.o_stoarage.get_bit(0, "23", 3))
                   Assert.False(Haupt.tastendialog)
               End Sub)
    End Sub

    ''' <summary>
    ''' A parallel serial number beyond the 20-bit field is not stored over the one that was.
    ''' </summary>
    <Fact>
    Public Sub Sky_zu_grosse_Parallelseriennummer_ueberschreibt_nichts()
        UI.Run(Sub()
                   Dim g As SkyDevice = Erkannt(Leeres_Projekt("Aussen"), "1"c, "815", "10")
                   Dim d As dialog_sky = g.myfenster
                   ' Leaving the box commits its text, so 54321 is stored first.
                   d.sn_parallel.Text = "54321"
                   IndoorTests.Verlassen(d.sn_parallel)
                   ' 2000000 is more than 1048575, the largest 20-bit value, so the earlier 54321
                   ' must remain at bit 3 of byte 9.
                   d.sn_parallel.Text = "2000000"
                   IndoorTests.Verlassen(d.sn_parallel)
                   Assert.Equal(54321, Bin2Dec(g.o_stoarage.get_bits(0, 9, 3, 20)))
               End Sub)
    End Sub

    ''' <summary>
    ''' A PUK-ERW with ten keys: the window scrolls to its last key.
    ''' </summary>
    <Fact>
    Public Sub PUK_ERW_mit_zehn_Tasten_zeigt_die_letzte()
        UI.Run(Sub()
                   Dim g As obdavio_device = Gewaehlt(Leeres_Projekt("Aussen"), Function(r) New PukDevice(r))
                   ' The extension is made over the PUK device and added to its childs before
                   ' show_me opens its dialog.
                   Dim puk As New pukerw(g)
                   g.childs.Add(puk)
                   puk.show_me()
                   Dim d As dialog_pukerw = puk.myfenster
                   ' Entry 6 gives the extension ten keys.
                   d.cbox_pukerw.SelectedIndex = 6
                   ' The control that reaches lowest on Panel1 is the last key.
                   Dim letzte As Control = d.Panel1.Controls.Cast(Of Control).OrderBy(Function(c) c.Bottom).Last()
                   ' Scrolled down as far as the window goes.
                   d.AutoScrollPosition = New Drawing.Point(0, d.DisplayRectangle.Height)
                   ' The key's bounds go to screen coordinates and then to the dialog's client
                   ' coordinates. They must lie wholly inside the visible client area.
                   Assert.True(d.ClientRectangle.Contains(d.RectangleToClient(letzte.RectangleToScreen(letzte.ClientRectangle))))
               End Sub)
    End Sub
End Class
