''' <summary>
''' Turns an existing obdavio_device into a TC20L unit by copying its label, serial number and
''' version and setting storage length 16. show_me opens the dialog only once the storage holds
''' data, standard loads a default .eep file chosen by s_name, and sn_aendern writes a new serial
''' number into the storage bits.
''' </summary>
<Serializable()> _
Public Class Tc20lDevice
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device)
        s_class = "5"
        hersteller = 1

        s_label = olddevice.s_label
        s_serialnumber = olddevice.serialnumber
        s_version = olddevice.version
        s_name = "TC20L:"
        i_treenode = 0
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 16
        icon = 8
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_tc20l
        dialog.myowner = Me
        set_mdi_client(dialog)
        ' The device is read only when storage is not already selected; if that read fails, the
        ' dialog is disposed before it is shown and False is returned.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device() = False Then
                dialog.Dispose()
                Return False
            End If
        End If
        dialog.Show()
        myfenster = dialog
        Return True
    End Function

    Public Overrides Sub standard()
        ' Any s_name other than these two loads nothing.
        Select Case s_name
            Case "TC20L:"
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TC20L\TC20L.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case "TC20LS:"
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TC20L\TC20LS.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        End Select
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected = True Then
            ' CInt raises an exception on non-numeric text; the number is passed to set_bits as a
            ' binary string along with 20.
            o_stoarage.set_bits(0, 0, 3, Dec2Bin(CInt(sn_neu)), 20)
            o_stoarage.alles_geaendert()
        End If
    End Sub
End Class
