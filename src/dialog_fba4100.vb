''' <summary>
''' Edits the stored settings of the fba4100 object in myowner. On Load it fills the controls from
''' the byte storage myowner.o_stoarage, and each control's handler writes its change straight back.
''' myowner must be set before the form loads, because Load and every handler use it. Four display
''' lines of 16 characters are stored at bytes 32 to 95, ended by a 0 byte and padded with 255.
''' Closing the form clears the owner's is_visible flag.
''' </summary>
Public Class dialog_fba4100
    Public myowner As fba4100
    Private Sub dialog_fba4100_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.is_visible = False
    End Sub
    Dim ondisplaychanging = False

    Private Sub dialog_fba4100_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_Bezeichnung.Text = set_string(111, "Bezeichnung:") 'Bezeichnung

        l_Bemerkung.Text = set_string(110, "Bemerkung:") 'Bemerkung
        cb_hintergrundbeleuchtung.Text = set_string(1342, "Hintergrundbeleuchtung")
        ' Strips the "1" from the caption text so that the label reads without the number.
        l_FreiesProtokoll1.Text = set_string(1103, "Freies Protokoll 1").Replace("1", "")
        b_protokoll.Text = set_string(76, "Protokoll eingeben")
        l_sms_sn.Text = set_string(1372, "Kurzmitteilungs Seriennummer")
        gb_display.Text = set_string(1373, "Displaytext")
        l_Relaisschaltzeit.Text = set_string(736, "Relaisschaltzeit:")

        Dim i As Short
        Dim temp As Char
        'resistent
        temp = myowner.o_stoarage.Status
        ' Status is kept in temp and written back at the end of Load, after resistent is reset to
        ' False, so the reads below leave Status as it was before UpdateTree runs.
        myowner.o_stoarage.resistent = True

        tb_sms_sn.load_my_address(0, 8, myowner.o_stoarage)

        'Hintergrundbeleuchtung
        cb_hintergrundbeleuchtung.Checked = myowner.o_stoarage.get_bit(0, "1", 0)

        'Freies protokoll

        Dim hex_length As Integer = 1
        ' Bit 1 of byte 1 marks a long protocol. hex_length 3 reads bytes 4 to 7 for 8 hex digits;
        ' otherwise bytes 4 and 5 are read for 4 digits. This matches the 4 or 8 digit lengths
        ' that tb_freiesprotokoll_Leave accepts.
        If myowner.o_stoarage.get_bit(0, "1", 1) Then
            hex_length = 3
        End If
        For i = 0 To hex_length
            tb_freiesprotokoll.Text += myowner.o_stoarage.get_byte_hex(0, CStr(4 + i))
        Next


        'Relaigsschaltzeit
        cb_relaisschaltzeit.Items.Add(set_string(791, "deaktiviert"))
        ' Index 0 is the disabled entry and indices 1 to 15 are seconds, so the byte at address 2
        ' is the same as SelectedIndex.
        For i = 1 To 15
            cb_relaisschaltzeit.Items.Add(CStr(i) & " sec.")
        Next i
        i = myowner.o_stoarage.get_byte(0, "2")
        ' A stored value outside 0 to 15, for example 200, leaves the combo box with no selection.
        If i > -1 And i < 16 Then
            cb_relaisschaltzeit.SelectedIndex = i
        End If

        'display einlesen
        If myowner.o_stoarage.get_byte(0, "32") = 255 Then
            tb_display1.Text = ""
        Else

            ' sys_end is set at the first 0 byte. It ends the current line and skips every later
            ' line, so those boxes stay empty. A 255 padding byte is read as a space.
            Dim sys_end As Boolean = False
            Dim b As Short
            Dim s_temp As String = ""
            For i = 0 To 15
                b = myowner.o_stoarage.get_byte(0, CStr(32 + i))
                If b = 0 Then sys_end = True
                If b = 255 Then b = 32

                s_temp &= Chr(b)
                If sys_end Then Exit For
            Next i
            tb_display1.Text = s_temp
            s_temp = ""
            If Not sys_end Then
                For i = 16 To 31
                    b = myowner.o_stoarage.get_byte(0, CStr(32 + i))
                    If b = 0 Then sys_end = True
                    If b = 255 Then b = 32

                    s_temp &= Chr(b)
                    If sys_end Then Exit For
                Next i
            End If
            tb_display2.Text = s_temp
            s_temp = ""
            If Not sys_end Then
                For i = 32 To 47
                    b = myowner.o_stoarage.get_byte(0, CStr(32 + i))
                    If b = 0 Then sys_end = True
                    If b = 255 Then b = 32

                    s_temp &= Chr(b)
                    If sys_end Then Exit For
                Next i
            End If
            tb_display3.Text = s_temp
            s_temp = ""
            If Not sys_end Then
                For i = 48 To 63
                    b = myowner.o_stoarage.get_byte(0, CStr(32 + i))
                    If b = 0 Then sys_end = True
                    If b = 255 Then b = 32

                    s_temp &= Chr(b)
                    If sys_end Then Exit For
                Next i
            End If
            tb_display4.Text = s_temp
            s_temp = ""

            ' Removes the trailing spaces that come from 255 padding or from space filling.
            tb_display1.Text = RTrim(tb_display1.Text)
            tb_display2.Text = RTrim(tb_display2.Text)
            tb_display3.Text = RTrim(tb_display3.Text)
            tb_display4.Text = RTrim(tb_display4.Text)
        End If

        myowner.o_stoarage.resistent = False
        myowner.o_stoarage.Status = temp
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        ' An empty sw_version means the version was never read, so a placeholder is shown and the
        ' hardware label is cleared.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " + myowner.sw_version
            l_hardware.Text = "Hardware: " + myowner.hw_version
        End If
    End Sub

    'Bemerkung
    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is stored on every keystroke. The name is stored only on Leave, together with
        ' a tree refresh.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub
    'Name
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub


    'Protokoll eingeben
    Private Sub b_protokoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_protokoll.Click
        ' Gives dialog_melder_protokoll a reference to tb_freiesprotokoll before showing it as
        ' owned by this form.
        dialog_melder_protokoll.tb_melderprotokoll = tb_freiesprotokoll
        dialog_melder_protokoll.Show(Me)
    End Sub
    'Freies Protokoll
    Private Sub tb_freiesprotokoll_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_freiesprotokoll.Leave
        ' Only 4 or 8 characters are written. Any other length leaves the storage unchanged.
        If tb_freiesprotokoll.Text.Length <> 4 And tb_freiesprotokoll.Text.Length <> 8 Then Exit Sub

        Dim i As Integer

        For i = 0 To tb_freiesprotokoll.Text.Length - 1 Step 2
            ' Each pair of hex digits goes to byte 4 + i/2. For example, "A1B2" writes &HA1 to
            ' byte 4 and &HB2 to byte 5. Because i is even, the division is exact.
            myowner.o_stoarage.set_byte(0, 4 + i / 2, Val("&H" + tb_freiesprotokoll.Text.Substring(0 + i, 2)), True)
        Next
        ' Records whether 8 digits were entered, so that Load reads 4 bytes back instead of 2.
        myowner.o_stoarage.set_bit(0, "1", 1, tb_freiesprotokoll.Text.Length > 4)
    End Sub
    Private Sub cb_hintergrundbeleuchtung_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_hintergrundbeleuchtung.CheckedChanged
        ' The backlight setting is stored in bit 0 of byte 1.
        myowner.o_stoarage.set_bit(0, "1", 0, cb_hintergrundbeleuchtung.Checked)
    End Sub

    Private Sub tb_display_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_display1.Leave, tb_display2.Leave, tb_display3.Leave, tb_display4.Leave

    End Sub

    Private Sub tb_display1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_display1.KeyPress, tb_display2.KeyPress, tb_display3.KeyPress, tb_display4.KeyPress
        ' Lets code 0, backspace (8) and the listed character codes through. Every other key is
        ' rejected by setting Handled.
        Select Case Asc(e.KeyChar)
            Case 0
            Case 8

            Case 32 To 128, 160, 163, 165, 194 To 199, 201, 209, 213 To 214, 216, 220, 223 To 239, 241 To 246, 248 To 252, 255

            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub tb_display_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_display4.TextChanged, tb_display3.TextChanged, tb_display2.TextChanged, tb_display1.TextChanged
        Dim i As Short

        '4. Display speichern 

        If tb_display4.TextLength > 0 Then
            For i = 0 To 47
                myowner.o_stoarage.set_byte(0, CStr(32 + i), 32, True)
            Next
            For i = 0 To tb_display4.TextLength - 1
                myowner.o_stoarage.set_byte(0, CStr(80 + i), Asc(tb_display4.Text.Chars(i)), True)
            Next i
            myowner.o_stoarage.set_byte(0, CStr(80 + tb_display4.TextLength), 0, True)

            For i = tb_display4.TextLength + 1 To 15
                myowner.o_stoarage.set_byte(0, CStr(80 + i), 255, True)
            Next i
        End If


        '3. Display speichern 

        If tb_display3.TextLength > 0 Then
            For i = 0 To 31
                myowner.o_stoarage.set_byte(0, CStr(32 + i), 32, True)
            Next
            For i = 0 To tb_display3.TextLength - 1
                myowner.o_stoarage.set_byte(0, CStr(64 + i), Asc(tb_display3.Text.Chars(i)), True)
            Next i

            If tb_display4.TextLength > 0 Then
                For i = tb_display3.TextLength To 15
                    myowner.o_stoarage.set_byte(0, CStr(64 + i), 32, True)
                Next i
            Else
                myowner.o_stoarage.set_byte(0, CStr(64 + tb_display3.TextLength), 0, True)

                For i = tb_display3.TextLength + 1 To 15
                    myowner.o_stoarage.set_byte(0, CStr(64 + i), 255, True)
                Next i

            End If
        End If

        '2. Display speichern 
        If tb_display2.TextLength > 0 Then
            For i = 0 To 15
                myowner.o_stoarage.set_byte(0, CStr(32 + i), 32, True)
            Next
            For i = 0 To tb_display2.TextLength - 1
                myowner.o_stoarage.set_byte(0, CStr(48 + i), Asc(tb_display2.Text.Chars(i)), True)
            Next i

            If tb_display4.TextLength > 0 Or tb_display3.TextLength > 0 Then
                For i = tb_display2.TextLength To 15
                    myowner.o_stoarage.set_byte(0, CStr(48 + i), 32, True)
                Next i
            Else
                myowner.o_stoarage.set_byte(0, CStr(48 + tb_display2.TextLength), 0, True)

                For i = tb_display2.TextLength + 1 To 15
                    myowner.o_stoarage.set_byte(0, CStr(48 + i), 255, True)
                Next i

            End If
        End If
        '1. Display speichern 
        If tb_display1.TextLength > 0 Then
            For i = 0 To tb_display1.TextLength - 1
                myowner.o_stoarage.set_byte(0, CStr(32 + i), Asc(tb_display1.Text.Chars(i)), True)
            Next i
            If tb_display4.TextLength > 0 Or tb_display3.TextLength > 0 Or tb_display2.TextLength > 0 Then
                For i = tb_display1.TextLength To 15
                    myowner.o_stoarage.set_byte(0, CStr(32 + i), 32, True)
                Next i
            Else
                myowner.o_stoarage.set_byte(0, CStr(32 + tb_display1.TextLength), 0, True)

                For i = tb_display1.TextLength + 1 To 15
                    myowner.o_stoarage.set_byte(0, CStr(32 + i), 255, True)
                Next i

            End If
        ElseIf tb_display2.TextLength = 0 And tb_display3.TextLength = 0 And tb_display4.TextLength = 0 Then
            ' When all lines are empty, all 64 display bytes become 255. Load then sees 255 at
            ' byte 32 and shows empty boxes.
            For i = 0 To 63
                myowner.o_stoarage.set_byte(0, CStr(32 + i), 255, True)
            Next i
        End If
    End Sub

    Private Sub cb_relaisschaltzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_relaisschaltzeit.SelectedIndexChanged
        ' Stores the index directly as the relay time in byte 2, where 0 means disabled.
        myowner.o_stoarage.set_byte(0, CStr(2), cb_relaisschaltzeit.SelectedIndex, True)
    End Sub
End Class
