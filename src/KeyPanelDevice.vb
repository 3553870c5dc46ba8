''' <summary>
''' Wraps an existing obdavio_device as a serializable device that keeps its own storage. The
''' constructor copies the old device's fields, then sets fixed name, tree, icon and storage-length
''' values. show_me opens a dialog_tkasi window only when storage is selected or loads from the
''' device. standard loads default storage from a file and then locks cell (0, 7).
''' </summary>
<Serializable()> _
Public Class KeyPanelDevice
    Inherits obdavio_device

    Public tasten As Short = 0


    Public myklingeltastenbezeichnungen As New Collection




    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        MyBase.New()

        Me.s_class = "2"
        hersteller = 2
        Me.s_label = olddevice.s_label
        ' Fields assigned after this call take precedence over anything copyfields writes to them.
        olddevice.copyfields(Me)
        Me.s_name = l_name & ":"
        Me.i_treenode = 1
        Me.icon = 14
        Me.o_stoarage.lenght1 = 128

    End Sub
    Public Overrides Function show_me() As Boolean

        Dim fenster As New dialog_tkasi
        fenster.myowner = Me
        set_mdi_client(fenster)

        ' If no storage is selected and the device read fails, the window is disposed without
        ' being shown and myfenster stays unset.
        If Not Me.o_stoarage.selected Then
            If Not Me.o_stoarage.load_from_device Then
                fenster.Dispose()
                Return False
            End If
        End If

        fenster.Show()

        Me.myfenster = fenster
        Return True

    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\BELSAVEX_AS_I\tkasi.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' With tasten at its default of 0, the cell keeps the file's value. Only when tasten is 2
        ' is it set to 1 before being locked.
        If Me.tasten = 2 Then o_stoarage.set_byte(0, 7, 1, False)

        Me.o_stoarage.set_cell_unchangeable(0, 7)

    End Sub



End Class
