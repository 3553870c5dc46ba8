' Device model for a PUK unit, built from a generic obdavio_device whose label, serial number and
' version it carries over. Opening it shows a dialog_puk only once storage data is there, and
' resetting loads an image file chosen by the device name; VpukDevice reuses all of this with
' another name and icon.
Imports System.Xml.Serialization


<Serializable()> Public Class PukDevice

    Inherits obdavio_device

    Public tasten As Short = 0

    Public myklingeltastenbezeichnungen As New Collection

    Sub New(ByVal olddevice As obdavio_device)
        s_class = "2"
        s_label = olddevice.s_label
        s_serialnumber = olddevice.serialnumber
        s_version = olddevice.version
        s_name = "PUK:"

        i_treenode = 1
        icon = display_symbol.farben.rot

    End Sub

    Public Overrides Function show_me() As Boolean

        Dim box As New dialog_puk

        box.myowner = Me

        MyBase.set_mdi_client(box)

        ' The dialog is shown only if storage is already selected or can be read from the device;
        ' otherwise it is disposed and False is returned.
        If Not MyBase.o_stoarage.selected Then
            If Not MyBase.o_stoarage.load_from_device Then
                box.Dispose()
                Return False
            End If
        End If

        box.Show()
        MyBase.myfenster = box
        Return True
    End Function

    Public Overrides Sub standard()

        If s_name.Contains("PUK-DSP") Then
            MyBase.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PUK\PUK_DSP.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        Else
            MyBase.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PUK\PUK.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

        End If

    End Sub
End Class

<Serializable()> Public Class VpukDevice
    Inherits PukDevice

    Sub New(ByVal olddevice As obdavio_device)
        MyBase.New(olddevice)

        s_name = "AVU,VPUK:"
        icon = 3
    End Sub
End Class
