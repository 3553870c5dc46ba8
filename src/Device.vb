''' <summary>
''' Adapts a generic obdavio_device into a TC20x device. The constructor copies label, serial and
''' version from the old device and fixes the class, maker and icon values. show_me opens a
''' dialog_tc20x, standard() loads a default .eep image chosen by s_name, and sn_aendern writes a
''' new serial into storage. show_me and sn_aendern both depend on the selection state of
''' o_stoarage: it decides whether the device is read first or whether the serial is written at all.
''' </summary>
<Serializable()> _
Public Class Device
    Inherits obdavio_device

    Sub New(ByVal olddevice As obdavio_device)
        MyBase.New()
        Me.s_class = "1"
        Me.hersteller = 1
        Me.s_label = olddevice.s_label
        Me.s_serialnumber = olddevice.serialnumber
        Me.s_version = olddevice.version
        ' Until its dialog has read the type from byte 0, standard() loads the TC2000 image for this
        ' name.
        Me.s_name = "TC20x:"
        Me.i_treenode = 0
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 16
        Me.icon = 8
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_tc20x
        dialog.myowner = Me
        set_mdi_client(dialog)
        If o_stoarage.selected = False Then
            ' When nothing is selected yet, the storage is read from the device first. If that
            ' read fails, the dialog is disposed before it is ever shown and False goes back to
            ' the caller.
            If o_stoarage.load_from_device() = False Then
                dialog.Dispose()
                Return False
            End If
        End If
        dialog.Show()
        Me.myfenster = dialog
        Return True
    End Function
    Overrides Sub standard()
        ' A name that matches none of the cases leaves the storage unchanged.
        Select Case s_name
            Case "TC2000:", "TC20x:"
                Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TC20\TC2000.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case "TC20P:"
                Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TC20\TC20P.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case "TC20F:"
                Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TC20\TC20F.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        End Select

    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected = True Then
            ' The serial is written with arguments 0, 0, 3 and width 20; the three key serials in
            ' dialog_tc_taste use the same pattern at 3, 6 and 9. A non-numeric sn_neu makes CType
            ' throw.
            o_stoarage.set_bits(0, 0, 3, Dec2Bin(CType(sn_neu, Integer)), 20)
            o_stoarage.alles_geaendert()
        End If
    End Sub


End Class
