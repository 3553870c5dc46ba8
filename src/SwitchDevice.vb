''' <summary>
''' A device type that takes over the fields of an existing obdavio_device, then sizes its storage
''' and sets its icon and hersteller from the device name. Variant and hersteller, fixed in the
''' constructor, later decide which default .eep file standard() loads. show_me opens a dialog_vsw
''' window bound to this device, reading from the device first when storage is not selected.
''' </summary>
<Serializable()> _
Public Class SwitchDevice
    Inherits obdavio_device

    ''' <summary>
    ''' Defaults to 1; only the name "FVU1210" sets 0, which gives 16-length storage and
    ''' FVU1210.eep.
    ''' </summary>
    Public [Variant] As Short = 1

    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_name As String)
        s_class = "6"
        s_label = olddevice.s_label
        ' The assignments after this copy win over any copied value.
        olddevice.copyfields(Me)
        ' "FVU1210" becomes "FVU1210:"; the next test checks l_name, without the colon.
        s_name = l_name & ":"
        If l_name = "FVU1210" Then
            [Variant] = 0
        End If

        Select Case [Variant]
            Case 0
                o_stoarage.lenght1 = 16
            Case Else
                o_stoarage.lenght1 = 24
        End Select

        i_treenode = 2
        o_stoarage.sides = 0
        ' A name such as "TK…" gives icon 16 and hersteller 2, so standard() picks TKVU4REG.eep.
        If s_name.StartsWith("TK") Then
            Me.icon = 16
            Me.hersteller = 2

        Else
            Me.icon = 4
            Me.hersteller = 1

        End If
    End Sub

    Public Overrides Function show_me() As Boolean
        'Vordergrundfenster setzen
        Dim hilfsfenster As New dialog_vsw

        hilfsfenster.myowner = Me
        Call set_mdi_client(hilfsfenster)
        ' On a failed load the dialog is disposed and the function returns False, never setting
        ' myfenster.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then
                hilfsfenster.Dispose()
                Exit Function
            End If
        End If
        'Anzeigen
        hilfsfenster.Show()
        myfenster = hilfsfenster
        Return True
    End Function


    Public Overrides Sub standard()
        ' hersteller 2 overrides Variant; paths are relative to the startup folder.
        If hersteller = 2 Then
            Call o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\VSW\TKVU4REG.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        Else
            If [Variant] = 0 Then
                Call o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\VSW\FVU1210.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Else
                Call o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\VSW\VSW.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            End If
        End If
    End Sub
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If o_stoarage.b_selected = True Then
            Call o_stoarage.alles_geaendert()
        End If
    End Sub

End Class
