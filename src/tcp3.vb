''' <summary>
''' Device type whose constructor turns an existing obdavio_device into this one, keeping its label
''' and copied fields. show_me opens dialog_tcp3, first loading storage from the device when none is
''' selected. childs_anzahl_festlegen keeps the list of tcke3 children in step with the storage's
''' side count.
''' </summary>
<Serializable()> Public Class tcp3
    Inherits obdavio_device
    Public tasten As Short = 0
    Public video As Boolean = False
    Public Sub New(olddevice As obdavio_device)
        s_class = "A"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        ' Set after copyfields, so these values hold after the copy.
        s_name = "ASI11010:"
        icon = display_symbol.farben.rot
        hersteller = E_hersteller.goldnet
        i_treenode = 1
        o_stoarage.lenght1 = 32
    End Sub
    Public myklingeltastenbezeichnungen As New Collection
    Public Overrides Function show_me() As Boolean
        Dim mydialog As New dialog_tcp3
        mydialog.myowner = Me
        set_mdi_client(mydialog)
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then
                mydialog.Dispose()
                Return (False)
            End If
        End If

        mydialog.Show()
        myfenster = mydialog
        Return True
    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TCP3\TCP3.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
    Public Sub childs_anzahl_festlegen(ByVal anzahl As Short)
        'child anzahl verringern
        Do Until anzahl >= childs.Count
            ' Example: with 3 children and anzahl 5, the second loop adds tcke3 numbers 4 and 5.
            ' With anzahl 1, the items at positions 3 and then 2 are removed.
            childs.Remove(childs.Count)
        Loop
        'child anzahl erhöhen
        Do Until anzahl <= childs.Count
            Dim newchildnumber As Short
            newchildnumber = 1 + childs.Count
            Dim child As New tcke3(Me, newchildnumber)
            childs.Add(child)
        Loop
        o_stoarage.sides = anzahl
    End Sub
End Class
