' Edits the function of one button of a dialog_e60 configuration directly in the owner device's
' storage. On load, the stored choice is read into ComboBox1. For typ 2 it is a plain index in
' byte 14; otherwise a flag bit at 13,2 marks Lichtschalten and a two-bit value at 13,5 holds the
' index minus one. OK writes the same layout back, and anpassen shows the serial field only for
' entries 3 and 4 outside typ 2.
Imports System.Windows.Forms
Public Class dialog_e60_taste
    Public myowner As dialog_e60 'Referenz auf Konfigurationsdialog der SV
    Dim mybutton As dialog_e60.e60taste 'Referenz auf markierten Button

    ''' <summary>
    ''' The owner control is stored as the button, so it must be a dialog_e60.e60taste, and myowner
    ''' has to be set before the form loads.
    ''' </summary>
    Public Sub New(ByVal owner As Control)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mybutton = owner

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

        If myowner.myowner.typ = 2 Then
            ' For typ 2 only the raw index is stored and no serial number is written.
            myowner.myowner.o_stoarage.set_byte(0, 14, CByte(ComboBox1.SelectedIndex), True)
        ElseIf ComboBox1.SelectedIndex = 0 Then
            myowner.myowner.o_stoarage.set_bit(0, 13, 2, True)
        Else
            myowner.myowner.o_stoarage.set_bit(0, 13, 2, False)
            myowner.myowner.o_stoarage.set_bits(0, 13, 5, Dec2Bin(ComboBox1.SelectedIndex - 1), 2)

            ' Written for every choice except Lichtschalten, even while the field is hidden. An
            ' empty field is stored as 0.
            myowner.myowner.o_stoarage.set_bits(0, 3, 3, Dec2Bin(If(Seriennummer1.Text = "", 0, CInt(Seriennummer1.Text))), 20)

        End If

        mybutton.addtooltip()

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_e60_taste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Cancel_Button.Text = set_string(8, "Abbrechen")
        Label1.Text = set_string(130, "Seriennummer: ")
        Label2.Text = set_string(161, "Funktion:")
        OK_Button.Text = set_string(7, "OK")


        ComboBox1.Items.Add(set_string(880, "Lichtschalten"))
        ComboBox1.Items.Add(set_string(52, "Steuerfunktion"))

        ComboBox1.Items.Add(set_string(980, "Türöffnerautomatik"))



        ComboBox1.Items.Add(set_string(136, "Rufumleitung"))
        ComboBox1.Items.Add(set_string(56, "Internruf"))


        If myowner.myowner.typ = 2 Then
            ComboBox1.SelectedIndex = Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, 14, 2, 3))
        Else


            If myowner.myowner.o_stoarage.get_bit(0, 13, 2) Then
                ComboBox1.SelectedIndex = 0 'Lichtschalten
            Else
                ' A stored value of 1 maps back to index 2, Türöffnerautomatik, undoing the minus
                ' one applied in OK.
                ComboBox1.SelectedIndex = Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, 13, 5, 2)) + 1

            End If


            Seriennummer1.Text = CStr(Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, 3, 3, 20)))

        End If

        anpassen()

    End Sub

    Private Sub anpassen()

        Seriennummer1.Visible = False
        Label1.Visible = False


        If myowner.myowner.typ = 2 Then Exit Sub
        Select Case ComboBox1.SelectedIndex
            Case 3, 4
                Seriennummer1.Visible = True
                Label1.Visible = True
            Case Else

        End Select

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        anpassen()
    End Sub


    ''' <summary>
    ''' Runs after both OK and Cancel, since each of them closes the form.
    ''' </summary>
    Private Sub dialog_e60_taste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        mybutton.isclicked = False
        myowner.Refresh()
        form_main.tastendialog = False
    End Sub


End Class
