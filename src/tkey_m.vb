''' <summary>
''' Holds one key as a hex string with a name, and records for each reader serial number which
''' storage slot of that reader holds it. register writes the key bytes into a slot that the
''' reader's freierplatz has claimed. Funktion_setzen and Funktion_auslesen edit and read that
''' slot's first byte. deregister and deregisterall set bit 7 of that byte to free the slot, and
''' registereintrag turns a slot number into a side and byte offset.
''' </summary>
<Serializable()> Public Class tkey_m
	''' <summary>
	''' Entries are registereintrag objects keyed by reader serial number, so each reader can hold
	''' this key in one slot only.
	''' </summary>
	Public MyMLeser As New Collection 'Speicherplatz um zu sehen wo ein Schlüssel eingetragen ist
	Sub New(lkey As String, lname As String)
		myname = lname
		mykey = lkey
	End Sub
	Private mykey As String 'Unsere interne daten
	Private myfunction As Short = Nothing
	Private myname As String
	Public Property Key As String
		Get
			Return mykey
		End Get
		Set(value As String)
			mykey = value
		End Set
	End Property
	Public Property funktion() As Short
		Get
			Return myfunction
		End Get
		Set(value As Short)
			myfunction = value
		End Set
	End Property
	Public Property Bezeichnung() As String
		Get
			Return myname
		End Get
		Set(value As String)
			myname = value
		End Set
	End Property


	Public sortnames As Boolean = False
	''' <summary>
	''' sortnames puts the name first, e.g. "Door: 0A1B2C3D" instead of "0A1B2C3D: Door".
	''' </summary>
	Public Overrides Function ToString() As String
		If sortnames Then Return myname & ": " & mykey
		Return mykey & ": " & myname
	End Function

	Public Sub register(sn As String, speicher As eeprom, speicherplatz As Integer)
		' A repeated register for the same reader keeps the first entry and writes nothing.
		If MyMLeser.Contains(sn) Then Exit Sub  'Bereits Registriert
		Dim neuergeber As New registereintrag(sn, speicher, speicherplatz)
		' Writes the four key bytes at offsets 2 to 5 of the slot; key 0A1B2C3D in slot 35 goes to
		' side 2, bytes 18 to 21, as 10, 27, 44, 61.
		For x = 0 To 3
			speicher.set_byte(neuergeber.myside, CStr(neuergeber.mybyte + 2 + x), mybyte(x), True)
		Next
		MyMLeser.Add(neuergeber, sn)
	End Sub
	Public Sub deregister(sn As String)
		If Not MyMLeser.Contains(sn) Then Exit Sub
		Dim geber As registereintrag = MyMLeser.Item(sn)
		' Only bit 7 is set, which marks the slot free for freierplatz; the key bytes stay in
		' place.
		geber.speicher.set_bit(geber.myside, geber.mybyte, 7, True)
		MyMLeser.Remove(sn)

	End Sub
	Public Sub deregisterall()
		Dim geber As registereintrag
		For Each geber In MyMLeser
			geber.speicher.set_bit(geber.myside, geber.mybyte, 7, True)
		Next
		MyMLeser.Clear()
	End Sub

	Public Function isactiv(sn As String) As Boolean
		Return MyMLeser.Contains(sn)
	End Function


	''' <summary>
	''' Parses hex digit pair i, so register needs a key of at least eight hex characters.
	''' </summary>
	Private Function mybyte(i As Integer)
		Return Val("&H" & mykey.Substring(i * 2, 2))
	End Function

	Public Sub Funktion_setzen(sn As String, funktionsnr As Integer)
		' Collection.Item throws when sn is not registered. The byte becomes 64 plus the function
		' number, on the same base value that freierplatz writes when it claims the slot.
		Dim meinleser As registereintrag = MyMLeser.Item(sn)
		meinleser.speicher.set_byte(meinleser.myside, meinleser.mybyte, 64 + funktionsnr, True)
	End Sub
	Public Function Funktion_auslesen(sn As String) As Integer
		Dim meinleser As registereintrag = MyMLeser.Item(sn)
		Return Bin2Dec(meinleser.speicher.get_bits(meinleser.myside, meinleser.mybyte, 3, 4))
	End Function
	<Serializable()> Class registereintrag
		Sub New(l_station As String, l_speicher As eeprom, l_speicherplatz As Integer)
			speicher = l_speicher
			speicherplatz = l_speicherplatz
			station = l_station
		End Sub
		Public speicher As eeprom
		Public speicherplatz As Integer
		Public station As String
		''' <summary>
		''' Each side holds 32 slots, so 1 to 32 maps to side 1 and 225 to 256 to side 8; any other
		''' number gives 0.
		''' </summary>
		Function myside()
			Select Case speicherplatz
				Case 1 To 32
					Return 1
				Case 33 To 64
					Return 2
				Case 65 To 96
					Return 3
				Case 97 To 128
					Return 4
				Case 129 To 160
					Return 5
				Case 161 To 192
					Return 6
				Case 193 To 224
					Return 7
				Case 225 To 256
					Return 8
			End Select
			Return 0
		End Function
		''' <summary>
		''' Offset of the slot's first byte within its side, at 8 bytes per slot; slot 35 gives 16,
		''' and out-of-range numbers give 0.
		''' </summary>
		Function mybyte()
			Select Case speicherplatz
				Case 1 To 32
					Return (speicherplatz - 1) * 8
				Case 33 To 64
					Return (speicherplatz - 33) * 8
				Case 65 To 96
					Return (speicherplatz - 65) * 8
				Case 97 To 128
					Return (speicherplatz - 97) * 8
				Case 129 To 160
					Return (speicherplatz - 129) * 8
				Case 161 To 192
					Return (speicherplatz - 161) * 8
				Case 193 To 224
					Return (speicherplatz - 193) * 8
				Case 225 To 256
					Return (speicherplatz - 225) * 8
			End Select
			Return 0
		End Function
		Sub funktion()

		End Sub
	End Class
End Class
