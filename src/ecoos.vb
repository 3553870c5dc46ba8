' Defines the Ecoos device type: it takes over an existing obdavio_device, sets its display name
' and storage size, and opens its editor. show_me creates a dialog_sky window, first loading data
' from the device unless storage is already selected. standard loads default contents from an .eep
' file chosen by the name.
Option Strict Off
Option Explicit On
<Serializable()> Public Class ecoos
    Inherits obdavio_device
    Public Sub New(ByVal olddevice As obdavio_device, Optional ByVal version As String = "0", Optional ByVal typ As String = "2210")
        s_class = "1"
        hersteller = 1
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        i_treenode = 0
        o_stoarage.sides = 0
        o_stoarage.lenght1 = 64
        ' Name and storage values are set after copyfields, so they replace any copied ones.
        ' Version "13" selects the GFA name whatever typ is, and any typ other than 2210 or 2211
        ' gives the 2212 name. Every path leaves lenght1 at 64.
        Select Case version
            Case "13"
                s_name = "IVW2210-GFA (Ecoos):"
                o_stoarage.lenght1 = 64
            Case Else
                Select Case typ
                    Case "2210"
                        s_name = "IVW2210 (Ecoos):"
                    Case "2211"
                        s_name = "IVW2211 (Ecoos):"
                    Case Else
                        s_name = "IVW2212 (Ecoos):"
                End Select
        End Select
        If typ = "2212" Then o_stoarage.lenght1 = 64
        icon = 9
    End Sub
    Public Overrides Function show_me() As Boolean
        Dim fenster As New dialog_sky
        fenster.myowner = Me
        Me.set_mdi_client(fenster)
        If Not o_stoarage.selected Then
            ' If reading from the device fails, the unshown window is disposed and False is
            ' returned, leaving myfenster unchanged.
            If Not o_stoarage.load_from_device Then fenster.Dispose() : Return False
        End If
        fenster.Show()
        myfenster = fenster
        Return True
    End Function
    Public Overrides Sub standard()
        ' The name still carries its colon here. The GFA and 2210 names both fall through to
        ' ecoos.eep.
        If s_name.Contains("IVW2211 (Ecoos):") Then
            o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ECOOS\ecoos2211.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ElseIf s_name.Contains("IVW2212 (Ecoos):") Then
            o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ECOOS\ecoos2212.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        Else
            o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ECOOS\ecoos.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        End If
    End Sub
    ''' <summary>
    ''' The new serial number is not used here; when storage is selected, alles_geaendert is called.
    ''' </summary>
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub
End Class
