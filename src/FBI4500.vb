''' <summary>
''' Turns an existing device into this device type: the constructor copies the old device's label
''' and fields, then sets its own class, name, tree node, storage shape, icon and manufacturer.
''' show_me opens the editing dialog and first loads storage from the device when none is selected.
''' standard loads the default image from an .eep file.
''' </summary>
<Serializable()>
Public Class fbi4500
    Inherits obdavio_device
    Sub New(ByVal olddevice As obdavio_device)
        s_class = "7"
        s_label = olddevice.s_label
        ' Assignments after this call replace whatever copyfields may set on Me.
        Call olddevice.copyfields(Me)
        s_name = "FBI4500:"
        i_treenode = 2
        Me.o_stoarage.sides = 0
        Me.o_stoarage.lenght1 = 32
        Me.icon = 4
        Me.hersteller = E_hersteller.goldnet
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_fbi4500
        dialog.myowner = Me
        Call set_mdi_client(dialog)
        If Not (Me.o_stoarage.selected) Then
            ' On a failed load, the dialog is disposed unshown and myfenster keeps its old value.
            If Not (Me.o_stoarage.load_from_device()) Then
                dialog.Dispose()
                Return False
            End If
        End If
        dialog.Show()
        myfenster = dialog
        Return True
    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\FBI4500\fbi4500.eep", "leer", "leer", _
"leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If Me.o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
