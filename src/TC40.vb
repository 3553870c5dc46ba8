<Serializable()> _
Public Class tc40
    Inherits obdavio_device
    Public video As Integer = 0

    ''' <summary>
    ''' Label, serial and version carry over from the previous device; the storage length is fixed
    ''' at 40.
    ''' </summary>
    Public Sub New(ByVal olddevice As obdavio_device, ByVal isvideo As Boolean)
        s_class = "1"
        hersteller = 1
        Me.s_label = olddevice.s_label
        Me.s_serialnumber = olddevice.serialnumber
        Me.s_version = olddevice.version
        i_treenode = 0

        o_stoarage.sides = 0
        o_stoarage.lenght1 = 40

        ' video = 1 marks the VTC40 variant; name and icon follow it.
        If isvideo = True Then
            video = 1
            s_name = "VTC40:"
            icon = 9
        Else
            s_name = "TC40:"
            icon = 8
        End If

    End Sub

    Public Overrides Function show_me() As Boolean
        Dim temp As New dialog_tc40
        temp.myowner = Me
        set_mdi_client(temp)

        ' An already selected image is shown as is; otherwise it is loaded from the device, and a
        ' failed load returns False without showing the window.
        If o_stoarage.selected = True Then
            'nix machen
        Else

            If o_stoarage.load_from_device = False Then
                temp.Dispose()
                Return False
            End If
        End If
        temp.Show()

        myfenster = temp

        Return True
    End Function


    ''' <summary>
    ''' Standardwerte laden
    ''' </summary>
    Public Overrides Sub standard()

        ' The path is relative to the program folder, so the device folder must sit beside the
        ' executable.
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TC40\TC40.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

    End Sub

    ''' <summary>
    ''' seriennummer ändern
    ''' </summary>
    ''' <param name="sn_neu">die neue seriennummer</param>
    ''' <remarks></remarks>
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        'SN geändert
        If o_stoarage.b_selected = True Then
            ' The own serial takes 20 bits at address 0; alles_geaendert then marks the whole
            ' image as changed.
            o_stoarage.set_bits(0, 0, 3, Dec2Bin(CInt(sn_neu)), 20)
            o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
