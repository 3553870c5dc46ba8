''' <summary>
''' Wraps an existing device as a class "6" device by copying its fields, then sets up 64-unit
''' single-sided storage and an icon chosen by name prefix; showing it loads storage from the device
''' first unless storage is already selected.
''' </summary>
<Serializable()> Public Class BreDevice
    Inherits obdavio_device


    Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        s_class = "6"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = l_name & ":"
        i_treenode = 2
        o_stoarage.sides = 0

        o_stoarage.lenght1 = 64

        ' s_name ends with the appended colon, so this tests l_name's prefix, and only the icon
        ' differs between branches.
        If s_name.StartsWith("TK") Then
            icon = 16
            hersteller = E_hersteller.goldnet
        Else
            icon = 4
            hersteller = E_hersteller.goldnet
        End If

    End Sub

    Public Overrides Function show_me() As Boolean
        Dim o_dia As New dialog_bre()
        o_dia.myowner = Me
        set_mdi_client(o_dia)
        If o_stoarage.selected = False Then
            ' If loading fails, the dialog is disposed before being shown and myfenster keeps its
            ' old value.
            If o_stoarage.load_from_device() = False Then
                o_dia.Dispose()
                Return False
            End If
        End If

        o_dia.Show()
        myfenster = o_dia
        Return True
    End Function

    Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\BRE\BRE2.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' Storage is marked fully changed only when b_selected is set.
        If o_stoarage.b_selected = True Then
            o_stoarage.alles_geaendert()
        End If
    End Sub


End Class
