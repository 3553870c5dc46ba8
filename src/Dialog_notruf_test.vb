''' <summary>
''' Sends alarm test commands for a chosen group over the serial link through SerialPort_senden.
''' Starting asks for confirmation with Cancel as the default button, then sends a start command
''' carrying the group number. Stop and closing the form both send the same stop command, so leaving
''' the dialog also ends a running test.
''' </summary>
Public Class dialog_notruf_test

    Private Sub b_alarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_alarm.Click
        If MessageBox.Show(set_string(1020, "Sind Sie ganz sicher?") & vbLf & set_string(1021, "Bitte bedenken Sie die Wirkung einer Alarmierung auf die Bewohner. Wir empfehlen einen Test nie ohne schrifliche Vorwarnung der Bewohner auszuführen !"), set_string(1022, "Warnhinweis"), MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2, 0, False) = Windows.Forms.DialogResult.OK Then
            ' The selected group, 0 to 63, is inserted as hex by cb_gruppe.tohex between the fixed
            ' prefix and suffix.
            SerialPort_senden(" 618F" & cb_gruppe.tohex & "FF")
        End If
    End Sub

    Private Sub b_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_stop.Click
        SerialPort_senden(" 6000FFFF")
    End Sub

    Private Sub b_schliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_schliessen.Click
        Me.Close()

    End Sub

    Private Sub dialog_notruf_test_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        b_alarm.Text = set_string(731, "Alarm starten")
        b_schliessen.Text = set_string(2, "Schließen")
        b_stop.Text = set_string(733, "Stop")
        Me.Text = set_string(729, "Alarmierung testen")
        Label1.Text = set_string(730, "Gruppe:")
        cb_gruppe.InitializeItems(0, 63, "", -1, False)
        cb_gruppe.SelectedIndex = 0
    End Sub

    Private Sub dialog_notruf_test_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, whether from the close button or elsewhere, so the stop command is
        ' always sent when the dialog goes away.
        SerialPort_senden(" 6000FFFF")
    End Sub
End Class
