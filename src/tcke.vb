''' <summary>
''' Defines two serializable device types. tcke loads a default memory image from a file under the
''' application folder and opens dialog_tcke as an MDI child. TcuDevice is built from an existing
''' device, copying its label, serial number and version. It opens dialog_tcu only after its storage
''' is selected or is loaded from the device.
''' </summary>
<Serializable()> _
Public Class tcke
    Inherits obdavio_erweiterung
    Public tasten As Int16 = 0
    Public Sub New(ByVal l_myowner)
        MyBase.New(l_myowner)
        s_name = "TCKE"

        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TCU\TCKE\TCKE.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim f1 As New dialog_tcke
        f1.myowner = Me
        MyBase.set_mdi_client(f1)
        f1.Show()
        ' Keeps a reference to the opened form in myfenster.
        myfenster = f1
        Return True
    End Function
End Class

<Serializable()> _
Public Class TcuDevice
    Inherits obdavio_device
    Public tasten As Int16 = 0
    Public video As Boolean = False
    Public myklingeltastenbezeichnungen As Collection = New Collection
    ''' <summary>
    ''' Fills only the identity fields from the old device and sets the class, name, tree node and
    ''' icon to fixed values.
    ''' </summary>
    Public Sub New(ByVal olddevice As obdavio_device)

        s_class = "2"
        s_label = olddevice.s_label
        s_serialnumber = olddevice.serialnumber
        s_version = olddevice.version
        s_name = "TCU2:"
        i_treenode = 1
        icon = display_symbol.farben.rot

    End Sub

    Public Overrides Function show_me() As Boolean
        Dim f1 As New dialog_tcu
        f1.myowner = Me
        set_mdi_client(f1)
        ' If the storage is not selected yet, it is read from the device first. If that read
        ' fails, the form is disposed and never shown, and False tells the caller nothing opened.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then

                f1.Dispose()
                Return False
            End If
        End If
        f1.Show()
        myfenster = f1
        Return True
    End Function

    ''' <summary>
    ''' Resets the storage to the default image file for this device type.
    ''' </summary>
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TCU\tcu.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
End Class
