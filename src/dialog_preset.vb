' A dialog that sends hex command strings over the serial link through SerialPort_senden, either
' to store a preset or, when index is 99, to drive an on-screen menu. Load reads the address
' suffix myas and creates the MJPEG decoder; Shown then sets captions and layout from index and
' the fbi6110 flag. The direction and zoom buttons send one command on press and a shared command
' on release. The second panel shows an MJPEG stream from a typed IP and port, and closing the
' form stops that stream and sets index back to 99.
Imports MjpegProcessor

Public Class dialog_preset
    ''' <summary>
    ''' 99 marks menu mode. Callers set a preset number before showing the dialog, and FormClosed
    ''' restores 99, so a reused instance falls back to menu mode.
    ''' </summary>
    Public index As Short = 99
    Public myowner As fbi4500
    ''' <summary>
    ''' Kept across showings because FormClosed does not reset it, so Shown reopens with the last
    ''' panel layout.
    ''' </summary>
    Dim fbi6110 As Boolean = False
    Dim myas As String
    Dim mymjpegdecoder As MjpegDecoder
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' In menu mode OK sends a single command and leaves the dialog open.
        If index = 99 Then
            SerialPort_senden(" 6800B2CC")
        Else
            ' The serial number is padded to five hex digits, for example 1234 gives Hex "4D2" and
            ' then "004D2", so the line is " 6004D2CC". The 300 ms pauses space out the three
            ' sends.
            SerialPort_senden(" 6" & Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5) & "CC")
            Threading.Thread.Sleep(300)
            ' The preset number is sent zero-based in hex, for example index 3 gives " 6802A1CC".
            SerialPort_senden(" 680" & Hex(index - 1) & "A1CC")
            Threading.Thread.Sleep(300)
            SerialPort_senden(" 6" & Modul_OBDAVIO.Right("00000" & Hex(CInt(myowner.serialnumber)), 5) & "D7")
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_preset_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If index = 99 Then
            Cancel_Button.Text = set_string(2, "Schließen")
            OK_Button.Text = "OSD ESC"
            b_osd_ok.Visible = True
            b_osd_exit.Visible = True
        Else
            Me.Text = "Preset " & index
            Cancel_Button.Text = set_string(8, "Abbrechen")
            OK_Button.Text = set_string(1130, "Übernehmen")
            b_osd_ok.Visible = False
            b_osd_exit.Visible = False
        End If
        ' Applies the stored flag without toggling it, whereas B_fbi6110_Click flips it.
        If fbi6110 = False Then
            Me.Width = 405
            SplitContainer1.Panel2Collapsed = True
            B_fbi6110.Text = "FBI6110 -->"
            fbi6110 = False

        Else
            Me.Width = 798
            SplitContainer1.Panel2Collapsed = False
            B_fbi6110.Text = "FBI6110 <--"
            fbi6110 = True

        End If
    End Sub

    Private Sub b_ab_MouseDown(sender As Object, e As MouseEventArgs) Handles b_ab.MouseDown
        SerialPort_senden(" 286400" & myas)
    End Sub

    Private Sub b_auf_MouseDown(sender As Object, e As MouseEventArgs) Handles b_auf.MouseDown
        SerialPort_senden(" 282400" & myas)
    End Sub

    Private Sub b_links_MouseDown(sender As Object, e As MouseEventArgs) Handles b_links.MouseDown
        SerialPort_senden(" 285400" & myas)
    End Sub

    Private Sub b_rechts_MouseDown(sender As Object, e As MouseEventArgs) Handles b_rechts.MouseDown
        SerialPort_senden(" 281400" & myas)
    End Sub

    Private Sub b_zoomin_MouseDown(sender As Object, e As MouseEventArgs) Handles b_zoomin.MouseDown
        SerialPort_senden(" 283100" & myas)
    End Sub

    Private Sub b_zoomout_MouseDown(sender As Object, e As MouseEventArgs) Handles b_zoomout.MouseDown
        SerialPort_senden(" 287100" & myas)
    End Sub

    ''' <summary>
    ''' Handles release for all six movement buttons, so each press command is followed by the same
    ''' release command with the same myas suffix.
    ''' </summary>
    Private Sub b_auf_MouseUp(sender As Object, e As MouseEventArgs) Handles b_auf.MouseUp, b_ab.MouseUp, b_links.MouseUp, b_rechts.MouseUp, b_zoomin.MouseUp, b_zoomout.MouseUp
        SerialPort_senden(" 288400" & myas)
    End Sub

    Private Sub b_osd_ok_Click(sender As Object, e As EventArgs) Handles b_osd_ok.Click
        SerialPort_senden(" 6800B1CC")
    End Sub

    Private Sub b_osd_exit_Click(sender As Object, e As EventArgs) Handles b_osd_exit.Click
        SerialPort_senden(" 6800BFCC")
    End Sub

    Private Sub dialog_preset_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        index = 99
        ' Relies on Load having created the decoder.
        mymjpegdecoder.StopStream()
    End Sub

    Private Sub B_fbi6110_Click(sender As Object, e As EventArgs) Handles B_fbi6110.Click
        If fbi6110 = True Then
            Me.Width = 405
            SplitContainer1.Panel2Collapsed = True
            B_fbi6110.Text = "FBI6110 -->"
            fbi6110 = False

        Else
            Me.Width = 798
            SplitContainer1.Panel2Collapsed = False
            B_fbi6110.Text = "FBI6110 <--"
            fbi6110 = True

        End If
    End Sub

    Private Sub b_videostreamer_laden_Click(sender As Object, e As EventArgs) Handles b_videostreamer_laden.Click
        Dim myip As String
        myip = tb_ip1.Text & "." & tb_ip2.Text & "." & tb_ip3.Text & "." & tb_ip4.Text


        mymjpegdecoder.StopStream()
        Threading.Thread.Sleep(500)
        mymjpegdecoder.ParseStream(New Uri("http://" & myip & ":" & tb_port.Text & "/stream"))

    End Sub

    Private Sub dialog_preset_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        b_auf.Text = set_string(1337, "Auf")
        b_ab.Text = set_string(1338, "Ab")
        b_links.Text = set_string(1339, "Links")
        b_rechts.Text = set_string(1340, "Rechts")
        b_videostreamer_laden.Text = set_string(1341, "Laden")
        ' The suffix is read once here, so every movement command in this dialog uses the same
        ' value.
        myas = myowner.o_stoarage.get_byte_hex(0, 0)

        mymjpegdecoder = New MjpegDecoder
        AddHandler mymjpegdecoder.FrameReady, AddressOf _mjpeg_FrameReady
    End Sub

    Private Sub _mjpeg_FrameReady(ByVal sender As Object, ByVal e As FrameReadyEventArgs)
        ' Shows each decoded frame as soon as the decoder raises FrameReady.
        PictureBox1.Image = e.Bitmap
    End Sub
End Class
