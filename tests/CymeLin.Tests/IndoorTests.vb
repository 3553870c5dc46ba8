Imports CymeLin.My

''' <summary>
''' Indoor and video indoor stations: each type made as the program makes it, opened
''' offline with its default state through display(), one setting changed through its control.
''' </summary>
Public Class IndoorTests

    Private Shared ReadOnly Property Haupt As form_main
        Get
            ' This is the main form's default instance. Erkannt and Gewaehlt rebuild its tree
            ' after each new device so the device gets a tree node.
            Return MyProject.Forms.form_main
        End Get
    End Property

    ''' <summary>
    ''' A device of family familie found on the bus and identified by its type code, as the search does.
    ''' </summary>
    Private Shared Function Erkannt(ByVal p As obdavio_project, ByVal familie As String, ByVal kennung As String, Optional ByVal fw As String = "123") As obdavio_device
        ' The serial is 9100 plus the number of devices already in the list: the first device gets
        ' 9100, the next 9101, and so on. The project-file test relies on this to find its devices
        ' again.
        Dim sn As String = CStr(9100 + p.geraeteliste.Count)
        p.geraeteliste.Add(New obdavio_device(sn, familie, familie), sn)
        ' Identification takes the type code and the firmware (default "123") and may put another
        ' object under sn. The entry is therefore read back from the list instead of returning the
        ' object created above, and callers cast it to classes such as BelsavexDevice.
        Modul_OBDAVIO.Geraet_identifizieren(kennung, familie, p.geraeteliste(sn), p, fw)
        Haupt.UpdateTree(False)
        Return p.geraeteliste(sn)
    End Function

    ''' <summary>
    ''' A device given its type in the type choice: the new object replaces the plain one under its key.
    ''' </summary>
    Private Shared Function Gewaehlt(ByVal p As obdavio_project, ByVal typ As Func(Of obdavio_device, obdavio_device)) As obdavio_device
        ' Uses the same serial numbering as Erkannt. typ builds the typed device from a plain
        ' family-0 device, the way a choice in the type list does.
        Dim sn As String = CStr(9100 + p.geraeteliste.Count)
        Dim neu As obdavio_device = typ(New obdavio_device(sn, "0", "0"))
        p.geraeteliste.Add(neu, sn)
        ' Erkannt devices get this flag through identification; here it is set by hand.
        neu.erkannt = True
        Haupt.UpdateTree(False)
        Return neu
    End Function

    Private Shared Function Oeffnen(Of T As Form)(ByVal g As obdavio_device, ByVal p As obdavio_project) As T
        ' Opens the device offline through display, then checks that its window is visible and its
        ' store holds an image. Assert.IsType checks the dialog's exact class and returns the
        ' dialog cast to it.
        g.display(p)
        Assert.True(g.is_visible)
        Assert.True(g.o_stoarage.selected)
        Return Assert.IsType(Of T)(g.myfenster)
    End Function

    ''' <summary>
    ''' Clicks a drawn key of a dialog and returns the key dialog it opens.
    ''' </summary>
    Private Shared Function Taste(Of T As Form)(ByVal knopf As Control) As T
        ' Drawn keys are clicked by invoking the protected Control.OnClick, which raises Click
        ' without PerformClick. OnClick must return while the key dialog is still open, because
        ' callers fill that dialog in afterwards.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(knopf, New Object() {EventArgs.Empty})
        ' Returns the first open form of type T. If none is open, the exception names the missing
        ' dialog class.
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If TypeOf f Is T Then Return f
        Next
        Throw New Exception("kein " & GetType(T).Name)
    End Function

    ''' <summary>
    ''' The keys a dialog keeps in its protected field of that name.
    ''' </summary>
    Private Shared Function Tasten(ByVal d As Form, ByVal feld As String) As Object
        Dim t As Type = d.GetType()
        ' GetField with NonPublic and Instance does not return private fields declared in base
        ' classes, so the search climbs BaseType until some class in the chain declares the field.
        Do While t.GetField(feld, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) Is Nothing
            t = t.BaseType
        Loop
        Return t.GetField(feld, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)
    End Function

    Friend Shared Sub Verlassen(ByVal feld As Control)
        ' Raises Leave through the protected OnLeave without moving focus. The parallel-serial
        ' fields store their value only on this event.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(feld, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ISH3030_Rufton_Internruf()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' Family 0 with type code 000 is identified as the ISH3030.
                   Dim g As obdavio_device = Erkannt(p, "0", "000")
                   Dim d As dialog_ish3030 = Oeffnen(Of dialog_ish3030)(g, p)
                   ' Index 5 is stored as the four bits 0101 starting at bit 7 of byte 6, which is
                   ' the high nibble.
                   d.cbox_intruf.SelectedIndex = 5
                   Assert.Equal("0101", g.o_stoarage.get_bits(0, 6, 7, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub IVH3222_Rufton_Tuerruf()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' Type code 800 of family 0 opens as the IVH3222.
                   Dim g As obdavio_device = Erkannt(p, "0", "800")
                   Dim d As dialog_ivh3222 = Oeffnen(Of dialog_ivh3222)(g, p)
                   ' Door-call tone index 3 goes as 0011 into the high nibble of byte 3.
                   d.cbox_asruf.SelectedIndex = 3
                   Assert.Equal("0011", g.o_stoarage.get_bits(0, 3, 7, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub IMM_Tasten_der_Module_1_und_5()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "0", "B00")
                   ' Slots 1 and 5 answered the probe.
                   g.o_stoarage.sides = 15
                   ' With these slots the image has a page 1 of 128 bytes for module 1.
                   Dim d As dialog_imm = Oeffnen(Of dialog_imm)(g, p)
                   Assert.Equal(128, g.o_stoarage.c_eepromvalues(1).Count)
                   ' Item 0 of immtasten holds module 1's keys in a 1-based collection, so (0)(1)
                   ' is that module's first key.
                   Dim t As dialog_imm_taste = Taste(Of dialog_imm_taste)(CType(Tasten(d, "immtasten")(0)(1), Control))
                   ' Function index 1 stores 0001 in the high nibble of byte 32 on page 1. The
                   ' serial goes into the 20 bits starting at bit 3 of the same byte.
                   t.cbox_funktion.SelectedIndex = 1
                   t.sn_feld.Text = "12345"
                   t.OK_Button.PerformClick()
                   Assert.Equal("0001", g.o_stoarage.get_bits(1, 32, 7, 4))
                   Assert.Equal(12345, Bin2Dec(g.o_stoarage.get_bits(1, 32, 3, 20)))
                   ' The main form's tastendialog flag is expected to be back at False once the
                   ' key dialog has been confirmed.
                   Assert.False(Haupt.tastendialog)
                   ' Item 4 is module 5. Its keys open dialog_imm0050_taste and are stored on page
                   ' 5.
                   Dim t5 As dialog_imm0050_taste = Taste(Of dialog_imm0050_taste)(CType(Tasten(d, "immtasten")(4)(1), Control))
                   t5.ComboBox1.SelectedIndex = 1
                   t5.Seriennummer1.Text = "222"
                   t5.OK_Button.PerformClick()
                   ' Function index 1 gives binary 10 in bits 1 and 0 of byte 16, and the serial
                   ' starts at bit 3 of byte 17.
                   Assert.Equal("10", g.o_stoarage.get_bits(5, 16, 1, 2))
                   Assert.Equal(222, Bin2Dec(g.o_stoarage.get_bits(5, 17, 3, 20)))
               End Sub)
    End Sub

    <Fact>
    Public Sub CAIxxxx_Grundmodul_Rufton_Etagenruf()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "1", "208")
                   Dim d As dialog_caixxxx = Oeffnen(Of dialog_caixxxx)(g, p)
                   ' The floor-call tone index 2 is stored as 0010 in the high nibble of byte 9.
                   d.cbox_ertruf.SelectedIndex = 2
                   Assert.Equal("0010", g.o_stoarage.get_bits(0, 9, 7, 4))
                   ' A CAI1100 (key module in slot 1): its keys lie inside the panel and open their dialog.
                   Dim cai As obdavio_device = Erkannt(p, "1", "208")
                   ' sides 1 together with the name prefix "CAI1100:" gives this second device a
                   ' key module in slot 1.
                   cai.o_stoarage.sides = 1
                   cai.s_name = "CAI1100:"
                   Dim d2 As dialog_caixxxx = Oeffnen(Of dialog_caixxxx)(cai, p)
                   ' Every key of module 1 must lie inside Panel1. When one does not, the assert
                   ' message names that key.
                   For Each k As Control In CType(Tasten(d2, "immtasten")(0), Collection)
                       Assert.True(k.Right <= d2.Panel1.Width And k.Bottom <= d2.Panel1.Height, k.Name)
                   Next
                   ' Item 10 of the module's collection is a container, and its first child is the
                   ' key that opens the dialog.
                   Dim t As dialog_imm_taste = Taste(Of dialog_imm_taste)(CType(CType(Tasten(d2, "immtasten")(0)(10), Control).Controls(0), Control))
                   t.cbox_funktion.SelectedIndex = 1
                   t.sn_feld.Text = "4321"
                   t.OK_Button.PerformClick()
                   ' This station's module keys are stored on page 1. Key 10's serial lands in the
                   ' 20 bits starting at bit 3 of byte 104.
                   Assert.Equal(4321, Bin2Dec(cai.o_stoarage.get_bits(1, 104, 3, 20)))
               End Sub)
    End Sub

    <Fact>
    Public Sub VMH_Taste_1_als_Internruf_3()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' Type code C01 of family 0 opens as the VMH.
                   Dim g As obdavio_device = Erkannt(p, "0", "C01")
                   Dim d As dialog_vmx = Oeffnen(Of dialog_vmx)(g, p)
                   Dim t As dialog_vm_taste = Taste(Of dialog_vm_taste)(CType(Tasten(d, "tasten")(1), Control))
                   t.ComboBox1.SelectedIndex = 1
                   t.Seriennummer1.Text = "4711"
                   t.OK_Button.PerformClick()
                   ' Serial 4711 goes into the 20 bits starting at bit 3 of byte 9. Function index
                   ' 1 is expected to leave bits 3 and 2 of byte 13 at some pair other than 00.
                   Assert.Equal(4711, Bin2Dec(g.o_stoarage.get_bits(0, 9, 3, 20)))
                   Assert.NotEqual("00", g.o_stoarage.get_bits(0, 13, 3, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub ISH1030_und_TTN_aus_der_Typwahl_Gruppe()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' The second constructor argument picks the type: 0 gives the ISH1030 here, and
                   ' 1 below gives the TTN, whose group box the dialog shows.
                   Dim g As obdavio_device = Gewaehlt(p, Function(alt) New IndoorStation(alt, 0))
                   Dim d As dialog_ish = Oeffnen(Of dialog_ish)(g, p)
                   d.cbox_intruf.SelectedIndex = 4
                   Assert.Equal("0100", g.o_stoarage.get_bits(0, 6, 7, 4))
                   Dim ttn As obdavio_device = Gewaehlt(p, Function(alt) New IndoorStation(alt, 1))
                   Dim d2 As dialog_ish = Oeffnen(Of dialog_ish)(ttn, p)
                   Assert.True(d2.gruppe_ttn.Visible)
                   d2.cb_gruppe2.SelectedIndex = 33
                   ' Group index 33 is stored as six bits starting at bit 5 of byte 8.
                   Assert.Equal(33, Bin2Dec(ttn.o_stoarage.get_bits(0, 8, 5, 6)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TC20x_aus_der_Typwahl_oeffnet_als_TC2000_TC20P_Taste()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' A Device built through the type choice opens as TC2000 when no s_name picks
                   ' another variant.
                   Dim g As obdavio_device = Gewaehlt(p, Function(alt) New Device(alt))
                   Dim d As dialog_tc20x = Oeffnen(Of dialog_tc20x)(g, p)
                   Assert.Equal("TC2000", d.l_typ.Text)
                   d.cbox_asruf.SelectedIndex = 6
                   Assert.Equal("0110", g.o_stoarage.get_bits(0, 3, 7, 4))
                   ' A TC20P: its first left key is programmed with dialog_tc_taste.
                   Dim tp As obdavio_device = Gewaehlt(p, Function(alt) New Device(alt))
                   ' The s_name prefix "TC20P:" selects the TC20P layout, which has programmable
                   ' keys.
                   tp.s_name = "TC20P:"
                   Dim dp As dialog_tc20x = Oeffnen(Of dialog_tc20x)(tp, p)
                   Dim t As dialog_tc_taste = Taste(Of dialog_tc_taste)(CType(Tasten(dp, "tctasten")(1), Control))
                   t.ComboBox1.SelectedIndex = 2
                   t.Seriennummer1.Text = "3333"
                   t.OK_Button.PerformClick()
                   ' Function index 2 gives binary 10 in bits 5 and 4 of byte 13. Serial 3333 goes
                   ' into the 20 bits starting at bit 3 of byte 3.
                   Assert.Equal("10", tp.o_stoarage.get_bits(0, 13, 5, 2))
                   Assert.Equal(3333, Bin2Dec(tp.o_stoarage.get_bits(0, 3, 3, 20)))
                   ' An emptied serial is stored as 0.
                   t = Taste(Of dialog_tc_taste)(CType(Tasten(dp, "tctasten")(1), Control))
                   t.Seriennummer1.Text = ""
                   t.OK_Button.PerformClick()
                   Assert.Equal(0, Bin2Dec(tp.o_stoarage.get_bits(0, 3, 3, 20)))
               End Sub)
    End Sub

    <Fact>
    Public Sub FIL1101_Alarmgruppe()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' Family 5 with code 102 is the FIL1101; the group index 17 set below is stored
                   ' as the whole of byte 32.
                   Dim g As obdavio_device = Erkannt(p, "5", "102")
                   Dim d As dialog_fil = Oeffnen(Of dialog_fil)(g, p)
                   d.cb_gruppe1.SelectedIndex = 17
                   Assert.Equal(17, CInt(g.o_stoarage.get_byte(0, 32)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TKLW_Grenz_AS()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' Family 5 with code 104 is the TKLW; the limit-AS index 12 set below is stored
                   ' as the whole of byte 22.
                   Dim g As obdavio_device = Erkannt(p, "5", "104")
                   Dim d As dialog_tklw = Oeffnen(Of dialog_tklw)(g, p)
                   d.cbox_grenzas.SelectedIndex = 12
                   Assert.Equal(12, CInt(g.o_stoarage.get_byte(0, 22)))
               End Sub)
    End Sub

    <Fact>
    Public Sub E60_Typ_und_Taste_Lichtschalten()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "1", "400")
                   Dim d As dialog_e60 = Oeffnen(Of dialog_e60)(g, p)
                   ' Family 1 code 400 offers 8 types, and index 2 renames the device to
                   ' "TKISA514AAL:".
                   Assert.Equal(8, d.cbox_is_auswahl.Items.Count)
                   d.cbox_is_auswahl.SelectedIndex = 2
                   Assert.Equal("TKISA514AAL:", g.s_name)
                   ' Key 3 with function index 0 is expected to set bit 2 of byte 13.
                   Dim t As dialog_e60_taste = Taste(Of dialog_e60_taste)(CType(Tasten(d, "e60tasten")(3), Control))
                   t.ComboBox1.SelectedIndex = 0
                   t.OK_Button.PerformClick()
                   Assert.True(g.o_stoarage.get_bit(0, 13, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub TKIS_Gespraechslautstaerke()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "1", "410")
                   Dim d As dialog_belsavex_is = Oeffnen(Of dialog_belsavex_is)(g, p)
                   ' Family 1 code 410 offers 23 types in its choice.
                   Assert.Equal(23, d.cbox_is_auswahl.Items.Count)
                   ' Setting TrackBar.Value from code does not raise Scroll. OnScroll is therefore
                   ' invoked to run the handler that writes the volume to byte 21.
                   d.TrackBar_gespraech.Value = 5
                   GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.TrackBar_gespraech, New Object() {EventArgs.Empty})
                   Assert.Equal(5, CInt(g.o_stoarage.get_byte(0, 21)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TKISV_Videokonfiguration_zweiter_Speicher()
        ' The setting is saved here and restored in Finally, after UI.Run has returned, so a
        ' failing assert does not leave video configuration on for later tests.
        Dim erw As Boolean = MySettings.Default.erwtkisv
        Try
            UI.Run(Sub()
                       MySettings.Default.erwtkisv = True
                       Dim p As obdavio_project = Leeres_Projekt("Innen")
                       ' Type code 420 with firmware "204" becomes a BelsavexDevice in video
                       ' configuration, which carries a second store of 2328 bytes.
                       Dim g As BelsavexDevice = Erkannt(p, "1", "420", "204")
                       Assert.True(g.videokonfiguration)
                       Dim d As dialog_belsavex_is = Oeffnen(Of dialog_belsavex_is)(g, p)
                       Assert.Equal(2328, g.o_stoarage2.c_eepromvalues(0).Count)
                       ' The video count index 2 is written to byte 16 of the second store, not
                       ' the first.
                       d.cbox_video_anzahl.SelectedIndex = 2
                       Assert.Equal(2, CInt(g.o_stoarage2.get_byte(0, 16)))
                   End Sub)
        Finally
            MySettings.Default.erwtkisv = erw
        End Try
    End Sub

    <Fact>
    Public Sub TC40_Taste_4_als_Rufumleitung()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "1", "280")
                   Dim d As dialog_tc40 = Oeffnen(Of dialog_tc40)(g, p)
                   Dim t As dialog_tc40_taste = Taste(Of dialog_tc40_taste)(CType(Tasten(d, "tasten")(4), Control))
                   t.ComboBox1.SelectedIndex = 2
                   t.Seriennummer1.Text = "815"
                   t.OK_Button.PerformClick()
                   ' Key 4 with function index 2 gives binary 10 in bits 5 and 4 of byte &HD (13).
                   ' Serial 815 goes into the 20 bits starting at bit 3 of byte 3.
                   Assert.Equal("10", g.o_stoarage.get_bits(0, &HD, 5, 2))
                   Assert.Equal(815, Bin2Dec(g.o_stoarage.get_bits(0, 3, 3, 20)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Each default file holds the bytes its class reads: the length the class sets, and the type
    ''' in byte 0 where the dialog takes it from there.
    ''' </summary>
    <Fact>
    Public Sub Grundzustaende_haben_die_Laenge_der_Klasse()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   ' Nineteen family and type-code pairs. Each one is identified afresh and gets
                   ' its own serial.
                   For Each art As String() In New String()() {
                       New String() {"0", "000"}, New String() {"0", "001"}, New String() {"0", "002"}, New String() {"0", "003"},
                       New String() {"1", "010"}, New String() {"1", "011"}, New String() {"1", "013"}, New String() {"1", "015"},
                       New String() {"0", "800"}, New String() {"0", "B00"}, New String() {"1", "200"}, New String() {"0", "C00"},
                       New String() {"0", "C01"}, New String() {"0", "C02"}, New String() {"1", "400"}, New String() {"1", "410"},
                       New String() {"1", "280"}, New String() {"5", "102"}, New String() {"5", "104"}}
                       Dim g As obdavio_device = Erkannt(p, art(0), art(1))
                       ' The expected length is taken from lenght1 before standard() loads the
                       ' file, so a file of any other length shows up as a mismatch.
                       Dim laenge As Integer = g.o_stoarage.lenght1
                       g.standard()
                       Assert.Equal(laenge, g.o_stoarage.c_eepromvalues(0).Count)
                   Next
                   ' The TC variants are chosen by s_name. Each must keep its name through display
                   ' and load 16 bytes.
                   For Each typ As String In New String() {"TC2000:", "TC20P:", "TC20F:"}
                       Dim tc As obdavio_device = Gewaehlt(p, Function(alt) New Device(alt))
                       tc.s_name = typ
                       Dim d As dialog_tc20x = Oeffnen(Of dialog_tc20x)(tc, p)
                       Assert.Equal(typ, tc.s_name)
                       Assert.Equal(16, tc.o_stoarage.c_eepromvalues(0).Count)
                   Next
                   ' The TC20L variants get the same name and length check with Tc20lDevice.
                   For Each typ As String In New String() {"TC20L:", "TC20LS:"}
                       Dim tl As obdavio_device = Gewaehlt(p, Function(alt) New Tc20lDevice(alt))
                       tl.s_name = typ
                       Dim d As dialog_tc20l = Oeffnen(Of dialog_tc20l)(tl, p)
                       Assert.Equal(typ, tl.s_name)
                       Assert.Equal(16, tl.o_stoarage.c_eepromvalues(0).Count)
                   Next
                   Dim imm As obdavio_device = Erkannt(p, "0", "B00")
                   ' With sides 45, standard loads pages 4 and 5 at 128 bytes each.
                   imm.o_stoarage.sides = 45
                   imm.standard()
                   Assert.Equal(128, imm.o_stoarage.c_eepromvalues(4).Count)
                   Assert.Equal(128, imm.o_stoarage.c_eepromvalues(5).Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' Opening a dialog leaves the device unchanged, and the parallel serial number is taken when
    ''' the field is left, not while it is typed (an emptied field stays empty).
    ''' </summary>
    <Fact>
    Public Sub Oeffnen_aendert_nichts_und_Seriennummer_beim_Verlassen()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   For Each g As obdavio_device In New obdavio_device() {Erkannt(p, "0", "000"), Erkannt(p, "0", "C00"), Erkannt(p, "1", "280"),
                           Gewaehlt(p, Function(alt) New IndoorStation(alt, 0)), Gewaehlt(p, Function(alt) New Device(alt))}
                       ' The default state is loaded and every byte is marked unchanged before
                       ' display. Any write made while the dialog opens then shows as a Status
                       ' other than 'a', or as byte 9 changed.
                       g.standard()
                       g.o_stoarage.alles_unveraendert()
                       g.display(p)
                       ' DoEvents runs messages queued by the opening, so handlers that fire late
                       ' are caught as well.
                       System.Windows.Forms.Application.DoEvents()
                       Assert.Equal("a"c, g.o_stoarage.Status)
                       Assert.False(g.o_stoarage.c_eepromvalues(0)("9").b_changed)
                       ' Find searches child controls recursively, and each of the five dialogs
                       ' has a text box named sn_parallel.
                       Dim feld As TextBox = CType(g.myfenster.Controls.Find("sn_parallel", True)(0), TextBox)
                       ' An emptied field is expected to stay empty, because nothing is stored or
                       ' rewritten while typing.
                       feld.Text = ""
                       Assert.Equal("", feld.Text)
                       feld.Text = "54321"
                       ' Only leaving the field stores 54321 in the 20 bits starting at bit 3 of
                       ' byte 9 and turns Status to 'e'.
                       Verlassen(feld)
                       Assert.Equal(54321, Bin2Dec(g.o_stoarage.get_bits(0, 9, 3, 20)))
                       Assert.Equal("e"c, g.o_stoarage.Status)
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' A saved project, read back as the program opens it, keeps each station's type, settings,
    ''' module keys and second store.
    ''' </summary>
    <Fact>
    Public Sub Projektdatei_haelt_Typ_Einstellungen_und_zweiten_Speicher()
        Dim erw As Boolean = MySettings.Default.erwtkisv
        Try
            UI.Run(Sub()
                       MySettings.Default.erwtkisv = True
                       Dim p As obdavio_project = Leeres_Projekt("Innen")
                       ' This device gets 9100. The next ones get 9101 (IMM), 9102 (TC20P) and
                       ' 9103 (TKISV), the serials the read-back below looks up.
                       Oeffnen(Of dialog_ish3030)(Erkannt(p, "0", "000"), p).cbox_intruf.SelectedIndex = 5
                       Dim imm As obdavio_device = Erkannt(p, "0", "B00")
                       imm.o_stoarage.sides = 15
                       Dim t As dialog_imm_taste = Taste(Of dialog_imm_taste)(CType(Tasten(Oeffnen(Of dialog_imm)(imm, p), "immtasten")(0)(1), Control))
                       t.cbox_funktion.SelectedIndex = 1
                       t.sn_feld.Text = "12345"
                       t.OK_Button.PerformClick()
                       Dim tc As obdavio_device = Gewaehlt(p, Function(alt) New Device(alt))
                       tc.s_name = "TC20P:"
                       Oeffnen(Of dialog_tc20x)(tc, p).cbox_asruf.SelectedIndex = 6
                       Oeffnen(Of dialog_belsavex_is)(Erkannt(p, "1", "420", "204"), p).cbox_video_anzahl.SelectedIndex = 2
                       Dim uebrige As New List(Of obdavio_device)
                       ' These seven devices take serials 9104 to 9110. Byte 9 is set to &H5A in
                       ' each store as a mark to find after reading.
                       For Each art As String() In New String()() {New String() {"0", "800"}, New String() {"0", "C00"}, New String() {"1", "400"},
                               New String() {"1", "280"}, New String() {"5", "102"}, New String() {"5", "104"}, New String() {"1", "200"}}
                           uebrige.Add(Erkannt(p, art(0), art(1)))
                           uebrige(uebrige.Count - 1).standard()
                           uebrige(uebrige.Count - 1).o_stoarage.set_byte(0, "9", &H5A)
                       Next
                       ' The TC20L comes last: 4 devices above plus 7 gives serial 9111.
                       Oeffnen(Of dialog_tc20l)(Gewaehlt(p, Function(alt) New Tc20lDevice(alt)), p).cbox_intruf.SelectedIndex = 7
                       ' The checks below run only against the returned project, so each value
                       ' must have survived the save and the read.
                       Dim gelesen As obdavio_project = Gespeichert_und_gelesen(p)
                       Leeres_Projekt("Innen")
                       Assert.Equal(5, Oeffnen(Of dialog_ish3030)(gelesen.geraeteliste("9100"), gelesen).cbox_intruf.SelectedIndex)
                       Oeffnen(Of dialog_imm)(gelesen.geraeteliste("9101"), gelesen)
                       Assert.Equal(12345, Bin2Dec(gelesen.geraeteliste("9101").o_stoarage.get_bits(1, 32, 3, 20)))
                       Dim d As dialog_tc20x = Oeffnen(Of dialog_tc20x)(gelesen.geraeteliste("9102"), gelesen)
                       Assert.Equal("TC20P", d.l_typ.Text)
                       Assert.Equal(6, d.cbox_asruf.SelectedIndex)
                       Assert.Equal(2, Oeffnen(Of dialog_belsavex_is)(gelesen.geraeteliste("9103"), gelesen).cbox_video_anzahl.SelectedIndex)
                       Assert.Equal(7, Oeffnen(Of dialog_tc20l)(gelesen.geraeteliste("9111"), gelesen).cbox_intruf.SelectedIndex)
                       For Each g As obdavio_device In uebrige
                           ' Assert.IsType needs the exact class, so reading must rebuild each
                           ' device as the class that identification gave it.
                           Assert.IsType(g.GetType(), gelesen.geraeteliste(g.serialnumber))
                           Assert.Equal(&H5A, CInt(gelesen.geraeteliste(g.serialnumber).o_stoarage.get_byte(0, "9")))
                       Next
                   End Sub)
        Finally
            MySettings.Default.erwtkisv = erw
        End Try
    End Sub

    ''' <summary>
    ''' The radio sensor test online: the station (9001, "funk" in tests/bus.sh) reports a sensor,
    ''' and the bus is online again afterwards.
    ''' </summary>
    <Fact>
    Public Sub ISH3030_Funksensor_anlernen_online()
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim p As obdavio_project = f.o_projektliste(1)
                   p.geraeteliste.Add(New obdavio_device("9001", "0", "0"), "9001")
                   f.UpdateTree(True)
                   p.geraeteliste("9001").display(p)
                   ' The OK answer is set before the click that raises the message. The last
                   ' recorded message text carries the sensor's reported code.
                   Meldung.Beantworten(DialogResult.OK)
                   CType(p.geraeteliste("9001").myfenster, dialog_ish3030).b_funksensor.PerformClick()
                   Assert.Equal("Funksensor erkannt: 690000CC", Meldung.Texte(Meldung.Texte.Count - 1))
                   ' The serial bus port is expected to be open again after the sensor test.
                   Assert.True(f.SP_Bus.IsOpen)
                   OnlineTests.Schliessen(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Online against the bus stand-in (tests/bus.sh, 9001..9005 seeded from indoor_test.eep): the
    ''' program identifies each station, its dialog shows the bytes read, a changed setting reaches the
    ''' stand-in's store with "Alle aktualisieren" and is read back equal (Status g).
    ''' </summary>
    <Fact>
    Public Sub Online_gelesen_geaendert_und_aktualisiert()
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim p As obdavio_project = f.o_projektliste(1)
                   For Each a As String() In New String()() {New String() {"9001", "0"}, New String() {"9002", "1"}, New String() {"9003", "5"}, New String() {"9004", "1"}, New String() {"9005", "1"}}
                       p.geraeteliste.Add(New obdavio_device(a(0), a(1), a(1)), a(0))
                   Next
                   f.UpdateTree(True)
                   Dim ish As Ish3030Device = p.geraeteliste("9001"), tc As tc40 = p.geraeteliste("9002")
                   Dim fil As FilDevice = p.geraeteliste("9003"), e60 As DeviceBase = p.geraeteliste("9004")
                   ish.display(p)
                   Dim d1 As dialog_ish3030 = ish.myfenster
                   Assert.Equal(3, d1.cbox_asruf.SelectedIndex)
                   d1.cbox_asruf.SelectedIndex = 9
                   tc.display(p)
                   Dim d2 As dialog_tc40 = tc.myfenster
                   Assert.Equal(4, d2.cbox_intruf.SelectedIndex)
                   d2.cbox_intruf.SelectedIndex = 1
                   fil.display(p)
                   Dim d3 As dialog_fil = fil.myfenster
                   Assert.Equal(72, fil.o_stoarage.c_eepromvalues(0).Count)
                   d3.cb_gruppe1.SelectedIndex = 17
                   e60.display(p)
                   Dim d4 As dialog_e60 = e60.myfenster
                   Assert.Equal(5, d4.cbox_ertruf.SelectedIndex)
                   d4.cbox_ertruf.SelectedIndex = 7
                   Dim cai As caixxxx = p.geraeteliste("9005")
                   cai.display(p)
                   Assert.Equal(32, cai.o_stoarage.c_eepromvalues(0).Count)
                   Assert.Equal(3, CType(cai.myfenster, dialog_caixxxx).cbox_asruf.SelectedIndex)
                   ' Writes every device. The four changed devices are then expected in Status
                   ' 'g', read back equal; the CAI was not changed and is not checked.
                   f.AlleGeräteEEPROMsAktualisierenToolStripMenuItem.PerformClick()
                   For Each g As obdavio_device In New obdavio_device() {ish, tc, fil, e60}
                       Assert.Equal("g"c, g.o_stoarage.Status)
                   Next
                   ' The page is hex text with two characters per byte, so Substring(6, 2) is byte
                   ' 3, where AS-call index 9 is expected as &H90.
                   Assert.Equal("90", OnlineTests.Gespeichert("0", "9001", "00").Substring(6, 2))
                   ' Substring(12, 2) is byte 6, where internal-call index 1 is expected as &H10.
                   Assert.Equal("10", OnlineTests.Gespeichert("1", "9002", "00").Substring(12, 2))
                   ' Substring(64, 2) is byte 32, where group index 17 is expected as &H11.
                   Assert.Equal("11", OnlineTests.Gespeichert("5", "9003", "00").Substring(64, 2))
                   ' Substring(18, 2) is byte 9, where floor-call index 7 is expected as &H70.
                   Assert.Equal("70", OnlineTests.Gespeichert("1", "9004", "00").Substring(18, 2))
                   OnlineTests.Schliessen(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Reading a TKISV in video configuration (erwtkisv, firmware from 338) asks first whether to
    ''' start from the factory state; that choice loads both stores' default state instead of reading.
    ''' </summary>
    <Fact>
    Public Sub TKISV_Auslesen_fragt_nach_dem_Werkszustand()
        Dim erw As Boolean = MySettings.Default.erwtkisv
        Try
            UI.Run(Sub()
                       MySettings.Default.erwtkisv = True
                       Dim f As form_main = OnlineTests.Hauptfenster()
                       Dim p As obdavio_project = f.o_projektliste(1)
                       p.geraeteliste.Add(New obdavio_device("9006", "1", "1"), "9006")
                       f.UpdateTree(True)
                       Dim g As BelsavexDevice = p.geraeteliste("9006")
                       Assert.True(g.videokonfiguration)
                       ' The first device node of category 0, the TKISV 9006, is selected because
                       ' Auslesen works on the selected node.
                       f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
                       Dim gefragt As Boolean = False
                       ' The condition is set before the Auslesen click, during which the
                       ' factory-state dialog appears. b_weiter picks the factory state.
                       UI.Wenn(Function()
                                   If Not MyProject.Forms.dialog_werkszustand.Visible Then Return False
                                   gefragt = True
                                   Return UI.Klick(MyProject.Forms.dialog_werkszustand.b_weiter)
                               End Function)
                       f.AuslesenToolStripMenuItem.PerformClick()
                       Assert.True(gefragt)
                       ' After that choice the device opens as dialog_belsavex_is, with the second
                       ' store loaded in full.
                       Assert.IsType(Of dialog_belsavex_is)(g.myfenster)
                       Assert.Equal(2328, g.o_stoarage2.c_eepromvalues(0).Count)
                       ' werkszustand_laden is expected to be cleared once the choice has been
                       ' used.
                       Assert.False(f.werkszustand_laden)
                       OnlineTests.Schliessen(f)
                   End Sub)
        Finally
            MySettings.Default.erwtkisv = erw
        End Try
    End Sub

    ''' <summary>
    ''' Factory state for the second store of a TKISV whose first store is already loaded keeps the
    ''' first store's values.
    ''' </summary>
    <Fact>
    Public Sub TKISV_Werkszustand_des_zweiten_Speichers_laesst_den_ersten_stehen()
        Dim erw As Boolean = MySettings.Default.erwtkisv
        Try
            UI.Run(Sub()
                       MySettings.Default.erwtkisv = True
                       Dim p As obdavio_project = Leeres_Projekt("Innen")
                       Dim g As BelsavexDevice = Erkannt(p, "1", "420", "204")
                       ' The first store is loaded from its default file, and then byte 21, the
                       ' volume byte of the TKIS test, is set to 5.
                       g.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\BELSAVEX_IS\belsavex_is.eep")
                       g.o_stoarage.set_byte(0, 21, 5, True)
                       ' With this flag set, opening loads the factory state. The asserts show
                       ' that only the second store is loaded and byte 21 keeps its 5.
                       Haupt.werkszustand_laden = True
                       Oeffnen(Of dialog_belsavex_is)(g, p)
                       Assert.Equal(5, CInt(g.o_stoarage.get_byte(0, 21)))
                       Assert.Equal(2328, g.o_stoarage2.c_eepromvalues(0).Count)
                   End Sub)
        Finally
            MySettings.Default.erwtkisv = erw
            ' The flag lives on the shared main form, so it is reset even when an assert failed.
            Haupt.werkszustand_laden = False
        End Try
    End Sub

    ''' <summary>
    ''' A FIL whose mastercode holds a hex letter opens, and its settings are still stored.
    ''' </summary>
    <Fact>
    Public Sub FIL1101_Mastercode_mit_Hexziffern()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "5", "102")
                   g.standard()
                   ' Byte 24 is set to &H1A, whose low nibble is a hex letter.
                   g.o_stoarage.set_byte(0, 24, &H1A, False)
                   Dim fehler As Exception = Nothing
                   ' Exceptions thrown in handlers on the UI thread go to
                   ' Application.ThreadException rather than out of display, so this handler
                   ' records them. It is removed in Finally so no handler is left behind.
                   Dim h As New Threading.ThreadExceptionEventHandler(Sub(s, e) fehler = e.Exception)
                   AddHandler System.Windows.Forms.Application.ThreadException, h
                   Try
                       g.display(p)
                   Finally
                       RemoveHandler System.Windows.Forms.Application.ThreadException, h
                   End Try
                   Assert.Null(fehler)
                   Assert.False(g.o_stoarage.resistent)
                   Dim d As dialog_fil = g.myfenster
                   ' A setting still writes after such an opening: group index 17 goes into byte
                   ' 32.
                   d.cb_gruppe1.SelectedIndex = 17
                   Assert.Equal(17, CInt(g.o_stoarage.get_byte(0, 32)))
               End Sub)
    End Sub

    ''' <summary>
    ''' A key of the IMM0050 module with an emptied serial box stores serial 0.
    ''' </summary>
    <Fact>
    Public Sub IMM_Modul5_Taste_mit_leerer_Seriennummer()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "0", "B00")
                   g.o_stoarage.sides = 15
                   Dim d As dialog_imm = Oeffnen(Of dialog_imm)(g, p)
                   Dim t5 As dialog_imm0050_taste = Taste(Of dialog_imm0050_taste)(CType(Tasten(d, "immtasten")(4)(1), Control))
                   t5.ComboBox1.SelectedIndex = 1
                   ' With the serial emptied, OK must close the dialog and store 0 in the 20 bits
                   ' starting at bit 3 of byte 17.
                   t5.Seriennummer1.Text = ""
                   t5.OK_Button.PerformClick()
                   Assert.False(t5.Visible)
                   Assert.Equal("10", g.o_stoarage.get_bits(5, 16, 1, 2))
                   Assert.Equal(0, Bin2Dec(g.o_stoarage.get_bits(5, 17, 3, 20)))
               End Sub)
    End Sub

    ''' <summary>
    ''' "Alle Geräte-EEPROMs auslesen" asks about the factory state when any TKISV of the project is in
    ''' video configuration, also when the last one in the list is not.
    ''' </summary>
    <Fact>
    Public Sub Alle_auslesen_fragt_nach_dem_Werkszustand_auch_wenn_der_letzte_TKISV_kein_Video_hat()
        Dim erw As Boolean = MySettings.Default.erwtkisv
        Try
            UI.Run(Sub()
                       MySettings.Default.erwtkisv = True
                       Dim f As form_main = OnlineTests.Hauptfenster()
                       Dim p As obdavio_project = f.o_projektliste(1)
                       ' 9006 is added while erwtkisv is True, so it is in video configuration.
                       p.geraeteliste.Add(New obdavio_device("9006", "1", "1"), "9006")
                       f.UpdateTree(True)
                       ' 6699 is added with the setting off, so it is not. Because it is last in
                       ' the list, it shows that the question does not depend on the last TKISV.
                       MySettings.Default.erwtkisv = False
                       p.geraeteliste.Add(New obdavio_device("6699", "1", "1"), "6699")
                       f.UpdateTree(True)
                       MySettings.Default.erwtkisv = True
                       Assert.True(CType(p.geraeteliste("9006"), BelsavexDevice).videokonfiguration)
                       Assert.False(CType(p.geraeteliste("6699"), BelsavexDevice).videokonfiguration)
                       Dim gefragt As Boolean = False
                       ' Yes is preset for the message the read-all command shows.
                       Meldung.Beantworten(DialogResult.Yes)
                       UI.Wenn(Function()
                                   If Not MyProject.Forms.dialog_werkszustand.Visible Then Return False
                                   gefragt = True
                                   Return UI.Klick(MyProject.Forms.dialog_werkszustand.b_weiter)
                               End Function)
                       f.AlleGeräteEEPROMsAuslesenToolStripMenuItem.PerformClick()
                       Assert.True(gefragt)
                       Assert.False(f.werkszustand_laden)
                       OnlineTests.Schliessen(f)
                   End Sub)
        Finally
            MySettings.Default.erwtkisv = erw
        End Try
    End Sub

    ''' <summary>
    ''' A VMH key whose serial box was emptied takes a function without serial and stores serial 0.
    ''' </summary>
    <Fact>
    Public Sub VMH_Taste_1_geleerte_Seriennummer()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Erkannt(p, "0", "C01")
                   Dim d As dialog_vmx = Oeffnen(Of dialog_vmx)(g, p)
                   Dim t As dialog_vm_taste = Taste(Of dialog_vm_taste)(CType(Tasten(d, "tasten")(1), Control))
                   ' The serial is emptied before the function is chosen. Index 2 then stores
                   ' binary 10 in bits 3 and 2 of byte 13, together with serial 0.
                   t.Seriennummer1.Text = ""
                   t.ComboBox1.SelectedIndex = 2
                   t.OK_Button.PerformClick()
                   Assert.Equal("10", g.o_stoarage.get_bits(0, 13, 3, 2))
                   Assert.Equal(0, Bin2Dec(g.o_stoarage.get_bits(0, 9, 3, 20)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Parallel serial numbers beyond the 20-bit field are not stored over the ones that were.
    ''' </summary>
    <Fact>
    Public Sub TC20x_zu_grosse_Parallelseriennummer_ueberschreibt_nichts()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim g As obdavio_device = Gewaehlt(p, Function(alt) New Device(alt))
                   Dim d As dialog_tc20x = Oeffnen(Of dialog_tc20x)(g, p)
                   d.sn_parallel.Text = "54321"
                   Verlassen(d.sn_parallel)
                   ' 2000000 exceeds 2^20 - 1 = 1048575, so leaving the field must keep the
                   ' earlier 54321.
                   d.sn_parallel.Text = "2000000"
                   Verlassen(d.sn_parallel)
                   Assert.Equal(54321, Bin2Dec(g.o_stoarage.get_bits(0, 9, 3, 20)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TC20L_falsche_Parallelseriennummer_ueberschreibt_nichts()
        UI.Run(Sub()
                   Dim p As obdavio_project = Leeres_Projekt("Innen")
                   Dim d As dialog_tc20l = Oeffnen(Of dialog_tc20l)(Gewaehlt(p, Function(alt) New Tc20lDevice(alt)), p)
                   ' myowner is the device the dialog edits.
                   Dim g As obdavio_device = d.myowner
                   d.sn_parallel_2.Text = "54321"
                   Verlassen(d.sn_parallel_2)
                   ' The second parallel field of the TC20L keeps the same 20-bit limit.
                   d.sn_parallel_2.Text = "2000000"
                   Verlassen(d.sn_parallel_2)
                   Assert.Equal(54321, Bin2Dec(g.o_stoarage.get_bits(0, 9, 3, 20)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Text too wide for the first line of a TKISV label flows onto the next lines in order, before
    ''' what they held.
    ''' </summary>
    <Fact>
    Public Sub TKISV_Beschriftung_Zeilenumbruch_behaelt_zweite_Zeile()
        Dim erw As Boolean = MySettings.Default.erwtkisv
        Try
            UI.Run(Sub()
                       MySettings.Default.erwtkisv = True
                       Dim p As obdavio_project = Leeres_Projekt("Innen")
                       Dim g As BelsavexDevice = Erkannt(p, "1", "420", "204")
                       Dim d As dialog_belsavex_is = Oeffnen(Of dialog_belsavex_is)(g, p)
                       ' Video count index 1 shows the first video station, data_video_1.
                       d.cbox_video_anzahl.SelectedIndex = 1
                       Dim f As TKISV_data_field = CType(d.Tab_Videostationen.Controls("data_video_1"), TKISV_Video_data_field).TkisV_data_field1
                       f.TextBox2.Text = "XYZ"
                       f.TextBox1.Text = "ABCDEFGHIJKLMN"
                       Assert.Equal("ABCDEFGHIJKLMNXYZ", f.TextBox1.Text & f.TextBox2.Text & f.TextBox3.Text)
                       ' restore_text writes the label into bytes 40 to 59 of the second store.
                       ' Line feeds and NULs are removed before the comparison, so only the order
                       ' of the characters is checked.
                       f.restore_text()
                       Dim gespeichert As String = ""
                       For b As Integer = 0 To 19
                           gespeichert &= Chr(g.o_stoarage2.get_byte(0, 40 + b))
                       Next
                       Assert.Equal("ABCDEFGHIJKLMNXYZ", gespeichert.Replace(vbLf, "").Replace(Chr(0), ""))
                   End Sub)
        Finally
            MySettings.Default.erwtkisv = erw
        End Try
    End Sub
End Class
