''' <summary>
''' Device built from an existing one, with fixed class, name, storage size and maker; its dialog
''' opens only after storage data is selected or loaded.
''' </summary>
<Serializable()> _
Public Class Fbi6110Device
    Inherits obdavio_device
    Public Sub New(ByVal olddevice As obdavio_device) 'Kopierkonstruktor
        s_class = "7"
        s_label = olddevice.s_label
        ' The fixed values set below run after this copy, so they replace whatever the old device
        ' held.
        olddevice.copyfields(Me)
        s_name = "TKVST1REG:"
        i_treenode = 2
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 8
        icon = 4
        hersteller = E_hersteller.goldnet
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_fbi6110
        dialog.myowner = Me
        set_mdi_client(dialog)
        ' A failed load disposes the dialog and returns False before it is shown or stored as
        ' myfenster.
        If Not o_stoarage.selected Then
            If Not o_stoarage.load_from_device = True Then 'Daten des betreffenden Geräts aus dem Flash kopieren
                dialog.Dispose()
                Return False
            End If
        End If
        dialog.Show()
        myfenster = dialog
        Return True
    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\FBI6110\FBI6110.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' The whole storage is marked as changed only when it is selected.
        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
