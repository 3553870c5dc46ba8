''' <summary>
''' Wraps an existing device as a doorbell keypad: the constructor copies the old device's fields
''' and fixes class, maker, icon and storage length, standard() loads a default .eep file and sets
''' the key count from the name, and show_me() opens the editor window.
''' </summary>
<Serializable()> _
Public Class DoorbellKeypad
    Inherits obdavio_device
    Public tasten As Short = 0
    Public myklingeltastenbezeichnungen As New Collection
    Public DeviceType As Integer

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String, ByVal l_typ As Int16)
        s_class = "2"
        hersteller = 2
        s_label = olddevice.s_label
        ' Assignments after this copy overwrite whatever it set for those fields.
        olddevice.copyfields(Me)
        s_name = l_name & ":"
        i_treenode = 1
        DeviceType = l_typ
        icon = 14
        o_stoarage.lenght1 = 128
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim myfenster As New dialog_belsavex_as
        myfenster.myowner = Me
        set_mdi_client(myfenster)
        ' A device read happens only when storage is not selected; if that read fails, the window
        ' is disposed unshown and False is returned.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then
                myfenster.Dispose()
                Return False
            End If
        End If
        myfenster.Show()
        Me.myfenster = myfenster
        Return True
    End Function

    Public Overrides Sub standard()
        ' A name containing "28" or "2-8" gives two keys; any other name gives one.
        If s_name.Contains("28") Or s_name.Contains("2-8") Then
            tasten = 2
        Else
            tasten = 1
        End If
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\BELSAVEX_AS\belsavex_as.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' Cell (0, 7) gets 1 only for two keys, but is made unchangeable in both cases.
        If tasten = 2 Then o_stoarage.set_byte(0, 7, 1, False)
        o_stoarage.set_cell_unchangeable(0, 7)
    End Sub
End Class
