''' <summary>
''' Edits one eeprom record: a text field at base offset mybyte and a Steuerfunktion1 value, capped
''' at 199, at mybyte + 35. CheckBox1 represents the stored pattern 0 at +35, 1 at +39 and 1 at +43.
''' init ticks the box and disables Steuerfunktion1 when that pattern is present. Toggling the box
''' writes that pattern or clears it.
''' </summary>
Public Class TKISV_Steuerung_data_field

    Public mybyte As Integer
    Public myeeprom As eeprom

    Public Sub set_einzeilig()
        TkisV_data_field1.set_einzeilig()
    End Sub
    Public Sub reset_einzeilig()
        TkisV_data_field1.reset_einzeilig()
    End Sub

    Public Sub init(ByVal thiseeprom As eeprom, ByVal thisbyte As Integer)
        myeeprom = thiseeprom
        mybyte = thisbyte
        TkisV_data_field1.myeeprom = thiseeprom
        TkisV_data_field1.mybyte = thisbyte
        TkisV_data_field1.load_text()
        Steuerfunktion1.max = 199
        ' If the box was clear, ticking it here fires CheckedChanged, which rewrites the same
        ' three bytes, so myeeprom and mybyte must already be set.
        If thiseeprom.get_byte(0, mybyte + 35) = 0 And thiseeprom.get_byte(0, mybyte + 39) = 1 And thiseeprom.get_byte(0, mybyte + 43) = 1 Then
            CheckBox1.Checked = True
            Steuerfunktion1.Enabled = False
        Else
            Steuerfunktion1.load_my_address(0, mybyte + 35, thiseeprom)
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            myeeprom.set_byte(0, mybyte + 35, 0, True)
            myeeprom.set_byte(0, mybyte + 39, 1, True)
            myeeprom.set_byte(0, mybyte + 43, 1, True)
            Steuerfunktion1.Text = 0
            Steuerfunktion1.Enabled = False
        Else

            Steuerfunktion1.load_my_address(0, mybyte + 35, myeeprom)
            myeeprom.set_byte(0, mybyte + 39, 0, True)
            myeeprom.set_byte(0, mybyte + 43, 0, True)

            Steuerfunktion1.Enabled = True
        End If

    End Sub
End Class
