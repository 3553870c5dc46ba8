' Models a key reader device whose storage is split into sides: side 0 holds settings and the
' serial number, and sides 1 to 8 each hold 32 key slots of eight bytes. The constructor takes
' over an existing device's data. standard() loads default images and writes the serial number
' into them. freierplatz() hands out free slots, which tkey_m.register then fills, and CleanUp()
' releases this reader's slot in every key of the project. Once standard() has run, serial number
' changes are ignored.
Imports MjpegProcessor
<Serializable()> Public Class tLeser_M
	Inherits ami_modul
	Public grundzustand As Boolean = False
	Sub New(olddevice As obdavio_device, type As Integer)
		'Kopiert die eckdaten des ändlesegerätes
		s_class = "B"
		s_label = olddevice.s_label
		olddevice.copyfields(Me)
		childs = olddevice.childs
		lesertyp = type
		Me.icon = 0
		' The type picks the name prefix, and type 3 also sets the maker and icon 14; other values
		' leave s_name as it is here and keep icon 0.
		Select Case type
			Case 0 ' PAKL-M
				s_name = "PAKL-M:"
			Case 1 ' tpakl-m
				s_name = "tPAKL-M:"
			Case 2 ' tLeser-M
				s_name = "tLeser-M:"
			Case 3 ' TKAMITP
				s_name = "TKAMITP:"
				Me.hersteller = E_hersteller.goldnet
				Me.icon = 14
		End Select


		i_treenode = 4
		' 256 bytes per side over 8 sides give 32 slots of 8 bytes each, the layout that
		' freierplatz and tkey_m.registereintrag rely on.
		o_stoarage.lenght1 = 256
		o_stoarage.lenght2 = 256
		o_stoarage.sides = 8

	End Sub
	Public lesertyp As Integer

	Public Overrides Sub CleanUp()
		If Not myprojekt Is Nothing Then
			' deregister sets bit 7 again in each key's slot for this serial, so freierplatz can
			' reuse those slots.
			For Each sonder_key As tkey_m In myprojekt.AC_M_Keylist
				sonder_key.deregister(serialnumber)
			Next
		End If
	End Sub

	Public Overrides Function show_me() As Boolean
		Dim fenster As New dialog_tLeser_M
		fenster.myowner = Me
		set_mdi_client(fenster)
		If Not o_stoarage.selected Then
			If Not o_stoarage.load_from_device Then fenster.Dispose() : Return False
		End If
		fenster.Show()
		myfenster = fenster
		Return True
	End Function

	Public Overrides Sub standard()
		o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m1.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", Application.StartupPath & "\OBDAVIO Geraete\tLeser-M\tleser-m2.eep", "leer")
		'SN in Hex setzten
		Dim my_sn As String = Right("000000" & serialnumber, 6)
		o_stoarage.set_byte(0, 24, CInt("&h" & my_sn.Substring(0, 2)), False)
		o_stoarage.set_byte(0, 25, CInt("&h" & my_sn.Substring(2, 2)), False)
		o_stoarage.set_byte(0, 26, CInt("&h" & my_sn.Substring(4, 2)), False)

		If Me.name.Contains("PAKL") Then
			o_stoarage.set_byte(0, 6, 32, False)
			Dim sonderbit As memory_cell = DirectCast(o_stoarage.c_eepromvalues(0)(7), memory_cell)
			sonderbit.b_changed = False
		End If
		' From now on sn_aendern skips the base change, so the serial written above stays in the
		' image.
		grundzustand = True
	End Sub


	Protected Overrides Sub sn_aendern(sn_neu As String)
		If Not grundzustand Then
			MyBase.sn_aendern(sn_neu)


		End If
	End Sub
	''' <summary>
	''' Returns the first free slot number from 1 to 256 in side order and claims it by writing 64.
	''' A slot is free while bit 7 of its first byte is set, and slot 33 is side 2, byte 0. Gives -1
	''' once all 256 slots have been checked without finding one.
	''' </summary>
	Function freierplatz() As Integer
		Dim platz As Integer = 1
		For side = 1 To 8
			For byteaddr = 0 To 255 Step 8
				If o_stoarage.get_bit(side, byteaddr, 7) Then
					o_stoarage.set_byte(side, byteaddr, 64, True)
					Return platz
				End If
				platz += 1
				If platz > 256 Then Return -1
			Next
		Next
	End Function
End Class
