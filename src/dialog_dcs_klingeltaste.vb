''' <summary>
''' Edits one bell button's settings, which are kept as bit fields in the eeprom object speicher
''' starting at startbyte, and its display label, which the owning klingeltaste control holds. The
''' caller must set speicher and startbyte before the form loads, because Load decodes them right
''' away. Load translates the captions, decodes the stored values into the controls, and calls
''' anpassen so that only the controls the chosen functions use are visible. OK encodes the choices
''' back into speicher and updates the owner's labels and tooltip, while Cancel writes nothing.
''' </summary>
Public Class dialog_dcs_klingeltaste

    Public speicher As eeprom
    Public startbyte As Short
    Private myowner As dialog_dcs263111.klingeltaste

    Public Sub New(ByVal owner As System.Windows.Forms.Control)
        MyBase.New()
        InitializeComponent()
        ' The owner must be a dialog_dcs263111.klingeltaste, or this cast fails; the form later
        ' reads and writes that owner's label collection, name and flags.
        myowner = CType(owner, dialog_dcs263111.klingeltaste)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Function 1 is stored as four bits from bit 7 of startbyte: 0000 for door call, 0001 for
        ' light, 0010 for control function, matching the patterns Load decodes.
        Select Case cbox_funktion1.SelectedIndex
            Case 0 'Türruf
                ' An empty or non-numeric box is written as serial 0, so CInt does not throw on it.
                Dim sn As Integer
                If Not Integer.TryParse(tb_seriennr1.Text, sn) Then
                    tb_seriennr1.Text = 0
                End If
                speicher.set_bits(0, startbyte, 7, "0000", 4)
                speicher.set_bits(0, startbyte, 3, Dec2Bin(CInt(tb_seriennr1.Text)), 20)

                ' Function 2 uses the same four bits of startbyte + 3, with its own 20-bit serial
                ' from bit 3; 1111 means no function.
                Select Case cbox_funktion2.SelectedIndex
                    Case 0
                        If Not Integer.TryParse(tb_seriennr2.Text, sn) Then
                            tb_seriennr2.Text = 0
                        End If
                        speicher.set_bits(0, startbyte + 3, 7, "0000", 4)
                        speicher.set_bits(0, startbyte + 3, 3, Dec2Bin(CInt(tb_seriennr2.Text)), 20)
                    Case 1
                        speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
                End Select

            Case 1 'Licht
                speicher.set_bits(0, startbyte, 7, "0001", 4)
                ' Light and control function write 1111 to the second code, so the next Load shows
                ' function 2 as no function.
                speicher.set_bits(0, startbyte + 3, 7, "1111", 4)

            Case 2 'Steuerfunktion
                speicher.set_bits(0, startbyte, 7, "0010", 4)
                ' Only an empty box is replaced by 0 before conversion.
                If Steuerfunktion1.Text = "" Then
                    Steuerfunktion1.Text = 0
                End If
                speicher.set_bits(0, startbyte + 1, 7, Dec2Bin(CLng(Steuerfunktion1.Text)), 8)
                speicher.set_bits(0, startbyte + 3, 7, "1111", 4)
        End Select


        ' The labels are a collection with myname as key and the label text as item; removing the
        ' old entry first keeps Add from failing on a duplicate key, and an empty box leaves the
        ' button without a label.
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
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_dcs_klingeltaste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'multilanguage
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

        ' Any pattern other than 0001 or 0010 is shown as door call, so saving again rewrites it
        ' as 0000.
        Select Case speicher.get_bits(0, startbyte, 7, 4)
            Case "0001" 'Licht
                cbox_funktion1.SelectedIndex = 1
            Case "0010" 'Steuerfunktion
                cbox_funktion1.SelectedIndex = 2
            Case Else
                cbox_funktion1.SelectedIndex = 0 'Türruf
        End Select

        Select Case speicher.get_bits(0, startbyte + 3, 7, 4)
            Case "0000" 'Türruf
                cbox_funktion2.SelectedIndex = 0

            Case Else
                cbox_funktion2.SelectedIndex = 1 'keine Funktion
        End Select

        ' All three values are decoded whatever the function, so a hidden box still shows the
        ' stored bits if the user switches to its function.
        Steuerfunktion1.Text = Bin2Dec(speicher.get_bits(0, startbyte + 1, 7, 8))
        tb_seriennr1.Text = Bin2Dec(speicher.get_bits(0, startbyte, 3, 20))
        tb_seriennr2.Text = Bin2Dec(speicher.get_bits(0, startbyte + 3, 3, 20))
        ' Setting SelectedIndex normally runs anpassen through the change events; this call covers
        ' the case where no index changed.
        anpassen()
        If myowner.myklingeltastenbezeichnungen.Contains(myowner.myname) Then
            tb_bezeichnung.Text = CType(myowner.myklingeltastenbezeichnungen.Item(myowner.myname), String)
        End If

    End Sub

    Private Sub cbox_funktion1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion1.SelectedIndexChanged
        anpassen()
    End Sub

    Private Sub cbox_funktion2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion2.SelectedIndexChanged
        anpassen()
    End Sub
    ''' <summary>
    ''' Label1 captions either serial 1 or the control value, so the door-call branch resets its
    ''' text; function 2 only affects the layout when function 1 is door call.
    ''' </summary>
    Private Sub anpassen()
        Select Case cbox_funktion1.SelectedIndex
            Case 0 'Türruf
                Label1.Text = set_string(197, "Seriennummer 1:")
                Label2.Text = set_string(194, "Seriennummer 2:")
                Label1.Visible = True
                tb_seriennr1.Visible = True
                tb_seriennr2.Visible = True
                Steuerfunktion1.Visible = False
                cbox_funktion2.Visible = True
                Select Case cbox_funktion2.SelectedIndex
                    Case 0 'Türruf
                        tb_seriennr2.Visible = True
                        Label2.Visible = True
                    Case 1 'keine Funktion
                        tb_seriennr2.Visible = False
                        Label2.Visible = False
                End Select
                Label4.Visible = True

            Case 1 'Licht
                Label1.Visible = False
                Label2.Visible = False
                Label4.Visible = False
                tb_seriennr1.Visible = False
                tb_seriennr2.Visible = False
                Steuerfunktion1.Visible = False
                cbox_funktion2.Visible = False
            Case 2 'Steuerfunktion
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
    ''' This runs after OK, after Cancel and on any other close, so the owner's clicked state and
    ''' the main form's tastendialog flag are reset in every case.
    ''' </summary>
    Private Sub dialog_dcs_klingeltaste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.isclicked = False
        myowner.Refresh()
        form_main.tastendialog = False
    End Sub
End Class
