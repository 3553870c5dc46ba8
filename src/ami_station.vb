' Builds a station device from an existing device's label, serial number and version, starting
' with one column, one row and address 0. show_me fills the module collection once from the
' project's selected ami_modul devices that share this address, creating an icon for each in a new
' dialog. It then opens that dialog in the MDI client and keeps it in myfenster. Serial number
' changes are refused with a message.
Imports MjpegProcessor
<Serializable()> _
Public Class ami_station
    Inherits obdavio_device
    Public spalten As Byte
    Public zeilen As Byte
    Public as_address As Byte = 0
    ''' <summary>
    ''' Not serialized: Nothing in a new station and after loading, until show_me collects it.
    ''' </summary>
    <NonSerialized()> Public mymodule As Collection


    Public Sub New(ByVal olddevice As obdavio_device, ByVal name As String)
        s_label = olddevice.s_label
        s_serialnumber = olddevice.serialnumber
        s_version = olddevice.version
        i_treenode = 1
        icon = 0
        Me.hersteller = 1
        s_name = name
        spalten = 1
        zeilen = 1
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim myfensterneu As New dialog_ami_station
        ' Collects read modules with this station's address whose positions are neither 0 nor 255.
        ' The key is "columnxrow", and Collection.Add throws on a duplicate key.
        If mymodule Is Nothing Then
            ' The collection outlives this dialog, so later calls reuse icons that were created
            ' for the first dialog instance.
            mymodule = New Collection
            For Each dev As obdavio_device In myprojekt.geraeteliste
                If TypeOf dev Is ami_modul AndAlso dev.o_stoarage.selected Then
                    Dim amimod As ami_modul = dev
                    If amimod.as_address = Me.as_address Then
                        If amimod.y_position <> 0 And amimod.y_position <> 255 And amimod.x_position <> 0 And amimod.x_position <> 255 Then
                            Dim modulsymbol As New dialog_ami_station.amimodulicon("Modul " & amimod.serialnumber, amimod.x_position, amimod.y_position, 40, myfensterneu)
                            modulsymbol.myamimodul = amimod
                            ' GridColumn 3 and GridRow 2 give the key "3x2". A throw here leaves
                            ' mymodule partly filled and not Nothing, so later calls skip
                            ' collecting.
                            mymodule.Add(modulsymbol, modulsymbol.GridColumn & "x" & modulsymbol.GridRow)
                        End If
                    End If
                End If
            Next
        End If
        myfensterneu.myowner = Me

        set_mdi_client(myfensterneu)

        myfensterneu.Show()
        myfenster = myfensterneu
        Return True
    End Function


    Public Overrides Sub standard()
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        MessageBox.Show(set_string(805, "Änderung der Seriennummer nicht möglich"))
    End Sub


    Public Overrides Function name() As String
        ' A name of "Station" with address 5 gives "StationAS5".
        Return Me.s_name & "AS" & as_address
    End Function
End Class
