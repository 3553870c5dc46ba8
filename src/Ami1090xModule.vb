''' <summary>
''' Holds the configuration of a module with 1 to 4 tasten as bytes in a storage object. The
''' address, size and position properties read and write fixed offsets 32–36 of block 0. The
''' constructor copies fields from an existing device and picks the name and picture by tasten.
''' show_me opens the dialog, loading from the device first unless storage is selected. standard
''' loads a default file and then writes tasten minus one into byte 7.
''' </summary>
<Serializable()> _
Public Class Ami1090xModule
    Inherits ami_modul
    Public tasten As Short = 0
    Public myklingeltastenbezeichnungen As New Collection
    Public Overrides Property as_address As Byte
        Get
            Return o_stoarage.get_byte(0, 32)
        End Get
        Set(ByVal Value As Byte)
            o_stoarage.set_byte(0, 32, Value, True)
            ' With a dialog open, the value becomes the combo box's selected index and must lie
            ' within its items; without one, the bits are written directly.
            If Not myfenster Is Nothing Then
                Dim myfenster2 As dialog_ami1090x = myfenster
                myfenster2.cbox_as.SelectedIndex = Value
            Else
                o_stoarage.set_bits(0, 0, 6, Dec2Bin(Value), 7)
            End If
        End Set
    End Property
    Public Overrides Property as_x_size As Byte
        Get
            Return o_stoarage.get_byte(0, 33)
        End Get
        Set(ByVal Value As Byte)
            o_stoarage.set_byte(0, 33, Value, True)
        End Set
    End Property
    Public Overrides Property as_y_size As Byte
        Get
            Return o_stoarage.get_byte(0, 34)
        End Get
        Set(ByVal Value As Byte)
            o_stoarage.set_byte(0, 34, Value, True)
        End Set
    End Property
    Public Overrides Property x_position As Byte
        Get
            Return o_stoarage.get_byte(0, 35)
        End Get
        Set(ByVal Value As Byte)
            o_stoarage.set_byte(0, 35, Value, True)
            ' Only x_position marks the module mounted.
            mounted = True
        End Set
    End Property
    Public Overrides Property y_position As Byte
        Get
            Return o_stoarage.get_byte(0, 36)
        End Get
        Set(ByVal Value As Byte)
            o_stoarage.set_byte(0, 36, Value, True)
        End Set
    End Property
    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_tasten As Short)
        s_class = "2"
        hersteller = 1
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        ' Values outside 1–4 set no name or picture here.
        Select Case l_tasten
            Case 1
                s_name = "AMI10901:"
                mybild = My.Resources.AMI10901
            Case 2
                s_name = "AMI10902:"
                mybild = My.Resources.AMI10902
            Case 3
                s_name = "AMI10903:"
                mybild = My.Resources.AMI10903
            Case 4
                s_name = "AMI10904:"
                mybild = My.Resources.AMI10904
        End Select

        tasten = l_tasten
        i_treenode = 1
        icon = display_symbol.farben.rot
        ' Length 40 covers offsets 32–36 used by the properties.
        o_stoarage.lenght1 = 40
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim myfenster As New dialog_ami1090x
        myfenster.myowner = Me
        set_mdi_client(myfenster)
        ' If the load fails, the unshown dialog is disposed and False returned.
        If Not o_stoarage.selected Then
            If Not o_stoarage.load_from_device Then
                myfenster.Dispose()
                Return False
            End If
        End If
        myfenster.Show()
        ' Once stored here, as_address writes go through the combo box.
        Me.myfenster = myfenster
        Return True
    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\AMI\AMI1090x\ami1090x.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' Runs after load_standard, so the default file can't overwrite it; tasten 3 stores 2, and
        ' tasten 0 makes CByte throw OverflowException.
        o_stoarage.set_byte(0, 7, CByte(tasten - 1), False)
    End Sub

End Class
