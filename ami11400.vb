''' <summary>
''' AMI11400 station (bus 6/D06): the station frame shown by dialog_ami_station, holding the AMI
''' modules placed in it.
''' </summary>
<Serializable()> _
Public Class ami11400
    Inherits ami_station

    Public Sub New(ByVal olddevice As obdavio_device)
        MyBase.New(olddevice, "AMI11400:")
        s_class = "6"
    End Sub
End Class
