' Edits the configuration of one device, held in myowner.o_stoarage, through a tabbed WinForms
' dialog. Load reads bits and bytes of row 0 of that storage into checkboxes and combo boxes. Each
' control's change handler writes its own bit or byte straight back, so there is no separate save
' step. The device name ("BVS30:", "VBVS30:", or one containing "GFA" or "NBV3210") decides which
' controls are shown. It also decides what the BVS/VBVS switch button does. A filter-mode button
' sends pause and resume commands over form_main.SP_Bus, and closing the dialog sends the resume
' command if it is still pending.
Imports CymeLin.Module_MultiLanguage

Public Class dialog_bvs30
    ''' <summary>
    ''' The device being edited; it must be assigned before the form loads, because Load, FormClosed
    ''' and every change handler dereference it without a check.
    ''' </summary>
    Public myowner As Bvs30Device

    ''' <summary>
    ''' Tracks the filter-mode state as this dialog last set it. It starts True for each new dialog,
    ''' is flipped only by b_filtermodus_Click, and is read by FormClosed to decide whether the "DC"
    ''' command still has to be sent.
    ''' </summary>
    Private filteraktiv As Boolean = True

    Private Sub dialog_bvs30_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If (form_main.SP_Bus.IsOpen) Then
            'Die Pollanfragen können wieder aktiviert werden
            If (filteraktiv = False) Then
                ' The command is " 6", then the last five hex digits of the serial number, then
                ' "DC". For example, serial 300 gives Hex "12C", padded to "0000012C" and cut to
                ' "0012C", so the command is " 60012CDC". It is the same string
                ' b_filtermodus_Click sends to reactivate filter mode.
                Dim s As String = " 6" & Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5) & "DC"
                SerialPort_senden(s)
            End If
        End If
        ' Runs whether or not the serial port is open, so the owner's visibility flag is reset on
        ' every close path, including the close done by b_switch_bvs_Click.
        myowner.is_visible = False                                        '//////// WICHTIG
    End Sub


    ''' <summary>
    ''' Fills the texts and lists, then selects values from storage. Setting Checked or
    ''' SelectedIndex here raises the matching change handlers, which write the same values back
    ''' into o_stoarage.
    ''' </summary>
    Private Sub dialog_bvs30_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '-- inizial
        InputControl0To199.Text = set_string(647, "Steuerfunktionen 0 - 199")
        InputControl200To254.Text = set_string(648, "Steuerfunktionen 200 - 254")
        f1_alleinternrufe.Text = set_string(652, "Alle Internrufe")
        InputAssistedLiving.Text = set_string(649, "Funktionen Betreutes Wohnen")
        InputGfaFunctions.Text = set_string(650, "GFA Funktionen")
        f1_tueroeffner.Text = set_string(651, "Türöffnerfunktion")
        F1_tuerrufe.Text = set_string(645, "Türrufe nach AS-Adresse")
        OutputControl0To199.Text = set_string(647, "Steuerfunktionen 0 - 199")
        OutputControl200To255.Text = set_string(654, "Steuerfunktionen 200 - 255")
        f2_etagenruf.Text = set_string(58, "Etagenruf")
        f2_internruf.Text = set_string(657, "Internrufe mit Seriennummer (x,x+1,x+2,x+3)")
        f2_licht.Text = set_string(399, "Lichtschaltfunktion")
        OutputShortDoorOpener.Text = set_string(656, "Türöffnerfunktion kurz")
        f2_tueroeffnerlang.Text = set_string(655, "Türöffnerfunktion lang")
        f2_tueruf.Text = set_string(658, "Türrufe mit Seriennummer (x,x+1,x+2,x+3)")
        filtermodus.Text = set_string(663, "Filtermodus")
        GroupBox1.Text = set_string(646, "Eingangsfilter vom C Bus zum L Bus")
        GroupBox2.Text = set_string(653, "Ausgangsfilter vom L Bus zum C Bus")
        GroupBox3.Text = set_string(816, "Geräteabfrage am L Bus")
        GroupBox4.Text = set_string(817, "Allgemeine Parameter")
        label_tuer.Text = set_string(666, "Türöffnerzeit:")
        Label1.Text = set_string(659, "AS min. für Eingangsfilter: ")
        Label10.Text = set_string(671, "max. Anzahl Innenstationen")
        Label11.Text = set_string(818, "Aktivierte Optionen werden vom Filter nicht gesperrt")
        Label12.Text = set_string(818, "Aktivierte Optionen werden vom Filter nicht gesperrt")
        Label2.Text = set_string(660, "AS max. für Eingangsfilter: ")
        Label3.Text = set_string(661, "SN für Ausgangsfilter:")
        Label4.Text = set_string(667, "Sprechzeitbegrenzung:")
        Label5.Text = set_string(668, "Intervall Geräteabfrage:")
        Label6.Text = set_string(826, "Bezeichnung:")
        Label7.Text = set_string(670, "max. Anzahl Funktionserweiterungen")
        Label8.Text = set_string(110, "Bemerkung:")
        Label9.Text = set_string(669, "max. Anzahl Türstationen")
        TabPage1.Text = set_string(913, "Allgemein")
        TabPage2.Text = set_string(915, "Eingangsfilter")
        TabPage3.Text = set_string(916, "Ausgangsfilter")
        tastensperre.Text = set_string(662, "Sperre Programmiertaster")
        tuer_ruf.Text = set_string(665, "lange Türöffnerfunktion als Rufprotokoll")
        videorelais.Text = set_string(664, "Videorelais als Lichtschaltrelais")
        b_filtermodus.Text = set_string(1322, "Filtermodus deaktivieren")
        InputPtzControl.Text = set_string(1324, "PTZ Steuerung")
        OutputPtzControl.Text = set_string(1324, "PTZ Steuerung")
        f2_fehlerprotokolle.Text = set_string(1325, "Fehlerprotokolle")
        cb_FehlerprotokolleSenden.Text = set_string(1343, "Fehlerprotokolle senden")

        'Listen füllen
        Dim mybit As Char = myowner.o_stoarage.Status            'do not store in myowner.o_stoarage
        myowner.o_stoarage.resistent = True

        ' For devices that are neither GFA nor NBV3210, the name is rebuilt from bit 2 of byte 8,
        ' the same bit as the videorelais checkbox: set gives "BVS30:", clear gives "VBVS30:".
        ' b_switch_bvs_Click matches these exact strings.
        If ((myowner.s_name.Contains("GFA") = False) And (myowner.s_name.Contains("NBV3210") = False)) Then
            If (myowner.o_stoarage.get_bit(0, 8, 2) = True) Then
                myowner.s_name = "BVS30:"
                b_switch_bvs.Text = "BVS zu VBVS konfigurieren"
            Else
                myowner.s_name = "VBVS30:"
                b_switch_bvs.Text = "VBVS zu BVS konfigurieren"
            End If
        End If


        ' Both address lists run from 0 to 63, so a selected index equals the address, and bytes 3
        ' and 4 are stored as the index itself.
        As_max.InitializeItems(0, 63, "", -1, False)
        As_min.InitializeItems(0, 63, "", -1, False)

        ' Index 0 is "deaktiviert" and index i (1 to 254) means i × 0.5 s for door-opener and talk
        ' time, and i × 10 s for the interval. A stored byte of 6 therefore shows "3 Sec." and "60
        ' Sec." The stored bytes must lie between 0 and 254, because a SelectedIndex past the end
        ' of the list raises ArgumentOutOfRangeException.
        tueroeffnerzeit.Items.Add(set_string(791, "deaktiviert"))
        sprechzeit.Items.Add(set_string(791, "deaktiviert"))
        intervall.Items.Add(set_string(791, "deaktiviert"))
        For i As Integer = 1 To 254
            tueroeffnerzeit.Items.Add((i * 0.5) & " Sec.")
            sprechzeit.Items.Add((i * 0.5) & " Sec.")
            intervall.Items.Add((i * 10) & " Sec.")
        Next

        ' maxtuer holds 0 to 63 and maxinnen and MaxExtensions hold 0 to 255, each with index
        ' equal to value, so bytes 12 to 14 map one to one.
        For i As Integer = 0 To 63
            maxtuer.Items.Add(i)
        Next
        For i As Integer = 0 To 255
            maxinnen.Items.Add(i)
            MaxExtensions.Items.Add(i)
        Next


        'aus stoarage auslesen
        F1_tuerrufe.Checked = myowner.o_stoarage.get_bit(0, 1, 0)
        f1_alleinternrufe.Checked = myowner.o_stoarage.get_bit(0, 1, 1)
        f1_tueroeffner.Checked = myowner.o_stoarage.get_bit(0, 1, 3)
        InputGfaFunctions.Checked = myowner.o_stoarage.get_bit(0, 1, 4)
        InputAssistedLiving.Checked = myowner.o_stoarage.get_bit(0, 1, 5)
        ' In byte 1, bit 7 is controls 0 to 199 and bit 6 is controls 200 to 254. Bit 2 is not
        ' used by any control on this form. Byte 2 follows the same 7/6 order for the output side.
        InputControl0To199.Checked = myowner.o_stoarage.get_bit(0, 1, 7)
        InputControl200To254.Checked = myowner.o_stoarage.get_bit(0, 1, 6)

        f2_tueruf.Checked = myowner.o_stoarage.get_bit(0, 2, 0)
        f2_internruf.Checked = myowner.o_stoarage.get_bit(0, 2, 1)
        f2_etagenruf.Checked = myowner.o_stoarage.get_bit(0, 2, 2)
        OutputShortDoorOpener.Checked = myowner.o_stoarage.get_bit(0, 2, 3)
        f2_tueroeffnerlang.Checked = myowner.o_stoarage.get_bit(0, 2, 4)
        f2_licht.Checked = myowner.o_stoarage.get_bit(0, 2, 5)
        OutputControl0To199.Checked = myowner.o_stoarage.get_bit(0, 2, 7)
        OutputControl200To255.Checked = myowner.o_stoarage.get_bit(0, 2, 6)

        As_min.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 3))
        As_max.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 4))
        ' The output-filter serial number is a 20-bit field read with get_bits(0, 5, 3, 20) and
        ' converted by Bin2Dec. Seriennummer_AF_Leave writes it back with the same arguments.
        Seriennummer_AF.Text = CStr(Bin2Dec(myowner.o_stoarage.get_bits(0, 5, 3, 20)))
        tastensperre.Checked = myowner.o_stoarage.get_bit(0, 8, 0)
        filtermodus.Checked = myowner.o_stoarage.get_bit(0, 8, 1)
        ' This is the same bit that chose the BVS30/VBVS30 name above. Toggling it here changes
        ' the stored bit at once, but the name and button text are only recomputed on the next
        ' Load.
        videorelais.Checked = myowner.o_stoarage.get_bit(0, 8, 2)
        tuer_ruf.Checked = myowner.o_stoarage.get_bit(0, 8, 3)
        cb_FehlerprotokolleSenden.Checked = myowner.o_stoarage.get_bit(0, 8, 4)


        ' GFA and NBV3210 variants hide the door-opener time and the device-query group, and byte
        ' 9 is not loaded into tueroeffnerzeit for them.
        If ((myowner.s_name.Contains("GFA") = True) Or (myowner.s_name.Contains("NBV3210") = True)) Then
            tueroeffnerzeit.Visible = False
            label_tuer.Visible = False
            GroupBox3.Visible = False
        Else
            tueroeffnerzeit.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 9))
        End If
        sprechzeit.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 10))
        intervall.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 11))

        maxtuer.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 12))
        maxinnen.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 13))
        MaxExtensions.SelectedIndex = CInt(myowner.o_stoarage.get_byte(0, 14))


        If ((myowner.s_name.Contains("GFA") = True) Or (myowner.s_name.Contains("NBV3210") = True)) Then
            b_switch_bvs.Visible = False
            label_tuer.Visible = False
            tueroeffnerzeit.Visible = False
            videorelais.Visible = False
            ' For the GFA and NBV3210 variants, the PTZ and error-log controls are read from bytes
            ' 17 and 18 and shown only when fw_version is 294 or higher. Below that, those bytes
            ' are not read by this form, and the key-lock checkbox and filter-mode button keep
            ' their designer state.
            If (myowner.fw_version >= 294) Then
                InputPtzControl.Checked = myowner.o_stoarage.get_bit(0, 17, 1)
                OutputPtzControl.Checked = myowner.o_stoarage.get_bit(0, 18, 1)
                f2_fehlerprotokolle.Checked = myowner.o_stoarage.get_bit(0, 18, 0)
                InputPtzControl.Visible = True
                OutputPtzControl.Visible = True
                f2_fehlerprotokolle.Visible = True
                tastensperre.Visible = False
                b_filtermodus.Visible = True
            End If
        End If
        ' Ends the load window opened above: resistent is cleared and the saved Status is put back
        ' before the tree is refreshed with the possibly renamed device.
        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = mybit                                   'store in myowner.o_stoarage
        form_main.UpdateTree(False)
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' An empty or missing sw_version means the version was never read, so the software label
        ' shows "nicht ausgelesen" and the hardware label is blanked.
        If (String.IsNullOrEmpty(myowner.sw_version)) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub

    Private Sub anpassen()

    End Sub

    ''' <summary>
    ''' The remark is copied to the device on every keystroke. The designation is only copied when
    ''' the box loses focus, because that path also rebuilds the tree.
    ''' </summary>
    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ''' <summary>
    ''' Byte 3 is written as soon as the selection changes, and the tuerrufe caption is rebuilt from
    ''' both bounds. This replaces the caption set earlier in Load. For example, min 2 and max 10
    ''' give "Türrufe von AS 2 bis AS 10 durchlassen".
    ''' </summary>
    Private Sub As_min_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles As_min.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 3, CByte(As_min.SelectedIndex), True)

        F1_tuerrufe.Text = set_string(820, "Türrufe von AS ") & As_min.SelectedIndex & set_string(821, " bis AS ") & As_max.SelectedIndex & set_string(822, " durchlassen")
    End Sub

    ''' <summary>
    ''' This mirrors As_min_SelectedIndexChanged for byte 4. No check keeps the maximum at or above
    ''' the minimum.
    ''' </summary>
    Private Sub As_max_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles As_max.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 4, CByte(As_max.SelectedIndex), True)

        F1_tuerrufe.Text = set_string(820, "Türrufe von AS ") & As_min.SelectedIndex & set_string(821, " bis AS ") & As_max.SelectedIndex & set_string(822, " durchlassen")
    End Sub

    ''' <summary>
    ''' Only the captions change here; storage is written in Seriennummer_AF_Leave. Text of 100
    ''' gives "(100,101,102,103)", and text that does not parse leaves the captions unchanged.
    ''' </summary>
    Private Sub Seriennummer_AF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Seriennummer_AF.TextChanged
        Dim i As Integer
        If (Seriennummer_AF.Text.Length > 0 AndAlso Integer.TryParse(Seriennummer_AF.Text, i)) Then
            f2_tueruf.Text = set_string(823, "Türrufe mit SN (") & i & set_string(402, ",") & (i + 1) & set_string(402, ",") & (i + 2) & set_string(402, ",") & (i + 3) & set_string(824, ")")
            f2_internruf.Text = set_string(825, "Internrufe mit SN (") & i & set_string(402, ",") & (i + 1) & set_string(402, ",") & (i + 2) & set_string(402, ",") & (i + 3) & set_string(824, ")")
        End If
    End Sub

    ''' <summary>
    ''' Byte 8 holds the general flags: bit 0 key lock, bit 1 filter mode, bit 2 video relay, bit 3
    ''' long door opener as call protocol, and bit 4 send error logs. Each handler below writes
    ''' exactly one bit.
    ''' </summary>
    Private Sub tastensperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tastensperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 0, tastensperre.Checked)
    End Sub

    Private Sub filtermodus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filtermodus.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 1, filtermodus.Checked)
    End Sub

    Private Sub videorelais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles videorelais.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 2, videorelais.Checked)
    End Sub

    Private Sub tuer_ruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tuer_ruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 3, tuer_ruf.Checked)
    End Sub

    ''' <summary>
    ''' Byte 1 holds the input-filter flags (C bus to L bus). Each checkbox owns one bit, and the
    ''' checkbox's state is written through directly.
    ''' </summary>
    Private Sub F1_tuerrufe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1_tuerrufe.CheckedChanged
        myowner.o_stoarage.set_bit(0, 1, 0, F1_tuerrufe.Checked)
    End Sub

    Private Sub f1_alleinternrufe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f1_alleinternrufe.CheckedChanged
        myowner.o_stoarage.set_bit(0, 1, 1, f1_alleinternrufe.Checked)
    End Sub

    Private Sub f1_tueroeffner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f1_tueroeffner.CheckedChanged
        myowner.o_stoarage.set_bit(0, 1, 3, f1_tueroeffner.Checked)
    End Sub

    Private Sub InputGfaFunctions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputGfaFunctions.CheckedChanged
        myowner.o_stoarage.set_bit(0, 1, 4, InputGfaFunctions.Checked)
    End Sub

    Private Sub InputAssistedLiving_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputAssistedLiving.CheckedChanged
        myowner.o_stoarage.set_bit(0, 1, 5, InputAssistedLiving.Checked)
    End Sub

    Private Sub InputControl200To254_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputControl200To254.CheckedChanged
        myowner.o_stoarage.set_bit(0, 1, 6, InputControl200To254.Checked)
    End Sub

    Private Sub InputControl0To199_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputControl0To199.CheckedChanged
        myowner.o_stoarage.set_bit(0, 1, 7, InputControl0To199.Checked)
    End Sub

    ''' <summary>
    ''' Byte 2 holds the output-filter flags (L bus to C bus), one bit per checkbox, in the same
    ''' pattern as byte 1.
    ''' </summary>
    Private Sub f2_tueruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2_tueruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 0, f2_tueruf.Checked)
    End Sub

    Private Sub f2_internruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2_internruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 1, f2_internruf.Checked)
    End Sub

    Private Sub f2_etagenruf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2_etagenruf.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 2, f2_etagenruf.Checked)
    End Sub

    Private Sub OutputShortDoorOpener_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputShortDoorOpener.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 3, OutputShortDoorOpener.Checked)
    End Sub

    Private Sub f2_tueroeffnerlang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2_tueroeffnerlang.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 4, f2_tueroeffnerlang.Checked)
    End Sub

    Private Sub OutputControl200To255_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputControl200To255.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 6, OutputControl200To255.Checked)
    End Sub

    Private Sub OutputControl0To199_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputControl0To199.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 7, OutputControl0To199.Checked)
    End Sub

    Private Sub f2_licht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2_licht.CheckedChanged
        myowner.o_stoarage.set_bit(0, 2, 5, f2_licht.Checked)
    End Sub

    ''' <summary>
    ''' Stores the list index, not seconds: 0 means off, and index n means n × 0.5 s on the device.
    ''' </summary>
    Private Sub tueroeffnerzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tueroeffnerzeit.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 9, CByte(tueroeffnerzeit.SelectedIndex), True)
    End Sub

    Private Sub sprechzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sprechzeit.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 10, CByte(sprechzeit.SelectedIndex), True)
    End Sub
    ''' <summary>
    ''' Stores the list index, where index n means n × 10 s and 0 means off.
    ''' </summary>
    Private Sub intervall_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles intervall.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 11, CByte(intervall.SelectedIndex), True)
    End Sub

    Private Sub maxtuer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxtuer.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 12, CByte(maxtuer.SelectedIndex), True)
    End Sub

    Private Sub maxinnen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxinnen.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 13, CByte(maxinnen.SelectedIndex), True)
    End Sub

    Private Sub MaxExtensions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxExtensions.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 14, CByte(MaxExtensions.SelectedIndex), True)
    End Sub

    ''' <summary>
    ''' The value is written only if it parses and lies between 0 and 1048575, the largest 20-bit
    ''' value. Otherwise storage keeps its previous number while the box still shows the rejected
    ''' text.
    ''' </summary>
    Private Sub Seriennummer_AF_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Seriennummer_AF.Leave
        Dim sn As Integer
        If (Seriennummer_AF.Text.Length > 0 AndAlso Integer.TryParse(Seriennummer_AF.Text, sn) AndAlso sn >= 0 AndAlso sn <= 1048575) Then
            myowner.o_stoarage.set_bits(0, 5, 3, Dec2Bin(sn), 20)
        End If
    End Sub


    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Each branch flips bit 2 of byte 8, closes the dialog and calls display so the device is
    ''' shown again. The next Load then derives the new name from the flipped bit. Cancel changes
    ''' nothing, and names other than "BVS30:" and "VBVS30:" match no case; the button is hidden for
    ''' the GFA and NBV3210 variants anyway.
    ''' </summary>
    Private Sub b_switch_bvs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_switch_bvs.Click
        Select Case myowner.s_name
            Case "BVS30:"
                If (MessageBox.Show(set_string(975, "Achtung! Sie sind dabei ein BVS30 zu einem VBVS30 zu konfigurieren. Damit wird das Lichtschaltrelais als Videorelais genutzt."), "", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.OK) Then

                    myowner.o_stoarage.set_bit(0, 8, 2, False)
                    Me.Close()
                    myowner.display(myowner.myprojekt)
                End If
            Case "VBVS30:"
                If (MessageBox.Show(set_string(976, "Achtung! Sie sind dabei ein VBVS30 zu einem BVS30 zu konfigurieren. Damit wird das Videorelais als Lichtschaltrelais genutzt."), "", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.OK) Then
                    myowner.o_stoarage.set_bit(0, 8, 2, True)
                    Me.Close()
                    myowner.display(myowner.myprojekt)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each click alternates between sending "DB" (pausing, caption switches to "activate") and
    ''' "DC" (resuming), using the same serial-number encoding as FormClosed. When offline, only a
    ''' message is shown and filteraktiv keeps its value, so the next online click still sends "DB"
    ''' first.
    ''' </summary>
    Private Sub b_filtermodus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_filtermodus.Click
        'An die SPS wird eine 6 gesendet, damit die Poll Anfrage unterbrochen wird
        If (form_main.SP_Bus.IsOpen) Then
            Dim s As String
            If (filteraktiv = True) Then
                s = " 6" & Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5) & "DB"
                b_filtermodus.Text = set_string(1323, "Filtermodus aktivieren")
                filteraktiv = False
            Else
                s = " 6" & Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5) & "DC"
                b_filtermodus.Text = set_string(1322, "Filtermodus deaktivieren")
                filteraktiv = True
            End If
            SerialPort_senden(s)
        Else
            MessageBox.Show(set_string(1326, "Diese Funktion ist nur im Online-Modus möglich"))
        End If

    End Sub

    ''' <summary>
    ''' Bytes 17 and 18 are only loaded for the GFA and NBV3210 variants with fw_version 294 or
    ''' higher. The handlers still write whenever the checkbox changes.
    ''' </summary>
    Private Sub InputPtzControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputPtzControl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 17, 1, InputPtzControl.Checked)
    End Sub

    Private Sub OutputPtzControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputPtzControl.CheckedChanged
        myowner.o_stoarage.set_bit(0, 18, 1, OutputPtzControl.Checked)
    End Sub

    ''' <summary>
    ''' Bit 0 of byte 18 is this output-side error-log flag. It is separate from bit 4 of byte 8,
    ''' which cb_FehlerprotokolleSenden controls.
    ''' </summary>
    Private Sub f2_fehlerprotokolle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2_fehlerprotokolle.CheckedChanged
        myowner.o_stoarage.set_bit(0, 18, 0, f2_fehlerprotokolle.Checked)
    End Sub

    Private Sub cb_FehlerprotokolleSenden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_FehlerprotokolleSenden.CheckedChanged
        myowner.o_stoarage.set_bit(0, 8, 4, cb_FehlerprotokolleSenden.Checked)
    End Sub

End Class
