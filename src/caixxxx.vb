''' <summary>
''' A CAI-series device record. The constructor copies an existing device's fields and sets the
''' storage layout. When storage is not yet selected, show_me probes the serial port for attached
''' modules, names the model from which modules answer, and loads storage from the device before it
''' shows the dialog_caixxxx window.
''' </summary>
<Serializable()> Public Class caixxxx
    Inherits ImmDevice

    Sub New(ByVal olddevice As obdavio_device, Optional ByVal sides As Integer = 9)
        s_class = "1"
        hersteller = 1
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        i_treenode = 0
        ' sides defaults to 9 here, but show_me resets it to 0 and rebuilds it from the probe
        ' whenever storage is not selected.
        o_stoarage.sides = sides
        icon = 8
        typ = 2
        s_name = "CAIxxxx"
        ' The lengths of an ImmDevice: 32 bytes on page 0, 128 on each slot page.
        o_stoarage.lenght1 = 32
        o_stoarage.lenght2 = 128
    End Sub

    Overrides Function show_me() As Boolean
        Dim newdialog As New dialog_caixxxx
        newdialog.myowner = Me
        set_mdi_client(newdialog)

        If o_stoarage.selected = False Then
            o_stoarage.sides_are_continual = False
            o_stoarage.sides = 0

            ' b_QOk is cleared before each command and read only after a fixed sleep, so an
            ' acknowledgement counts only if it arrives within 250 ms here and 400 ms per module
            ' below.
            form_main.b_QOk = False
            SerialPort_senden(" 5800")
            Threading.Thread.Sleep(250)
            If form_main.b_QOk Then
                For i As Int16 = 1 To 5
                    form_main.b_QOk = False
                    ' Module i is queried with the last five hex digits of serialnumber,
                    ' zero-padded: serial 255 gives Hex "FF", padded "00000FF", sent as " 81" & i
                    ' & "000FF".
                    SerialPort_senden(" 81" & i & Right("00000" & Hex(serialnumber), 5))
                    Application.DoEvents()
                    Threading.Thread.Sleep(400)
                    If form_main.b_QOk Then
                        form_main.b_QOk = False
                        ' Each answering module appends its digit in decimal: modules 1 and 2 give
                        ' 0 → "01" = 1 → "12" = 12 (CAI1200), and modules 1 and 4 give 14
                        ' (CAI2200). Values not listed below leave s_name unchanged.
                        o_stoarage.sides = CInt(o_stoarage.sides.ToString & CInt(i))
                    End If

                Next
            End If
            Select Case o_stoarage.sides
                Case 0
                    s_name = "CAI1000:"
                Case 1, 2, 3
                    s_name = "CAI1100:"
                Case 4
                    s_name = "CAI2100:"
                Case 12, 13
                    s_name = "CAI1200:"
                Case 14
                    s_name = "CAI2200:"
            End Select

            ' If loading fails, the dialog is disposed without being shown, myfenster keeps its
            ' old value, and False is returned.
            If o_stoarage.load_from_device = False Then newdialog.Dispose() : Return False
        End If
        newdialog.Show()
        myfenster = newdialog
        Return True
    End Function
End Class
