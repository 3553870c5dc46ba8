''' <summary>
''' One numbered preset row: init ties it to the owner's storage by mapping the preset to an enable
''' bit and a control-function address. The checkbox writes that bit and enables the control
''' function. The settings dialog opens only while the serial bus is open.
''' </summary>
Public Class US_preselect
    Private index As Integer = 0
    Private cb_byte As Int16
    Private cb_index As Int16
    Dim myowner As fbi4500

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        myowner.o_stoarage.set_bit(0, cb_byte, cb_index, CheckBox1.Checked)
        Me.Steuerfunktion1.Enabled = CheckBox1.Checked

    End Sub

    Public Sub init(ByVal l_index As Int16, ByVal l_myowner As fbi4500)
        index = l_index
        myowner = l_myowner
        ' Control-function addresses start at 16, so preset 1 uses 16 and preset 3 uses 18.
        Me.Steuerfunktion1.load_my_address(0, 16 + index - 1, myowner.o_stoarage)
        ' Enable bits are packed eight per byte from byte 8, so preset 10 maps to byte 9, bit 1.
        cb_byte = ((index - 1) \ 8) + 8
        cb_index = (index - 1) Mod 8
        CheckBox1.Text = "Preset " & index
        ' This can raise CheckedChanged, which needs myowner and the bit position already set
        ' above.
        Me.CheckBox1.Checked = myowner.o_stoarage.get_bit(0, cb_byte, cb_index)
    End Sub

    Private Sub b_einstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_einstellen.Click
        If form_main.SP_Bus.IsOpen Then
            dialog_preset.index = index
            dialog_preset.myowner = myowner
            If dialog_preset.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' If the box was unchecked, this raises CheckedChanged, which sets the enable bit.
                CheckBox1.Checked = True


            End If
        Else
            MessageBox.Show(set_string(1326, "Diese Funktion ist nur im Online-Modus möglich"))
        End If

    End Sub

    Private Sub US_preselect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        b_einstellen.Text = set_string(1336, "einstellen")

    End Sub

End Class
