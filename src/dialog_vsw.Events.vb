' Event handlers of this partial form that tie its controls to the owner object myowner. The type
' combo box sets myowner.Variant, writes a value to storage address 16 and calls anpassen, which
' shows or hides the layout panels and slave groups to match. On load, the name, remark and
' version fields are filled. Each combo box in the six panels is then set from bits of the storage
' byte at its Tag and wired to kamera_SelectedIndexChanged, which writes later changes back to the
' same bits. The name and remark boxes copy their text back to myowner.
Partial Public Class dialog_vsw
    Inherits System.Windows.Forms.Form

    Public WithEvents cb_as1 As as_combobox

    Private Sub TypeComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TypeComboBox.SelectedIndexChanged
        ' Variant is one above the list index, so index 0 gives 1, and no selection (-1) gives 0,
        ' which skips the storage write below.
        myowner.[Variant] = CShort(TypeComboBox.SelectedIndex + 1)
        ' loaded is False while the form loads, so the index set during Load only updates Variant
        ' and the layout and writes nothing to storage.
        If ((loaded) And (Not myowner.[Variant] = 0)) Then
            ' Index 5 to 8 (Variant 6 to 9) writes 1, 2, 4 or 8 to address 16, so index 7 writes
            ' 4; every lower index writes 0.
            If (TypeComboBox.SelectedIndex > 4) Then
                Select Case TypeComboBox.SelectedIndex - 4
                    Case 1
                        myowner.o_stoarage.set_byte(0, CStr(16), 1, True)
                    Case 2
                        myowner.o_stoarage.set_byte(0, CStr(16), 2, True)
                    Case 3
                        myowner.o_stoarage.set_byte(0, CStr(16), 4, True)
                    Case 4
                        myowner.o_stoarage.set_byte(0, CStr(16), 8, True)
                End Select
            Else


                myowner.o_stoarage.set_byte(0, CStr(16), 0, True)

            End If
        End If
        anpassen()
    End Sub

    Private Sub anpassen()

        ' Variant 0 shows only Vsw1Layout, and each step from 1 to 5 adds one more panel, so 3
        ' shows Vsw1, Vsw2, Slave1 and Slave2. Above 5 hides them all, and values below 0 change
        ' nothing.
        Select Case myowner.[Variant]


            Case 0
                Vsw1Layout.Visible = True
                Vsw2Layout.Visible = False
                Slave1.Visible = False
                Slave2.Visible = False
                Slave3.Visible = False
                Slave4.Visible = False

            Case 1
                Vsw1Layout.Visible = True
                Vsw2Layout.Visible = True
                Slave1.Visible = False
                Slave2.Visible = False
                Slave3.Visible = False
                Slave4.Visible = False

            Case 2
                Vsw1Layout.Visible = True
                Vsw2Layout.Visible = True
                Slave1.Visible = True
                Slave2.Visible = False
                Slave3.Visible = False
                Slave4.Visible = False


            Case 3
                Vsw1Layout.Visible = True
                Vsw2Layout.Visible = True
                Slave1.Visible = True
                Slave2.Visible = True
                Slave3.Visible = False
                Slave4.Visible = False

            Case 4

                Vsw1Layout.Visible = True
                Vsw2Layout.Visible = True
                Slave1.Visible = True
                Slave2.Visible = True
                Slave3.Visible = True
                Slave4.Visible = False

            Case 5

                Vsw1Layout.Visible = True
                Vsw2Layout.Visible = True
                Slave1.Visible = True
                Slave2.Visible = True
                Slave3.Visible = True
                Slave4.Visible = True

            Case Is > 5

                Vsw1Layout.Visible = False
                Vsw2Layout.Visible = False
                Slave1.Visible = False
                Slave2.Visible = False
                Slave3.Visible = False
                Slave4.Visible = False


        End Select

    End Sub

    Private Sub dialog_vsw_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the owner's visibility flag so the owner knows this dialog is no longer open.
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' One EEPROM byte per camera (address = Tag): bits 7..6 hold the input use (cb_belegung),
    ''' bits 5..0 the AS address (as_combobox). loaded stays False while the boxes are filled.
    ''' </summary>
    Private Sub dialog_vsw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label39.Text = set_string(111, "Bezeichnung:")
        Label38.Text = set_string(110, "Bemerkung:")
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
        ' Setting the index here raises TypeComboBox_SelectedIndexChanged while loaded is still
        ' False.
        TypeComboBox.SelectedIndex = myowner.[Variant] - 1
        contcoll = New List(Of Control)
        ' Only ComboBoxes that are direct children of these six containers are collected.
        For Each p As Control In New Control() {Vsw1Layout, Vsw2Layout, Slave1, Slave2, Slave3, Slave4}
            contcoll.AddRange(p.Controls.OfType(Of ComboBox)())
        Next
        For Each c As ComboBox In contcoll
            ' The 0 to 63 items must exist before SelectedIndex is set from the 6-bit field.
            If TypeOf c Is as_combobox Then CType(c, as_combobox).InitializeItems(0, 63)
            c.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, c.Tag, If(TypeOf c Is as_combobox, 5, 7), If(TypeOf c Is as_combobox, 6, 2)))
            ' The handler is attached only after the index has been set from storage, so loading
            ' does not write the value back.
            AddHandler c.SelectedIndexChanged, AddressOf kamera_SelectedIndexChanged
        Next
        loaded = True
        anpassen()
    End Sub

    Private Sub kamera_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is as_combobox Then
            ' Writes to the same bit fields Load reads: 6 bits from bit 5 for an as_combobox, 2
            ' bits from bit 7 for the others.
            myowner.o_stoarage.set_bits(0, sender.Tag, 5, Dec2Bin(sender.SelectedIndex), 6)
        Else
            myowner.o_stoarage.set_bits(0, sender.Tag, 7, Dec2Bin(sender.SelectedIndex), 2)
        End If
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        ' The tree is refreshed only when the name box loses focus, not on every keystroke as the
        ' remark box does.
        form_main.UpdateTree(False)
    End Sub

End Class
