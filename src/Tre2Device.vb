''' <summary>
''' Turns an existing obdavio_device into a class "6" device by copying its label and fields, adding
''' a colon to the given name, and setting tree node 2 with storage sides 0 and lenght1 8. Names
''' starting with "TK" get icon 16 and the rest icon 4, both with hersteller goldnet. show_me opens
''' a dialog_tre2 as an MDI child and loads from the device unless storage is selected. If that load
''' fails, it disposes the dialog and returns False. standard loads TRE2.eep from the startup
''' folder, and sn_aendern ignores the new value and marks everything changed when b_selected.
''' </summary>
<Serializable()> Public Class Tre2Device
    Inherits obdavio_device

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        MyClass.s_class = "6"
        MyClass.s_label = olddevice.s_label
        olddevice.copyfields(Me)
        MyClass.s_name = l_name & ":"
        MyClass.i_treenode = 2

        MyClass.o_stoarage.sides = 0
        MyClass.o_stoarage.lenght1 = 8

        If MyClass.s_name.StartsWith("TK") Then
            MyClass.icon = 16
            MyClass.hersteller = E_hersteller.goldnet
        Else
            MyClass.icon = 4
            MyClass.hersteller = E_hersteller.goldnet
        End If
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim dia_fenster As New dialog_tre2
        dia_fenster.myowner = Me
        set_mdi_client(dia_fenster)
        If MyClass.o_stoarage.selected = False Then
            If MyClass.o_stoarage.load_from_device = False Then
                dia_fenster.Dispose()
                Return False
            End If
        End If
        dia_fenster.Show()
        MyClass.myfenster = dia_fenster
        Return True
    End Function

    Public Overrides Sub standard()
        MyClass.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TRE2\TRE2.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If MyClass.o_stoarage.b_selected = True Then
            MyClass.o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
