<Serializable()>
Public Class dummy
    Inherits obdavio_device
    Public Sub New(ByVal olddevice As CymeLin.obdavio_device, ByVal name As String)
        s_label = olddevice.s_label
        s_class = olddevice.s_class

        olddevice.copyfields(Me)

        'ggf das Icon anpassen
        i_treenode = olddevice.i_treenode
        ' Tree-node values outside 0 to 4 match no case, so this Select leaves the icon untouched.
        Select Case i_treenode
            Case 0 '	Ordner PC - anzeigen
                icon = 7
            Case 1 '	Ordner PC - ausblenden
                icon = 0
            Case 2 '	Ordner Sensoren
                ' A name such as "TK5" gives icon 16, but exactly "TKI:" falls through to icon 4.
                If name.StartsWith("TK") And name <> "TKI:" Then
                    icon = 16
                Else
                    icon = 4
                End If
            Case 3 '	Ordner Daten
                If name.StartsWith("TK") Then
                    icon = 15
                Else
                    icon = 10
                End If
            Case 4 '	Ordner Admin-Programm
                icon = 0
        End Select


        hersteller = E_hersteller.goldnet 'Device.hersteller übersteuern


        s_name = name
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim dia As New dialog_dummy
        dia.myowner = Me
        set_mdi_client(dia)
        dia.Show()
        myfenster = dia
        Return True
    End Function

    Public Overrides Sub standard()

    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)

    End Sub
End Class
