''' <summary>
''' Turns an existing device into a configurable unit. The constructor takes over the old device's
''' fields and picks name and icon from the settings version. show_me opens a dialog_e60 once the
''' storage holds data.
''' </summary>
<Serializable()> _
Public Class DeviceBase
    Inherits obdavio_device

    Public typ As Short = 0

    Public Sub New(ByVal olddevice As obdavio_device)
        s_class = "1"
        hersteller = E_hersteller.goldnet
        Me.s_label = olddevice.s_label
        olddevice.copyfields(Me)

        ' Versions other than 1, 2 and 3 leave s_name and icon untouched here.
        Select Case My.Settings.version
            Case 1, 3
                Me.s_name = "ISW42x0:"
                icon = 8

            Case 2
                Me.s_name = "TKISA:"
                icon = 13

        End Select



        i_treenode = 0
        Me.o_stoarage.sides = 0
        Me.o_stoarage.lenght1 = 40

    End Sub

    Public Overrides Function show_me() As Boolean 'Dialog öffnen

        Dim newdialog As New dialog_e60
        newdialog.myowner = Me
        set_mdi_client(newdialog)

        If Not Me.o_stoarage.selected Then
            ' If loading from the device fails, the dialog is disposed and False is returned, so
            ' myfenster keeps its previous value.
            If Not Me.o_stoarage.load_from_device Then newdialog.Dispose() : Return False
        End If
        newdialog.Show()
        myfenster = newdialog
        Return True

    End Function

    Public Overrides Sub standard()
        Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\e60\e60.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)

        If Not Me.o_stoarage.b_selected Then Exit Sub
        ' Nothing is written unless storage is selected; otherwise the serial number goes in as 20
        ' bits starting at 0,0,3, and CInt throws on non-numeric text.
        Me.o_stoarage.set_bits(0, 0, 3, Dec2Bin(CInt(sn_neu)), 20)
        Me.o_stoarage.alles_geaendert()

    End Sub


End Class
