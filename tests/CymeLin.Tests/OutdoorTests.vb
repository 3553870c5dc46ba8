Imports CymeLin.My

''' <summary>
''' Outdoor panels (PAK, PDS, PES, PUK, TCU2), ecoos, CAI2000, sky and skyline stations: each type
''' made as the program makes it, opened offline through display with its default state, and one
''' of its settings changed through its control.
''' </summary>
Public Class OutdoorTests

    Private ReadOnly Property Haupt As form_main
        Get
            Return MyProject.Forms.form_main
        End Get
    End Property

    ''' <summary>
    ''' form_main offline (as the demo path opens it) with one empty project.
    ''' </summary>
    Private Function Projekt() As obdavio_project
        If Not Haupt.Visible Then
            Haupt.demo = True
            Haupt.Show()
        End If
        If Haupt.SP_Bus.IsOpen Then Haupt.offline()
        For Each f As Form In Haupt.MdiChildren
            f.Close()
        Next
        Haupt.tastendialog = False
        Haupt.o_projektliste.Clear()
        Dim p As New obdavio_project("Aussen", "default")
        Haupt.o_projektliste.Add(p, p.s_name)
        Return p
    End Function

    ''' <summary>
    ''' A device of the bus search (family, type code, firmware) made by Geraet_identifizieren and
    ''' opened through display.
    ''' </summary>
    Private Function Erkannt(ByVal p As obdavio_project, ByVal familie As Char, ByVal kennung As String, Optional ByVal fw As String = "00") As obdavio_device
        Dim roh As New obdavio_device("10000", familie, familie)
        roh.fw_version = CInt("&H" & fw)
        p.geraeteliste.Add(roh, roh.serialnumber)
        Geraet_identifizieren(kennung, familie, roh, p, fw)
        Dim g As obdavio_device = p.geraeteliste(roh.serialnumber)
        Assert.True(g.erkannt)
        g.display(p)
        Return g
    End Function

    ''' <summary>
    ''' A device of the type choice (dialog_device_selection makes it from an unrecognised device
    ''' of family 2 with this constructor call) opened through display.
    ''' </summary>
    Private Function Gewaehlt(ByVal p As obdavio_project, ByVal mach As Func(Of obdavio_device, obdavio_device)) As obdavio_device
        Dim g As obdavio_device = mach(New obdavio_device("10000", "2", "2"))
        p.geraeteliste.Add(g, g.serialnumber)
        g.display(p)
        Return g
    End Function

    ''' <summary>
    ''' Clicks a control of a dialog (a bell button, a station key) as the user does.
    ''' </summary>
    Private Sub Klicken(ByVal c As Control)
        Ausloesen(c, "OnClick")
    End Sub

    ''' <summary>
    ''' Raises an event of a control that only the user raises (Click, a track bar's Scroll).
    ''' </summary>
    Private Sub Ausloesen(ByVal c As Control, ByVal methode As String)
        c.GetType.GetMethod(methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Function Offen(Of T As Form)() As T
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If TypeOf f Is T Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub PAK_oeffnet_offline_und_haelt_die_AS_Adresse()
        UI.Run(Sub()
                   Dim g As PakDevice = Erkannt(Projekt(), "2"c, "400")
                   Assert.Equal(256, g.o_stoarage.c_eepromvalues(0).Count)
                   Dim d As dialog_pak = g.myfenster
                   Assert.Equal(0, d.cbox_as.SelectedIndex)
                   Assert.Equal(0, d.cbox_pak.SelectedIndex)
                   d.cbox_as.SelectedIndex = 21
                   Assert.Equal("0010101", g.o_stoarage.get_bits(0, "0", 6, 7))
                   Assert.Equal("e"c, g.o_stoarage.Status)
               End Sub)
    End Sub

    <Fact>
    Public Sub PES_oeffnet_offline_und_haelt_die_Tastenzahl()
        UI.Run(Sub()
                   Dim g As PesDevice = Gewaehlt(Projekt(), Function(r) New PesDevice(r))
                   Dim d As dialog_pes = g.myfenster
                   ' The default marker AA 55 with byte 124 = 4 means no buttons yet.
                   Assert.Equal(0, g.tasten)
                   Assert.Equal(-1, d.cbox_pes.SelectedIndex)
                   d.cbox_pes.SelectedIndex = 5
                   Assert.Equal(16, g.o_stoarage.get_byte(0, "124"))
                   Assert.Equal(6, g.tasten)
               End Sub)
    End Sub

    <Fact>
    Public Sub PDS_oeffnet_offline_und_haelt_den_Rufton()
        UI.Run(Sub()
                   Dim g As PdsDevice = Erkannt(Projekt(), "2"c, "420", "A40")
                   Dim d As dialog_pds = g.myfenster
                   Assert.Equal(0, d.cbox_rufton.SelectedIndex)
                   d.cbox_rufton.SelectedIndex = 3
                   Assert.Equal("100", g.o_stoarage.get_bits(0, "3", 2, 3))
               End Sub)
    End Sub

    <Fact>
    Public Sub PUK_DSP_oeffnet_offline_und_haelt_die_Lautstaerke()
        UI.Run(Sub()
                   Dim g As PukDevice = Erkannt(Projekt(), "2"c, "4E0")
                   Dim d As dialog_puk = g.myfenster
                   Assert.True(d.P_dsp_regler.Visible)
                   d.TrackBar_audio.Value = 5
                   Ausloesen(d.TrackBar_audio, "OnScroll")
                   Assert.Equal(5, g.o_stoarage.get_byte(0, "113"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TCU2_oeffnet_offline_und_haelt_die_Sprechzeit()
        UI.Run(Sub()
                   Dim g As TcuDevice = Gewaehlt(Projekt(), Function(r) New TcuDevice(r))
                   Dim d As dialog_tcu = g.myfenster
                   Assert.Equal(0, d.cbox_sprechzeit.SelectedIndex)
                   d.cbox_sprechzeit.SelectedIndex = 7
                   Assert.Equal("0111", g.o_stoarage.get_bits(0, "2", 3, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub Ecoos_oeffnet_offline_und_haelt_den_Rufton()
        UI.Run(Sub()
                   Dim g As ecoos = Erkannt(Projekt(), "1"c, "807", "10")
                   Assert.Equal("IVW2211 (Ecoos):", g.name)
                   Assert.Equal(64, g.o_stoarage.c_eepromvalues(0).Count)
                   Dim d As dialog_sky = g.myfenster
                   d.cbox_asruf.SelectedIndex = 12
                   Assert.Equal(12, Bin2Dec(g.o_stoarage.get_bits(0, "3", 7, 4)))
               End Sub)
    End Sub

    <Fact>
    Public Sub CAI2000_oeffnet_offline_und_haelt_die_Gruppe()
        UI.Run(Sub()
                   Dim g As Cai2000Device = Erkannt(Projekt(), "1"c, "809", "10")
                   Assert.Equal(256, g.o_stoarage.c_eepromvalues(3).Count)
                   Dim d As dialog_cai2000 = g.myfenster
                   d.cb_gruppe2.SelectedIndex = 9
                   Assert.Equal(9, g.o_stoarage.get_byte(0, "60"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sky_oeffnet_offline_und_haelt_einen_Internruf()
        UI.Run(Sub()
                   Dim g As SkyDevice = Erkannt(Projekt(), "1"c, "815", "10")
                   Assert.Equal("IVW2221 (Sky):", g.name)
                   Dim d As dialog_sky = g.myfenster
                   d.IrCountBox.SelectedIndex = 4
                   Assert.Equal("0100", g.o_stoarage.get_bits(0, "53", 3, 4))
               End Sub)
    End Sub

    <Fact>
    Public Sub Skyline_oeffnet_offline_und_haelt_die_Betriebs_LED()
        UI.Run(Sub()
                   Dim g As skyline = Erkannt(Projekt(), "1"c, "830", "10")
                   Dim d As dialog_skyline = g.myfenster
                   Assert.True(d.cb_betriebsled.Visible)
                   d.cb_betriebsled.Checked = True
                   Assert.True(g.o_stoarage.get_bit(0, "23", 2))
               End Sub)
    End Sub
End Class
