Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Base of every device class: the data that the tree, the search and the dialogs share. A plain
''' obdavio_device is a device found or added but not yet recognised; show_me then offers the types
''' of its family.
''' </summary>
<Serializable()> Public Class obdavio_device
    Public s_class As String = ""
    Public s_label As String = ""
    Public s_name As String = "SN:"
    Public s_serialnumber As String = ""
    Public s_version As String = ""
    Public sw_version As String = ""
    Public hw_version As String = ""
    Private i_fw_version As Short = 0
    Public i_treenode As Short = 0
    Public hersteller As Short = 0
    Public icon As Integer = 0
    Public o_stoarage As eeprom
    Public o_stoarage2 As eeprom
    <NonSerialized()> Public myfenster As Form
    Public is_visible As Boolean = False
    Public erkannt As Boolean = False
    Public myprojekt As obdavio_project
    Public childs As New Collection
    Public bezeichung As String = ""
    Public bemerkung As String = ""

    ''' <summary>
    ''' A class that sets no length reads a whole page 0; lenght2 stays 0, so further pages are read
    ''' with the length of page 0, as before.
    ''' </summary>
    Public Sub New()
        o_stoarage = New eeprom(Me, 256)
        o_stoarage.lenght2 = 0
    End Sub

    ''' <summary>
    ''' A device found on the bus: family is the searched family, which decides the tree category.
    ''' </summary>
    Public Sub New(ByVal serial As String, ByVal l_class As String, ByVal family As String)
        Me.New()
        s_serialnumber = serial
        s_class = l_class
        Select Case family
            Case "0", "1"
                i_treenode = 0 : icon = 7
            Case "2", "9", "A"
                i_treenode = 1 : icon = 0
            Case "5", "6", "7"
                i_treenode = 2 : icon = 4
            Case "4"
                i_treenode = 3 : icon = 10
            Case Else
                i_treenode = 4 : icon = 0
        End Select
    End Sub

    Public Property serialnumber() As String
        Get
            Return s_serialnumber
        End Get
        Set(ByVal value As String)
            sn_aendern(value)
            s_serialnumber = value
        End Set
    End Property

    Public Property version() As String
        Get
            Return s_version
        End Get
        Set(ByVal value As String)
            s_version = value
        End Set
    End Property

    Public Overridable Property fw_version() As Short
        Get
            Return i_fw_version
        End Get
        Set(ByVal value As Short)
            i_fw_version = value
        End Set
    End Property

    Public Overridable Function name() As String
        Return s_name
    End Function

    ''' <summary>
    ''' Opens the device's dialog; an unrecognised device lets the user choose its type.
    ''' </summary>
    Public Overridable Function show_me() As Boolean
        ' A fresh dialog each time: its Shown adds the family's types to the list.
        Using auswahl As New dialog_device_selection
            auswahl.ShowDialog(form_main)
        End Using
        Return False
    End Function

    Public Overridable Sub standard()
    End Sub

    Protected Overridable Sub sn_aendern(ByVal sn_neu As String)
    End Sub

    Public Overridable Sub CleanUp()
    End Sub

    Public Sub set_mdi_client(ByVal fenster As Form)
        fenster.MdiParent = form_main
    End Sub

    ''' <summary>
    ''' Hands the common data on to a device that replaces this one.
    ''' </summary>
    Public Sub copyfields(ByVal target As obdavio_device)
        target.s_serialnumber = s_serialnumber
        target.s_version = s_version
        target.s_name = s_name
        target.sw_version = sw_version
        target.hw_version = hw_version
        target.fw_version = fw_version
        target.i_treenode = i_treenode
        target.icon = icon
        target.hersteller = hersteller
        target.myprojekt = myprojekt
        target.bezeichung = bezeichung
        target.bemerkung = bemerkung
    End Sub

    Public Sub display(ByVal project As obdavio_project)
        myprojekt = project
        If is_visible Then
            myfenster.Activate()
        Else
            ' Offline, a device that was never read opens with its default state. A type without
            ' its default file stays unread, and its dialog asks to go online.
            If Not o_stoarage.selected And Not form_main.SP_Bus.IsOpen Then
                Try
                    standard()
                Catch ex As IO.IOException
                End Try
            End If
            is_visible = show_me()
        End If
    End Sub

    Public Function Clone() As Object
        Dim projekt As obdavio_project = myprojekt
        myprojekt = Nothing
        Dim copy As obdavio_device = DeepCopy(Me)
        myprojekt = projekt
        copy.myprojekt = projekt
        Return copy
    End Function

    Friend Shared Function DeepCopy(ByVal original As Object) As Object
        Dim formatter As New BinaryFormatter
        Using stream As New MemoryStream
            formatter.Serialize(stream, original)
            stream.Position = 0
            Return formatter.Deserialize(stream)
        End Using
    End Function
End Class

''' <summary>
''' An extension under a device (PET, PDT, PUK, TCKE, ...); it is a device of its own in the tree.
''' </summary>
<Serializable()> Public Class obdavio_erweiterung
    Inherits obdavio_device
    Public myowner As obdavio_device
    Public myklingeltastenbezeichnungen As New Collection

    Public Sub New(ByVal l_myowner As obdavio_device)
        MyBase.New()
        myowner = l_myowner
        s_class = l_myowner.s_class
        s_serialnumber = l_myowner.s_serialnumber
        i_treenode = l_myowner.i_treenode
        icon = l_myowner.icon
        erkannt = True
    End Sub
End Class

''' <summary>
''' One project: its devices keyed by serial number, and the key lists of the access devices.
''' </summary>
<Serializable()> Public Class obdavio_project
    Public s_name As String
    Public s_user As String
    Public datei As String = ""
    Public geraeteliste As New Collection
    Public AC_Keylist As New Collection
    Public AC_M_Keylist As New Collection

    Public Sub New(ByVal name As String, ByVal user As String)
        s_name = name
        s_user = user
    End Sub

    ''' <summary>
    ''' The project's node: five category nodes, the devices under their category and each device's
    ''' extensions under it.
    ''' </summary>
    Public Function mytree() As TreeNode
        Dim projektknoten As New TreeNode(s_name)
        projektknoten.Tag = Me
        For Each kategorie As String In New String() {"Innenstationen", "Außenstationen", "Sensoren/Aktoren", "Bus", "Zutritt"}
            projektknoten.Nodes.Add(New TreeNode(kategorie, 12, 12))
        Next
        For Each geraet As obdavio_device In geraeteliste
            geraet.myprojekt = Me
            Dim geraeteknoten As TreeNode = geraeteknoten_bilden(geraet, geraet.name() & " " & geraet.serialnumber)
            projektknoten.Nodes(geraet.i_treenode).Nodes.Add(geraeteknoten)
            Dim i As Integer = 1
            For Each erweiterung As obdavio_device In geraet.childs
                geraeteknoten.Nodes.Add(geraeteknoten_bilden(erweiterung, i & ". " & erweiterung.name()))
                i += 1
            Next
        Next
        Return projektknoten
    End Function

    Private Function geraeteknoten_bilden(ByVal geraet As obdavio_device, ByVal text As String) As TreeNode
        Dim knoten As New TreeNode(text, geraet.icon, geraet.icon)
        knoten.Tag = geraet
        Select Case geraet.o_stoarage.Status
            Case "e"c : knoten.ForeColor = Color.Red
            Case "g"c : knoten.ForeColor = Color.Green
        End Select
        Return knoten
    End Function

    ''' <summary>
    ''' Called on the copy that is written to the file: no device is shown there.
    ''' </summary>
    Public Sub prepare2store()
        For Each geraet As obdavio_device In geraeteliste
            geraet.is_visible = False
            For Each erweiterung As obdavio_device In geraet.childs
                erweiterung.is_visible = False
            Next
        Next
    End Sub

    Public Function Clone() As Object
        Return obdavio_device.DeepCopy(Me)
    End Function
End Class

''' <summary>
''' One EEPROM byte with its change flag; a resistent cell keeps its value.
''' </summary>
<Serializable()> Public Class memory_cell
    Public value As Byte
    Public b_changed As Boolean = False
    Public resistent As Boolean = False

    Public Sub New(ByVal hex As String)
        value = CByte("&H" & hex)
    End Sub

    Public ReadOnly Property hexvalue() As String
        Get
            Return Right("0" & Hex(value), 2)
        End Get
    End Property

    Public Sub set_value(ByVal l_value As Byte)
        If Not resistent Then
            value = l_value
            b_changed = True
        End If
    End Sub
End Class
