''' <summary>
''' Configuration dialog for a BelsavexDevice, built on dialog_e60. On load it fills its controls
''' from the owner's two byte stores, o_stoarage and o_stoarage2, and each change handler writes the
''' control's value back to the same byte or bit it was read from. The video settings are filled
''' only when the device's videokonfiguration is set, and the five video-related tabs are removed
''' unless both that flag and My.Settings.erwtkisv are true. On those tabs the count combos show and
''' bind up to 16 data-field controls (four for call diversion), each given its own 44-byte block of
''' o_stoarage2. draw_is paints a scaled outline of the unit onto Panel1 and, on its first call
''' only, creates four istaste buttons in a 2×2 grid.
''' </summary>
Public Class dialog_belsavex_is
    Inherits CymeLin.dialog_e60

    ''' <summary>
    ''' Typed view of myowner, used for the videokonfiguration checks in the load handler and in
    ''' cb_etagen_CheckedChanged.
    ''' </summary>
    Dim mytkis As CymeLin.BelsavexDevice

    ''' <summary>
    ''' Prepares the boxes and mytkis, runs the base load, then overrides what it needs to. It then
    ''' reads general and video settings from the stores, removes tabs the configuration does not
    ''' use, and shows the volume sliders and their labels.
    ''' </summary>
    Protected Overrides Sub dialog_e60_Load(ByVal sender As Object, ByVal e As System.EventArgs, Optional ByVal frombase As Boolean = True) Handles Me.Load

        ' These run before the base load, so set_belsavex(False) is already in effect when the base
        ' class load works with these boxes.
        cbox_asruf.set_belsavex(False)
        cbox_as2ruf.set_belsavex(False)
        cbox_ertruf.set_belsavex(False)
        cbox_intruf.set_belsavex(False)
        cbox_subrufton1.set_belsavex(False)
        cbox_subrufton2.set_belsavex(False)
        cbox_subrufton3.set_belsavex(False)
        cbox_subrufton4.set_belsavex(False)

        ' CType throws if myowner is not a BelsavexDevice. mytkis is set before the base load because
        ' handlers in this class, such as cb_etagen_CheckedChanged, read it.
        mytkis = CType(myowner, BelsavexDevice)

        ' Everything after this call overrides or adds to what the base load set up, for example
        ' hiding cb_wechselsprechen and cb_sprechzeit and making cb_betriebsled visible.
        MyBase.dialog_e60_Load(sender, e, False)
        'soll nicht zugänglich werden


        cb_wechselsprechen.Visible = False
        'nur beim vk

        cb_sprechzeit.Visible = False
		 'als is tabu


        cb_absender.Checked = myowner.o_stoarage.get_bit(0, 15, 5)
        ' Byte 15 of o_stoarage holds flags: bit 5 for cb_absender and bit 1 for cb_betriebsled.
        ' The CheckedChanged handlers below write the same bits, and assigning Checked here raises
        ' them only when the value actually changes.
        cb_betriebsled.Checked = myowner.o_stoarage.get_bit(0, 15, 1)
        cb_betriebsled.Visible = True 'verwaltung über betriebsled

        'im cbox_auswahl, die als2 entfernen,e6 klappts

        cbox_as2ruf.Items.RemoveAt(16)

        ' The video block reads only from o_stoarage2. Setting SelectedIndex or Checked here
        ' raises the matching handlers, which write the same values back while resistent is True.
        If mytkis.videokonfiguration Then
            ' resistent stays True for every read and implied write-back in this block and is set
            ' back to False once all video controls are filled.
            myowner.o_stoarage2.resistent = True


            ' Each set_string call takes a text id and an English fallback. Labels that share an
            ' id (887, 1162 to 1164, 14) show the same text on every tab.
            GroupBox_videoeffekte.Text = set_string(1150, "Video settings")

            l_farbton.Text = set_string(1151, "Colour")
            l_helligkeit.Text = set_string(1152, "Brightness")
            l_kontrast.Text = set_string(1153, "Contrast")
            l_bildverzoegerung.Text = set_string(1154, "Picture Memory Timeout")
            l_bildabschalt.Text = set_string(1155, "Switch Off Time")
            l_sprache.Text = set_string(42, "Language")


            l_grenz_video_as.Text = set_string(234, "Limit-Video-AS:")


            groupbox_einbaurichtung.Text = set_string(1156, "Mounting Direction")
            rb_einbau_horizontal.Text = set_string(1157, "Horizontal")
            rb_einbau_vertikal.Text = set_string(1158, "Vertical")
            cb_bildmemo.Text = set_string(1159, "Picture Memo")
            cb_menu_tueroffnung.Text = set_string(1160, "Enable automatic door release")
            cb_menu_etagentueroeffnung.Text = set_string(1161, "Enable automatic floordoor release")

            l_anzahl_v.Text = set_string(887, "Count:")
            l_anzahl_i.Text = set_string(887, "Count:")
            l_anzahl_s.Text = set_string(887, "Count:")
            l_anzahl_r.Text = set_string(887, "Count:")

            l_zeile1_v.Text = set_string(1162, "Line 1:")
            l_zeile2_v.Text = set_string(1163, "Line 2:")
            l_zeile3_v.Text = set_string(1164, "Line 3:")
            l_zeile1_s.Text = set_string(1162, "Line 1:")
            l_zeile2_s.Text = set_string(1163, "Line 2:")
            l_zeile3_s.Text = set_string(1164, "Line 3:")
            l_zeile1_i.Text = set_string(1162, "Line 1:")
            l_zeile2_i.Text = set_string(1163, "Line 2:")
            l_zeile3_i.Text = set_string(1164, "Line 3:")
            l_zeile1_r.Text = set_string(1162, "Line 1:")
            l_zeile2_r.Text = set_string(1163, "Line 2:")
            l_zeile3_r.Text = set_string(1164, "Line 3:")

            l_as_adresse.Text = set_string(162, "AS Adress:")
            l_typ.Text = set_string(896, "Type:")
            l_seriennummer.Text = set_string(14, "Serial Number:")
            l_seriennummer_r.Text = set_string(14, "Serial Number:")
            l_steuerfunktion_s.Text = set_string(385, "Control Function:")


            ' Each stored byte is capped before it becomes an index. For example, a stored
            ' language byte of 20 selects index 12, and a video count of 30 selects 16. The count
            ' combos then raise their handlers, which show and bind the data fields.
            cbox_sprache.SelectedIndex = Math.Min(myowner.o_stoarage2.get_byte(0, 9), 12)
            cbox_video_anzahl.SelectedIndex = Math.Min(myowner.o_stoarage2.get_byte(0, 16), 16)
            cbox_internruf_anzahl.SelectedIndex = Math.Min(myowner.o_stoarage2.get_byte(0, 17), 16)
            cbox_steuerung_anzahl.SelectedIndex = Math.Min(myowner.o_stoarage2.get_byte(0, 18), 16)
            cbox_rufumleitung_anzahl.SelectedIndex = Math.Min(myowner.o_stoarage2.get_byte(0, 19), 4)

            ' Bit 0 of byte 5 set means horizontal and clear means vertical. The two radio buttons
            ' are set to opposite values, so exactly one of them ends up checked.
            rb_einbau_vertikal.Checked = Not myowner.o_stoarage2.get_bit(0, 5, 0)
            rb_einbau_horizontal.Checked = myowner.o_stoarage2.get_bit(0, 5, 0)

            cbox_bildverzoegerung.SelectedIndex = Math.Min(myowner.o_stoarage2.get_byte(0, 6), 5)
            cbox_bildabschalt.SelectedIndex = Math.Min(myowner.o_stoarage2.get_byte(0, 8), 5)

            ' Colour, brightness and contrast are capped at 16. Assigning TrackBar.Value from code
            ' does not raise Scroll, so these lines do not write back.
            TrackBar_Farbton.Value = Math.Min(myowner.o_stoarage2.get_byte(0, 2), 16)
            TrackBar_Helligkeit.Value = Math.Min(myowner.o_stoarage2.get_byte(0, 3), 16)
            TrackBar_Kontrast.Value = Math.Min(myowner.o_stoarage2.get_byte(0, 4), 16)

            ' Bit 0 of byte 7 drives picture memo. Byte 11 holds the two door-release menu flags:
            ' bit 7 for the floor door and bit 6 for the door.
            cb_bildmemo.Checked = myowner.o_stoarage2.get_bit(0, 7, 0)
            cb_menu_etagentueroeffnung.Checked = myowner.o_stoarage2.get_bit(0, 11, 7)
            cb_menu_tueroffnung.Checked = myowner.o_stoarage2.get_bit(0, 11, 6)

            myowner.o_stoarage2.resistent = False
        End If


        ' The tabs are removed when either flag is off. With videokonfiguration on but erwtkisv
        ' off, the video values above are still loaded, but their tabs are gone.
        If (Not mytkis.videokonfiguration Or Not My.Settings.erwtkisv) Then
            TabControl1.TabPages.Remove(Tab_VideoAllgemein)
            TabControl1.TabPages.Remove(Tab_Videostationen)
            TabControl1.TabPages.Remove(Tab_Internrufe)
            TabControl1.TabPages.Remove(Tab_Steuerfunktionen)
            TabControl1.TabPages.Remove(Tab_Rufumleitungen)
        End If


        Dim s_mode As Char

        ' Status is captured before the general reads and written back afterwards, so it ends
        ' unchanged whatever the getters do to it. resistent is also True for the whole span.
        s_mode = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        'lade allgemeine Einstellungen
        TrackBar_rufton.Value = Math.Min(myowner.o_stoarage.get_byte(0, 20), 7)
        TrackBar_gespraech.Value = Math.Min(myowner.o_stoarage.get_byte(0, 21), 7)
        TrackBar_wiedergabe.Value = Math.Min(myowner.o_stoarage.get_byte(0, 24), 7)

        ' The sync checkbox is labelled, loaded from bit 0 of byte 19 and shown only for firmware
        ' 516 or later. For older firmware its visibility is left as it was.
        If myowner.fw_version >= 516 Then
            cb_syncLaeutewerk.Text = set_string(1321, "Syncronisierung mit TKLW")
            cb_syncLaeutewerk.Checked = myowner.o_stoarage.get_bit(0, 19, 0)
            cb_syncLaeutewerk.Visible = True
        End If

        myowner.o_stoarage.Status = s_mode
        myowner.o_stoarage.resistent = False
        'lädt regler etc.


        form_main.UpdateTree(False)


        ' The base dialog's visibility choices are overridden so that the three volume sliders,
        ' their labels and the minus/plus markers always appear here.
        label_gespraech.Visible = True
        TrackBar_gespraech.Visible = True
        label_rufton.Visible = True
        TrackBar_rufton.Visible = True
        label_wiedergabe.Visible = True
        TrackBar_wiedergabe.Visible = True

        l_minus_gespraech.Visible = True
        l_minus_wiedergabe.Visible = True
        l_plus_gespraech.Visible = True
        l_plus_wiedergabe.Visible = True

    End Sub
    ''' <summary>
    ''' Draws the unit on Panel1 in units of PenScale: a rounded body, a display with a dot grid,
    ''' and a black panel for typ 2. It uses a Graphics created from Panel1 that is disposed before
    ''' the buttons are created.
    ''' </summary>
    Protected Overrides Sub draw_is()
        Panel1.Width = 300
        Panel1.Height = 500

        Dim g As System.Drawing.Graphics = Panel1.CreateGraphics()

        ' typ 1 gives dif = 0 and typ 2 gives dif = 70. The body height and everything from the
        ' display down move by dif scaled units.
        Dim dif As Int16 = (myowner.typ - 1) * 70 'falls IS2 verwendet wird


        Dim r_arcwidth As Int16
        r_arcwidth = 0 ' wird später festgelegt


        g.Clear(BackColor)


        ' The corner diameter is 30 units. With PenScale 2, r_arcwidth is 60 and the body is 160
        ' wide by 300 tall for typ 1, or 440 tall for typ 2.
        r_arcwidth = PenScale * 30


        ' Four quarter pies make the corners. The two overlapping rectangles below, each inset by
        ' half the diameter on one axis, fill the rest, so together they paint one white rounded
        ' rectangle.
        g.FillPie(Brushes.White, 0, 0, r_arcwidth, r_arcwidth, 180, 90)
        g.FillPie(Brushes.White, PenScale * 80 - r_arcwidth, 0, r_arcwidth, r_arcwidth, 270, 90)
        g.FillPie(Brushes.White, 0, PenScale * (150 + dif) - r_arcwidth, r_arcwidth, r_arcwidth, 90, 90)
        g.FillPie(Brushes.White, PenScale * 80 - r_arcwidth, PenScale * (150 + dif) - r_arcwidth, r_arcwidth, r_arcwidth, 0, 90)
        g.FillRectangle(Brushes.White, r_arcwidth \ 2, 0, PenScale * 80 - r_arcwidth, PenScale * (150 + dif))
        g.FillRectangle(Brushes.White, 0, r_arcwidth \ 2, PenScale * 80, PenScale * (150 + dif) - r_arcwidth)

        'schwarzer Rand
        g.DrawArc(Pens.Black, 0, 0, r_arcwidth, r_arcwidth, 180, 90)
        ' The black outline repeats the same four corner arcs. The four lines below join them,
        ' each shortened by half the diameter at both ends.
        g.DrawArc(Pens.Black, PenScale * 80 - r_arcwidth, 0, r_arcwidth, r_arcwidth, 270, 90)
        g.DrawArc(Pens.Black, 0, PenScale * (150 + dif) - r_arcwidth, r_arcwidth, r_arcwidth, 90, 90)
        g.DrawArc(Pens.Black, PenScale * 80 - r_arcwidth, PenScale * (150 + dif) - r_arcwidth, r_arcwidth, r_arcwidth, 0, 90)

        'rand der seiten
        g.DrawLine(Pens.Black, r_arcwidth \ 2, 0, PenScale * 80 - r_arcwidth \ 2, 0)
        g.DrawLine(Pens.Black, 0, r_arcwidth \ 2, 0, PenScale * (150 + dif) - r_arcwidth \ 2)
        g.DrawLine(Pens.Black, r_arcwidth \ 2, PenScale * (150 + dif), PenScale * 80 - r_arcwidth \ 2, PenScale * (150 + dif))
        g.DrawLine(Pens.Black, PenScale * 80, r_arcwidth \ 2, PenScale * 80, PenScale * (150 + dif) - r_arcwidth \ 2)


        ' The display uses a smaller 16-unit corner diameter inside the box from 8 to 72 on x,
        ' with y shifted by dif.
        r_arcwidth = PenScale * 16

        'Display
        g.DrawArc(Pens.Black, PenScale * 8, PenScale * (8 + dif), r_arcwidth, r_arcwidth, 180, 90)
        g.DrawArc(Pens.Black, PenScale * 72 - r_arcwidth, PenScale * (8 + dif), r_arcwidth, r_arcwidth, 270, 90)
        g.DrawArc(Pens.Black, PenScale * 8, PenScale * (72 + dif) - r_arcwidth, r_arcwidth, r_arcwidth, 90, 90)
        g.DrawArc(Pens.Black, PenScale * 72 - r_arcwidth, PenScale * (72 + dif) - r_arcwidth, r_arcwidth, r_arcwidth, 0, 90)

        g.DrawLine(Pens.Black, PenScale * 8 + r_arcwidth \ 2, PenScale * (8 + dif), PenScale * 72 - r_arcwidth \ 2, PenScale * (8 + dif)) 'kleiner
        g.DrawLine(Pens.Black, PenScale * 8, PenScale * (8 + dif) + r_arcwidth \ 2, PenScale * 8, PenScale * (72 + dif) - r_arcwidth \ 2) 'kleiner
        g.DrawLine(Pens.Black, PenScale * 8 + r_arcwidth \ 2, PenScale * (72 + dif), PenScale * 72 - r_arcwidth \ 2, PenScale * (72 + dif)) 'kleiner
        g.DrawLine(Pens.Black, PenScale * 72, PenScale * (8 + dif) + r_arcwidth \ 2, PenScale * 72, PenScale * (72 + dif) - r_arcwidth \ 2) 'kleiner

        ' Two vertical lines at x 38 and 42 divide the display into halves.
        g.DrawLine(Pens.Black, PenScale * 38, PenScale * (dif + 8), PenScale * 38, PenScale * (dif + 72))
        g.DrawLine(Pens.Black, PenScale * 42, PenScale * (dif + 8), PenScale * 42, PenScale * (dif + 72))

        ' A 20×20 dot grid with 2-unit dots at a 3-unit pitch, starting at 11. Column 9 would sit
        ' at x 38 and column 10 at x 41, over the divider lines, so they are skipped.
        For i As Integer = 0 To 19
            ' Setting i to 11 inside the loop is how columns 9 and 10 are skipped. The Next that
            ' follows then continues with 12.
            If i = 9 Then
                i = 11
            End If
            For j As Integer = 0 To 19
                ' In the outer columns 0 and 19, row 0 is skipped by starting j at 1. This leaves
                ' the grid corners empty to match the rounded display.
                If i = 0 And j = 0 Then
                    j = 1
                End If
                If i = 19 And j = 0 Then
                    j = 1
                End If
                g.FillRectangle(Brushes.Black, PenScale * 11 + PenScale * i * 3, PenScale * 11 + PenScale * j * 3 + PenScale * dif, PenScale * 2, PenScale * 2)
                ' After row 18 in the outer columns, j is set to 20 and Next moves it past 19, so
                ' row 19 is also skipped there.
                If i = 0 And j = 18 Then
                    j = 20
                End If
                If i = 19 And j = 18 Then
                    j = 20
                End If
            Next
        Next


        ' For typ 2 only, a black rounded panel with a white inner rectangle is drawn at the
        ' unshifted top position, 8 to 72. This is the space that dif makes above the display.
        If (myowner.typ = 2) Then
            g.FillPie(Brushes.Black, PenScale * 8, PenScale * 8, r_arcwidth, r_arcwidth, 180, 90)
            g.FillPie(Brushes.Black, PenScale * 72 - r_arcwidth, PenScale * 8, r_arcwidth, r_arcwidth, 270, 90)
            g.FillPie(Brushes.Black, PenScale * 8, PenScale * 72 - r_arcwidth, r_arcwidth, r_arcwidth, 90, 90)
            g.FillPie(Brushes.Black, PenScale * 72 - r_arcwidth, PenScale * 72 - r_arcwidth, r_arcwidth, r_arcwidth, 0, 90)

            g.FillRectangle(Brushes.Black, PenScale * 8, PenScale * 8 + r_arcwidth \ 2, PenScale * 64, PenScale * 64 - r_arcwidth)
            g.FillRectangle(Brushes.Black, PenScale * 8 + r_arcwidth \ 2, PenScale * 8, PenScale * 64 - r_arcwidth, PenScale * 64)

            g.FillRectangle(Brushes.White, PenScale * 20, PenScale * 14, PenScale * 40, PenScale * 52)
        End If
        ' The Graphics is disposed before the buttons are created, and no drawing happens after
        ' this point.
        g.Dispose()


        'fügt Tasten hinzu
        'im erstaufruf zu e60tasten hinzufügen. Dann id vergeben

        If e60tasten.Count = 0 Then


            ' Buttons are created only when e60tasten is empty, so repeated draws do not add
            ' duplicates. The loop runs for i = 0 and i = 2, one row each.
            For i As Integer = 0 To 2 Step 2

                ' For i = 0 the row is named 1 and sits at y = 80 + dif; for i = 2 it is named 2
                ' and sits 32 units lower. The positions i and i + 1 give 0 to 3, which drawme
                ' uses to pick the corner to round.
                Dim tempe60taste1 As New istaste((i / 2 + 1) & set_string(317, ". Taste links"), PenScale * 8, PenScale * (80 + dif) + i / 2 * PenScale * 32, PenScale, 0, i, Me)
                Dim tempe60taste2 As New istaste((i / 2 + 1) & set_string(318, ". Taste rechts"), CShort(PenScale * 43), CShort(PenScale * (80 + dif) + i / 2 * PenScale * 32), CShort(PenScale), 0, i + 1, Me)

                e60tasten.Add(tempe60taste1)
                e60tasten.Add(tempe60taste2)


            Next
        End If


    End Sub
    ''' <summary>
    ''' Each volume slider writes its value to the same o_stoarage byte the load handler read it
    ''' from: 20, 21 and 24.
    ''' </summary>
    Private Sub TrackBar_rufton_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_rufton.Scroll
        myowner.o_stoarage.set_byte(0, 20, TrackBar_rufton.Value, True)
    End Sub
    Private Sub TrackBar_gespraech_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_gespraech.Scroll
        myowner.o_stoarage.set_byte(0, 21, TrackBar_gespraech.Value, True)
    End Sub
    Private Sub TrackBar_wiedergabe_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_wiedergabe.Scroll
        myowner.o_stoarage.set_byte(0, 24, TrackBar_wiedergabe.Value, True)
    End Sub

    ''' <summary>
    ''' Writes the selected index in binary, as 4 bits, into byte 12 at bit position 7 through
    ''' set_bits.
    ''' </summary>
    Protected Overrides Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged

        myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Fills the model list for the current typ. typ 1 gets the first list and every other typ gets
    ''' the second. Both lists have 23 entries in matching order.
    ''' </summary>
    Protected Overrides Sub init_cbox_is()

        cbox_is_auswahl.Items.Clear()
        If myowner.typ = 1 Then

            'Aufbau Abhängig von typ
            cbox_is_auswahl.Items.Add("TKISASM514W")
            cbox_is_auswahl.Items.Add("TKISASM514WW")
            cbox_is_auswahl.Items.Add("TKISACM514W")
            cbox_is_auswahl.Items.Add("TKISACM514WW")
            cbox_is_auswahl.Items.Add("TKISACM514AL")
            cbox_is_auswahl.Items.Add("TKISACM514SW")

            cbox_is_auswahl.Items.Add("TKISCDM514W")
            cbox_is_auswahl.Items.Add("TKISCDM514WW")
            cbox_is_auswahl.Items.Add("TKISCDM514BL")
            cbox_is_auswahl.Items.Add("TKISCDM514BR")
            cbox_is_auswahl.Items.Add("TKISCDM514GR")
            cbox_is_auswahl.Items.Add("TKISCDM514LG")
            cbox_is_auswahl.Items.Add("TKISCDM514RT")
            cbox_is_auswahl.Items.Add("TKISCDM514SW")
            cbox_is_auswahl.Items.Add("TKISCDM514GB")
            cbox_is_auswahl.Items.Add("TKISCDM514PT")

            cbox_is_auswahl.Items.Add("TKISLS914W")
            cbox_is_auswahl.Items.Add("TKISLS914WW")
            cbox_is_auswahl.Items.Add("TKISLS914LG")
            cbox_is_auswahl.Items.Add("TKISLS914SW")


            cbox_is_auswahl.Items.Add("TKISAL2914")
            cbox_is_auswahl.Items.Add("TKISES2914")
            cbox_is_auswahl.Items.Add("TKISAL2914AN")

        Else
            cbox_is_auswahl.Items.Add("TKISVASM514W")
            cbox_is_auswahl.Items.Add("TKISVASM514WW")
            cbox_is_auswahl.Items.Add("TKISVACM514W")
            cbox_is_auswahl.Items.Add("TKISVACM514WW")
            cbox_is_auswahl.Items.Add("TKISVACM514AL")
            cbox_is_auswahl.Items.Add("TKISVACM514SW")

            cbox_is_auswahl.Items.Add("TKISVCDM514W")
            cbox_is_auswahl.Items.Add("TKISVCDM514WW")
            cbox_is_auswahl.Items.Add("TKISVCDM514BL")
            cbox_is_auswahl.Items.Add("TKISVCDM514BR")
            cbox_is_auswahl.Items.Add("TKISVCDM514GR")
            cbox_is_auswahl.Items.Add("TKISVCDM514LG")
            cbox_is_auswahl.Items.Add("TKISVCDM514RT")
            cbox_is_auswahl.Items.Add("TKISVCDM514SW")
            cbox_is_auswahl.Items.Add("TKISVCDM514GB")
            cbox_is_auswahl.Items.Add("TKISVCDM514PT")

            cbox_is_auswahl.Items.Add("TKISVLS914W")
            cbox_is_auswahl.Items.Add("TKISVLS914WW")
            cbox_is_auswahl.Items.Add("TKISVLS914LG")
            cbox_is_auswahl.Items.Add("TKISVLS914SW")
            cbox_is_auswahl.Items.Add("TKISVAL2914")
            cbox_is_auswahl.Items.Add("TKISVES2914")
            cbox_is_auswahl.Items.Add("TKISVAL2914AN")


        End If
    End Sub

    ''' <summary>
    ''' Writes bit 5 of byte 15, the same bit cb_absender is loaded from.
    ''' </summary>
    Private Sub cb_absender_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_absender.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 5, cb_absender.Checked)
    End Sub

    ''' <summary>
    ''' Writes bit 1 of byte 15, the same bit cb_betriebsled is loaded from.
    ''' </summary>
    Private Sub cb_betriebsled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_betriebsled.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 1, cb_betriebsled.Checked)

    End Sub

    ''' <summary>
    ''' The video sliders and combos write to the o_stoarage2 bytes they were loaded from: 2, 3, 4,
    ''' 6, 8 and 9.
    ''' </summary>
    Private Sub TrackBar_Farbton_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Farbton.Scroll
        myowner.o_stoarage2.set_byte(0, 2, TrackBar_Farbton.Value, True)
    End Sub

    Private Sub TrackBar_Helligkeit_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Helligkeit.Scroll
        myowner.o_stoarage2.set_byte(0, 3, TrackBar_Helligkeit.Value, True)
    End Sub

    Private Sub TrackBar_Kontrast_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Kontrast.Scroll
        myowner.o_stoarage2.set_byte(0, 4, TrackBar_Kontrast.Value, True)
    End Sub

    Private Sub cbox_bildverzoegerung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_bildverzoegerung.SelectedIndexChanged
        myowner.o_stoarage2.set_byte(0, 6, cbox_bildverzoegerung.SelectedIndex, True)
    End Sub

    Private Sub cbox_bildabschalt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_bildabschalt.SelectedIndexChanged
        myowner.o_stoarage2.set_byte(0, 8, cbox_bildabschalt.SelectedIndex, True)
    End Sub

    Private Sub cbox_sprache_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprache.SelectedIndexChanged
        myowner.o_stoarage2.set_byte(0, 9, cbox_sprache.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' This selection goes to byte 2 of o_stoarage, which is a different store from the byte 2 in
    ''' o_stoarage2 that TrackBar_Farbton uses.
    ''' </summary>
    Private Sub cbox_grenz_vas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_grenz_vas.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 2, cbox_grenz_vas.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so switching orientation runs it twice, once as one unchecks and
    ''' once as the other checks. Both runs write the same value, computed from rb_einbau_vertikal.
    ''' </summary>
    Private Sub rb_einbau_horizontal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_einbau_horizontal.CheckedChanged, rb_einbau_vertikal.CheckedChanged
        myowner.o_stoarage2.set_bit(0, 5, 0, Not rb_einbau_vertikal.Checked)
    End Sub

    ''' <summary>
    ''' Writes bit 0 of byte 7 in o_stoarage2, the same bit cb_bildmemo is loaded from.
    ''' </summary>
    Private Sub cb_bildmemo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_bildmemo.CheckedChanged
        myowner.o_stoarage2.set_bit(0, 7, 0, cb_bildmemo.Checked)
    End Sub

    ''' <summary>
    ''' Byte 11 bit 6 holds the door-release menu flag and bit 7 the floor-door flag, matching the
    ''' load.
    ''' </summary>
    Private Sub cb_menu_tueroffnung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_menu_tueroffnung.CheckedChanged
        myowner.o_stoarage2.set_bit(0, 11, 6, cb_menu_tueroffnung.Checked)
    End Sub

    Private Sub cb_menu_etagentueroeffnung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_menu_etagentueroeffnung.CheckedChanged
        myowner.o_stoarage2.set_bit(0, 11, 7, cb_menu_etagentueroeffnung.Checked)
    End Sub

    ''' <summary>
    ''' Shows the first SelectedIndex video fields, marks which ones call set_einzeilig, and binds
    ''' all 16 to o_stoarage2, visible or not. It then stores the count in byte 16.
    ''' </summary>
    Private Sub cbox_video_anzahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_video_anzahl.SelectedIndexChanged
        Dim templatzhalter As Int16

        For templatzhalter = 1 To 16 'Um alle Kontrollelemente vom Typ 'Video_Data_feld' zu erreichen.


            ' Every control from data_video_1 to data_video_16 must exist on the tab. A missing
            ' name makes Controls.Item return Nothing, and the property access below throws.
            Dim tempDataField As TKISV_Video_data_field = Tab_Videostationen.Controls.Item("data_video_" & templatzhalter)

            ' Field n is shown when n ≤ SelectedIndex. For example, index 3 shows fields 1 to 3,
            ' and index 0 hides all of them.
            If cbox_video_anzahl.SelectedIndex >= templatzhalter Then
                tempDataField.Visible = True
            Else
                tempDataField.Visible = False
            End If
            ' Fields 5 to 16 always call set_einzeilig. Field 4 calls it only when more than four
            ' fields are selected, so index 4 leaves field 4 reset, while index 5 switches it.
            If templatzhalter > 4 Or (templatzhalter = 4 And cbox_video_anzahl.SelectedIndex > 4) Then
                tempDataField.set_einzeilig()
            Else
                tempDataField.reset_einzeilig()
            End If

            ' Field n gets offset 40 + (n − 1) × 44: 40 for field 1 and 700 for field 16. The
            ' block ends at 744, where the call fields begin.
            tempDataField.Bind(myowner.o_stoarage2, 40 + (templatzhalter - 1) * 44)
        Next
        ' The count is stored after the fields are bound. Its byte, 16, is the one the load
        ' handler reads back and caps at 16.
        myowner.o_stoarage2.set_byte(0, 16, cbox_video_anzahl.SelectedIndex, True)

    End Sub

    ''' <summary>
    ''' Same show, mark and bind pattern as the video fields, for the internal-call fields. Their
    ''' count goes to byte 17.
    ''' </summary>
    Private Sub cbox_internruf_anzahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_internruf_anzahl.SelectedIndexChanged
        Dim templatzhalter As Int16

        For templatzhalter = 1 To 16


            Dim tempDataField As TKISV_Internruf_data_field = Tab_Internrufe.Controls.Item("TkisV_Internruf_data_field" & CStr(templatzhalter))

            If cbox_internruf_anzahl.SelectedIndex >= templatzhalter Then
                tempDataField.Visible = True
            Else
                tempDataField.Visible = False
            End If

            If templatzhalter > 4 Or (templatzhalter = 4 And cbox_internruf_anzahl.SelectedIndex > 4) Then
                tempDataField.set_einzeilig()
            Else
                tempDataField.reset_einzeilig()
            End If

            ' Offsets run from 744 to 1404 in 44-byte steps. The block ends at 1448, where the
            ' control-function fields start.
            tempDataField.init(myowner.o_stoarage2, 744 + (templatzhalter - 1) * 44)
        Next

        myowner.o_stoarage2.set_byte(0, 17, cbox_internruf_anzahl.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' Same pattern for the control-function fields. Their count goes to byte 18.
    ''' </summary>
    Private Sub cbox_steuerung_anzahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_steuerung_anzahl.SelectedIndexChanged
        Dim templatzhalter As Int16

        For templatzhalter = 1 To 16

            Dim tempDataField As TKISV_Steuerung_data_field = Tab_Steuerfunktionen.Controls.Item("TkisV_Steuerung_data_field" & (templatzhalter))

            If cbox_steuerung_anzahl.SelectedIndex >= templatzhalter Then
                tempDataField.Visible = True
            Else
                tempDataField.Visible = False
            End If

            If templatzhalter > 4 Or (templatzhalter = 4 And cbox_steuerung_anzahl.SelectedIndex > 4) Then
                tempDataField.set_einzeilig()
            Else
                tempDataField.reset_einzeilig()
            End If

            ' Offsets run from 1448 to 2108. The block ends at 2152, where the call-diversion
            ' fields start.
            tempDataField.init(myowner.o_stoarage2, 1448 + (templatzhalter - 1) * 44)
        Next

        myowner.o_stoarage2.set_byte(0, 18, cbox_steuerung_anzahl.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' Only four call-diversion fields exist. They are cast to TKISV_Internruf_data_field and never
    ''' call set_einzeilig or reset_einzeilig. Their count goes to byte 19.
    ''' </summary>
    Private Sub cbox_rufumleitung_anzahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_rufumleitung_anzahl.SelectedIndexChanged
        Dim templatzhalter As Int16

        For templatzhalter = 1 To 4

            Dim tempDataField As TKISV_Internruf_data_field = Tab_Rufumleitungen.Controls.Item("TkisV_Rufumleitung_data_field" & (templatzhalter))

            If cbox_rufumleitung_anzahl.SelectedIndex >= templatzhalter Then
                tempDataField.Visible = True
            Else
                tempDataField.Visible = False
            End If
            ' Offsets are 2152, 2196, 2240 and 2284.
            tempDataField.init(myowner.o_stoarage2, 2152 + (templatzhalter - 1) * 44)
        Next

        myowner.o_stoarage2.set_byte(0, 19, cbox_rufumleitung_anzahl.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' Writes bit 0 of byte 15 in o_stoarage. With video configured, it also ties the floor-door
    ''' release option to this checkbox.
    ''' </summary>
    Private Sub cb_etagen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_etagen.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 0, cb_etagen.Checked)

        If mytkis.videokonfiguration Then

            cb_menu_etagentueroeffnung.Enabled = cb_etagen.Checked
            ' Unchecking clears cb_menu_etagentueroeffnung, which raises its handler and clears
            ' bit 7 of byte 11 in o_stoarage2. It also sets byte 17 of o_stoarage to 0.
            If cb_etagen.Checked = False Then
                cb_menu_etagentueroeffnung.Checked = False
                myowner.o_stoarage.set_byte(0, 17, 0, True)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes bit 0 of byte 19, the same bit the load handler reads for firmware 516 or later.
    ''' </summary>
    Private Sub cb_syncLaeutewerk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_syncLaeutewerk.CheckedChanged
        myowner.o_stoarage.set_bit(0, 19, 0, cb_syncLaeutewerk.Checked)

    End Sub


    ''' <summary>
    ''' A 30-unit square button. position selects which one of its corners drawme rounds, so four
    ''' buttons in a 2×2 block form rounded outer corners.
    ''' </summary>
    Public Class istaste
        Inherits CymeLin.dialog_e60.e60taste

        ''' <summary>
        ''' Values 0 to 3 round the top-left, top-right, bottom-left and bottom-right corner in
        ''' drawme. Any other value draws a plain square.
        ''' </summary>
        Private position As Int16 ' links=0 rechts = 1 allgemein
        ''' <summary>
        ''' Created once in the constructor and used for every repaint; the PaintEventArgs Graphics
        ''' is not used.
        ''' </summary>
        Private g As System.Drawing.Graphics

        Public Sub New(ByVal s_name As String, ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_f As Int16, ByVal l_i_byte As Byte, ByVal l_position As Int16, ByVal l_mywindow As CymeLin.dialog_e60)

            MyBase.New(s_name, l_x, l_y, l_f, l_i_byte, l_mywindow)
            'setsize
            Me.Height = CInt(mywindow.PenScale * 30)
            Me.Width = CInt(mywindow.PenScale * 30)

            g = Me.CreateGraphics

            position = l_position

        End Sub

        ''' <summary>
        ''' Paints DarkGray while isclicked is set and LightGray otherwise, outlines the square,
        ''' then rounds one corner.
        ''' </summary>
        Public Overrides Sub drawme(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            'zeichnet die taste

            Dim br_b As Brush
            If Me.isclicked Then
                br_b = Brushes.DarkGray
            Else
                br_b = Brushes.LightGray
            End If

            g.Clear(Color.White)

            g.FillRectangle(br_b, 0, 0, mywindow.PenScale * 29, mywindow.PenScale * 29)


            g.DrawRectangle(Pens.Black, 0, 0, mywindow.PenScale * 29, mywindow.PenScale * 29)

            ' Each case whitens an 8-unit patch in its corner, then fills and outlines a quarter
            ' of a 16-unit circle over it. Only the curved edge remains, at offset 0 or 13 on each
            ' axis.
            Select Case position
                Case 0
                    g.FillRectangle(Brushes.White, 0, 0, mywindow.PenScale * 8, mywindow.PenScale * 8)
                    g.FillPie(br_b, 0, 0, mywindow.PenScale * 16, mywindow.PenScale * 16, 180, 90)
                    g.DrawArc(Pens.Black, 0, 0, mywindow.PenScale * 16, mywindow.PenScale * 16, 180, 90)

                Case 1
                    g.FillRectangle(Brushes.White, mywindow.PenScale * 22, 0, mywindow.PenScale * 8, mywindow.PenScale * 8)
                    g.FillPie(br_b, mywindow.PenScale * 13, 0, mywindow.PenScale * 16, mywindow.PenScale * 16, 270, 90)
                    g.DrawArc(Pens.Black, mywindow.PenScale * 13, 0, mywindow.PenScale * 16, mywindow.PenScale * 16, 270, 90)

                Case 2
                    g.FillRectangle(Brushes.White, 0, mywindow.PenScale * 22, mywindow.PenScale * 8, mywindow.PenScale * 8)
                    g.FillPie(br_b, 0, mywindow.PenScale * 13, mywindow.PenScale * 16, mywindow.PenScale * 16, 90, 90)
                    g.DrawArc(Pens.Black, 0, mywindow.PenScale * 13, mywindow.PenScale * 16, mywindow.PenScale * 16, 90, 90)

                Case 3
                    g.FillRectangle(Brushes.White, mywindow.PenScale * 22, mywindow.PenScale * 22, mywindow.PenScale * 8, mywindow.PenScale * 8)
                    g.FillPie(br_b, mywindow.PenScale * 13, mywindow.PenScale * 13, mywindow.PenScale * 16, mywindow.PenScale * 16, 0, 90)
                    g.DrawArc(Pens.Black, mywindow.PenScale * 13, mywindow.PenScale * 13, mywindow.PenScale * 16, mywindow.PenScale * 16, 0, 90)
            End Select


        End Sub
    End Class


End Class
