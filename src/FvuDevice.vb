' Wraps an existing obdavio_device as an FVU1200 device. The constructor copies the old device's
' fields, then sets this device's class, name, tree node, icon, maker and storage layout. show_me
' opens a dialog_fvu1200 bound to this device, loading storage from the device first unless it is
' already selected. standard loads a default image, and sn_aendern flags all storage as changed
' while it is selected.
Imports System.Xml.Serialization
<Serializable()> Public Class FvuDevice
    Inherits obdavio_device


    Public Sub New(ByVal olddevice As obdavio_device)
        MyBase.New()

        s_class = "6"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = "FVU1200:"
        i_treenode = 2 ' für das normale menu

        o_stoarage.sides = 0
        'Anzahl der 1024byte Seiten

        'Anzahl der 256 byte seiten
        o_stoarage.lenght1 = 8

        icon = 4
        hersteller = E_hersteller.goldnet
    End Sub

    Public Overrides Function show_me() As Boolean

        Dim form As New dialog_fvu1200

        '############################
        'Vorbereitung
        'Übrgabe einer Referenz auf sich selbst
        form.myowner = Me
        '####################
        ' alle geraetespeiziefschen Treenodes löschen 
        set_mdi_client(form)

        'Am gerät selectieren
        If Not o_stoarage.selected Then
            ' The form is created before loading, so on a failed load it is disposed without being
            ' shown and no window is recorded.
            If Not o_stoarage.load_from_device() Then
                form.Dispose()
                Return False
            End If
        End If

        form.Show()
        myfenster = form
        Return True
    End Function

    Public Overrides Sub standard()
        ' Only the first slot gets an image path, and the other nine get "leer".
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\FVU1200\FVU1200.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)

        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub
End Class
