''' <summary>
''' Dialog that adds KeyRecords to the owner's key collection, either typed in or read from a serial
''' key reader. When reading is enabled, the chosen COM port is opened. Incoming bytes are built
''' into Wert on the port's thread, then handed to the UI thread, which shows the value in tb_key.
''' OK pads the value to 12 characters, rejects duplicates and refreshes the owner's list. The port
''' is closed when the form closes and reopened when it is shown.
''' </summary>
Public Class dialog_key_add

    Public mykeys As Collection
    Public myowner As dialog_ipakl
    ''' <summary>
    ''' Built by the serial receive handler and read by Wertübergabe, which runs on the UI thread
    ''' through BeginInvoke.
    ''' </summary>
    Dim Wert As String


    Private Delegate Sub DelegateSub()
    ''' <summary>
    ''' Wrapped in a delegate so the receive handler can pass it to BeginInvoke.
    ''' </summary>
    Dim TextboxAktualisieren As New DelegateSub(AddressOf Wertübergabe)

    ''' <summary>
    ''' The red text box marks a value that came from the reader; OK and Shown reset the colors.
    ''' </summary>
    Private Sub Wertübergabe()
        tb_key.BackColor = Color.Red
        tb_key.ForeColor = Color.White
        tb_key.Text = wert
        tb_bezeichnung.Focus()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Left-pads with zeros to 12 characters, e.g. "1A2B" becomes "000000001A2B", which
        ' KeyRecord.register needs in order to read six bytes. The padded key is also the
        ' collection key used for the duplicate check.
        Dim tempkey As New KeyRecord(Modul_OBDAVIO.Right("000000000000" & tb_key.Text, 12), tb_bezeichnung.Text)
        If mykeys.Contains(tempkey.key) Then
            MessageBox.Show(set_string(795, "Schlüssel ist bereits vorhanden"))
        Else
            mykeys.Add(tempkey, tempkey.key)
            tb_key.Text = ""
            tb_bezeichnung.Text = ""
            tb_key.BackColor = Color.White
            tb_key.ForeColor = Color.Black
            ' The owner re-sorts first, so the new record can then be selected in lb_n_key.
            myowner.sortlist()
            myowner.lb_n_key.SelectedItem = tempkey
        End If
        tb_key.Focus()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub cb_read_key_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_read_key.CheckedChanged
        cb_com.Visible = cb_read_key.Checked
        ' When a port was selected, resetting the selection fires cb_com_SelectedIndexChanged,
        ' which closes any open port and then returns at the -1 check.
        cb_com.SelectedIndex = -1
        If cb_read_key.Checked = False And key_reader_port.IsOpen = True Then
            key_reader_port.Close()
        End If
    End Sub

    Private Sub cb_com_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_com.SelectedIndexChanged
        If key_reader_port.IsOpen = True Then
            key_reader_port.Close()
        End If
        If cb_com.SelectedIndex = -1 Then
            Exit Sub
        End If
        Try
            ' Index 0 maps to COM1 and index 15 to COM16. On failure the selection is reset, which
            ' re-enters this handler and exits at the -1 check.
            key_reader_port.PortName = "COM" & cb_com.SelectedIndex + 1
            key_reader_port.Open()
            SerialEmpfang.Pollen(key_reader_port, AddressOf key_reader_port_DataReceived)
        Catch
            MessageBox.Show(set_string(796, "COM Port belegt oder nicht vorhanden"))
            cb_com.SelectedIndex = -1
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the serial port's thread, so it touches no controls directly. Byte 1 starts a new
    ''' value, bytes 32 to 70 are appended as characters, and byte 4 posts the value to the UI;
    ''' other bytes are dropped.
    ''' </summary>
    Private Sub key_reader_port_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles key_reader_port.DataReceived
        Dim Received As Byte
        While key_reader_port.BytesToRead > 0
            Received = key_reader_port.ReadByte
            Select Case Received
                Case 1
                    wert = ""
                Case 32 To 70
                    wert &= Chr(Received)
                Case 4
                    Me.BeginInvoke(TextboxAktualisieren)
            End Select
        End While
    End Sub

    Private Sub dialog_key_add_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        tb_bezeichnung.Text = ""
        tb_key.Text = ""
        tb_key.BackColor = Color.White
        tb_key.ForeColor = Color.Black
        OK_Button.Enabled = False
        ' FormClosing closes the port, so if the dialog is shown again with reading still enabled,
        ' the selected port is reopened here.
        If cb_read_key.Checked = True Then
            If cb_com.SelectedIndex = -1 Then
                Exit Sub
            End If
            Try
                key_reader_port.PortName = "COM" & cb_com.SelectedIndex + 1
                key_reader_port.Open()
                SerialEmpfang.Pollen(key_reader_port, AddressOf key_reader_port_DataReceived)
            Catch
                MessageBox.Show(set_string(796, "COM Port belegt oder nicht vorhanden"))
                cb_com.SelectedIndex = -1
            End Try
        End If
        tb_key.Focus()
    End Sub

    Private Sub tb_key_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_key.TextChanged
        ' Also fires when Wertübergabe fills tb_key, which enables OK for a key read from the
        ' reader.
        OK_Button.Enabled = tb_key.TextLength > 0
    End Sub

    Private Sub dialog_key_add_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If key_reader_port.IsOpen = True Then
            key_reader_port.Close()
        End If
    End Sub

    Private Sub dialog_key_add_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(1138, "Schließen")
        ' Items are assigned by index, so cb_com must already contain at least 16 entries.
        cb_com.Items(0) = set_string(763, "COM 1")
        cb_com.Items(1) = set_string(764, "COM 2")
        cb_com.Items(10) = set_string(773, "COM 11")
        cb_com.Items(11) = set_string(774, "COM 12")
        cb_com.Items(12) = set_string(775, "COM 13")
        cb_com.Items(13) = set_string(776, "COM 14")
        cb_com.Items(14) = set_string(777, "COM 15")
        cb_com.Items(15) = set_string(778, "COM 16")
        cb_com.Items(2) = set_string(765, "COM 3")
        cb_com.Items(3) = set_string(766, "COM 4")
        cb_com.Items(4) = set_string(767, "COM 5")
        cb_com.Items(5) = set_string(768, "COM 6")
        cb_com.Items(6) = set_string(769, "COM 7")
        cb_com.Items(7) = set_string(770, "COM 8")
        cb_com.Items(8) = set_string(771, "COM 9")
        cb_com.Items(9) = set_string(772, "COM 10")
        cb_read_key.Text = set_string(762, "Schlüssel einlesen")
        Me.Text = set_string(759, "Schlüssel dem Projekt hinzufügen")
        Label1.Text = set_string(760, "Key: ")
        Label2.Text = set_string(761, "Bezeichnung: ")
        OK_Button.Text = set_string(7, "OK")
    End Sub
End Class
