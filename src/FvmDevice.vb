Imports System.Xml.Serialization
''' <summary>
''' Device class that keeps its memory layout and default images, and opens the settings window.
''' </summary>
<Serializable()> Public Class FvmDevice
    Inherits obdavio_device
    ''' <summary>
    ''' Upper bound 32 gives indices 0 to 32, so 33 slots.
    ''' </summary>
    Public snbezeichnung(32) As String '32 Datenhaltern kann eine Bezeichnung zugewiesen werden


    Public Sub New(ByVal olddevice As obdavio_device)
        MyBase.New()

        s_class = "6"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_name = "FVM1000:"
        i_treenode = 2 ' für das normale menu

        'Anzahl der seiten

        'Anzahl der 1024byte Seiten

        'Anzahl der 256 byte seiten
        o_stoarage.sides = 2
        o_stoarage.lenght1 = 256
        o_stoarage.lenght2 = 256

        icon = 4
        hersteller = E_hersteller.goldnet
    End Sub

    Public Overrides Function show_me() As Boolean

        Dim form As New dialog_fvm1000

        '############################
        'Vorbereitung
        'Übrgabe einer Referenz auf sich selbst
        form.myowner = Me
        '####################
        ' alle geraetespeiziefschen Treenodes löschen 
        set_mdi_client(form)


        'Am gerät selectieren
        If Not o_stoarage.selected Then
            ' If the device read fails, nothing is shown and False is returned.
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
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\FVM1000\FVM1000.eep", Application.StartupPath & "\OBDAVIO Geraete\FVM1000\FVM1000s1.eep", Application.StartupPath & "\OBDAVIO Geraete\FVM1000\FVM1000s1.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' Must follow load_standard, or the loaded defaults would overwrite it; the current serial
        ' number goes back into the fresh image as 20 bits.
        o_stoarage.set_bits(0, 21, 3, Dec2Bin(serialnumber), 20)

    End Sub
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)

        ' Storage is only flagged when b_selected is set.
        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub
End Class
