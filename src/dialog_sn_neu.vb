Public Class dialog_sn_neu

    ''' <summary>
    ''' Must be set before the dialog is shown; aproject is read only when whithproject is True.
    ''' </summary>
    Public aproject As obdavio_project
    Public adevice As obdavio_device
    Public whithproject As Boolean = True

   
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' Without a project there is no device list, so any serial is accepted unchecked.
        If whithproject Then
            'Prüfen, dass die Seriennummer noch nicht benutzt wird:
            If aproject.geraeteliste.Contains(Seriennummer1.Text) Then
                MessageBox.Show(set_string(282, "Seriennummer bereits vorhanden"))
                Exit Sub
            End If
            ' OK is returned even for an empty entry, which leaves the serial unchanged. It is set
            ' after the change: under Mono it raises FormClosed at once, which clears the field.
            If Seriennummer1.Text <> "" Then
                'die neue SN setzen:
                aproject.geraeteliste.Remove(Me.adevice.serialnumber)
                adevice.serialnumber = Seriennummer1.Text
                aproject.geraeteliste.Add(adevice, adevice.serialnumber)
                If adevice.is_visible Then
                    adevice.myfenster.Close()
                End If
                form_main.UpdateTree(False)
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            If Seriennummer1.Text <> "" Then
                'die neue SN setzen:

                adevice.serialnumber = Seriennummer1.Text

                form_main.UpdateTree(False)
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_sn_neu_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the field so a reused instance opens empty.
        Seriennummer1.Text = ""
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub dialog_sn_neu_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        Label1.Text = set_string(18, "Neue Seriennummer:")
        OK_Button.Text = set_string(7, "OK")
    End Sub
End Class
