' Binds one device's settings (myowner) to the form's controls. On load, each control is filled
' from a bit field of myowner.o_stoarage. Each change handler writes the control's value back to
' the same field, using the same get_bits/set_bits argument tuple. draw_is paints a front-panel
' sketch on Panel1 and creates the e60taste key controls the first time it runs. Clicking a key
' shows a message or opens a dialog_e60_taste, unless form_main.tastendialog is already set. Load
' assigns every caption before touching storage, so the handlers that fire during load act on
' fully built controls.
Partial Public Class dialog_e60
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Captions come from set_string(id, fallback). Label_Typ is assigned twice, and the text from
    ''' id 896 is the one that remains. When frombase is False, a derived form skips the ring-tone
    ''' track bar, the Status restore and the removal of the extra tab pages.
    ''' </summary>
    Protected Overridable Sub dialog_e60_Load(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal frombase As Boolean = True) Handles MyBase.Load
        cb_absender.Text = set_string(127, "Bei Internrufen wird Absender SNR in Steuerfunktionen(mitgesendet)")
        cb_betriebsled.Text = set_string(1144, "blaue LED Betriebsanzeige")
        cb_etagen.Text = set_string(122, "Etagentüröffnerfunktion")
        cb_internruf.Text = set_string(125, "Automatische Gesprächsaufschaltung nach Internruf")
        cb_sprechrichtung.Text = set_string(123, "Sprechrichtungslenkung an Türstationen möglich")
        cb_sprechzeit.Text = set_string(126, "Spreichzeit unendlich / deaktiviert automatische Gesprächsabschaltung")
        cb_wechselsprechen.Text = set_string(124, "Wechselsprechen fest programmiert")
        cbox_as2ruf.Items(0) = set_string(117, "wie AS=0")
        label_gespraech.Text = set_string(864, "Gesprächslautstärke:")
        label_rufton.Text = set_string(863, "Ruftonlautstärke:")
        label_wiedergabe.Text = set_string(865, "Wiedergabelautstärke:")
        Label1.Text = set_string(111, "Bezeichnung:")
        Label_sub2.Text = set_string(114, "Subrufton 2")
        Label1_sub3.Text = set_string(115, "Subrufton 3")
        Label_sub4.Text = set_string(116, "Subrufton 4")
        Label13.Text = set_string(128, "Grenz-Rufton-AS")
        Label_asklein.Text = set_string(118, "AS <= Grenz-AS")
        Label_asgroß.Text = set_string(119, "AS > Grenz-AS")
        Label_internruf.Text = set_string(56, "Internruf")
        Label_etagenruf.Text = set_string(58, "Etagenruf")
        Label_Typ.Text = set_string(121, "Typ:")
        Label7.Text = set_string(120, "Parallele Seriennummer 1:")
        Label8.Text = set_string(110, "Bemerkung:")
        Label_sub1.Text = set_string(113, "Subrufton 1")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        Tab_Allgemein.Text = set_string(913, "General")
        Tab_VideoAllgemein.Text = set_string(1145, "General menu/ video parameter")
        Tab_Videostationen.Text = set_string(1146, "Video stations")
        Tab_Internrufe.Text = set_string(1147, " Intern calls")
        Tab_Steuerfunktionen.Text = set_string(1148, "Control functions")
        Tab_Rufumleitungen.Text = set_string(1149, "Redirecting/ call diversion")
        Label_Typ.Text = set_string(896, "Type:")

        Dim sz As Short
        Dim sz2 As Short
        ' Assigning SelectedIndex, Checked and Text below raises the Handles-bound change
        ' handlers, which write the loaded values straight back into o_stoarage. The Status read
        ' here is put back, and resistent cleared, only in the frombase branch.
        Dim bit_status As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        ' The lists must be filled before any SelectedIndex is assigned, otherwise the index has
        ' no item to select.
        cbox_asruf.init()
        cbox_as2ruf.init()
        ' This entry is appended after the items from init. The load code maps stored value 15 to
        ' index 13, and the as2ruf handler maps index 13 back to 15.
        cbox_as2ruf.Items.Add(set_string(316, "wie AS<=Grenz-AS"))
        cbox_intruf.init()
        cbox_ertruf.init()
        cbox_subrufton1.init()
        cbox_subrufton2.init()
        cbox_subrufton3.init()
        cbox_subrufton4.init()
        ' The field is 8 bits wide and may hold up to 255, but only 0 to 63 are listed. A stored
        ' 65 therefore fails the < 64 test and leaves the combo at its previous selection.
        cbox_grenzas.InitializeItems(0, 63)
        sz = Bin2Dec(myowner.o_stoarage.get_bits(0, 22, 7, 8))
        If sz < 64 Then
            cbox_grenzas.SelectedIndex = sz
        End If
        cbox_grenz_vas.InitializeItems(0, 63)
        ' Same rule as the Grenz-AS field, read from byte 2 instead of byte 22.
        sz2 = Bin2Dec(myowner.o_stoarage.get_bits(0, 2, 7, 8))
        If sz2 < 64 Then
            cbox_grenz_vas.SelectedIndex = sz2
        End If
        ' The door-opener menu checkbox is enabled from cb_etagen only here at load.
        cb_etagen.Checked = myowner.o_stoarage.get_bit(0, 15, 0)
        cb_menu_etagentueroeffnung.Enabled = cb_etagen.Checked

        cb_sprechrichtung.Checked = myowner.o_stoarage.get_bit(0, 15, 2)
        cb_wechselsprechen.Checked = myowner.o_stoarage.get_bit(0, 15, 3)
        ' In settings version 2 the checkbox is hidden, but it is still checked from storage
        ' above.
        If My.Settings.version = 2 Then
            cb_wechselsprechen.Visible = False
        End If
        cb_internruf.Checked = myowner.o_stoarage.get_bit(0, 15, 4)
        cb_sprechzeit.Checked = myowner.o_stoarage.get_bit(0, 23, 0)
        cb_absender.Checked = myowner.o_stoarage.get_bit(0, 23, 1)

        ' The talk-direction option is shown only while fixed half-duplex is on;
        ' cb_wechselsprechen_CheckedChanged keeps the same rule.
        cb_sprechrichtung.Visible = cb_wechselsprechen.Checked


        ' Each ring tone is a 4-bit field (0 to 15) whose value is used directly as the list
        ' index.
        cbox_asruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 7, 4))
        ' Stored 15 ("1111") selects index 13, the appended "like AS <= Grenz-AS" entry; values 0
        ' to 14 select the same index.
        sz = Bin2Dec(myowner.o_stoarage.get_bits(0, 12, 7, 4))
        If sz = 15 Then
            cbox_as2ruf.SelectedIndex = 13
        Else
            cbox_as2ruf.SelectedIndex = sz
        End If
        cbox_subrufton1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 32, 7, 4))
        cbox_subrufton2.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 33, 7, 4))
        cbox_subrufton3.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 34, 7, 4))
        cbox_subrufton4.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 35, 7, 4))

        ' The parallel serial number is a 20-bit field shown in decimal; sn_parallel_Leave writes
        ' it back.
        sn_parallel.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))

        ' draw_is also runs on every Panel1 paint.
        draw_is()
        ' Otherwise the combo is filled and the part of s_name before the first colon is selected,
        ' e.g. "TKISA514AW:x" selects "TKISA514AW". That selection raises
        ' cbox_is_auswahl_SelectedIndexChanged, which rewrites s_name and refreshes the tree. A
        ' prefix not in the list selects nothing.
        If myowner.s_name.StartsWith("ISW4100") Then
            cbox_is_auswahl.Visible = False
        Else
            init_cbox_is()
            cbox_is_auswahl.SelectedItem = myowner.s_name.Split(":")(0)
        End If

        If frombase Then
            TrackBar_rufton.Visible = True
            ' The track bar spans 0 to 3, matching the 2-bit ring-volume field at byte 20, bit 1.
            TrackBar_rufton.Maximum = 3

            label_rufton.Visible = True
            TrackBar_rufton.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 20, 1, 2))

            myowner.o_stoarage.Status = bit_status
            myowner.o_stoarage.resistent = False
            form_main.UpdateTree()
            ' In the base dialog only the general page stays visible among these six; the five
            ' pages below are removed.
            TabControl1.TabPages.Remove(Tab_VideoAllgemein)
            TabControl1.TabPages.Remove(Tab_Videostationen)
            TabControl1.TabPages.Remove(Tab_Internrufe)
            TabControl1.TabPages.Remove(Tab_Steuerfunktionen)
            TabControl1.TabPages.Remove(Tab_Rufumleitungen)

        End If

        ' Setting Text raises the TextChanged handlers, which copy the same values back and
        ' refresh the tree.
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' A null or empty software version shows the "not read" text and blanks the hardware line,
        ' whatever hw_version holds.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub
    ''' <summary>
    ''' Draws on a Graphics object from CreateGraphics, not on the paint event's, so it must be
    ''' disposed here. All sizes scale with PenScale. In version 2, st = PenScale * 8 is the
    ''' diameter of the rounded corners. Example with PenScale 2: st is 16, the corner pies sit at x
    ''' = 0 and x = 134 + 16 = 150, and the outer width is 166. In other versions st stays 0 and
    ''' only a plain white rectangle is filled. Either way, the black frame is drawn at offset (st,
    ''' st).
    ''' </summary>
    Protected Overridable Sub draw_is()
        Dim g As Graphics
        Dim st As Short = 0

        Panel1.Width = 300
        Panel1.Height = 500
        g = Panel1.CreateGraphics


        g.Clear(Me.BackColor)
        If My.Settings.version = 2 Then
            ' Four quarter pies fill the corners, and the two overlapping rectangles fill the
            ' cross between them, giving a rounded white body.
            st = PenScale * 8
            g.FillPie(Brushes.White, 0, 0, st, st, 180, 90)
            g.FillPie(Brushes.White, PenScale * 67 + st, 0, st, st, 270, 90)
            g.FillPie(Brushes.White, 0, PenScale * 151 + st, st, st, 90, 90)
            g.FillPie(Brushes.White, PenScale * 67 + st, PenScale * 151 + st, st, st, 0, 90)
            g.FillRectangle(Brushes.White, st \ 2, 0, PenScale * 67 + st, PenScale * 151 + st * 2)
            g.FillRectangle(Brushes.White, 0, st \ 2, PenScale * 67 + st * 2, PenScale * 151 + st)

            g.DrawArc(Pens.Black, 0, 0, st, st, 180, 90)
            g.DrawArc(Pens.Black, PenScale * 67 + st, 0, st, st, 270, 90)
            g.DrawArc(Pens.Black, 0, PenScale * 151 + st, st, st, 90, 90)
            g.DrawArc(Pens.Black, PenScale * 67 + st, PenScale * 151 + st, st, st, 0, 90)

            g.DrawLine(Pens.Black, st \ 2, 0, st + st \ 2 + PenScale * 67, 0)
            g.DrawLine(Pens.Black, st * 2 + PenScale * 67, st \ 2, st * 2 + PenScale * 67, st + st \ 2 + PenScale * 151)
            g.DrawLine(Pens.Black, st \ 2, PenScale * 151 + st * 2, st + st \ 2 + PenScale * 67, PenScale * 151 + st * 2)
            g.DrawLine(Pens.Black, 0, st \ 2, 0, st + st \ 2 + PenScale * 151)

            ' The four short diagonal strokes sit inside the corners, each st \ 4 in from the
            ' outer edge.
            g.DrawLine(Pens.Black, st \ 4, st \ 4, (st \ 4) * 3, (st \ 4) * 3) 'in anderer Richtung(von oben links nach unten rechts)
            g.DrawLine(Pens.Black, st \ 4, PenScale * 151 + st * 2 - st \ 4, st - st \ 4, st + PenScale * 151 + st \ 4)
            g.DrawLine(Pens.Black, st * 2 + PenScale * 67 - st \ 4, PenScale * 151 + st * 2 - st \ 4, st + 67 * PenScale + st \ 4, st + PenScale * 151 + st \ 4)
            g.DrawLine(Pens.Black, st * 2 + PenScale * 67 - st \ 4, st \ 4, st + PenScale * 67 + st \ 4, (st \ 4) * 3) 'in anderer Richtung (von oben rechts nach links unten)


        Else
            g.FillRectangle(Brushes.White, st, st, PenScale * 67, PenScale * 151)
        End If

        g.DrawRectangle(Pens.Black, st, st, PenScale * 67, PenScale * 151)

        ' Type 2 gets a dark 53 x 53 square at offset 7. It matches the dot grid below: i = 1
        ' gives x = 4 + 3 = 7, and i = 18 gives 58 plus a dot width of 2, which is 60 = 7 + 53.
        If myowner.typ = 2 Then     'E51G Blende
            g.FillRectangle(Brushes.DarkGray, PenScale * 7 + st, PenScale * 7 + st, PenScale * 53, PenScale * 53)
        End If
        ' Draws an 18 x 18 grid of 2 x 2 dots spaced 3 units apart, all in PenScale units.
        For i = 1 To 18
            For m = 1 To 18
                g.FillRectangle(Brushes.Black, PenScale * 4 + PenScale * i * 3 + st, PenScale * 4 + PenScale * m * 3 + st, PenScale * 2, PenScale * 2)
            Next
        Next
        g.Dispose()
        'Tasten übermalen
        If e60tasten.Count = 0 Then
            For i = 0 To 1
                Dim tls As New e60taste(CStr(i + 1) & set_string(317, ". Taste links"), st + PenScale * 7, st + PenScale * 78 + i * PenScale * 34, PenScale, 0, Me)
                Dim tlr As New e60taste(CStr(i + 1) & set_string(318, ". Taste rechts"), st + PenScale * 35, st + PenScale * 78 + i * PenScale * 34, PenScale, 0, Me)
                e60tasten.Add(tls)
                e60tasten.Add(tlr)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Panel contents drawn through CreateGraphics are lost on repaint, so the whole sketch is
    ''' redrawn on each Paint.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_is()
    End Sub

    ''' <summary>
    ''' Each ring-tone combo writes its index as a 4-bit value into the same field it was loaded
    ''' from.
    ''' </summary>
    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Mirrors the load mapping: index 13 is stored as "1111" (15), and every other index is stored
    ''' as itself. So a stored 13 also loads as index 13 and is written back as 15.
    ''' </summary>
    Protected Overridable Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        If cbox_as2ruf.SelectedIndex = 13 Then
            myowner.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    Private Sub sn_parallel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sn_parallel.Leave
        ' An empty box is stored as 0. Text that is no number of the 20-bit field (0 to 1048575)
        ' is not stored.
        If sn_parallel.Text = "" Then
            sn_parallel.Text = "0"
        End If
        Dim wert As Integer
        ' On a failed parse or an out-of-range number, the typed text stays in the box and storage
        ' keeps the previous number.
        If Integer.TryParse(sn_parallel.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(wert), 20)
        End If
    End Sub

    ''' <summary>
    ''' Each speaker button plays the tone selected in its combo: 1 is asruf, 2 is as2ruf, 3 is
    ''' intruf, 4 is ertruf, and 5 to 8 are sub-tones 1 to 4.
    ''' </summary>
    Private Sub lautspr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr2.Click
        cbox_as2ruf.play()
    End Sub

    Private Sub lautspr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr1.Click
        cbox_asruf.play()
    End Sub

    Private Sub lautspr3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr3.Click
        cbox_intruf.play()
    End Sub

    Private Sub lautspr4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr4.Click
        cbox_ertruf.play()
    End Sub

    ''' <summary>
    ''' The tree is refreshed on every keystroke so that the device's name there follows the text
    ''' box.
    ''' </summary>
    Private Sub tb_bezeichnung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.TextChanged
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree()
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub lautspr5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr5.Click
        cbox_subrufton1.play()
    End Sub

    Private Sub lautspr6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr6.Click
        cbox_subrufton2.play()
    End Sub

    Private Sub lautspr7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr7.Click
        cbox_subrufton3.play()
    End Sub

    Private Sub lautspr8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr8.Click
        cbox_subrufton4.play()
    End Sub

    Private Sub cbox_subrufton1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton1.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 32, 7, Dec2Bin(cbox_subrufton1.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton2.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 33, 7, Dec2Bin(cbox_subrufton2.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton3.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 34, 7, Dec2Bin(cbox_subrufton3.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton4.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 35, 7, Dec2Bin(cbox_subrufton4.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Each checkbox handler writes its state to the bit it was loaded from at startup.
    ''' </summary>
    Private Sub cb_etagen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_etagen.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 0, cb_etagen.Checked)
    End Sub

    Private Sub cb_sprechrichtung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_sprechrichtung.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 2, cb_sprechrichtung.Checked)
    End Sub

    ''' <summary>
    ''' Unchecking half-duplex also unchecks talk direction. That raises
    ''' cb_sprechrichtung_CheckedChanged, so bit 2 of byte 15 is cleared along with bit 3.
    ''' </summary>
    Private Sub cb_wechselsprechen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_wechselsprechen.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 3, cb_wechselsprechen.Checked)
        cb_sprechrichtung.Visible = cb_wechselsprechen.Checked
        If Not cb_wechselsprechen.Checked Then
            cb_sprechrichtung.Checked = False
        End If
    End Sub

    Private Sub cb_internruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_internruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 4, cb_internruf.Checked)
    End Sub

    Private Sub cb_sprechzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_sprechzeit.CheckedChanged
        myowner.o_stoarage.set_bit(0, 23, 0, cb_sprechzeit.Checked)
    End Sub

    ''' <summary>
    ''' The bit is written only when myowner's ToString contains "e60"; for any other owner the
    ''' checkbox change is not stored.
    ''' </summary>
    Private Sub cb_absender_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_absender.CheckedChanged
        If myowner.ToString().Contains("e60") Then
            myowner.o_stoarage.set_bit(0, 23, 1, cb_absender.Checked)
        End If
    End Sub

    Private Sub cbox_grenzas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_grenzas.SelectedIndexChanged
        ' Stores the numeric text of the selected entry, not its index, as an 8-bit field. CLng
        ' throws if the text is not a number.
        myowner.o_stoarage.set_bits(0, 22, 7, Dec2Bin(CLng(cbox_grenzas.Text)), 8)
    End Sub

    ''' <summary>
    ''' Fills the combo with eight fixed model names. The load code selects among them by the s_name
    ''' prefix.
    ''' </summary>
    Protected Overridable Sub init_cbox_is()
        cbox_is_auswahl.Items.Clear()
        cbox_is_auswahl.Items.Add("TKISA514AW")
        cbox_is_auswahl.Items.Add("TKISA514AWW")
        cbox_is_auswahl.Items.Add("TKISA514AAL")
        cbox_is_auswahl.Items.Add("TKISA514ASW")
        cbox_is_auswahl.Items.Add("TKISA514ADW")
        cbox_is_auswahl.Items.Add("TKISA514ADWW")
        cbox_is_auswahl.Items.Add("TKISA514ADAL")
        cbox_is_auswahl.Items.Add("TKISA514ADSW")
    End Sub

    Private Sub cbox_is_auswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_is_auswahl.SelectedIndexChanged
        ' Rewrites s_name as the item plus ":", e.g. "TKISA514ADW:", dropping any text that
        ' followed the colon.
        myowner.s_name = cbox_is_auswahl.SelectedItem & ":"
        form_main.UpdateTree()
    End Sub

    Private Sub TrackBar_rufton_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_rufton.Scroll
        ' Load reads only a 2-bit field at byte 20, bit 1, but the value 0 to 3 is written here
        ' through set_byte.
        myowner.o_stoarage.set_byte(0, 20, CByte(TrackBar_rufton.Value), True)
    End Sub

    Private Sub cbox_grenz_vas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_grenz_vas.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 2, 7, Dec2Bin(CLng(cbox_grenz_vas.Text)), 8)
    End Sub

    ''' <summary>
    ''' One clickable key on the front-panel sketch, created by draw_is and placed on Panel1 at
    ''' PosX, PosY.
    ''' </summary>
    Public Class e60taste
        Inherits Control
        Public PosX, PosY As Short
        ''' <summary>
        ''' draw_is always passes 0 here.
        ''' </summary>
        Public i_byte As Short
        Public myname As String = ""
        Protected mywindow As dialog_e60
        Private _canvas As Graphics
        Dim toolTip1 As New System.Windows.Forms.ToolTip
        ''' <summary>
        ''' Set while a click is being handled, so drawme paints the key dark gray.
        ''' </summary>
        Public isclicked As Boolean = False
        ''' <summary>
        ''' The key is 25 x 31 PenScale units. Its tooltip is chosen once here, so later changes in
        ''' storage do not update it.
        ''' </summary>
        Public Sub New(ByVal s_name As String, ByVal l_x As Short, ByVal l_y As Short, ByVal l_f As Single, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_e60)
            PosX = l_x
            PosY = l_y
            i_byte = l_i_byte
            mywindow = l_mywindow
            myname = s_name
            Top = PosY
            Left = PosX
            Height = mywindow.PenScale * 31
            Width = mywindow.PenScale * 25
            Me.Cursor = Cursors.Hand
            mywindow.Panel1.Controls.Add(Me)
            addtooltip()
            mywindow.Panel1.Controls.Add(Me)
            AddHandler Paint, AddressOf drawme
            AddHandler Click, AddressOf myClick

        End Sub
        ''' <summary>
        ''' While form_main.tastendialog is set, clicks are ignored, which keeps a second key dialog
        ''' from opening. The three fixed keys show their function in a message box and revert to
        ''' unpressed. Any other key sets the flag and opens a modeless dialog_e60_taste owned by
        ''' this window.
        ''' </summary>
        Private Sub myClick(sender As Object, e As EventArgs)
            If form_main.tastendialog = True Then
                Exit Sub
            End If
            isclicked = True
            Me.Refresh()

            Select Case myname
                Case set_string(319, "1. Taste rechts")
                    MessageBox.Show(set_string(320, "Sprechentaste"))
                    isclicked = False
                    Me.Refresh()
                    Exit Sub
                Case set_string(321, "2. Taste rechts")
                    MessageBox.Show(set_string(322, "Türöffnertaste"))
                    isclicked = False
                    Me.Refresh()
                    Exit Sub
                Case set_string(323, "1. Taste links")
                    MessageBox.Show(set_string(324, "Ruftonabschaltung"))
                    isclicked = False
                    Me.Refresh()
                    Exit Sub
            End Select

            form_main.tastendialog = True
            Dim d As New dialog_e60_taste(Me)
            d.Text = myname
            d.myowner = mywindow
            d.StartPosition = FormStartPosition.CenterScreen
            d.Show(mywindow)

        End Sub
        ''' <summary>
        ''' The fixed keys get their function name. For type 2, a 3-bit field at byte 14, bit 2
        ''' picks one of five texts, and values 5 to 7 set no tooltip. Otherwise, bit 2 of byte 13
        ''' means light. Failing that, a 2-bit field at byte 13, bit 5 picks one of four texts.
        ''' Example: bits "10" give 2, so the text is "Rufumleitung SN: " followed by the 20-bit
        ''' number at byte 3.
        ''' </summary>
        Public Sub addtooltip()
            Select Case myname
                Case set_string(319, "1. Taste rechts")
                    toolTip1.SetToolTip(Me, set_string(320, "Sprechentaste"))
                Case set_string(321, "2. Taste rechts")
                    toolTip1.SetToolTip(Me, set_string(322, "Türöffnertaste"))
                Case set_string(323, "1. Taste links")
                    toolTip1.SetToolTip(Me, set_string(324, "Ruftonabschaltung"))
                Case Else
                    If (mywindow.myowner.typ = 2) Then 'E51G:Blende
                        Select Case (Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 14, 2, 3)))
                            Case 0
                                toolTip1.SetToolTip(Me, set_string(880, "Lichtschalten"))
                            Case 1
                                toolTip1.SetToolTip(Me, set_string(52, "Steuerfunktion"))
                            Case 2
                                toolTip1.SetToolTip(Me, set_string(980, "Türöffnerautomatik"))
                            Case 3
                                toolTip1.SetToolTip(Me, set_string(136, "Rufumleitung"))
                            Case 4
                                toolTip1.SetToolTip(Me, set_string(56, "Internruf"))
                        End Select
                    Else    'E60
                        If mywindow.myowner.o_stoarage.get_bit(0, 13, 2) Then
                            toolTip1.SetToolTip(Me, set_string(196, "Licht"))
                        Else
                            Select Case (Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 13, 5, 2)))
                                Case 0
                                    toolTip1.SetToolTip(Me, set_string(325, "Steuerfuntion 8"))
                                Case 1
                                    toolTip1.SetToolTip(Me, set_string(980, "Türöffnerautomatik"))
                                Case 2
                                    toolTip1.SetToolTip(Me, set_string(326, "Rufumleitung SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                                Case 3
                                    toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                            End Select
                        End If
                    End If
            End Select
        End Sub
        ''' <summary>
        ''' Fills and frames 24 x 30 units inside the 25 x 31 control, so the right and bottom edges
        ''' of the frame stay visible.
        ''' </summary>
        Public Overridable Sub drawme(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim mybrush As Brush

            If isclicked Then
                mybrush = Brushes.DarkGray
            Else
                mybrush = Brushes.LightGray
            End If

            _canvas = e.Graphics
            _canvas.Clear(Color.White)
            _canvas.FillRectangle(mybrush, 0, 0, mywindow.PenScale * 24, mywindow.PenScale * 30)
            _canvas.DrawRectangle(Pens.Black, 0, 0, mywindow.PenScale * 24, mywindow.PenScale * 30)

        End Sub

    End Class
End Class
