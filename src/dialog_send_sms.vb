''' <summary>
''' Encodes a short text message into 32-bit words and writes each word as a hex string to the
''' serial link. The send click builds an address word, a header word and then text words, turning
''' each character into a 5-bit code taken from the character table. It also inserts switch codes
''' whenever the character set changes. The key filter limits typing to that same table. The values
''' form_main.smsid and form_main.smsstat are read into every message and incremented after a
''' completed send. Load sets localized captions and selects serial-number addressing, and the radio
''' handler shows only the matching input.
''' </summary>
Public Class dialog_send_sms

    ''' <summary>
    ''' The row index is the 5-bit character code 0–26, and the columns are the lowercase, uppercase
    ''' and digit/symbol sets. Row 26 is a space in every column, and row 27 lies outside both
    ''' scans, which stop at row 26.
    ''' </summary>
    Dim basic_charset(,) As Char = {
        {"a"c, "A"c, "!"c},
        {"b"c, "B"c, """"c},
        {"c"c, "C"c, "€"c},
        {"d"c, "D"c, "$"c},
        {"e"c, "E"c, "%"c},
        {"f"c, "F"c, "'"c},
        {"g"c, "G"c, "("c},
        {"h"c, "H"c, ")"c},
        {"i"c, "I"c, "*"c},
        {"j"c, "J"c, ","c},
        {"k"c, "K"c, "-"c},
        {"l"c, "L"c, "."c},
        {"m"c, "M"c, "/"c},
        {"n"c, "N"c, "0"c},
        {"o"c, "O"c, "1"c},
        {"p"c, "P"c, "2"c},
        {"q"c, "Q"c, "3"c},
        {"r"c, "R"c, "4"c},
        {"s"c, "S"c, "5"c},
        {"t"c, "T"c, "6"c},
        {"u"c, "U"c, "7"c},
        {"v"c, "V"c, "8"c},
        {"w"c, "W"c, "9"c},
        {"x"c, "X"c, ":"c},
        {"y"c, "Y"c, "?"c},
        {"z"c, "Z"c, "@"c},
        {" "c, " "c, " "c},
        {ControlChars.NullChar, ControlChars.NullChar, ControlChars.NullChar}
    }

    Private Sub b_senden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_senden.Click

        If (tb_sms.TextLength = 0) Then Exit Sub
        Dim loc_datenwort As UInteger = 0
        Dim loc_byte_anzahl As UInteger = 0
        Dim loc_sms_data(100) As UInteger

        Dim k As Integer = 0
        Dim bit_count As Integer = 1
        Dim char7 As Byte = 0
        Dim charset_max As Byte
        Dim char_pos As Integer
        Dim i As Integer
        Dim j As Integer

        Me.Cursor = Cursors.WaitCursor

        ' After the branch below shifts a further 28 bits, this 13 becomes the top nibble of
        ' address word 0.
        loc_sms_data(k) = 13
        loc_sms_data(k) <<= 20

        If (rb_seriennummer.Checked) Then

            ' An empty field counts as serial 0. A value that does not parse or exceeds 20 bits
            ' (over 1048575) leaves without sending, and smsid and smsstat stay unchanged.
            If (tb_sn_device.TextLength() < 1) Then tb_sn_device.Text = CStr(0)
            Dim sn As UInteger
            If (Not UInteger.TryParse(tb_sn_device.Text, sn) OrElse sn > &HFFFFFUI) Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            loc_sms_data(k) += sn
            loc_sms_data(k) <<= 8 'send_byte frei

        ElseIf (rb_alle.Checked) Then

            ' The 20 address bits are all ones (0xFFFFF), and bit 7 is set, as in the group
            ' branch.
            loc_sms_data(k) += 1023 * 1024 + 1023
            loc_sms_data(k) <<= 1
            loc_sms_data(k) += 1
            loc_sms_data(k) <<= 7

        ElseIf (rb_gruppe.Checked) Then

            ' The selected index, not the item text, fills the address bits.
            loc_sms_data(k) += cbox_gruppe.SelectedIndex
            loc_sms_data(k) <<= 1
            loc_sms_data(k) += 1
            loc_sms_data(k) <<= 7

        End If


        ' The loop leaves k at 2, so header word 1 is prepared here and the text starts in word 2,
        ' whose top nibble is the 13 assigned next.
        For k = 1 To 1
            loc_sms_data(k) = 13
            loc_sms_data(k) <<= 32 - 4
        Next

        loc_sms_data(k) = 13 'Smsstatus

        'prüfen ob char 7 bit ist und mit SMS_CHAR_7 kennzeichnen
        For char_pos = 0 To tb_sms.TextLength - 1

            ' A space is looked up only in column 0, so a space typed after an uppercase letter or
            ' symbol first emits switch code 28.
            charset_max = 2 '7bit
            If (tb_sms.Text.Chars(char_pos) = " ") Then
                charset_max = 0 'keins von beiden 
            End If

            For i = 0 To charset_max
                j = 0
                Do
                    If (tb_sms.Text.Chars(char_pos) = basic_charset(j, i)) Then

                        'wechsel zwischen 7 und 8-Bit
                        If (bit_count <> i) Then
                            If (char7 < 5) Then
                                loc_sms_data(k) <<= 5
                                char7 += 1
                            Else
                                loc_sms_data(k) <<= 3
                                char7 = 1
                                k += 1
                                loc_sms_data(k) = 13
                                loc_sms_data(k) <<= 5
                            End If

                            loc_sms_data(k) += i + 28
                            bit_count = i
                            loc_byte_anzahl += 1
                        End If

                        ' Each word holds its leading 13 plus five codes (4 + 25 bits). The shift
                        ' by 3 fills it to 32 bits with three zero low bits, and the sixth code
                        ' opens a new word holding 13 with char7 = 1.
                        If (char7 < 5) Then
                            loc_sms_data(k) <<= 5
                            char7 += 1
                        Else
                            loc_sms_data(k) <<= 3
                            char7 = 1
                            k += 1
                            loc_sms_data(k) = 13
                            loc_sms_data(k) <<= 5
                        End If

                        loc_sms_data(k) += j
                        loc_byte_anzahl += 1


                    End If
                    j += 1
                Loop Until j > 26

            Next

        Next

        ' Pads the last word with space codes (26) up to five codes; this adds nothing when char7
        ' is already 5.
        For i = char7 To 4
            loc_sms_data(k) <<= 5
            loc_sms_data(k) += 26
        Next

        loc_sms_data(k) <<= 3

        ' smsstat goes into low bits that the shifts left zero. It is added before the checksum,
        ' so the checksum covers it.
        For i = 0 To k
            loc_sms_data(i) += form_main.smsstat
        Next

        'smsid
        loc_datenwort = form_main.smsid
        loc_datenwort <<= 8
        loc_sms_data(1) += loc_datenwort


        'checksumme
        loc_datenwort = 0

        ' XOR of all four bytes of every text word, giving 8 bits that land in bits 20–27 of word
        ' 1, below its 13 nibble.
        For i = 2 To k 'checksumme
            'checksum data 31bis  0
            loc_datenwort = loc_datenwort Xor CUInt((loc_sms_data(i) And &HFF000000) >> (8 * 3))
            loc_datenwort = loc_datenwort Xor CUInt((loc_sms_data(i) And &HFF0000) >> (8 * 2))
            loc_datenwort = loc_datenwort Xor CUInt((loc_sms_data(i) And &HFF00) >> (8 * 1))
            loc_datenwort = loc_datenwort Xor CUInt(loc_sms_data(i) And &HFF)


        Next
        loc_datenwort <<= 20

        loc_sms_data(1) += loc_datenwort 'hinten

        'hier längenschieben weil am Ende
        loc_byte_anzahl = k - 1
        ' Overwrites the code count with the number of text words, k - 1 (words 2 to k), stored
        ' from bit 2.
        loc_byte_anzahl <<= 2
        loc_sms_data(1) += loc_byte_anzahl 'längenwort

        'senden
        For i = 0 To k
            'string füllen
            SerialPort_senden(" " & Hex(loc_sms_data(i)))
            ' Each word begins with nibble 13, so Hex yields eight digits starting with D. The 350
            ' ms pause per word blocks the dialog while sending.
            Threading.Thread.Sleep(350)
        Next

        'und boxen leeren
        tb_sms.Text = ""

        form_main.smsid += 1
        form_main.smsstat += 1
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub


    Private Sub b_schliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_schliessen.Click
        Me.Close()
    End Sub

    Private Sub dialog_send_sms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = set_string(1305, "Kurzmitteilungen")

        rb_gruppe.Text = set_string(730, "Gruppe").Replace(":", "")
        rb_alle.Text = set_string(36, "Alle")
        b_senden.Text = set_string(1368, "Senden")
        b_schliessen.Text = set_string(2, "Schließen")

        rb_seriennummer.Text = set_string(1369, "Einzelne Seriennummer")
        gb_auswahl_an.Text = set_string(1370, "Kurzmitteilung an")
        l_kurzm_text.Text = set_string(1371, "Kurzmitteilungstext")

        Me.rb_seriennummer.Checked = True
        ' Offers 64 groups, 0 to 63.
        cbox_gruppe.InitializeItems(0, 63, "", -1, False)
        cbox_gruppe.SelectedIndex = 0


    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub rb_seriennummer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_seriennummer.CheckedChanged, rb_gruppe.CheckedChanged, rb_alle.CheckedChanged
        ' One handler serves all three buttons; with "Alle" both inputs are hidden.
        tb_sn_device.Visible = rb_seriennummer.Checked
        cbox_gruppe.Visible = rb_gruppe.Checked
    End Sub

    Private Sub tb_sms_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tb_sms.KeyPress
        Dim i As Short
        Dim j As Short
        Dim char_ok As Boolean

        char_ok = False

        If Asc(e.KeyChar) = Keys.Back Then
            char_ok = True
        Else
            For j = 0 To 2
                For i = 0 To 0 + 26
                    ' Accepts any character in rows 0–26 of any column. Pasted text bypasses this
                    ' check, and the send routine drops characters it cannot find.
                    If (basic_charset(i, j) = e.KeyChar.ToString) Then char_ok = True
                Next
            Next
        End If

        ' Marking the key handled keeps it out of the text box.
        If char_ok = False Then e.Handled = True

    End Sub

End Class
