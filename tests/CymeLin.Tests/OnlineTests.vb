Imports CymeLin.My
Imports System.IO
Imports System.Linq

''' <summary>
''' The online jobs, run through the program's own code against the bus interface stand-in that
''' tests/bus.sh starts in the test folder ("COM1" there; devices in busgeraete.txt, written pages in
''' busgeraete.txt.store, received frames in busstub.log). form_main is opened by the tests, not
''' through StartInfo.
''' </summary>
Public Class OnlineTests

    ''' <summary>
    ''' Runs Application.DoEvents until bedingung holds or sekunden have passed.
    ''' </summary>
    Friend Shared Function Warten(ByVal bedingung As Func(Of Boolean), Optional ByVal sekunden As Integer = 10) As Boolean
        ' The condition is checked before each wait, so a condition that already holds returns
        ' True at once without pumping; otherwise messages are pumped every 20 ms until the
        ' deadline, and False means it never held.
        Dim ende As Date = Now.AddSeconds(sekunden)
        Do Until bedingung()
            If Now > ende Then Return False
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Shows form_main online on COM1 with one new project holding the given bus devices,
    ''' identified by the program (UpdateTree with identification).
    ''' </summary>
    Friend Shared Function Hauptfenster(ByVal ParamArray seriennummern() As String) As form_main
        Dim f As form_main = MyProject.Forms.form_main
        f.fixcomport = "COM1"
        If Not f.Visible Then
            f.Show()
            Warten(Function() f.SP_Bus.IsOpen, 5)
        End If
        If Not f.SP_Bus.IsOpen Then f.online(True)
        Assert.True(Warten(Function() f.s_psisn <> 0, 2))
        f.o_projektliste.Clear()
        Dim p As New obdavio_project("Online", "default")
        f.o_projektliste.Add(p, p.s_name)
        For Each sn As String In seriennummern
            p.geraeteliste.Add(New obdavio_device(sn, "4", "4"), sn)
        Next
        f.UpdateTree(True)
        Return f
    End Function

    ''' <summary>
    ''' Closes form_main without the question about saving projects.
    ''' </summary>
    Friend Shared Sub Schliessen(ByVal f As form_main)
        ' The list is cleared before Close so no project is left to ask about saving.
        f.o_projektliste.Clear()
        f.Close()
    End Sub

    ''' <summary>
    ''' Walks category node 3 of the first project and returns the node whose device has serial
    ''' number sn, or Nothing; every child there is cast to obdavio_device.
    ''' </summary>
    Private Shared Function Knoten(ByVal f As form_main, ByVal sn As String) As TreeNode
        For Each k As TreeNode In f.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes
            If CType(k.Tag, obdavio_device).serialnumber = sn Then Return k
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Index 1 is the only project Hauptfenster leaves in the list.
    ''' </summary>
    Friend Shared Function Geraet(ByVal f As form_main, ByVal sn As String) As obdavio_device
        Return CType(f.o_projektliste(1), obdavio_project).geraeteliste(sn)
    End Function

    ''' <summary>
    ''' A page as the stand-in keeps it after a write: 256 bytes as 512 hex digits, or "".
    ''' </summary>
    Friend Shared Function Gespeichert(ByVal familie As String, ByVal sn As String, ByVal seite As String) As String
        ' Each store line reads "family serial page hexdata"; the prefix ends in a space so serial
        ' "4661" cannot match a longer number, and "" means the file or page was never written.
        If Not File.Exists("busgeraete.txt.store") Then Return ""
        For Each zeile As String In File.ReadAllLines("busgeraete.txt.store")
            If zeile.StartsWith(familie & " " & sn & " " & seite & " ") Then Return zeile.Split(" "c)(3)
        Next
        Return ""
    End Function

    Private Shared Function Empfangen() As String
        Using s As New FileStream("busstub.log", FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r As New StreamReader(s)
            Return r.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub Online_und_offline_zeigt_das_Statusfeld()
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster()
                   Assert.Equal("ONLINE:COM1", f.ComPortLabel.Text)
                   Assert.Equal("PC1-I", f.s_psiname)
                   Assert.Equal(74565, f.s_psisn)
                   Assert.Equal("2.1", f.s_psisw)
                   f.OfflineToolStripMenuItem.PerformClick()
                   Assert.Equal("OFFLINE", f.ComPortLabel.Text)
                   Assert.False(f.SP_Bus.IsOpen)
                   f.OnlineToolStripMenuItem.PerformClick()
                   Assert.Equal("ONLINE:COM1", f.ComPortLabel.Text)
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartInfo_OK_liest_das_Interface_und_weist_falschen_Code_ab()
        ' The form is taken offline and s_psisn zeroed, so the OK button must read the interface
        ' itself: with a wrong code the serial number is back at 74565 and the message says so; on
        ' COM200 no interface is found. No PSI registry key may be left behind.
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster()
                   f.offline()
                   f.s_psisn = 0
                   Dim start As New StartInfo()
                   start.Show()
                   start.tb_fkey.Text = "falsch"
                   Meldung.Beantworten(DialogResult.OK)
                   start.b_ok.PerformClick()
                   Assert.Equal(74565, f.s_psisn)
                   Assert.Contains("Freischaltcode ist nicht korrekt", Meldung.Texte(Meldung.Texte.Count - 1))
                   f.fixcomport = "COM200"
                   f.s_psisn = 0
                   Meldung.Beantworten(DialogResult.OK)
                   start.b_ok.PerformClick()
                   Assert.Contains("Kein Interface gefunden", Meldung.Texte(Meldung.Texte.Count - 1))
                   start.Close()
                   Schliessen(f)
                   Assert.Null(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\OBDAVIO\Konfig\PSI"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Registrieren_liest_die_Seriennummer_und_schreibt_die_Nachricht()
        ' Reading the serial number fills 74565 into the box. The message file is chosen as the
        ' last file in Mail written from one second before the OK click on, and it must carry the
        ' company and PSI lines.
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster()
                   f.offline()
                   Dim r As New register()
                   r.Show()
                   r.b_snauslesen.PerformClick()
                   Assert.Equal("74565", r.tb_snpsi.Text)
                   r.tb_firma.Text = "Firma Online" : r.tb_vorname.Text = "Vor" : r.tb_nachname.Text = "Nach"
                   r.tb_strasse.Text = "Weg 1" : r.tb_plz.Text = "12345" : r.tb_ort.Text = "Ort" : r.tb_tel.Text = "0123"
                   Dim vorher As Date = Now.AddSeconds(-1)
                   r.OK_Button.PerformClick()
                   Dim nachricht As String = (From d In Directory.GetFiles("Mail") Where File.GetLastWriteTime(d) >= vorher Select File.ReadAllText(d)).Last()
                   Assert.Contains("Firma: Firma Online", nachricht)
                   Assert.Contains("PSI: 74565", nachricht)
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Suche_einer_Kategorie_findet_die_Busgeraete()
        ' With bus category node 3 selected, the search must end (SearchOut false) within 15
        ' seconds with six devices there, 4661 identified as a Bvs30Device.
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster()
                   f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(0).Nodes(3)
                   f.GeraeteSuchenToolStripMenuItem.PerformClick()
                   Assert.True(Warten(Function() Not f.SearchOut, 15))
                   Dim bus As TreeNode = f.TreeView1.Nodes(0).Nodes(0).Nodes(3)
                   Assert.Equal(6, bus.Nodes.Count)
                   Assert.IsType(Of Bvs30Device)(Knoten(f, "4661").Tag)
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Suche_aller_Kategorien_findet_alle_Geraete()
        ' Started from the project node, the search covers all categories: six devices under
        ' category 3, and 6699 is a BelsavexDevice that also appears under category 0.
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster()
                   f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(0)
                   f.GeräteSuchenToolStripMenuItem.PerformClick()
                   Assert.True(Warten(Function() Not f.SearchOut, 60))
                   Dim projekt As TreeNode = f.TreeView1.Nodes(0).Nodes(0)
                   Assert.Equal(6, projekt.Nodes(3).Nodes.Count)
                   Assert.IsType(Of BelsavexDevice)(Geraet(f, "6699"))
                   Assert.Contains(Geraet(f, "6699"), From k As TreeNode In projekt.Nodes(0).Nodes Select k.Tag)
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Auslesen_zeigt_den_Dialog_mit_den_Bytes_des_Geraets()
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster("4661")
                   f.TreeView1.SelectedNode = Knoten(f, "4661")
                   f.AuslesenToolStripMenuItem.PerformClick()
                   Dim g As Bvs30Device = Geraet(f, "4661")
                   Assert.True(g.o_stoarage.selected)
                   Assert.Equal("00810005", g.o_stoarage.get_byte_hex(0, 0) & g.o_stoarage.get_byte_hex(0, 1) & g.o_stoarage.get_byte_hex(0, 2) & g.o_stoarage.get_byte_hex(0, 3))
                   Dim d As dialog_bvs30 = g.myfenster
                   Assert.Equal(5, d.As_min.SelectedIndex)
                   Assert.Equal(63, d.As_max.SelectedIndex)
                   Schliessen(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' A TKVST1REG (family 7, code 020) is identified as an Fbi6110Device, read and opened in
    ''' dialog_fbi6110, which keeps the Bezeichnung entered.
    ''' </summary>
    <Fact>
    Public Sub TKVST1REG_wird_gelesen_und_im_eigenen_Dialog_bezeichnet()
        UI.Run(Sub()
                   ' ControllerTests.Geraet supplies the family "7" device with serial 14004;
                   ' display reads a page 0 of 8 cells. The Bezeichnung is stored on leaving the
                   ' box and must still show after the dialog is closed and reopened.
                   Dim f As form_main = Hauptfenster()
                   Dim p As obdavio_project = f.o_projektliste(1)
                   Dim g As Fbi6110Device = ControllerTests.Geraet(f, "14004", "7")
                   g.display(p)
                   Assert.Equal(8, g.o_stoarage.c_eepromvalues(0).Count)
                   Dim d As dialog_fbi6110 = g.myfenster
                   d.tb_bezeichnung.Text = "Verteiler"
                   IndoorTests.Verlassen(d.tb_bezeichnung)
                   d.Close()
                   g.display(p)
                   Assert.Equal("Verteiler", CType(g.myfenster, dialog_fbi6110).tb_bezeichnung.Text)
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Einstellung_aendern_aktualisieren_und_vollstaendig_uebertragen()
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster("4662")
                   f.TreeView1.SelectedNode = Knoten(f, "4662")
                   Dim g As Bvs30Device = Geraet(f, "4662")
                   g.display(CType(f.o_projektliste(1), obdavio_project))
                   Dim d As dialog_bvs30 = g.myfenster
                   d.As_min.SelectedIndex = 9
                   Assert.Equal("e"c, g.o_stoarage.Status)
                   f.AktualisierenToolStripMenuItem.PerformClick()
                   Assert.Equal("g"c, g.o_stoarage.Status)
                   Assert.StartsWith("00810009", Gespeichert("4", "4662", "00"))
                   ' Full transfer writes unchanged bytes too: the stand-in's byte 5 (06) was set
                   ' to 07 in the program only, without marking it changed.
                   g.o_stoarage.c_eepromvalues(0)("5").value = 7
                   ' The expected prefix keeps byte 3 at 09 from the update and shows byte 5 as
                   ' 07.
                   f.KomplettSpeichernToolStripMenuItem.PerformClick()
                   Assert.StartsWith("008100093F070A14", Gespeichert("4", "4662", "00"))
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Aktualisieren_sendet_nur_geaenderte_Paare_und_vergleicht_nur_sie()
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster("4663")
                   Dim g As Bvs30Device = Geraet(f, "4663")
                   ' set_byte with True marks byte 1 changed, while byte 2 gets &H55 only through
                   ' value, so it stays unflagged. After the write the flag on byte 1 is cleared
                   ' and the status is 'g'.
                   Assert.True(g.o_stoarage.load_from_device())
                   g.o_stoarage.set_byte(0, "1", &H42, True)
                   g.o_stoarage.c_eepromvalues(0)("2").value = &H55
                   g.o_stoarage.restore2bus()
                   ' Pair 0/1 was sent and read back equal; byte 2 differs on the device but was
                   ' neither sent nor compared, so the write counts as done.
                   Assert.Equal("00420005", Gespeichert("4", "4663", "00").Substring(0, 8))
                   Assert.False(g.o_stoarage.c_eepromvalues(0)("1").b_changed)
                   Assert.Equal("g"c, g.o_stoarage.Status)
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Pruefsumme_beim_Schreiben_eines_TKISV_ab_Firmware_516()
        ' erwtkisv is saved first and restored inside the run and in Finally, so other runs see
        ' the earlier value even if this one fails. With it False, the family "1" device 6699 has
        ' firmware 516 and a checksum, and the stored page shows bytes 5 and 6 as 21 and 43.
        Dim erw As Boolean = MySettings.Default.erwtkisv
        Try
            UI.Run(Sub()
                       MySettings.Default.erwtkisv = False
                       Dim f As form_main = Hauptfenster()
                       Dim p As obdavio_project = f.o_projektliste(1)
                       p.geraeteliste.Add(New obdavio_device("6699", "1", "1"), "6699")
                       f.UpdateTree(True)
                       Dim g As BelsavexDevice = Geraet(f, "6699")
                       Assert.Equal(516, CInt(g.fw_version))
                       Assert.True(g.o_stoarage.haschecksum)
                       Assert.True(g.o_stoarage.load_from_device())
                       g.o_stoarage.set_byte(0, "5", &H21, True)
                       g.o_stoarage.set_byte(0, "6", &H43, True)
                       g.o_stoarage.restore2bus()
                       Assert.Equal("g"c, g.o_stoarage.Status)
                       Assert.False(g.o_stoarage.c_eepromvalues(0)("5").b_changed)
                       Assert.Equal("FFFFFFFFFF2143FF", Gespeichert("1", "6699", "00").Substring(0, 16))
                       MySettings.Default.erwtkisv = erw
                       Schliessen(f)
                   End Sub)
        Finally
            MySettings.Default.erwtkisv = erw
        End Try
    End Sub

    <Fact>
    Public Sub Alle_auslesen_aktualisieren_und_vollstaendig_uebertragen()
        UI.Run(Sub()
                   ' Yes is queued for the confirmation of reading all devices. Only device a gets
                   ' byte 3 changed from 5 to 12, so the update writes 0C at hex offset 6 of its
                   ' page and leaves 4665 unwritten (""), until the full transfer writes 4665 as
                   ' well.
                   Dim f As form_main = Hauptfenster("4664", "4665")
                   Dim a As Bvs30Device = Geraet(f, "4664"), b As Bvs30Device = Geraet(f, "4665")
                   Meldung.Beantworten(DialogResult.Yes)
                   f.AlleGeräteEEPROMsAuslesenToolStripMenuItem.PerformClick()
                   Assert.True(a.o_stoarage.selected And b.o_stoarage.selected)
                   Assert.Equal(5, CInt(a.o_stoarage.get_byte(0, "3")))
                   a.o_stoarage.set_byte(0, "3", 12, True)
                   f.AlleGeräteEEPROMsAktualisierenToolStripMenuItem.PerformClick()
                   Assert.Equal("0C", Gespeichert("4", "4664", "00").Substring(6, 2))
                   Assert.Equal("", Gespeichert("4", "4665", "00"))
                   Meldung.Beantworten(DialogResult.Yes)
                   f.VollständigÜbertragenToolStripMenuItem.PerformClick()
                   Assert.StartsWith("00810005", Gespeichert("4", "4665", "00"))
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Kurzmitteilung_und_Alarmtest_erreichen_den_Bus()
        UI.Run(Sub()
                   ' The short message goes to all devices and the alarm test is started and
                   ' stopped, with OK queued for its message box; the log is polled up to 2
                   ' seconds for the "6000FFFF" frame, then checked for the other two.
                   Dim f As form_main = Hauptfenster()
                   Dim sms As New dialog_send_sms()
                   sms.Show()
                   sms.rb_alle.Checked = True
                   sms.tb_sms.Text = "HALLO"
                   sms.b_senden.PerformClick()
                   sms.Close()
                   Dim alarm As New dialog_notruf_test()
                   alarm.Show()
                   Meldung.Beantworten(DialogResult.OK)
                   alarm.b_alarm.PerformClick()
                   alarm.b_stop.PerformClick()
                   alarm.Close()
                   Assert.True(Warten(Function() Empfangen().Contains("<-  6000FFFF"), 2))
                   Dim log As String = Empfangen()
                   Assert.Contains("<-  DFFFFF80", log)
                   Assert.Contains("<-  618F00FF", log)
                   Schliessen(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub Info_zeigt_das_Interface()
        ' text is captured outside UI.Run so the asserts run afterwards. The check is registered
        ' before the Info click; it returns False until AboutBox1 is visible, then copies the
        ' interface label and closes the box.
        Dim text As String = Nothing
        UI.Run(Sub()
                   Dim f As form_main = Hauptfenster()
                   UI.Wenn(Function()
                               If Not MyProject.Forms.AboutBox1.Visible Then Return False
                               text = MyProject.Forms.AboutBox1.Lbl_psi.Text
                               MyProject.Forms.AboutBox1.Close()
                               Return True
                           End Function)
                   f.InfoToolStripMenuItem.PerformClick()
                   Schliessen(f)
               End Sub)
        Assert.Contains("PC1-I", text)
        Assert.Contains("74565", text)
        Assert.Contains("COM1", text)
        Assert.Contains("2.1", text)
    End Sub

    <Fact>
    Public Sub Pruefsumme_ist_das_XOR_je_Stelle()
        ' Each AddValue XORs into its position: F0 then 01 at position 3 gives F1, and adding 0A
        ' to position 0 a second time gives 00. wasChanged stays set after that, while Reset
        ' zeroes all four positions and clears it.
        Dim cs As New checksum()
        Assert.False(cs.wasChanged)
        cs.AddValue(0, &HA)
        cs.AddValue(2, &HFF)
        cs.AddValue(3, &HF0)
        cs.AddValue(3, &H1)
        Assert.Equal("0A00FFF1", cs.ReturnAsString())
        cs.AddValue(0, &HA)
        Assert.Equal("0000FFF1", cs.ReturnAsString())
        Assert.True(cs.wasChanged)
        cs.Reset()
        Assert.Equal("00000000", cs.ReturnAsString())
        Assert.False(cs.wasChanged)
    End Sub

    <Fact>
    Public Sub Rahmen_der_Antworten_werden_ausgewertet()
        UI.Run(Sub()
                   ' b_QOk is cleared first so the wait can only end on the answer to "(01", which
                   ' must leave "#" in s_QBuf. With the identification flags set, the two frames
                   ' must produce "%1008D123": hardware "1", software "1.2.3" and firmware &H123,
                   ' that is 291.
                   Dim f As form_main = Hauptfenster()
                   f.b_QOk = False
                   Modul_SP.SerialPort_senden("(01")
                   Assert.True(Warten(Function() f.b_QOk, 2))
                   Assert.Equal("#", f.s_QBuf)
                   ' Identification frame "%" + hardware + type + "D" + firmware.
                   Dim d As New obdavio_device("4661", "4", "4") With {.erkannt = True}
                   f.akt_device = d
                   f.kennungsabfrage = True
                   f.WaitForKennung = True
                   Modul_SP.SerialPort_senden(" 5804")
                   Modul_SP.SerialPort_senden(" 501235C0")
                   Assert.True(Warten(Function() Not f.WaitForKennung, 2))
                   f.kennungsabfrage = False
                   Assert.Equal("%1008D123", f.s_QBuf)
                   Assert.Equal("1", d.hw_version)
                   Assert.Equal("1.2.3", d.sw_version)
                   Assert.Equal(&H123, CInt(d.fw_version))
                   Schliessen(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Cancelling a read puts back the image the device had before, with its edits.
    ''' </summary>
    <Fact>
    Public Sub Abbrechen_beim_Auslesen_behaelt_das_alte_Abbild()
        UI.Run(Sub()
                   ' Byte 3 is edited to 12 before a second read. The callback presses cancel once
                   ' the progress bar reaches 2, or gives up after 30 seconds by returning True;
                   ' the cancelled read returns False and leaves byte 3 at 12 and page 0 with its
                   ' 24 cells.
                   Dim f As form_main = Hauptfenster("4661")
                   Dim g As Bvs30Device = Geraet(f, "4661")
                   Assert.True(g.o_stoarage.load_from_device())
                   g.o_stoarage.set_byte(0, "3", 12, True)
                   Dim abgebrochen As Boolean = False, ende As Date = Now.AddSeconds(30)
                   UI.Wenn(Function()
                               If Now > ende Then Return True
                               Dim fo As Form_Fortschritt = MyProject.Forms.Form_Fortschritt
                               If Not fo.Visible OrElse fo.ProgressBar1.Value < 2 Then Return False
                               abgebrochen = UI.Klick(fo.b_abbrechen)
                               Return abgebrochen
                           End Function)
                   Assert.False(g.o_stoarage.load_from_device())
                   Assert.True(abgebrochen)
                   Assert.Equal(12, CInt(g.o_stoarage.get_byte(0, "3")))
                   Assert.Equal(24, g.o_stoarage.c_eepromvalues(0).Count)
                   Schliessen(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' The device search started with a category node selected searches in that node's project.
    ''' </summary>
    <Fact>
    Public Sub Suche_aller_Geraete_von_einer_Kategorie_aus_sucht_im_Projekt()
        UI.Run(Sub()
                   ' Here the all-devices search item is used while bus category node 3 is
                   ' selected; it must still search that project and end with six devices under
                   ' category 3.
                   Dim f As form_main = Hauptfenster()
                   f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(0).Nodes(3)
                   f.GeräteSuchenToolStripMenuItem.PerformClick()
                   Assert.True(Warten(Function() Not f.SearchOut, 60))
                   Assert.Equal(6, f.TreeView1.Nodes(0).Nodes(0).Nodes(3).Nodes.Count)
                   Schliessen(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Programming mode switched on in the extension dialogs is switched off on the bus when the
    ''' program closes.
    ''' </summary>
    <Fact>
    Public Sub Programmiermodus_der_Erweiterungen_geht_beim_Beenden_aus()
        UI.Run(Sub()
                   ' Four extensions are added as children of device 4660 and their dialogs opened
                   ' with show_me. The log length is taken before the clicks, so only new frames
                   ' count: each click must send one "5041" frame, and closing the form must send
                   ' four "5040" frames.
                   Dim f As form_main = Hauptfenster("4660")
                   Dim g As obdavio_device = Geraet(f, "4660")
                   Dim puk As New pukerw(g)
                   g.childs.Add(puk)
                   puk.show_me()
                   Dim pdt As New PdtExtension(g)
                   g.childs.Add(pdt)
                   pdt.show_me()
                   Dim pet As New PetDevice(g)
                   g.childs.Add(pet)
                   pet.show_me()
                   Dim tk As New tcke(g)
                   g.childs.Add(tk)
                   tk.show_me()
                   Dim vorher As Integer = Empfangen().Length
                   CType(puk.myfenster, dialog_pukerw).b_progmod.PerformClick()
                   CType(pdt.myfenster, dialog_pdt).b_progmod.PerformClick()
                   CType(pet.myfenster, dialog_pet).b_progmod.PerformClick()
                   CType(tk.myfenster, dialog_tcke).b_progmod.PerformClick()
                   Assert.True(Warten(Function() System.Text.RegularExpressions.Regex.Matches(Empfangen().Substring(vorher), "<-  5041").Count = 4, 2))
                   Schliessen(f)
                   Assert.True(Warten(Function() System.Text.RegularExpressions.Regex.Matches(Empfangen().Substring(vorher), "<-  5040").Count = 4, 2))
               End Sub)
    End Sub
End Class
