''' <summary>
''' Runs a radio-sensor test over the serial port SP_Testing and returns OK only if a matching reply
''' frame arrives before the progress bar fills. Load registers SP_Testing_DataReceived as the
''' receive handler, then sends a request frame built from the owner's owner's serial number. The
''' receive handler sets asiambus and getfunkfingerprotokoll, and stores the reply in
''' funkfingerprotokoll. Load and Timer1_Tick read those flags to decide whether the dialog stays
''' open and which result it closes with. Closing the form sends a final frame with "FFFFF" in place
''' of the serial.
''' </summary>
Public Class dialog_FunksensorPruefmode
    Public myowner As dialog_ish3030

    Dim getfunkfingerprotokoll As Boolean = False
    Public funkfingerprotokoll As String

    ''' <summary>
    ''' Frames start with byte 1 and end with byte 4. Only bytes 32 to 70 (space up to "F") are
    ''' collected into temp; any other byte is dropped. temp is local, so a frame is only recognised
    ''' if its start byte and end byte are both read within one call.
    ''' </summary>
    Private Sub SP_Testing_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SP_Testing.DataReceived
        Dim b As Byte
        Dim temp As String = ""
        Try
            Do While SP_Testing.BytesToRead > 0
                b = SP_Testing.ReadByte

                Select Case b
                    Case 1
                        ' A new start byte throws away any partial text collected so far.
                        temp = ""
                        Threading.Thread.Sleep(100)
                    Case 32 To 70
                        temp = temp & Chr(b)
                    Case 4
                        ' Load checks this flag 500 ms after it sends the request frame.
                        If temp = "%1" Then asiambus = True
                        If Len(temp) = 9 Then
                            ' This matches a 9-character frame whose characters after the first
                            ' begin "690000CC". Once the flag is set, the handler stops after
                            ' taking the frame's 8 characters after the first.
                            If temp.Substring(1).StartsWith("690000CC") Then
                                getfunkfingerprotokoll = True
                            End If
                            If getfunkfingerprotokoll Then
                                funkfingerprotokoll = temp.Substring(1, 8)
                                Exit Sub
                            End If
                        End If
                End Select
            Loop
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel_button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub dialog_FunksensorPruefmode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SerialEmpfang.Pollen(SP_Testing, AddressOf SP_Testing_DataReceived)
        cancel_button.Text = set_string(8, "Abbrechen")
        ProgressBar1.Value = 0
        ' The serial number is shown as hex, left-padded with zeros and cut to its last 5
        ' characters. For example, 255 gives "FF", then "00000FF", then "000FF".
        Dim serial As String = Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.myowner.serialnumber)), 5)
        SP_Testing.Write(Chr(1) & " 6" & serial & "CC" & Chr(4))
        Threading.Thread.Sleep(500)
        If Not asiambus Then
            MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
            Me.Close()
        End If


    End Sub

    Dim asiambus As Object = False

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The dialog closes either once the bar reaches 10 or as soon as a reply has been
        ' captured.
        If ProgressBar1.Value < 10 And Not getfunkfingerprotokoll Then
            ProgressBar1.PerformStep()
        Else
            If getfunkfingerprotokoll Then Me.DialogResult = System.Windows.Forms.DialogResult.OK Else Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Sub dialog_FunksensorPruefmode_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If SP_Testing.IsOpen Then
            SP_Testing.Write(Chr(1) & " 6FFFFFCC" & Chr(4))
        End If
    End Sub
End Class
