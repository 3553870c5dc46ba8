''' <summary>
''' Edits an ami10410 object (myowner) through a dialog. On load it fills the labels through
''' set_string and reads the position, two bytes and a two-bit field from the owner's o_stoarage.
''' Each value is shown only if it lies in the accepted range. After that, each control's event
''' handler writes straight back to the owner or its storage, so there is no separate save step.
''' Storage reads are wrapped in saving Status and setting resistent True, and both are restored
''' afterwards. Closing the dialog only clears is_visible.
''' </summary>
Public Class dialog_ami10410
    Public myowner As ami10410


    Private Sub dialog_ami10410_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Variablen
        Dim x_byte As Byte
        Dim y_byte As Byte
        Dim i_bits As Integer

        Label1.Text = set_string(162, "AS Adresse:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")
        gb_einbauposition.Text = set_string(1344, "Einbauposition")
        l_zeile.Text = set_string(1346, "Zeile")
        l_spalte.Text = set_string(1345, "Spalte")

        ' Text ändern
        l_winkelgroesse.Text = set_string(1378, "Winkelgröße je Schritt (10-45):")
        l_schwelle.Text = set_string(1379, "Schwelle schnell/langsam drehen (50-200):")
        l_Hintergrundbeleuchtung.Text = set_string(1402, "Modus Hintergrundbeleuchtung")

        ' Puffer sichern
        Dim puffer As Char = Me.myowner.o_stoarage.Status
        Me.myowner.o_stoarage.resistent = True

        ' AS Combobox initialisieren
        Me.cbox_as.InitializeItems(0, 63, "", -1, False)
        ' AS Adresse laden
        Me.cbox_as.load_my_address(0, 32, Me.myowner.o_stoarage) ' Storage einfügen

        ' Position laden
        If Me.myowner.x_position > 0 And Me.myowner.x_position < 17 Then
            Me.comb_spalte.SelectedIndex = Me.myowner.x_position - 1
        End If
        If Me.myowner.y_position > 0 And Me.myowner.y_position < 17 Then
            Me.comb_zeile.SelectedIndex = Me.myowner.y_position - 1
        End If

        ' Trackbar Rotation Angle laden
        x_byte = Me.myowner.o_stoarage.get_byte(0, 0)
        If x_byte > 9 And x_byte < 46 Then
            Me.trackbar_rotation_angle.Value = x_byte
        End If

        ' Trackbar Schwelle
        y_byte = Me.myowner.o_stoarage.get_byte(0, 1)
        If y_byte > 49 And y_byte < 201 Then
            Me.trackbar_schwelle.Value = y_byte
        End If

        ' Hintergrundbeleuchtung
        Me.comb_hintergrundbeleuchtung.Items.Add(set_string(1404, "Immer aus"))
        Me.comb_hintergrundbeleuchtung.Items.Add(set_string(1406, "Immer an"))
        Me.comb_hintergrundbeleuchtung.Items.Add(set_string(1407, "Helligkeitsabhängig"))
        ' The two-bit field becomes a number: "00" gives 0, "10" gives 2 and "11" gives 3. These
        ' are the patterns the selection handler writes, in that index order. A value of 1 matches
        ' no case and leaves nothing selected.
        i_bits = Bin2Dec(Me.myowner.o_stoarage.get_bits(0, 14, 1, 2))
        Select Case i_bits
            Case 0 : Me.comb_hintergrundbeleuchtung.SelectedIndex = 0 ' aus
            Case 2 : Me.comb_hintergrundbeleuchtung.SelectedIndex = 1 ' an
            Case 3 : Me.comb_hintergrundbeleuchtung.SelectedIndex = 2 ' helligkeitsabhängig
        End Select

        ' Puffer wiederherstellen
        Me.myowner.o_stoarage.Status = puffer
        Me.myowner.o_stoarage.resistent = False

        form_main.UpdateTree(False)

        Me.tb_bezeichnung.Text = Me.myowner.bezeichung
        Me.tb_bemerkung.Text = Me.myowner.bemerkung
        Me.gb_version.Text = set_string(4, "Version")
        ' An empty software version means no version was read, so the hardware label is cleared
        ' too.
        If String.IsNullOrEmpty(Me.myowner.sw_version) Then
            Me.l_software.Text = set_string(1298, "nicht ausgelesen")
            Me.l_hardware.Text = ""
        Else
            Me.l_software.Text = "Software: " + myowner.sw_version
            Me.l_hardware.Text = "Hardware: " + myowner.hw_version
        End If

        draw_ami1090x()
    End Sub

    Private Sub dialog_ami10410_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.myowner.is_visible = False
    End Sub

    Private Sub draw_ami1090x()
        Me.Panel1.BackgroundImage = Me.myowner.mybild
    End Sub

    ''' <summary>
    ''' The name is committed only when focus leaves the box, and the tree is refreshed so it shows
    ''' the new name. The remark, in contrast, is stored on every keystroke.
    ''' </summary>
    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = Me.tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = Me.tb_bemerkung.Text
    End Sub

    Private Sub comb_spalte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_spalte.SelectedIndexChanged
        myowner.x_position = CByte(Me.comb_spalte.SelectedIndex + 1)
    End Sub

    Private Sub comb_zeile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_zeile.SelectedIndexChanged
        myowner.y_position = CByte(Me.comb_zeile.SelectedIndex + 1)
    End Sub

    Private Sub trackbar_rotation_angle_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackbar_rotation_angle.Scroll
        ' Scroll fires only on user interaction, so every drag step writes the current value
        ' immediately.
        Me.myowner.o_stoarage.set_byte(0, 0, CByte(Me.trackbar_rotation_angle.Value), True)
    End Sub

    Private Sub trackbar_schwelle_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackbar_schwelle.Scroll
        Me.myowner.o_stoarage.set_byte(0, 1, CByte(Me.trackbar_schwelle.Value), True)
    End Sub

    Private Sub comb_hintergrundbeleuchtung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_hintergrundbeleuchtung.SelectedIndexChanged
        ' Each index writes the bit pattern that the load step maps back to the same index, so
        ' reopening the dialog shows the same choice. The pattern "01" is never written.
        Select Case Me.comb_hintergrundbeleuchtung.SelectedIndex
            Case 0 ' aus
                Me.myowner.o_stoarage.set_bits(0, 14, 1, "00", 2)
            Case 1 ' an 
                Me.myowner.o_stoarage.set_bits(0, 14, 1, "10", 2)
            Case 2 ' helligkeitsabhängig
                Me.myowner.o_stoarage.set_bits(0, 14, 1, "11", 2)
        End Select
    End Sub
End Class
