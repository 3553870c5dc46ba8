''' <summary>
''' Edits one left key of a dialog_tc20x. The form's Text is compared with localized captions to
''' pick the key. Load fills the function list and reads the function and serial from the owner
''' device's storage, and OK writes them back. anpassen shows the serial field only for Internruf or
''' Rufumleitung. myowner must be set before the form loads, since Load reaches storage through
''' myowner.myowner; closing refreshes that owner and clears form_main.tastendialog.
''' </summary>
Public Class dialog_tc_taste
    Public myowner As dialog_tc20x
    Private mybutton As dialog_tc20x.tctaste
    ''' <summary>
    ''' owner is converted to dialog_tc20x.tctaste on assignment, so passing any other kind of
    ''' control makes the constructor throw.
    ''' </summary>
    Sub New(ByVal owner As Control)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        mybutton = owner
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Select Case Me.Text
            Case set_string(323, "1. Taste links") 'Tastenkonfiguration Item 1 - in der Liste - also die erste Taste
                ' Key 1 keeps its function index in a field of width 2, which is enough for its
                ' four choices (0 to 3).
                Me.myowner.myowner.o_stoarage.set_bits(0, 13, 5, Dec2Bin(ComboBox1.SelectedIndex), 2)
                ' The serial is written for every function, even while its field is hidden. An empty
                ' field is stored as 0.
                Me.myowner.myowner.o_stoarage.set_bits(0, 3, 3, Dec2Bin(If(Seriennummer1.Text = "", 0, CType(Seriennummer1.Text, Integer))), 20)
                ' A second field of width 2 at 13, 7 flags the chosen function: Türmatik (1)
                ' writes "01", Rufumleitung (2) writes "10", and Steuerfunktion 8 (0) and
                ' Internruf (3) write "00".
                Select Case ComboBox1.SelectedIndex
                    Case 1
                        Me.myowner.myowner.o_stoarage.set_bits(0, 13, 7, "01", 2)
                    Case 2
                        Me.myowner.myowner.o_stoarage.set_bits(0, 13, 7, "10", 2)
                    Case Else
                        Me.myowner.myowner.o_stoarage.set_bits(0, 13, 7, "00", 2)
                End Select
            Case set_string(395, "2. Taste links") 'also die zweite Taste
                ' Keys 2 and 3 have only two choices each, so their index fits a width of 1, at
                ' 13, 2 and 13, 3 beside key 1's fields. Their serials follow key 1's at 6 and 9.
                Me.myowner.myowner.o_stoarage.set_bits(0, 13, 2, Dec2Bin(ComboBox1.SelectedIndex), 1)
                Me.myowner.myowner.o_stoarage.set_bits(0, 6, 3, Dec2Bin(If(Seriennummer1.Text = "", 0, CType(Seriennummer1.Text, Integer))), 20)
            Case set_string(396, "3. Taste links") 'also die dritte Taste
                Me.myowner.myowner.o_stoarage.set_bits(0, 13, 3, Dec2Bin(ComboBox1.SelectedIndex), 1)
                Me.myowner.myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(If(Seriennummer1.Text = "", 0, CType(Seriennummer1.Text, Integer))), 20)
                ' Only the third key asks the owner dialog to run its anpassen after writing.
                Me.myowner.anpassen()
        End Select
        ' Runs for any caption, including one that matches no key, in which case nothing was
        ' written.
        Me.mybutton.addtooltip()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel writes nothing to storage, but FormClosed still runs.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_tc_taste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        Label1.Text = set_string(130, "Seriennummer: ")
        OK_Button.Text = set_string(7, "OK")
        ' If Text matches no caption, the list stays empty and no stored values are shown.
        Select Case Me.Text
            Case set_string(323, "1. Taste links") 'Tastenkonfiguration Item 1 - in der Liste - also die erste Taste
                Me.ComboBox1.Items.Add(set_string(134, "Steuerfunktion 8"))
                Me.ComboBox1.Items.Add(set_string(135, "Türmatik"))
                Me.ComboBox1.Items.Add(set_string(136, "Rufumleitung"))
                Me.ComboBox1.Items.Add(set_string(56, "Internruf"))

                ' Setting SelectedIndex here also raises SelectedIndexChanged, which calls
                ' anpassen before the serial text is filled in.
                Me.ComboBox1.SelectedIndex = Bin2Dec(Me.myowner.myowner.o_stoarage.get_bits(0, 13, 5, 2))
                Me.Seriennummer1.Text = CType(Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, 3, 3, 20)), String)
                anpassen()
            Case set_string(395, "2. Taste links") 'also die zweite Taste
                Me.ComboBox1.Items.Add(set_string(397, "Steuerfunktion 9"))
                Me.ComboBox1.Items.Add(set_string(56, "Internruf"))
                Me.ComboBox1.SelectedIndex = Bin2Dec(Me.myowner.myowner.o_stoarage.get_bits(0, 13, 2, 1))
                Me.Seriennummer1.Text = CType(Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, 6, 3, 20)), String)
                anpassen()
            Case set_string(396, "3. Taste links") 'also die dritte Taste
                Me.ComboBox1.Items.Add(set_string(398, "Steuerfunktion 10"))
                Me.ComboBox1.Items.Add(set_string(56, "Internruf"))
                Me.ComboBox1.SelectedIndex = Bin2Dec(Me.myowner.myowner.o_stoarage.get_bits(0, 13, 3, 1))
                Me.Seriennummer1.Text = CType(Bin2Dec(myowner.myowner.o_stoarage.get_bits(0, 9, 3, 20)), String)
                anpassen()

        End Select
    End Sub
    Private Sub anpassen()
        ' Items are compared by their localized captions, so this must use the same set_string
        ' numbers as Load. Or evaluates both comparisons every time.
        If Me.ComboBox1.SelectedItem = set_string(56, "Internruf") _
        Or Me.ComboBox1.SelectedItem = set_string(136, "Rufumleitung") Then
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

    Private Sub dialog_tc_taste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs after both OK and Cancel, so the owner is redrawn and form_main.tastendialog is
        ' reset either way.
        Me.myowner.Refresh()
        form_main.tastendialog = False
    End Sub
End Class
