<Serializable()> _
Public Class Fbc2000Device
    Inherits obdavio_device


    Sub New(ByVal olddevice As obdavio_device)
        s_class = "6"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = "FBC2000:"
        i_treenode = 2
        o_stoarage.sides = 0
        ' This module's image is only 8 long.
        o_stoarage.lenght1 = 8
        icon = 4
        hersteller = E_hersteller.goldnet
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim myform As New dialog_fbc2000
        myform.myowner = Me 'dem Dialog sagen, dass er für dieses Gerät aufgemacht worden ist.
        set_mdi_client(myform)
        If o_stoarage.selected = False Then 'Wenn die EEPs nicht im Speicher sind dann versuchen alles auszulesen:
            ' If reading from the device fails, the form is never shown and the function returns
            ' False.
            If o_stoarage.load_from_device() = False Then myform.Dispose() : Exit Function
        End If
        myform.Show()
        myfenster = myform 'Den Formhandle abspeichern um das Fenster später gezielt schliessen zu können. 
        Return True
    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\FBC2000\FBC2000.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
    ''' <summary>
    ''' Only acts when the storage image is loaded; otherwise a serial number change changes
    ''' nothing.
    ''' </summary>
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected = True Then
            o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
