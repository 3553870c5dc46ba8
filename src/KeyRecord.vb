''' <summary>
''' Holds one key's 12-character hex value and its label, and tracks the stations the key is
''' registered with, each tied to an 8-byte slot in an eeprom object. register writes the key bytes
''' into the slot and stores the entry under its station string. deregister, deregisterall,
''' Funktion_setzen and Funktion_auslesen reach the slot only through that stored entry, so a
''' station must be registered first.
''' </summary>
<Serializable()> Public Class KeyRecord
    Public MyLeser As Collection
    Private mykey As String
    Public Property key() As String
        Get
            Return mykey
        End Get
        Set(ByVal value As String)
            mykey = value
        End Set
    End Property

    Private myfunction As Short = 0


    Public Property funktion() As Short
        Get
            Return myfunction
        End Get
        Set(ByVal value As Short)
            myfunction = value
        End Set
    End Property

    Private myname As String
    Public Property Bezeichnung() As String
        Get
            Return myname
        End Get
        Set(ByVal value As String)
            myname = value
        End Set
    End Property

    ''' <summary>
    ''' When True, ToString puts the label first, e.g. "Door: 0000001A2B3C" instead of
    ''' "0000001A2B3C: Door".
    ''' </summary>
    Public sortnames As Boolean = False

    Public Overrides Function ToString() As String
        If sortnames = True Then
            Return myname & ": " & mykey
        Else
            Return mykey & ": " & myname
        End If
    End Function

    Sub New(ByVal lkey As String, ByVal lname As String)
        MyLeser = New Collection
        myname = lname
        mykey = lkey

    End Sub
    ''' <summary>
    ''' A station string that is already registered is ignored. The six key bytes go to slot bytes
    ''' +1 to +6, lowest key byte first: for key "0123456789AB" in slot 30 (side 1, byte 8), byte 9
    ''' gets 0xAB and byte 14 gets 0x01.
    ''' </summary>
    Sub register(ByVal sn As String, ByVal speicher As eeprom, ByVal speicherplatz As Integer)
        If MyLeser.Contains(sn) = False Then
            Dim tmp_eintrag As New registereintrag(sn, speicher, speicherplatz)
            Dim i As Integer = 0
            Do
                speicher.set_byte(tmp_eintrag.myside(), tmp_eintrag.mybyte + 1 + i, mybyte(i), True)
                i += 1
            Loop Until i = 6
            MyLeser.Add(tmp_eintrag, sn)
        End If
    End Sub

    Sub deregister(ByVal sn As String)
        If MyLeser.Contains(sn) Then
            Dim tmp_eintrag As registereintrag = MyLeser.Item(sn)
            ' Only bit 7 of the slot's first byte is set; the six key bytes stay in place.
            tmp_eintrag.speicher.set_bit(tmp_eintrag.myside(), tmp_eintrag.mybyte, 7, True)
            MyLeser.Remove(sn)
        End If
    End Sub
    Sub deregisterall()
        Dim current As registereintrag
        For Each current In MyLeser
            ' Each entry gets the same bit-7 write as deregister before the collection is emptied.
            current.speicher.set_bit(current.myside(), current.mybyte, 7, True)
        Next
        MyLeser.Clear()
    End Sub


    Function isactiv(ByVal sn As String) As Boolean
        Return MyLeser.Contains(sn)
    End Function


    ''' <summary>
    ''' Returns key byte i counted from the right end: i=0 reads characters 10-11 and i=5 reads
    ''' characters 0-1, so the key must have at least 12 characters.
    ''' </summary>
    Private Function mybyte(ByVal i As Integer)
        Return Val("&H" & mykey.Substring(10 - i * 2, 2))
    End Function


    ''' <summary>
    ''' The station must already be registered. The whole first slot byte is overwritten: 0 writes
    ''' 64 and 1 writes 65, both with bit 7 clear; any other number changes nothing.
    ''' </summary>
    Sub Funktion_setzen(ByVal sn As String, ByVal funktionsnr As Integer)
        Dim tmp_eintrag As registereintrag = MyLeser.Item(sn)
        Select Case funktionsnr
            Case 0
                tmp_eintrag.speicher.set_byte(tmp_eintrag.myside(), tmp_eintrag.mybyte, 64, True)
            Case 1
                tmp_eintrag.speicher.set_byte(tmp_eintrag.myside(), tmp_eintrag.mybyte, 65, True)
        End Select
    End Sub

    ''' <summary>
    ''' Compares the two bits returned by get_bits for the slot's first byte: "00" gives 0, "01"
    ''' gives 1, and anything else returns Nothing.
    ''' </summary>
    Function Funktion_auslesen(ByVal sn As String)
        Dim tmp_eintrag As registereintrag = MyLeser.Item(sn)
        Select Case tmp_eintrag.speicher.get_bits(tmp_eintrag.myside(), tmp_eintrag.mybyte, 1, 2)
            Case "00"
                Return 0
            Case "01"
                Return 1
        End Select
        Return Nothing
    End Function


    <Serializable()> Class registereintrag
        ' Dieses Objekt ist dem Key zugeordnet und dient als ein Eintrag in einer Collection
        Public speicher As eeprom
        Public speicherplatz As Integer
        Public station As String

        Sub New(ByVal l_station As String, ByVal l_speicher As eeprom, ByVal l_speicherplatz As Integer)
            speicher = l_speicher
            speicherplatz = l_speicherplatz
            station = l_station
        End Sub

        ''' <summary>
        ''' Side 0 holds slots 1 to 28, sides 1 to 6 hold 32 slots each, and side 7 holds slots 221
        ''' to 250; a number outside 1 to 250 falls back to side 0.
        ''' </summary>
        Function myside()
            Select Case speicherplatz
                Case 1 To 28
                    Return 0
                Case 29 To 60
                    Return 1
                Case 61 To 92
                    Return 2
                Case 93 To 124
                    Return 3
                Case 125 To 156
                    Return 4
                Case 157 To 188
                    Return 5
                Case 189 To 220
                    Return 6
                Case 221 To 250
                    Return 7
            End Select
            Return 0
        End Function
        ''' <summary>
        ''' Gives the slot's offset within its side at 8 bytes per slot. Side 0 starts at byte 32,
        ''' so slot 1 gives 32 and slot 28 gives 248, while slot 29 gives 0 on side 1.
        ''' </summary>
        Function mybyte()
            Select Case speicherplatz
                Case 1 To 28
                    Return 32 + (speicherplatz - 1) * 8
                Case 29 To 60
                    Return (speicherplatz - 29) * 8
                Case 61 To 92
                    Return (speicherplatz - 61) * 8
                Case 93 To 124
                    Return (speicherplatz - 93) * 8
                Case 125 To 156
                    Return (speicherplatz - 125) * 8
                Case 157 To 188
                    Return (speicherplatz - 157) * 8
                Case 189 To 220
                    Return (speicherplatz - 189) * 8
                Case 221 To 250
                    Return (speicherplatz - 221) * 8
            End Select
            Return 0
        End Function
        Sub funktion()

        End Sub


    End Class


End Class
