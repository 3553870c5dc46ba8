' Edits one device's settings through a dialog whose controls map onto bit fields in
' myowner.o_stoarage, each addressed by a high byte, a low byte, a start bit and a bit count. The
' Load handler translates captions, fills the controls from storage, and hides tabs and options
' according to the device name in myowner.s_name. Because filling a control fires its change
' handler, the Status of the storage is saved first and put back afterwards. The change handlers
' write each control's value back to the same field the Load handler read it from, so every
' address appears in a matching read and write pair. The Internruf and Steuerfunktion tabs are
' built as ten rows each, with addresses on a 32-byte stride, and are held in ir_controls and
' stfkt_controls; their Tag strings carry the byte address used by the shared handlers.
Partial Public Class dialog_sky
    Inherits Form

    ''' <summary>
    ''' Order matters here: assigning Checked, SelectedIndex or Text below fires the matching change
    ''' handlers, which write straight back into o_stoarage. Those writes store the value that was
    ''' just read, and Status is restored at the end so the load itself does not change it.
    ''' </summary>
    Protected Overridable Sub dialog_ecoos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each caption is looked up in MODULE_MULTILANGUAGE.set_string by a numeric text id with a
        ' default text. Ids 956, 957 and 14 are used for more than one label, so those labels
        ' always share one translation.
        Me.cb_absender.Text = MODULE_MULTILANGUAGE.set_string(127, "Bei Internrufen wird Absender SNR in Steuerfunktionen mitgesendet")
        Me.cb_etagen.Text = MODULE_MULTILANGUAGE.set_string(122, "Etagentüröffnerfunktion")
        Me.cb_internruf.Text = MODULE_MULTILANGUAGE.set_string(125, "Automatische Gesprächsaufschaltung nach Internruf")
        Me.cb_sprechrichtung.Text = MODULE_MULTILANGUAGE.set_string(123, "Sprechrichtungslenkung an Türstationen möglich")
        Me.cb_sprechzeit.Text = MODULE_MULTILANGUAGE.set_string(126, "Spreichzeit unendlich / deaktiviert automatische Gesprächsabschaltung")
        Me.cb_wechselsprechen.Text = MODULE_MULTILANGUAGE.set_string(124, "Wechselsprechen fest programmiert")
        Me.cbox_as2ruf.Items(0) = MODULE_MULTILANGUAGE.set_string(117, "wie AS=0")
        Me.L_parallel.Text = MODULE_MULTILANGUAGE.set_string(137, "Parallele Seriennummer:")
        Me.label_rufton.Text = MODULE_MULTILANGUAGE.set_string(863, "Ruftonlautstärke:")
        Me.Label1.Text = MODULE_MULTILANGUAGE.set_string(111, "Bezeichnung:")
        Me.Label10.Text = MODULE_MULTILANGUAGE.set_string(114, "Subrufton 2")
        Me.Label11.Text = MODULE_MULTILANGUAGE.set_string(115, "Subrufton 3")
        Me.Label12.Text = MODULE_MULTILANGUAGE.set_string(116, "Subrufton 4")
        Me.Label13.Text = MODULE_MULTILANGUAGE.set_string(869, "Etagenruf")
        Me.Label2.Text = MODULE_MULTILANGUAGE.set_string(113, "Subrufton 1")
        Me.Label3.Text = MODULE_MULTILANGUAGE.set_string(118, "AS <= Grenz-AS")
        Me.Label4.Text = MODULE_MULTILANGUAGE.set_string(119, "AS > Grenz-AS")
        Me.Label5.Text = MODULE_MULTILANGUAGE.set_string(56, "Internruf")
        Me.Label6.Text = MODULE_MULTILANGUAGE.set_string(234, "Grenz-Video-AS:")
        Me.Label7.Text = MODULE_MULTILANGUAGE.set_string(128, "Grenz-Rufton-AS")
        Me.Label8.Text = MODULE_MULTILANGUAGE.set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Me.Label9.Text = MODULE_MULTILANGUAGE.set_string(870, "Bemerkung :")
        Me.Ruftonauswahl.Text = MODULE_MULTILANGUAGE.set_string(112, "Ruftonauswahl")
        Me.cb_betriebsled.Text = MODULE_MULTILANGUAGE.set_string(1144, "blaue LED Betriebsanzeige")
        Me.TabAllgemein.Text = MODULE_MULTILANGUAGE.set_string(913, "")
        Me.TabInternruf.Text = MODULE_MULTILANGUAGE.set_string(955, "")
        Me.TabSteuerfunktion.Text = MODULE_MULTILANGUAGE.set_string(52, "")
        Me.Label25.Text = MODULE_MULTILANGUAGE.set_string(956, "")
        Me.Label16.Text = MODULE_MULTILANGUAGE.set_string(957, "")
        Me.Label17.Text = MODULE_MULTILANGUAGE.set_string(14, "")
        Me.Label24.Text = MODULE_MULTILANGUAGE.set_string(956, "")
        Me.Label20.Text = MODULE_MULTILANGUAGE.set_string(161, "")
        Me.Label19.Text = MODULE_MULTILANGUAGE.set_string(957, "")
        ' The colon is appended outside the lookup, so it is added in every language.
        Me.Label23.Text = MODULE_MULTILANGUAGE.set_string(364, "") & ":"
        Me.Label18.Text = MODULE_MULTILANGUAGE.set_string(14, "")
        Me.Label21.Text = MODULE_MULTILANGUAGE.set_string(964, "")
        Me.Label22.Text = MODULE_MULTILANGUAGE.set_string(963, "")
        Me.gb_led_funktionsanzeige.Text = MODULE_MULTILANGUAGE.set_string(958, "")
        Me.Label26.Text = MODULE_MULTILANGUAGE.set_string(961, "")
        Me.Label27.Text = MODULE_MULTILANGUAGE.set_string(960, "")
        Me.LedOwnSerialCheckBox.Text = MODULE_MULTILANGUAGE.set_string(959, "")
        Me.LedSerialNumberLabel.Text = MODULE_MULTILANGUAGE.set_string(14, "")

        Me.cb_etagenvideof_aktivieren.Text = MODULE_MULTILANGUAGE.set_string(1304, "Etagenvideofunktion aktivieren")

        'save Status
        Dim save_status As Char = Me.myowner.o_stoarage.Status
        Me.myowner.o_stoarage.resistent = True


        ' Initialisierung der Combo-Boxen
        Me.cbox_asruf.initsky()
        Me.cbox_as2ruf.initsky()
        ' This entry is appended after the tones added by initsky, so it sits at the end of the
        ' list.
        Me.cbox_as2ruf.Items.Add(MODULE_MULTILANGUAGE.set_string(316, "wie AS<=Grenz-AS"))
        Me.cbox_intruf.initsky()
        Me.cbox_ertruf.initsky()
        Me.cbox_subrufton1.initsky()
        Me.cbox_subrufton2.initsky()
        Me.cbox_subrufton3.initsky()
        Me.cbox_subrufton4.initsky()


        Me.cbox_grenzas.InitializeItems(0, 63, "", -1, False)
        ' The field is 8 bits from byte &H16, so it can hold 0 to 255, but the list only offers 0
        ' to 63. A stored value of 64 or more leaves the box without an assigned index, and this
        ' load leaves storage unchanged.
        Dim grenzas As Short = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H16, 7, 8))
        If grenzas < 64 Then Me.cbox_grenzas.SelectedIndex = grenzas

        Me.cbox_grenz_vas.InitializeItems(0, 63, "", -1, False)
        ' Same 8-bit pattern as the boundary above, here for the video boundary in byte &H2.
        Dim grenz_vas As Short = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H2, 7, 8))
        If grenz_vas < 64 Then Me.cbox_grenz_vas.SelectedIndex = grenz_vas

        ' Checkboxen setzen

        Me.cb_etagen.Checked = Me.myowner.o_stoarage.get_bit(0, &HF, 0)
        ' Byte &HF holds separate flags in bits 0, 2, 3 and 4, and bit 5 is read further down for
        ' the floor video option. Byte &H17 holds flags in bits 0 and 1.
        Me.cb_sprechrichtung.Checked = Me.myowner.o_stoarage.get_bit(0, &HF, 2)
        Me.cb_wechselsprechen.Checked = Me.myowner.o_stoarage.get_bit(0, &HF, 3)
        Me.cb_internruf.Checked = Me.myowner.o_stoarage.get_bit(0, &HF, 4)
        Me.cb_sprechzeit.Checked = Me.myowner.o_stoarage.get_bit(0, &H17, 0)
        Me.cb_absender.Checked = Me.myowner.o_stoarage.get_bit(0, &H17, 1)

        ' Sprechrichtung is offered only while Wechselsprechen is set.
        ' cb_wechselsprechen_CheckedChanged keeps the same rule when the user toggles it.
        Me.cb_sprechrichtung.Visible = cb_wechselsprechen.Checked

        ' Werte für Comboboxen bestimmen
        Me.cbox_asruf.SelectedIndex = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H3, 7, 4))
        ' Each ring tone is the upper four bits (start bit 7, count 4) of its byte, giving 0 to
        ' 15. That value is used directly as the list index.
        Me.cbox_intruf.SelectedIndex = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H6, 7, 4))
        Me.cbox_ertruf.SelectedIndex = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H9, 7, 4))

        Dim as2ruf As Short = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &HC, 7, 4))
        ' A stored 15 (all four bits set) is shown as index 13, and
        ' cbox_as2ruf_SelectedIndexChanged writes index 13 back as "1111", so the two conversions
        ' undo each other. Every other value is used as the index unchanged.
        If as2ruf = 15 Then
            Me.cbox_as2ruf.SelectedIndex = 13
        Else
            Me.cbox_as2ruf.SelectedIndex = as2ruf
        End If

        Me.cbox_subrufton1.SelectedIndex = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H20, 7, 4))
        Me.cbox_subrufton2.SelectedIndex = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H21, 7, 4))
        Me.cbox_subrufton3.SelectedIndex = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H22, 7, 4))
        Me.cbox_subrufton4.SelectedIndex = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H23, 7, 4))


        ' Trackbar setzen
        Me.TrackBar_rufton.Value = Math.Min(CInt(Me.myowner.o_stoarage.get_byte(0, &H14)), 3)

        'Parallele Seriennummer
        Me.sn_parallel.Text = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H9, 3, 20))

        ' For these device names the Internruf and Steuerfunktion tabs are removed. ir_controls,
        ' stfkt_controls and the two count boxes are not filled in this branch, so nothing here
        ' triggers their handlers.
        If Me.myowner.s_name = "IVW2220 (Sky):" Or Me.myowner.s_name.Contains("(Ecoos)") Then
            Me.cb_betriebsled.Visible = False
            myowner.o_stoarage.resistent = False
            form_main.UpdateTree(False)
            Me.TabControl1.TabPages.Remove(TabInternruf)
            Me.TabControl1.TabPages.Remove(TabSteuerfunktion)
        Else

            'internruf
            For i As Integer = 1 To 10
                ' Internruf row controls are found by name with the row number appended. Rows are
                ' 32 bytes apart starting at 577 (&H241), so row 1 gets firstbyte "241" and row 10
                ' gets "361".
                Dim datafield As skyline_data_field = TabInternruf.Controls("skyline_data_field" & CStr(i))
                datafield.firstbyte = Hex(577 + (i - 1) * 32)
                datafield.load(Me.myowner)
                ' Column 0 of ir_controls holds the data field and column 1 the serial number.
                ' cb_anzahl_ir_SelectedIndexChanged enables both columns row by row.
                Me.ir_controls(i - 1, 0) = datafield

                Dim sn As seriennummer = TabInternruf.Controls("Seriennummer" & CStr(i))
                ' The row's serial number lives at 603 (&H25B) plus 32 per row. The three-digit
                ' hex string is split into its first digit as the high address and its last two
                ' digits as the low byte: row 1 gives high 2, low &H5B, and row 10 gives high 3,
                ' low &H7B. The split holds only while the offset stays between &H100 and &HFFF.
                Dim mysn As String = Hex(603 + 32 * (i - 1))
                Dim high As Short = CInt("&H" & mysn.Substring(0, 1))
                Dim low As Short = CInt("&H" & mysn.Substring(1, 2))
                sn.load_my_address(high, low, Me.myowner.o_stoarage)
                Me.ir_controls(i - 1, 1) = sn
            Next

            ' Bits 3 to 0 of byte &H35 hold the Internruf count, capped at 10 to match the rows.
            ' This is set after the loop because the handler it fires enables rows through
            ' ir_controls, and that handler writes the capped value back.
            Me.IrCountBox.SelectedIndex = Math.Min(Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H35, 3, 4)), 10)


            ' Steuerfunktion
            For i As Integer = 11 To 20
                Dim datafield As skyline_data_field = TabSteuerfunktion.Controls("skyline_data_field" & CStr(i))
                ' Steuerfunktion rows start at 257 (&H101) with the same 32-byte stride, so row 11
                ' gets firstbyte "101".
                datafield.firstbyte = Hex(257 + (i - 11) * 32)
                datafield.load(Me.myowner)

                Dim sn As seriennummer = TabSteuerfunktion.Controls("Seriennummer" & CStr(i))
                ' The serial number is at 283 plus 32 per row: row 11 is &H11B (high 1, low 27),
                ' row 12 is &H13B (high 1, low 59) and row 20 is &H23B (high 2, low 59).
                Dim mysn As String = Hex(283 + 32 * (i - 11))
                Dim high As Short = CInt("&H" & mysn.Substring(0, 1))
                Dim low As Short = CInt("&H" & mysn.Substring(1, 2))
                sn.load_my_address(high, low, Me.myowner.o_stoarage)

                Dim funkauswahl As ComboBox = TabSteuerfunktion.Controls("Funktion" & CStr(i))
                funkauswahl.Items.Clear()
                funkauswahl.Items.Add(MODULE_MULTILANGUAGE.set_string(159, "Steuerfunktion senden"))
                funkauswahl.Items.Add(MODULE_MULTILANGUAGE.set_string(968, "1. und 2. Steuerfunktion im Wechsel senden"))
                funkauswahl.Items.Add(MODULE_MULTILANGUAGE.set_string(969, "Sensorfunktion"))
                ' The function choice is two bits ending at bit 0, in the byte 27 below the serial
                ' number. Row 11 reads byte (1, 0) and row 12 reads byte (1, 32); the result is 0
                ' to 3.
                Dim idxfunk As Short = Bin2Dec(Me.myowner.o_stoarage.get_bits(high, low - 27, 1, 2))
                ' Tag = Byte und Index des Byte für Funkauswahl - Checkbox referenzierbar!
                funkauswahl.Tag = CStr(high) & CStr(low - 27)
                ' stfkt_controls columns: 0 is the function selector, 1 the data field, 2 the
                ' own-serial checkbox, 3 the serial number, and 4 and 5 the first and second
                ' control function.
                Me.stfkt_controls(i - 11, 1) = datafield
                Me.stfkt_controls(i - 11, 0) = funkauswahl
                Me.stfkt_controls(i - 11, 3) = sn

                Dim st As steuerfunktion = TabSteuerfunktion.Controls("Steuerfunktion" & CStr(i))
                ' The two control-function editors sit 3 and 4 bytes above the serial number. The
                ' second editor is the control numbered ten higher, 21 to 30.
                st.load_my_address(high, CShort(low + 3), Me.myowner.o_stoarage)
                Me.stfkt_controls(i - 11, 4) = st

                st = TabSteuerfunktion.Controls("Steuerfunktion" & CStr(i + 10))
                st.load_my_address(high, CShort(low + 4), Me.myowner.o_stoarage)
                Me.stfkt_controls(i - 11, 5) = st

                Dim eigeneSN As CheckBox = TabSteuerfunktion.Controls("eigeneSN" & CStr(i))
                ' Same Tag format as the selector, but built from the serial number's own low
                ' byte, for example "127" for row 11. The flag is bit 7 of that byte.
                eigeneSN.Tag = CStr(high) & CStr(low)
                Me.stfkt_controls(i - 11, 2) = eigeneSN
                ' Checked and SelectedIndex are assigned only after the Tags and every
                ' stfkt_controls column of the row are in place, because the handlers they fire
                ' parse the Tag and index into stfkt_controls. Changing Checked to True also makes
                ' the handler zero and store the serial number.
                eigeneSN.Checked = myowner.o_stoarage.get_bit(high, low, 7)

                ' auswahl passend zur Einstellung Funktionstaste
                If idxfunk < 3 Then funkauswahl.SelectedIndex = idxfunk

            Next
            ' Bits 7 to 4 of byte &H35 hold the control-function count, capped at 10. It is set
            ' after the loop because its handler touches every stfkt_controls row.
            Me.ControlFunctionCountBox.SelectedIndex = Math.Min(Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H35, 7, 4)), 10)

        End If

        ' sender is this form, and a Form's ToString returns its type name and caption. The LED
        ' controls therefore stay visible only when either of those contains "skyline".
        If Not sender.ToString.Contains("skyline") Then
            Me.cb_betriebsled.Visible = False
            Me.gb_led_funktionsanzeige.Visible = False
            myowner.o_stoarage.resistent = False
            form_main.UpdateTree(False)
        End If

        ' The name test compares the full s_name string, including the trailing colon, except for
        ' the Contains check.
        If Me.myowner.s_name = "IVW2220 (Sky):" Or Me.myowner.s_name = "IVW3011 (Skyline plus):" Or Me.myowner.s_name.Contains("(Ecoos)") Then
            Me.cb_etagenvideof_aktivieren.Visible = False
            Me.Fvm1000Button.Visible = False
            Me.b_sms.Visible = False
        Else
            ' Bit 5 of byte &HF is read only for devices outside the list above.
            Me.cb_etagenvideof_aktivieren.Checked = myowner.o_stoarage.get_bit(0, &HF, 5)
        End If

        ' Drawn once here; Panel1_Paint redraws it on every paint.
        Me.draw_sky()

        ' Restores Status after all the load-time writes above.
        myowner.o_stoarage.Status = save_status

        Me.tb_bezeichnung.Text = Me.myowner.bezeichung
        Me.tb_bemerkung.Text = Me.myowner.bemerkung

        Me.gb_version.Text = MODULE_MULTILANGUAGE.set_string(4, "Version")
        ' An empty or missing sw_version is shown as not read, and the hardware line is cleared
        ' instead of showing an empty version.
        If String.IsNullOrEmpty(Me.myowner.sw_version) Then
            Me.l_software.Text = MODULE_MULTILANGUAGE.set_string(1298, "nicht ausgelesen")
            Me.l_hardware.Text = ""
        Else
            Me.l_software.Text = "Software: " & Me.myowner.sw_version
            Me.l_hardware.Text = "Hardware: " & Me.myowner.hw_version
        End If

    End Sub

    ''' <summary>
    ''' Paints the device front directly onto Panel1 through CreateGraphics, with every coordinate
    ''' multiplied by Scale. The panel is 155 by 110 units, two and three more than the 153 by 107
    ''' outline so the border line fits.
    ''' </summary>
    Protected Overridable Sub draw_sky()
        Me.Panel1.Width = 155 * Me.Scale
        Me.Panel1.Height = 110 * Me.Scale

        Dim g As Graphics = Me.Panel1.CreateGraphics
        g.Clear(Me.BackColor)

        ' Three horizontal bands in Scale units: light gray from 0 to 9, gray from 9 to 81, and
        ' light gray from 81 to 107.
        g.FillRectangle(Brushes.LightGray, 0, 0, Me.Scale * 153, Me.Scale * 9)
        g.FillRectangle(Brushes.Gray, 0, Me.Scale * 9, Me.Scale * 153, Me.Scale * 72)
        g.FillRectangle(Brushes.LightGray, 0, Me.Scale * 81, Me.Scale * 153, Me.Scale * 26)
        g.DrawRectangle(Me.mypen, 0, 0, Me.Scale * 153, Me.Scale * 107)

        g.DrawLine(Me.mypen, 0, Me.Scale * 4, Me.Scale * 153, Me.Scale * 4)
        g.DrawLine(Me.mypen, 0, Me.Scale * 9, Me.Scale * 153, Me.Scale * 9)
        g.DrawLine(Me.mypen, 0, Me.Scale * 81, Me.Scale * 153, Me.Scale * 81)
        g.DrawLine(Me.mypen, 0, Me.Scale * 103, Me.Scale * 153, Me.Scale * 103)

        ' Lautsprechertor
        Dim x As Short = Me.Scale * 92
        Dim y As Short = Me.Scale * 20

        ' A 9 by 9 grid of 2-unit dots spaced 6 units apart, starting at (92, 20). The last dot
        ' ends at 92 + 8*6 + 2 = 142 units, inside the 153-unit width.
        For i As Short = 0 To 8
            For j As Short = 0 To 8
                g.FillEllipse(System.Drawing.Brushes.Black, CInt(x + j * 6.0 * Me.Scale), CInt(y + i * 6.0 * Me.Scale), CInt(Me.Scale * 2.0), CInt(Me.Scale * 2.0))
            Next
        Next

        ' Augen
        g.DrawArc(Me.mypen, Me.Scale * 30, Me.Scale * 85, Me.Scale * 13, Me.Scale * 13, 0.0F, 390.0F)
        g.FillPie(Brushes.DarkBlue, Me.Scale * 12, Me.Scale * 85, Me.Scale * 13, Me.Scale * 13, 0.0F, 390.0F)

        ' This black area spans x 11 to 76, so it stays left of the dot grid that starts at 92.
        g.FillRectangle(Brushes.Black, Me.Scale * 11, Me.Scale * 20, Me.Scale * 65, Me.Scale * 50)
        g.Dispose()

        ' The three skystaste buttons are created only on the first call, so repeated paints do
        ' not add more. They are numbered 1 to 3, placed at x 55, 73 and 91 and y 90 times the
        ' Scale in effect at creation.
        If Me.skytasten.Count = 0 Then
            For i As Short = 0 To 2
                Dim st As New skystaste(i + 1, Me.Scale * (55 + i * 18), CShort(Me.Scale * 90), Me.Scale, 0, Me)
                Me.skytasten.Add(st)
            Next
        End If

    End Sub


    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Me.draw_sky()
    End Sub


    ''' <summary>
    ''' Writes the ertruf tone into the upper four bits of byte &amp;H9, the same bits the Load
    ''' handler reads.
    ''' </summary>
    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Index 13 is stored as "1111" (15), matching the Load handler's mapping of 15 to index 13.
    ''' </summary>
    Protected Overridable Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        If cbox_as2ruf.SelectedIndex = 13 Then
            Me.myowner.o_stoarage.set_bits(0, &HC, 7, "1111", 4)
        Else
            Me.myowner.o_stoarage.set_bits(0, &HC, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Validates the parallel serial number when the box is left. An empty box counts as 0.
    ''' Anything that is not an integer from 0 to &amp;HFFFFF (1048575, the largest 20-bit value) is
    ''' replaced by the stored value without writing. A valid value is stored as 20 bits starting at
    ''' bit 3 of byte &amp;H9, just below the four bits cbox_ertruf uses.
    ''' </summary>
    Private Sub sn_parallel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn_parallel.Leave
        If Me.sn_parallel.Text = "" Then
            Me.sn_parallel.Text = "0"
        End If
        Dim value As Integer
        If Not Integer.TryParse(Me.sn_parallel.Text, value) OrElse value < 0 OrElse value > &HFFFFF Then
            Me.sn_parallel.Text = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, &H9, 3, 20))
            Exit Sub
        End If
        Me.myowner.o_stoarage.set_bits(0, &H9, 3, Dec2Bin(value), 20)
    End Sub

    ''' <summary>
    ''' Each speaker button plays the tone chosen in its paired box: lautspr1 pairs with asruf, 2
    ''' with as2ruf, 3 with intruf, 4 with ertruf, and 5 to 8 with subrufton 1 to 4.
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
    ''' The name is committed on Leave and the tree is refreshed to show it. The remark below is
    ''' instead copied on every keystroke, with no refresh.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        Me.myowner.bezeichung = Me.tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        Me.myowner.bemerkung = Me.tb_bemerkung.Text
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

    ''' <summary>
    ''' The four sub-tones use the upper four bits of consecutive bytes &amp;H20 to &amp;H23.
    ''' </summary>
    Private Sub cbox_subrufton1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton1.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H20, 7, Dec2Bin(cbox_subrufton1.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton2.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H21, 7, Dec2Bin(cbox_subrufton2.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton3.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H22, 7, Dec2Bin(cbox_subrufton3.SelectedIndex), 4)
    End Sub

    Private Sub cbox_subrufton4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_subrufton4.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H23, 7, Dec2Bin(cbox_subrufton4.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Each checkbox handler writes its flag bit directly, and these handlers also run while the
    ''' Load handler fills the boxes.
    ''' </summary>
    Private Sub cb_etagen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_etagen.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, &HF, 0, Me.cb_etagen.Checked)
    End Sub

    Private Sub cb_sprechrichtung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_sprechrichtung.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, &HF, 2, Me.cb_sprechrichtung.Checked)
    End Sub

    ''' <summary>
    ''' Turning Wechselsprechen off also unchecks Sprechrichtung, whose own handler then clears bit
    ''' 2. This keeps bit 2 from staying set while bit 3 is clear.
    ''' </summary>
    Private Sub cb_wechselsprechen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_wechselsprechen.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, &HF, 3, Me.cb_wechselsprechen.Checked)
        Me.cb_sprechrichtung.Visible = cb_wechselsprechen.Checked
        If cb_wechselsprechen.Checked = False Then cb_sprechrichtung.Checked = False
    End Sub

    Private Sub cb_internruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_internruf.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, &HF, 4, Me.cb_internruf.Checked)
    End Sub

    Private Sub cb_sprechzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_sprechzeit.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, &H17, 0, Me.cb_sprechzeit.Checked)
    End Sub

    Private Sub cb_absender_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_absender.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, &H17, 1, Me.cb_absender.Checked)
    End Sub

    ''' <summary>
    ''' Writes the selected item's text, not its index, as 8 bits into byte &amp;H16. The Load
    ''' handler reads the value back as an index, so the two agree while item n shows n.
    ''' </summary>
    Private Sub cbox_grenzas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_grenzas.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H16, 7, Dec2Bin(cbox_grenzas.Text), 8)
    End Sub

    Private Sub TrackBar_rufton_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_rufton.Scroll
        ' The trackbar value is written as a whole byte at &H14; the Load handler caps what it
        ' reads at 3.
        Me.myowner.o_stoarage.set_byte(0, &H14, CByte(TrackBar_rufton.Value), True)
    End Sub

    Private Sub cbox_grenz_vas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_grenz_vas.SelectedIndexChanged
        Me.myowner.o_stoarage.set_bits(0, &H2, 7, Dec2Bin(cbox_grenz_vas.Text), 8)
    End Sub

    ''' <summary>
    ''' One handler serves all ten selectors. For Funktion12 with Tag "132": byt is 1 and idx is 32,
    ''' the index goes into two bits ending at bit 0, and the last "n" of "Funktion12" is at
    ''' position 7, so the row number is "12".
    ''' </summary>
    Protected Sub Funktion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Funktion11.SelectedIndexChanged, Funktion12.SelectedIndexChanged, Funktion13.SelectedIndexChanged, Funktion14.SelectedIndexChanged, Funktion15.SelectedIndexChanged, Funktion16.SelectedIndexChanged, Funktion17.SelectedIndexChanged, Funktion18.SelectedIndexChanged, Funktion19.SelectedIndexChanged, Funktion20.SelectedIndexChanged
        Dim funktion As ComboBox = sender
        Dim byt As Short = CInt(funktion.Tag.ToString.Substring(0, 1))
        Dim idx As Short = CInt(funktion.Tag.ToString.Substring(1))
        ' set entspricht Auswahl der Funktion
        Me.myowner.o_stoarage.set_bits(byt, CStr(idx), 1, Dec2Bin(funktion.SelectedIndex), 2)
        Dim n As Short = funktion.Name.LastIndexOf("n") + 1 'ab n+1 kommt die Nummer hinter Funktion 11, 12 ,.. nur 11 bis 20
        Dim i As Short = CInt(funktion.Name.Substring(n))
        ' Index 0 shows only the first control function, 1 shows both, and 2 (sensor) hides both.
        Select Case funktion.SelectedIndex
            Case 0 ' "Steuerfunktion senden"
                Me.stfkt_controls(i - 11, 4).Visible = True     ' Steuerfkt 1
                Me.stfkt_controls(i - 11, 5).Visible = False    ' Steuerfkt 2
            Case 1 '"1. und 2. Steuerfunktion im Wechsel senden"
                Me.stfkt_controls(i - 11, 4).Visible = True
                Me.stfkt_controls(i - 11, 5).Visible = True
            Case 2 '"Sensorfunktion"
                Me.stfkt_controls(i - 11, 4).Visible = False
                Me.stfkt_controls(i - 11, 5).Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' The row number is taken from after the last "N", so eigeneSN15 gives 15. Checking hides the
    ''' serial number control and stores 0 in it before the flag bit is written; unchecking only
    ''' shows it again.
    ''' </summary>
    Protected Sub eigeneSN_CheckedChanged(sender As Object, e As EventArgs) Handles _
          eigeneSN11.CheckedChanged, eigeneSN12.CheckedChanged, eigeneSN13.CheckedChanged,
          eigeneSN14.CheckedChanged, eigeneSN15.CheckedChanged, eigeneSN16.CheckedChanged,
          eigeneSN17.CheckedChanged, eigeneSN18.CheckedChanged, eigeneSN19.CheckedChanged,
          eigeneSN20.CheckedChanged
        Dim eigeneSN As CheckBox = sender
        Dim i As Short = CInt(eigeneSN.Name.ToString.Substring(eigeneSN.Name.ToString.LastIndexOf("N") + 1))
        Me.stfkt_controls(i - 11, 3).Visible = Not eigeneSN.Checked
        If eigeneSN.Checked Then
            Dim sn As seriennummer = stfkt_controls(i - 11, 3)
            sn.Text = 0
            sn.store()
        End If
        Dim high As Short = CInt(eigeneSN.Tag.ToString.Substring(0, 1))
        Dim low As Short = CInt(eigeneSN.Tag.ToString.Substring(1))
        myowner.o_stoarage.set_bit(high, CStr(low), 7, eigeneSN.Checked)
    End Sub

    ''' <summary>
    ''' Row i is enabled while the count exceeds i: a count of 3 enables rows 0, 1 and 2, and 0
    ''' disables all. The count then goes into bits 7 to 4 of byte &amp;H35.
    ''' </summary>
    Protected Sub cb_anzahl_stfkt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControlFunctionCountBox.SelectedIndexChanged
        For i As Integer = 0 To 9
            Dim state As Boolean = ControlFunctionCountBox.SelectedIndex > i
            Me.stfkt_controls(i, 0).Enabled = state
            Me.stfkt_controls(i, 1).Enabled = state
            Me.stfkt_controls(i, 2).Enabled = state
            Me.stfkt_controls(i, 3).Enabled = state
            Me.stfkt_controls(i, 4).Enabled = state
            Me.stfkt_controls(i, 5).Enabled = state
        Next
        Me.myowner.o_stoarage.set_bits(0, &H35, 7, Dec2Bin(ControlFunctionCountBox.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Same row rule for the Internruf rows, but the count goes into bits 3 to 0 of byte &amp;H35,
    ''' so both counts share that one byte.
    ''' </summary>
    Protected Sub cb_anzahl_ir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IrCountBox.SelectedIndexChanged
        For i As Integer = 0 To 9
            Dim state As Boolean = IrCountBox.SelectedIndex > i
            Me.ir_controls(i, 0).Enabled = state
            Me.ir_controls(i, 1).Enabled = state
        Next
        Me.myowner.o_stoarage.set_bits(0, &H35, 3, Dec2Bin(IrCountBox.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' form_main.tastendialog works as a guard: the dialog opens only while the flag is False and
    ''' sets it to True, so further clicks do nothing until it is False again.
    ''' </summary>
    Private Sub Fvm1000Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fvm1000Button.Click
        If form_main.tastendialog = False Then
            form_main.tastendialog = True
            Dim b As New dialog_bildspeichertaste_neu(Me.Fvm1000Button, Me.myowner)
            b.StartPosition = FormStartPosition.CenterScreen
            b.Show(Me)
        End If
    End Sub


    ''' <summary>
    ''' Bit 5 of byte &amp;HF, alongside the other flags the Load handler reads from that byte.
    ''' </summary>
    Private Sub cb_etagenvideof_aktivieren_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_etagenvideof_aktivieren.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, &HF, 5, Me.cb_etagenvideof_aktivieren.Checked)
    End Sub


    Private Sub b_sms_Click(sender As System.Object, e As System.EventArgs) Handles b_sms.Click
        ' Uses the same form_main.tastendialog flag as the Fvm1000 button, so while either dialog
        ' has set it, neither button opens another.
        If form_main.tastendialog = False Then
            form_main.tastendialog = True
            Dim b As New dialog_sms(Me.Fvm1000Button, Me.myowner)
            b.StartPosition = FormStartPosition.CenterScreen
            b.Show(Me)
        End If
    End Sub


    Partial Public Class skystaste
        Inherits Control



    End Class

End Class
