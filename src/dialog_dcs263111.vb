' A settings dialog for one doorbell device that mirrors fields of the owner's o_stoarage into
' controls and writes every control change back to the same bit positions. Load fills the controls
' from storage, and each change handler then writes its value back. Four module combo boxes each
' choose 0 to 3 klingeltaste panels on Panel1 to Panel4, and each panel reads its own six-byte
' block of storage starting at byte 128. A module search opens SP_modulsuche on the bus port name
' and sends two frames. Replies are parsed on the serial thread and pushed to the combo boxes
' through Invoke, and Timer1 ends the search after 3 seconds. The modulsuche flag is shared by
' Load, the search and the combo handlers so that stored module software versions are not zeroed
' while combos are set by code.
Imports System.Threading
Public Class dialog_dcs263111

    ''' <summary>
    ''' Must be assigned before the form loads, because Load and every klingeltaste constructor
    ''' dereference it straight away.
    ''' </summary>
    Public myowner As CymeLin.DoorbellDevice
    ''' <summary>
    ''' Has 17 slots, and slot 0 is left empty. Load creates slots 1 to 16, but the module handlers
    ''' only place slots 1–3, 5–7, 9–11 and 13–15 on the panels.
    ''' </summary>
    Private klingeltasten(16) As klingeltaste
    ''' <summary>
    ''' Gray pen, 2 pixels wide, used for every outline that draw_pds draws.
    ''' </summary>
    Public mypen As New Pen(Brushes.Gray, 2)
    ''' <summary>
    ''' Height in unscaled draw units of the black video area in draw_pds. It is 0 unless the owner
    ''' is a VirtualPdsDevice, in which case it is 36.
    ''' </summary>
    Private videomodul As Int16 = 0
    ''' <summary>
    ''' Height in unscaled units of the button area drawn by draw_pds.
    ''' </summary>
    Private h_tasten As Int16 = 0
    ''' <summary>
    ''' Scale factor that draw_pds multiplies into every coordinate and size.
    ''' </summary>
    Private f As Single = 1.2
    ''' <summary>
    ''' While True, the cb_modulN handlers keep myowner.mymoduleSW instead of resetting it to 0.
    ''' Load, the module search and the reply parser rely on this.
    ''' </summary>
    Private modulsuche As Boolean = False
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub
 
    ''' <summary>
    ''' Fills all texts, then reads each storage field into its control. Setting a control fires its
    ''' change handler, which writes the same value straight back into storage.
    ''' </summary>
    Private Sub dialog_dcs263111_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.cb_as_sperre.Text = set_string(191, "AS-Sperre") 'AS-Sperre
        Me.cb_geraetepar1.Text = set_string(173, "Lautsprecher bei Türöffnerfunktion ausschalten") 'Lautsprecher bei Türöffnerfunktion ausschalten
        Me.cb_geraetepar2.Text = set_string(168, "Poweraufschaltung bei Türöffnerfunktion") 'Poweraufschaltung bei Türöffnerfunktion
        Me.cb_geraetepar3.Text = set_string(169, "Lichtschaltfunktion aktivieren") 'Lichtschaltfunktion aktivieren
        Me.cb_geraetepar4.Text = set_string(170, "Türöffnen nur während Sprechverbindung") 'Türöffnen nur während Sprechverbindung
        Me.cb_geraetepar6.Text = set_string(172, "Sprechen nur bei aktiver Türbereitschaft") 'Sprechen nur bei aktiver Türbereitschaft
        Me.cb_geraetepar7.Text = set_string(63, "Programmiersperre") 'Programmiersperre

        Me.cbox_rufton.Items(0) = set_string(174, "Grundzustand") 'Grundzustand
        Me.cbox_rufton.Items(1) = set_string(175, "Quittungston bei Aufbau einer Sprechverbindung setzen") 'Quittungston bei Aufbau einer Sprechverbindung setzen
        Me.cbox_rufton.Items(2) = set_string(176, "kurzer Quittungston bei Türrufen") 'kurzer Quittungston bei Türrufen
        Me.cbox_rufton.Items(3) = set_string(177, "kein Quittungston bei Türrufen (außer P-Mode)") 'kein Quittungston bei Türrufen (außer P-Mode)

        Me.ProgramHintLabel.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!") 'Klicken Sie auf die zu programmierende Taste!!


        Me.Label1.Text = set_string(162, "AS Adresse:") 'AS Adresse:
        Me.Label2.Text = set_string(190, "Türbereitschaftzeit:") 'Türbereitschaftzeit:
        Me.Label3.Text = set_string(189, "Sprechzeitbegrenzung:") 'Sprechzeitbegrenzung:
        Me.Label4.Text = set_string(178, "Quittungstöne:") 'Quittungstöne:
        Me.Label6.Text = set_string(111, "Bezeichnung:") 'Bezeichnung:
        Me.Label8.Text = set_string(110, "Bemerkung:") 'Bemerkung:

        b_ModuleSuchen.Text = set_string(1440, "Module suchen") 'Module suchen

        l_tastenzahl1.Text = set_string(179, "Tastenanzahl wählen") 'Tastenanzahl wählen
        l_tastenzahl2.Text = set_string(179, "Tastenanzahl wählen") 'Tastenanzahl wählen
        l_tastenzahl3.Text = set_string(179, "Tastenanzahl wählen") 'Tastenanzahl wählen
        l_tastenzahl4.Text = set_string(179, "Tastenanzahl wählen") 'Tastenanzahl wählen

        ' Status is saved here and put back after the controls are filled, because the handlers
        ' fired below write into storage. resistent is held True for that same span.
        Dim oldstatus As Char = Me.myowner.o_stoarage.Status
        Me.myowner.o_stoarage.resistent = True


        ' Must run before cbox_tuerbereit and cbox_sprechzeit get a SelectedIndex below, since it
        ' creates their items.
        dialog_init()
        Me.cbox_as.InitializeItems(0, 63, "", -1, False)
        ' An exact runtime type-name comparison, so a subclass of VirtualPdsDevice gets no video
        ' area.
        If Me.myowner.GetType().ToString = "CymeLin.VirtualPdsDevice" Then
            videomodul = 36
        End If


        ' The AS address is a 7-bit field read from byte 0 starting at bit 6, so it can hold up to
        ' 127. Values of 64 or more are shown as 0: "1000001" is 65 and gives 0.
        If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
            Me.cbox_as.Text = CStr(Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)))
        Else
            Me.cbox_as.Text = 0
        End If
        Me.cb_as_sperre.Checked = myowner.o_stoarage.get_bit(0, "0", 7)
        ' The address box is editable only while the AS lock is checked.
        Me.cbox_as.Enabled = Me.cb_as_sperre.Checked

        ' A 4-bit field in byte 2 at bit 7 selects one of the 16 items from dialog_init: 0 is
        ' unbegrenzt and n is n*8 seconds, so "0011" gives index 3, "24 Sec.".
        Me.cbox_tuerbereit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 7, 4))
        Me.cbox_sprechzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 3, 4))

        ' Byte 4 holds single flags at bits 0, 1, 2, 3, 5 and 7. Bits 4 and 6 have no checkbox
        ' here.
        Me.cb_geraetepar1.Checked = myowner.o_stoarage.get_bit(0, 4, 0)
        Me.cb_geraetepar2.Checked = myowner.o_stoarage.get_bit(0, 4, 1)
        Me.cb_geraetepar3.Checked = myowner.o_stoarage.get_bit(0, 4, 2)
        Me.cb_geraetepar4.Checked = myowner.o_stoarage.get_bit(0, 4, 3)
        Me.cb_geraetepar6.Checked = myowner.o_stoarage.get_bit(0, 4, 5)
        Me.cb_geraetepar7.Checked = myowner.o_stoarage.get_bit(0, 4, 7)

        ' The 3-bit tone field in byte 3 at bit 2 is one-hot. Any pattern not listed, such as
        ' "011", leaves the combo's selection as it was.
        Select Case myowner.o_stoarage.get_bits(0, "3", 2, 3)
            Case "000"
                Me.cbox_rufton.SelectedIndex = 0
            Case "001"
                Me.cbox_rufton.SelectedIndex = 1
            Case "010"
                Me.cbox_rufton.SelectedIndex = 2
            Case "100"
                Me.cbox_rufton.SelectedIndex = 3
        End Select

        ' The start byte is 128 + (index-1)*6, so index 1 gets byte 128 and index 5 gets byte 152.
        ' The label uses index \ 4 + 1, which gives module 1 for indexes 1–3, 2 for 5–7, 3 for
        ' 9–11 and 4 for 13–15. It carries no button number, which myClick adds from myindex.
        For index = 1 To 16
            klingeltasten(index) = New klingeltaste(128 + (index - 1) * 6, Me, set_string(1441, "Modul") & " " & CStr(index \ 4 + 1) & ", " & set_string(1271, "Taste"))
        Next

        ' With modulsuche True, the cb_modulN handlers fired by the next four lines keep the
        ' stored module software versions.
        modulsuche = True

        Me.cb_modul1.SelectedIndex = myowner.mymodule(0)
        Me.cb_modul2.SelectedIndex = myowner.mymodule(1)
        Me.cb_modul3.SelectedIndex = myowner.mymodule(2)
        Me.cb_modul4.SelectedIndex = myowner.mymodule(3)

        modulsuche = False

        Me.myowner.o_stoarage.Status = oldstatus
        Me.myowner.o_stoarage.resistent = False

        form_main.UpdateTree(False)

        Me.tb_bezeichnung.Text = myowner.bezeichung
        Me.tb_bemerkung.Text = myowner.bemerkung


        Me.gb_version.Text = set_string(4, "Version") 'Version
        ' Only sw_version is tested, so hw_version is shown whenever a software version exists.
        If String.IsNullOrEmpty(Me.myowner.sw_version) Then
            Me.l_software.Text = set_string(1298, "nicht ausgelesen") 'nicht ausgelesen
            Me.l_hardware.Text = ""
        Else
            Me.l_software.Text = "Software: " & Me.myowner.sw_version
            Me.l_hardware.Text = "Hardware: " & Me.myowner.hw_version
        End If
    End Sub
    Private Sub dialog_dcs263111_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the owner's visibility flag whenever the dialog closes, however it was closed.
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Adds 16 entries to each of the two time boxes, "unbegrenzt" and then 8 to 120 seconds in
    ''' steps of 8. A box's index therefore equals the 4-bit value written to storage.
    ''' </summary>
    Private Sub dialog_init()
        Me.cbox_tuerbereit.Items.Add(set_string(371, "unbegrenzt")) 'unbegrenzt
        Me.cbox_sprechzeit.Items.Add(set_string(371, "unbegrenzt")) 'unbegrenzt
        For index = 1 To 15
            Me.cbox_tuerbereit.Items.Add(CStr(index * 8) & set_string(372, " Sec.")) 'Sec.
            Me.cbox_sprechzeit.Items.Add(CStr(index * 8) & set_string(372, " Sec.")) 'Sec.
        Next
    End Sub
    ''' <summary>
    ''' Sizes Panel1 and draws a scaled door outline on a fresh Graphics. With f 1.2, h_tasten 0 and
    ''' videomodul 36 the height is 1.2*124+1 = 149.8, which rounds to 150. The width is 1.2*133 =
    ''' 159.6, which rounds to 160.
    ''' </summary>
    Private Sub draw_pds()
        Dim g As Graphics

        Dim i As Int16 = 0
        Panel1.Height = f * (78 + h_tasten + 10 + videomodul) + 1

        Panel1.Width = f * (2 + 130 + 1)
        ProgramHintLabel.Visible = True
        g = Panel1.CreateGraphics()
        g.Clear(Color.White)

        'Tür
        g.DrawRectangle(mypen, 0, 0, f * 132, f * 5)
        ' i tracks the current vertical position in unscaled units. It starts below the 5-unit top
        ' frame.
        i += 5
        g.FillRectangle(Brushes.Black, f * 25, f * i, f * 82, f * videomodul)

        g.DrawLine(mypen, 0, f * i, 0, f * (i + 78 + videomodul))
        g.DrawLine(mypen, f * 25, f * i, f * 25, f * (i + 78 + videomodul))
        g.DrawLine(mypen, f * 107, f * i, f * 107, f * (i + 78 + videomodul))
        g.DrawLine(mypen, f * 132, f * i, f * 132, f * (i + 78 + videomodul))

        i += (17 + videomodul)
        For j As Int16 = 0 To 7
            g.DrawLine(mypen, f * 25, f * (i + j * 7), f * 107, f * (i + j * 7))
        Next

        ' Moves i to 83+videomodul, the top of the button area, whose height is h_tasten.
        i += 61

        g.DrawLine(mypen, 0, f * i, 0, f * (i + h_tasten))
        g.DrawLine(mypen, f * 25, f * i, f * 25, f * (i + h_tasten))
        g.DrawLine(mypen, f * 107, f * i, f * 107, f * (i + h_tasten))
        g.DrawLine(mypen, f * 132, f * i, f * 132, f * (i + h_tasten))
        g.DrawLine(mypen, f * 25, f * i, f * 107, f * i)

        i += h_tasten
        ' The bottom frame, 5 units high, placed right under the button area.
        g.DrawRectangle(mypen, 0, f * i, f * 132, f * 5)

    End Sub


    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' Writes the selected index as binary into the same 7-bit address field that Load reads.
        myowner.o_stoarage.set_bits(0, "0", 6, Dec2Bin(cbox_as.SelectedIndex), 7)
    End Sub
    ''' <summary>
    ''' Unchecking forces address 0 and disables the box. If the index changes, that fires
    ''' cbox_as_SelectedIndexChanged, which writes 0 into the field, so re-checking afterwards reads
    ''' back 0.
    ''' </summary>
    Private Sub cb_as_sperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, "0", 7, cb_as_sperre.Checked)
        If Me.cb_as_sperre.Checked = False Then
            Me.cbox_as.SelectedIndex = 0
            Me.cbox_as.Enabled = False
        Else
            Me.cbox_as.Enabled = True
            If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
                Me.cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
            Else
                Me.cbox_as.SelectedIndex = 0
            End If

        End If
    End Sub
    ''' <summary>
    ''' Index 0 to 15 goes into the 4-bit field at byte 2, bit 7. This matches the items built by
    ''' dialog_init.
    ''' </summary>
    Private Sub cbox_tuerbereit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerbereit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, "2", 7, Dec2Bin(cbox_tuerbereit.SelectedIndex), 4)
    End Sub
    ''' <summary>
    ''' Index 0 to 15 goes into the 4-bit field at byte 2, bit 3, the lower nibble next to the
    ''' door-ready time.
    ''' </summary>
    Private Sub cbox_sprechzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprechzeit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, "2", 3, Dec2Bin(cbox_sprechzeit.SelectedIndex), 4)
    End Sub
    ''' <summary>
    ''' Inverse of the one-hot decoding in Load: index 3 writes "100", not "011".
    ''' </summary>
    Private Sub cbox_rufton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_rufton.SelectedIndexChanged
        Select Case cbox_rufton.SelectedIndex
            Case 0
                myowner.o_stoarage.set_bits(0, 3, 2, "000", 3)
            Case 1
                myowner.o_stoarage.set_bits(0, 3, 2, "001", 3)
            Case 2
                myowner.o_stoarage.set_bits(0, 3, 2, "010", 3)
            Case 3
                myowner.o_stoarage.set_bits(0, 3, 2, "100", 3)
        End Select
    End Sub
    ''' <summary>
    ''' Each geraetepar handler flips one bit of byte 4. The bit number is the checkbox number minus
    ''' 1, which is why geraetepar6 writes bit 5.
    ''' </summary>
    Private Sub cb_geraetepar1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar1.CheckedChanged
        'Lautsprecher bei Türöffnfunktion ausschalten
        myowner.o_stoarage.set_bit(0, 4, 0, cb_geraetepar1.Checked)
    End Sub
    Private Sub cb_geraetepar2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar2.CheckedChanged
        'Poweraufschaltung bei Türöffnerfunktion
        myowner.o_stoarage.set_bit(0, 4, 1, cb_geraetepar2.Checked)
    End Sub
    Private Sub cb_geraetepar3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar3.CheckedChanged
        'Lichtschaltfunktion aktivieren
        myowner.o_stoarage.set_bit(0, 4, 2, cb_geraetepar3.Checked)
    End Sub
    Private Sub cb_geraetepar4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar4.CheckedChanged
        'Türöffnen nur während Sprechverbindung
        myowner.o_stoarage.set_bit(0, 4, 3, cb_geraetepar4.Checked)
    End Sub
    Private Sub cb_geraetepar6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar6.CheckedChanged
        'Sprechen nur bei aktiver Türbereitschaft
        myowner.o_stoarage.set_bit(0, 4, 5, cb_geraetepar6.Checked)
    End Sub
    Private Sub cb_geraetepar7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        'Programmiersperre
        myowner.o_stoarage.set_bit(0, 4, 7, cb_geraetepar7.Checked)
    End Sub


    ''' <summary>
    ''' The name is stored on Leave and then the tree is refreshed. The remark on the next handler
    ''' is stored on every keystroke, with no refresh.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ''' <summary>
    ''' The selected index is the number of buttons, 0 to 3, on module 1. Clearing first also
    ''' removes any klingeltaste that its constructor put on Panel1. Outside a search, mymoduleSW(0)
    ''' is reset to 0. Buttons are stacked with the highest array index at the top, which gets
    ''' myindex 1. With three buttons, slot 3 sits at top 33, slot 2 at 88 and slot 1 at 141.
    ''' </summary>
    Private Sub cb_modul1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_modul1.SelectedIndexChanged
        myowner.mymodule(0) = cb_modul1.SelectedIndex
        Panel1.Controls.Clear()
        If modulsuche = False Then
            myowner.mymoduleSW(0) = 0
        End If
        Me.SwVersionLabel1.Text = myowner.modSW(0)

        Select Case cb_modul1.SelectedIndex
            Case 0
                Me.Panel1.BackgroundImage = Nothing
                Me.Panel1.BackColor = System.Drawing.SystemColors.Control

            Case 1
                Me.Panel1.BackgroundImage = My.Resources.dcs263107
                Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark

                klingeltasten(1).Top = 140
                klingeltasten(1).Left = 12
                klingeltasten(1).myindex = 1
                Me.Panel1.Controls.Add(klingeltasten(1))
            Case 2

                Me.Panel1.BackgroundImage = My.Resources.dcs263108
                Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(2).Top = 63
                klingeltasten(2).Left = 12
                klingeltasten(2).myindex = 1
                Me.Panel1.Controls.Add(klingeltasten(2))
                klingeltasten(1).Top = 140
                klingeltasten(1).Left = 12
                klingeltasten(1).myindex = 2
                Me.Panel1.Controls.Add(klingeltasten(1))
            Case 3
                Me.Panel1.BackgroundImage = My.Resources.dcs263109
                Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark

                klingeltasten(3).Top = 33
                klingeltasten(3).Left = 12
                klingeltasten(3).myindex = 1
                Me.Panel1.Controls.Add(klingeltasten(3))
                klingeltasten(2).Top = 88
                klingeltasten(2).Left = 12
                klingeltasten(2).myindex = 2
                Me.Panel1.Controls.Add(klingeltasten(2))
                klingeltasten(1).Top = 141
                klingeltasten(1).Left = 12
                klingeltasten(1).myindex = 3
                Me.Panel1.Controls.Add(klingeltasten(1))
        End Select
    End Sub
    ''' <summary>
    ''' Same layout as module 1, applied to Panel2, mymodule(1) and button slots 5 to 7.
    ''' </summary>
    Private Sub cb_modul2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_modul2.SelectedIndexChanged

        myowner.mymodule(1) = cb_modul2.SelectedIndex
        Panel2.Controls.Clear()
        If modulsuche = False Then
            myowner.mymoduleSW(1) = 0
        End If
        Me.SwVersionLabel2.Text = myowner.modSW(1)

        Select Case cb_modul2.SelectedIndex
            Case 0
                Me.Panel2.BackgroundImage = Nothing
                Me.Panel2.BackColor = System.Drawing.SystemColors.Control

            Case 1
                Me.Panel2.BackgroundImage = My.Resources.dcs263107
                Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark

                klingeltasten(5).Top = 140
                klingeltasten(5).Left = 12
                klingeltasten(5).myindex = 1
                Me.Panel2.Controls.Add(klingeltasten(5))
            Case 2

                Me.Panel2.BackgroundImage = My.Resources.dcs263108
                Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(6).Top = 63
                klingeltasten(6).Left = 12
                klingeltasten(6).myindex = 1
                Me.Panel2.Controls.Add(klingeltasten(6))
                klingeltasten(5).Top = 140
                klingeltasten(5).Left = 12
                klingeltasten(5).myindex = 2
                Me.Panel2.Controls.Add(klingeltasten(5))
            Case 3
                Me.Panel2.BackgroundImage = My.Resources.dcs263109
                Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark

                klingeltasten(7).Top = 33
                klingeltasten(7).Left = 12
                klingeltasten(7).myindex = 1
                Me.Panel2.Controls.Add(klingeltasten(7))
                klingeltasten(6).Top = 88
                klingeltasten(6).Left = 12
                klingeltasten(6).myindex = 2
                Me.Panel2.Controls.Add(klingeltasten(6))
                klingeltasten(5).Top = 141
                klingeltasten(5).Left = 12
                klingeltasten(5).myindex = 3
                Me.Panel2.Controls.Add(klingeltasten(5))
        End Select

    End Sub
    ''' <summary>
    ''' Same layout as module 1, applied to Panel3, mymodule(2) and button slots 9 to 11.
    ''' </summary>
    Private Sub cb_modul3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_modul3.SelectedIndexChanged

        myowner.mymodule(2) = cb_modul3.SelectedIndex
        Panel3.Controls.Clear()
        If modulsuche = False Then
            myowner.mymoduleSW(2) = 0
        End If
        Me.SwVersionLabel3.Text = myowner.modSW(2)

        Select Case cb_modul3.SelectedIndex
            Case 0
                Me.Panel3.BackgroundImage = Nothing
                Me.Panel3.BackColor = System.Drawing.SystemColors.Control

            Case 1
                Me.Panel3.BackgroundImage = My.Resources.dcs263107
                Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(9).Top = 140
                klingeltasten(9).Left = 12
                klingeltasten(9).myindex = 1
                Me.Panel3.Controls.Add(klingeltasten(9))

            Case 2
                Me.Panel3.BackgroundImage = My.Resources.dcs263108
                Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(10).Top = 63
                klingeltasten(10).Left = 12
                klingeltasten(10).myindex = 1
                Me.Panel3.Controls.Add(klingeltasten(10))
                klingeltasten(9).Top = 140
                klingeltasten(9).Left = 12
                klingeltasten(9).myindex = 2
                Me.Panel3.Controls.Add(klingeltasten(9))

            Case 3
                Me.Panel3.BackgroundImage = My.Resources.dcs263109
                Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(11).Top = 33
                klingeltasten(11).Left = 12
                klingeltasten(11).myindex = 1
                Me.Panel3.Controls.Add(klingeltasten(11))
                klingeltasten(10).Top = 88
                klingeltasten(10).Left = 12
                klingeltasten(10).myindex = 2
                Me.Panel3.Controls.Add(klingeltasten(10))
                klingeltasten(9).Top = 141
                klingeltasten(9).Left = 12
                klingeltasten(9).myindex = 3
                Me.Panel3.Controls.Add(klingeltasten(9))
        End Select

    End Sub
    ''' <summary>
    ''' Same layout as module 1, applied to Panel4, mymodule(3) and button slots 13 to 15.
    ''' </summary>
    Private Sub cb_modul4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_modul4.SelectedIndexChanged
        myowner.mymodule(3) = cb_modul4.SelectedIndex
        Panel4.Controls.Clear()
        If modulsuche = False Then
            myowner.mymoduleSW(3) = 0
        End If
        Me.SwVersionLabel4.Text = myowner.modSW(3)

        Select Case cb_modul4.SelectedIndex
            Case 0
                Me.Panel4.BackgroundImage = Nothing
                Me.Panel4.BackColor = System.Drawing.SystemColors.Control
            Case 1
                Me.Panel4.BackgroundImage = My.Resources.dcs263107
                Me.Panel4.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(13).Top = 140
                klingeltasten(13).Left = 12
                klingeltasten(13).myindex = 1
                Me.Panel4.Controls.Add(klingeltasten(13))
            Case 2
                Me.Panel4.BackgroundImage = My.Resources.dcs263108
                Me.Panel4.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(14).Top = 63
                klingeltasten(14).Left = 12
                klingeltasten(14).myindex = 1
                Me.Panel4.Controls.Add(klingeltasten(14))
                klingeltasten(13).Top = 140
                klingeltasten(13).Left = 12
                klingeltasten(13).myindex = 2
                Me.Panel4.Controls.Add(klingeltasten(13))
            Case 3
                Me.Panel4.BackgroundImage = My.Resources.dcs263109
                Me.Panel4.BackColor = System.Drawing.SystemColors.ControlDark
                klingeltasten(15).Top = 33
                klingeltasten(15).Left = 12
                klingeltasten(15).myindex = 1
                Me.Panel4.Controls.Add(klingeltasten(15))
                klingeltasten(14).Top = 88
                klingeltasten(14).Left = 12
                klingeltasten(14).myindex = 2
                Me.Panel4.Controls.Add(klingeltasten(14))
                klingeltasten(13).Top = 141
                klingeltasten(13).Left = 12
                klingeltasten(13).myindex = 3
                Me.Panel4.Controls.Add(klingeltasten(13))
        End Select

    End Sub
    ''' <summary>
    ''' Runs only while SP_Bus is open. It sets all four modules to 0 with modulsuche True, so
    ''' stored versions stay and only modules that answer get a count again. It then opens
    ''' SP_modulsuche on the bus port and sends two frames 100 ms apart. Timer1_Tick ends the search
    ''' 3 seconds later.
    ''' </summary>
    Private Sub b_ModuleSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ModuleSuchen.Click

        If form_main.SP_Bus.IsOpen Then

            Dim tmpPort = form_main.SP_Bus.PortName
            modulsuche = True
            ' The serial number in hexadecimal, padded with leading zeros and cut to 5 characters
            ' by Modul_OBDAVIO.Right. It is embedded in the second frame.
            Dim tmp = Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5)

            ' Called before SP_modulsuche opens the port name of SP_Bus. Timer1_Tick later calls
            ' form_main.online(False).
            Call form_main.offline()
            Me.Cursor = Cursors.WaitCursor
            Me.cb_modul1.SelectedIndex = 0
            Me.cb_modul2.SelectedIndex = 0
            Me.cb_modul3.SelectedIndex = 0
            Me.cb_modul4.SelectedIndex = 0
            SP_modulsuche.PortName = form_main.SP_Bus.PortName
            Call SP_modulsuche.Open()
            SerialEmpfang.Pollen(SP_modulsuche, AddressOf SP_modulsuche_DataReceived)
            Call Thread.Sleep(100)

            'Suche 1
            Call SP_senden("5802")
            Thread.Sleep(100)

            Call SP_senden("5" & tmp & "C1")
            Timer1.Interval = 3000
            Call Timer1.Start()

        Else
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!"))
        End If

    End Sub


    ''' <summary>
    ''' Frames a message as byte 1, a space, the protocol text and byte 4, so "5802" goes out as
    ''' chr(1) &amp; " 5802" &amp; chr(4). Nothing is sent while the port is closed, and a write
    ''' error only shows a message.
    ''' </summary>
    Public Sub SP_senden(ByVal Protokoll As String)

        If SP_modulsuche.IsOpen Then
            Try
                Call SP_modulsuche.Write(ChrW(1) & " " & Protokoll & ChrW(4))
            Catch
                MessageBox.Show(set_string(428, "Übertragungsfehler")) 'Übertragungsfehler
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs on the serial port's thread. Byte 1 starts a frame and clears the buffer, bytes 32 to
    ''' 70 are collected, and byte 4 ends the frame. Only 9-character frames are examined, and all
    ''' other bytes are dropped.
    ''' </summary>
    Private Sub SP_modulsuche_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SP_modulsuche.DataReceived
        Dim rec_bytetmp As Byte
        Dim rec_bytetmpstr As String = ""

        Do While SP_modulsuche.BytesToRead > 0
            rec_bytetmp = CByte(SP_modulsuche.ReadByte)
            Select Case rec_bytetmp
                Case 1
                    rec_bytetmpstr = ""
                    System.Threading.Thread.Sleep(100)
                ' 32 is the space and 70 is "F", so this range also admits the punctuation and
                ' letters between "9" and "A".
                Case 32 To 70 ' steht für blank, 0-9 und A-F
                    rec_bytetmpstr &= Chr(rec_bytetmp)
                Case 4
                    ' Layout of a 9-character frame: character 0 is skipped, characters 1 to 3 are
                    ' "0CC", "0CD" or "0CE" for 1, 2 or 3 buttons, character 4 is the 0-based
                    ' module number, and characters 6 to 8 are a hex software version. " 0CD1 0A3"
                    ' sets mymoduleSW(1) to 163 and cb_modul2 to 2.
                    If Len(rec_bytetmpstr) = 9 Then

                        If rec_bytetmpstr.Substring(1).StartsWith("0CC") Then
                            Dim tmpmodul As Int16 = CInt(rec_bytetmpstr.Substring(4, 1)) + 1
                            ' Set before the combo is changed. Because modulsuche is still True,
                            ' the combo handler then keeps this value instead of zeroing it.
                            myowner.mymoduleSW(tmpmodul - 1) = CInt("&h" & rec_bytetmpstr.Substring(6, 3))
                            Dim setmodulesJN As New setmodulesnew(AddressOf setCBModulesNew)
                            ' Invoke moves the combo change onto the UI thread, because this
                            ' handler runs on the serial port's thread.
                            Invoke(setmodulesJN, "cb_modul" & CStr(tmpmodul), 1)
                        End If
                        If rec_bytetmpstr.Substring(1).StartsWith("0CD") Then
                            Dim tmpmodul As Int16 = CInt(rec_bytetmpstr.Substring(4, 1)) + 1
                            myowner.mymoduleSW(tmpmodul - 1) = CInt("&h" & rec_bytetmpstr.Substring(6, 3))
                            Dim setmodulesJN As New setmodulesnew(AddressOf setCBModulesNew)
                            Invoke(setmodulesJN, "cb_modul" & CStr(tmpmodul), 2)
                        End If

                        If rec_bytetmpstr.Substring(1).StartsWith("0CE") Then
                            Dim tmpmodul As Int16 = CInt(rec_bytetmpstr.Substring(4, 1)) + 1
                            myowner.mymoduleSW(tmpmodul - 1) = CInt("&h" & rec_bytetmpstr.Substring(6, 3))
                            Dim setmodulesJN As New setmodulesnew(AddressOf setCBModulesNew)
                            Invoke(setmodulesJN, "cb_modul" & CStr(tmpmodul), 3)
                        End If
                    End If
            End Select
        Loop
    End Sub
    ''' <summary>
    ''' CBName must be the name of a ComboBox placed directly in Panel5. A missing name gives
    ''' Nothing, and the next line then fails.
    ''' </summary>
    Private Sub setCBModulesNew(ByVal CBName As String, ByVal cbIndex As Integer)
        Dim setCBIndex As ComboBox = Panel5.Controls(CBName)
        setCBIndex.SelectedIndex = cbIndex
    End Sub
    ''' <summary>
    ''' Ends the module search once, 3 seconds after it started: the port is closed, online mode is
    ''' restored, modulsuche is released and the timer stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If SP_modulsuche.IsOpen Then
            SP_modulsuche.Close()
        End If
        Call form_main.online(False)
        Me.Cursor = Cursors.Default
        modulsuche = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' A clickable transparent panel for one bell button. It is bound to a storage block starting
    ''' at i_byte, and its tooltip describes what that block is set to.
    ''' </summary>
    Public Class klingeltaste
        Inherits Panel
        Dim l_myname As String = ""
        ''' <summary>
        ''' i_byte is the first storage byte of this button's block. addtooltip reads bytes i_byte
        ''' to i_byte+3, and myClick hands it on as startbyte.
        ''' </summary>
        Public GridX, GridY, i_byte As Int16
        Dim mywindow As dialog_dcs263111
        Dim g As Graphics
        Dim toolTip1 As New ToolTip()
        ''' <summary>
        ''' Holds the same Collection object as the owner, so labels keyed by myname are shared by
        ''' every button and survive the dialog.
        ''' </summary>
        Public myklingeltastenbezeichnungen As Microsoft.VisualBasic.Collection
        ''' <summary>
        ''' Setting the name rebuilds the tooltip, because the label lookup is keyed by the name.
        ''' </summary>
        Public Property myname As String
            Get
                Return l_myname
            End Get
            Set(value As String)
                l_myname = value
                Call addtooltip()
            End Set
        End Property
        Public isclicked As Boolean = False
        Public myindex As Integer = 0

        ''' <summary>
        ''' mywindow and the label collection are set before myname, because the myname setter calls
        ''' addtooltip, which needs both. The owner's collection is created on first use and then
        ''' shared.
        ''' </summary>
        Public Sub New(ByVal l_i_byte As Int16, ByVal l_mywindow As dialog_dcs263111, ByVal l_myname As String)
            Me.Cursor = Cursors.Hand
            Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Me.BackColor = Color.Transparent
            mywindow = l_mywindow
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Microsoft.VisualBasic.Collection
            End If
            myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen

            i_byte = l_i_byte
            Me.Height = 40
            Me.Width = 50
            Me.myname = l_myname

            AddHandler Me.Click, AddressOf myClick
            AddHandler Me.Paint, AddressOf drawme
            mywindow.Panel1.Controls.Add(Me)
            addtooltip()
        End Sub
        Public Sub addtooltip()
            ' The upper nibble of byte i_byte picks the kind. "0001" means light. "0010" means
            ' control function, with its number taken from the 8 bits of byte i_byte+1. Any other
            ' value is treated as a door call.
            Dim tmp As String = mywindow.myowner.o_stoarage.get_bits(0, CStr(i_byte), 7, 4)
            If tmp = "0001" Then
                toolTip1.SetToolTip(Me, set_string(196, "Licht")) 'Licht
            ElseIf tmp = "0010" Then
                toolTip1.SetToolTip(Me, set_string(383, "Steuerfunktion: ") & "" & CStr(Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, CStr(i_byte + 1), 7, 8)))) 'Steuerfunktion: 
            Else
                Dim tmp2 As String = mywindow.myowner.o_stoarage.get_bits(0, CStr(i_byte + 3), 7, 4)
                ' If the upper nibble of byte i_byte+3 is "0000", two 20-bit serial numbers are
                ' shown, both read from bit 3 of i_byte and of i_byte+3. Otherwise only the first
                ' is shown.
                If tmp2 = "0000" Then
                    toolTip1.SetToolTip(Me, set_string(500, "Türruf SN1: ") & "" & CStr(Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, CStr(i_byte), 3, 20))) & vbCr & set_string(501, "Türruf SN2: ") & "" & CStr(Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, CStr(i_byte + 3), 3, 20)))) 'Türruf SN1, Türruf SN2
                Else
                    toolTip1.SetToolTip(Me, set_string(384, "Türruf SN: ") & "" & CStr(Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, CStr(i_byte), 3, 20)))) 'Türruf SN 
                End If
            End If

            ' Buttons of the same module get the same name, so they all show the same Bezeichnung
            ' entry.
            If myklingeltastenbezeichnungen.Contains(l_myname) Then
                toolTip1.SetToolTip(Me, toolTip1.GetToolTip(Me) & vbCr & set_string(761, "Bezeichnung: ") & myklingeltastenbezeichnungen(l_myname)) 'Bezeichnung
            End If
            toolTip1.Active = True
        End Sub
        ''' <summary>
        ''' Nothing happens while form_main.tastendialog is True. Otherwise the button gets a 3D
        ''' border and isclicked is set so that drawme keeps that border. A non-modal editor owned
        ''' by mywindow is then opened on this button's storage block.
        ''' </summary>
        Private Sub myClick(ByVal sender As Object, ByVal e As EventArgs)

            If form_main.tastendialog = False Then
                Me.BorderStyle = BorderStyle.Fixed3D
                Dim mydialog As New dialog_dcs_klingeltaste(Me)

                mydialog.Text = l_myname & " " & CStr(myindex)
                mydialog.speicher = mywindow.myowner.o_stoarage
                mydialog.startbyte = i_byte
                isclicked = True

                mydialog.Show(mywindow)


            End If
        End Sub
        ''' <summary>
        ''' Runs on every paint and sets the border from isclicked.
        ''' </summary>
        Public Sub drawme(ByVal sender As Object, ByVal e As PaintEventArgs)
            If isclicked = True Then
                Me.BorderStyle = BorderStyle.Fixed3D
            Else

                Me.BorderStyle = BorderStyle.FixedSingle
            End If


        End Sub
    End Class

    ''' <summary>
    ''' Its signature matches setCBModulesNew, so the serial handler can pass that method to Invoke
    ''' with a combo name and index.
    ''' </summary>
    Delegate Sub setmodulesnew(ByVal cbbox As String, ByVal cbindex As Int32) 'Module 
End Class
