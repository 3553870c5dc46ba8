''' <summary>
''' Lets the user choose one of four functions and enter a serial number for the slot picked by
''' index, reading both values from the storage of myowner.myowner and writing them back there. The
''' caller sets myowner and index, then constructs the form with the button it edits. Load fills
''' ComboBox1 with combo_item entries and selects the stored value. Each selection change runs
''' anpassen, which calls the item's is_selected to show or hide the serial field. OK checks the
''' number, writes both values and updates the button's tooltip, and FormClosed refreshes the button
''' and owner whether the dialog ended with OK or Cancel.
''' </summary>
Public Class dialog_vm_taste

    Public myowner As dialog_vmx
    Public mybutton As dialog_vmx.vmtaste
    ''' <summary>
    ''' Chooses which item set Load builds and which storage positions OK writes. With any value
    ''' outside 1 to 3 the combo box stays empty and OK writes nothing. It must be set, like
    ''' myowner, before the form loads.
    ''' </summary>
    Public index As Int16 = 0

    ''' <summary>
    ''' One combo box entry: name is what the list shows through ToString, value is the
    ''' two-character string OK stores, and sn and pr decide what is_selected shows or enables.
    ''' </summary>
    Private Class combo_item
        Public name As String
        Private sn As Boolean
        Private pr As Boolean
        Public value As String
        Private owner As dialog_vm_taste

        Public Sub New(ByVal l_name As String, ByVal l_value As String, ByVal l_sn As Boolean, ByVal l_pr As Boolean, ByVal l_owner As dialog_vm_taste)
            MyClass.name = l_name
            MyClass.sn = l_sn
            MyClass.value = l_value
            MyClass.owner = l_owner
            MyClass.pr = l_pr
        End Sub

        Public Overrides Function ToString() As String
            Return MyClass.name
        End Function

        ''' <summary>
        ''' Shows or hides the serial box and its label according to sn. Only for index 1 does it
        ''' also enable or disable the owner's sn_parallel and L_parallel according to pr, and
        ''' "Internruf 3" is the only item built with pr False.
        ''' </summary>
        Public Sub is_selected()
            MyClass.owner.Seriennummer1.Visible = MyClass.sn
            MyClass.owner.Label1.Visible = MyClass.sn
            If MyClass.owner.index = 1 Then
                MyClass.owner.myowner.sn_parallel.Enabled = MyClass.pr
                MyClass.owner.myowner.L_parallel.Enabled = MyClass.pr
            End If
        End Sub
    End Class

    ''' <summary>
    ''' owner is assigned to a dialog_vmx.vmtaste field, so the caller must pass that type or the
    ''' conversion throws.
    ''' </summary>
    Public Sub New(ByVal owner As Control)
        InitializeComponent()
        MyClass.mybutton = owner
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Stays 0 when the box is empty or index is outside 1 to 3, and that 0 is what gets
        ' written.
        Dim serial As Integer = 0
        ' A non-numeric or out-of-range entry leaves the dialog open with focus on the box and
        ' nothing written.
        If MyClass.index >= 1 AndAlso MyClass.index <= 3 AndAlso MyClass.Seriennummer1.Text <> "" Then
            Try
                serial = CInt(MyClass.Seriennummer1.Text)
            Catch ex As InvalidCastException
                MyClass.Seriennummer1.Focus()
                Exit Sub
            Catch ex As OverflowException
                MyClass.Seriennummer1.Focus()
                Exit Sub
            End Try
        End If
        MyClass.DialogResult = System.Windows.Forms.DialogResult.OK
        ' This is Nothing only when no item was selected; index 1 to 3 then fails on .value, so
        ' those cases depend on Load having set SelectedIndex.
        Dim mysel_item As combo_item = CType(Me.ComboBox1.SelectedItem, combo_item)
        ' Each case writes to the same get_bits argument positions that Load reads for that index,
        ' so a saved value is what the dialog shows next time.
        Select Case MyClass.index
            Case 1
                MyClass.myowner.myowner.o_stoarage.set_bits(0, 13, 3, mysel_item.value, 2)
                MyClass.myowner.myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(serial), 20)
            Case 2
                MyClass.myowner.myowner.o_stoarage.set_bits(0, 14, 1, mysel_item.value, 2)
                MyClass.myowner.myowner.o_stoarage.set_bits(0, 3, 3, Dec2Bin(serial), 20)
            Case 3
                MyClass.myowner.myowner.o_stoarage.set_bits(0, 13, 1, mysel_item.value, 2)
                MyClass.myowner.myowner.o_stoarage.set_bits(0, 6, 3, Dec2Bin(serial), 20)
                ' Only index 3 refreshes the owner here; FormClosed refreshes it again for every
                ' index.
                MyClass.myowner.anpassen()
        End Select
        ' Runs for every index, including ones where nothing was written.
        MyClass.mybutton.addtooltip()
        MyClass.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        MyClass.DialogResult = System.Windows.Forms.DialogResult.Cancel
        MyClass.Close()
    End Sub

    Private Sub dialog_vm_taste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyClass.Cancel_Button.Text = Module_MultiLanguage.set_string(8, "Abbrechen")
        MyClass.Label1.Text = Module_MultiLanguage.set_string(130, "Seriennummer: ")
        MyClass.OK_Button.Text = Module_MultiLanguage.set_string(7, "OK")


        Dim temp_item As combo_item
        Select Case MyClass.index
            Case 1
                temp_item = New combo_item(Module_MultiLanguage.set_string(213, "keine Funktion"), "00", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(407, "Internruf 3"), "01", True, False, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(398, "Steuerfunktion 10"), "10", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(213, "keine Funktion"), "11", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                ' The stored value picks the list position, so the items must stay in the order of
                ' their values 00, 01, 10, 11; a stored "10" selects the third item.
                MyClass.ComboBox1.SelectedIndex = CInt(Bin2Dec(MyClass.myowner.myowner.o_stoarage.get_bits(0, 13, 3, 2)))
                MyClass.Seriennummer1.Text = CStr(Bin2Dec(MyClass.myowner.myowner.o_stoarage.get_bits(0, 9, 3, 20)))
                ' Setting SelectedIndex already raises SelectedIndexChanged and runs anpassen;
                ' this call repeats it after the serial text is filled.
                MyClass.anpassen()
            Case 2
                temp_item = New combo_item(Module_MultiLanguage.set_string(134, "Steuerfunktion 8"), "00", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(135, "Türmatik"), "01", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(136, "Rufumleitung"), "10", True, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(329, "Internruf 1"), "11", True, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                MyClass.ComboBox1.SelectedIndex = CInt(Bin2Dec(MyClass.myowner.myowner.o_stoarage.get_bits(0, 14, 1, 2)))
                MyClass.Seriennummer1.Text = CStr(Bin2Dec(MyClass.myowner.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                MyClass.anpassen()
            Case 3
                temp_item = New combo_item(Module_MultiLanguage.set_string(196, "Licht"), "00", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(397, "Steuerfunktion 9"), "01", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(409, "Internruf 2"), "10", True, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                temp_item = New combo_item(Module_MultiLanguage.set_string(213, "keine Funktion"), "11", False, True, Me)
                MyClass.ComboBox1.Items.Add(temp_item)

                MyClass.ComboBox1.SelectedIndex = CInt(Bin2Dec(MyClass.myowner.myowner.o_stoarage.get_bits(0, 13, 1, 2)))
                MyClass.Seriennummer1.Text = CStr(Bin2Dec(MyClass.myowner.myowner.o_stoarage.get_bits(0, 6, 3, 20)))
                MyClass.anpassen()
        End Select
    End Sub

    Private Sub anpassen()
        ' SelectedItem must not be Nothing here, since ToString is called on it before the check.
        If MyClass.ComboBox1.SelectedItem.ToString <> "" Then
            Dim m_item As combo_item = CType(MyClass.ComboBox1.SelectedItem, combo_item)
            ' Prints the item's name, as WriteLine uses its ToString.
            System.Console.WriteLine(MyClass.ComboBox1.SelectedItem)
            m_item.is_selected()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        MyClass.anpassen()
    End Sub

    ''' <summary>
    ''' Runs after both OK and Cancel, and clears form_main.tastendialog.
    ''' </summary>
    Private Sub dialog_vm_taste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MyClass.mybutton.Refresh()
        MyClass.myowner.anpassen()
        form_main.tastendialog = False
    End Sub
End Class
