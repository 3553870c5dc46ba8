''' <summary>
''' AMI1010x module (bus 2/101 to 2/104). econ is the zero-based variant from the last digit of
''' the type code. Byte 0 holds the AS address (bits 0 to 5) and the AS lock (bit 7).
''' </summary>
<Serializable()> _
Public Class ami1010x
    Inherits obdavio_device
    Public econ As Byte

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_econ As Byte)
        MyBase.New()
        s_class = "2"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = "AMI1010x:"
        econ = l_econ
        i_treenode = 1
        icon = display_symbol.farben.rot
        hersteller = 1
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 8
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_ami1010x
        dialog.myowner = Me
        set_mdi_client(dialog)
        ' Without a loaded memory image the dialog is not shown.
        If Not o_stoarage.selected Then
            If Not o_stoarage.load_from_device Then
                dialog.Dispose()
                Return False
            End If
        End If
        dialog.Show()
        myfenster = dialog
        Return True
    End Function

    Public Overrides Sub standard()
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub
End Class
