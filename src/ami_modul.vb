' Serializable base for module devices: each address, position and size property returns 99 and
' discards writes, so real values need an override. The mounted flag is excluded from
' serialization; the image is not.
Imports MjpegProcessor
<Serializable()> _
Public Class ami_modul
    Inherits obdavio_device
    Public mybild As Image
    <NonSerialized()> Public mounted As Boolean = False

    ''' <summary>
    ''' Without an override, 99 matches only a station whose address is 99, and the 99 positions
    ''' pass ami_station.show_me's 0/255 filter.
    ''' </summary>
    Public Overridable Property as_address As Byte
        Get
            Return 99
        End Get
        Set(ByVal value As Byte)

        End Set
    End Property
    Public Overridable Property x_position As Byte
        Get
            Return 99
        End Get
        Set(ByVal value As Byte)

        End Set
    End Property
    Public Overridable Property y_position As Byte
        Get
            Return 99
        End Get
        Set(ByVal value As Byte)

        End Set
    End Property
    Public Overridable Property as_x_size As Byte
        Get
            Return 99
        End Get
        Set(ByVal value As Byte)

        End Set
    End Property
    Public Overridable Property as_y_size As Byte
        Get
            Return 99
        End Get
        Set(ByVal value As Byte)

        End Set
    End Property
End Class
