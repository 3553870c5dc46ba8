Imports CymeLin.My

''' <summary>
''' dialog_fbo1100 (FBO1100 telephone interface) on an Fbo1100Device made as the device search makes
''' it (family 7, code 800), opened offline through display() with the default state FBO1100t0.eep.
''' </summary>
Public Class Fbo1100Tests

    ''' <summary>
    ''' On the first call this puts the main form in demo mode and shows it. On later calls it
    ''' closes the form's MDI children, so no dialog from an earlier test takes events. It then
    ''' builds a one-device project holding an Fbo1100Device that wraps a plain family-7 device, and
    ''' opens it offline with display.
    ''' </summary>
    Private Shared Function Oeffnen(ByVal sn As String) As Fbo1100Device
        Dim haupt As form_main = MyProject.Forms.form_main
        If haupt.Visible Then
            For Each f As Form In haupt.MdiChildren
                f.Close()
            Next
        Else
            haupt.demo = True
            haupt.Show()
        End If
        Dim p As New obdavio_project("Fbo", "default")
        Dim fbo As New Fbo1100Device(New obdavio_device(sn, "7", "7"), 0)
        p.geraeteliste.Add(fbo, sn)
        fbo.display(p)
        Return fbo
    End Function

    ''' <summary>
    ''' Reads one byte of the given page as an integer. The address is passed as text.
    ''' </summary>
    Private Shared Function Wert(ByVal fbo As Fbo1100Device, ByVal seite As Integer, ByVal adresse As Integer) As Integer
        Return fbo.o_stoarage.get_byte(seite, CStr(adresse))
    End Function

    <Fact>
    Public Sub Je_Reiter_zeigt_der_Dialog_das_Abbild_und_schreibt_die_Aenderung()
        UI.Run(Sub()
                   Dim fbo As Fbo1100Device = Oeffnen("13101")
                   Dim d As dialog_fbo1100 = fbo.myfenster
                   ' Shown from the default state: 20 Ohm, Selbstwahl, 1 ring, block 63.
                   Assert.True(d.rb_20ohm.Checked)
                   Assert.True(d.rb_ModeCTRL0.Checked)
                   Assert.Equal("1", d.cbox_RufeUndZeit.Text)
                   Assert.Equal(63, d.comb_BlkNummer.SelectedIndex)
                   Assert.Equal("a"c, fbo.o_stoarage.Status)
                   ' Each change below writes straight into the image. 60 Ohm sets byte 1 to 1,
                   ' ring index 4 puts 5 in the low nibble of byte 7, and block index 100 goes
                   ' into byte 18 as 100.
                   d.rb_60ohm.Checked = True
                   d.cbox_RufeUndZeit.SelectedIndex = 4
                   d.comb_BlkNummer.SelectedIndex = 100
                   ' rb_SensorModeCTRLn shows up as bit n of byte 19: 3 gives &H8 here, and 2
                   ' gives &H04 in the online test below.
                   d.rb_SensorModeCTRL3.Checked = True
                   d.cb_InternSN2.Checked = True
                   ' The decimal text is stored as a 20-bit serial spread over the low nibble of
                   ' byte 25 and bytes 26 and 27. For 4660 = &H01234 that gives nibble 0, then
                   ' &H12, then &H34.
                   d.tb_InternSN2.Text = "4660"
                   Assert.Equal(1, Wert(fbo, 0, 1))
                   Assert.Equal(&H5, Wert(fbo, 0, 7) And &HF)
                   Assert.Equal(100, Wert(fbo, 0, 18))
                   ' blknrMinusBefehlsOffset is expected to equal the stored byte 18 exactly.
                   Assert.Equal(100, fbo.blknrMinusBefehlsOffset)
                   Assert.Equal(&H8, Wert(fbo, 0, 19))
                   ' Internal call 2: bit 7 active, 20-bit serial 4660 = &H01234.
                   Assert.Equal("801234", Wert(fbo, 0, 25).ToString("X2") & Wert(fbo, 0, 26).ToString("X2") & Wert(fbo, 0, 27).ToString("X2"))
                   Assert.Equal("e"c, fbo.o_stoarage.Status)
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Eine_Radiogruppe_schreibt_einen_Wert_und_der_Dialog_liest_ihn_zurueck()
        UI.Run(Sub()
                   Dim fbo As Fbo1100Device = Oeffnen("13102")
                   Dim d As dialog_fbo1100 = fbo.myfenster
                   ' Amtstyp: Hotline (bit 2) gives way to "an öffentlichem Amt" (bit 6); the bits of
                   ' the other groups (0 Selbstwahl, 3 ohne Taste-7) stay.
                   d.rb_ModeCTRL6.Checked = True
                   ' &H49 is &H40 (bit 6) plus &H08 (bit 3) plus &H01 (bit 0). Picking bit 6
                   ' clears only bit 2 of the same group.
                   Assert.Equal(&H49, Wert(fbo, 0, 3))
                   ' Internal calls: three buttons, one two-bit value.
                   d.rb_StatusInternrufe3.Checked = True
                   Assert.Equal(&H80, Wert(fbo, 0, 2))
                   d.rb_StatusInternrufe2.Checked = True
                   Assert.Equal(&H40, Wert(fbo, 0, 2))
                   d.rb_Sprechzeit2.Checked = True
                   ' Talk-time index 10 stores 18 in byte 5, which the reopened dialog shows as
                   ' "180 sec.".
                   d.cbox_Sprechzeit.SelectedIndex = 10
                   Assert.Equal(18, Wert(fbo, 0, 5))
                   d.Close()
                   ' Reopening with display rebuilds the controls from the image, so the checks
                   ' below prove each value was read back and not just left on screen.
                   fbo.display(fbo.myprojekt)
                   d = fbo.myfenster
                   Assert.True(d.rb_ModeCTRL6.Checked)
                   Assert.False(d.rb_ModeCTRL2.Checked)
                   Assert.True(d.rb_StatusInternrufe2.Checked)
                   Assert.True(d.rb_Sprechzeit2.Checked)
                   Assert.Equal("180 sec.", d.cbox_Sprechzeit.Text)
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Typ_16_laedt_den_Grundzustand_mit_zwei_Seiten()
        UI.Run(Sub()
                   Dim fbo As Fbo1100Device = Oeffnen("13103")
                   Dim d As dialog_fbo1100 = fbo.myfenster
                   ' In the default type, byte 148 of page 0 holds the &HAF marker.
                   Assert.Equal(&HAF, Wert(fbo, 0, 148))
                   ' Type index 1 sets FboType to 1 and loads the two-page default state. sides 1
                   ' covers pages 0 and 1, and byte 0 of page 0 then reads 1.
                   d.cbox_typ.SelectedIndex = 1
                   Assert.Equal(1, CInt(fbo.FboType))
                   Assert.Equal(1, CInt(fbo.o_stoarage.sides))
                   Assert.Equal(1, Wert(fbo, 0, 0))
                   ' Marker after the 16 slots and the basic memory: page 1, bytes 84 and 85.
                   Assert.Equal(&HAF, Wert(fbo, 1, 84))
                   Assert.Equal(&HFF, Wert(fbo, 1, 85))
                   Assert.True(fbo.grundzustand)
                   ' The type change replaces the dialog with a new one, which opens with the type
                   ' index still at 1.
                   Assert.NotSame(d, fbo.myfenster)
                   Assert.Equal(1, CType(fbo.myfenster, dialog_fbo1100).cbox_typ.SelectedIndex)
                   fbo.myfenster.Close()
               End Sub)
    End Sub
    <Fact>
    Public Sub ASI_Programmieren_oeffnet_die_ASI_der_Ziffernmodus_Seriennummer()
        UI.Run(Sub()
                   Dim fbo As Fbo1100Device = Oeffnen("13104")
                   ' An ASI device wrapping a plain family-2 device. It gets a blank 256-byte
                   ' image, so no default file is needed, and is added to the FBO's project under
                   ' serial 13105.
                   Dim asi As New TcuDevice2(New obdavio_device("13105", "2", "2"), True, False)
                   asi.o_stoarage.load_standard(UI.EepDatei(New Byte(255) {}))
                   fbo.myprojekt.geraeteliste.Add(asi, "13105")
                   Dim d As dialog_fbo1100 = fbo.myfenster
                   ' The text is stored as a 20-bit serial starting at bit 3 of byte 13. The
                   ' button below looks up the device by this serial.
                   d.tb_SN20bit_Parallel.Text = "13105"
                   Assert.Equal(13105, Bin2Dec(fbo.o_stoarage.get_bits(0, "13", 3, 20)))
                   ' Button.PerformClick raises Click only when the button can be selected, so the
                   ' button's tab is shown first.
                   d.TabControl1.SelectedTab = d.TabTelefonSchnittstelle
                   d.b_ASIProgrammieren.PerformClick()
                   ' The click opens the dialog of the project device whose serial was entered;
                   ' for this ASI that dialog is dialog_tcu3.
                   Assert.IsType(Of dialog_tcu3)(asi.myfenster)
                   Assert.True(asi.is_visible)
                   asi.myfenster.Close()
                   d.Close()
               End Sub)
    End Sub
End Class

''' <summary>
''' The FBO1100 13001 of tests/bus.sh (default state FBO1100t0.eep) read, changed on each tab and
''' written with "aktualisieren" (a read takes about 17 s, so the read-back is left to the dialog test).
''' </summary>
Public Class Fbo1100OnlineTests
    <Fact>
    Public Sub Auslesen_aendern_und_aktualisieren()
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim p As obdavio_project = f.o_projektliste(1)
                   p.geraeteliste.Add(New obdavio_device("13001", "7", "7"), "13001")
                   f.UpdateTree(True)
                   ' Returns the entry as identified after the tree update, which here must be an
                   ' Fbo1100Device.
                   Dim g As Fbo1100Device = OnlineTests.Geraet(f, "13001")
                   g.display(p)
                   Dim d As dialog_fbo1100 = g.myfenster
                   Assert.True(d.rb_ModeCTRL0.Checked)
                   d.rb_60ohm.Checked = True
                   d.rb_ModeCTRL1.Checked = True
                   d.comb_BlkNummer.SelectedIndex = 100
                   d.rb_SensorModeCTRL2.Checked = True
                   d.cb_InternSN1.Checked = True
                   ' The device's node is found in category 2 of the tree by its Tag and selected,
                   ' since the "aktualisieren" menu item below works on the selected node.
                   For Each k As TreeNode In f.TreeView1.Nodes(0).Nodes(0).Nodes(2).Nodes
                       If k.Tag Is g Then f.TreeView1.SelectedNode = k
                   Next
                   f.AktualisierenToolStripMenuItem.PerformClick()
                   ' Status 'g' after the write means the image was read back equal.
                   Assert.Equal("g"c, g.o_stoarage.Status)
                   Dim seite As String = OnlineTests.Gespeichert("7", "13001", "00")
                   ' Page 00 is hex text with two characters per byte, so characters 0 to 7 are
                   ' bytes 0 to 3. Byte 1 is 01 for 60 Ohm, as in the offline test.
                   Assert.Equal("0001000E", seite.Substring(0, 8))
                   ' Characters 36 to 39 are bytes 18 and 19: block index 100 as &H64, then bit 2
                   ' (&H04) for rb_SensorModeCTRL2.
                   Assert.Equal("6404", seite.Substring(2 * 18, 4))
                   ' Characters 44 and 45 are byte 22, where internal call 1 is expected with bit
                   ' 7 set, in the same form internal call 2 takes at byte 25 offline.
                   Assert.Equal("80", seite.Substring(2 * 22, 2))
                   d.Close()
                   OnlineTests.Schliessen(f)
               End Sub)
    End Sub
End Class
