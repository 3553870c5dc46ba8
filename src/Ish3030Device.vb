''' <summary>
''' Wraps an existing device as one of eight station variants chosen by a model index and passes the
''' new instance to the old device's copyfields. The constructor then sets the name, class and
''' storage length for that model. show_me opens the edit dialog only after the storage is selected
''' or loaded from the device, and only if the first stored byte passes a check. standard loads a
''' default .eep image picked by the same index, so the constructor and standard must agree on what
''' each model number means.
''' </summary>
<Serializable()>
Public Class Ish3030Device
    Inherits obdavio_device
    Public modell As Short = 0

    ''' <summary>
    ''' modell: 0=ish3030 1=isw3030 
    ''' </summary>
    Public Sub New(ByVal olddevice As obdavio_device, ByVal l_modell As Integer)
        hersteller = 1
        modell = CShort(l_modell)
        ' copyfields runs after hersteller and modell are set but before the model-specific values
        ' below, so those later assignments win over anything it transfers.
        olddevice.copyfields(Me)
        s_version = olddevice.version
        ' Only indices 0 to 7 are handled, and any other value leaves name, class and length as
        ' they were. ISH names get class "0" and ISW names class "1". The length is 32, except 40
        ' for models 2 and 3 and 64 for model 6.
        If modell = 0 Then
            s_name = "ISH3030:"
            s_class = "0"
            o_stoarage.lenght1 = 32
        ElseIf modell = 1 Then
            s_name = "ISW3030:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 2 Then
            s_name = "ISH3230:"
            s_class = "0"
            o_stoarage.lenght1 = 40
        ElseIf modell = 3 Then
            s_name = "ISW3230:"
            s_class = "1"
            o_stoarage.lenght1 = 40
        ElseIf modell = 4 Then
            s_name = "ISH3130:"
            s_class = "0"
            o_stoarage.lenght1 = 32
        ElseIf modell = 5 Then
            s_name = "ISW3130:"
            s_class = "1"
            o_stoarage.lenght1 = 32
        ElseIf modell = 6 Then
            s_name = "ISW3330:"
            s_class = "1"
            o_stoarage.lenght1 = 64
        ElseIf modell = 7 Then
            s_name = "ISH3022:"
            s_class = "0"
            o_stoarage.lenght1 = 32
        End If
        i_treenode = 0
        o_stoarage.sides = 0
        icon = 8
    End Sub

    ''' <summary>
    ''' Öffnen des Dialoges zum bearbeiten
    ''' </summary>
    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_ish3030
        dialog.myowner = Me
        set_mdi_client(dialog)
        ' load_from_device is tried only when the storage is not already selected. If it fails,
        ' the unshown dialog is disposed and False is returned.
        If Not o_stoarage.selected AndAlso Not o_stoarage.load_from_device() Then
            dialog.Dispose()
            Return False
        End If
        ' A byte 0 whose hex text begins with "5", for example 0x5A, blocks editing.
        If o_stoarage.get_byte_hex(0, CStr(0)).StartsWith("5") Then
            MessageBox.Show("dieser Typ Innenstation kann nicht modifiziert werden")
            dialog.Dispose()
            Return False
        End If
        dialog.Show()
        ' myfenster is assigned only on the success path, after Show.
        myfenster = dialog

        Return True
    End Function
    ''' <summary>
    ''' lädt die mit isw3030.exe erstellten Grundeinstellungen 
    ''' </summary>
    Public Overrides Sub standard()

        ' Model 7 shares ish3030.eep with model 0, and model 5 shares isw3030.eep with model 1.
        ' Model 4 loads ish3030.eep and then overwrites byte 0 with &H90. Any other index loads
        ' nothing.
        Select Case modell
            Case 0, 7
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISH3030\ish3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 1
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISH3030\isw3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 2
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISH3030\ish3230.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 3
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISH3030\isw3230.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 4
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISH3030\ish3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
                o_stoarage.set_byte(0, CStr(0), &H90, False)
            Case 5
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISH3030\isw3030.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 6
                o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\ISH3030\isw3330.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        End Select


    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' Everything is marked changed only while the storage is selected.
        If o_stoarage.b_selected Then
            o_stoarage.alles_geaendert()
        End If
    End Sub


End Class
