' Holds an in-memory image of a device's EEPROM as numbered pages of memory_cell objects. It fills
' that image from text dump files or through a progress dialog, and writes changed cells back over
' the serial link. Reads and edits go through the get_/set_ byte and bit methods, which look cells
' up by a decimal address key; set_this_bits, and set_byte when asked, switch Status to "e".
' restore2bus picks one of four write routines from virtualside and haschecksum. Each routine
' sends only groups of four cells that hold a changed cell, tries each group up to seven times,
' and on success ends with the " 5100" frame and Status "g". The dialog Form_Fortschritt and
' form_main's reply buffers are shared with the rest of the program, so writes must run one at a
' time.
Imports System.IO
''' <summary>
''' Serializable lets the whole image, its page collections and the owner reference be serialized by
''' a formatter that honours the attribute, so every object reachable from these fields must be
''' serializable as well.
''' </summary>
<Serializable()> Public Class eeprom
    ''' <summary>
    ''' The constructor seeds both lengths. After load_standard, lenght1 is the cell count of page
    ''' 0, and the writes use it to size the progress bar. lenght2 ends as the count of the last
    ''' extra file loaded.
    ''' </summary>
    Public lenght1, lenght2 As Int16
    ''' <summary>
    ''' b_selected turns True only at the end of load_standard; the constructor sets it False.
    ''' </summary>
    Public b_selected As Boolean = False
    ''' <summary>
    ''' Read-only view of b_selected.
    ''' </summary>
    ReadOnly Property selected As Boolean
        Get
            Return b_selected
        End Get
    End Property

    ''' <summary>
    ''' The index is the page ("side"), 0 to 40, and each Collection maps decimal address text ("0",
    ''' "1", ...) to a memory_cell. Only pages 0 to 9 exist after the constructor. Higher pages stay
    ''' Nothing until initsides creates them, and any lookup on a Nothing page throws.
    ''' </summary>
    Public c_eepromvalues(40) As Collection
    ''' <summary>
    ''' The owning device. Its ToString text picks the special paths in load_standard and
    ''' restore2bus, and its s_class, serialnumber and name go into the frames and the dialog text.
    ''' </summary>
    Public o_owner As obdavio_device
    ''' <summary>
    ''' sides is read two ways in the writes. With sides_are_continual set it is the highest page
    ''' written; otherwise its decimal digits list the pages, so 135 writes pages 0, 1, 3 and 5.
    ''' </summary>
    Public sides As Int16 = 0
    ''' <summary>
    ''' Declared without a type, so it is an Object holding True. The writes compare it with
    ''' Nothing, which is true when it holds False, and then set it back to True for owners whose
    ''' ToString contains "ipakl".
    ''' </summary>
    Public sides_are_continual = True
    ''' <summary>
    ''' A virtualside above 0 sends restore2bus to the virtual write routines, and its decimal value
    ''' is spliced into the page selection frames there.
    ''' </summary>
    Public virtualside As Int16 = 0
    ''' <summary>
    ''' While resistent is True, every setter returns without touching any cell and without raising
    ''' an error.
    ''' </summary>
    Public resistent As Boolean = False
    ''' <summary>
    ''' update_main_tree compares against this value. The code sets "e" after a cell edit and "g"
    ''' after a finished write, and the tree is redrawn only when the character changes.
    ''' </summary>
    Public Status As Char = "a"
    ''' <summary>
    ''' haschecksum picks the routines that confirm a write with a summed check value instead of
    ''' reading each group back.
    ''' </summary>
    Public haschecksum As Boolean = False


    ''' <summary>
    ''' Pages 0 to 9 are created here, so load_standard, the writes and alles_unveraendert can use
    ''' them without a Nothing check. l_i_laenge seeds both length fields until a file load sets
    ''' them.
    ''' </summary>
    Sub New(ByRef l_geraet As obdavio_device, ByVal l_i_laenge As Int16)
        o_owner = l_geraet
        lenght1 = l_i_laenge
        lenght2 = l_i_laenge
        b_selected = False
        For i = 0 To 9
            c_eepromvalues(i) = New Collection
        Next
    End Sub

    ''' <summary>
    ''' Creates every page from 10 up to sides that is still Nothing and keeps existing pages with
    ''' their cells. A sides value below 10 makes the loop run zero times, and sides must not exceed
    ''' 40, the array's upper bound.
    ''' </summary>
    Public Sub initsides(ByVal sides As Byte)
        For i As Byte = 10 To sides
            If c_eepromvalues(i) Is Nothing Then
                c_eepromvalues(i) = New Collection
            End If
        Next

    End Sub

    ''' <summary>
    ''' Hands this object to the shared progress form in mode 1 and shows it modally over form_main,
    ''' so the call blocks until the form closes. The result is the form's loadOK flag, read after
    ''' it closes.
    ''' </summary>
    Public Function load_from_device() As Boolean

        Form_Fortschritt.myeeprom = Me
        Form_Fortschritt.modus = 1
        Form_Fortschritt.ShowDialog(form_main)
        load_from_device = Form_Fortschritt.loadOK
        ' Mono raises Shown only at a form's first showing, so the next read gets a fresh form.
        Form_Fortschritt.Dispose()
    End Function

    ''' <summary>
    ''' Fills page 0 from myfile and pages 1 to 9 from myfile2 to myfile10; an argument left at
    ''' "leer" skips its page. Each page is keyed from "0" upward. Collection.Add raises on a key
    ''' that already exists, so the pages must be empty when this runs.
    ''' </summary>
    Public Sub load_standard(ByVal myfile As String, Optional ByVal myfile2 As String = "leer", Optional ByVal myfile3 As String = "leer", Optional ByVal myfile4 As String = "leer", Optional ByVal myfile5 As String = "leer", Optional ByVal myfile6 As String = "leer", Optional ByVal myfile7 As String = "leer", Optional ByVal myfile8 As String = "leer", Optional ByVal myfile9 As String = "leer", Optional ByVal myfile10 As String = "leer")
        Dim j, i As Int16
        Dim sr As StreamReader
        j = 0
        sr = New StreamReader(myfile)
        Do While Not sr.EndOfStream
            Dim myline As String
            myline = sr.ReadLine
            ' Only lines of exactly 28 characters carry data; all other lines are skipped.
            ' Positions 5, 8, ..., 26 give eight two-character fields, the last ending at
            ' character 28, and each field becomes one cell, so 32 such lines give keys "0" to
            ' "255".
            If myline.Length = 28 Then
                For i = 5 To 26 Step 3
                    Dim erg As New memory_cell(myline.Substring(i, 2))
                    c_eepromvalues(0).Add(erg, j)
                    j = j + 1
                Next
            End If
        Loop
        sr.Close()
        ' j is now the number of cells read from the first file, for example 256 for 32 data
        ' lines.
        lenght1 = j
        If myfile2 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile2)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(1).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        ' When myfile2 is "leer", j still holds the first file's count here.
        lenght2 = j
        If myfile3 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile3)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(2).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        If myfile4 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile4)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(3).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        If myfile5 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile5)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(4).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        If myfile6 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile6)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(5).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        If myfile7 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile7)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(6).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        If myfile8 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile8)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(7).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        If myfile9 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile9)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(8).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        If myfile10 <> "leer" Then
            j = 0
            sr = New StreamReader(myfile10)
            Do While Not sr.EndOfStream
                Dim myline As String
                myline = sr.ReadLine
                If myline.Length = 28 Then
                    For i = 5 To 26 Step 3
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(9).Add(erg, j)
                        j = j + 1
                    Next
                End If
            Loop
            sr.Close()
        End If
        ' lenght2 is set again to the count of the last file actually read, or to the first file's
        ' count if no extra file was given.
        lenght2 = j
        ' For owners whose ToString names none of these three types, every cell is flagged
        ' changed, so the next restore2bus sends the whole image. For the three named types the
        ' flags are left as they are.
        If Not (o_owner.ToString.Contains("tLeser_M") Or o_owner.ToString.Contains("Fbo1100Device") Or o_owner.ToString.Contains("Ami11603Device")) Then
            Me.alles_geaendert()
        End If
        b_selected = True

    End Sub

    ''' <summary>
    ''' Copies one dump file into every page from startside to endside. Each page gets its own
    ''' memory_cell per byte, all under the same address key, so those pages must exist (through
    ''' initsides for pages above 9) and be empty.
    ''' </summary>
    Public Sub load_standard_database(ByVal myfile As String, ByVal startside As Byte, ByVal endside As Byte)
        Dim j, i As Int16
        Dim sr As StreamReader
        j = 0
        sr = New StreamReader(myfile)
        Do While Not sr.EndOfStream
            Dim myline As String
            myline = sr.ReadLine
            If myline.Length = 28 Then
                For i = 5 To 26 Step 3
                    For k As Int16 = startside To endside
                        Dim erg As New memory_cell(myline.Substring(i, 2))
                        c_eepromvalues(k).Add(erg, j)
                    Next
                    ' j advances once per byte, not once per page, so each page gets the same run
                    ' of keys "0", "1", and so on.
                    j = j + 1
                Next
            End If
        Loop
        sr.Close()
    End Sub

    ''' <summary>
    ''' Address keys are decimal text, and an integer argument becomes its decimal string, so
    ''' get_byte(0, 5) reads key "5". A missing key makes Collection.Item raise an
    ''' ArgumentException.
    ''' </summary>
    Public Function get_byte(ByVal l_i_side As Int16, ByVal l_s_adresse As String) As Byte
        Dim erg As memory_cell
        erg = c_eepromvalues(l_i_side).Item(l_s_adresse)
        Return erg.value
    End Function
    ''' <summary>
    ''' Same lookup as get_byte, but it returns the cell's hexvalue text, which the writes splice
    ''' straight into the bus frames.
    ''' </summary>
    Public Function get_byte_hex(ByVal l_i_side As Int16, ByVal l_s_adresse As String) As String
        Dim erg As memory_cell
        erg = c_eepromvalues(l_i_side).Item(l_s_adresse)
        Return erg.hexvalue
    End Function
    ''' <summary>
    ''' Writes only when the value differs, so setting the same byte again neither calls set_value
    ''' nor touches Status. With update True, Status moves to "e" and the tree is redrawn if Status
    ''' was not "e" already.
    ''' </summary>
    Public Sub set_byte(ByVal l_i_side As Int16, ByVal l_s_adresse As String, ByVal l_byte As Byte, Optional ByVal update As Boolean = False)
        If Not resistent Then
            Dim erg As memory_cell
            erg = c_eepromvalues(l_i_side).Item(l_s_adresse)
            If erg.value <> l_byte Then
                erg.set_value(l_byte)
                If update Then
                    Dim oldchar As Char = Status
                    Status = "e"
                    Me.update_main_tree(oldchar)
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Überprüft den Wert des angegebenen Bits
    ''' </summary>
    ''' <param name="l_i_side">die Seite, welche abgefragt werden soll</param>
    ''' <param name="l_s_adresse">die Adresse, welche abgefragt werden soll</param>
    ''' <param name="l_i_index">die gewünschte Index der Adresse 3 für Bit drei</param>
    ''' <returns>Liefert True, sofern Bit an oben genannter Stelle im angegebenen Byte true ist</returns>
    Public Function get_bit(ByVal l_i_side As Int16, ByVal l_s_adresse As String, ByVal l_i_index As Int16) As Boolean
        Dim erg As memory_cell
        Dim bitfolge As String
        erg = c_eepromvalues(l_i_side).Item(l_s_adresse)
        ' The byte is rendered as an 8-character bit string, padded on the left with "0" and cut
        ' to its last 8 characters.
        bitfolge = Right("00000000" & Dec2Bin(erg.value), 8)
        ' Maps the bit index to string position 7 - index, so bit 7 is the leftmost character.
        ' With "00000101", index 0 reads position 7 ("1") and index 1 reads position 6 ("0"). The
        ' index must be 0 to 7, otherwise Chars raises.
        l_i_index = 0 - (l_i_index - 7)
        If bitfolge.Chars(l_i_index) = "1" Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Spezifiziert einen wert von Bits
    ''' </summary>
    ''' <param name="l_i_side">Die bezeichnung der Seite auf deren Welchen sich der Wert bzieht</param>
    ''' <param name="l_s_adresse">Die Addresse innerhalb eines EEPROM</param>
    ''' <param name="l_i_start">Die Coputerbezogene Startposition des Bits (3 für 4tes zählen von linke, wie es computer wollen halt...)</param>
    ''' <param name="l_i_laenge">Die Anzahl der zu nehmenden zeichen (Wird beim 4. bit mit 3 Stellen angenommen</param>
    ''' <returns>liefert die Unterfolge von Binärwerten gegebenen Wert zurück</returns>
    Public Function get_bits(ByVal l_i_side As Int16, ByVal l_s_adresse As String, ByVal l_i_start As Int16, ByVal l_i_laenge As Int16) As String
        Dim erg As memory_cell
        erg = c_eepromvalues(l_i_side).Item(l_s_adresse)
        Dim bitfolge As String
        bitfolge = Right("00000000" & Dec2Bin(erg.value), 8)

        ' After this, l_i_start is a string position. Bit 5 becomes position 2, and with length 3
        ' the else branch returns characters 2 to 4, which are bits 5, 4 and 3.
        l_i_start = 0 - (l_i_start - 7)

        If l_i_laenge > 8 - l_i_start Then
            ' With more bits than remain in this byte, this byte gives the bits from the start index down to bit 0,
            ' and the rest is read from bit 7 of the next address. Example: start 3 with length 10
            ' takes 4 bits here and asks for 10 - 8 + 4 = 6 bits from address + 1. The next
            ' address is CInt + 1, so the address must be decimal text.
            Return bitfolge.Substring(l_i_start) + get_bits(l_i_side, CInt(l_s_adresse) + 1, 7, l_i_laenge - 8 + l_i_start)
        Else
            ' Otherwise the bits fit in this byte and are taken from here alone.
            Return bitfolge.Substring(l_i_start, l_i_laenge)
        End If

    End Function
    ''' <summary>
    ''' setzt einen Bit Folge rekursiv, solang sie länger ist als 8 Stellen umbricht die Methode und sucht die jeweiliege Zelle auf, um sie Verändern zu können.
    ''' </summary>
    ''' <param name="l_i_side">welche Seite</param>
    ''' <param name="l_s_adresse">welche Adresse (String, da Hex Buchstaben beinhalten kann)</param>
    ''' <param name="l_i_start">ab welcher Addresse</param>
    ''' <param name="l_s_bitfolge">welche Bitfolge</param>
    Public Sub set_bits(ByVal l_i_side As Int16, ByVal l_s_adresse As String, ByVal l_i_start As Int16, ByVal l_s_bitfolge As String, ByVal l_i_laenge As Int16)
        If Not resistent Then
            ' Pads with zeros on the left, or keeps only the rightmost characters, so the string
            ' is exactly l_i_laenge long; "11" with length 4 becomes "0011".
            l_s_bitfolge = Right("000000000000000000000000000000" & l_s_bitfolge, l_i_laenge)
            Dim rest As Int16
            ' rest counts the cells the bits touch, since the first cell holds l_i_start + 1 of
            ' them (bits l_i_start down to 0). Start 3 with 10 bits gives Ceiling(14 / 8) = 2, and
            ' start 5 with 3 bits gives Ceiling(5 / 8) = 1.
            rest = Math.Ceiling((l_s_bitfolge.Length + 7 - l_i_start) / 8)
            ' The first cell gets at most 8 characters, and set_this_bits keeps only those that
            ' fit from l_i_start downward. With start 3 and 10 bits, the first 4 go to bits 3 to
            ' 0.
            If l_s_bitfolge.Length > 8 Then
                set_this_bits(l_i_side, l_s_adresse, l_i_start, l_s_bitfolge.Substring(0, 8))
            Else
                set_this_bits(l_i_side, l_s_adresse, l_i_start, l_s_bitfolge)
            End If

            If rest > 1 Then
                ' The remainder begins after the l_i_start + 1 characters just written and goes to
                ' the next decimal address, starting from bit 7. In the example, the remaining 6
                ' bits go to address + 1, where rest is Ceiling(6 / 8) = 1, so the recursion
                ' stops.
                set_bits(l_i_side, CInt(l_s_adresse) + 1, 7, l_s_bitfolge.Substring(1 + l_i_start), l_s_bitfolge.Substring(1 + l_i_start).Length)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Setzt Bitfolgen innerhalb einer Zelle oder mehrerer aufeinanderfolgenden Zellen
    ''' </summary>
    ''' <param name="l_i_side">die Gewünschte Seite</param>
    ''' <param name="l_s_adresse">die Bezeichnung der Zelle (Dezimal oder Hex)</param>
    ''' <param name="l_i_start">der start innerhalb der Zelle (wert von 0 bis 7)</param>
    ''' <param name="l_s_bitfolge">die zu setzende Bitfolge</param>
    Private Sub set_this_bits(ByVal l_i_side As Int16, ByVal l_s_adresse As String, ByVal l_i_start As Int16, ByVal l_s_bitfolge As String)
        If Not resistent Then
            Dim erg As memory_cell
            erg = c_eepromvalues(l_i_side).Item(l_s_adresse)
            Console.WriteLine("Neuer start: " & l_i_start)
            Console.WriteLine("Neue adresse: " & l_s_adresse)
            Console.WriteLine("Neue bitfolge: " & l_s_bitfolge)

            Dim bitfolge As String = Right("00000000" & Dec2Bin(erg.value), 8)

            ' l_i_start becomes the string position 7 - start, and bitupperorigin is the position
            ' where the inserted bits end.
            l_i_start = 0 - (l_i_start - 7)
            Dim bitupperorigin As Int16 = l_i_start + l_s_bitfolge.Length

            ' If the new bits end inside the byte, the tail of the old string is kept. For
            ' "10110000" with "01" at bit 5, the position is 2 and the end is 4, so "10" + "01" +
            ' "0000" gives "10010000".
            If bitupperorigin < 8 Then
                bitfolge = bitfolge.Substring(0, l_i_start) + l_s_bitfolge + bitfolge.Substring(bitupperorigin)
            Else
                ' Otherwise the string can grow longer than 8, and only its first 8 characters are
                ' written below. This drops the overflow that set_bits hands on to the next
                ' address.
                bitfolge = bitfolge.Substring(0, l_i_start) + l_s_bitfolge
            End If

            ' Bin2Dec's result goes to set_value even when it equals the old value, unlike in
            ' set_byte.
            erg.set_value(Bin2Dec(bitfolge.Substring(0, 8)))
            Console.WriteLine("Neuer Bin Wert: " & bitfolge)
            Console.WriteLine("Neuer Wert Zelle: " & erg.value)

            ' Every call here moves Status to "e", so set_bit and set_bits always count as edits.
            Dim oldchar As Char = Status
            Status = "e"
            Me.update_main_tree(oldchar)

        End If

    End Sub
    ''' <summary>
    ''' Setzt einen Bestimmten Bit innerhalb einer Zelle
    ''' </summary>
    ''' <param name="l_s_side">Die Zielseite</param>
    ''' <param name="l_s_adresse">Die Adresse Innerhalb des Eproms</param>
    ''' <param name="l_i_index">der index (e.i. das wievielte Bit in der Reihe)</param>
    ''' <param name="l_b_wert">der wert, der gesetzt werden soll</param>
    Public Sub set_bit(ByVal l_s_side As Int16, ByVal l_s_adresse As String, ByVal l_i_index As Int16, ByVal l_b_wert As Boolean)
        If Not resistent Then
            ' l_i_index uses get_bit's numbering: 7 is the leftmost bit and 0 the rightmost.
            If l_b_wert Then
                set_this_bits(l_s_side, l_s_adresse, l_i_index, "1")
            Else
                set_this_bits(l_s_side, l_s_adresse, l_i_index, "0")
            End If
        End If

    End Sub

    '''<summary>
    '''Schreibt alle Einträge der Eeprom collection zurück auf den Bus
    '''</summary>
    Public Sub restore2bus()
        ' Owners with fw_version 4095 get two extra frames before any page is written.
        ' form_main.kennungsabfrage stays True during their 1.2 seconds of waits and is reset
        ' afterwards. This runs before the dispatch below, so it also precedes the virtual and
        ' checksum writes.
        If o_owner.fw_version = 4095 Then
            form_main.kennungsabfrage = True 'TraceThread
            form_main.akt_device = Me.o_owner
            SerialPort_senden(" 580" & Me.o_owner.s_class)
            System.Threading.Thread.Sleep(200)
            SerialPort_senden(" 5" & Right("00000" & Hex(Me.o_owner.serialnumber), 5) & "C0")
            System.Threading.Thread.Sleep(1000)
            form_main.kennungsabfrage = False
        End If
        ' virtualside wins over haschecksum. restore_v_eeprom_2bus itself moves on to the checksum
        ' variant when haschecksum is set.
        If Me.virtualside > 0 Then
            Me.restore_v_eeprom_2bus()
        ElseIf Me.haschecksum Then
            Me.restore2bus_checksum()
        Else
            Dim l_i_side, l_i_counter1, j As Int16
            j = 0
            ' The dialog is reused from earlier runs, so its progress value is reset. The cancel
            ' button is hidden because none of these loops checks for a cancel.
            Form_Fortschritt.ProgressBar1.Value = 0
            Form_Fortschritt.b_abbrechen.Visible = False
            If Me.sides_are_continual = Nothing And o_owner.ToString.Contains("ipakl") Then
                Me.sides_are_continual = True
            End If
            ' For a tLeser_M owner whose grundzustand flag is set, the " 8800" and " 8880" frames
            ' are sent first. Each is followed by a wait for its reply before page writing begins,
            ' and the flag is cleared only when both replies arrive.
            If Me.o_owner.ToString.Contains("tLeser_M") Then
                Dim me2 As tLeser_M = Me.o_owner
                If me2.grundzustand Then
                    Form_Fortschritt.ProgressBar1.Visible = False
                    Form_Fortschritt.Text = set_string(641, "Datenübertragung")
                    Form_Fortschritt.Label1.Text = set_string(937, "Grundzustand laden")
                    Form_Fortschritt.Label2.Text = ""
                    Form_Fortschritt.Show(form_main)
                    System.Windows.Forms.Application.DoEvents()
                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                    System.Threading.Thread.Sleep(500)
                    SerialPort_senden(" 810" & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                    System.Threading.Thread.Sleep(400)
                    SerialPort_senden(" 8800")
                    Dim timer As Integer = 0
                    ' Polls form_main.s_TraceBuf, without its first character, every 500 ms.
                    ' Messages are pumped once, at the tenth poll. At the 30th poll, about 15
                    ' seconds, the dialog closes, an error shows and the whole write is abandoned
                    ' with grundzustand still set.
                    Do Until form_main.s_TraceBuf.Substring(1) = "8801"
                        System.Threading.Thread.Sleep(500)
                        If timer = 10 Then
                            System.Windows.Forms.Application.DoEvents()
                        End If
                        timer = timer + 1
                        If timer = 30 Then


                            Form_Fortschritt.ProgressBar1.Visible = True
                            Form_Fortschritt.Close()
                            MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                            Exit Sub
                        End If
                    Loop
                    SerialPort_senden(" 8880")
                    timer = 0
                    ' The second reply gets the same 30-poll limit, with the counter reset above.
                    Do Until form_main.s_TraceBuf.Substring(1) = "8881"
                        System.Threading.Thread.Sleep(500)
                        If timer = 10 Then
                            System.Windows.Forms.Application.DoEvents()
                        End If
                        timer = timer + 1
                        If timer = 30 Then


                            Form_Fortschritt.ProgressBar1.Visible = True
                            Form_Fortschritt.Close()
                            MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                            Exit Sub
                        End If
                    Loop
                    me2.grundzustand = False
                    Form_Fortschritt.ProgressBar1.Visible = True
                End If
            End If

            ' The Fbo1100Device path first sends page 0's cells "0" and "1" as hex in a " 8200"
            ' frame. It then selects the device again and waits only for the "8801" reply.
            If Me.o_owner.ToString.Contains("Fbo1100Device") Then
                Dim me2 As Fbo1100Device = Me.o_owner
                If me2.grundzustand Then
                    Form_Fortschritt.ProgressBar1.Visible = False
                    Form_Fortschritt.Text = set_string(641, "Datenübertragung")
                    Form_Fortschritt.Label1.Text = set_string(937, "Grundzustand laden")
                    Form_Fortschritt.Label2.Text = ""
                    Form_Fortschritt.Show(form_main)
                    System.Windows.Forms.Application.DoEvents()
                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                    System.Threading.Thread.Sleep(500)
                    SerialPort_senden(" 810" & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                    System.Threading.Thread.Sleep(400)
                    SerialPort_senden(" 8200" & Me.get_byte_hex(0, 0) & Me.get_byte_hex(0, 1))
                    System.Threading.Thread.Sleep(250)
                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                    System.Threading.Thread.Sleep(500)
                    SerialPort_senden(" 810" & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                    System.Threading.Thread.Sleep(400)
                    SerialPort_senden(" 8800")
                    Dim timer As Integer = 0
                    Do Until form_main.s_TraceBuf.Substring(1) = "8801"
                        System.Threading.Thread.Sleep(500)
                        If timer = 10 Then
                            System.Windows.Forms.Application.DoEvents()
                        End If
                        timer = timer + 1
                        If timer = 30 Then


                            Form_Fortschritt.ProgressBar1.Visible = True
                            Form_Fortschritt.Close()
                            MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                            Exit Sub
                        End If
                    Loop


                    Form_Fortschritt.ProgressBar1.Visible = True
                    me2.grundzustand = False
                End If
            End If
            ' The Ami11603Device path sends only " 8880" and accepts either "8801" or "8881" as
            ' its reply.
            If Me.o_owner.ToString.Contains("Ami11603Device") Then
                Dim me2 As Ami11603Device = Me.o_owner
                If me2.grundzustand Then
                    Form_Fortschritt.ProgressBar1.Visible = False
                    Form_Fortschritt.Text = set_string(641, "Datenübertragung")
                    Form_Fortschritt.Label1.Text = set_string(937, "Grundzustand laden")
                    Form_Fortschritt.Label2.Text = ""
                    Form_Fortschritt.Show(form_main)
                    System.Windows.Forms.Application.DoEvents()
                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                    System.Threading.Thread.Sleep(500)
                    SerialPort_senden(" 810" & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                    System.Threading.Thread.Sleep(400)
                    SerialPort_senden(" 8880")
                    Dim timer As Integer = 0
                    Do Until (form_main.s_TraceBuf.Substring(1) = "8801") Or (form_main.s_TraceBuf.Substring(1) = "8881")
                        System.Threading.Thread.Sleep(500)
                        If timer = 10 Then
                            System.Windows.Forms.Application.DoEvents()
                        End If
                        timer = timer + 1
                        If timer = 30 Then


                            Form_Fortschritt.ProgressBar1.Visible = True
                            Form_Fortschritt.Close()
                            MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                            Exit Sub
                        End If
                    Loop


                    Form_Fortschritt.ProgressBar1.Visible = True
                    me2.grundzustand = False
                End If
            End If

            ' max is the last page index: sides itself when pages are continual, otherwise the
            ' last decimal digit of sides, so 135 gives 5.
            Dim max As Int16
            If Me.sides_are_continual Then
                max = Me.sides
            Else
                max = Right(Me.sides.ToString, 1)
            End If
            For l_i_side = 0 To max
                Dim skipside As Boolean = False
                ' In the digit form, page 0 is always written and any other page only if its digit
                ' appears in sides. So 135 writes pages 0, 1, 3 and 5 and skips 2 and 4.
                If Not Me.sides_are_continual And l_i_side <> 0 Then
                    If Not Me.sides.ToString.Contains(l_i_side) Then
                        skipside = True
                    End If
                End If
                If Not skipside Then
                    Form_Fortschritt.Text = set_string(641, "Datenübertragung")
                    If Not Form_Fortschritt.Visible Then
                        Form_Fortschritt.Show(form_main)
                    End If
                    Form_Fortschritt.Label1.Text = set_string(423, "Gerät: ") + Me.o_owner.name
                    Form_Fortschritt.Label2.Text = set_string(439, "Daten werden auf EEPROM Seite:") & l_i_side & set_string(440, " geschrieben")
                    ' Progress steps once per group of four cells. Page 0 uses lenght1 / 4, so 256
                    ' cells give 64 steps; other pages use their cell count / 4.
                    If l_i_side = 0 Then
                        Form_Fortschritt.ProgressBar1.Maximum = Me.lenght1 / 4
                    Else
                        Form_Fortschritt.ProgressBar1.Maximum = Me.c_eepromvalues(l_i_side).Count / 4
                    End If
                    Form_Fortschritt.ProgressBar1.Step = 1
                    System.Windows.Forms.Application.DoEvents()
                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                    System.Threading.Thread.Sleep(500)
                    ' Only the first hex digit of the page goes into this frame. Pages above 15
                    ' have a two-digit hex number and get an extra frame with both digits, so page
                    ' 18 sends "1" here and " 8112" next.
                    SerialPort_senden(" 81" & Hex(l_i_side).Substring(0, 1) & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                    If l_i_side > 15 Then
                        System.Threading.Thread.Sleep(280)
                        SerialPort_senden(" 81" & Right("0" & Hex(l_i_side), 2))
                    End If
                    System.Threading.Thread.Sleep(400)
                    ' Cells are taken four at a time by the keys counter to counter + 3. Every
                    ' page's count must therefore be a multiple of 4, with keys from "0" upward,
                    ' or the lookup raises. Groups with no changed cell are skipped after a 40 ms
                    ' pause.
                    For l_i_counter1 = 0 To Me.c_eepromvalues(l_i_side).Count - 1 Step 4
                        Dim erg0, erg1, erg2, erg3 As memory_cell
                        erg0 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1))
                        erg1 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1 + 1))
                        erg2 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1 + 2))
                        erg3 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1 + 3))
                        ''wenn bei der holung der daten eine Änderung auftrat (Gerätename etwas) dann muss wieder auf die erste Werteschleife zurückgegangene werden
                        If erg0.b_changed Or erg1.b_changed Or erg2.b_changed Or erg3.b_changed Then
                            ' Each group gets up to seven attempts. Attempts after the first
                            ' select the device and page again before sending.
                            For h As Int16 = 0 To 6
                                If h > 0 Then
                                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                                    System.Threading.Thread.Sleep(250)
                                    SerialPort_senden(" 81" & Hex(l_i_side).Substring(0, 1) & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                                    If l_i_side > 15 Then
                                        System.Threading.Thread.Sleep(280)
                                        SerialPort_senden(" 81" & Right("0" & Hex(l_i_side), 2))
                                    End If
                                    System.Threading.Thread.Sleep(400)
                                End If

                                ' Each " 82" frame carries a two-digit hex address and two cells.
                                ' A pair is sent only if one of its two cells changed, and the
                                ' address keeps only the last two hex digits of the counter.
                                If erg0.b_changed Or erg1.b_changed Then
                                    SerialPort_senden(" 82" & Right("00" & Hex(l_i_counter1), 2) & erg0.hexvalue & erg1.hexvalue)
                                    System.Threading.Thread.Sleep(250)
                                End If
                                If erg2.b_changed Or erg3.b_changed Then
                                    SerialPort_senden(" 82" & Right("00" & Hex(l_i_counter1 + 2), 2) & erg2.hexvalue & erg3.hexvalue)
                                    System.Threading.Thread.Sleep(250)
                                End If
                                form_main.s_QBuf = ""
                                ' speicher_lesen is called again for as long as it returns
                                ' "weiter", with j as its running counter. The reply it leaves in
                                ' s_QBuf is checked next.
                                Do While speicher_lesen(l_i_side, Right("00" & Hex(l_i_counter1), 2), Me.o_owner.s_class.Substring(0, 1), Me.o_owner.serialnumber, j) = "weiter"
                                    j = j + 1
                                    System.Threading.Thread.Sleep(250)
                                Loop
                                ' A 9-character reply holds one leading character and eight hex
                                ' digits for the four cells. Each sent pair is compared with its
                                ' four digits, and a pair that was not sent counts as matching. On
                                ' a match, the flags of all four cells clear and the next group
                                ' follows.
                                If form_main.s_QBuf.Length = 9 Then
                                    Dim vergs As Boolean = True
                                    Dim verg2 As Boolean = True
                                    If erg0.b_changed Or erg1.b_changed Then
                                        vergs = (form_main.s_QBuf.Substring(1, 4) = erg0.hexvalue & erg1.hexvalue)
                                    End If
                                    If erg2.b_changed Or erg3.b_changed Then
                                        verg2 = (form_main.s_QBuf.Substring(5, 4) = erg2.hexvalue & erg3.hexvalue)
                                    End If
                                    If vergs And verg2 Then
                                        erg0.b_changed = False
                                        erg1.b_changed = False
                                        erg2.b_changed = False
                                        erg3.b_changed = False
                                        Console.WriteLine("Vergleichsergebnis war ok")
                                        j = 2
                                        Exit For
                                    End If
                                Else
                                    ' A reply that is not 9 characters long on the seventh attempt
                                    ' ends the write with "Gerät nicht gefunden"; earlier attempts
                                    ' reselect and retry.
                                    If h = 6 Then
                                        Form_Fortschritt.Close()
                                        Console.WriteLine(form_main.s_QBuf)
                                        MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
                                        Exit Sub
                                    End If
                                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                                    System.Threading.Thread.Sleep(250)
                                    SerialPort_senden(" 81" & Hex(l_i_side).Substring(0, 1) & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                                    If l_i_side > 15 Then
                                        System.Threading.Thread.Sleep(280)
                                        SerialPort_senden(" 81" & Right("0" & Hex(l_i_side), 2))
                                    End If
                                    System.Threading.Thread.Sleep(400)
                                End If
                                ' Reaching this point on the seventh attempt means a 9-character
                                ' reply that did not match, so the write ends with "Fehler beim
                                ' Beschreiben". Groups already confirmed keep their cleared flags.
                                If h = 6 Then
                                    Form_Fortschritt.Close()
                                    MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                                    Exit Sub
                                End If
                                ' j is set back to 2 for the next speicher_lesen sequence.
                                j = 2
                            Next
                        Else
                            System.Threading.Thread.Sleep(40)
                        End If
                        Form_Fortschritt.ProgressBar1.PerformStep()
                    Next
                End If
                ' The dialog is closed after every page, skipped or not. The Visible check shows
                ' it again for the next page that is written.
                Form_Fortschritt.Close()
            Next
            ' " 5100" and Status "g" follow only when every page finished, because the early exits
            ' above skip both.
            SerialPort_senden(" 5100")
            Dim oldchar As Char = Status
            Status = "g"
            Me.update_main_tree(oldchar)
        End If
    End Sub
    ''' <summary>
    ''' Schreibt die Eeprom Collection zurück auf den Bus
    ''' </summary>
    ''' <remarks>Erst auf max verbindliche Werte testen.</remarks>
    Public Sub restore2bus_checksum()
        If Me.virtualside > 0 Then
            Me.restore_v_eeprom_2bus_checksum()
        Else
            Dim l_i_side, l_i_counter1, k, j As Int16
            ' cs_std gathers the values of every pair sent, by their position 0 to 3 in the group,
            ' across all pages and all attempts. It is compared with the device's reply at the
            ' end.
            Dim cs_std As New checksum
            j = 0
            Form_Fortschritt.ProgressBar1.Value = 0
            Form_Fortschritt.b_abbrechen.Visible = False
            If Me.sides_are_continual = Nothing And o_owner.ToString.Contains("ipakl") Then
                Me.sides_are_continual = True
            End If

            Dim max As Int16
            If Me.sides_are_continual Then
                max = Me.sides
            Else
                max = Right(Me.sides.ToString, 1)
            End If
            For l_i_side = 0 To max
                Dim skipside As Boolean = False
                If Not Me.sides_are_continual And l_i_side <> 0 Then
                    If Not Me.sides.ToString.Contains(l_i_side) Then
                        skipside = True
                    End If
                End If
                If Not skipside Then
                    Form_Fortschritt.Text = set_string(641, "Datenübertragung")
                    If Not Form_Fortschritt.Visible Then
                        Form_Fortschritt.Show(form_main)
                    End If
                    Form_Fortschritt.Label1.Text = set_string(423, "Gerät: ") + Me.o_owner.name
                    Form_Fortschritt.Label2.Text = set_string(439, "Daten werden auf EEPROM Seite:") & l_i_side & set_string(440, " geschrieben")
                    ' Unlike in restore2bus, every page's progress range comes from lenght1.
                    Form_Fortschritt.ProgressBar1.Maximum = Me.lenght1 / 4
                    Form_Fortschritt.ProgressBar1.Step = 1
                    System.Windows.Forms.Application.DoEvents()
                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                    System.Threading.Thread.Sleep(500)
                    ' Here the page goes into the frame as its decimal number, and pages above 15
                    ' get no second frame.
                    SerialPort_senden(" 81" & l_i_side & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                    System.Threading.Thread.Sleep(400)
                    For l_i_counter1 = 0 To Me.c_eepromvalues(l_i_side).Count - 1 Step 4
                        Dim erg0, erg1, erg2, erg3 As memory_cell
                        erg0 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1))
                        erg1 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1 + 1))
                        erg2 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1 + 2))
                        erg3 = c_eepromvalues(l_i_side).Item(CStr(l_i_counter1 + 3))
                        ''wenn bei der holung der daten eine Änderung auftrat (Gerätename etwas) dann muss wieder auf die erste Werteschleife zurückgegangene werden
                        If erg0.b_changed Or erg1.b_changed Or erg2.b_changed Or erg3.b_changed Then
                            For h As Int16 = 0 To 6
                                form_main.s_QBuf = ""
                                If h > 0 Then
                                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                                    System.Threading.Thread.Sleep(250)
                                    SerialPort_senden(" 81" & l_i_side & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                                    System.Threading.Thread.Sleep(400)
                                End If

                                ' There is no read-back here. A group counts as written when
                                ' s_QBuf holds "%1" after its frames, and b_changed is not cleared
                                ' group by group.
                                If erg0.b_changed Or erg1.b_changed Then
                                    SerialPort_senden(" 82" & Right("00" & Hex(l_i_counter1), 2) & erg0.hexvalue & erg1.hexvalue)
                                    cs_std.AddValue(0, erg0.value)
                                    cs_std.AddValue(1, erg1.value)
                                    System.Threading.Thread.Sleep(350)
                                End If
                                If erg2.b_changed Or erg3.b_changed Then
                                    SerialPort_senden(" 82" & Right("00" & Hex(l_i_counter1 + 2), 2) & erg2.hexvalue & erg3.hexvalue)
                                    cs_std.AddValue(2, erg2.value)
                                    cs_std.AddValue(3, erg3.value)
                                    System.Threading.Thread.Sleep(350)
                                End If
                                ' "%1" ends the attempts for this group. Otherwise the device is
                                ' selected again, and the seventh failure ends the write with
                                ' "Gerät nicht gefunden".
                                If form_main.s_QBuf = "%1" Then
                                    Exit For
                                Else

                                    If h = 6 Then
                                        Form_Fortschritt.Close()
                                        Console.WriteLine(form_main.s_QBuf)
                                        MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
                                        Exit Sub
                                    End If
                                    SerialPort_senden(" 580" & Me.o_owner.s_class)
                                    System.Threading.Thread.Sleep(250)
                                    SerialPort_senden(" 81" & l_i_side & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                                    System.Threading.Thread.Sleep(250)
                                End If
                                j = 2
                            Next
                        Else
                            System.Threading.Thread.Sleep(40)
                        End If
                        Form_Fortschritt.ProgressBar1.PerformStep()
                    Next
                End If
                Form_Fortschritt.Close()
            Next
            ' The check runs only if cs_std received any value. After " 88C0", s_QBuf is polled
            ' every 250 ms for a 9-character reply whose last eight characters equal
            ' cs_std.ReturnAsString; a match clears all change flags on pages 0 to 9. The loop
            ' allows 100 rounds but gives up at the tenth, about 2.5 seconds, sending " 5100" and
            ' leaving Status unchanged.
            If cs_std.wasChanged Then
                form_main.s_QBuf = ""
                SerialPort_senden(" 88C0")
                For o = 1 To 100
                    System.Threading.Thread.Sleep(250)
                    If form_main.s_QBuf.Length = 9 AndAlso cs_std.ReturnAsString = form_main.s_QBuf.Substring(1) Then
                        Me.alles_unveraendert()
                        Exit For
                    Else
                        If o = 10 Then
                            MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                            SerialPort_senden(" 5100")
                            Exit Sub
                        End If
                    End If
                Next
            End If
            SerialPort_senden(" 5100")
            Dim oldchar As Char = Status
            Status = "g"
            Me.update_main_tree(oldchar)
        End If
    End Sub
    Public Sub restore_v_eeprom_2bus()
        If Me.haschecksum Then
            Me.restore_v_eeprom_2bus_checksum()
        Else
            ' k is never assigned, so it keeps 0 and this routine reads page 0 of the image.
            ' virtualside decides where on the device that page lands.
            Dim l_i_counter1, k, j, i, j2, i2 As Int16
            j2 = 0
            ' j starts at -1, so the first changed group always sends the page selection.
            j = -1
            i = -1
            Form_Fortschritt.ProgressBar1.Value = 0
            Form_Fortschritt.b_abbrechen.Visible = False
            Form_Fortschritt.Text = set_string(641, "Datenübertragung")
            Form_Fortschritt.Show(form_main)
            Form_Fortschritt.Label1.Text = set_string(423, "Gerät: ") + Me.o_owner.name
            Form_Fortschritt.ProgressBar1.Maximum = Me.c_eepromvalues(k).Count / 4
            Form_Fortschritt.ProgressBar1.Step = 1
            Form_Fortschritt.Label2.Text = ""
            System.Windows.Forms.Application.DoEvents()
            ' A 3-second pause comes before the first frame.
            System.Threading.Thread.Sleep(3000)
            SerialPort_senden(" 580" & Me.o_owner.s_class)
            System.Threading.Thread.Sleep(500)
            For l_i_counter1 = 0 To Me.c_eepromvalues(k).Count - 1 Step 4
                Form_Fortschritt.ProgressBar1.PerformStep()
                System.Windows.Forms.Application.DoEvents()

                Dim erg0, erg1, erg2, erg3 As memory_cell
                erg0 = c_eepromvalues(k).Item(CStr(l_i_counter1))
                erg1 = c_eepromvalues(k).Item(CStr(l_i_counter1 + 1))
                erg2 = c_eepromvalues(k).Item(CStr(l_i_counter1 + 2))
                erg3 = c_eepromvalues(k).Item(CStr(l_i_counter1 + 3))
                ''wenn bei der holung der daten eine Änderung auftrat (Gerätename etwas) dann muss wieder auf die erste Werteschleife zurückgegangene werden
                If erg0.b_changed Or erg1.b_changed Or erg2.b_changed Or erg3.b_changed Then

                    ' The flat address splits into a 256-cell block i and an offset i2: counter
                    ' 300 gives i = 1 and i2 = 44, sent as "2C". A new selection is sent only when
                    ' the block number rises past the last one selected.
                    i = Int(l_i_counter1 / 256)
                    i2 = l_i_counter1 - (i * 256)
                    If i > j Then
                        j = i
                        Form_Fortschritt.Label2.Text = set_string(439, "Daten werden auf EEPROM Seite:") & Me.virtualside & j & set_string(440, " geschrieben")
                        System.Windows.Forms.Application.DoEvents()
                        j = i
                        ' The selection uses decimal text: first block j with the 5-digit hex
                        ' serial, then virtualside followed by j.
                        SerialPort_senden(" 81" & j & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                        System.Threading.Thread.Sleep(250)
                        SerialPort_senden(" 81" & Me.virtualside & j)
                    End If
                    For h As Int16 = 0 To 6
                        If h > 0 Then
                            SerialPort_senden(" 580" & Me.o_owner.s_class)
                            System.Threading.Thread.Sleep(250)
                            SerialPort_senden(" 81" & j & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                            System.Threading.Thread.Sleep(250)
                            SerialPort_senden(" 81" & Me.virtualside & j)
                            System.Threading.Thread.Sleep(250)
                        End If
                        If erg0.b_changed Or erg1.b_changed Then
                            SerialPort_senden(" 82" & Right("00" & Hex(i2), 2) & erg0.hexvalue & erg1.hexvalue)
                            System.Threading.Thread.Sleep(250)
                        End If
                        If erg2.b_changed Or erg3.b_changed Then
                            SerialPort_senden(" 82" & Right("00" & Hex(i2 + 2), 2) & erg2.hexvalue & erg3.hexvalue)
                            System.Threading.Thread.Sleep(250)
                        End If
                        form_main.s_QBuf = ""
                        ' The read-back page number is virtualside * 16 + j, so 2 * 16 + 1 = &H21,
                        ' which matches the digits of the selection frame " 8121".
                        Do While speicher_lesen(Me.virtualside * 16 + j, Right("00" & Hex(i2), 2), Me.o_owner.s_class.Substring(0, 1), Me.o_owner.serialnumber, j2) = "weiter"
                            j2 = j2 + 1
                            System.Threading.Thread.Sleep(250)
                        Loop
                        Dim timer2 As Int16 = 0
                        ' While the reply is "%8", waits in 200 ms steps, up to 40 steps (8
                        ' seconds), before checking it.
                        Do While form_main.s_QBuf = "%8"
                            System.Threading.Thread.Sleep(200)
                            timer2 = timer2 + 1
                            If timer2 = 40 Then
                                Exit Do
                            End If
                        Loop
                        ' Same check as in restore2bus. A 9-character reply is compared with each
                        ' sent pair, and a match clears all four flags. A reply of another length
                        ' reselects, and the seventh attempt ends the write with an error message.
                        If form_main.s_QBuf.Length = 9 Then
                            Dim vergs As Boolean = True
                            Dim verg2 As Boolean = True
                            If erg0.b_changed Or erg1.b_changed Then
                                vergs = (form_main.s_QBuf.Substring(1, 4) = erg0.hexvalue & erg1.hexvalue)
                            End If
                            If erg2.b_changed Or erg3.b_changed Then
                                verg2 = (form_main.s_QBuf.Substring(5, 4) = erg2.hexvalue & erg3.hexvalue)
                            End If
                            If vergs And verg2 Then
                                erg0.b_changed = False
                                erg1.b_changed = False
                                erg2.b_changed = False
                                erg3.b_changed = False
                                Console.WriteLine("Vergleichsergebnis war ok")
                                j2 = 2
                                Exit For
                            End If
                        Else
                            If h = 6 Then
                                Form_Fortschritt.Close()
                                Console.WriteLine(form_main.s_QBuf)
                                MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
                                Exit Sub
                            End If
                            SerialPort_senden(" 580" & Me.o_owner.s_class)
                            System.Threading.Thread.Sleep(250)
                            SerialPort_senden(" 81" & j & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                            System.Threading.Thread.Sleep(250)
                            SerialPort_senden(" 81" & Me.virtualside & j)
                            System.Threading.Thread.Sleep(250)
                        End If
                        If h = 6 Then
                            Form_Fortschritt.Close()
                            MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                            Exit Sub
                        End If
                        j2 = 2
                    Next
                End If

            Next

            ' The dialog closes once, at the end; the progress bar was stepped at the start of
            ' each group.
            Form_Fortschritt.Close()
            SerialPort_senden(" 5100")
            Dim oldchar As Char = Status
            Status = "g"
            Me.update_main_tree(oldchar)
        End If
    End Sub
    'Die Virtuelle Version von Restore2bus_checksum (virtuell in dem Sinne das der Zielspeicher entweder soft- oder Hardwarseitig auf eine andere seite geschoben wir)
    Public Sub restore_v_eeprom_2bus_checksum()
        ' l_i_erg is never assigned, so it stays 0 and the image's page 0 is written, split into
        ' 256-cell blocks as in restore_v_eeprom_2bus.
        Dim l_i_erg, l_i_counter1, j, i, j2, i2 As Int16
        Dim cs_std As New checksum
        j2 = 0
        j = -1
        i = -1
        Form_Fortschritt.ProgressBar1.Value = 0
        Form_Fortschritt.b_abbrechen.Visible = False
        Form_Fortschritt.Text = set_string(641, "Datenübertragung")
        Form_Fortschritt.Show(form_main)
        Form_Fortschritt.Label1.Text = set_string(423, "Gerät: ") + Me.o_owner.name

        Form_Fortschritt.ProgressBar1.Maximum = Me.c_eepromvalues(l_i_erg).Count / 4
        Form_Fortschritt.ProgressBar1.Step = 1
        Form_Fortschritt.Label2.Text = ""
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(3000)
        SerialPort_senden(" 580" & Me.o_owner.s_class)
        System.Threading.Thread.Sleep(500)
        For l_i_counter1 = 0 To Me.c_eepromvalues(l_i_erg).Count - 1 Step 4
            Form_Fortschritt.ProgressBar1.PerformStep()
            System.Windows.Forms.Application.DoEvents()
            Dim erg0, erg1, erg2, erg3 As memory_cell
            erg0 = c_eepromvalues(l_i_erg).Item(CStr(l_i_counter1))
            erg1 = c_eepromvalues(l_i_erg).Item(CStr(l_i_counter1 + 1))
            erg2 = c_eepromvalues(l_i_erg).Item(CStr(l_i_counter1 + 2))
            erg3 = c_eepromvalues(l_i_erg).Item(CStr(l_i_counter1 + 3))
            ''wenn bei der holung der daten eine Änderung auftrat (Gerätename etwas) dann muss wieder auf die erste Werteschleife zurückgegangene werden
            If erg0.b_changed Or erg1.b_changed Or erg2.b_changed Or erg3.b_changed Then

                i = Int(l_i_counter1 / 256)
                i2 = l_i_counter1 - (i * 256)
                If i > j Then
                    j = i
                    Form_Fortschritt.Label2.Text = set_string(439, "Daten werden auf EEPROM Seite:") & Me.virtualside & j & set_string(440, " geschrieben")
                    System.Windows.Forms.Application.DoEvents()
                    j = i
                    SerialPort_senden(" 81" & j & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                    System.Threading.Thread.Sleep(250)
                    SerialPort_senden(" 81" & Me.virtualside & j)
                End If
                For h As Int16 = 0 To 6
                    ' quittiert starts True for each attempt. It turns False if s_QBuf, cleared
                    ' before the attempt, is not "%1" 250 ms after a sent pair; a pair that was
                    ' not sent is not checked.
                    Dim quittiert As Boolean = True
                    form_main.s_QBuf = ""
                    If h > 0 Then
                        SerialPort_senden(" 580" & Me.o_owner.s_class)
                        System.Threading.Thread.Sleep(250)
                        SerialPort_senden(" 81" & j & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                        System.Threading.Thread.Sleep(250)
                        SerialPort_senden(" 81" & Me.virtualside & j)
                        System.Threading.Thread.Sleep(250)
                    End If
                    If erg0.b_changed Or erg1.b_changed Then
                        SerialPort_senden(" 82" & Right("00" & Hex(i2), 2) & erg0.hexvalue & erg1.hexvalue)
                        cs_std.AddValue(0, erg0.value)
                        cs_std.AddValue(1, erg1.value)
                        System.Threading.Thread.Sleep(250)
                        If form_main.s_QBuf <> "%1" Then
                            quittiert = False

                        End If
                    End If
                    If erg2.b_changed Or erg3.b_changed Then
                        SerialPort_senden(" 82" & Right("00" & Hex(i2 + 2), 2) & erg2.hexvalue & erg3.hexvalue)
                        cs_std.AddValue(2, erg2.value)
                        cs_std.AddValue(3, erg3.value)
                        System.Threading.Thread.Sleep(250)
                        If form_main.s_QBuf <> "%1" Then
                            quittiert = False
                        End If
                    End If

                    ' A confirmed attempt moves on to the next group, and the seventh unconfirmed
                    ' attempt ends the write with "Gerät nicht gefunden". So when the loop ends
                    ' normally, no changed group is left unconfirmed.
                    If Not quittiert Then
                        If h = 6 Then
                            Form_Fortschritt.Close()
                            Console.WriteLine(form_main.s_QBuf)
                            MessageBox.Show(set_string(445, "Gerät nicht gefunden"))
                            Exit Sub
                        End If
                        SerialPort_senden(" 580" & Me.o_owner.s_class)
                        System.Threading.Thread.Sleep(250)
                        SerialPort_senden(" 81" & j & Right("00000" & Hex(Me.o_owner.serialnumber), 5))
                        System.Threading.Thread.Sleep(250)
                        SerialPort_senden(" 81" & Me.virtualside & j)
                        System.Threading.Thread.Sleep(250)
                    Else
                        Exit For
                    End If
                    j2 = 2
                Next
            End If

        Next
        Form_Fortschritt.Close()
        ' Same final check as in restore2bus_checksum. The values gathered in cs_std must match
        ' the reply to " 88C0" within ten 250 ms polls; otherwise the write ends with an error
        ' message and " 5100", and Status is not changed.
        If cs_std.wasChanged Then
            form_main.s_QBuf = ""
            SerialPort_senden(" 88C0")
            For o = 1 To 100
                System.Threading.Thread.Sleep(250)
                If form_main.s_QBuf.Length = 9 AndAlso cs_std.ReturnAsString = form_main.s_QBuf.Substring(1) Then
                    Me.alles_unveraendert()
                    Exit For
                Else
                    If o = 10 Then
                        MessageBox.Show(set_string(446, "Fehler beim Beschreiben"))
                        SerialPort_senden(" 5100")
                        Exit Sub
                    End If
                End If
            Next

        End If

        SerialPort_senden(" 5100")
        Dim oldchar As Char = Status
        Status = "g"
        Me.update_main_tree(oldchar)
    End Sub
    ''' <summary>
    ''' Flags every cell on every existing page as changed, including pages 10 to 40 once created;
    ''' pages still Nothing are skipped.
    ''' </summary>
    Public Sub alles_geaendert()
        Dim erg As memory_cell
        For i As Int16 = 0 To UBound(c_eepromvalues)
            If Not c_eepromvalues(i) Is Nothing Then
                For Each erg In c_eepromvalues(i)
                    erg.b_changed = True
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clears flags only on pages 0 to 9, which the constructor always creates, so cells on higher
    ''' pages keep their flags.
    ''' </summary>
    Public Sub alles_unveraendert()
        Dim erg As memory_cell

        For i As Int16 = 0 To 9
            For Each erg In c_eepromvalues(i)
                erg.b_changed = False
            Next
        Next
    End Sub

    ''' <summary>
    ''' Besides clearing the cell's flag, sets the cell's own resistent field; this object's
    ''' resistent field is not touched.
    ''' </summary>
    Public Sub set_cell_unchangeable(ByVal side As Integer, ByVal address As String)
        Dim erg As memory_cell
        erg = c_eepromvalues(side).Item(address)
        erg.b_changed = False
        erg.resistent = True
    End Sub

    ''' <summary>
    ''' Only a change of Status redraws the tree, so a run of edits while Status is already "e"
    ''' causes no further redraw.
    ''' </summary>
    Private Sub update_main_tree(ByVal old_status As Char)
        If old_status <> Status Then
            form_main.UpdateTree(False)
        End If
    End Sub
End Class
