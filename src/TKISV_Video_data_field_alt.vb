''' <summary>
''' Same logic as TKISV_Video_data_field: after Bind receives an eeprom and base offset, the inner
''' data field loads its text. Two combo boxes then mirror the bytes at base+35 and base+39, writing
''' each selection change back at once.
''' </summary>
Public Class TKISV_Video_data_field_alt

    Public myeeprom As eeprom
    Public mybyte As Integer

    Public Sub set_einzeilig()
        Me.TkisV_data_field1.set_einzeilig()
    End Sub

    Public Sub reset_einzeilig()
        Me.TkisV_data_field1.reset_einzeilig()
    End Sub

    Public Sub Bind(ByVal thiseeprom As eeprom, ByVal thisbyte As Integer)
        myeeprom = thiseeprom
        mybyte = thisbyte
        Me.TkisV_data_field1.myeeprom = thiseeprom
        Me.TkisV_data_field1.mybyte = thisbyte
        Me.TkisV_data_field1.load_text()

        Me.As_combobox1.InitializeItems(0, 63, "", -1, False)
        As_combobox1.SelectedIndex = Math.Min(myeeprom.get_byte(0, mybyte + 35), 63)

        ' A stored byte above 5 is shown as index 5, e.g. 9 becomes 5.
        Me.ComboBox1.SelectedIndex = Math.Min(myeeprom.get_byte(0, mybyte + 39), 5)
    End Sub

    Private Sub As_combobox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles As_combobox1.SelectedIndexChanged
        myeeprom.set_byte(0, mybyte + 35, As_combobox1.SelectedIndex, True)
        ' With base 40, the combo's byte (address 75) is copied to byte 16 of o_stoarage as well.
        If mybyte = 40 Then
            myeeprom.o_owner.o_stoarage.set_byte(0, 16, As_combobox1.SelectedIndex, True)
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        myeeprom.set_byte(0, mybyte + 39, ComboBox1.SelectedIndex, True)
    End Sub
End Class
