''' <summary>
''' Edits the settings of a KeyPanelDevice in a Windows Forms dialog. Load localizes the captions
''' and fills each control from bits and bytes of the owner's o_stoarage, and each control's change
''' handler writes its value straight back to the same place, so there is no separate save step.
''' Filling a control fires its handler, so Load saves Status and raises the resistent flag before
''' filling, then restores both afterwards. draw_tkasi paints the housing and key field on Panel1
''' and creates nested klingeltaste_tkasi controls for the layout chosen in cbox_layout, keeping
''' them in klingeltasten. Clicking one of those keys opens a separate key dialog that works on the
''' same storage, starting at that key's byte.
''' </summary>
Public Class dialog_tkasi
    Public myowner As KeyPanelDevice 'Referenz auf Eigentümer der in diesem Dialog zu bearbeitenden Daten
    ''' <summary>
    ''' Holds the keys now placed on Panel1. draw_tkasi creates keys only while this is empty, and
    ''' cbox_layout_SelectedIndexChanged disposes and clears them so the next draw builds the set
    ''' for the new layout.
    ''' </summary>
    Public klingeltasten As New Collection
    Public mypen As Pen = New Pen(Brushes.Black, 1)
    ''' <summary>
    ''' Load sets this to 0 or 1 from a storage bit. Both values pass the &gt;= 0 test in
    ''' Panel1_Paint, so the panel is drawn either way.
    ''' </summary>
    Dim stationslaenge As Short = 0
    ''' <summary>
    ''' Every layout unit for the housing, key field and keys is multiplied by this. At 2, the 80 by
    ''' 150 unit housing becomes 160 by 300 pixels inside the 300 by 500 panel.
    ''' </summary>
    Public ScaleFactor As Single = 2

    Private Sub dialog_tkasi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each caption comes from set_string with a numeric text id and a German fallback, and the
        ' labels and list items below follow the same pattern.
        cb_as_sperre.Text = set_string(191, "AS-Sperre")
        cb_geraetepar1.Text = set_string(173, "Lautsprecher bei Türöffnerfunktion ausschalten")
        cb_geraetepar2.Text = set_string(168, "Poweraufschaltung bei Türöffnerfunktion")
        cb_geraetepar3.Text = set_string(169, "Lichtschaltfunktion aktivieren")
        cb_geraetepar4.Text = set_string(170, "Türöffnen nur während Sprechverbindung")
        cb_geraetepar5.Text = set_string(171, "Türöffner nur bei aktiver Türbereitschaft")
        cb_geraetepar6.Text = set_string(172, "Sprechen nur bei aktiver Türbereitschaft")
        cb_geraetepar7.Text = set_string(63, "Programmiersperre")
        ' The three rufton entries are replaced by index, so the combo box must already hold at
        ' least three items when Load runs, or the assignment throws.
        cbox_rufton.Items(0) = set_string(174, "Grundzustand")
        cbox_rufton.Items(1) = set_string(176, "kurzer Quittungston bei Türrufen")
        cbox_rufton.Items(2) = set_string(177, "kein Quittungston bei Türrufen (außer P-Mode)")

        l_belsavex_as.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Label1.Text = set_string(162, "AS Adresse:")
        Label11.Text = set_string(896, "Typ:")
        Label2.Text = set_string(190, "Türbereitschaftzeit:")
        Label3.Text = set_string(189, "Sprechzeitbegrenzung:")
        Label4.Text = set_string(178, "Quittungstöne:")
        Label5.Text = set_string(892, "Lautstärke Sprechverbindung:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label7.Text = set_string(192, "Türöffner-Dauer:")
        Label8.Text = set_string(870, "Bemerkung :")
        Label9.Text = set_string(893, "Lautstärke Quittungstöne:")
        cb_betriebsled.Text = set_string(1144, "blaue LED Betriebsanzeige")
        cb_BereitschaftsLED.Text = set_string(1299, "Bereitschafts LED")
        cb_LichtschaltenTuerruf.Text = set_string(1300, "Lichtschalten bei Türruf")

        'Eingabefelder initialisieren und mit Werten aus dem "Eigentümer" füllen
        Dim macherwerteaktualisieren As Char = myowner.o_stoarage.Status 'Vermerker ob Wechsel nächster Modus stattfindet
        ' resistent is raised before the first control is filled, because every SelectedIndex or
        ' Checked assignment below can fire a handler that calls set_bits or set_bit on this same
        ' storage.
        myowner.o_stoarage.resistent = True 'werte sollen nicht überschrieben werden
        ' This must run before the SelectedIndex assignments on cbox_tuerbereit, cbox_sprechzeit
        ' and cb_tdauer, because those lists stay empty until dialog_init adds their sixteen
        ' entries.
        dialog_init() 'Combobox-Daten hinzufügen

        'Dialog füllen
        cbox_as.InitializeItems(0, 63, "", -1, False)
        ' The address field is read with a width of 7, so it can decode to values up to 127. Any
        ' value of 64 or more falls back to index 0, which keeps the index within the 0 to 63
        ' range passed to InitializeItems.
        If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
            cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) '5 Bit Adresse Taste
        Else
            cbox_as.SelectedIndex = 0
        End If
        ' Setting Checked can fire cb_as_sperre_CheckedChanged, which also changes cbox_as. The
        ' next line then sets Enabled to match the box in every case.
        cb_as_sperre.Checked = myowner.o_stoarage.get_bit(0, "0", 7)
        cbox_as.Enabled = cb_as_sperre.Checked

        ' Each four-bit field decodes to 0 to 15, matching the sixteen entries dialog_init gives
        ' these lists, so the stored code is used directly as the list index. For example, stored
        ' 3 selects "24 Sec." on the two time-limit lists and "3 Sec." on cb_tdauer.
        cbox_tuerbereit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 7, 4)) 'Türbereitedauer
        cbox_sprechzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 3, 4)) 'Sprechzeitbegrenzung
        cb_tdauer.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 7, 4)) 'haltezeit

        cb_geraetepar1.Checked = myowner.o_stoarage.get_bit(0, 4, 0)
        cb_geraetepar2.Checked = myowner.o_stoarage.get_bit(0, 4, 1)
        cb_geraetepar3.Checked = myowner.o_stoarage.get_bit(0, 4, 2)
        cb_geraetepar4.Checked = myowner.o_stoarage.get_bit(0, 4, 3)
        cb_geraetepar5.Checked = myowner.o_stoarage.get_bit(0, 4, 4)
        cb_geraetepar6.Checked = myowner.o_stoarage.get_bit(0, 4, 5)
        cb_geraetepar7.Checked = myowner.o_stoarage.get_bit(0, 4, 7)

        'Bit mit Information ob Station programmiert
        If myowner.o_stoarage.get_bit(0, 7, 0) = False Then
            stationslaenge = 0
        Else
            stationslaenge = 1
        End If
        'Comboboxes der Stationsart initialisieren.
        init_cbox_belsavex_name()
        ' s_name holds the type followed by a colon, and only the part before the colon is matched
        ' here. Selecting the item fires cbox_belsavex_name_SelectedIndexChanged, which rewrites s_name
        ' as the type plus ":". Any text after the colon is therefore dropped.
        cbox_belsavex_name.SelectedItem = myowner.s_name.Split(":"c)(0)
        ' Bit patterns "000" and "001" both select the first entry, and a pattern not listed
        ' leaves the selection unchanged. Saving index 0 writes "000", so a stored "001" is
        ' rewritten only when cbox_rufton_SelectedIndexChanged runs.
        Select Case myowner.o_stoarage.get_bits(0, "3", 2, 3)
            Case "000", "001"
                cbox_rufton.SelectedIndex = 0
            Case "010"
                cbox_rufton.SelectedIndex = 1
            Case "100"
                cbox_rufton.SelectedIndex = 2
        End Select
        ' Setting Value does not raise Scroll, so loading the trackbars writes nothing back. The
        ' decoded three-bit value must lie within each trackbar's Minimum to Maximum, or the
        ' assignment throws.
        TrackBar_audio.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 113, 2, 3))
        TrackBar_feedback.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 114, 2, 3))
        ' A stored layout code of 1 to 4 maps to index 0 to 3, and any code above 4 is capped at
        ' index 3. For example, stored 6 gives Min(5, 3) = 3, the four-key layout, while a code of
        ' 0 gives -1 and clears the selection. If the index changes,
        ' cbox_layout_SelectedIndexChanged fires and draws the panel with its keys.
        cbox_layout.SelectedIndex = Math.Min(Bin2Dec(myowner.o_stoarage.get_bits(0, 112, 3, 4)) - 1, 3)

        cb_BereitschaftsLED.Checked = myowner.o_stoarage.get_bit(0, 112, 7)
        cb_betriebsled.Checked = myowner.o_stoarage.get_bit(0, 112, 6)
        cb_LichtschaltenTuerruf.Checked = myowner.o_stoarage.get_bit(0, 115, 7)

        'ggf. Änderungen in stoarage wieder zurücknehmen
        myowner.o_stoarage.Status = macherwerteaktualisieren
        myowner.o_stoarage.resistent = False
        ' The main tree is refreshed once after all the loads, which may have changed s_name
        ' through the type list.
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' Both version labels depend only on sw_version, so an empty or missing software version
        ' also hides the hardware version.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If

    End Sub

    Private Sub dialog_tkasi_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the owner's visibility flag so the owner can tell this dialog is no longer open.
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Fills the three time lists. In the two limit lists, index 0 is "unbegrenzt" and index d is
    ''' d*8 seconds, so index 15 means 120 seconds. In cb_tdauer, index n means n seconds: the loop
    ''' adds 0 to 14 and a separate entry adds 15.
    ''' </summary>
    Private Sub dialog_init()
        Dim d As Short
        cbox_tuerbereit.Items.Add(set_string(371, "unbegrenzt"))
        cbox_sprechzeit.Items.Add(set_string(371, "unbegrenzt"))

        For d = 1 To 15
            cbox_tuerbereit.Items.Add(CStr(d * 8) & set_string(372, " Sec."))
            cbox_sprechzeit.Items.Add(CStr(d * 8) & set_string(372, " Sec."))
            cb_tdauer.Items.Add(CStr(d - 1) & set_string(372, " Sec."))
        Next
        ' This entry is added after the loop so cb_tdauer also ends with sixteen entries, whose
        ' highest index 15 fits a four-bit field.
        cb_tdauer.Items.Add(set_string(373, "15 Sec."))
    End Sub

    Private Sub cbox_belsavex_name_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_belsavex_name.SelectedIndexChanged
        ' Stores the chosen type followed by a colon, the form that Load splits on, and refreshes
        ' the main tree so the new name shows at once.
        myowner.s_name = cbox_belsavex_name.SelectedItem & ":"
        form_main.UpdateTree(False)
    End Sub

    ''' <summary>
    ''' Draws in layout units times ScaleFactor: a white rounded housing of 80 by 150 units, a
    ''' rounded key field from 8 to 72 units split by two lines, and a dot grid. If no keys exist
    ''' yet, it then creates the keys for the selected layout. l_i stays 0 here, so every vertical
    ''' offset it adds is zero.
    ''' </summary>
    Private Sub draw_tkasi()
        Dim mypanel As System.Drawing.Graphics
        Dim eck As Short, l_i As Short = 0
        Dim a, i As Short

        Panel1.Width = 300
        Panel1.Height = 500
        ' Draws on a Graphics from CreateGraphics rather than the one from the Paint event, and
        ' disposes it before any keys are created.
        mypanel = Panel1.CreateGraphics
        eck = 0
        mypanel.Clear(BackColor)
        eck = ScaleFactor * 30
        'Gehäusekontur
        mypanel.FillPie(Brushes.White, 0, 0, eck, eck, 180, 90)
        mypanel.FillPie(Brushes.White, ScaleFactor * 80 - eck, 0, eck, eck, 270, 90)
        mypanel.FillPie(Brushes.White, 0, ScaleFactor * (150 + l_i) - eck, eck, eck, 90, 90)
        mypanel.FillPie(Brushes.White, ScaleFactor * 80 - eck, ScaleFactor * (150 + l_i) - eck, eck, eck, 0, 90)
        mypanel.FillRectangle(Brushes.White, eck \ 2, 0, ScaleFactor * 80 - eck, ScaleFactor * (150 + l_i))
        mypanel.FillRectangle(Brushes.White, 0, eck \ 2, ScaleFactor * 80, ScaleFactor * (150 + l_i) - eck)
        'und umrahmung
        mypanel.DrawArc(Pens.Black, 0, 0, eck, eck, 180, 90)
        mypanel.DrawArc(Pens.Black, ScaleFactor * 80 - eck, 0, eck, eck, 270, 90)
        mypanel.DrawArc(Pens.Black, 0, ScaleFactor * (150 + l_i) - eck, eck, eck, 90, 90)
        mypanel.DrawArc(Pens.Black, ScaleFactor * 80 - eck, ScaleFactor * (150 + l_i) - eck, eck, eck, 0, 90)
        mypanel.DrawLine(Pens.Black, eck \ 2, 0, ScaleFactor * 80 - eck \ 2, 0)
        mypanel.DrawLine(Pens.Black, 0, eck \ 2, 0, ScaleFactor * (150 + l_i) - eck \ 2)
        mypanel.DrawLine(Pens.Black, eck \ 2, ScaleFactor * (150 + l_i), ScaleFactor * 80 - eck \ 2, ScaleFactor * (150 + l_i))
        mypanel.DrawLine(Pens.Black, ScaleFactor * 80, eck \ 2, ScaleFactor * 80, ScaleFactor * (150 + l_i) - eck \ 2)

        'Tastenfeldkontur
        eck = ScaleFactor * 16
        ' The key field uses a smaller corner diameter of 16 units, which is 32 pixels at
        ' ScaleFactor 2, and spans 8 to 72 units in both directions.
        mypanel.DrawArc(Pens.Black, ScaleFactor * 8, ScaleFactor * (8 + l_i), eck, eck, 180, 90)
        mypanel.DrawArc(Pens.Black, ScaleFactor * 72 - eck, ScaleFactor * (8 + l_i), eck, eck, 270, 90)
        mypanel.DrawArc(Pens.Black, ScaleFactor * 8, ScaleFactor * (72 + l_i) - eck, eck, eck, 90, 90)
        mypanel.DrawArc(Pens.Black, ScaleFactor * 72 - eck, ScaleFactor * (72 + l_i) - eck, eck, eck, 0, 90)
        mypanel.DrawLine(Pens.Black, ScaleFactor * 8 + eck \ 2, ScaleFactor * (8 + l_i), ScaleFactor * 72 - eck \ 2, ScaleFactor * (8 + l_i))
        mypanel.DrawLine(Pens.Black, ScaleFactor * 8, ScaleFactor * (8 + l_i) + eck \ 2, ScaleFactor * 8, ScaleFactor * (72 + l_i) - eck \ 2)
        mypanel.DrawLine(Pens.Black, ScaleFactor * 8 + eck \ 2, ScaleFactor * (72 + l_i), ScaleFactor * 72 - eck \ 2, ScaleFactor * (72 + l_i))
        mypanel.DrawLine(Pens.Black, ScaleFactor * 72, ScaleFactor * (8 + l_i) + eck \ 2, ScaleFactor * 72, ScaleFactor * (72 + l_i) - eck \ 2)
        ' The two vertical lines at 38 and 42 units mark the gap between the left and right halves
        ' of the key field.
        mypanel.DrawLine(Pens.Black, ScaleFactor * 38, ScaleFactor * (l_i + 8), ScaleFactor * 38, ScaleFactor * (l_i + 72))
        mypanel.DrawLine(Pens.Black, ScaleFactor * 42, ScaleFactor * (l_i + 8), ScaleFactor * 42, ScaleFactor * (l_i + 72))
        ' Dots are 2 units square and placed every 3 units starting at 11. Column 9 would start at
        ' 38 and column 10 at 41, on the gap lines, so setting a to 11 skips both columns. VB For
        ' loops continue from a counter changed inside the body.
        For a = 0 To 19
            'Punkteraster
            If a = 9 Then a = 11
            For i = 0 To 19
                ' In the outer columns 0 and 19, row 0 is skipped by starting at 1. After row 18
                ' the counter is pushed to 20, so Next ends the loop before row 19. This leaves
                ' out the four corner dots that would sit under the rounded field corners.
                If a = 0 And i = 0 Then i = 1
                If a = 19 And i = 0 Then i = 1
                mypanel.FillRectangle(Brushes.Black, ScaleFactor * 11 + ScaleFactor * a * 3, ScaleFactor * 11 + ScaleFactor * i * 3 + ScaleFactor * l_i, ScaleFactor * 2, ScaleFactor * 2)
                If a = 0 And i = 18 Then i = 20
                If a = 19 And i = 18 Then i = 20
            Next
        Next

        mypanel.Dispose()

        ' Keys are created only while the collection is empty, so repaints reuse the existing
        ' controls instead of adding new ones.
        If klingeltasten.Count = 0 Then
            'Klingeltaste in die Anzeigetafel eintragen
            Select Case cbox_layout.SelectedIndex + 1
                Case 1
                    ' Creates one large key of shape 2, 65 by 62 units, at 8,80. It has all four
                    ' corners rounded by the shape 2, position 0 branch of drawme.
                    Dim klingeltaste_rechts_oben As New klingeltaste_tkasi(8, 80, 8, Me, 2, 0)
                    klingeltasten.Add(klingeltaste_rechts_oben)

                Case 2
                    ' Creates two tall keys of shape 1 side by side at x 43 and x 8. Position 0
                    ' rounds its right-hand corners and position 1 its left-hand corners.
                    Dim klingeltaste_oben As New klingeltaste_tkasi(43, 80, 8, Me, 1, 0)
                    Dim klingeltaste_rechts_oben As New klingeltaste_tkasi(8, 80, 20, Me, 1, 1)
                    klingeltasten.Add(klingeltaste_oben)
                    klingeltasten.Add(klingeltaste_rechts_oben)

                Case 3
                    ' Creates a tall key on the right plus two square keys on the left. Position 2
                    ' rounds the top-left corner and position 3 the bottom-left corner.
                    Dim klingeltaste_oben As New klingeltaste_tkasi(43, 80, 8, Me, 1, 0)
                    Dim klingeltaste_rechts_oben As New klingeltaste_tkasi(8, 80, 20, Me, 0, 2)
                    Dim klingeltaste_rechts_unten As New klingeltaste_tkasi(8, 112, 26, Me, 0, 3)
                    klingeltasten.Add(klingeltaste_oben)
                    klingeltasten.Add(klingeltaste_rechts_oben)
                    klingeltasten.Add(klingeltaste_rechts_unten)

                Case 4
                    ' Creates four square keys, one per quadrant: position 0 is bottom-right, 1
                    ' top-right, 2 top-left and 3 bottom-left. Each rounds the corner that meets
                    ' the key field's rounded edge.
                    Dim klingeltaste_oben As New klingeltaste_tkasi(43, 112, 8, Me, 0, 0)
                    Dim klingeltaste_links_oben As New klingeltaste_tkasi(43, 80, 14, Me, 0, 1)
                    Dim klingeltaste_rechts_oben As New klingeltaste_tkasi(8, 80, 20, Me, 0, 2)
                    Dim klingeltaste_rechts_unten As New klingeltaste_tkasi(8, 112, 26, Me, 0, 3)
                    klingeltasten.Add(klingeltaste_oben)
                    klingeltasten.Add(klingeltaste_links_oben)
                    klingeltasten.Add(klingeltaste_rechts_oben)
                    klingeltasten.Add(klingeltaste_rechts_unten)
            End Select

        End If
    End Sub


    ''' <summary>
    ''' Redraws the whole picture on each Paint of Panel1, while the key controls repaint themselves
    ''' through their own Paint handlers.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        If stationslaenge >= 0 Then
            draw_tkasi()
        End If
    End Sub


    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' Converts the displayed text rather than the index, so each cbox_as entry's text must be
        ' its decimal address. The value goes back into the same seven-bit-wide field that Load
        ' reads.
        myowner.o_stoarage.set_bits(0, "0", 6, Dec2Bin(cbox_as.Text), 7)
    End Sub

    Private Sub cb_as_sperre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, "0", 7, cb_as_sperre.Checked)
        ' Unchecking selects index 0, which writes address 0 through cbox_as_SelectedIndexChanged
        ' when the index actually changes. Checking again selects whatever address the storage
        ' then holds.
        If cb_as_sperre.Checked = False Then
            cbox_as.SelectedIndex = 0
            cbox_as.Enabled = False
        Else
            cbox_as.Enabled = True
            ' Uses the same range guard as Load, so a decoded value of 64 or more selects index 0.
            If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
                cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) '5 Bit Adresse Taste
            Else
                cbox_as.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub cbox_tuerbereit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_tuerbereit.SelectedIndexChanged
        ' Stores the index as its four-bit code, the reverse of the read in Load. The
        ' speaking-time list below follows the same pattern on the other half of the same storage
        ' byte.
        myowner.o_stoarage.set_bits(0, "2", 7, Dec2Bin(cbox_tuerbereit.SelectedIndex), 4)
    End Sub

    Private Sub cbox_sprechzeit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_sprechzeit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, "2", 3, Dec2Bin(cbox_sprechzeit.SelectedIndex), 4)
    End Sub

    Private Sub cbox_rufton_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_rufton.SelectedIndexChanged
        ' Writes the standard pattern for each entry, the reverse of the Select Case in Load. An
        ' index of -1 writes nothing.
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
    ''' cb_geraetepar1 to cb_geraetepar7 map to bits 0 to 5 and bit 7 of byte 4. Bit 6 of that byte
    ''' is not touched by this dialog.
    ''' </summary>
    Private Sub cb_geraetepar1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 0, cb_geraetepar1.Checked)
    End Sub

    Private Sub cb_geraetepar2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 1, cb_geraetepar2.Checked)
    End Sub

    Private Sub cb_geraetepar3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar3.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 2, cb_geraetepar3.Checked)
    End Sub

    Private Sub cb_geraetepar4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar4.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 3, cb_geraetepar4.Checked)
    End Sub

    Private Sub cb_geraetepar5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar5.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 4, cb_geraetepar5.Checked)
    End Sub

    Private Sub cb_geraetepar6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar6.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 5, cb_geraetepar6.Checked)
    End Sub

    Private Sub cb_geraetepar7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 7, cb_geraetepar7.Checked)
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The designation is saved on Leave rather than on each keystroke, and the tree is
        ' refreshed because the designation appears there.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is saved on every change, with no tree refresh.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub cb_tdauer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tdauer.SelectedIndexChanged
        ' The index is the hold time in seconds, 0 to 15, stored as four bits.
        myowner.o_stoarage.set_bits(0, 1, 7, Dec2Bin(cb_tdauer.SelectedIndex), 4)
    End Sub

    Private Sub TrackBar_audio_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_audio.Scroll
        ' Scroll fires only on user interaction, and the trackbar value is stored with set_byte as
        ' byte 113. Load reads it back through get_bits with a width of 3.
        myowner.o_stoarage.set_byte(0, 113, CByte(TrackBar_audio.Value), True)
    End Sub

    Private Sub TrackBar_feedback_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar_feedback.Scroll
        myowner.o_stoarage.set_byte(0, 114, CByte(TrackBar_feedback.Value), True)
    End Sub

    Private Sub init_cbox_belsavex_name()
        ' The list is cleared first so repeated calls do not add duplicate entries. Load matches
        ' s_name against these exact strings.
        cbox_belsavex_name.Items.Clear()
        cbox_belsavex_name.Items.Add("TKASLS914W")
        cbox_belsavex_name.Items.Add("TKASLS914WW")
        cbox_belsavex_name.Items.Add("TKASLS914LG")
        cbox_belsavex_name.Items.Add("TKASLS914SW")
        cbox_belsavex_name.Items.Add("TKASAL2914")
        cbox_belsavex_name.Items.Add("TKASES2914")
        cbox_belsavex_name.Items.Add("TKASAL2914AN")
    End Sub

    Private Sub cbox_layout_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_layout.SelectedIndexChanged
        ' Stores the index plus 1, so the four entries become layout codes 1 to 4. The old key
        ' controls are disposed and the collection cleared before draw_tkasi runs, because
        ' draw_tkasi builds keys only while klingeltasten is empty.
        myowner.o_stoarage.set_bits(0, 112, 3, Dec2Bin(cbox_layout.SelectedIndex + 1), 4)
        For Each l_klingeltaste As klingeltaste_tkasi In klingeltasten
            l_klingeltaste.Dispose()
        Next
        klingeltasten.Clear()
        draw_tkasi()
    End Sub

    Private Sub cb_betriebsled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_betriebsled.CheckedChanged
        ' The two LED flags and the light-switching flag live in bits 6 and 7 of bytes 112 and
        ' 115, next to the layout code in byte 112.
        myowner.o_stoarage.set_bit(0, 112, 6, cb_betriebsled.Checked)
    End Sub

    Private Sub cb_BereitschaftsLED_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_BereitschaftsLED.CheckedChanged
        myowner.o_stoarage.set_bit(0, 112, 7, cb_BereitschaftsLED.Checked)
    End Sub

    Private Sub cb_LichtschaltenTuerruf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_LichtschaltenTuerruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 115, 7, cb_LichtschaltenTuerruf.Checked)
    End Sub

    ''' <summary>
    ''' Clickable key drawn on Panel1. Canvas, i_byte, myeeprom, myname and isclicked come from
    ''' klingeltaste_belsavex_as.
    ''' </summary>
    Public Class klingeltaste_tkasi
        Inherits dialog_belsavex_as.klingeltaste_belsavex_as
        Dim mywindow As dialog_tkasi    'handle auf parent
        ''' <summary>
        ''' This shape code comes from the caller: 0 is square, 1 is tall, and 2 is wide and tall.
        ''' It sets the size in New and picks the branch taken in drawme.
        ''' </summary>
        Dim mytastenlayout As Short    'Layout, Ecken abgerundet  "D-Type"
        ''' <summary>
        ''' myindex and position both receive the constructor's position argument, and drawme reads
        ''' position to pick which corners to round.
        ''' </summary>
        Dim myindex As Short            'Gibt je nach Layout die relative Postition bei mehr als einer Taste auf einem Tastenfeld an
        Dim position As Short

        ''' <summary>
        ''' Sizes and places the control in layout units scaled by the window's ScaleFactor. It then
        ''' links the control to the owner's storage and shared key-name collection, hooks Click and
        ''' Paint, and adds itself to Panel1, so creating an instance is enough to show it.
        ''' </summary>
        Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_tkasi, ByVal l_layout As Short, ByVal l_position As Short)
            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            mywindow = l_mywindow
            mytastenlayout = l_layout
            myindex = l_position
            ' The name collection is created once on the owner and the same object is shared, so
            ' every key of this device and any later dialog for it use one collection.
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen
            i_byte = l_i_byte
            Me.Left = mywindow.ScaleFactor * l_x
            Me.Top = mywindow.ScaleFactor * l_y

            ' With ScaleFactor 2, shape 0 is 60 by 60 pixels, shape 1 is 60 by 124 and shape 2 is
            ' 130 by 124. Any other shape code keeps the default size.
            Select Case l_layout
                Case 0 'einzeln in Ecke
                    Me.Height = mywindow.ScaleFactor * 30
                    Me.Width = mywindow.ScaleFactor * 30

                Case 1 'kombinierte Tasten oben rechts / oben links
                    Me.Height = mywindow.ScaleFactor * 62
                    Me.Width = mywindow.ScaleFactor * 30

                Case 2 'Links Oben / Links Unten
                    Me.Height = mywindow.ScaleFactor * 62
                    Me.Width = mywindow.ScaleFactor * 65
            End Select

            ' The Graphics is created, disposed and created again, which leaves one live Canvas
            ' for drawme to paint with.
            Canvas = Me.CreateGraphics
            position = l_position
            myeeprom = mywindow.myowner.o_stoarage
            ' The caption is the one-based position plus a localized suffix, so position 2 gives
            ' "3" followed by the ". Taste" text.
            myname = CStr(l_position + 1) & set_string(1301, ". Taste")
            AddHandler Click, AddressOf Me.myClick
            AddHandler Paint, AddressOf Me.drawme
            Canvas.Dispose()
            Canvas = Me.CreateGraphics
            mywindow.Panel1.Controls.Add(Me)

        End Sub

        ''' <summary>
        ''' form_main.tastendialog works as an application-wide guard so only one key dialog opens
        ''' at a time. Clicks while it is set do nothing.
        ''' </summary>
        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                ' Setting isclicked and calling Refresh repaints the key dark gray before the
                ' dialog opens, which marks the key being edited.
                isclicked = True
                Refresh()
                Dim myklingeldialog As New dialog_belsavex_as_klingel(Me)
                myklingeldialog.Text = myname
                ' The key dialog works on the same storage object, starting at this key's i_byte,
                ' so its edits go straight into the device's data.
                myklingeldialog.speicher = mywindow.myowner.o_stoarage
                myklingeldialog.startbyte = i_byte
                myklingeldialog.StartPosition = FormStartPosition.CenterScreen
                ' The key dialog is shown modeless, with this dialog as its owner.
                myklingeldialog.Show(mywindow)
            End If
        End Sub


        ''' <summary>
        ''' Paints through Canvas rather than the event's Graphics. It fills and outlines a
        ''' rectangle one unit smaller than the control, so the right and bottom borders stay inside
        ''' it. For each corner to round, it covers an 8 by 8 unit square with white and draws a
        ''' 16-unit quarter pie and arc in the key color, matching the key field's corner radius.
        ''' </summary>
        Public Overrides Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            Dim myklingeltasten_color As System.Drawing.Brush
            ' Dark gray marks a key whose dialog was opened, and light gray is used for every
            ' other key.
            If isclicked = True Then
                myklingeltasten_color = Brushes.DarkGray
            Else
                myklingeltasten_color = Brushes.LightGray
            End If

            Select Case mytastenlayout 'Layout Apllikation oder TKASI-Aufsteckmodul
                Case 0 'einzeln in Ecken verteilt
                    Canvas.Clear(Color.White)
                    Canvas.FillRectangle(myklingeltasten_color, 0, 0, mywindow.ScaleFactor * 29, mywindow.ScaleFactor * 29)
                    Canvas.DrawRectangle(Pens.Black, 0, 0, mywindow.ScaleFactor * 29, mywindow.ScaleFactor * 29)

                    ' Position chooses the one rounded corner: 0 bottom-right, 1 top-right, 2
                    ' top-left, 3 bottom-left. This matches the quadrant where draw_tkasi places
                    ' the key.
                    Select Case position
                        Case 0
                            Canvas.FillRectangle(Brushes.White, mywindow.ScaleFactor * 22, mywindow.ScaleFactor * 22, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 0, 90)
                            Canvas.DrawArc(Pens.Black, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 0, 90)

                        Case 1
                            Canvas.FillRectangle(Brushes.White, mywindow.ScaleFactor * 22, 0, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, mywindow.ScaleFactor * 13, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 270, 90)
                            Canvas.DrawArc(Pens.Black, mywindow.ScaleFactor * 13, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 270, 90)

                        Case 2
                            Canvas.FillRectangle(Brushes.White, 0, 0, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, 0, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 180, 90)
                            Canvas.DrawArc(Pens.Black, 0, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 180, 90)

                        Case 3
                            Canvas.FillRectangle(Brushes.White, 0, mywindow.ScaleFactor * 22, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, 0, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 90, 90)
                            Canvas.DrawArc(Pens.Black, 0, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 90, 90)
                    End Select

                Case 1 'kombinierte Tasten oben rechts / oben links
                    Canvas.Clear(Color.White)
                    Canvas.FillRectangle(myklingeltasten_color, 0, 0, mywindow.ScaleFactor * 29, mywindow.ScaleFactor * 61)
                    Canvas.DrawRectangle(Pens.Black, 0, 0, mywindow.ScaleFactor * 29, mywindow.ScaleFactor * 61)

                    ' Position 0 rounds both right-hand corners, and positions 1 and 2 round both
                    ' left-hand corners. This way a tall key follows the field's edge on whichever
                    ' side it sits.
                    Select Case position
                        Case 0
                            Canvas.FillRectangle(Brushes.White, mywindow.ScaleFactor * 22, mywindow.ScaleFactor * 54, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 0, 90)
                            Canvas.DrawArc(Pens.Black, mywindow.ScaleFactor * 13, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 0, 90)
                            Canvas.FillRectangle(Brushes.White, mywindow.ScaleFactor * 22, 0, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, mywindow.ScaleFactor * 13, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 270, 90)
                            Canvas.DrawArc(Pens.Black, mywindow.ScaleFactor * 13, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 270, 90)

                        Case 1, 2
                            Canvas.FillRectangle(Brushes.White, 0, 0, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, 0, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 180, 90)
                            Canvas.DrawArc(Pens.Black, 0, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 180, 90)
                            Canvas.FillRectangle(Brushes.White, 0, mywindow.ScaleFactor * 54, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, 0, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 90, 90)
                            Canvas.DrawArc(Pens.Black, 0, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 90, 90)
                    End Select

                Case 2 'Links Oben / Links Unten
                    Canvas.Clear(Color.White)
                    Canvas.FillRectangle(myklingeltasten_color, 0, 0, mywindow.ScaleFactor * 64, mywindow.ScaleFactor * 61)
                    Canvas.DrawRectangle(Pens.Black, 0, 0, mywindow.ScaleFactor * 64, mywindow.ScaleFactor * 61)
                    ' Only position 0 is handled, rounding all four corners, and draw_tkasi uses
                    ' this shape only for the single full-size key.
                    Select Case position
                        Case 0
                            Canvas.FillRectangle(Brushes.White, mywindow.ScaleFactor * 57, mywindow.ScaleFactor * 54, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, mywindow.ScaleFactor * 48, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 0, 90)
                            Canvas.DrawArc(Pens.Black, mywindow.ScaleFactor * 48, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 0, 90)
                            Canvas.FillRectangle(Brushes.White, mywindow.ScaleFactor * 57, 0, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, mywindow.ScaleFactor * 48, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 270, 90)
                            Canvas.DrawArc(Pens.Black, mywindow.ScaleFactor * 48, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 270, 90)
                            Canvas.FillRectangle(Brushes.White, 0, 0, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, 0, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 180, 90)
                            Canvas.DrawArc(Pens.Black, 0, 0, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 180, 90)
                            Canvas.FillRectangle(Brushes.White, 0, mywindow.ScaleFactor * 54, mywindow.ScaleFactor * 8, mywindow.ScaleFactor * 8)
                            Canvas.FillPie(myklingeltasten_color, 0, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 90, 90)
                            Canvas.DrawArc(Pens.Black, 0, mywindow.ScaleFactor * 45, mywindow.ScaleFactor * 16, mywindow.ScaleFactor * 16, 90, 90)

                    End Select
            End Select
        End Sub

    End Class

End Class
