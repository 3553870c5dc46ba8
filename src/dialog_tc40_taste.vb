''' <summary>
''' Edits one key of the owning dialog_tc40's device, chosen by index 4 or 3. Load fills ComboBox1
''' with four functions for index 4 or two for index 3, then reads the current choice and a 20-bit
''' serial field from storage. anpassen shows the serial box only for the "Internruf" or
''' "Rufumleitung" text. OK writes both fields back, with an empty serial stored as 0 and
''' non-numeric text making CInt throw, then updates the key's tooltip. Any other index leaves the
''' list empty and writes nothing. Closing refreshes the owner and clears form_main.tastendialog.
''' </summary>
Public Class dialog_tc40_taste
    Public myowner As dialog_tc40
    Private mybutton As dialog_tc40.tc40taste
    Private index As Integer

    Sub New(ByVal owner As Control, ByVal l_index As Integer)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        mybutton = owner
        index = l_index

    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK 'sets the result value for the current form
        'und aktion ausführen
        Select Case index
            Case 4
                myowner.myowner.o_stoarage.set_bits(0, &HD, 5, Dec2Bin(ComboBox1.SelectedIndex), 2)
                myowner.myowner.o_stoarage.set_bits(0, &H3, 3, Dec2Bin(If(Seriennummer1.Text = "", 0, CInt(Seriennummer1.Text))), 20)
            Case 3
                myowner.myowner.o_stoarage.set_bits(0, &HD, 2, Dec2Bin(ComboBox1.SelectedIndex), 1)
                myowner.myowner.o_stoarage.set_bits(0, &H6, 3, Dec2Bin(If(Seriennummer1.Text = "", 0, CInt(Seriennummer1.Text))), 20)

        End Select
        mybutton.addtooltip()
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel 'sets the result value for the current form
        Close()
    End Sub


    Private Sub dialog_tc40_taste_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Cancel_Button.Text = set_string(8, "Abbrechen")
        Label1.Text = set_string(130, "Seriennummer: ")
        OK_Button.Text = set_string(7, "OK")

        Select Case index
            Case 4
                ' dip sw1
                ComboBox1.Items.Add(set_string(134, "Steuerfunktion 8"))
                ComboBox1.Items.Add(set_string(135, "Türmatik"))
                ComboBox1.Items.Add(set_string(136, "Rufumleitung"))
                ComboBox1.Items.Add(set_string(56, "Internruf"))
                ComboBox1.SelectedIndex = Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, &HD, 5, 2))
                Seriennummer1.Text = CStr(Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, &H3, 3, 20)))
                anpassen()

            Case 3
                ' dip sw1
                ComboBox1.Items.Add(set_string(397, "Steuerfunktion 9"))
                ComboBox1.Items.Add(set_string(56, "Internruf"))
                ComboBox1.SelectedIndex = Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, &HD, 2, 1))
                Seriennummer1.Text = CStr(Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, &H6, 3, 20)))
                anpassen()


        End Select
    End Sub

    Private Sub anpassen()
        If ComboBox1.SelectedItem = set_string(56, "Internruf") _
            Or (ComboBox1.SelectedItem) = set_string(136, "Rufumleitung") Then
            Label1.Visible = True
            Seriennummer1.Visible = True
        Else
            Label1.Visible = False
            Seriennummer1.Visible = False
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        anpassen()
    End Sub


    Private Sub dialog_tc40_taste_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.Refresh()
        My.Forms.form_main.tastendialog = False
    End Sub
End Class
