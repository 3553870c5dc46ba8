''' <summary>
''' Wraps an existing obdavio_device as an indoor station, copying its label, serial number and
''' version and picking the name prefix from modell: 1 gives "TTN/TTF:", any other value gives
''' "ISH1030:". show_me loads storage from the device when nothing is selected, refuses to edit when
''' the first stored byte's hex starts with "5", and otherwise shows dialog_ish. standard loads the
''' template file matching modell.
''' </summary>
<Serializable()> Public Class IndoorStation
    Inherits obdavio_device
    Public modell As Int16 = 0
    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_modell As Integer)
        s_class = "0"
        hersteller = 1
        modell = l_modell
        s_label = olddevice.s_label
        s_serialnumber = olddevice.serialnumber
        s_version = olddevice.version
        If modell = 1 Then
            s_name = "TTN/TTF:"
        Else
            s_name = "ISH1030:"
        End If
        i_treenode = 0
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 16
        icon = 8
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim dia As New dialog_ish
        dia.myowner = Me
        set_mdi_client(dia)
        If o_stoarage.selected = False Then
            ' A failed load disposes the unshown dialog and returns False.
            If o_stoarage.load_from_device = False Then
                dia.Dispose()
                Return False
            End If
        End If
        If o_stoarage.get_byte_hex(0, 0).StartsWith("5") Then
            MessageBox.Show("dieser Typ Innenstation kann nicht modifiziert werden")
            dia.Dispose()
            Return False
        End If
        dia.Show()
        myfenster = dia
        Return True
    End Function

    Public Overrides Sub standard()
        ' A modell other than 0 or 1 loads no template.
        Select Case modell
            Case 0
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH\ish1030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 1
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\ISH\ttf.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        End Select

    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' Without a selection, the new serial is dropped with no error.
        If o_stoarage.b_selected Then
            o_stoarage.set_bits(0, 0, 3, Dec2Bin(sn_neu), 20)
            o_stoarage.alles_geaendert()
        End If

    End Sub

End Class
