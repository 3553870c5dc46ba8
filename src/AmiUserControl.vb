''' <summary>
''' One code row of dialog_ami11200: number, function, code and "Relais schalten", laid out under
''' the headings "Funktion:", "Code:" and "Relais schalten:" of the Codes page. The code is edited
''' as hex digits straight in the owner's memory image.
''' </summary>
Public Class AmiUserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows row nummer and binds the code field to laenge bytes at side/address of owner.
    ''' </summary>
    Public Sub load_my_address(ByVal nummer As Int16, ByVal side As Int16, ByVal address As Int16, ByVal owner As obdavio_device, ByVal laenge As Int16)
        l_nr.Text = CStr(nummer) & "."
        tb_code.load_my_address(side, address, owner, laenge)
    End Sub
End Class
