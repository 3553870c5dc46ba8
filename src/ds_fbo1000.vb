''' <summary>
''' Edits one 16-byte memory slot in the owner's storage: its label, phone number, successor, night
''' target, ring time, and either an A-port switch time or door-opener mode. init finds the slot's
''' page and byte offset and fills every control from storage. After that, each control's change
''' handler writes its byte straight back through set_byte. Because init sets the controls itself,
''' those handlers also fire while it runs and rewrite the bytes just read. Until init runs, side
''' and startbyte are zero.
''' </summary>
Public Class ds_fbo1000
    ''' <summary>
    ''' Slot index within the owner; shown to the user as this number plus 10.
    ''' </summary>
    Dim wahlspeichernummer
    Public myowner As Fbo1100Device
    ''' <summary>
    ''' Offset of the slot within its 256-byte page (side). Fields: +0 successor, +1 night target,
    ''' +2 A-port/door opener, +3 ring time, +4..+12 phone number.
    ''' </summary>
    Dim startbyte As Integer
    Dim side As Integer
    ''' <summary>
    ''' Stays False until init ends, so a checkbox change made while loading skips the confirmation
    ''' dialog.
    ''' </summary>
    Dim isloaded As Boolean = False

    Sub New(ByVal i_wahlspeichernummer As Integer, ByVal owner As Fbo1100Device)
        InitializeComponent()
        wahlspeichernummer = i_wahlspeichernummer
        myowner = owner

        ' Slot numbers 0 to size-1 are offered as successors; for the slot numbered
        ' WahlspeicherGroesse, the WMEM and serial boxes are hidden and the other controls shift
        ' 180 pixels left.
        If wahlspeichernummer = myowner.WahlspeicherGroesse Then
            tb_WMEM.Visible = False
            tb_Seriennummer.Visible = False
            tb_Telefonnummer.Location = New Point(tb_Telefonnummer.Location.X - 180, tb_Telefonnummer.Location.Y)
            cbox_Nachfolger.Location = New Point(cbox_Nachfolger.Location.X - 180, cbox_Nachfolger.Location.Y)
            cbox_Nachtziel.Location = New Point(cbox_Nachtziel.Location.X - 180, cbox_Nachtziel.Location.Y)
            cbox_Rufzeit.Location = New Point(cbox_Rufzeit.Location.X - 180, cbox_Rufzeit.Location.Y)
            cb_TueroeffnerAutomatik.Location = New Point(cb_TueroeffnerAutomatik.Location.X - 180, cb_TueroeffnerAutomatik.Location.Y)
            cboxAPortSchaltzeit.Location = New Point(cboxAPortSchaltzeit.Location.X - 180, cboxAPortSchaltzeit.Location.Y)
        End If
    End Sub

    Private Sub tb_bezeichnung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.TextChanged
        myowner.bezeichnungWahlspeicher(wahlspeichernummer) = tb_bezeichnung.Text
    End Sub

    Private Sub ds_fbo1000_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The door-opener handler keeps these two disabled for type 4 when it re-enables controls.
        If myowner.FboType = 4 Then
            cbox_Nachfolger.Enabled = False
            cbox_Nachtziel.Enabled = False
        End If
    End Sub

    Private Sub tb_Telefonnummer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_Telefonnummer.KeyPress
        ' Only digits, backspace, '#' and '*' get through, which are the characters the encoder
        ' below maps to nibbles.
        Select Case Asc(e.KeyChar)
            Case 48 To 57
            Case Keys.Back, 35, 42
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub tb_Telefonnummer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_Telefonnummer.TextChanged
        ' An empty number writes FF only to the first number byte; init stops decoding at the
        ' first F.
        If tb_Telefonnummer.Text.Length = 0 Then
            myowner.o_stoarage.set_byte(side, startbyte + 4, &HFF, True)
            Exit Sub
        End If
        ' Pads with F to 18 nibbles and drops digits past the 18th, mapping 0 to A, * to B and #
        ' to C; e.g. "12#" becomes "12CFFF…", written as bytes 12, CF, FF… into +4..+12.
        Dim my_telefonnummer = Modul_OBDAVIO.Left(tb_Telefonnummer.Text & "FFFFFFFFFFFFFFFFFF", 18).Replace("0", "A").Replace("#", "C").Replace("*", "B")
        For i = 0 To 8
            myowner.o_stoarage.set_byte(side, startbyte + 4 + i, CInt("&H" & my_telefonnummer.Substring(i * 2, 2)), True)
        Next
    End Sub


    Private Sub cbox_Nachfolger_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_Nachfolger.SelectedIndexChanged

        ' Index 0 ("keiner") is stored as FF, and index n stores slot n-1; e.g. index 3, shown as
        ' 12, stores 2.
        Select Case cbox_Nachfolger.SelectedIndex
            Case 0
                myowner.o_stoarage.set_byte(side, startbyte, &HFF, True)
            Case Else
                myowner.o_stoarage.set_byte(side, startbyte, cbox_Nachfolger.SelectedIndex - 1, True)
        End Select
    End Sub

    Private Sub cbox_Nachtziel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_Nachtziel.SelectedIndexChanged
        Select Case cbox_Nachtziel.SelectedIndex
            Case 0
                myowner.o_stoarage.set_byte(side, startbyte + 1, &HFF, True)
            Case Else
                myowner.o_stoarage.set_byte(side, startbyte + 1, cbox_Nachtziel.SelectedIndex - 1, True)
        End Select
    End Sub

    Private Sub cbox_Rufzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_Rufzeit.SelectedIndexChanged
        ' Stores the leading number of the item text in seconds, e.g. "30 sec." gives 30.
        myowner.o_stoarage.set_byte(side, startbyte + 3, CInt(cbox_Rufzeit.SelectedItem.ToString.Split(" ")(0)), True)
    End Sub

    ''' <summary>
    ''' Handles both the switch-time list and the door-opener checkbox, because both share byte +2;
    ''' a checked door opener overrides the switch time.
    ''' </summary>
    Private Sub cboxAPortSchaltzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxAPortSchaltzeit.SelectedIndexChanged, cb_TueroeffnerAutomatik.CheckedChanged
        If cb_TueroeffnerAutomatik.Checked Then
            If isloaded = True Then 'Beim Ersten Aufruf nicht anfragen
                If MessageBox.Show(set_string(1308, "Aktivierung löscht die Telefonnummer. Vorgang fortsetzen?"), "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    cb_TueroeffnerAutomatik.Checked = False
                    Exit Sub
                End If
            End If
            ' &H58 marks door-opener mode; clearing the number then writes FF through its
            ' TextChanged handler.
            myowner.o_stoarage.set_byte(side, startbyte + 2, &H58, True)
            tb_Telefonnummer.Text = ""
        Else
            Select Case cboxAPortSchaltzeit.SelectedIndex
                Case 0
                    myowner.o_stoarage.set_byte(side, startbyte + 2, &HFF, True)
                ' Items 1-9 sec. are stored as 11-19, and 10-90 sec. as the seconds themselves;
                ' e.g. index 3 stores 13 and index 12 stores 30. The ranges don't overlap, so init
                ' can decode them.
                Case 1 To 9
                    myowner.o_stoarage.set_byte(side, startbyte + 2, cboxAPortSchaltzeit.SelectedIndex + 10, True)
                Case 10 To 18
                    myowner.o_stoarage.set_byte(side, startbyte + 2, (cboxAPortSchaltzeit.SelectedIndex - 9) * 10, True)
            End Select
        End If

        cboxAPortSchaltzeit.Visible = Not cb_TueroeffnerAutomatik.Checked
        tb_Telefonnummer.Visible = Not cb_TueroeffnerAutomatik.Checked

        cbox_Nachfolger.Enabled = Not cb_TueroeffnerAutomatik.Checked AndAlso myowner.FboType <> 4
        cbox_Nachtziel.Enabled = Not cb_TueroeffnerAutomatik.Checked AndAlso myowner.FboType <> 4
        cbox_Rufzeit.Enabled = Not cb_TueroeffnerAutomatik.Checked

    End Sub

    Public Sub init()
        ' The absolute address is offset plus 16 per slot, split into page and offset; e.g. offset
        ' 32 and slot 20 give 352, which is side 1, startbyte 96.
        side = (myowner.offset + wahlspeichernummer * 16) \ (256)
        startbyte = myowner.offset + wahlspeichernummer * 16 - side * 256

        tb_bezeichnung.Text = myowner.bezeichnungWahlspeicher(wahlspeichernummer)
        tb_WMEM.Text = wahlspeichernummer + 10
        tb_Seriennummer.Text = myowner.blknrMinusBefehlsOffset * myowner.WahlspeicherGroesse + wahlspeichernummer


        Dim my_telefonnummer = ""
        For i = 0 To 8
            my_telefonnummer = my_telefonnummer & myowner.o_stoarage.get_byte_hex(side, startbyte + 4 + i)
        Next
        ' Reverses the write mapping; the F padding is cut at the first F below.
        my_telefonnummer = my_telefonnummer.Replace("A", "0").Replace("C", "#").Replace("B", "*")

        tb_Telefonnummer.Text = my_telefonnummer.Split("F")(0)

        cbox_Nachfolger.Items.Add("keiner")
        For i = 1 To myowner.WahlspeicherGroesse
            ' Entries show slot+10, matching tb_WMEM, so list index = slot + 1.
            cbox_Nachfolger.Items.Add(i + 9)
        Next
        ' Any byte other than FF or a valid slot leaves the list unselected; setting SelectedIndex
        ' writes the same value back through the handler.
        Select Case myowner.o_stoarage.get_byte(side, startbyte)
            Case &HFF
                cbox_Nachfolger.SelectedIndex = 0
            Case 0 To myowner.WahlspeicherGroesse - 1
                cbox_Nachfolger.SelectedIndex = myowner.o_stoarage.get_byte(side, startbyte) + 1
        End Select

        cbox_Nachtziel.Items.Add("keiner")
        For i = 1 To myowner.WahlspeicherGroesse
            cbox_Nachtziel.Items.Add(i + 9)
        Next
        Select Case myowner.o_stoarage.get_byte(side, startbyte + 1)
            Case &HFF
                cbox_Nachtziel.SelectedIndex = 0
            Case 0 To myowner.WahlspeicherGroesse - 1
                cbox_Nachtziel.SelectedIndex = myowner.o_stoarage.get_byte(side, startbyte + 1) + 1
        End Select

        For i = 10 To 90 Step 10
            cbox_Rufzeit.Items.Add(i & " sec.")
        Next

        ' Ring time is stored in seconds; 10..90 maps to indices 0..8.
        Select Case myowner.o_stoarage.get_byte(side, startbyte + 3) / 10 - 1
            Case 0 To 8
                cbox_Rufzeit.SelectedIndex = myowner.o_stoarage.get_byte(side, startbyte + 3) / 10 - 1
        End Select


        cboxAPortSchaltzeit.Items.Add("deaktiviert")
        For i = 1 To 9
            cboxAPortSchaltzeit.Items.Add(i & " sec.")
        Next

        For i = 10 To 90 Step 10
            cboxAPortSchaltzeit.Items.Add(i & " sec.")
        Next


        ' Decodes the ranges the handler writes. For &H58, checking the box runs the handler,
        ' which hides and clears the number already loaded.
        Select Case myowner.o_stoarage.get_byte(side, startbyte + 2)
            Case 11 To 19
                cboxAPortSchaltzeit.SelectedIndex = myowner.o_stoarage.get_byte(side, startbyte + 2) - 10
            Case &H58
                cb_TueroeffnerAutomatik.Checked = True
            Case 10, 20, 30, 40, 50, 60, 70, 80, 90
                cboxAPortSchaltzeit.SelectedIndex = myowner.o_stoarage.get_byte(side, startbyte + 2) / 10 + 9
            Case &HFF
                cboxAPortSchaltzeit.SelectedIndex = 0
        End Select

        isloaded = True
    End Sub

    ''' <summary>
    ''' Recomputes the displayed serial number from the owner's current block number, using the same
    ''' formula as init.
    ''' </summary>
    Public Sub LoadBlockNumber()
        tb_Seriennummer.Text = myowner.blknrMinusBefehlsOffset * myowner.WahlspeicherGroesse + wahlspeichernummer
    End Sub


End Class
