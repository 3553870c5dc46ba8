''' <summary>
''' Adapts the ecoos base to the CAI2000 by setting its name and storage layout, opening a settings
''' dialog tied to this device, and loading default data from files under the startup folder.
''' </summary>
<Serializable()> Public Class Cai2000Device
    Inherits ecoos
    Sub New(ByVal olddevice As obdavio_device)
        MyBase.New(olddevice, "0", "2210")
        s_name = "CAI2000:"
        With o_stoarage
            .lenght1 = 255
            .lenght2 = 255
            .sides = 3
        End With

    End Sub
    Public Overrides Function show_me() As Boolean
        Dim settings As New dialog_cai2000
        settings.myowner = Me
        Me.set_mdi_client(settings)
        ' Unless storage is already selected, it must first load from the device; if that fails,
        ' the dialog is disposed without being shown and False is returned.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then
                settings.Dispose()
                Return False
            End If
        End If
        settings.Show()
        myfenster = settings
        Return True
    End Function
    Overrides Sub standard()
        ' The first path is cai2000.eep, the next three repeat cai2000_2.eep, and the six
        ' remaining arguments are "leer".
        Me.o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\Carus\CAI2000\cai2000.eep", _
                            Application.StartupPath + "\OBDAVIO Geraete\Carus\CAI2000\cai2000_2.eep", _
                            Application.StartupPath + "\OBDAVIO Geraete\Carus\CAI2000\cai2000_2.eep", _
                            Application.StartupPath + "\OBDAVIO Geraete\Carus\CAI2000\cai2000_2.eep", _
                            "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub
End Class
