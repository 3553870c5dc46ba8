''' <summary>
''' Edits one bell-button slot in an eeprom image, on side myside at startbyte, through a modal
''' form. The caller must set speicher, startbyte, myside and dooropen before the form loads,
''' because Load reads the stored bits into the controls. OK writes the chosen function back as
''' bits, and anpassen shows or hides controls to match the combo boxes. The button's label is kept
''' in the owner's keyed collection under the owner's myname. Closing the form, whether by OK or
''' Cancel, clears the owner's click state and the main form's tastendialog flag.
''' </summary>
Public Class dialog_pes_klingel
    Public speicher As eeprom
    Public startbyte As Short
    Private myowner As klingeltaste
    Public myside As Short = 0
    Public dooropen As Boolean = False

    ''' <summary>
    ''' The owner is passed as a Control but stored as klingeltaste, so this implicit conversion
    ''' throws if the owner is any other control.
    ''' </summary>
    Public Sub New(ByVal owner As System.Windows.Forms.Control)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Initialisieren Sie alle Komponenten in "InitializeComponent()" nach diesem Aufruf.
        Me.myowner = owner
    End Sub

    ''' <summary>
    ''' Setting DialogResult to OK closes the form after this handler returns. Each failed check
    ''' sets it back to None, so the form stays open with focus on the bad field.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Select Case Me.cbox_funktion1.SelectedIndex

            Case 0 ' Türruf

                ' An empty first serial number is stored as 0 rather than rejected. The second
                ' number is checked only when a second call is chosen, and it may also be empty.
                If Me.tb_seriennr1.Text = "" Then
                    Me.tb_seriennr1.Text = 0
                End If

                If Not IsNumeric(Me.tb_seriennr1.Text) OrElse (Me.cbox_funktion2.SelectedIndex = 0 AndAlso Me.tb_seriennr2.Text <> "" AndAlso Not IsNumeric(Me.tb_seriennr2.Text)) Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Me.tb_seriennr1.Focus()
                    Exit Sub
                End If

                ' The first 4 bits at bit 7 hold the function code, and the next 20 bits from bit
                ' 3 hold the serial number. The second slot starts three bytes later.
                Me.speicher.set_bits(Me.myside, startbyte, 7, "0000", 4)
                Me.speicher.set_bits(Me.myside, startbyte, 3, CymeLin.Modul_OBDAVIO.Dec2Bin(CInt(Me.tb_seriennr1.Text)), 20)

                Select Case Me.cbox_funktion2.SelectedIndex
                    Case 0
                        If Me.tb_seriennr2.Text = "" Then
                            Me.tb_seriennr2.Text = 0
                        End If

                        Me.speicher.set_bits(Me.myside, startbyte + 3, 7, "0000", 4)
                        Me.speicher.set_bits(Me.myside, startbyte + 3, 3, CymeLin.Modul_OBDAVIO.Dec2Bin(CInt(Me.tb_seriennr2.Text)), 20)
                    Case 1 ' nur 1 Seriennummer
                        ' Load treats any second-slot code other than "0000" as "no function", so
                        ' "1111" makes this choice read back as index 1.
                        Me.speicher.set_bits(Me.myside, startbyte + 3, 7, "1111", 4)

                End Select
            Case 1 ' LICHT:
                ' Every function other than a door call also writes "1111" into the second slot,
                ' so the form reopens with the second combo box on index 1.
                Me.speicher.set_bits(Me.myside, startbyte, 7, "0001", 4)
                Me.speicher.set_bits(Me.myside, startbyte + 3, 7, "1111", 4)
            Case 2 ' Steuerfunktion:
                ' The number is checked before the function code is written, so a rejected entry
                ' leaves the eeprom unchanged.
                If Me.Steuerfunktion1.Text <> "" AndAlso Not IsNumeric(Me.Steuerfunktion1.Text) Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Me.Steuerfunktion1.Focus()
                    Exit Sub
                End If
                Me.speicher.set_bits(Me.myside, startbyte, 7, "0010", 4)
                If Me.Steuerfunktion1.Text = "" Then Me.Steuerfunktion1.Text = 0
                ' The control-function value takes the whole 8 bits of the byte after startbyte,
                ' not the 20-bit serial field.
                Me.speicher.set_bits(Me.myside, startbyte + 1, 7, CymeLin.Modul_OBDAVIO.Dec2Bin(CLng(Me.Steuerfunktion1.Text)), 8)

                Me.speicher.set_bits(Me.myside, startbyte + 3, 7, "1111", 4)
            Case 3 ' Reserviert:
                ' Code "0011" matches what Load reads back as index 3, which only exists when
                ' dooropen added the extra entry.
                Me.speicher.set_bits(Me.myside, startbyte, 7, "0011", 4)
                Me.speicher.set_bits(Me.myside, startbyte + 3, 7, "1111", 4)
        End Select
        ' Collection.Add fails on a duplicate key, so any old label stored under myname is removed
        ' first. An empty text box leaves the button with no label.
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

    Private Sub dialog_pes_klingel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cancel_Button.Text = CymeLin.set_string(8, "Abbrechen")

        Me.cbox_funktion1.Items(0) = CymeLin.set_string(57, "Türruf")
        Me.cbox_funktion1.Items(1) = CymeLin.set_string(196, "Licht")
        Me.cbox_funktion1.Items(2) = CymeLin.set_string(52, "Steuerfunktion")

        Me.cbox_funktion2.Items(0) = CymeLin.set_string(57, "Türruf")
        Me.cbox_funktion2.Items(1) = CymeLin.set_string(213, "keine Funktion")

        Me.Label1.Text = CymeLin.set_string(197, "Seriennummer 1:")
        Me.Label2.Text = CymeLin.set_string(194, "Seriennummer 2:")
        Me.Label3.Text = CymeLin.set_string(195, "Belegung 1:")
        Me.Label4.Text = CymeLin.set_string(212, "Belegung 2:")
        Label5.Text = CymeLin.set_string(111, "Bezeichnung:")
        Me.OK_Button.Text = CymeLin.set_string(7, "OK")
        ' The extra door-opener entry exists only when dooropen is set, which is why index 3 is
        ' offered only then.
        If Me.dooropen = True Then
            Me.cbox_funktion1.Items.Add(CymeLin.set_string(1025, "Türöffner"))
        End If
        ' Setting SelectedIndex here raises SelectedIndexChanged, which calls anpassen before the
        ' second combo box has been set. That is why anpassen is called again below.
        Select Case Me.speicher.get_bits(Me.myside, startbyte, 7, 4)
            Case "0001" ' licht
                Me.cbox_funktion1.SelectedIndex = 1
            Case "0010" ' Steuerfunktion
                Me.cbox_funktion1.SelectedIndex = 2
            ' Without dooropen there is no item at index 3, so a stored "0011" is shown as a door
            ' call (index 0).
            Case "0011" 'türöffner
                If Me.dooropen = True Then
                    Me.cbox_funktion1.SelectedIndex = 3
                Else
                    Me.cbox_funktion1.SelectedIndex = 0
                End If
            Case Else
                Me.cbox_funktion1.SelectedIndex = 0
        End Select

        Select Case Me.speicher.get_bits(Me.myside, startbyte + 3, 7, 4)
            Case "0000"
                Me.cbox_funktion2.SelectedIndex = 0
            Case Else
                Me.cbox_funktion2.SelectedIndex = 1
        End Select

        ' All three fields are filled from their bit ranges whatever the function is, so switching
        ' functions in the form shows the stored values for that layout.
        Me.Steuerfunktion1.Text = CymeLin.Modul_OBDAVIO.Bin2Dec(Me.speicher.get_bits(Me.myside, startbyte + 1, 7, 8))
        Me.tb_seriennr1.Text = CymeLin.Modul_OBDAVIO.Bin2Dec(Me.speicher.get_bits(Me.myside, startbyte, 3, 20))
        Me.tb_seriennr2.Text = CymeLin.Modul_OBDAVIO.Bin2Dec(Me.speicher.get_bits(Me.myside, startbyte + 3, 3, 20))
        Call Me.anpassen()
        If Me.myowner.myklingeltastenbezeichnungen.Contains(Me.myowner.myname) Then
            Me.tb_bezeichnung.Text = Me.myowner.myklingeltastenbezeichnungen.Item(Me.myowner.myname)
        End If

    End Sub

    Private Sub cbox_funktion1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbox_funktion1.SelectedIndexChanged
        Call Me.anpassen()
    End Sub

    ''' <summary>
    ''' Updates which labels and inputs are visible based on both combo boxes. It is called from
    ''' Load and whenever either combo box changes.
    ''' </summary>
    Private Sub anpassen()
        Select Case Me.cbox_funktion1.SelectedIndex
            Case 0 ' Türruf

                ' Label1's text is reset here because the control-function case renames it.
                Me.Label1.Text = CymeLin.set_string(197, "Seriennummer 1:")
                Me.Label2.Text = CymeLin.set_string(194, "Seriennummer 2:")

                Me.Label1.Visible = True
                Me.tb_seriennr1.Visible = True
                Me.tb_seriennr2.Visible = True

                Me.Steuerfunktion1.Visible = False
                Me.cbox_funktion2.Visible = True
                ' The second serial input is shown first and hidden again only when the second
                ' combo box is on "no function".
                Select Case Me.cbox_funktion2.SelectedIndex
                    Case 0
                        Me.tb_seriennr2.Visible = True
                        Me.Label2.Visible = True

                    Case 1 ' nur 1 Seriennummer
                        Me.tb_seriennr2.Visible = False
                        Me.Label2.Visible = False

                End Select
                Me.Label4.Visible = True
            Case 1 ' LICHT
                Me.Label1.Visible = False
                Me.Label2.Visible = False
                Me.Label4.Visible = False
                Me.tb_seriennr1.Visible = False
                Me.tb_seriennr2.Visible = False
                Me.Steuerfunktion1.Visible = False
                Me.cbox_funktion2.Visible = False
            Case 2 ' STEUERFUNKTION

                Me.Label1.Text = CymeLin.set_string(385, "Steuerfunktion:")

                Me.Label1.Visible = True
                Me.Label2.Visible = False
                Me.Label4.Visible = False
                Me.Steuerfunktion1.Visible = True
                Me.tb_seriennr1.Visible = False
                Me.tb_seriennr2.Visible = False
                Me.cbox_funktion2.Visible = False
            Case 3 ' nix
                Me.Label1.Visible = False
                Me.Label2.Visible = False
                Me.Label4.Visible = False
                Me.tb_seriennr1.Visible = False
                Me.tb_seriennr2.Visible = False
                Me.Steuerfunktion1.Visible = False
                Me.cbox_funktion2.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every close, whether by OK, Cancel or the window button, so the owner is redrawn
    ''' without its clicked state and the main form can open another button dialog.
    ''' </summary>
    Private Sub dialog_pes_klingel_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.myowner.isclicked = False
        Me.myowner.Refresh()
        form_main.tastendialog = False
    End Sub

    Private Sub cbox_funktion2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbox_funktion2.SelectedIndexChanged
        Call Me.anpassen()
    End Sub
End Class
