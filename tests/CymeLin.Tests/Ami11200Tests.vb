Imports CymeLin.My

''' <summary>
''' dialog_ami11200 on an AmiDevice (AMI11200): its settings and its code rows in the 200-byte image.
''' </summary>
Public Class Ami11200Tests

    ''' <summary>
    ''' An AMI11200 made as the identification makes it (family B, code D04), in a project of
    ''' form_main opened offline, in its default state; vorher may change the image before its
    ''' dialog opens through display().
    ''' </summary>
    Private Shared Function Dialog(ByVal sn As String, Optional ByVal vorher As Action(Of AmiDevice) = Nothing) As dialog_ami11200
        Dim f As form_main = MyProject.Forms.form_main
        If Not f.Visible Then
            f.demo = True
            f.Show()
        End If
        If f.SP_Bus.IsOpen Then f.offline()
        Dim p As New obdavio_project("Ami" & sn, "default")
        Dim g As New AmiDevice(New obdavio_device(sn, "B", "B"))
        p.geraeteliste.Add(g, sn)
        g.standard()
        ' vorher runs after standard(), so the bytes it sets replace the defaults, and before
        ' display(), so the dialog opens on the changed image.
        If vorher IsNot Nothing Then vorher(g)
        g.display(p)
        ' CType fails with an InvalidCastException if display() opened anything other than a
        ' dialog_ami11200 for this device.
        Return CType(g.myfenster, dialog_ami11200)
    End Function

    <Fact>
    Public Sub Einstellungen_und_Coderaeume_landen_im_Speicherabbild()
        UI.Run(Sub()
                   Dim d As dialog_ami11200 = Dialog("12101")
                   Dim s As eeprom = d.myowner.o_stoarage
                   ' 256 entries, so every value of the one-byte field can be picked; index 7
                   ' below is expected back as the raw byte value 7.
                   Assert.Equal(256, d.cb_rdauer.Items.Count)
                   d.cb_Programmiersperre.Checked = True
                   d.cb_rdauer.SelectedIndex = 7
                   ' UC_Ami112003 is the third code row, whose bytes start at 48: rows take 8
                   ' bytes each from 32 (row 1 at 32, row 2 at 40).
                   Dim reihe As AmiUserControl = d.UC_Ami112003
                   Assert.Equal("3.", reihe.l_nr.Text)
                   reihe.cb_funktion.SelectedIndex = 4
                   reihe.cb_relais.Checked = True
                   reihe.tb_code.Text = "1234"
                   reihe.tb_code.waschanged()
                   ' The programming lock is bit 0 of page 0, byte 5.
                   Assert.True(s.get_bit(0, 5, 0))
                   Assert.Equal(7, CInt(s.get_byte(0, 2)))
                   ' Code "1234" is padded to four bytes 00 00 12 34, and the next byte joins the
                   ' function and the relay as 80 + 4 = 84.
                   Assert.Equal("0000123484", s.get_byte_hex(0, 48) & s.get_byte_hex(0, 49) & s.get_byte_hex(0, 50) & s.get_byte_hex(0, 51) & s.get_byte_hex(0, 52))
                   ' The test expects status e once any setting has been changed.
                   Assert.Equal("e"c, s.Status)
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Jede_Reihe_liest_und_schreibt_nur_ihre_eigenen_Bytes()
        UI.Run(Sub()
                   Dim d As dialog_ami11200 = Dialog("12102", Sub(g)
                                                                  ' Row 2: code 11223344, function 5, relay; row 3: code 55667788, function 2.
                                                                  Dim b() As Byte = {&H11, &H22, &H33, &H44, &H85, 0, 0, 0, &H55, &H66, &H77, &H88, &H2}
                                                                  For i As Integer = 0 To b.Length - 1
                                                                      g.o_stoarage.set_byte(0, 40 + i, b(i))
                                                                  Next
                                                                  ' The test expects bit 1 of byte 6 to tick
                                                                  ' cb_FehleranzeigeEin and to leave
                                                                  ' cb_TastaturmodulEin unticked.
                                                                  g.o_stoarage.set_bit(0, 6, 1, True)
                                                                  g.o_stoarage.Status = "a"c
                                                              End Sub)
                   Dim s As eeprom = d.myowner.o_stoarage
                   ' Opening shows the image and writes nothing.
                   Assert.Equal("a"c, s.Status)
                   Assert.True(d.cb_FehleranzeigeEin.Checked)
                   Assert.False(d.cb_TastaturmodulEin.Checked)
                   Assert.Equal("11223344", d.UC_Ami112002.tb_code.Text)
                   Assert.Equal(5, d.UC_Ami112002.cb_funktion.SelectedIndex)
                   Assert.True(d.UC_Ami112002.cb_relais.Checked)
                   Assert.Equal("55667788", d.UC_Ami112003.tb_code.Text)
                   Assert.Equal(2, d.UC_Ami112003.cb_funktion.SelectedIndex)
                   Assert.False(d.UC_Ami112003.cb_relais.Checked)
                   ' Row 20 is never seeded, so it shows the zero bytes of the default image.
                   Assert.Equal("00000000", d.UC_Ami1120020.tb_code.Text)
                   d.UC_Ami112002.tb_code.Text = "99999999"
                   d.UC_Ami112002.tb_code.waschanged()
                   ' Function 15 with the relay off is expected as 0F at byte 44.
                   d.UC_Ami112002.cb_funktion.SelectedIndex = 15
                   d.UC_Ami112002.cb_relais.Checked = False
                   Dim bild As String = ""
                   ' Bytes 32..56 cover rows 1 to 3 and the first byte of row 4, which must stay
                   ' 00.
                   For i As Integer = 32 To 56
                       bild &= s.get_byte_hex(0, i)
                   Next
                   ' Row 1 (32..39) and row 3 (48..55) stay as they were; row 2 holds the new values.
                   Assert.Equal("0000000000000000" & "999999990F000000" & "5566778802000000" & "00", bild)
                   d.Close()
               End Sub)
    End Sub
End Class
