''' <summary>
''' Edits one button entry stored in the eeprom at startbyte, made of two slots that each hold a
''' function code and a value. Load decodes the bits into the controls, and anpassen shows only the
''' fields that fit the chosen functions, running again on each selection change. OK encodes the
''' choices back into the same bits and updates the owner's label collection and tooltip. Closing
''' the form by any route resets the owner's state.
''' </summary>
Public Class dialog_ami_klingeltaste

    ''' <summary>
    ''' Callers must set speicher and startbyte before the form loads; the entry uses two 3-byte
    ''' slots, at startbyte and at startbyte + 3.
    ''' </summary>
    Public speicher As eeprom
    Public startbyte As Short

    Private myowner As dialog_ami1090x.klingeltaste

    Sub New(ByVal owner As Control)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.myowner = owner
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Select Case cbox_funktion1.SelectedIndex
            Case 0 'türruf
                ' An empty number is stored as 0 so that CInt does not fail on an empty string.
                If tb_seriennr1.Text = "" Then
                    tb_seriennr1.Text = 0
                End If
                ' Each slot starts with a 4-bit code from bit 7 of its first byte (0000 door call,
                ' 0001 light, 0010 control function, 1111 none). For a door call, a 20-bit serial
                ' number follows from bit 3, and together they fill three bytes.
                speicher.set_bits(0, startbyte, 7, "0000", 4)
                speicher.set_bits(0, startbyte, 3, Dec2Bin(CInt(tb_seriennr1.Text)), 20)
                Select Case cbox_funktion2.SelectedIndex
                    Case 0
                        If tb_seriennr2.Text = "" Then
                            tb_seriennr2.Text = 0
                        End If
                        speicher.set_bits(0, startbyte + 3, 7, "0000", 4)
                        speicher.set_bits(0, startbyte + 3, 3, Dec2Bin(CInt(tb_seriennr2.Text)), 20)
                    Case 1 'keine Funktion
                        speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
                End Select
            ' Light and control function use only the first slot, so the second slot is forced to
            ' 1111.
            Case 1 'Licht
                speicher.set_bits(0, startbyte, 7, "0001", 4)
                speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
            Case 2 'Steuerfunktion
                speicher.set_bits(0, startbyte, 7, "0010", 4)
                If Steuerfunktion1.Text = "" Then
                    Steuerfunktion1.Text = 0
                End If
                ' The 8-bit control value fills all of startbyte + 1, the byte after the code.
                speicher.set_bits(0, startbyte + 1, 7, Dec2Bin(CLng(Steuerfunktion1.Text)), 8)
                speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
        End Select
        ' The collection allows one entry per key, so the old label is removed before the new one
        ' is added; an empty name leaves the button with no label.
        If myowner.myklingeltastenbezeichnungen.Contains(myowner.myname) Then
            myowner.myklingeltastenbezeichnungen.Remove(myowner.myname)
        End If
        If tb_bezeichnung.Text <> "" Then
            myowner.myklingeltastenbezeichnungen.Add(tb_bezeichnung.Text, myowner.myname)
        End If
        myowner.addtooltip()
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_ami_klingeltaste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        cbox_funktion1.Items.Item(0) = set_string(57, "Türruf")
        cbox_funktion1.Items.Item(1) = set_string(196, "Licht")
        cbox_funktion1.Items.Item(2) = set_string(52, "Steuerfunktion")
        cbox_funktion2.Items.Item(0) = set_string(57, "Türruf")
        cbox_funktion2.Items.Item(1) = set_string(213, "keine Funktion")
        Label1.Text = set_string(197, "Seriennummer 1:")
        Label2.Text = set_string(194, "Seriennummer 2:")
        Label3.Text = set_string(195, "Belegung 1:")
        Label4.Text = set_string(212, "Belegung 2:")
        Label6.Text = set_string(111, "Bezeichnung:")
        OK_Button.Text = set_string(7, "OK")

        ' Any code other than 0001 or 0010, including 1111, shows as door call; in the second
        ' slot, anything other than 0000 shows as no function.
        Select Case speicher.get_bits(0, startbyte, 7, 4)
            Case "0001"
                cbox_funktion1.SelectedIndex = 1
            Case "0010"
                cbox_funktion1.SelectedIndex = 2
            Case Else
                cbox_funktion1.SelectedIndex = 0
        End Select
        Select Case speicher.get_bits(0, startbyte + 3, 7, 4)
            Case "0000"
                cbox_funktion2.SelectedIndex = 0
            Case Else
                cbox_funktion2.SelectedIndex = 1
        End Select
        ' All three numbers are decoded whatever the codes say, so fields that anpassen hides
        ' still get values from overlapping bits.
        Steuerfunktion1.Text = CStr(Bin2Dec(speicher.get_bits(0, startbyte + 1, 7, 8)))
        tb_seriennr1.Text = CStr(Bin2Dec(speicher.get_bits(0, startbyte, 3, 20)))
        tb_seriennr2.Text = CStr(Bin2Dec(speicher.get_bits(0, startbyte + 3, 3, 20)))

        ' Setting SelectedIndex above already runs anpassen through the change handlers; this call
        ' covers an index that did not change.
        Call anpassen()
        If myowner.myklingeltastenbezeichnungen.Contains(myowner.myname) Then
            tb_bezeichnung.Text = myowner.myklingeltastenbezeichnungen(myowner.myname)
        End If

    End Sub

    Private Sub cbox_funktion1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion1.SelectedIndexChanged
        Call anpassen()
    End Sub
    Private Sub cbox_funktion2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion2.SelectedIndexChanged
        Call anpassen()
    End Sub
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
                ' The second serial field is visible only when the second slot is set to door
                ' call.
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
            Case 2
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

    ''' <summary>
    ''' Whichever button closes the form, the owner's clicked state is cleared, the owner repaints,
    ''' and the main form's tastendialog flag is reset.
    ''' </summary>
    Private Sub dialog_ami_klingeltaste_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.isclicked = False
        myowner.Refresh()
        My.Forms.form_main.tastendialog = False
    End Sub
End Class
