''' <summary>
''' Edits one bell-button entry in an eeprom image: a 4-bit function code at startbyte, a 20-bit
''' serial number or an 8-bit control value, and a second code and serial three bytes further on.
''' Load decodes those bits into the boxes, and anpassen shows only the inputs that the first
''' function uses. OK writes the fields back through set_bits, stores the label in the owner's
''' collection under its myname, and sets the owner's tastenlayout. Closing by either button clears
''' the owner's isclicked flag and form_main.tastendialog.
''' </summary>
Public Class dialog_belsavex_as_klingel

    ''' <summary>
    ''' The caller must assign speicher and startbyte before the form loads, because Load reads from
    ''' them at once.
    ''' </summary>
    Public speicher As eeprom
    ''' <summary>
    ''' The second slot starts at startbyte + 3, which fits a 4-bit code plus 20 serial bits, 24
    ''' bits in all.
    ''' </summary>
    Public startbyte As Short
    Dim myowner As dialog_belsavex_as.klingeltaste_belsavex_as
    ''' <summary>
    ''' The owner must be a klingeltaste_belsavex_as, or the assignment fails.
    ''' </summary>
    Public Sub New(ByVal owner As Control)
        InitializeComponent()
        myowner = owner
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        DialogResult = System.Windows.Forms.DialogResult.OK

        ' Index 0 is Türruf, 1 Licht and 2 Steuerfunktion, written as 0000, 0001 and 0010 into
        ' bits 7 to 4 of startbyte, the codes that Load decodes.
        Select Case cbox_funktion1.SelectedIndex
            Case 0
                Dim seriennr1 As Integer
                If Not Integer.TryParse(tb_seriennr1.Text, seriennr1) Then
                    ' Store 0 for an empty or non-numeric box so CInt does not fail. The 0 also
                    ' shows up in the field.
                    tb_seriennr1.Text = 0
                End If
                speicher.set_bits(0, startbyte, 7, "0000", 4)
                ' The serial number fills the 20 bits from bit 3 of startbyte onward, so it ranges
                ' from 0 to 1048575.
                speicher.set_bits(0, startbyte, 3, Dec2Bin(CInt(tb_seriennr1.Text)), 20)
                ' wenn funktion klingeln sind auch 2 Geräten programmierbar
                Select Case cbox_funktion2.SelectedIndex
                    Case 0
                        If Not Integer.TryParse(tb_seriennr2.Text, seriennr1) Then
                            tb_seriennr2.Text = 0
                        End If
                        speicher.set_bits(0, startbyte + 3, 7, "0000", 4)
                        speicher.set_bits(0, startbyte + 3, 3, Dec2Bin(CInt(tb_seriennr2.Text)), 20)
                    Case 1 ' keine Funktion
                        ' 1111 marks the second slot as unused, and Load shows any code other than
                        ' 0000 as keine Funktion.
                        speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
                End Select

            Case 1 ' Licht, name Byte auf "0001" für Lichtruf parametrieren
                speicher.set_bits(0, startbyte, 7, "0001", 4)
                speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
            Case 2
                speicher.set_bits(0, startbyte, 7, "0010", 4)
                ' Only an empty box becomes 0. The value fills all 8 bits of startbyte + 1, the
                ' byte that holds serial bits in Türruf mode.
                If Steuerfunktion1.Text = "" Then
                    Steuerfunktion1.Text = 0
                End If
                speicher.set_bits(0, startbyte + 1, 7, Dec2Bin(CLng(Steuerfunktion1.Text)), 8)
                speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
        End Select
        ' Removing before adding keeps the key myname from being added twice, and an empty
        ' Bezeichnung leaves no entry at all.
        If myowner.myklingeltastenbezeichnungen.Contains(myowner.myname) Then
            myowner.myklingeltastenbezeichnungen.Remove(myowner.myname)
        End If
        If tb_bezeichnung.Text <> "" Then
            myowner.myklingeltastenbezeichnungen.Add(tb_bezeichnung.Text, myowner.myname)
        End If
        ' Index 0, 1 and 2 become tastenlayout 1, 2 and 4, and Load applies the reverse mapping.
        Select Case cbox_layout.SelectedIndex
            Case 0
                myowner.tastenlayout = 1
            Case 1
                myowner.tastenlayout = 2
            Case 2
                myowner.tastenlayout = 4
        End Select
        myowner.addtooltip()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_belsavex_as_klingel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        cbox_funktion1.Items(0) = set_string(57, "Türruf")
        cbox_funktion1.Items(1) = set_string(196, "Licht")
        cbox_funktion1.Items(2) = set_string(52, "Steuerfunktion")
        cbox_funktion2.Items(0) = set_string(57, "Türruf")
        cbox_funktion2.Items(1) = set_string(213, "keine Funktion")
        cbox_layout.Items(0) = set_string(860, "4fach")
        cbox_layout.Items(1) = set_string(861, "2fach")
        cbox_layout.Items(2) = set_string(862, "1fach")
        Label1.Text = set_string(197, "Seriennummer 1:")
        Label2.Text = set_string(194, "Seriennummer 2:")
        Label3.Text = set_string(195, "Belegung 1:")
        Label4.Text = set_string(212, "Belegung 2:") ' Belegung 2
        Label5.Text = set_string(111, "Bezeichnung:")
        l_tastenlayout.Text = set_string(859, "Tasten Layout:")
        OK_Button.Text = set_string(7, "OK")

        ' Only 0001 and 0010 select Licht and Steuerfunktion, and any other code, 1111 included,
        ' shows as Türruf.
        Dim rldstring = speicher.get_bits(0, startbyte, 7, 4)
        If rldstring = "0001" Then
            cbox_funktion1.SelectedIndex = 1
        ElseIf rldstring = "0010" Then
            cbox_funktion1.SelectedIndex = 2
        Else
            cbox_funktion1.SelectedIndex = 0
        End If

        Dim rldstring2 = speicher.get_bits(0, startbyte + 3, 7, 4)
        If rldstring2 = "0000" Then
            cbox_funktion2.SelectedIndex = 0
        Else
            cbox_funktion2.SelectedIndex = 1
        End If
        ' All three fields are filled whatever the function, so the control value and serial 1
        ' read overlapping bits.
        Steuerfunktion1.Text = Bin2Dec(speicher.get_bits(0, startbyte + 1, 7, 8))
        tb_seriennr1.Text = Bin2Dec(speicher.get_bits(0, startbyte, 3, 20))
        tb_seriennr2.Text = Bin2Dec(speicher.get_bits(0, startbyte + 3, 3, 20))
        ' Setting SelectedIndex above has already run anpassen through the change handlers, and
        ' this call repeats it once the fields are filled.
        anpassen()

        If (myowner.myklingeltastenbezeichnungen.Contains(myowner.myname)) Then
            tb_bezeichnung.Text = myowner.myklingeltastenbezeichnungen.Item(myowner.myname)
        End If
        Dim mytyp = myowner.ToString
        ' Owners whose type name contains dialog_tkasi get no layout choice. With no layout
        ' selected, OK's layout Select matches no case and leaves tastenlayout as it was.
        If mytyp.Contains("dialog_tkasi") Then
            l_tastenlayout.Visible = False
            cbox_layout.Visible = False
        Else
            ' Tastenlayout laden
            Select Case myowner.tastenlayout
                Case 1
                    cbox_layout.SelectedIndex = 0
                Case 2
                    cbox_layout.SelectedIndex = 1
                Case 4
                    cbox_layout.SelectedIndex = 2
            End Select

            ' wenn die taste nur 2 oder 4fach sein kann, die 1fach geht immer, daher muss es immer anposdition 2 raus
            ' die anderen dann, bottom up bis minimum position
            If myowner.can_be_1fach() = False Then
                ' Index 2 goes first so that index 1 still names the same item, and if both are
                ' removed only the first item remains.
                cbox_layout.Items.RemoveAt(2)
            End If
            If myowner.can_be_2fach() = False Then
                cbox_layout.Items.RemoveAt(1)
            End If
        End If

    End Sub

    Private Sub cbox_funktion1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion1.SelectedIndexChanged
        anpassen()
    End Sub

    ''' <summary>
    ''' Shows or hides inputs for the first function. Türruf shows serial 1, and serial 2 only while
    ''' slot 2 is Türruf. Licht hides all of them. Steuerfunktion reuses Label1 for the control
    ''' value, and nothing is written to speicher here.
    ''' </summary>
    Private Sub anpassen()
        Select Case cbox_funktion1.SelectedIndex
            Case 0
                Label1.Text = set_string(197, "Seriennummer 1:")
                Label2.Text = set_string(194, "Seriennummer 2:")
                Label1.Visible = True
                tb_seriennr1.Visible = True
                tb_seriennr2.Visible = True
                Steuerfunktion1.Visible = False
                cbox_funktion2.Visible = True
                Select Case cbox_funktion2.SelectedIndex
                    Case 0
                        tb_seriennr2.Visible = True
                        Label2.Visible = True
                    Case 1
                        tb_seriennr2.Visible = False
                        Label2.Visible = False
                End Select
                Label4.Visible = True

            Case 1
                Label1.Visible = False
                Label2.Visible = False
                Label4.Visible = False
                tb_seriennr1.Visible = False
                tb_seriennr2.Visible = False
                Steuerfunktion1.Visible = False
                cbox_funktion2.Visible = False
            Case 2 ' Funktion steuern
                Label1.Text = set_string(385, "Steuerfunktion:")
                Label1.Visible = True
                Label2.Visible = False
                Label4.Visible = False
                Steuerfunktion1.Visible = True
                tb_seriennr1.Visible = False
                tb_seriennr2.Visible = False
                cbox_funktion2.Visible = False
        End Select
    End Sub

    Private Sub dialog_belsavex_as_klingel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs after both OK and Cancel, so the owner is reset and redrawn either way.
        myowner.isclicked = False
        myowner.Refresh()
        My.Forms.form_main.tastendialog = False
    End Sub

    Private Sub cbox_funktion2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion2.SelectedIndexChanged
        anpassen()
    End Sub
End Class
