''' <summary>
''' Keeps the device's settings in one 200-byte storage page and exposes address, size and position
''' as bytes 192 to 196 of page 0. The constructor takes over another device's fields. show_me opens
''' the editing dialog once the storage holds data, and standard reloads a default image and stamps
''' the serial number into it.
''' </summary>
<Serializable()> _
Public Class AmiDevice
    Inherits ami_modul

    Public Overrides Property as_address() As Byte
        Get
            Return o_stoarage.get_byte(0, 192)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 192, value, True)
            ' While the dialog is open, the new address goes to its combo box as an index; with no
            ' dialog, the address is also copied into byte 1.
            If myfenster IsNot Nothing Then
                CType(myfenster, dialog_ami11200).cbox_as.SelectedIndex = value
            Else
                o_stoarage.set_byte(0, 1, value, True)
            End If
        End Set
    End Property
    Public Overrides Property as_x_size() As Byte
        Get
            Return o_stoarage.get_byte(0, 193)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 193, value, True)
        End Set
    End Property
    Public Overrides Property as_y_size() As Byte
        Get
            Return o_stoarage.get_byte(0, 194)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 194, value, True)
        End Set
    End Property
    Public Overrides Property x_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 195)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 195, value, True)
            ' Only the x position setter marks the device as mounted.
            mounted = True
        End Set
    End Property
    Public Overrides Property y_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 196)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 196, value, True)
        End Set
    End Property

    Public Sub New(ByVal olddevice As obdavio_device)
        s_class = "B"
        s_label = olddevice.s_label
        Call olddevice.copyfields(Me)
        s_name = "TKAMICS:"
        i_treenode = 4
        o_stoarage.lenght1 = 200
        o_stoarage.sides = 0
        hersteller = E_hersteller.goldnet
        icon = 0
        icon = 14
        mybild = My.Resources.AMI11200
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim c As New dialog_ami11200
        c.myowner = Me
        Call set_mdi_client(c)
        ' The device is read only when the storage has no selection yet; if that read fails, the
        ' dialog is disposed before it is shown.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then c.Dispose() : Return False
        End If
        c.Show()
        myfenster = c
        Return True
    End Function

    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\AMI\AMI11200\ami11200.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' The serial number is padded or cut to its last 8 characters, and each pair is parsed as
        ' hex into bytes 24 to 27: "1A2B" becomes "00001A2B", giving 0x00, 0x00, 0x1A, 0x2B.
        Dim s As String = Right("00000000" & serialnumber, 8)
        For i As Byte = 0 To 3
            o_stoarage.set_byte(0, 24 + i, CInt("&H" & s.Substring(i * 2, 2)), False)
        Next i
    End Sub
End Class
