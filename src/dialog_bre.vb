''' <summary>
''' Edits the settings of one BreDevice through the bit and byte fields of block 0 in its
''' o_stoarage. Load fills every control from storage. Each control's CheckedChanged,
''' SelectedIndexChanged or Leave handler then writes its value straight back, so storage changes as
''' the user edits rather than at a save step. Load wraps this in resistent = True and restores the
''' Status it read first, because setting Checked, SelectedItem and SelectedIndex there raises the
''' same write-back handlers. Some fields are shared by several controls, such as byte 16 bit 4,
''' written by one of two checkboxes depending on the toggle mode, and flag bits 7 to 4, copied into
''' all ten serial-number slots.
''' </summary>
Public Class dialog_bre
    ''' <summary>
    ''' Device whose o_stoarage, bezeichung, bemerkung and version strings this form reads and
    ''' writes. It must be assigned before the form is shown, because Load dereferences it at once.
    ''' </summary>
    Public myowner As BreDevice
    ''' <summary>
    ''' One delay choice for the Anzug and Abfall combo boxes. The delay is held in half-second
    ''' units and pre-split into the two bytes that storage keeps in separate places.
    ''' </summary>
    Private Class zeit_item
        Public Name As String
        Public HalbSekunden As Integer
        Private lbyte As Byte
        Private hbyte As Byte
        ''' <summary>
        ''' The byte split assumes a non-negative value below 65536. The largest value built in Load
        ''' is 3600, so the high byte never exceeds 14.
        ''' </summary>
        Public Sub New(ByVal sName As String, ByVal iHalbSekunden As Integer)
            Name = sName
            HalbSekunden = iHalbSekunden
            ' Example: 30 min is 3600 half-seconds, so lbyte = 3600 Mod 256 = 16 and hbyte = 3600
            ' \ 256 = 14. Read back, 16 + 14 * 256 gives 3600 again.
            lbyte = HalbSekunden Mod 256
            hbyte = HalbSekunden \ 256

        End Sub
        ''' <summary>
        ''' With no DisplayMember set, a ComboBox shows each item through ToString, so the list
        ''' displays Name and not the number.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
        Public Function highbyte() As Byte
            Return hbyte
        End Function
        Public Function lowbyte() As Byte
            Return lbyte
        End Function
    End Class
    ''' <summary>
    ''' Runs however the form was closed, and clears the visibility flag on the owning device.
    ''' </summary>
    Private Sub dialog_bre_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub
    Private Sub dialog_bre_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each caption comes from set_string, given a text number and a German text. Controls with
        ' the same meaning reuse a number, for example 58 for all three Etagenruf boxes and 840,
        ' 839 and 838 for the three sets of mode radio buttons.
        b_protokoll.Text = set_string(76, "Protokoll eingeben")
        b_snloeschen.Text = set_string(690, "Seriennummern löschen")
        cb_beioeffnen_melder.Text = set_string(688, "Protokoll bei Öffnen des Sensors senden")
        cb_beischliessen_melder.Text = set_string(689, "Protokoll bei Schließen des Sensors senden")
        cb_etagenruf_ausl.Text = set_string(58, "Etagenruf")
        cb_etagenruf_sn1.Text = set_string(58, "Etagenruf")
        cb_etagenruf_sn2.Text = set_string(58, "Etagenruf")
        cb_gespraech_ausl.Text = set_string(54, "Gesprächsanfang")
        cb_gespraech_sn1.Text = set_string(54, "Gesprächsanfang")
        cb_gespraech_sn2.Text = set_string(54, "Gesprächsanfang")
        cb_internruf_sn1.Text = set_string(56, "Internruf")
        cb_internruf_sn2.Text = set_string(56, "Internruf")
        cb_licht_ausl.Text = set_string(196, "Licht")
        cb_oeffnetrelais_melder.Text = set_string(686, "Öffnen des Sensors öffnet Aktor")
        cb_prosperre.Text = set_string(63, "Programmiersperre")
        cb_ruecksetzen_ausl.Text = set_string(680, "Rücksetzen bei Geprächsende")
        cb_schliesst_sensor1.Text = set_string(687, "Schließen des Sensors schließt Aktor")
        cb_schliesst_sensor2.Text = set_string(841, "Schließen des Sensors schaltet Aktor um")
        cb_sfk_ausl.Text = set_string(52, "Steuerfunktion")
        cb_steuer_sn1.Text = set_string(52, "Steuerfunktion")
        cb_steuer_sn2.Text = set_string(52, "Steuerfunktion")
        cb_steuer10_el.Text = set_string(398, "Steuerfunktion 10")
        cb_steuer8_el.Text = set_string(134, "Steuerfunktion 8")
        cb_steuer9_el.Text = set_string(397, "Steuerfunktion 9")
        cb_tuerkurz_ausl.Text = set_string(683, "Türöffnerfunktion kurz")
        cb_tuerlang_ausl.Text = set_string(682, "Türöffnerfunktion lang")
        cb_tueroeffner_sn1.Text = set_string(55, "Türöffnerfunktion")
        cb_tueroeffner_sn2.Text = set_string(55, "Türöffnerfunktion")
        cb_tuerruf_ausl.Text = set_string(57, "Türruf")
        cb_tuerruf_el.Text = set_string(57, "Türruf")
        cb_tuerruf_sn1.Text = set_string(57, "Türruf")
        cb_tuerruf_sn2.Text = set_string(57, "Türruf")
        cb_zutritt_ausl.Text = set_string(681, "Zutritt erteilt")

        GroupBox1.Text = set_string(837, "Aktor")
        GroupBox2.Text = set_string(836, "Bedingung")
        GroupBox3.Text = set_string(833, "Betriebsart")
        GroupBox4.Text = set_string(836, "Bedingung")
        GroupBox5.Text = set_string(837, "Aktor")
        GroupBox6.Text = set_string(1134, "Bedingungen mit AS-Adresse")
        GroupBox7.Text = set_string(837, "Aktor")
        GroupBox8.Text = set_string(954, "Bedingungen ohne AS-Adresse")

        l_sfk_sn1.Text = set_string(52, "Steuerfunktion")
        l_sfk_sn2.Text = set_string(52, "Steuerfunktion")


        Label1.Text = set_string(684, "AS Adresse")
        Label10.Text = set_string(59, "Seriennummer")
        Label12.Text = set_string(59, "Seriennummer")
        Label3.Text = set_string(685, "Sensorprotokoll:")
        Label4.Text = set_string(691, "Seriennummern:")
        Label5.Text = set_string(696, "Bezeichnung:")
        Label6.Text = set_string(695, "Bemerkung:")
        Label7.Text = set_string(694, "Anzugsverzögerung:")
        Label8.Text = set_string(693, "Abfallverzögerung:")

        rb_aa_not_toggle.Text = set_string(840, "einschalten")
        rb_aa_toggle1.Text = set_string(839, "ausschalten")
        rb_aa_toggle2.Text = set_string(838, "umschalten")
        rb_not_toggle.Text = set_string(835, "Ein-/ Ausschalter")
        rb_sn1_not_toggle.Text = set_string(840, "einschalten")
        rb_sn1_toggle1.Text = set_string(839, "ausschalten")
        rb_sn1_toggle2.Text = set_string(838, "umschalten")
        rb_sn2_not_toggle.Text = set_string(840, "einschalten")
        rb_sn2_toggle1.Text = set_string(839, "ausschalten")
        rb_sn2_toggle2.Text = set_string(838, "umschalten")
        rb_toggle.Text = set_string(834, "Ein-/ Umschalter")

        Tab_Allg_Ausl.Text = set_string(71, "Allg. Auslösung")
        Tab_Etagen.Text = set_string(70, "Etagenlicht Steuerung")
        Tab_Melder.Text = set_string(815, "Sensor")
        Tab_Para.Text = set_string(61, "Parameter")

        Tab_SN1.Text = set_string(697, "Seriennummer 1")
        Tab_SN2.Text = set_string(698, "Seriennummer 2")
        Dim i As Integer
        Dim status As Char
        Dim item As zeit_item
        ' Status is saved here and put back at the end of Load, so the write-back handlers
        ' triggered while filling the controls do not leave Status altered.
        status = myowner.o_stoarage.Status
        ' Stays True until every control below has been filled. It is switched off again just
        ' before Status is restored.
        myowner.o_stoarage.resistent = True    ' Fest schreiben
        ' The first entries of the two lists have different captions but the same value 0, so a
        ' stored zero shows as deactivated pull-in delay but as infinite drop-out delay.
        item = New zeit_item(set_string(791, "deaktiviert"), 0)
        cb_anzug.Items.Add(item)
        item = New zeit_item(set_string(792, "unendlich"), 0)
        cb_abfall.Items.Add(item)
        ' Both lists receive the same zeit_item instances and stay in ascending HalbSekunden
        ' order. The selection loops further down depend on that order.
        For i = 1 To 19           ' 0,5 Sekunden bis 9,5 Sekunden 
            ' i / 2 is a Double, so the caption follows the current culture's decimal separator.
            ' For example, i = 3 gives 1.5 or 1,5 seconds with a value of 3 half-seconds.
            item = New zeit_item(i / 2 & " sec.", i)
            cb_anzug.Items.Add(item)
            cb_abfall.Items.Add(item)
        Next
        For i = 10 To 60          ' 10 Sekunden bis 1 Minute
            item = New zeit_item(i & " sec.", i * 2)
            cb_anzug.Items.Add(item)
            cb_abfall.Items.Add(item)
        Next
        For i = 10 To 50 Step 10  ' 1 Minute 10 Sekunden bis 1 Minute 50 Sekunden
            ' Ten-second steps between one and two minutes. For example, i = 30 gives (60 + 30) *
            ' 2 = 180 half-seconds.
            item = New zeit_item("1 min., " & i & " sec.", (60 + i) * 2)
            cb_anzug.Items.Add(item)
            cb_abfall.Items.Add(item)
        Next i
        For i = 2 To 30           ' 2 Minuten bis 30 Minuten 
            ' Whole minutes from 2 to 30, in steps of 120 half-seconds, ending at 3600.
            item = New zeit_item(i & " min.", i * 60 * 2)
            cb_anzug.Items.Add(item)
            cb_abfall.Items.Add(item)
        Next i
        ' Fills the AS address list for the range 0 to 63, which is every value the 6-bit field
        ' read below can hold.
        cb_as_ausl.InitializeItems(0, 63, "", -1, False)
        ' Serial number 1 occupies the slot starting at byte 0. Its flag byte is byte 3, with bits
        ' 0 to 5 as call and function flags and bit 7 as the mode bit, and its control-function
        ' number is in byte 4.
        tb_sn1.load_my_address(0, 0, myowner.o_stoarage)
        cb_etagenruf_sn1.Checked = myowner.o_stoarage.get_bit(0, 3, 0)
        cb_tuerruf_sn1.Checked = myowner.o_stoarage.get_bit(0, 3, 1)
        cb_tueroeffner_sn1.Checked = myowner.o_stoarage.get_bit(0, 3, 2)
        cb_gespraech_sn1.Checked = myowner.o_stoarage.get_bit(0, 3, 3)
        cb_steuer_sn1.Checked = myowner.o_stoarage.get_bit(0, 3, 4)
        cb_internruf_sn1.Checked = myowner.o_stoarage.get_bit(0, 3, 5)
        ' The byte value is implicitly converted to text. tb_sfk_sn1_Leave converts it back when
        ' writing byte 4.
        tb_sfk_sn1.Text = myowner.o_stoarage.get_byte(0, 4)
        ' Serial number 2 uses the same layout five bytes further on: address from byte 5, flags
        ' in byte 8, control-function number in byte 9.
        tb_sn2.load_my_address(0, 5, myowner.o_stoarage)
        cb_etagenruf_sn2.Checked = myowner.o_stoarage.get_bit(0, 8, 0)
        cb_tuerruf_sn2.Checked = myowner.o_stoarage.get_bit(0, 8, 1)
        cb_tueroeffner_sn2.Checked = myowner.o_stoarage.get_bit(0, 8, 2)
        cb_gespraech_sn2.Checked = myowner.o_stoarage.get_bit(0, 8, 3)
        cb_steuer_sn2.Checked = myowner.o_stoarage.get_bit(0, 8, 4)
        cb_internruf_sn2.Checked = myowner.o_stoarage.get_bit(0, 8, 5)
        tb_sfk_sn2.Text = myowner.o_stoarage.get_byte(0, 9)

        ' The 6-bit field starting at byte 10 bit 5 is used directly as the list index.
        ' cb_as_ausl_SelectedIndexChanged writes the index back to the same bits.
        cb_as_ausl.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 10, 5, 6))
        cb_etagenruf_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 0)
        cb_tuerruf_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 1)
        cb_tuerkurz_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 2)
        cb_licht_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 3)
        cb_sfk_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 4)
        ' Set explicitly because CheckedChanged only fires when the value actually changes. If the
        ' loaded bit equals the designer's default, cb_sfk_ausl_CheckedChanged would never run to
        ' do this.
        tb_sfk_ausl.Enabled = cb_sfk_ausl.Checked
        cb_tuerlang_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 5)
        cb_gespraech_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 6)
        cb_zutritt_ausl.Checked = myowner.o_stoarage.get_bit(0, 11, 7)
        cb_ruecksetzen_ausl.Checked = myowner.o_stoarage.get_bit(0, 30, 0)
        ' The pull-in delay is stored as low byte 12 plus high byte 28. For example, 16 and 14
        ' give 3600 half-seconds.
        Dim Anzug As Integer = myowner.o_stoarage.get_byte(0, 12) + myowner.o_stoarage.get_byte(0, 28) * 256
        ' Selects the last item whose value does not exceed the stored one, so an exact match is
        ' chosen and anything in between rounds down. For example, 101 selects the 50 sec. item
        ' (100), and anything above 3600 leaves 30 min. selected. Each assignment raises
        ' cb_anzug_SelectedIndexChanged, which rewrites bytes 12 and 28.
        For Each item In cb_anzug.Items
            If item.HalbSekunden > Anzug Then
                Exit For
            End If
            cb_anzug.SelectedItem = item
        Next
        ' Same scheme for the drop-out delay, using low byte 13 and high byte 29 and the same
        ' round-down selection.
        Dim Abfall As Integer = myowner.o_stoarage.get_byte(0, 13) + myowner.o_stoarage.get_byte(0, 29) * 256
        For Each item In cb_abfall.Items
            If item.HalbSekunden > Abfall Then
                Exit For
            End If
            cb_abfall.SelectedItem = item
        Next

        ' Byte 16 bit 6 selects between the on/off mode and the toggle mode. Setting rb_toggle
        ' first raises rb_toggle_CheckedChanged, which enables the toggle-mode buttons before the
        ' branch below checks them.
        rb_toggle.Checked = myowner.o_stoarage.get_bit(0, 16, 6)
        rb_not_toggle.Checked = Not myowner.o_stoarage.get_bit(0, 16, 6)

        ' Each of the three mode bits (byte 3 bit 7, byte 8 bit 7, byte 16 bit 5) is clear when
        ' einschalten is chosen. A set bit means ausschalten in on/off mode and umschalten in
        ' toggle mode.
        rb_sn1_not_toggle.Checked = Not myowner.o_stoarage.get_bit(0, 3, 7)
        rb_sn2_not_toggle.Checked = Not myowner.o_stoarage.get_bit(0, 8, 7)
        rb_aa_not_toggle.Checked = Not myowner.o_stoarage.get_bit(0, 16, 5)


        ' Only the button that belongs to the current mode is loaded from the set bit. The
        ' counterpart of the other mode stays disabled through the mode handlers.
        If rb_not_toggle.Checked Then
            rb_sn1_toggle1.Checked = myowner.o_stoarage.get_bit(0, 3, 7)
            rb_sn2_toggle1.Checked = myowner.o_stoarage.get_bit(0, 8, 7)
            rb_aa_toggle1.Checked = myowner.o_stoarage.get_bit(0, 16, 5)
            ' Byte 16 bit 4 is shown by cb_schliesst_sensor1 in on/off mode and by
            ' cb_schliesst_sensor2 in toggle mode. Both checkboxes write this same bit.
            cb_schliesst_sensor1.Checked = myowner.o_stoarage.get_bit(0, 16, 4)
        Else
            rb_sn1_toggle2.Checked = myowner.o_stoarage.get_bit(0, 3, 7)
            rb_sn2_toggle2.Checked = myowner.o_stoarage.get_bit(0, 8, 7)
            rb_aa_toggle2.Checked = myowner.o_stoarage.get_bit(0, 16, 5)
            cb_schliesst_sensor2.Checked = myowner.o_stoarage.get_bit(0, 16, 4)
        End If
        cb_prosperre.Checked = myowner.o_stoarage.get_bit(0, 16, 7)

        ' Set to 255, the largest value byte 14 can hold, before the stored value is placed in the
        ' box.
        tb_sfk_ausl.max = 255
        tb_sfk_ausl.Text = myowner.o_stoarage.get_byte(0, 14)

        cb_beioeffnen_melder.Checked = myowner.o_stoarage.get_bit(0, 16, 1)
        cb_beischliessen_melder.Checked = myowner.o_stoarage.get_bit(0, 16, 2)
        cb_oeffnetrelais_melder.Checked = myowner.o_stoarage.get_bit(0, 16, 3)

        ' Byte 16 bit 0 chooses the sensor protocol length: clear means bytes 17 to 18 (4 hex
        ' digits), set means bytes 17 to 20 (8 hex digits). tb_protokoll_melder_Leave maintains
        ' that bit.
        Dim max_byte = 18
        If myowner.o_stoarage.get_bit(0, 16, 0) Then
            max_byte = 20
        End If
        For i = 17 To max_byte
            ' Each byte becomes two hex digits, the high nibble (bits 7 to 4) first and then the
            ' low nibble. A byte 0x3A therefore appends 3A to whatever text the box already holds.
            tb_protokoll_melder.Text &= bin2hex(myowner.o_stoarage.get_bits(0, i, 7, 4))
            tb_protokoll_melder.Text &= bin2hex(myowner.o_stoarage.get_bits(0, i, 3, 4))
        Next
        ' Ten serial-number slots of three bytes each, starting at bytes 32, 35 and so on up to
        ' 59. Each number is 20 bits starting at bit 3 of the slot's first byte, so its range is 0
        ' to 1048575.
        tb_sn1_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 32, 3, 20))
        tb_sn2_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 35, 3, 20))
        tb_sn3_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 38, 3, 20))
        tb_sn4_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 41, 3, 20))
        tb_sn5_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 44, 3, 20))
        tb_sn6_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 47, 3, 20))
        tb_sn7_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 50, 3, 20))
        tb_sn8_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 53, 3, 20))
        tb_sn9_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 56, 3, 20))
        tb_sn10_el.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 59, 3, 20))
        ' Bits 7 to 4 of each slot's first byte are written identically into all ten slots by the
        ' flag handlers. Only the copy in slot 32 is read back here.
        cb_steuer8_el.Checked = myowner.o_stoarage.get_bit(0, 32, 7)
        cb_steuer9_el.Checked = myowner.o_stoarage.get_bit(0, 32, 6)
        cb_steuer10_el.Checked = myowner.o_stoarage.get_bit(0, 32, 5)
        cb_tuerruf_el.Checked = myowner.o_stoarage.get_bit(0, 32, 4)
        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = status
        ' Refreshes the main form's tree after loading. The Leave handler of tb_bezeichnung does
        ' the same after a name change.
        form_main.UpdateTree(False)
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")                         ' Version
        ' A device whose software version is empty shows the not-read text and an empty hardware
        ' label instead of the Software and Hardware lines.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")            ' Software: nicht ausgelesen
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub
    Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub Tab_SN1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_SN1.Click

    End Sub

    ''' <summary>
    ''' Writes the chosen pull-in delay as low byte 12 and high byte 28. Only the second write
    ''' passes True as the last argument. This handler also runs for every selection made in Load's
    ''' round-down loop.
    ''' </summary>
    Private Sub cb_anzug_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_anzug.SelectedIndexChanged
        Dim item As zeit_item
        item = cb_anzug.SelectedItem
        myowner.o_stoarage.set_byte(0, 12, item.lowbyte, False)
        myowner.o_stoarage.set_byte(0, 28, item.highbyte, True)

    End Sub

    ''' <summary>
    ''' Same split for the drop-out delay into bytes 13 and 29, again passing True only on the
    ''' second write.
    ''' </summary>
    Private Sub cb_abfall_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_abfall.SelectedIndexChanged
        Dim item As zeit_item
        item = cb_abfall.SelectedItem
        myowner.o_stoarage.set_byte(0, 13, item.lowbyte, False)
        myowner.o_stoarage.set_byte(0, 29, item.highbyte, True)

    End Sub

    ''' <summary>
    ''' Byte 16 bits 1, 2 and 3 are plain on/off flags for the sensor tab, each written whenever its
    ''' checkbox changes.
    ''' </summary>
    Private Sub cb_beischliessen_melder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_beischliessen_melder.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 2, cb_beischliessen_melder.Checked)
    End Sub

    Private Sub cb_beioeffnen_melder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_beioeffnen_melder.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 1, cb_beioeffnen_melder.Checked)
    End Sub

    ''' <summary>
    ''' Writes the same byte 16 bit 4 as cb_schliesst_sensor2_CheckedChanged. Whichever checkbox is
    ''' enabled for the current mode is the one the user can change.
    ''' </summary>
    Private Sub cb_schliesst_sensor1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_schliesst_sensor1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 4, cb_schliesst_sensor1.Checked)
    End Sub

    Private Sub cb_oeffnetrelais_melder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_oeffnetrelais_melder.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 3, cb_oeffnetrelais_melder.Checked)
    End Sub

    Private Sub cb_prosperre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_prosperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 7, cb_prosperre.Checked)
    End Sub

    Private Sub cb_toggle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' An empty box is skipped and leaves the stored number untouched. Otherwise the decimal text
    ''' is converted by Dec2Bin and written into the 20 bits from bit 3 of byte 32. The other nine
    ''' Leave handlers differ only in the byte, 3 apart.
    ''' </summary>
    Private Sub tb_sn1_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn1_el.Leave
        If tb_sn1_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 32, 3, Dec2Bin(tb_sn1_el.Text), 20)
        End If
    End Sub

    Private Sub tb_sn2_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn2_el.Leave
        If tb_sn2_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 35, 3, Dec2Bin(tb_sn2_el.Text), 20)
        End If

    End Sub

    Private Sub tb_sn3_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn3_el.Leave
        If tb_sn3_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 38, 3, Dec2Bin(tb_sn3_el.Text), 20)
        End If

    End Sub

    Private Sub tb_sn4_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn4_el.Leave
        If tb_sn4_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 41, 3, Dec2Bin(tb_sn4_el.Text), 20)
        End If

    End Sub

    Private Sub tb_sn5_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn5_el.Leave
        If tb_sn5_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 44, 3, Dec2Bin(tb_sn5_el.Text), 20)
        End If
    End Sub

    Private Sub tb_sn6_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn6_el.Leave
        If tb_sn6_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 47, 3, Dec2Bin(tb_sn6_el.Text), 20)
        End If

    End Sub

    Private Sub tb_sn7_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn7_el.Leave
        If tb_sn7_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 50, 3, Dec2Bin(tb_sn7_el.Text), 20)
        End If

    End Sub

    Private Sub tb_sn8_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn8_el.Leave
        If tb_sn8_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 53, 3, Dec2Bin(tb_sn8_el.Text), 20)
        End If

    End Sub

    Private Sub tb_sn9_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn9_el.Leave
        If tb_sn9_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 56, 3, Dec2Bin(tb_sn9_el.Text), 20)
        End If

    End Sub

    Private Sub tb_sn10_el_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn10_el.Leave
        If tb_sn10_el.Text <> "" Then
            myowner.o_stoarage.set_bits(0, 59, 3, Dec2Bin(tb_sn10_el.Text), 20)
        End If


    End Sub

    ''' <summary>
    ''' The loop visits bytes 32, 35 up to 59, the first byte of each of the ten slots. One checkbox
    ''' therefore sets bit 7 in every slot at once. The next three handlers do the same for bits 6,
    ''' 5 and 4.
    ''' </summary>
    Private Sub cb_steuer8_el_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_steuer8_el.CheckedChanged
        For i = 32 To 59 Step 3
            myowner.o_stoarage.set_bit(0, i, 7, cb_steuer8_el.Checked)
        Next
    End Sub

    Private Sub cb_steuer9_el_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_steuer9_el.CheckedChanged
        For i = 32 To 59 Step 3
            myowner.o_stoarage.set_bit(0, i, 6, cb_steuer9_el.Checked)
        Next

    End Sub

    Private Sub cb_steuer10_el_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_steuer10_el.CheckedChanged
        For i = 32 To 59 Step 3
            myowner.o_stoarage.set_bit(0, i, 5, cb_steuer10_el.Checked)
        Next

    End Sub

    Private Sub cb_tuerruf_el_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tuerruf_el.CheckedChanged
        For i = 32 To 59 Step 3
            myowner.o_stoarage.set_bit(0, i, 4, cb_tuerruf_el.Checked)
        Next

    End Sub

    ''' <summary>
    ''' Clearing the four flag boxes raises their handlers, which clear bits 7 to 4 in all ten
    ''' slots, but only for boxes whose state actually changes.
    ''' </summary>
    Private Sub b_snloeschen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_snloeschen.Click
        cb_steuer8_el.Checked = False
        cb_steuer9_el.Checked = False
        cb_steuer10_el.Checked = False
        cb_tuerruf_el.Checked = False

        ' Assigning Text in code does not raise Leave. The Leave handlers are therefore called
        ' directly afterwards so that the zeros reach storage.
        tb_sn1_el.Text = 0
        tb_sn2_el.Text = 0
        tb_sn3_el.Text = 0
        tb_sn4_el.Text = 0
        tb_sn5_el.Text = 0
        tb_sn6_el.Text = 0
        tb_sn7_el.Text = 0
        tb_sn8_el.Text = 0
        tb_sn9_el.Text = 0
        tb_sn10_el.Text = 0
        tb_sn1_el_Leave(tb_sn1_el, EventArgs.Empty)
        tb_sn2_el_Leave(tb_sn2_el, EventArgs.Empty)
        tb_sn3_el_Leave(tb_sn3_el, EventArgs.Empty)
        tb_sn4_el_Leave(tb_sn4_el, EventArgs.Empty)
        tb_sn5_el_Leave(tb_sn5_el, EventArgs.Empty)
        tb_sn6_el_Leave(tb_sn6_el, EventArgs.Empty)
        tb_sn7_el_Leave(tb_sn7_el, EventArgs.Empty)
        tb_sn8_el_Leave(tb_sn8_el, EventArgs.Empty)
        tb_sn9_el_Leave(tb_sn9_el, EventArgs.Empty)
        tb_sn10_el_Leave(tb_sn10_el, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The text is passed to set_byte for byte 4 through implicit conversion, so non-numeric text
    ''' fails there rather than being skipped.
    ''' </summary>
    Private Sub tb_sfk_sn1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sfk_sn1.Leave
        myowner.o_stoarage.set_byte(0, 4, tb_sfk_sn1.Text, True)
    End Sub

    Private Sub cb_etagenruf_sn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_etagenruf_sn1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 3, 0, cb_etagenruf_sn1.Checked)
    End Sub


    Private Sub cb_tuerruf_sn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tuerruf_sn1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 3, 1, cb_tuerruf_sn1.Checked)
    End Sub

    Private Sub cb_internruf_sn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_internruf_sn1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 3, 5, cb_internruf_sn1.Checked)
    End Sub


    Private Sub cb_tueroeffner_sn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tueroeffner_sn1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 3, 2, cb_tueroeffner_sn1.Checked)
    End Sub

    Private Sub cb_gespraech_sn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gespraech_sn1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 3, 3, cb_gespraech_sn1.Checked)
    End Sub

    ''' <summary>
    ''' Besides bit 4 of byte 3, the checkbox also shows or hides the function-number box and its
    ''' label. The Checked assignment in Load runs this whenever the loaded value differs from the
    ''' designer default.
    ''' </summary>
    Private Sub cb_steuer_sn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_steuer_sn1.CheckedChanged
        myowner.o_stoarage.set_bit(0, 3, 4, cb_steuer_sn1.Checked)
        tb_sfk_sn1.Visible = cb_steuer_sn1.Checked
        l_sfk_sn1.Visible = cb_steuer_sn1.Checked
    End Sub

    Private Sub cb_flipflop_sn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Serial number 2 counterpart of tb_sfk_sn1_Leave, writing byte 9.
    ''' </summary>
    Private Sub tb_sfk_sn2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sfk_sn2.Leave
        myowner.o_stoarage.set_byte(0, 9, tb_sfk_sn2.Text, True)
    End Sub


    Private Sub cb_etagenruf_sn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_etagenruf_sn2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 0, cb_etagenruf_sn2.Checked)
    End Sub

    Private Sub cb_tuerruf_sn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tuerruf_sn2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 1, cb_tuerruf_sn2.Checked)
    End Sub

    Private Sub cb_internruf_sn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_internruf_sn2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 5, cb_internruf_sn2.Checked)
    End Sub

    Private Sub cb_tueroeffner_sn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tueroeffner_sn2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 2, cb_tueroeffner_sn2.Checked)
    End Sub

    Private Sub cb_gespraech_sn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gespraech_sn2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 3, cb_gespraech_sn2.Checked)
    End Sub

    Private Sub cb_steuer_sn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_steuer_sn2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 4, cb_steuer_sn2.Checked)
        l_sfk_sn2.Visible = cb_steuer_sn2.Checked
        tb_sfk_sn2.Visible = cb_steuer_sn2.Checked

    End Sub

    ''' <summary>
    ''' Applied only when the box loses focus, and followed by a tree refresh so the main form can
    ''' show the new name.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    ''' <summary>
    ''' Unlike the name, the remark is copied on every keystroke and needs no tree refresh.
    ''' </summary>
    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ''' <summary>
    ''' Hands the protocol text box itself to the default dialog_melder_protokoll instance, which is
    ''' then shown with this form as owner. That dialog can then edit tb_protokoll_melder directly.
    ''' </summary>
    Private Sub b_protokoll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_protokoll.Click

        dialog_melder_protokoll.tb_melderprotokoll = tb_protokoll_melder
        dialog_melder_protokoll.Show(Me)
    End Sub

    ''' <summary>
    ''' Text of any length other than 4 or 8 is ignored on leaving, and storage keeps its previous
    ''' protocol.
    ''' </summary>
    Private Sub tb_protokoll_melder_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_protokoll_melder.Leave
        If (tb_protokoll_melder.Text.Length <> 4) And (tb_protokoll_melder.Text.Length <> 8) Then
            Exit Sub
        End If
        ' Each pair of hex digits goes to byte 17 + i / 2. For example, 12AB writes 0x12 to byte
        ' 17 and 0xAB to byte 18. With 8 digits, bytes 19 and 20 are written too.
        For i = 0 To tb_protokoll_melder.Text.Length - 1 Step 2
            myowner.o_stoarage.set_byte(0, 17 + i / 2, Val("&H" & tb_protokoll_melder.Text.Substring(0 + i, 2)), True)
        Next

        ' Records the length choice in byte 16 bit 0, so Load reads back 2 or 4 bytes to match.
        myowner.o_stoarage.set_bit(0, 16, 0, tb_protokoll_melder.Text.Length > 4)
    End Sub

    ''' <summary>
    ''' Byte 11 holds the eight general-trigger flags. Bits 0 to 7 are written by this and the
    ''' following handlers in the order Etagenruf, Türruf, Tür kurz, Licht, Steuerfunktion, Tür
    ''' lang, Gespräch, Zutritt.
    ''' </summary>
    Private Sub cb_etagenruf_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_etagenruf_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 0, cb_etagenruf_ausl.Checked)
    End Sub


    Private Sub cb_tuerruf_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tuerruf_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 1, cb_tuerruf_ausl.Checked)
    End Sub

    Private Sub cb_tuerkurz_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tuerkurz_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 2, cb_tuerkurz_ausl.Checked)
    End Sub

    Private Sub cb_tuerlang_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_tuerlang_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 5, cb_tuerlang_ausl.Checked)
    End Sub

    Private Sub cb_licht_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_licht_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 3, cb_licht_ausl.Checked)
    End Sub

    ''' <summary>
    ''' Besides setting bit 4, this also enables the function-number box only while the
    ''' control-function trigger is on.
    ''' </summary>
    Private Sub cb_sfk_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_sfk_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 4, cb_sfk_ausl.Checked)
        tb_sfk_ausl.Enabled = cb_sfk_ausl.Checked
    End Sub

    Private Sub cb_gespraech_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gespraech_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 6, cb_gespraech_ausl.Checked)
    End Sub

    Private Sub cb_zutritt_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_zutritt_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 11, 7, cb_zutritt_ausl.Checked)
    End Sub

    Private Sub cb_ruecksetzen_ausl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_ruecksetzen_ausl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 30, 0, cb_ruecksetzen_ausl.Checked)
    End Sub

    ''' <summary>
    ''' Stores the list index as a 6-bit value starting at byte 10 bit 5. For example, index 5 is
    ''' written as the bits 000101.
    ''' </summary>
    Private Sub cb_as_ausl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_as_ausl.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 10, 5, Dec2Bin(cb_as_ausl.SelectedIndex), 6)
    End Sub

    ''' <summary>
    ''' CInt of the text becomes byte 14. Empty or non-numeric text raises an error here.
    ''' </summary>
    Private Sub tb_sfk_ausl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sfk_ausl.Leave
        myowner.o_stoarage.set_byte(0, 14, CInt(tb_sfk_ausl.Text), True)
    End Sub

    ''' <summary>
    ''' Runs whenever rb_not_toggle gains or loses its check. It stores rb_toggle's state in byte 16
    ''' bit 6, so the bit follows the mode as long as the two buttons stay opposite.
    ''' </summary>
    Private Sub rb_not_toggle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_not_toggle.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 6, rb_toggle.Checked)
        ' Switching to on/off mode enables the ausschalten buttons and disables the umschalten
        ' ones. Each check is copied from the disabled button, so the mode bits themselves keep
        ' their values and only their meaning changes.
        If rb_not_toggle.Checked Then
            cb_schliesst_sensor1.Enabled = True
            cb_schliesst_sensor2.Enabled = False
            cb_schliesst_sensor1.Checked = cb_schliesst_sensor2.Checked
            rb_sn1_toggle1.Enabled = True
            rb_sn1_toggle2.Enabled = False
            rb_sn1_toggle1.Checked = rb_sn1_toggle2.Checked
            rb_sn2_toggle1.Enabled = True
            rb_sn2_toggle2.Enabled = False
            rb_sn2_toggle1.Checked = rb_sn2_toggle2.Checked
            rb_aa_toggle1.Enabled = True
            rb_aa_toggle2.Enabled = False
            rb_aa_toggle1.Checked = rb_aa_toggle2.Checked
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the branch in rb_not_toggle_CheckedChanged for toggle mode. It does not write byte
    ''' 16 bit 6 itself, because rb_not_toggle's handler does.
    ''' </summary>
    Private Sub rb_toggle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_toggle.CheckedChanged
        If rb_toggle.Checked Then
            cb_schliesst_sensor1.Enabled = False
            cb_schliesst_sensor2.Enabled = True
            cb_schliesst_sensor2.Checked = cb_schliesst_sensor1.Checked
            rb_sn1_toggle1.Enabled = False
            rb_sn1_toggle2.Enabled = True
            rb_sn1_toggle2.Checked = rb_sn1_toggle1.Checked
            rb_sn2_toggle1.Enabled = False
            rb_sn2_toggle2.Enabled = True
            rb_sn2_toggle2.Checked = rb_sn2_toggle1.Checked
            rb_aa_toggle1.Enabled = False
            rb_aa_toggle2.Enabled = True
            rb_aa_toggle2.Checked = rb_aa_toggle1.Checked
        End If
    End Sub

    ''' <summary>
    ''' The bit is the inverse of the einschalten button. Checking either other button of the group
    ''' sets it, and checking einschalten clears it.
    ''' </summary>
    Private Sub rb_sn1_not_toggle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_sn1_not_toggle.CheckedChanged
        myowner.o_stoarage.set_bit(0, 3, 7, Not rb_sn1_not_toggle.Checked)
    End Sub

    Private Sub rb_sn2_not_toggle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_sn2_not_toggle.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 7, Not rb_sn2_not_toggle.Checked)
    End Sub

    Private Sub rb_aa_not_toggle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_aa_not_toggle.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 5, Not rb_aa_not_toggle.Checked)
    End Sub

    ''' <summary>
    ''' Toggle-mode counterpart of cb_schliesst_sensor1_CheckedChanged, writing the same byte 16 bit
    ''' 4.
    ''' </summary>
    Private Sub cb_schliesst_sensor2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_schliesst_sensor2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 16, 4, cb_schliesst_sensor2.Checked)
    End Sub
End Class
