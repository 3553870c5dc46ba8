''' <summary>
''' Keeps a device's settings in side 0 of a storage object, where bytes 112 to 116 hold an address,
''' two sizes and an x and y position behind the overridden properties. The constructor copies
''' fields from an existing device and sets up 34 sides of 256 by 256. show_me opens an editing
''' dialog, first loading from the device unless storage is already selected. standard loads default
''' files, locks cells 16 to 111 and sets grundzustand.
''' </summary>
<Serializable()> Public Class Ami11603Device
    Inherits ami_modul
    ''' <summary>
    ''' Set only by standard(); while True, sn_aendern leaves the storage unmarked.
    ''' </summary>
    Public grundzustand As Boolean = False

    Public Overrides Property as_address() As Byte
        Get
            Return o_stoarage.get_byte(0, 112)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 112, value, True)
            ' With a dialog open, the value goes to its combo box index; without one, it is also
            ' written through set_bits into side 0.
            If Not myfenster Is Nothing Then
                Dim dd As dialog_ami11603 = myfenster
                dd.cbox_as.SelectedIndex = value
            Else
                o_stoarage.set_bits(0, 0, 6, Dec2Bin(value), 7)
            End If
        End Set
    End Property
    Public Overrides Property as_x_size() As Byte
        Get
            Return o_stoarage.get_byte(0, 113)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 113, value, True)
        End Set
    End Property
    Public Overrides Property as_y_size() As Byte
        Get
            Return o_stoarage.get_byte(0, 114)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 114, value, True)
        End Set
    End Property
    Public Overrides Property x_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 115)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 115, value, True)
            ' Only the x position marks the device as mounted.
            mounted = True
        End Set
    End Property
    Public Overrides Property y_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 116)
        End Get
        Set(ByVal value As Byte)
            o_stoarage.set_byte(0, 116, value, True)
        End Set
    End Property

    Sub New(ByVal olddevice As obdavio_device)
        MyBase.New()
        s_class = "2"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = "AMI11603:"
        i_treenode = 1
        o_stoarage.lenght1 = 256
        o_stoarage.lenght2 = 256
        o_stoarage.sides = 34
        o_stoarage.initsides(34)
        icon = 0
        mybild = My.Resources.Resources.AMI11603
    End Sub


    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_ami11603
        dialog.myowner = Me
        set_mdi_client(dialog)
        If Not o_stoarage.selected Then
            ' On a failed load the dialog is disposed and myfenster keeps its old value.
            If Not o_stoarage.load_from_device() Then dialog.Dispose() : Return False
        End If
        dialog.Show()
        ' From here on, the as_address setter updates this dialog.
        myfenster = dialog
        Return True
    End Function

    Public Overrides Sub standard()

        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\AMI\AMI11603\AMI11603.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        o_stoarage.load_standard_database(Application.StartupPath & "\OBDAVIO Geraete\AMI\AMI11603\AMI11603s2.eep", 1, 34)


        For dd As Byte = 16 To 111
            o_stoarage.set_cell_unchangeable(0, dd)
        Next
        grundzustand = True
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' Marks everything changed only if storage is selected and standard() has not run.
        If o_stoarage.b_selected And Not grundzustand Then o_stoarage.alles_geaendert()
    End Sub

End Class
