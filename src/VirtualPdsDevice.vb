''' <summary>
''' PdsDevice built from another device, with its own name and icon.
''' </summary>
<Serializable()> Public Class VirtualPdsDevice
    Inherits PdsDevice

    Sub New(ByVal olddevice As obdavio_device)

        MyBase.New(olddevice, 0)
        s_name = "AVD,VPDS:"
        Me.icon = 3
    End Sub
    
End Class
