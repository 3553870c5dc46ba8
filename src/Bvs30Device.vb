''' <summary>
''' Converts an existing obdavio_device into a BVS30 device by copying its fields and then setting
''' its class, name, tree node, icon, storage layout and firmware version. The dialog opens only
''' when the storage is selected or loads from the device.
''' </summary>
<Serializable()> Public Class Bvs30Device
    Inherits obdavio_device

    ''' <summary>
    ''' When the caller passes no firmware version, 4095 is used.
    ''' </summary>
    Public Sub New(ByVal olddevice As obdavio_device, Optional ByVal l_fw_version As Int16 = 4095)
        MyBase.New()
        s_class = "4"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = "BVS30:"
        i_treenode = 3
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 24
        icon = 11
        fw_version = l_fw_version
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim dlg As New dialog_bvs30
        dlg.myowner = Me
        MyBase.set_mdi_client(dlg)
        ' If the storage is not selected and loading from the device fails, the dialog is disposed
        ' and never shown.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then
                dlg.Dispose()
                Return False
            End If
        End If
        dlg.Show()
        myfenster = dlg
        Return True
    End Function

    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\BVS30\BVS30.eep", _
                     "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' Only names containing "VBVS" get byte 0 changed after the standard file loads.
        If name.Contains("VBVS") Then
            o_stoarage.set_byte(0, CStr(8), 3, False)
        End If
    End Sub
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' A serial number change marks all storage as changed, but only when b_selected is set.
        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If

    End Sub
End Class
