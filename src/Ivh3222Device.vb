''' <summary>
''' Turns an existing device into an IVH3222 device that copies the old device's fields and uses a
''' 32-long storage with no sides. It opens its dialog only once storage is selected or loaded,
''' loads defaults from a bundled eep file, and marks all storage changed on a serial change.
''' </summary>
<Serializable()>
Public Class Ivh3222Device
    Inherits obdavio_device


    Public Sub New(ByVal olddevice As obdavio_device)
        MyBase.new()
        hersteller = 1
        olddevice.copyfields(Me)
        ' Runs after copyfields, so this version assignment overrides anything copied.
        s_version = olddevice.version
        s_name = "IVH3222:"
        s_class = "0"
        o_stoarage.lenght1 = 32


        i_treenode = 0
        o_stoarage.sides = 0
        icon = 8
    End Sub


    Public Overrides Function show_me() As Boolean
        Dim myfenster As New dialog_ivh3222
        myfenster.myowner = Me
        set_mdi_client(myfenster)

        ' If storage is unselected and loading fails, the dialog is disposed, False is returned,
        ' and myfenster keeps its previous value.
        If Not o_stoarage.selected Then
            If Not o_stoarage.load_from_device Then
                myfenster.Dispose()
                Return False
            End If
        End If
        myfenster.Show()
        Me.myfenster = myfenster
        Return True
    End Function

    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\IVH3222\ivh3222.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
