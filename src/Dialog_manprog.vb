''' <summary>
''' Runs a timed programming exchange over the serial bus. A timer steps a state machine held in the
''' progress bar value: it sends a start command and the call string in etagenruf, then polls
''' form_main.tuerruf for a matching reply until it succeeds or times out. Callers must set
''' etagenruf before showing the dialog.
''' </summary>
Public Class Dialog_manprog

    Public etagenruf As String

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ProgressBar1.Value doubles as the state. At 0 the dialog sends, from 1 to 11 it polls
        ' once per tick, and at 12 it reports failure.
        Select Case ProgressBar1.Value
            Case 0
                form_main.tuerruf = ""
                SerialPort_senden(" 5041")
                Threading.Thread.Sleep(200)
                SerialPort_senden(" " & etagenruf)
                ProgressBar1.PerformStep()
            Case 1 To 11
                If form_main.tuerruf.Length > 6 Then
                    ' Compares characters 2 to 6 of the reply with characters 1 to 5 of etagenruf.
                    ' For example, etagenruf "X12345" matches a reply whose text from index 2
                    ' begins with "12345".
                    If form_main.tuerruf.Substring(2, 5) = etagenruf.Substring(1, 5) Then
                        Label1.ForeColor = Color.Red
                        Label1.Text = set_string(797, "Programmierung erfolgreich")
                        SerialPort_senden(" 5040")
                        Timer1.Enabled = False
                        OkButton.Enabled = True
                        ' Setting the value to 12 marks completion, and the timer is already off,
                        ' so the failure branch never runs afterwards.
                        ProgressBar1.Value = 12
                        Exit Sub
                    End If
                End If
                ProgressBar1.PerformStep()
            Case 12
                Label1.ForeColor = Color.Red
                Label1.Text = set_string(798, "Programmierung fehlgeschlagen")
                SerialPort_senden(" 5040")
                Timer1.Enabled = False
                OkButton.Enabled = True
        End Select
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub Dialog_manprog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ' Resetting the value returns the state machine to 0 for the next showing.
        ProgressBar1.Value = 0
    End Sub

    Private Sub Dialog_manprog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        OkButton.Enabled = False
        Label1.ForeColor = Color.Black

        ProgressBar1.Value = 0
        If form_main.SP_Bus.IsOpen = False Then
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!"))
            Me.Close()
            Exit Sub
        End If
        Timer1.Enabled = True
        Dim str = Label1.Text
        Label1.Text = "Bitte warten!"
        Application.DoEvents()
        Threading.Thread.Sleep(2000)
        Label1.Text = str
    End Sub

    Private Sub Dialog_manprog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        OkButton.Text = set_string(7, "OK")
        Text = set_string(719, "Manuelles Programmieren")
    End Sub
End Class
