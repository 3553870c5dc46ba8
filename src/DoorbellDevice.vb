''' <summary>
''' Wraps an existing obdavio_device by taking over its label, copied fields, version and children,
''' then sets itself up as class "2" with a fixed name, a red icon and 256 as the storage length.
''' show_me opens a dialog tied to this device, reading storage from the device first unless it is
''' already selected. standard loads default storage from a file under the application folder. modSW
''' turns a stored integer into a three-part software version text.
''' </summary>
<Serializable()> _
Public Class DoorbellDevice
    Inherits obdavio_device
    Public mymodule(4) As Byte 'Byte für Visu Taste
    Public mymoduleSW(4) As Integer 'Integer
    Public myklingeltastenbezeichnungen As New Collection

    Sub New(ByVal olddevice As obdavio_device)
        s_class = "2"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_version = olddevice.version
        childs = olddevice.childs

        s_name = "DCS263111" & ":"
        i_treenode = 1
        icon = display_symbol.farben.rot

        ' Only indices 0 to 3 are set here, so element 4 keeps the new array's default of 0.
        mymodule(0) = 0
        mymodule(1) = 0
        mymodule(2) = 0
        mymodule(3) = 0

        mymoduleSW(0) = 0
        mymoduleSW(1) = 0
        mymoduleSW(2) = 0
        mymoduleSW(3) = 0

        o_stoarage.lenght1 = 256
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim myfenster As New dialog_dcs263111
        myfenster.myowner = Me
        set_mdi_client(myfenster)
        ' If storage is not selected and the read from the device fails, the dialog is disposed
        ' and never shown, and False is returned.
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
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\DCS263111\dcs263111.eep", "leer", _
                                     "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub


    Public Function modSW(ByVal index As Byte) As String
        If Me.mymoduleSW(index) = 0 Then Return ""
        Dim h As String
        Dim hout As String
        Dim a1 As Integer
        Dim a2 As Integer
        Dim v1 As Integer

        ' Each hex digit becomes one version part, so 291 (hex 123) gives "Software: 1.2.3" and 26
        ' (hex 1A, padded to 01A) gives "Software: 0.1.10".
        h = Hex(Me.mymoduleSW(index))
        h = Modul_OBDAVIO.Right("000" & h, 3)

        a1 = CInt("&h" & h.Substring(0, 1))
        a2 = CInt("&h" & h.Substring(1, 1))
        v1 = CInt("&h" & h.Substring(2, 1))

        hout = "Software: " & CStr(a1) & "." & CStr(a2) & "." & CStr(v1)

        Return hout
    End Function


End Class
