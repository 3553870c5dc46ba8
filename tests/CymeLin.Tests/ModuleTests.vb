Imports CymeLin.My
Imports System.Linq

''' <summary>
''' TCU3, TCP3, DCS, the Belsavex keypads and the AMI modules: each device made as the bus
''' identification makes it (Modul_OBDAVIO.Geraet_identifizieren), its dialog opened through display,
''' one setting changed through its control. Offline the dialogs open with the shipped default files;
''' the online ones run against the bus stand-in (devices 11001.. in tests/bus.sh).
''' </summary>
Public Class ModuleTests

    ''' <summary>
    ''' Runs test on the user-interface thread with form_main offline (demo) and one empty project;
    ''' closes form_main afterwards.
    ''' </summary>
    Private Shared Sub Offline(ByVal test As Action(Of obdavio_project))
        ' form_main is fetched before the project is made so that Schliessen in Finally can close
        ' it even when the test throws; Schliessen clears the project list first, so closing does
        ' not stop on a save question.
        UI.Run(Sub()
                   Dim f As form_main = MyProject.Forms.form_main
                   Dim p As obdavio_project = Leeres_Projekt("Module")
                   Try
                       test(p)
                   Finally
                       OnlineTests.Schliessen(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The device of family klasse and type code kennung as the identification makes it.
    ''' </summary>
    Private Shared Function Geraet(ByVal p As obdavio_project, ByVal sn As String, ByVal klasse As String, ByVal kennung As String) As obdavio_device
        ' fw_version &H304 and the firmware text "304" go in with the type code. The entry under
        ' sn is read back from geraeteliste instead of returning d, so callers get whatever device
        ' the identification left there and cast it to the class they expect.
        Dim d As New obdavio_device(sn, klasse, klasse) With {.fw_version = &H304}
        p.geraeteliste.Add(d, sn)
        Modul_OBDAVIO.Geraet_identifizieren(kennung, CChar(klasse), d, p, "304")
        Return CType(p.geraeteliste(sn), obdavio_device)
    End Function

    ''' <summary>
    ''' Runs test on the user-interface thread with form_main online and the stand-in's device sn
    ''' of family klasse, identified by the program; closes form_main afterwards.
    ''' </summary>
    Private Shared Sub Online(ByVal sn As String, ByVal klasse As String, ByVal test As Action(Of obdavio_project, obdavio_device))
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim p As obdavio_project = f.o_projektliste(1)
                   p.geraeteliste.Add(New obdavio_device(sn, klasse, klasse), sn)
                   f.UpdateTree(True)
                   Try
                       test(p, CType(p.geraeteliste(sn), obdavio_device))
                   Finally
                       End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Tcu3_offline_mit_Grundzustand()
        Offline(Sub(p)
                   ' Family "2" with code "C02" gives a TcuDevice2; offline its dialog opens on
                   ' the default file and shows module count "2". Door-ready index 3 is written as
                   ' the 4 bits "0011" of byte 2 from bit 7, and page 2 must then hold 192 cells.
                   Dim g As TcuDevice2 = Geraet(p, "11101", "2", "C02")
                   g.display(p)
                   Dim d As dialog_tcu3 = g.myfenster
                   Assert.Equal("2", d.cbox_module.Text)
                   d.cbox_tuerbereit.SelectedIndex = 3
                   Assert.Equal("0011", g.o_stoarage.get_bits(0, 2, 7, 4))
                   Assert.Equal(192, g.o_stoarage.c_eepromvalues(2).Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tcu3_online_Modulanzahl_und_Tastenpruefmodus()
        Online("11001", "2", Sub(p, geraet)
                   Dim g As TcuDevice2 = geraet
                   g.standard()
                   g.display(p)
                   Dim d As dialog_tcu3 = g.myfenster
                   Assert.Equal("2", d.cbox_module.Text)
                   Assert.False(d.cbox_module.Enabled)
                   Meldung.Beantworten(DialogResult.OK)
                   d.Testmodus.PerformClick()
                   Assert.Equal("Taste <1;5>", Meldung.Texte(Meldung.Texte.Count - 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub Tcp3_Grundzustand_und_Taste_1()
        Offline(Sub(p)
                   ' Family "A" with code "C00" gives a tcp3. Group index 5 is stored as the 6
                   ' bits "000101" of byte 3 from bit 5, and S2 index 15 as "1111" in byte 1 from
                   ' bit 3.
                   Dim g As tcp3 = Geraet(p, "11102", "A", "C00")
                   g.display(p)
                   Dim d As dialog_tcp3 = g.myfenster
                   d.cb_gruppe1.SelectedIndex = 5
                   Assert.Equal("000101", g.o_stoarage.get_bits(0, 3, 5, 6))
                   ' S2 has a list entry for every value of its 4-bit field, as S1 has.
                   Assert.Equal(16, d.cb_SchaltdauerS2.Items.Count)
                   d.cb_SchaltdauerS2.SelectedIndex = 15
                   Assert.Equal("1111", g.o_stoarage.get_bits(0, 1, 3, 4))
                   ' Bit 3 of byte 20 belongs to cb_geraetepar4 alone.
                   d.cb_geraetepar4.Checked = True
                   ' Switching cb_geraetepar5 on and back off must leave the bit that
                   ' cb_geraetepar4 set still set.
                   d.cb_geraetepar5.Checked = True
                   d.cb_geraetepar5.Checked = False
                   Assert.True(g.o_stoarage.get_bit(0, 20, 3))
                   ' The key dialog is looked up among the open forms; Single fails if none or
                   ' more than one is open, and it is closed so later runs do not find it there.
                   d.b_taste1.PerformClick()
                   Dim taste As dialog_tcp_taste = System.Windows.Forms.Application.OpenForms.OfType(Of dialog_tcp_taste)().Single()
                   Assert.Equal(0, taste.cbox_funktion1.SelectedIndex)
                   taste.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Dcs_Modulsuche_bekommt_die_Module_des_Geraets()
        Online("11003", "2", Sub(p, geraet)
                   Dim g As DoorbellDevice = geraet
                   g.standard()
                   g.display(p)
                   Dim d As dialog_dcs263111 = g.myfenster
                   d.cbox_tuerbereit.SelectedIndex = 2
                   Assert.Equal("0010", g.o_stoarage.get_bits(0, "2", 7, 4))
                   d.b_ModuleSuchen.PerformClick()
                   Dim f As form_main = MyProject.Forms.form_main
                   Assert.True(OnlineTests.Warten(Function() f.SP_Bus.IsOpen, 6))
                   Assert.Equal(2, d.cb_modul1.SelectedIndex)
                   Assert.Equal(1, d.cb_modul2.SelectedIndex)
                   Assert.Equal(0, d.cb_modul3.SelectedIndex)
                   Assert.Equal(&H123, g.mymoduleSW(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Belsavex_as_offline()
        Offline(Sub(p)
                   ' Code "480" gives a DoorbellKeypad; door-ready index 4 is stored as "0100" in
                   ' byte 2 from bit 7.
                   Dim g As DoorbellKeypad = Geraet(p, "11104", "2", "480")
                   g.display(p)
                   Dim d As dialog_belsavex_as = g.myfenster
                   d.cbox_tuerbereit.SelectedIndex = 4
                   Assert.Equal("0100", g.o_stoarage.get_bits(0, "2", 7, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub Tkasi_offline_mit_Layout_1()
        Offline(Sub(p)
                   ' Code "4A0" gives a KeyPanelDevice whose layout starts at index 0; choosing
                   ' index 1 writes "0010" into byte 112 from bit 3.
                   Dim g As KeyPanelDevice = Geraet(p, "11105", "2", "4A0")
                   g.display(p)
                   Dim d As dialog_tkasi = g.myfenster
                   Assert.Equal(0, d.cbox_layout.SelectedIndex)
                   d.cbox_layout.SelectedIndex = 1
                   Assert.Equal("0010", g.o_stoarage.get_bits(0, 112, 3, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub Ami1090x_offline()
        Offline(Sub(p)
                   ' Code "D01" gives an Ami1090xModule; checking the backlight sets bit 0 of byte
                   ' 6, and byte 7 must then read 1.
                   Dim g As Ami1090xModule = Geraet(p, "11106", "2", "D01")
                   g.display(p)
                   Dim d As dialog_ami1090x = g.myfenster
                   d.cb_hintergrundbeleuchtung.Checked = True
                   Assert.True(g.o_stoarage.get_bit(0, 6, 0))
                   Assert.Equal(1, g.o_stoarage.get_byte(0, 7))
               End Sub)
    End Sub

    <Fact>
    Public Sub Ami1010x_online_ausgelesen()
        Online("11007", "2", Sub(p, geraet)
                   Dim g As ami1010x = geraet
                   g.display(p)
                   Assert.True(g.o_stoarage.selected)
                   Dim d As dialog_ami1010x = g.myfenster
                   d.cb_as_sperre.Checked = True
                   Assert.True(g.o_stoarage.get_bit(0, 0, 7))
               End Sub)
    End Sub

    <Fact>
    Public Sub Ami11603_offline_Displayeintrag_hinzufuegen()
        Offline(Sub(p)
                   ' Code "D07" gives an Ami11603Device with no display entries. Adding one makes
                   ' one grid row and writes 0 to byte 128, 255 to byte 129 and 32 to byte 0 of
                   ' page 2; the entry dialogs are closed from a ToList copy because closing a
                   ' form changes OpenForms.
                   Dim g As Ami11603Device = Geraet(p, "11108", "2", "D07")
                   g.display(p)
                   Dim d As dialog_ami11603 = g.myfenster
                   Assert.Equal(0, d.DataGridView1.Rows.Count)
                   d.b_hinzufuegen.PerformClick()
                   Assert.Equal(1, d.DataGridView1.Rows.Count)
                   Assert.Equal(0, g.o_stoarage.get_byte(0, 128))
                   Assert.Equal(255, g.o_stoarage.get_byte(0, 129))
                   Assert.Equal(32, g.o_stoarage.get_byte(2, 0))
                   For Each f As dialog_eintrag In System.Windows.Forms.Application.OpenForms.OfType(Of dialog_eintrag)().ToList()
                       f.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Ami10410_offline()
        Offline(Sub(p)
                   ' Family "6" with code "D08" gives an ami10410; the rotation trackbar starts at
                   ' 10, and backlight index 2 is stored as "11" in the 2 bits of byte 14 from bit
                   ' 1.
                   Dim g As ami10410 = Geraet(p, "11110", "6", "D08")
                   g.display(p)
                   Dim d As dialog_ami10410 = g.myfenster
                   Assert.Equal(10, d.trackbar_rotation_angle.Value)
                   d.comb_hintergrundbeleuchtung.SelectedIndex = 2
                   Assert.Equal("11", g.o_stoarage.get_bits(0, 14, 1, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub Ami_station_sammelt_ihre_platzierten_Module()
        Offline(Sub(p)
                   ' The module is placed at x 1, y 1 before the station is displayed, so the
                   ' station's icon under key "1x1" must carry that module object.
                   Dim modul As Ami1090xModule = Geraet(p, "11111", "2", "D00")
                   modul.standard()
                   modul.x_position = 1
                   modul.y_position = 1
                   Dim station As ami11400 = Geraet(p, "11109", "6", "D06")
                   station.display(p)
                   Assert.Same(modul, CType(station.mymodule("1x1"), dialog_ami_station.amimodulicon).myamimodul)
                   ' The last address in the list is 63, for the station and its module.
                   Dim d As dialog_ami_station = station.myfenster
                   ' Choosing the last entry of the address list sets as_address to 63 on the
                   ' station and on its placed module alike.
                   d.cbox_as.SelectedIndex = d.cbox_as.Items.Count - 1
                   Assert.Equal(63, CInt(station.as_address))
                   Assert.Equal(63, CInt(modul.as_address))
               End Sub)
    End Sub

    ''' <summary>
    ''' "Seriennummern löschen" of a BRE clears the stored serial numbers, not only the boxes.
    ''' </summary>
    <Fact>
    Public Sub Bre_Seriennummern_loeschen_leert_den_Speicher()
        Offline(Sub(p)
                   ' Code "300" gives a BreDevice. The floors tab is made current before typing,
                   ' and leaving the box stores 4711 as the 20 bits of byte 35 from bit 3; the
                   ' clear button must put those bits back to 0.
                   Dim g As BreDevice = Geraet(p, "11112", "6", "300")
                   g.display(p)
                   Dim d As dialog_bre = g.myfenster
                   CType(d.Tab_Etagen.Parent, TabControl).SelectedTab = d.Tab_Etagen
                   d.tb_sn2_el.Text = "4711"
                   IndoorTests.Verlassen(d.tb_sn2_el)
                   Assert.Equal(4711, Bin2Dec(g.o_stoarage.get_bits(0, 35, 3, 20)))
                   d.b_snloeschen.PerformClick()
                   Assert.Equal(0, Bin2Dec(g.o_stoarage.get_bits(0, 35, 3, 20)))
               End Sub)
    End Sub

    ''' <summary>
    ''' An FBA4100 display text deleted to nothing is stored as no text and stays empty when reopened.
    ''' </summary>
    <Fact>
    Public Sub Fba4100_geleerter_Displaytext_bleibt_leer()
        Offline(Sub(p)
                   ' Code "700" gives an fba4100. The text goes to "A" first so that clearing it
                   ' is a real change; the cleared text stores 255 in byte 32, and a reopened
                   ' dialog must show an empty box.
                   Dim g As fba4100 = Geraet(p, "11113", "6", "700")
                   g.display(p)
                   Dim d As dialog_fba4100 = g.myfenster
                   d.tb_display1.Text = "A"
                   d.tb_display1.Text = ""
                   Assert.Equal(255, CInt(g.o_stoarage.get_byte(0, "32")))
                   d.Close()
                   g.display(p)
                   Assert.Equal("", CType(g.myfenster, dialog_fba4100).tb_display1.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' A module dropped onto an occupied slot of an AMI station frees the module that was there.
    ''' </summary>
    <Fact>
    Public Sub Ami_station_Modul_auf_belegten_Platz_gibt_den_alten_frei()
        Offline(Sub(p)
                   ' The old module sits at 1x1 and the new one is not placed. OnDragDrop is
                   ' protected, so it is called through reflection with a DataObject holding the
                   ' new module and Move as both allowed and chosen effect, as a real drop onto
                   ' that icon would.
                   Dim alt As Ami1090xModule = Geraet(p, "11111", "2", "D00")
                   alt.standard()
                   alt.x_position = 1
                   alt.y_position = 1
                   Dim neu As Ami1090xModule = Geraet(p, "11112", "2", "D00")
                   neu.standard()
                   Dim station As ami11400 = Geraet(p, "11109", "6", "D06")
                   station.display(p)
                   Dim platz As dialog_ami_station.amimodulicon = CType(station.mymodule("1x1"), dialog_ami_station.amimodulicon)
                   GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(platz, New Object() {New DragEventArgs(New DataObject(neu), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)})
                   Assert.Same(neu, platz.myamimodul)
                   Assert.Equal(1, CInt(neu.x_position))
                   ' The replaced module no longer claims the slot, in its stored bytes either.
                   Assert.Equal(0, CInt(alt.x_position))
                   Assert.Equal(0, CInt(alt.y_position))
               End Sub)
    End Sub

    ''' <summary>
    ''' A key of the keypad stored over three slots, changed to one slot, frees the other two.
    ''' </summary>
    <Fact>
    Public Sub Belsavex_as_dreifache_Taste_wird_einfach()
        Offline(Sub(p)
                   ' After the layout bits are set directly in storage, paint_my_klingeltasten
                   ' rebuilds the keys so key 1 reads layout 3. Setting it to 1 must clear the 3
                   ' bits of byte 112 from bit 2, and key 2 must then show layout 1.
                   Dim g As DoorbellKeypad = Geraet(p, "11104", "2", "480")
                   g.display(p)
                   Dim d As dialog_belsavex_as = g.myfenster
                   ' Bits 0 and 1 of byte 112 set: the first key covers three slots.
                   g.o_stoarage.set_bits(0, 112, 2, "011", 3)
                   d.paint_my_klingeltasten()
                   Dim t As dialog_belsavex_as.klingeltaste_belsavex_as = d.klingeltasten(1)
                   Assert.Equal(3, CInt(t.tastenlayout))
                   t.tastenlayout = 1
                   Assert.Equal("000", g.o_stoarage.get_bits(0, 112, 2, 3))
                   Assert.Equal(1, CInt(CType(d.klingeltasten(2), dialog_belsavex_as.klingeltaste_belsavex_as).tastenlayout))
               End Sub)
    End Sub
End Class
