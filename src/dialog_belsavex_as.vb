''' <summary>
''' Edits one door station's settings as bit fields in block 0 of the owner's o_stoarage and draws
''' its bell keys. Load fills each control from fixed byte and bit positions. After that, each
''' control's change handler writes its field straight back to storage. The chosen model sets
''' stationslaenge: 0 means four key positions and 1 means eight. paint_my_klingeltasten reads byte
''' 112 as key heights and builds one nested klingeltaste_belsavex_as control per key on Panel1.
''' Changing a key's tastenlayout rewrites byte 112 and calls paint_my_klingeltasten again, so every
''' key is rebuilt from storage.
''' </summary>
Public Class dialog_belsavex_as
    ''' <summary>
    ''' Load and every handler dereference this, so it must be assigned before the form loads.
    ''' </summary>
    Public myowner As DoorbellKeypad

    ''' <summary>
    ''' Holds the key controls currently on Panel1; paint_my_klingeltasten disposes and clears them
    ''' before building new ones.
    ''' </summary>
    Public klingeltasten As New Collection
    ''' <summary>
    ''' Shared with the key controls, which use it for their outlines.
    ''' </summary>
    Public mypen As New Pen(Brushes.Black, 1)
    ''' <summary>
    ''' 0 gives four key positions and 1 gives eight. It scales the panel height, the loop count in
    ''' paint_my_klingeltasten and the fit limit 6 + stationslaenge * 4.
    ''' </summary>
    Private stationslaenge As Short = 0
    ''' <summary>
    ''' Multiplies every coordinate and size used for the panel drawing and the key controls.
    ''' </summary>
    Public ScaleFactor As Single = 1

    Private Sub dialog_belsavex_as_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cb_as_sperre.Text = set_string(191, "AS-Sperre")
        cb_geraetepar1.Text = set_string(173, "Lautsprecher bei Türöffnerfunktion ausschalten")
        cb_geraetepar2.Text = set_string(168, "Poweraufschaltung bei Türöffnerfunktion")
        cb_geraetepar3.Text = set_string(169, "Lichtschaltfunktion aktivieren")
        cb_geraetepar4.Text = set_string(170, "Türöffnen nur während Sprechverbindung") & " – (" & set_string(1307, "R-Kontakt") & ")"
        cb_geraetepar5.Text = set_string(171, "Türöffner nur bei aktiver Türbereitschaft")
        cb_geraetepar6.Text = set_string(172, "Sprechen nur bei aktiver Türbereitschaft")
        cb_geraetepar7.Text = set_string(63, "Programmiersperre")
        cbox_rufton.Items(0) = set_string(174, "Grundzustand")
        cbox_rufton.Items(1) = set_string(176, "kurzer Quittungston bei Türrufen")
        cbox_rufton.Items(2) = set_string(177, "kein Quittungston bei Türrufen (außer P-Mode)")
        cbox_belsavex_name.Items(0) = set_string(890, "1-4 Tasten")
        cbox_belsavex_name.Items(1) = set_string(891, "2-8 Tasten")
        l_tastenlayoutwarnung.Text = set_string(895, "Rotes Tastenlayout ist technisch nicht möglich!")
        l_belsavex_as.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Label1.Text = set_string(162, "AS Adresse:")
        Label10.Text = set_string(894, "Level Lichtsensor:")
        Label11.Text = set_string(896, "Typ:")
        Label12.Text = set_string(897, "Aus")
        Label13.Text = set_string(897, "Aus")
        Label14.Text = set_string(898, "Level Beleuchtungssensor:")
        Label15.Text = set_string(897, "Aus")
        Label16.Text = set_string(899, "An")
        Label17.Text = set_string(899, "An")
        Label2.Text = set_string(190, "Türbereitschaftzeit:")
        Label3.Text = set_string(189, "Sprechzeitbegrenzung:")
        Label4.Text = set_string(178, "Quittungstöne:")
        Label5.Text = set_string(892, "Lautstärke Sprechverbindung:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label7.Text = set_string(192, "Türöffner-Dauer:")
        Label8.Text = set_string(870, "Bemerkung :")
        Label9.Text = set_string(893, "Lautstärke Quittungstöne:")

        ' Status is captured here and written back after the fields are loaded. Filling the
        ' controls fires their change handlers, which write to o_stoarage, and resistent stays
        ' True for that whole span.
        Dim oldstate As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True

        dialog_init()
        cbox_as.InitializeItems(0, 63, "", -1, False)

        ' The address is the 7 bits from bit 6 down of byte 0, so it can reach 127. cbox_as only
        ' offers 0 to 63, so larger stored values fall back to index 0.
        If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
            cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
        Else
            cbox_as.SelectedIndex = 0
        End If
        ' Bit 7 of byte 0 is the AS lock. Checking the box fires cb_as_sperre_CheckedChanged,
        ' which writes the bit back and reselects the address; the next line covers the case where
        ' no event fires.
        cb_as_sperre.Checked = myowner.o_stoarage.get_bit(0, "0", 7)
        cbox_as.Enabled = cb_as_sperre.Checked
        ' The upper nibble of byte 2 is the door-ready time. Index 0 means unlimited, and index n
        ' means n * 8 seconds, so 3 shows "24 Sec.". The lower nibble, read next, is the talk time
        ' with the same scale.
        cbox_tuerbereit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 7, 4))
        cbox_sprechzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 3, 4))
        ' The upper nibble of byte 1 is the door-opener time, where index n means n seconds, from
        ' 0 to 15.
        cb_tdauer.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 7, 4))

        ' Byte 4 holds the device flags at bits 0 to 5 and bit 7; bit 6 is not shown here.
        cb_geraetepar1.Checked = myowner.o_stoarage.get_bit(0, 4, 0)
        cb_geraetepar2.Checked = myowner.o_stoarage.get_bit(0, 4, 1)
        cb_geraetepar3.Checked = myowner.o_stoarage.get_bit(0, 4, 2)
        cb_geraetepar4.Checked = myowner.o_stoarage.get_bit(0, 4, 3)
        cb_geraetepar5.Checked = myowner.o_stoarage.get_bit(0, 4, 4)
        cb_geraetepar6.Checked = myowner.o_stoarage.get_bit(0, 4, 5)
        cb_geraetepar7.Checked = myowner.o_stoarage.get_bit(0, 4, 7)

        ' This is only a fallback. A model name found in the list sets stationslaenge again
        ' through cbox_belsavex_name's handler.
        If Not myowner.o_stoarage.get_bit(0, 7, 0) Then
            stationslaenge = 0
        Else
            stationslaenge = 1
        End If
        init_cbox_belsavex_name()
        ' A match fires cbox_belsavex_name_SelectedIndexChanged, which repaints the keys and rewrites
        ' s_name as the item plus ":". With no match nothing fires, so the keys are painted here.
        ' If DeviceType is neither 1 nor 2 the list is empty and this path is taken.
        cbox_belsavex_name.SelectedItem = myowner.s_name.Split(":"c)(0)
        If cbox_belsavex_name.SelectedIndex = -1 Then
            paint_my_klingeltasten()
        End If

        ' Bits 2 to 0 of byte 3 hold the tone mode. "000" and "001" both map to the basic state.
        ' Any pattern not listed leaves the selection unchanged.
        Select Case myowner.o_stoarage.get_bits(0, "3", 2, 3)
            Case "000", "001"
                cbox_rufton.SelectedIndex = 0
            Case "010"
                cbox_rufton.SelectedIndex = 1
            Case "100"
                cbox_rufton.SelectedIndex = 2
        End Select

        ' Bits 2 to 0 of bytes 113, 114, 115 and 117 hold levels from 0 to 7. The Scroll handlers
        ' write them back with set_byte at the same offsets.
        TrackBar_audio.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 113, 2, 3))
        TrackBar_feedback.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 114, 2, 3))
        TrackBar_Light.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 115, 2, 3))
        TrackBar_Backlight.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 117, 2, 3))
        myowner.o_stoarage.Status = oldstate
        myowner.o_stoarage.resistent = False


        ' Refreshes the main tree, which may show the model name and designation edited here.
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")
        ' An empty sw_version means the version was never read out, so the hardware label is
        ' blanked as well.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = Module_MultiLanguage.set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If

    End Sub

    Private Sub dialog_belsavex_as_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the owner's visibility flag when the dialog closes.
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Fills the time lists so that each index equals the 4-bit value stored for it. There are 16
    ''' entries each: "unlimited" plus 8 to 120 seconds, and 0 to 14 seconds plus a fixed "15 Sec."
    ''' text.
    ''' </summary>
    Private Sub dialog_init()
        cbox_tuerbereit.Items.Add(set_string(371, "unbegrenzt"))
        cbox_sprechzeit.Items.Add(set_string(371, "unbegrenzt"))
        For i = 1 To 15
            cbox_tuerbereit.Items.Add(i * 8 & (set_string(372, " Sec.")))
            cbox_sprechzeit.Items.Add(i * 8 & (set_string(372, " Sec.")))
            cb_tdauer.Items.Add(i - 1 & set_string(372, " Sec."))
        Next
        cb_tdauer.Items.Add(set_string(373, "15 Sec."))
    End Sub

    Private Sub cbox_belsavex_name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_belsavex_name.SelectedIndexChanged
        ' The ":" suffix matches Load, which splits s_name at ":" to find the model in the list.
        myowner.s_name = cbox_belsavex_name.SelectedItem & ":"
        form_main.UpdateTree(False)
        ' Models containing "114" have four key positions and all others have eight. The panel is
        ' then rebuilt at the new size.
        If cbox_belsavex_name.SelectedItem.Contains("114") Then
            stationslaenge = 0
        Else
            stationslaenge = 1
        End If
        paint_my_klingeltasten()
    End Sub

    ''' <summary>
    ''' Rebuilds all key controls from byte 112 and then redraws the panel. It is called after Load,
    ''' after a model change, and by each key's tastenlayout setter, which disposes the calling key.
    ''' </summary>
    Public Sub paint_my_klingeltasten()
        For Each mytaste As klingeltaste_belsavex_as In klingeltasten
            mytaste.Dispose()
        Next
        l_tastenlayoutwarnung.Visible = False
        klingeltasten.Clear()
        Dim mylaenge As Short = stationslaenge + 1
        Dim mystring As String
        ' Each position's character is 1 when the key continues into the next position and 0 when
        ' a key ends there. A key's height is the length of its run of 1s plus its closing 0.
        mystring = StrReverse(myowner.o_stoarage.get_bits(0, 112, 6, 7))
        Select Case mylaenge
            Case 1
                ' Four positions use the first three characters. The final "0" closes the last
                ' key, so IndexOf always finds a zero.
                mystring = mystring.Substring(0, 3) & "0"
                Dim i As Short
                For i = 1 To 4
                    ' ersterpos counts characters up to and including the first 0, which is this
                    ' key's height in positions. Those characters are then cut off. For "1000",
                    ' the first key gets height 2 and "00" remains.
                    Dim ersterpos As Short = mystring.IndexOf("0") + 1
                    mystring = mystring.Substring(ersterpos)
                    ' Key i sits 22 * scale lower per position, and its data starts at byte 8 + (i
                    ' - 1) * 6. For example, key 3 is at y 108 with data from byte 20.
                    Dim myklingeltaste As New klingeltaste_belsavex_as(77, 64 + (i - 1) * 22, 8 + (i - 1) * 6, Me, ersterpos, i)
                    myklingeltaste.myname = set_string(387, "Klingeltaste Nr. ") & i
                    klingeltasten.Add(myklingeltaste)
                    ' This skips the positions the key covers. For "1000", i becomes 2 and then 3
                    ' at Next, so the keys sit at positions 1 (height 2), 3 and 4.
                    i += ersterpos - 1
                Next
            Case 2
                ' Eight positions use all seven characters, and the appended "0" closes the last
                ' key.
                mystring = mystring & "0"
                Dim i As Short
                For i = 1 To 8
                    Dim ersterpos As Short = mystring.IndexOf("0") + 1
                    mystring = mystring.Substring(ersterpos)
                    Dim myklingeltaste As New klingeltaste_belsavex_as(77, 64 + (i - 1) * 22, 8 + (i - 1) * 6, Me, ersterpos, i)
                    myklingeltaste.myname = set_string(387, "Klingeltaste Nr. ") & i
                    klingeltasten.Add(myklingeltaste)
                    i += ersterpos - 1
                Next
        End Select
        draw_belsavex_as()
    End Sub

    ''' <summary>
    ''' Draws the station outline, 152 units tall for four positions and 240 for eight, plus seven
    ''' stripes and a black block. The line at 62 sits just above the first key at 64.
    ''' </summary>
    Private Sub draw_belsavex_as()
        Dim x As Short = 0
        Dim y As Short = 0
        l_belsavex_as.Visible = True
        Panel1.Width = 300
        Panel1.Height = 400
        Dim g As System.Drawing.Graphics = Panel1.CreateGraphics()
        g.Clear(Me.BackColor)
        g.FillRectangle(Brushes.White, 0, 0, ScaleFactor * 105, ScaleFactor * (152 + stationslaenge * 88))
        g.DrawRectangle(mypen, 0, 0, ScaleFactor * 105, ScaleFactor * (152 + stationslaenge * 88))
        For i = 0 To 18 Step 3
            g.FillRectangle(Brushes.Black, ScaleFactor * 2, ScaleFactor * (21 + i), ScaleFactor * 73, ScaleFactor * 2)
        Next
        g.FillRectangle(Brushes.Black, ScaleFactor * 77, ScaleFactor * 21, ScaleFactor * 26, ScaleFactor * 20)
        g.DrawLine(mypen, 0, ScaleFactor * 62, ScaleFactor * 105, ScaleFactor * 62)
        g.Dispose()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' stationslaenge is only set to 0 or 1 here, so the outline is redrawn on every paint.
        If stationslaenge >= 0 Then
            draw_belsavex_as()
        End If
    End Sub
    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' Writes the value into the 7 bits from bit 6 down of byte 0, leaving bit 7, the lock,
        ' alone.
        myowner.o_stoarage.set_bits(0, 0, 6, Dec2Bin(CLng(cbox_as.Text)), 7)
    End Sub

    Private Sub cb_as_sperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 0, 7, cb_as_sperre.Checked)
        ' Setting index 0 fires cbox_as_SelectedIndexChanged whenever the index changes, which
        ' stores address 0. Checking the box again then reads that 0 back.
        If cb_as_sperre.Checked = False Then
            cbox_as.SelectedIndex = 0
            cbox_as.Enabled = False
        Else
            cbox_as.Enabled = True
            If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
                cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
            Else
                cbox_as.SelectedIndex = 0
            End If
        End If

    End Sub

    Private Sub cbox_tuerbereit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerbereit.SelectedIndexChanged
        ' The list index is stored directly as the upper nibble of byte 2, matching the order
        ' built in dialog_init.
        myowner.o_stoarage.set_bits(0, "2", 7, Dec2Bin(cbox_tuerbereit.SelectedIndex), 4)
    End Sub

    Private Sub cbox_sprechzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprechzeit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, "2", 3, Dec2Bin(cbox_sprechzeit.SelectedIndex), 4)
    End Sub

    Private Sub cbox_rufton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_rufton.SelectedIndexChanged
        ' Writes the same three patterns that Load maps back to these indices.
        Select Case cbox_rufton.SelectedIndex
            Case 0
                myowner.o_stoarage.set_bits(0, 3, 2, "000", 3)
            Case 1
                myowner.o_stoarage.set_bits(0, 3, 2, "010", 3)
            Case 2
                myowner.o_stoarage.set_bits(0, 3, 2, "100", 3)
        End Select
    End Sub

    ''' <summary>
    ''' Each checkbox maps to one bit of byte 4, with the same positions Load reads.
    ''' </summary>
    Private Sub cb_geraetepar1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 0, cb_geraetepar1.Checked)
    End Sub

    Private Sub cb_geraetepar2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 1, cb_geraetepar2.Checked)
    End Sub

    Private Sub cb_geraetepar3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar3.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 2, cb_geraetepar3.Checked)
    End Sub

    Private Sub cb_geraetepar4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar4.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 3, cb_geraetepar4.Checked)
    End Sub

    Private Sub cb_geraetepar5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar5.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 4, cb_geraetepar5.Checked)
    End Sub

    Private Sub cb_geraetepar6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar6.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 5, cb_geraetepar6.Checked)
    End Sub

    Private Sub cb_geraetepar7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 7, cb_geraetepar7.Checked)
    End Sub

    ''' <summary>
    ''' The designation is written back on Leave rather than on every keystroke, and the main tree
    ''' is refreshed afterwards.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    ''' <summary>
    ''' The remark is copied on every change and does not touch the tree.
    ''' </summary>
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub cb_tdauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_tdauer.SelectedIndexChanged
        ' The index from 0 to 15 becomes the door-opener seconds in the upper nibble of byte 1.
        myowner.o_stoarage.set_bits(0, 1, 7, Dec2Bin(cb_tdauer.SelectedIndex), 4)
    End Sub

    Private Sub TrackBar_audio_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_audio.Scroll
        myowner.o_stoarage.set_byte(0, 113, TrackBar_audio.Value, True)
    End Sub

    Private Sub TrackBar_feedback_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_feedback.Scroll
        myowner.o_stoarage.set_byte(0, 114, TrackBar_feedback.Value, True)
    End Sub

    Private Sub TrackBar_Light_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Light.Scroll
        myowner.o_stoarage.set_byte(0, 115, TrackBar_Light.Value, True)
        ' After the level is written, bit 3 of byte 115 is set as well. The backlight handler does
        ' the same for byte 117.
        myowner.o_stoarage.set_bit(0, 115, 3, True)
    End Sub


    Private Sub init_cbox_belsavex_name()
        ' Only device types 1 and 2 have models. For any other type the list stays empty, and Load
        ' paints the keys itself.
        cbox_belsavex_name.Items.Clear()
        Select Case myowner.DeviceType
            Case 1
                cbox_belsavex_name.Items.Add("TKASAL114AWW")
                cbox_belsavex_name.Items.Add("TKASAL114A")
                cbox_belsavex_name.Items.Add("TKASES114A")
                cbox_belsavex_name.Items.Add("TKASAL114WW")
                cbox_belsavex_name.Items.Add("TKASAL114")
                cbox_belsavex_name.Items.Add("TKASES114")
                cbox_belsavex_name.Items.Add("TKASAL128AWW")
                cbox_belsavex_name.Items.Add("TKASAL128A")
                cbox_belsavex_name.Items.Add("TKASES128A")
                cbox_belsavex_name.Items.Add("TKASAL128WW")
                cbox_belsavex_name.Items.Add("TKASAL128")
                cbox_belsavex_name.Items.Add("TKASES128")
            Case 2
                cbox_belsavex_name.Items.Add("TKASVAL114AWW")
                cbox_belsavex_name.Items.Add("TKASVAL114A")
                cbox_belsavex_name.Items.Add("TKASVES114A")
                cbox_belsavex_name.Items.Add("TKASVAL114WW")
                cbox_belsavex_name.Items.Add("TKASVAL114")
                cbox_belsavex_name.Items.Add("TKASVES114")
                cbox_belsavex_name.Items.Add("TKASVAL128AWW")
                cbox_belsavex_name.Items.Add("TKASVAL128A")
                cbox_belsavex_name.Items.Add("TKASVES128A")
                cbox_belsavex_name.Items.Add("TKASVAL128WW")
                cbox_belsavex_name.Items.Add("TKASVAL128")
                cbox_belsavex_name.Items.Add("TKASVES128")
        End Select
    End Sub

    Private Sub TrackBar_Backlight_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Backlight.Scroll
        myowner.o_stoarage.set_byte(0, 117, TrackBar_Backlight.Value, True)
        myowner.o_stoarage.set_bit(0, 117, 3, True)
    End Sub

    ''' <summary>
    ''' One bell key drawn on Panel1, with a height of 1 to 4 positions and its settings starting at
    ''' i_byte.
    ''' </summary>
    Public Class klingeltaste_belsavex_as : Inherits klingeltaste
        ''' <summary>
        ''' Back reference used for storage, scale, pen, panel and repainting.
        ''' </summary>
        Dim mywindow As dialog_belsavex_as
        ''' <summary>
        ''' Height in positions. It is set from the run parsed in paint_my_klingeltasten.
        ''' </summary>
        Dim mytastenlayout As Short
        ''' <summary>
        ''' 1-based position of the key's top; it selects the bit in byte 112 where the key's run
        ''' starts.
        ''' </summary>
        Dim myindex As Short

        Public Property tastenlayout() As Short
            Get
                Return mytastenlayout
            End Get
            Set(ByVal l_tastenlayout As Short)
                ' Changes are applied only if the key still fits. With four positions, index +
                ' layout must be below 6, so index 4 cannot take layout 2. With eight positions
                ' the limit is 10.
                If l_tastenlayout <> mytastenlayout And l_tastenlayout + myindex < 6 + mywindow.stationslaenge * 4 Then
                    Dim myregister As Byte = mywindow.myowner.o_stoarage.get_byte(0, 112)
                    Dim mymaske As Byte = 0
                    Select Case mytastenlayout
                        Case 2
                            ' Masks start at bit myindex - 1. A height of L sets L - 1
                            ' continuation bits, which paint_my_klingeltasten reads back as the
                            ' run of 1s.
                            mymaske = 1 << myindex - 1  '//0000 0001
                        Case 3
                            mymaske = 3 << myindex - 1  '//0000 0011
                        Case 4
                            mymaske = 7 << myindex - 1  '//0000 0111
                    End Select
                    ' Xor flips the old layout's continuation bits. Where they were set by this
                    ' setter, this clears them.
                    myregister = myregister Xor mymaske         '//Alten Einträge löschen...


                    mymaske = 0
                    Select Case l_tastenlayout
                        Case 2
                            mymaske = 1 << myindex - 1  '//0000 0001
                        Case 4
                            mymaske = 7 << myindex - 1  '//0000 0111
                    End Select
                    myregister = myregister Or mymaske          '//Neue Einträge einfügen

                    mymaske = 0
                    ' Picks the bit at the key's last covered position, myindex - 1 + (layout -
                    ' 1), which must be 0 to end the run. For example, index 2 with layout 2 sets
                    ' bit 1 and then clears bit 2, so the parse reads "10".
                    Select Case l_tastenlayout          '//Bereit anmelden wenn Taste aktiv
                        Case 1
                            mymaske = 1 << myindex - 1  '//0000 0001
                        Case 2
                            mymaske = 2 << myindex - 1  '//0000 0010
                        Case 4
                            mymaske = 8 << myindex - 1  '//0000 1000
                    End Select

                    If Not (myregister And mymaske) = 0 Then
                        myregister = myregister - mymaske       '//Bereitschaftsbit löschen falls Taste deaktivert wurde
                    End If

                    mytastenlayout = l_tastenlayout
                    ' Storing the byte and repainting rebuilds every key from storage, which
                    ' disposes this control.
                    mywindow.myowner.o_stoarage.set_byte(0, 112, myregister, True)
                    mywindow.paint_my_klingeltasten()
                End If
            End Set
        End Property

        Public Sub New()
        End Sub
        Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_belsavex_as, ByVal l_layout As Short, ByVal l_myindex As Short)
            Me.Cursor = Cursors.Hand
            MyBase.BackColor = Color.White
            mywindow = l_mywindow
            mytastenlayout = l_layout
            myindex = l_myindex
            ' All keys share the owner's designation collection, which is created on first use.
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen

            i_byte = l_i_byte
            Me.Left = mywindow.ScaleFactor * l_x
            Me.Top = mywindow.ScaleFactor * l_y
            Me.Width = mywindow.ScaleFactor * 26
            ' A height of L positions is 22 * L - 2 units, leaving a 2-unit gap before the next
            ' key. For example, height 2 gives 42.
            Me.Height = mywindow.ScaleFactor * (22 * mytastenlayout - 2)
            ' The key reads and writes its settings in the same storage as the dialog.
            myeeprom = mywindow.myowner.o_stoarage
            addtooltip()
            AddHandler Me.Click, AddressOf myClick
            AddHandler Me.Paint, AddressOf drawme
            Canvas = Me.CreateGraphics()
            Canvas.FillRectangle(Brushes.LightGray, 0, 0, mywindow.ScaleFactor * 26, mywindow.ScaleFactor * (22 * mytastenlayout - 2))
            Canvas.DrawRectangle(mywindow.mypen, 0, 0, mywindow.ScaleFactor * 26, mywindow.ScaleFactor * (22 * mytastenlayout - 2))
            mywindow.Panel1.Controls.Add(Me)
        End Sub
        ''' <summary>
        ''' Uses the same fit test as the tastenlayout setter for height 4. With four positions only
        ''' index 1 passes, and with eight, indices 1 to 5 pass.
        ''' </summary>
        Public Function can_be_1fach() As Boolean
            If 4 + myindex < 6 + mywindow.stationslaenge * 4 Then Return True Else Return False
        End Function
        ''' <summary>
        ''' Uses the same fit test for height 2. With four positions, indices 1 to 3 pass.
        ''' </summary>
        Public Function can_be_2fach() As Boolean
            If 2 + myindex < 6 + mywindow.stationslaenge * 4 Then Return True Else Return False
        End Function

        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The global flag lets only one key dialog open at a time; it is set here before the
            ' dialog is shown.
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                ' Marks the key as clicked and repaints it at once, so drawme fills it dark gray.
                isclicked = True
                Me.Refresh()
                Dim mydialog As New dialog_belsavex_as_klingel(Me)
                mydialog.Text = myname
                mydialog.speicher = mywindow.myowner.o_stoarage
                ' The key's data offset tells the dialog where its 6-byte block starts in
                ' o_stoarage.
                mydialog.startbyte = i_byte
                mydialog.StartPosition = FormStartPosition.CenterScreen
                mydialog.Show(mywindow)
            End If
        End Sub
        Public Overridable Shadows Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

            Canvas.Clear(Color.White)
            Dim mybrush As Brush
            ' Height 3 is painted pink and shows the layout warning. paint_my_klingeltasten hides
            ' the warning first, so it stays visible only while such a key exists.
            If mytastenlayout = 3 Then
                If isclicked Then
                    mybrush = Brushes.DarkGray
                Else
                    mybrush = Brushes.LightPink
                End If
                Canvas.FillRectangle(mybrush, 0, 0, mywindow.ScaleFactor * 26, mywindow.ScaleFactor * (22 * mytastenlayout - 2))
                mywindow.l_tastenlayoutwarnung.Visible = True
            Else
                If isclicked Then
                    mybrush = Brushes.DarkGray
                Else
                    mybrush = Brushes.LightGray
                End If
                Canvas.FillRectangle(mybrush, 0, 0, mywindow.ScaleFactor * 26, mywindow.ScaleFactor * (22 * mytastenlayout - 2))
            End If

            Canvas.DrawRectangle(mywindow.mypen, 0, 0, mywindow.ScaleFactor * 26, mywindow.ScaleFactor * (22 * mytastenlayout - 2))
        End Sub
    End Class

End Class
