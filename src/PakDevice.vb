''' <summary>
''' Builds a PAK device from an existing obdavio_device and opens dialog_pak to edit its stored
''' data, loading that data from the device first when storage is not yet selected.
''' </summary>
<System.Serializable()> _
Public Class PakDevice
    Inherits obdavio_device


    Public tasten As Short = 0
    Public pakversion As Short = 1
    Public myklingeltastenbezeichnungen As New Collection

    ''' <summary>
    ''' copyfields runs before the class, name, tree node and icon are set, so these PAK values
    ''' replace whatever was copied.
    ''' </summary>
    Sub New(ByVal olddevice As obdavio_device, Optional ByVal l_version As Short = 1)
        MyBase.New()
        Me.s_class = "2"
        Me.s_label = olddevice.s_label
        olddevice.copyfields(Me)
        Me.s_name = "PAK:"
        Me.i_treenode = 1
        Me.icon = display_symbol.farben.rot
        Me.pakversion = l_version
    End Sub

#Region "Functions"
    ''' <summary>
    ''' If loading fails, the dialog is disposed unshown and False is returned; only after storage
    ''' is ready is it shown and kept in myfenster.
    ''' </summary>
    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_pak
        dialog.myowner = Me
        Me.set_mdi_client(dialog)
        If (Not Me.o_stoarage.selected) Then
            If (Not Me.o_stoarage.load_from_device) Then
                dialog.Dispose()
                Return False
            End If
        End If
        dialog.Show()
        Me.myfenster = dialog
        Return True
    End Function

    Public Overrides Sub standard()
        Me.o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\PAK\pak.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
#End Region


End Class
