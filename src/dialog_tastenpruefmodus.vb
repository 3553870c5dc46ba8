''' <summary>
''' Runs a timed button test on a bus device over the SP_Testing serial port. Load sends a frame
''' carrying the owner's serial number and waits half a second for a "%1" reply, which the receive
''' handler records in asiambus. The handler later stores a three-character button record and raises
''' a flag. Timer1_Tick polls that flag and closes with OK, or with Cancel once the progress bar
''' reaches 10.
''' </summary>
Public Class dialog_tastenpruefmodus
    Public myowner As dialog_tcu3
    Private gettastenprotokoll As Boolean = False
    Public tastenprotokoll As String
    Private asiambus = False
    Private Sub SP_Testing_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SP_Testing.DataReceived
        Dim myreceivedasi As String = ""
        Dim myactbyte As Byte
        Try

            ' Bytes arrive one at a time. Byte 1 clears the buffer, byte 4 ends the frame, and
            ' bytes 32 to 70 (space through uppercase F) are collected. All other bytes are
            ' dropped.
            Do While SP_Testing.BytesToRead > 0
                myactbyte = SP_Testing.ReadByte
                Select Case myactbyte
                    Case 1 'start
                        myreceivedasi = ""
                        Threading.Thread.Sleep(100)

                    Case 32 To 70 ' ist zahl
                        myreceivedasi = myreceivedasi & Chr(myactbyte)
                    Case 4 'ende
                        If myreceivedasi = "%1" Then 'antwort auf anmelden
                            asiambus = True
                        End If
                        If Len(myreceivedasi) = 9 Then
                            ' Example: the nine-character frame " 68012ACC" passes both checks and
                            ' yields "12A". The flag is written with Volatile because Timer1_Tick
                            ' reads it on the UI thread.
                            If myreceivedasi.Substring(1).StartsWith("680") And myreceivedasi.EndsWith("CC") Then
                                tastenprotokoll = myreceivedasi.Substring(4, 3)
                                Threading.Volatile.Write(gettastenprotokoll, True)
                                Exit Sub
                            End If
                        End If
                End Select
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_tastenpruefmodus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SerialEmpfang.Pollen(SP_Testing, AddressOf SP_Testing_DataReceived)
        Cancel_Button.Text = set_string(8, "Abbrechen")
        Text = set_string(883, "Tastenprüfmodus aktiv")
        Label1.Text = set_string(884, "Klingeltaste drücken!")
        ProgressBar1.Value = 0
        ' Hex serial padded to five digits. For example, 300 gives "12C" and then "0012C".
        Dim myserial As String = Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.myowner.serialnumber)), 5)
        SP_Testing.Write(Chr(1) & " 6" & myserial & "CC" & Chr(4))
        ' Blocks the UI thread so the receive handler has time to set asiambus from a "%1" reply.
        Threading.Thread.Sleep(500)
        If Not asiambus Then
            MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value < 10 And gettastenprotokoll = False Then
            ProgressBar1.PerformStep()
        Else
            If gettastenprotokoll Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
            Me.Close()
        End If
    End Sub

    Private Sub dialog_tastenpruefmodus_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If SP_Testing.IsOpen Then
            ' Runs on every close path, including the not-found case in Load and both timer
            ' outcomes.
            SP_Testing.Write(Chr(1) & " 5902" & Chr(4))
        End If
    End Sub
End Class
