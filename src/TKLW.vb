''' <summary>
''' Wraps an existing obdavio_device as a TKLW device, keeping its label and copied fields, and
''' opens its dialog after making sure storage holds data.
''' </summary>
<Serializable()>
Public Class TKLW
    Inherits obdavio_device

    Public Sub New(olddevice As obdavio_device)
        Me.s_class = "5"
        Me.hersteller = 2
        Me.s_label = olddevice.s_label
        olddevice.copyfields(Me)
        ' Assigned after copyfields, so this name holds whatever that call copies.
        Me.s_name = "TKLW:"

        Me.i_treenode = 2
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 32
        Me.icon = 16
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim tk As New dialog_tklw
        tk.myowner = Me
        set_mdi_client(tk)
        ' Reads from the device only when no storage is selected; on failure the dialog is
        ' disposed and myfenster stays unset.
        If Me.o_stoarage.selected = False Then
            If Me.o_stoarage.load_from_device() = False Then
                tk.Dispose()
                Return False
            End If
        End If
        tk.Show()
        Me.myfenster = tk
        Return True
    End Function

    Public Overrides Sub standard()
        Me.o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\TKLW\TKLW.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub

    Protected Overrides Sub sn_aendern(sn_neu As String)
        ' A serial-number change marks all storage changed only when storage is selected.
        If Me.o_stoarage.b_selected Then
            Me.o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
