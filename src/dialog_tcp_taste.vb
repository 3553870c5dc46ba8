''' <summary>
''' Edits one button's settings in the eeprom image speicher at startbyte. Load decodes the four-bit
''' function code at bit 7 into cbox_funktion1 and fills the serial and control fields from memory.
''' anpassen then shows only the field that the chosen function uses. OK writes the code back, plus
''' the serial for a door call or the control byte for a control function.
''' </summary>
Public Class dialog_tcp_taste
    Public speicher As eeprom
    Public startbyte As Short
    Private mytckeowner As klingeltaste_pet
    Private b_tcke As Boolean 'auswahl welche daten verändert werden sollen je nach entsprechender Codierung
    Public Sub New()

        InitializeComponent()
    End Sub
#Region "Handles"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Select Case cbox_funktion1.SelectedIndex
            Case 0 'funktion ist türruf
                ' An empty box is stored as serial 0. The serial goes into the 20-bit field
                ' starting at bit 3, and the control byte is left as it was.
                If tb_seriennr1.Text = "" Then tb_seriennr1.Text = 0
                speicher.set_bits(0, startbyte, 7, "0000", 4)
                speicher.set_bits(0, startbyte, 3, Dec2Bin(CInt(tb_seriennr1.Text)), 20)

            Case 1 'funktion ist licht ein/aus
                ' Light and "no function" change only the function code, so the stored serial and
                ' control byte stay untouched.
                speicher.set_bits(0, startbyte, 7, "0001", 4)

            Case 2 'hochuntereinander
                speicher.set_bits(0, startbyte, 7, "0110", 4) 'Funktion hoch und runter winderwärts/abwärts
                If Steuerfunktion1.Text = "" Then Steuerfunktion1.Text = 0
                ' An empty box is stored as 0, and the value must lie between 0 and 255 for CByte.
                speicher.set_byte(0, startbyte + 3, CByte(CInt(Steuerfunktion1.Text)), True)
            Case 3
                speicher.set_bits(0, startbyte, 7, "1111", 4)
        End Select
        Me.Close() 'Formular schließen
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel 'Formular wird geschlossen und abbrechen wird an den Aufruf const_device übergeben
        Me.Close() 'Formular schließen
    End Sub
    Private Sub dialog_tcp_taste_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load 'Handles dasForm beim Öffnen
        Cancel_Button.Text = set_string(8, "Abbrechen")
        cbox_funktion1.Items.Item(0) = set_string(57, "Türruf")
        cbox_funktion1.Items.Item(1) = set_string(196, "Licht")
        cbox_funktion1.Items.Item(2) = set_string(52, "Steuerfunktion")
        cbox_funktion1.Items.Item(3) = set_string(213, "keine Funktion")
        Label1.Text = set_string(197, "Seriennummer 1:")
        Label3.Text = set_string(195, "Belegung 1:")
        Label6.Text = set_string(111, "Bezeichnung:")
        OK_Button.Text = set_string(7, "OK")
        ' Codes 0000, 0001 and 0110 map to entries 0 to 2. Any other code shows as entry 3, which
        ' OK stores as 1111.
        Dim s_bin As String = speicher.get_bits(0, startbyte, 7, 4) 'binär im speicher steht wenn es eine klingeltaste ist 0000
        If s_bin = "0000" Then 'funktion
            cbox_funktion1.SelectedIndex = 0
        ElseIf s_bin = "0001" Then
            cbox_funktion1.SelectedIndex = 1
        ElseIf s_bin = "0110" Then 'hochwärts /runter winderwärts bzw abwärts
            cbox_funktion1.SelectedIndex = 2
        Else
            cbox_funktion1.SelectedIndex = 3
        End If

        ' Both fields are filled whatever the function is, so switching the selection later shows
        ' the stored values.
        Steuerfunktion1.Text = CInt(speicher.get_byte(0, startbyte + 3))
        tb_seriennr1.Text = Bin2Dec(speicher.get_bits(0, startbyte, 3, 20))
        ' Called directly because setting SelectedIndex raises SelectedIndexChanged only when the
        ' index actually changes.
        anpassen()
    End Sub
    Private Sub cbox_funktion1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbox_funktion1.SelectedIndexChanged
        anpassen()
    End Sub
    Private Sub anpassen()
        Select Case cbox_funktion1.SelectedIndex
            Case 0 'ist türruf 1

                ' Label1 is shared with the control field and relabeled in Case 2, so its text is
                ' restored here.
                Label1.Text = set_string(197, "Seriennummer 1:")
                Label1.Visible = True
                tb_seriennr1.Visible = True
                Steuerfunktion1.Visible = False
            Case 1 'ist Licht ein/ausschalten

                Label1.Visible = False
                tb_seriennr1.Visible = False
                Steuerfunktion1.Visible = False
            Case 2 'hoch-runter gleichzeitig

                Label1.Text = set_string(385, "Steuerfunktion:")
                Label1.Visible = True
                Steuerfunktion1.Visible = True
                tb_seriennr1.Visible = False
            Case 3
                Label1.Visible = False
                tb_seriennr1.Visible = False
                Steuerfunktion1.Visible = False
        End Select
    End Sub
#End Region

    Private Sub dialog_tcp_taste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Cleared on every close, whether through OK, Cancel or the window's close box.
        form_main.tastendialog = False
    End Sub
End Class
