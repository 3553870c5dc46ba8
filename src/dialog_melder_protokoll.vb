''' <summary>
''' Lets the user build or edit a sensor protocol as a hex string held in a text box supplied by the
''' caller. On load it sets the captions and parses the existing text back into the form: it picks
''' the matching radio button and prefills the address, serial number and control function. Each
''' radio button's CheckedChanged handler shows only the inputs that its protocol type uses. On OK
''' the visible inputs are checked, and then the type prefix, serial-number hex and address or
''' function byte are joined and written back to that text box before the dialog closes.
''' </summary>
Public Class dialog_melder_protokoll
    ''' <summary>
    ''' The caller must assign this before the dialog is shown, because Load reads its Text and OK
    ''' overwrites it.
    ''' </summary>
    Public tb_melderprotokoll As TextBox
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only visible inputs are required, so a field hidden by the current radio choice never
        ' blocks OK.
        If cb_as.Visible = True And cb_as.SelectedIndex = -1 Then
            MessageBox.Show(set_string(800, "Bitte geben Sie eine AS-Adresse zwischen 0 und 63 ein!"))
            Exit Sub
        ElseIf tb_sn.Visible = True And tb_sn.Text.Length = 0 Then
            MessageBox.Show(set_string(801, "Bitte geben Sie eine gülitige Seriennummer von 0 bis 999.999 ein!"))
            Exit Sub
        ElseIf tb_sfk.Visible = True And tb_sfk.Text.Length = 0 Then
            MessageBox.Show(set_string(802, "Bitte eine Steuerfunktion im Bereich von 0 bis 200 vergeben!"))
            Exit Sub
        End If
        ' The result is set before the protocol text is built, so the caller sees OK even though
        ' the text is written just afterwards.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        'create protokolls
        If r_licht.Checked = True Then
            ' The address is offset by 128 to make a two-digit hex byte, e.g. address 5 gives
            ' Hex(133) = "85", so the text is "1285". Load reverses this by subtracting 128.
            tb_melderprotokoll.Text = "12" & Hex(cb_as.SelectedIndex + 128)
        ElseIf r_tueroeffnerkurz.Checked = True Then
            tb_melderprotokoll.Text = "11" & Hex(cb_as.SelectedIndex + 128)
        ElseIf r_tueroeffner_lang.Checked = True Then
            tb_melderprotokoll.Text = "1" & tb_sn.get_hex() & Hex(cb_as.SelectedIndex + 128)
        ElseIf r_internruf.Checked = True Then
            ' Internal calls use an offset of 64 instead of 128, e.g. address 5 gives "45". This
            ' keeps the last byte below 128, which is how Load tells an internal call from a door
            ' call that shares the "0" prefix.
            tb_melderprotokoll.Text = "0" & tb_sn.get_hex() & Hex(cb_as.SelectedIndex + 64)
        ElseIf r_tuerruf.Checked = True Then
            tb_melderprotokoll.Text = "0" & tb_sn.get_hex() & Hex(cb_as.SelectedIndex + 128)
        ElseIf r_steuer.Checked = True Then
            ' Uses the serial number and the control function, but no address, because the address
            ' picker is hidden for this type.
            tb_melderprotokoll.Text = "6" & tb_sn.get_hex() & tb_sfk.get_hex()
        ElseIf r_etagenruf.Checked = True Then
            ' The fixed last byte "41" is what Load checks to tell a floor call apart from the
            ' long door-opener function, which also starts with "1".
            tb_melderprotokoll.Text = "1" & tb_sn.get_hex() & "41"
        End If
        tb_melderprotokoll.Focus()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub r_tuerruf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_tuerruf.CheckedChanged
        ' The door call restores the address caption, which the internal call replaces with its
        ' own text.
        l_as.Text = set_string(225, "AS-Adresse")
        l_as.Visible = True
        cb_as.Visible = True
        l_sn.Visible = True
        tb_sn.Visible = True
        l_sfk.Visible = False
        tb_sfk.Visible = False
    End Sub

    Private Sub r_internruf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_internruf.CheckedChanged
        l_as.Text = set_string(803, "Internadresse")
        l_as.Visible = True
        cb_as.Visible = True
        l_sn.Visible = True
        tb_sn.Visible = True
        l_sfk.Visible = False
        tb_sfk.Visible = False
    End Sub

    Private Sub r_tueroeffner_lang_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_tueroeffner_lang.CheckedChanged
        l_as.Text = set_string(225, "AS-Adresse")
        l_as.Visible = True
        cb_as.Visible = True
        l_sn.Visible = True
        tb_sn.Visible = True
        l_sfk.Visible = False
        tb_sfk.Visible = False
    End Sub

    ''' <summary>
    ''' The short door opener and the light function need only an address, so the serial-number
    ''' inputs are hidden.
    ''' </summary>
    Private Sub r_tueroeffnerkurz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_tueroeffnerkurz.CheckedChanged
        l_as.Text = set_string(225, "AS-Adresse")
        l_as.Visible = True
        cb_as.Visible = True
        l_sn.Visible = False
        tb_sn.Visible = False
        l_sfk.Visible = False
        tb_sfk.Visible = False
    End Sub

    Private Sub r_licht_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_licht.CheckedChanged
        l_as.Text = set_string(225, "AS-Adresse")
        l_as.Visible = True
        cb_as.Visible = True
        l_sn.Visible = False
        tb_sn.Visible = False
        l_sfk.Visible = False
        tb_sfk.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the address picker and shows the serial-number and control-function inputs.
    ''' </summary>
    Private Sub r_steuer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_steuer.CheckedChanged
        l_as.Visible = False
        cb_as.Visible = False
        l_sn.Visible = True
        tb_sn.Visible = True
        l_sfk.Visible = True
        tb_sfk.Visible = True
    End Sub

    Private Sub dialog_melder_protokoll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        Me.Text = set_string(699, "Sensorprotokoll") 'Title
        l_as.Text = set_string(225, "AS-Adresse") 'Label
        l_sfk.Text = set_string(52, "Steuerfunktion") 'Label
        l_sn.Text = set_string(59, "Seriennummer") 'Label
        OK_Button.Text = set_string(7, "OK") 'OK
        r_internruf.Text = set_string(56, "Internruf") 'Label
        r_licht.Text = set_string(131, "Lichtfunktion") 'Label
        r_steuer.Text = set_string(52, "Steuerfunktion") 'Label
        r_tueroeffner_lang.Text = set_string(700, "Türöffnerfunktion lang") 'Label
        r_tueroeffnerkurz.Text = set_string(701, "Türöffnerfunktion kurz") 'Label
        r_tuerruf.Text = set_string(57, "Türruf") 'Label
        r_etagenruf.Text = set_string(58, "Etagenruf") 'Label


        ' The address list covers 0 to 63. The parsing below relies on list positions matching the
        ' address values.
        cb_as.InitializeItems(0, 63, "", -1, False)
        ' A four-character text can only be a short door opener or a light function, as these two
        ' omit the serial number.
        If tb_melderprotokoll.Text.Length = 4 Then
            If tb_melderprotokoll.Text.StartsWith("11") Then
                r_tueroeffnerkurz.Checked = True
                Try
                    ' Val on an "&H" string reads the hex byte, e.g. "85" gives 133, then minus
                    ' 128 gives address 5. An out-of-range result is swallowed, which leaves the
                    ' radio button checked but no address selected.
                    cb_as.SelectedIndex = Val("&H" & tb_melderprotokoll.Text.Substring(2, 2)) - 128
                Catch ex As Exception

                End Try
            ElseIf tb_melderprotokoll.Text.StartsWith("12") Then
                r_licht.Checked = True
                Try
                    cb_as.SelectedIndex = Val("&H" & tb_melderprotokoll.Text.Substring(2, 2)) - 128
                Catch ex As Exception

                End Try
            End If
        ElseIf tb_melderprotokoll.Text.Length = 8 Then
            If tb_melderprotokoll.Text.StartsWith("6") Then
                r_steuer.Checked = True
                ' In an eight-character text, characters 1 to 5 hold the serial number and
                ' characters 6 and 7 hold the final byte.
                tb_sn.Text = Val("&H" & tb_melderprotokoll.Text.Substring(1, 5))
                ' Bytes above 200 are outside the allowed control-function range, so the field is
                ' left empty.
                If Val("&H" & tb_melderprotokoll.Text.Substring(6, 2)) < 201 Then tb_sfk.Text = Val("&H" & tb_melderprotokoll.Text.Substring(6, 2))
            ElseIf tb_melderprotokoll.Text.StartsWith("0") Then
                tb_sn.Text = Val("&H" & tb_melderprotokoll.Text.Substring(1, 5))
                ' A final byte of 128 or more marks a door call; anything lower is treated as an
                ' internal call with offset 64.
                If Val("&H" & tb_melderprotokoll.Text.Substring(6, 2)) >= 128 Then
                    Try
                        ' The radio button is checked only after the address assignment succeeds,
                        ' so an invalid byte leaves no type selected.
                        cb_as.SelectedIndex = Val("&H" & tb_melderprotokoll.Text.Substring(6, 2)) - 128
                        r_tuerruf.Checked = True
                    Catch ex As Exception

                    End Try
                Else
                    Try
                        cb_as.SelectedIndex = Val("&H" & tb_melderprotokoll.Text.Substring(6, 2)) - 64
                        r_internruf.Checked = True
                    Catch ex As Exception

                    End Try

                End If
            ElseIf tb_melderprotokoll.Text.StartsWith("1") Then
                tb_sn.Text = Val("&H" & tb_melderprotokoll.Text.Substring(1, 5))

                ' A final byte of "41" means a floor call; any other byte is decoded as an address
                ' for the long door opener.
                If tb_melderprotokoll.Text.Length = 8 And tb_melderprotokoll.Text.Substring(6, 2) = "41" Then
                    Try
                        r_etagenruf.Checked = True
                    Catch ex As Exception

                    End Try
                Else
                    Try
                        cb_as.SelectedIndex = Val("&H" & tb_melderprotokoll.Text.Substring(6, 2)) - 128
                        r_tueroeffner_lang.Checked = True
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A floor call needs only the serial number, so both the address and control-function inputs
    ''' are hidden.
    ''' </summary>
    Private Sub r_etagenruf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_etagenruf.CheckedChanged
        l_as.Visible = False
        cb_as.Visible = False
        l_sn.Visible = True
        tb_sn.Visible = True
        l_sfk.Visible = False
        tb_sfk.Visible = False
    End Sub
End Class
