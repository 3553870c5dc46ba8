''' <summary>
''' Collects a user's registration details, checks that each required field is filled, and passes
''' them to a mail popup through SendFileTo.MAPI, addressed according to the configured version. The
''' OK handler checks the fields from top to bottom and stops at the first empty one, so each click
''' shows at most one message. Once all fields pass, it builds a plain-text body and closes the
''' form. The load handler sets every caption through set_string. The serial-number button fills the
''' interface field from form_main after a short online/offline cycle.
''' </summary>
Public Class register

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Most fields accept any character, so a field holding only spaces passes. The postcode
        ' and interface serial are trimmed first, so spaces alone are rejected there. If both
        ' Vorname and Ort are empty, only the Vorname message appears and focus goes to that box.
        If tb_firma.TextLength = 0 Then
            MessageBox.Show(set_string(574, "Bitte geben Sie ihre Firma ein"))
            tb_firma.Focus()

        ElseIf tb_vorname.TextLength = 0 Then
            MessageBox.Show(set_string(575, "Bitte geben Sie ihre Vornamen ein"))
            tb_vorname.Focus()

        ElseIf tb_nachname.TextLength = 0 Then
            MessageBox.Show(set_string(576, "Bitte geben Sie ihren Nachnamen ein"))
            tb_nachname.Focus()

        ElseIf tb_strasse.TextLength = 0 Then
            MessageBox.Show(set_string(577, "Bitte geben Sie ihre Straße ein"))
            tb_strasse.Focus()

        ElseIf tb_plz.Text.Trim().Length = 0 Then
            MessageBox.Show(set_string(578, "Bitte geben Sie ihre PLZ ein"))
            tb_plz.Focus()

        ElseIf tb_ort.TextLength = 0 Then
            MessageBox.Show(set_string(579, "Bitte geben Sie ihren Ort ein"))
            tb_ort.Focus()

        ElseIf tb_tel.TextLength = 0 Then
            MessageBox.Show(set_string(580, "Bitte geben Sie ihre Telefonnummer ein"))
            tb_tel.Focus()

        ElseIf tb_snpsi.Text.Trim().Length = 0 Then
            MessageBox.Show(set_string(581, "Bitte geben Sie die Seriennummer ihres Bus Interfaces an"))
            tb_snpsi.Focus()

        Else
            ' Neues Objekt des Email-Interfaces
            Dim mail As New SendFileTo.MAPI
            Dim updates As String

            ' The checkbox only chooses which German sentence ends the mail body.
            If cb_updates.Checked = True Then
                updates = "Bitte über Updates informieren"
            Else
                updates = "Bitte nicht über Updates informieren"
            End If

            ' Each version value picks its own recipient and subject, and the body is the same for
            ' all of them, with lines separated by carriage returns. For a version other than 1, 2
            ' or 3 no mail is prepared, but the form still closes below.
            Select Case My.Settings.version

                Case 1

                    mail.AddRecipientTo("registration@vendor.example")

                    mail.SendMailPopup("Freischaltkey configo", "Firma: " & tb_firma.Text & ControlChars.Cr & "Nachname: " & tb_nachname.Text & ControlChars.Cr & "Vorname: " & tb_vorname.Text & ControlChars.Cr & "Straße: " & tb_strasse.Text & ControlChars.Cr & "PLZ: " & tb_plz.Text & ControlChars.Cr & "Ort: " & tb_ort.Text & ControlChars.Cr & "Tel: " & tb_tel.Text & ControlChars.Cr & "PSI: " & tb_snpsi.Text & ControlChars.Cr & updates)

                Case 2

                    mail.AddRecipientTo("registration@partner-one.example")

                    mail.SendMailPopup("Freischaltkey BELSAVEX-IBS", "Firma: " & tb_firma.Text & ControlChars.Cr & "Nachname: " & tb_nachname.Text & ControlChars.Cr & "Vorname: " & tb_vorname.Text & ControlChars.Cr & "Straße: " & tb_strasse.Text & ControlChars.Cr & "PLZ: " & tb_plz.Text & ControlChars.Cr & "Ort: " & tb_ort.Text & ControlChars.Cr & "Tel: " & tb_tel.Text & ControlChars.Cr & "PSI: " & tb_snpsi.Text & ControlChars.Cr & updates)

                Case 3

                    mail.AddRecipientTo("info@partner-two.example")

                    mail.SendMailPopup("Freischaltkey configo", "Firma: " & tb_firma.Text & ControlChars.Cr & "Nachname: " & tb_nachname.Text & ControlChars.Cr & "Vorname: " & tb_vorname.Text & ControlChars.Cr & "Straße: " & tb_strasse.Text & ControlChars.Cr & "PLZ: " & tb_plz.Text & ControlChars.Cr & "Ort: " & tb_ort.Text & ControlChars.Cr & "Tel: " & tb_tel.Text & ControlChars.Cr & "PSI: " & tb_snpsi.Text & ControlChars.Cr & updates)

            End Select
       
            ' Reached on every path that passed validation, whether or not a mail was prepared.
            Me.Close()

        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Closes without validating or sending anything.
        Me.Close()
    End Sub

    Private Sub register_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each caption is set from a numeric key, with German text supplied alongside it.
        b_snauslesen.Text = set_string(102, "SN Auslesen")
        Cancel_Button.Text = set_string(8, "Abbrechen")

        cb_updates.Text = set_string(853, "bitte informieren Sie mich über Programm-Updates")

        Label1.Text = set_string(90, "Firma:")
        Label2.Text = set_string(91, "Vorname:")
        Label3.Text = set_string(92, "Nachname:")
        Label4.Text = set_string(93, "Straße:")
        Label5.Text = set_string(94, "PLZ:")
        Label6.Text = set_string(95, "Tel:")
        Label7.Text = set_string(98, "Ort:")
        Label8.Text = set_string(99, "Interface SN:")

        OK_Button.Text = set_string(89, "Email senden")

        Me.Text = set_string(88, "Bitte Geben Sie Ihre Daten ein")

        ' Puts the cursor in the first field that the OK handler checks.
        tb_firma.Focus()


    End Sub

    Private Sub b_snauslesen_Click(sender As System.Object, e As System.EventArgs) Handles b_snauslesen.Click
        ' The one-second pause below blocks the form, so the wait cursor is set before it. The
        ' cursor is restored afterwards whether or not a serial was found.
        Me.Cursor = Cursors.WaitCursor
        form_main.online(True)

        System.Threading.Thread.Sleep(1000)
        form_main.offline()

        Me.Cursor = Cursors.Default

        ' A serial of 0 is taken to mean that no interface answered. Any other value is shown as
        ' text, so 12345 becomes "12345".
        If form_main.s_psisn = 0 Then
            MessageBox.Show(set_string(592, "Kein Interface gefunden. Vergewisser Sie sich bitte, dass ein Interface am PC angeschlossen und mit dem Bus verbunden ist."))
        Else
            tb_snpsi.Text = CStr(form_main.s_psisn)
        End If
    End Sub
End Class
