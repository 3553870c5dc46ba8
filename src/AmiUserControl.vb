''' <summary>
''' One code row of dialog_ami11200: number, function, code and "Relais schalten", laid out under
''' the headings "Funktion:", "Code:" and "Relais schalten:" of the Codes page. The code is edited
''' as hex digits straight in the owner's memory image.
''' </summary>
Public Class AmiUserControl

    Private myowner As obdavio_device
    Private myside As Int16
    ''' <summary>
    ''' The byte after the code: function number in bits 3..0, "Relais schalten" in bit 7.
    ''' </summary>
    Private myfunktion As Int16

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows row nummer and binds the code field to laenge bytes at side/address of owner, and the
    ''' function list and the relay box to the byte after them.
    ''' </summary>
    Public Sub load_my_address(ByVal nummer As Int16, ByVal side As Int16, ByVal address As Int16, ByVal owner As obdavio_device, ByVal laenge As Int16)
        l_nr.Text = CStr(nummer) & "."
        tb_code.load_my_address(side, address, owner, laenge)
        ' The functions of a code, as the reader of the same family (dialog_tLeser_M) lists them.
        cb_funktion.Items.Clear()
        cb_funktion.Items.AddRange(New Object() {set_string(756, "Türöffner mit AS-Adresse"), set_string(757, "Steuerfunktion 1 mit eigener Seriennummer"),
            set_string(1103, "Freies Protokoll 1"), set_string(1104, "Freies Protokoll 2"), set_string(1105, "Freies Protokoll 3"), set_string(1106, "Freies Protokoll 4"),
            set_string(1107, "Steuerfunktion 71"), set_string(1108, "Steuerfunktion 72"), set_string(1109, "Steuerfunktion 73"), set_string(1110, "Steuerfunktion 74"),
            set_string(1111, "Steuerfunktion 75"), set_string(1112, "Steuerfunktion 76"), set_string(1113, "Steuerfunktion 77"), set_string(1114, "Steuerfunktion 78"),
            set_string(1115, "Steuerfunktion 79"), set_string(1116, "Steuerfunktion 80")})
        myowner = Nothing
        cb_funktion.SelectedIndex = Bin2Dec(owner.o_stoarage.get_bits(side, address + laenge, 3, 4))
        cb_relais.Checked = owner.o_stoarage.get_bit(side, address + laenge, 7)
        ' Set last, so showing the stored values writes nothing back.
        myowner = owner
        myside = side
        myfunktion = address + laenge
    End Sub

    Private Sub cb_funktion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_funktion.SelectedIndexChanged
        If myowner IsNot Nothing Then myowner.o_stoarage.set_bits(myside, myfunktion, 3, Dec2Bin(cb_funktion.SelectedIndex), 4)
    End Sub

    Private Sub cb_relais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_relais.CheckedChanged
        If myowner IsNot Nothing Then myowner.o_stoarage.set_bit(myside, myfunktion, 7, cb_relais.Checked)
    End Sub
End Class
