Imports CymeLin.My
Imports System.Drawing
Imports System.IO
Imports System.Linq
Imports System.Net.Sockets

''' <summary>
''' FVU1401 controller, camera picture and key readers, online against the stand-ins:
''' the bus stand-in (devices 14001 FVU1401, 14002 FBI4500, 14003 key reader with keys, see
''' tests/bus.sh), the camera stand-in stubs/camstub on 127.0.0.1:18014 and a socat pair COM14 /
''' leser14 for the key reader on its own port.
''' </summary>
Public Class ControllerTests

    ''' <summary>
    ''' Adds a plain device with the given serial and family code to the first project and rebuilds
    ''' the tree with UpdateTree(True). It then returns the entry that OnlineTests.Geraet finds for
    ''' that serial. Callers store the result as ControllerForm, fbi4500 or tLeser_M, so after the
    ''' tree update the entry must already be of that class.
    ''' </summary>
    Friend Shared Function Geraet(ByVal f As form_main, ByVal sn As String, ByVal familie As String) As obdavio_device
        Dim p As obdavio_project = f.o_projektliste(1)
        p.geraeteliste.Add(New obdavio_device(sn, familie, familie), sn)
        f.UpdateTree(True)
        Return OnlineTests.Geraet(f, sn)
    End Function

    <Fact>
    Public Sub FVU1401_Parameter_im_Speicherabbild_und_AS_Aenderung_in_den_Schrittanzeigen()
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim g As ControllerForm = Geraet(f, "14001", "6")
                   g.display(f.o_projektliste(1))
                   Dim d As dialog_fvu1401 = g.myfenster
                   ' Seeded image (bus.sh): byte 16 = 22, 17 = 12, 20 = 05, 24 = 8A, 32 = 618F00FF.
                   Assert.True(d.cb_stepping.Checked And d.cb_qinfo.Checked)
                   Assert.False(d.cb_steporder.Checked Or d.cb_switching.Checked)
                   Assert.Equal("12", d.stfkt_stepping.Text)
                   Assert.Equal("5 sec.", d.cbox_zeitintervall.Text)
                   Assert.Equal(10, d.As_Kameradirekt1.SelectedIndex)
                   Assert.Equal("618F00FF", d.tb_direktprotokoll1.Text)
                   Assert.Equal("Master-IN1" & Environment.NewLine & "AS 5", d.L_Kname1.Text)
                   ' Status 'a' is the state right after the image is loaded. The FBO tests show
                   ' it turning to 'e' after an edit, and the online tests show 'g' after a write
                   ' that was read back equal.
                   Assert.Equal("a"c, g.o_stoarage.Status)
                   ' Checking cb_switching is expected to set bit 3 of byte 16, so the seeded &H22
                   ' becomes &H22 Or &H08 = &H2A, as asserted two lines below.
                   d.cb_switching.Checked = True
                   ' The text holds the non-hex character X. The assertion below expects bytes 36
                   ' to 39 to read 6F00FFCC, so the X is stored as F.
                   d.tb_direktprotokoll2.Text = "6X00FFCC"
                   Assert.Equal(&H2A, CInt(g.o_stoarage.get_byte(0, "16")))
                   Assert.Equal("6F00FFCC", g.o_stoarage.get_byte_hex(0, 36) & g.o_stoarage.get_byte_hex(0, 37) & g.o_stoarage.get_byte_hex(0, 38) & g.o_stoarage.get_byte_hex(0, 39))
                   ' A camera AS change of the master reaches its step label, under its current name.
                   Dim master As FVU_dev = (From c In d.tp_allgemein.Controls.OfType(Of FVU_dev)() Where CInt(c.TextBox1.Tag) = 0).First()
                   ' Setting the master's second AS combobox to index 9 makes L_Kname2 show "AS 9"
                   ' under the master's current input name.
                   master.As_combobox2.SelectedIndex = 9
                   Assert.Equal("Master-IN2" & Environment.NewLine & "AS 9", d.L_Kname2.Text)
                   ' After the master is renamed to "Tor", choosing the last AS entry makes the
                   ' label show that entry's own text under the new name, not an "AS n" form.
                   master.TextBox2.Text = "Tor"
                   master.As_combobox2.SelectedIndex = master.As_combobox2.Items.Count - 1
                   Assert.Equal("Tor" & Environment.NewLine & CStr(master.As_combobox2.Items(master.As_combobox2.Items.Count - 1)), d.L_Kname2.Text)
                   g.o_stoarage.restore2bus()
                   Assert.Equal("2A", OnlineTests.Gespeichert("6", "14001", "00").Substring(32, 2))
                   d.Close()
                   ' The project list is cleared before the main form closes, so the shared main
                   ' form starts the next test without these devices.
                   f.o_projektliste.Clear()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Preset_zeigt_das_Bild_der_Kamera()
        Dim kamera As Process = Process.Start(New ProcessStartInfo("mono", "../../../../../stubs/camstub/bin/Release/net48/camstub.exe 18014") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Assert.True(OnlineTests.Warten(Function()
                                               Try
                                                   Using c As New TcpClient("127.0.0.1", 18014)
                                                   End Using
                                                   Return True
                                               Catch
                                                   Return False
                                               End Try
                                           End Function, 10))
            Dim bild As Image = Nothing
            UI.Run(Sub()
                       Dim f As form_main = OnlineTests.Hauptfenster()
                       Dim g As fbi4500 = Geraet(f, "14002", "7")
                       g.display(f.o_projektliste(1))
                       ' This is the deadline for the picture. It is reset to 15 s from the moment
                       ' the load click goes through.
                       Dim ende As Date = Now.AddSeconds(15)
                       ' The condition is registered before the b_kamera_osd click below, which is
                       ' where the preset dialog appears. It returns False until it has a result,
                       ' and True ends the wait.
                       UI.Wenn(Function()
                                   Dim pr As dialog_preset = MyProject.Forms.dialog_preset
                                   If Not pr.Visible Then Return False
                                   ' An empty port means the address has not been entered yet, or
                                   ' the last load click failed. In that case the fields are
                                   ' filled and both buttons are clicked in the same pass.
                                   If pr.tb_port.Text = "" Then
                                       pr.tb_ip1.Text = "127" : pr.tb_ip2.Text = "0" : pr.tb_ip3.Text = "0" : pr.tb_ip4.Text = "1"
                                       pr.tb_port.Text = "18014"
                                       UI.Klick(pr.B_fbi6110)
                                       ' If the load click does not go through, clearing the port
                                       ' makes the next pass enter the address and click again.
                                       ' Otherwise the picture deadline restarts.
                                       If Not UI.Klick(pr.b_videostreamer_laden) Then pr.tb_port.Text = "" Else ende = Now.AddSeconds(15)
                                       Return False
                                   End If
                                   ' Keeps waiting while no picture has arrived and the deadline
                                   ' has not passed. After the deadline the current Image is taken
                                   ' even if it is Nothing, and Assert.NotNull below then fails.
                                   If pr.PictureBox1.Image Is Nothing And Now < ende Then Return False
                                   bild = pr.PictureBox1.Image
                                   pr.Close()
                                   Return True
                               End Function)
                       CType(g.myfenster, dialog_fbi4500).b_kamera_osd.PerformClick()
                       CType(g.myfenster, Form).Close()
                       f.o_projektliste.Clear()
                       f.Close()
                   End Sub)
            Assert.NotNull(bild)
            Assert.Equal(New Size(320, 240), bild.Size)
        Finally
            If Not kamera.HasExited Then kamera.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Schluessel_vom_Leser_am_eigenen_Port()
        ' socat makes two linked pseudo-terminals: COM14, which the program opens as its serial
        ' port, and leser14, the end the test writes to in place of the key reader.
        Dim paar As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=COM14 pty,raw,echo=0,link=leser14") With {.UseShellExecute = False})
        Try
            ' socat creates the links shortly after it starts, so the test waits with a limit of 5
            ' for leser14 before using it.
            Assert.True(OnlineTests.Warten(Function() File.Exists("leser14"), 5))
            UI.Run(Sub()
                       Dim d As dialog_key_add = MyProject.Forms.dialog_key_add
                       d.Show()
                       d.cb_read_key.Checked = True
                       ' Index 13 of the port list selects COM14. Choosing it opens
                       ' key_reader_port, which is asserted next.
                       d.cb_com.SelectedIndex = 13
                       Assert.True(d.key_reader_port.IsOpen)
                       Using leser As New FileStream("leser14", FileMode.Open, FileAccess.ReadWrite)
                           ' The key reader's frame is a byte 1, then the 12 key characters, then
                           ' a byte 4.
                           Dim rahmen As Byte() = System.Text.Encoding.ASCII.GetBytes(Chr(1) & "0123456789AB" & Chr(4))
                           leser.Write(rahmen, 0, rahmen.Length)
                       End Using
                       ' Polls with a limit of 5 until the dialog has taken the frame from the
                       ' port and shows only the key characters, without the framing bytes.
                       Assert.True(OnlineTests.Warten(Function() d.tb_key.Text = "0123456789AB", 5))
                       Assert.Equal(Color.Red, d.tb_key.BackColor)
                       d.Close()
                   End Sub)
        Finally
            If Not paar.HasExited Then paar.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Einlesen_listet_die_Schluessel_die_der_Leser_sendet()
        Dim liste As New List(Of String)
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim g As tLeser_M = Geraet(f, "14003", "B")
                   ' The reader's image as read (AS 5, relay 3 s; no keys), without the long read.
                   Dim seite0(255) As Byte, leer(255) As Byte
                   ' The 256-byte page has bytes 1 and 2 set to the AS and relay values named
                   ' above; every other byte stays zero.
                   seite0(1) = 5 : seite0(2) = 3
                   For i As Integer = 0 To 255
                       leer(i) = &HFF
                   Next
                   ' The image is loaded from a temporary file through load_standard, so no read
                   ' from the bus takes place.
                   g.o_stoarage.load_standard(UI.EepDatei(seite0))
                   ' Programming lock on and written: the reader then reports the keys held to it.
                   g.o_stoarage.set_bit(0, "5", 0, True)
                   g.o_stoarage.restore2bus()
                   ' The key store is filled from the all-&HFF page with arguments 1 and 8, so the
                   ' dialog starts with an empty key list.
                   g.o_stoarage.load_standard_database(UI.EepDatei(leer), 1, 8)
                   g.display(f.o_projektliste(1))
                   Dim d As dialog_tLeser_M = g.myfenster
                   Assert.True(d.cb_Programmiersperre.Checked)
                   Dim ende As Date = Now.AddSeconds(20)
                   ' Waits until the read dialog lists at least two keys or 20 s have passed. It
                   ' then copies the keys into liste in list order and confirms with OK.
                   UI.Wenn(Function()
                               Dim r As dialog_read_keym = MyProject.Forms.dialog_read_keym
                               If Not r.Visible Then Return False
                               If r.lb_keys.Items.Count < 2 And Now < ende Then Return False
                               For Each k As tkey_m In r.lb_keys.Items
                                   liste.Add(k.Key)
                               Next
                               UI.Klick(r.OK_Button)
                               Return True
                           End Function)
                   ' The click starts the read, and the condition above handles the dialog it
                   ' opens.
                   d.b_read_keym.PerformClick()
                   ' Confirming the read dialog is expected to add its keys to the project's key
                   ' list.
                   Assert.True(g.myprojekt.AC_M_Keylist.Contains("00ABCDEF"))
                   d.Close()
                   f.o_projektliste.Clear()
                   f.Close()
               End Sub)
        ' The check runs after UI.Run has returned and covers both the keys and their order as the
        ' read dialog listed them.
        Assert.Equal({"12345678", "00ABCDEF"}, liste.ToArray())
    End Sub
End Class
