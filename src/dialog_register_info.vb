''' <summary>
''' Shows registration information for the product edition chosen by My.Settings.version. The Load
''' handler builds the text box contents and places LinkLabel1 over the end of that text. Clicking
''' the link opens a product PDF chosen by the same version test, so the text and the document shown
''' always match. OK and Cancel only set DialogResult and close the form.
''' </summary>
Public Class dialog_register_info

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The caller of ShowDialog reads this result once the form closes. Cancel_Button_Click
        ' works the same way but returns Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Process.Start opens the PDF with whatever program is associated with .pdf. Any exception,
    ''' such as a missing file or no associated reader, is caught and shown as a message instead of
    ''' escaping the event handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Version 2 is the BELSAVEX IBS edition, as in the Load handler. Both sheets are expected
            ' in the Hilfe folder beside the executable.
            If My.Settings.version = 2 Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\" & "Hilfe" & "\" & "PI_TK-IBS-TOOL.pdf")
            Else
                System.Diagnostics.Process.Start(Application.StartupPath & "\" & "Hilfe" & "\" & "PI_FBI1200.pdf")
            End If
        Catch ex As Exception
            MessageBox.Show(set_string(1026, "um die Datei zu öffnen müssen sie eine PDF Reader installiert haben"))
        End Try
    End Sub

    Private Sub dialog_register_info_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The title set here is the default-edition title. The branch below always overwrites it,
        ' so these button captions are the lines that matter.
        Cancel_Button.Text = set_string(8, "Abbrechen")
        Text = set_string(842, "Configo Register Info")


        OK_Button.Text = set_string(7, "OK")


        ' Any value other than 2 takes the else branch. This mirrors the link handler, so the text
        ' and the linked PDF stay in the same edition.
        If My.Settings.version = 2 Then
            Text = set_string(1027, "BELSAVEX IBS Register Info")
            TextBox1.Text = set_string(1028, "BELSAVEX IBS") & Environment.NewLine &
                set_string(1029, "Unter dem Namen BELSAVEX IBS bietet Nordwerk eine Software für den PC, die umfangreiche ") &
                set_string(1030, "Funktionen rund um die Konfiguration und Wartung von Komponenten der ") &
                set_string(1031, "Türkommunikation umfasst.") & Environment.NewLine & Environment.NewLine &
                set_string(1032, "Vor der Erstanwendung erfolgt eine einmalige Kundenregistrierung.") &
                Environment.NewLine & Environment.NewLine &
                set_string(847, "Zur Datenübertragung auf eine Anlage ist ein kostenpflichtiges ") &
                set_string(1033, "BUS-Interface (TK-IBS-Tool) notwendig. Die Registrierung bedingt den Anschluß ") &
                set_string(1034, "an ein funktionsfähiges OBDAVIO:BUS System. Sollten Sie noch kein BUS-Interface ") &
                set_string(1035, "besitzen, bestellen Sie bitte den Artikel TK-IBS-Tool.") & Environment.NewLine &
                Environment.NewLine &
                set_string(1036, "Bitte lesen Sie auch die")
            LinkLabel1.Text = set_string(1037, "Produktinformation zum TK-IBS-Tool")
        Else

            Text = set_string(842, "Configo Register Info")
            ' Char.ConvertFromUtf32(8482) yields the trademark sign U+2122. It is part of the
            ' fallback text passed to set_string as well as the heading.
            TextBox1.Text = "configo" + Char.ConvertFromUtf32(8482) + Environment.NewLine & set_string(1135, "Unter dem Namen configo" + Char.ConvertFromUtf32(8482) + " bietet OBDAVIO eine Software für den PC bzw. Laptop, die umfangreiche Funktionen rund um die Konfiguration und Wartung von Türsprechanlagen als auch Einzelprodukten umfasst") & Environment.NewLine & Environment.NewLine &
                                            set_string(1032, "Vor der Erstanwendung erfolgt eine einmalige Kundenregistrierung.") &
                                            Environment.NewLine & Environment.NewLine & set_string(1136, "Zur Datenübertragung auf eine Anlage ist ein kostenpflichtiges BUS-Interface (PC1-I, PC-PSI oder FBI1200-0000) notwendig. Die Registrierung bedingt den Anschluss an ein funktionsfähiges OBDAVIO:Bus System." + "Sollten Sie noch kein BUS-Interface besitzen, bestellen Sie bitte den. Artikel ") & """Wartungspaket"" mit RS232 oder USB Interface." & Environment.NewLine & Environment.NewLine & set_string(1036, "Bitte lesen Sie auch die")
            LinkLabel1.Text = set_string(1139, "Produktinformation zum Bus-Interface")
        End If

        ' The label must size itself to its translated text before it is placed over the matching
        ' text.
        LinkLabel1.AutoSize = True
        ' Note the start index before appending, so the label lands where the appended text starts.
        ' TextBox1.Text must already be final here.
        Dim linkStart As Integer = TextBox1.TextLength
        ' The link text is also written into the box so the wrapping and spacing match an inline
        ' link. The label then covers that copy of the text.
        TextBox1.AppendText(LinkLabel1.Text & "   ")
        ' GetPositionFromCharIndex returns coordinates relative to the text box. The label is made
        ' a child of the text box on the next line, so both use the same origin.
        LinkLabel1.Location = TextBox1.GetPositionFromCharIndex(linkStart)
        TextBox1.Controls.Add(LinkLabel1)
    End Sub
End Class
