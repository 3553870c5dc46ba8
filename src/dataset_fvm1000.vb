''' <summary>
''' Edits one stored entry: shows and saves the owner's label at its index, and points two child
''' controls at the entry's storage address and four bytes past it.
''' </summary>
Public Class dataset_fvm1000
    Private myowner As FvmDevice
    Private index As Short
    Private mybyte As Short
    Private myside As Short

    Public Sub New(ByVal thisindex As Short, ByVal thisowner As FvmDevice)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        myowner = thisowner
        index = thisindex
        ' A 64-byte start plus 16 bytes per entry, split into a 256-byte side and an offset; index
        ' 20 gives 384, so side 1, byte 128.
        myside = (64 + (index * 16)) \ 256
        mybyte = (64 + (index * 16)) - (myside * 256)
    End Sub

    Private Sub bezeichnung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bezeichnung.TextChanged
        myowner.snbezeichnung(index) = bezeichnung.Text
    End Sub

    Private Sub dataset_fvm1000_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bezeichnung.Text = myowner.snbezeichnung(index)
        sn1.load_my_address(myside, mybyte, myowner.o_stoarage)
        ' Same side, four bytes further on.
        sn2.load_my_address(myside, mybyte + 4, myowner.o_stoarage)
    End Sub
End Class
