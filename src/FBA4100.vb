<Serializable()> _
Public Class fba4100
    Inherits obdavio_device


    Sub New(ByVal olddevice As obdavio_device)
        s_class = "6"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = "FBA4100:"
        i_treenode = 2
        o_stoarage.sides = 0
        ' The storage image is 128 long on one side.
        o_stoarage.lenght1 = 128
        If s_name.StartsWith("TK") = True Then
            icon = 16
            hersteller = E_hersteller.goldnet
        Else
            icon = 4
            hersteller = E_hersteller.goldnet
        End If
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim myform As New dialog_fba4100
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
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\FBA4100\FBA4100.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' This runs after load_standard so the default image cannot overwrite the serial number
        ' written here.
        o_stoarage.set_bits(0, 8, 3, Dec2Bin(s_serialnumber), 20)
    End Sub
    ''' <summary>
    ''' Only acts when the storage image is loaded; otherwise a serial number change leaves the
    ''' storage untouched.
    ''' </summary>
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected = True Then
            o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
