''' <summary>
''' FVU1401 master (bus 6/880): camera switching unit with up to seven slaves of four camera inputs
''' each. kameranames holds one row per camera input, unit nummer using rows nummer*4 to nummer*4+3:
''' column 0 a flag, column 1 the camera name, column 2 the selected AS list index. The AS
''' addresses themselves are stored in the memory image (see FVU_dev.init).
''' </summary>
<Serializable()> _
Public Class ControllerForm
    Inherits obdavio_device
    Public kameranames(31, 2) As String
    ''' <summary>
    ''' Number of slaves (0 to 3) chosen in the dialog.
    ''' </summary>
    Public anzahl_slave As Byte = 0

    Public Sub New(ByVal olddevice As obdavio_device)
        MyBase.New()
        s_class = "6"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = _FVU1401_Master & ":"
        i_treenode = 2
        icon = 4
        hersteller = E_hersteller.goldnet
        o_stoarage.sides = 0
        ' Units 0 to 3 use bytes 0 to 15, units 4 to 7 bytes 32 to 47.
        o_stoarage.lenght1 = 48
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_fvu1401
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
