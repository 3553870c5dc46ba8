''' <summary>
''' Edits up to 31 bytes of text stored in an eeprom object from offset mybyte, shown either across
''' three text boxes separated by line feeds (byte 10) or, in single-line mode, in TextBox1 alone.
''' load_text decodes the bytes with a Windows code page chosen from the dialog's language box. The
''' change handlers keep each line within 77 pixels and the total within the limit in full(), either
''' by pushing overflow into the next box or by dropping the last character. Leaving any box writes
''' everything back through restore_text.
''' </summary>
Public Class TKISV_data_field
    Public myeeprom As eeprom
    Public mybyte As Integer
    Dim einzeilig As Boolean = False
    ''' <summary>
    ''' Set when TextBox1 spilled into TextBox2; load_text reads this to send later bytes to the
    ''' next box.
    ''' </summary>
    Dim textbox1full As Boolean = False
    Dim textbox2full As Boolean = False
    Dim onloadtext As Boolean = False
    ''' <summary>
    ''' Replaced in load_text and restore_text by the code page matching the selected language.
    ''' </summary>
    Dim textcoder As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)


    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' full() is checked after the edit, so the character that crossed the limit is taken to be
        ' the last one and is removed; setting Text fires this handler again, which then passes.
        If full() Then
            TextBox1.Text = TextBox1.Text.Substring(0, TextBox1.Text.Length - 1)
            TextBox1.SelectionStart = TextBox1.Text.Length
        Else
            textbox1full = False
            ' In multi-line mode a line wider than 77 pixels spills into TextBox2 and the caret
            ' follows to just after the first moved character; in single-line mode only a
            ' 30-character cap applies.
            If MeasureString(TextBox1.Text, TextBox1.Font.Name, TextBox1.Font.Size).Width > 77 And einzeilig = False Then
                ueberlauf_verschieben(TextBox1, TextBox2)
                TextBox2.Focus()
                TextBox2.SelectionStart = 1
                textbox1full = True
            ElseIf einzeilig And TextBox1.Text.Length > 30 Then
                TextBox1.Text = TextBox1.Text.Substring(0, TextBox1.Text.Length - 1)
                TextBox1.SelectionStart = TextBox1.Text.Length
            End If

        End If
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If full() Then
            TextBox2.Text = TextBox2.Text.Substring(0, TextBox2.Text.Length - 1)
            TextBox2.SelectionStart = TextBox2.Text.Length
        Else
            textbox2full = False
            If MeasureString(TextBox2.Text, TextBox2.Font.Name, TextBox2.Font.Size).Width > 77 And einzeilig = False Then
                ueberlauf_verschieben(TextBox2, TextBox3)
                TextBox3.Focus()
                TextBox3.SelectionStart = 1
                textbox2full = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the end of von that is wider than 77 pixels to the front of nach, in one go, so the
    ''' moved text keeps its order and von's change handler sees a line that fits.
    ''' </summary>
    Private Sub ueberlauf_verschieben(ByVal von As TextBox, ByVal nach As TextBox)
        Dim movedchar As String = von.Text.Substring(von.Text.Length - 1)
        Dim rest As String = von.Text.Substring(0, von.Text.Length - 1)
        ' Example: if "abcdefg" is too wide and "abcde" is the first prefix that fits, rest ends
        ' as "abcde" and movedchar as "fg"; the length check stops the loop on an empty rest.
        Do While rest.Length > 0 AndAlso MeasureString(rest, von.Font.Name, von.Font.Size).Width > 77
            movedchar = rest.Substring(rest.Length - 1) & movedchar
            rest = rest.Substring(0, rest.Length - 1)
        Loop
        von.Text = rest
        ' Setting nach.Text fires that box's handler, so overflow can cascade from TextBox2 on
        ' into TextBox3.
        nach.Text = movedchar & nach.Text
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If full() Then
            TextBox3.Text = TextBox3.Text.Substring(0, TextBox3.Text.Length - 1)
            TextBox3.SelectionStart = TextBox3.Text.Length
        Else
            ' TextBox3 has no box after it, so an over-wide last line loses its final character
            ' instead of spilling.
            If MeasureString(TextBox3.Text, TextBox3.Font.Name, TextBox3.Font.Size).Width > 77 And einzeilig = False Then
                TextBox3.Text = TextBox3.Text.Substring(0, TextBox3.Text.Length - 1)
                TextBox3.SelectionStart = TextBox3.Text.Length
            End If
        End If
    End Sub
    Private Function MeasureString(ByVal Text As String, _
    ByVal FontName As String, ByVal FontSize As Single) As SizeF
        ' Measures with a Font built from name and size alone, using the Graphics of a throwaway
        ' 1x1 bitmap; all three objects are disposed before the size is returned.
        Dim MyFont As New Font(FontName, FontSize)
        Dim Bmp As New Bitmap(1, 1)
        Dim Graph As Graphics = Graphics.FromImage(Bmp)
        Dim SizeF As SizeF = Graph.MeasureString(Text, MyFont)
        Graph.Dispose()
        Bmp.Dispose()
        MyFont.Dispose()
        Return SizeF
    End Function
    Public Sub set_einzeilig()
        ' The guard keeps a repeated call from tripling the width again.
        If einzeilig = False Then
            Me.TextBox2.Visible = False
            Me.TextBox3.Visible = False
            Me.TextBox1.Width = Me.TextBox1.Width * 3
            einzeilig = True
        End If
    End Sub
    Public Sub reset_einzeilig()
        If einzeilig = True Then
            ' The width is restored from TextBox2, not from the width held before set_einzeilig.
            Me.TextBox1.Width = TextBox2.Width
            Me.TextBox2.Visible = True
            Me.TextBox3.Visible = True

            einzeilig = False
        End If
    End Sub

    Public Sub load_text()
        Dim thiscoding As Integer
        ' The cast assumes the dialog sits exactly four parents above this control. Index 6
        ' selects code page 1250, 12 selects 1251, and any other index selects 1252.
        Dim myform As dialog_belsavex_is = Me.Parent.Parent.Parent.Parent
        Select Case myform.cbox_sprache.SelectedIndex
            Case 6
                thiscoding = 1250
            Case 12
                thiscoding = 1251
            Case Else
                thiscoding = 1252
        End Select
        textcoder = System.Text.Encoding.GetEncoding(thiscoding)
        onloadtext = True
        Dim b As Short
        Dim bytes(0) As Byte
        Dim savefield As System.Windows.Forms.TextBox
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        savefield = TextBox1
        ' A line-feed byte switches to the next box in multi-line mode (a third one stays in
        ' TextBox3) or adds a space in single-line mode; the byte itself is still appended below.
        For b = 0 To 30
            bytes(0) = myeeprom.get_byte(0, CStr(mybyte + b))
            If bytes(0) = 10 Then
                If einzeilig = False Then
                    If savefield.Equals(TextBox1) Then
                        savefield = TextBox2
                    Else
                        savefield = TextBox3
                    End If

                Else
                    savefield.Text &= " "
                End If

            End If
            savefield.Text &= textcoder.GetChars(bytes)
            ' Appending fires the change handlers, which may move overflow and set the full flags;
            ' the next byte then goes to the box that received the overflow, with TextBox2's flag
            ' taking precedence.
            If textbox2full And einzeilig = False Then
                savefield = TextBox3
            ElseIf textbox1full And einzeilig = False Then
                savefield = TextBox2
            End If
        Next
        onloadtext = False
    End Sub

    Public Sub restore_text()
        Dim thiscoding As Integer
        Dim b As Short
        Dim mycomplettext As String
        Dim bytes(0) As Byte
        Dim r As Short = 0
        ' The dialog is reached through the eeprom object here, not through the parent chain used
        ' by load_text.
        Dim myform As dialog_belsavex_is = myeeprom.o_owner.myfenster
        Select Case myform.cbox_sprache.SelectedIndex
            Case 6
                thiscoding = 1250
            Case 12
                thiscoding = 1251
            Case Else
                thiscoding = 1252
        End Select
        textcoder = System.Text.Encoding.GetEncoding(thiscoding)
        If einzeilig = True Then
            mycomplettext = TextBox1.Text
        Else
            ' Line feeds carried in from load_text are stripped, so exactly one separator sits
            ' between boxes.
            TextBox1.Text = TextBox1.Text.Replace(vbLf, "")
            TextBox2.Text = TextBox2.Text.Replace(vbLf, "")
            TextBox3.Text = TextBox3.Text.Replace(vbLf, "")
            mycomplettext = TextBox1.Text & vbLf & TextBox2.Text & vbLf & TextBox3.Text
        End If
        ' Trailing separators are dropped so empty lower boxes use no bytes; for example "AB", "",
        ' "" becomes "AB".
        Do While mycomplettext.EndsWith(vbLf)
            mycomplettext = mycomplettext.Substring(0, mycomplettext.Length - 1)
        Loop
        For b = 0 To mycomplettext.Length - 1
            ' Each character is encoded separately and only its first byte is kept; r counts the
            ' bytes written from mybyte.
            bytes(0) = textcoder.GetBytes(mycomplettext(b))(0)
            myeeprom.set_byte(0, CStr(mybyte + r), bytes(0), True)
            r += 1
        Next
        ' Zeros fill offsets r through 31; for "AB" that means +0 and +1 hold text and +2 to +31
        ' are cleared.
        For b = r To 31
            myeeprom.set_byte(0, CStr(mybyte + b), 0, True)
        Next
    End Sub

    Private Sub TextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave, TextBox2.Leave, TextBox3.Leave
        ' Every box writes back on leave, so edits reach the eeprom without a separate save step.
        restore_text()
    End Sub
    ''' <summary>
    ''' Counts characters below 128 as 1 and all others as 2, adding 2 for the two separators in
    ''' multi-line mode. For example, "Hallo", "Welt" and "" give 5 + 4 + 0 + 2 = 11, which is not
    ''' full.
    ''' </summary>
    Private Function full() As Boolean
        Dim i As Short
        Dim laenge As Short = 0

        For i = 0 To TextBox1.Text.Length - 1
            If AscW(TextBox1.Text(i)) < 128 Then laenge += 1 Else laenge += 2
        Next
        If einzeilig = False Then

            For i = 0 To TextBox2.Text.Length - 1
                If AscW(TextBox2.Text(i)) < 128 Then laenge += 1 Else laenge += 2
            Next
            For i = 0 To TextBox3.Text.Length - 1
                If AscW(TextBox3.Text(i)) < 128 Then laenge += 1 Else laenge += 2
            Next
            laenge += 2
        End If

        Return laenge > 30
    End Function
End Class
