''' <summary>
''' Turns an existing device into an FBS1105 by copying its fields and setting fixed values, then
''' shows its dialog and loads default data from a file under the application folder.
''' </summary>
<Serializable()>
Public Class fbs1105
    Inherits obdavio_device
    Public Sub New(ByVal olddevice As obdavio_device)
        s_class = "6"
        s_label = olddevice.s_label
        ' The assignments below run after the copy, so they replace whatever values were copied.
        olddevice.copyfields(Me)

        s_name = "FBS1105:"
        i_treenode = 2
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 8
        icon = 4
        hersteller = E_hersteller.goldnet
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim fenster As New dialog_fbs1105
        fenster.myowner = Me
        Call set_mdi_client(fenster)
        ' Without selected data, a failed device load disposes the dialog unshown and returns
        ' False.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then
                fenster.Dispose()
                Return False
            End If
        End If
        fenster.Show()
        myfenster = fenster
        Return True
    End Function


    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\FBS1105\FBS1105.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' The new serial number is unused here; it only marks all data changed when selected.
        If o_stoarage.b_selected = True Then
            o_stoarage.alles_geaendert()
        End If

    End Sub


End Class
