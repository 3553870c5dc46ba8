Partial Public Class dialog_vsw
    Inherits System.Windows.Forms.Form

    Public WithEvents cb_as1 As as_combobox

    Private Sub cb_typ_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TypeComboBox.SelectedIndexChanged
        ' Variant is always the list index plus one, so no selection (index -1) gives 0.
        myowner.[Variant] = CShort(TypeComboBox.SelectedIndex + 1)
        ' Storage is written only once loaded is set, so setting the selection while filling the
        ' dialog changes only the visible panels.
        If ((loaded) And (Not myowner.[Variant] = 0)) Then
            ' Indices 5 to 8 (variants 6 to 9) each store one bit: 1, 2, 4 or 8. For example,
            ' index 7 stores 4. A later index matches no case and leaves the stored value
            ' unchanged.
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


                ' Indices 0 to 4 (variants 1 to 5) all store 0.
                myowner.o_stoarage.set_byte(0, CStr(16), 0, True)

            End If
        End If
        anpassen()
    End Sub

    ''' <summary>
    ''' Variants 1 to 5 show both main panels plus Variant minus one extension panels, so variant 3
    ''' shows Slave1 and Slave2. Variant 0 shows only Vsw1Layout, and anything above 5 hides every
    ''' panel. A negative value matches no case and keeps the current visibility.
    ''' </summary>
    Private Sub anpassen()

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

End Class
