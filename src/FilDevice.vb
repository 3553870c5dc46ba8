''' <summary>
''' Turns an existing device into a FIL1101 device with a 0x48-byte single-area storage image.
''' show_me opens a dialog_fil window, reading the storage from the device first if it is not
''' already selected. standard loads the default image file and then writes the serial number into
''' it. A serial-number change marks the whole storage as changed, but only when storage is
''' selected.
''' </summary>
<Serializable()>
Public Class FilDevice
   Inherits obdavio_device


   Public Sub New(ByVal olddevice As obdavio_device)
      MyBase.New()

      s_class = "5"
      Me.hersteller = 1
      Me.s_label = olddevice.s_label

      olddevice.copyfields(Me)

      s_name = "FIL1101:"
      i_treenode = 2
      Me.o_stoarage.sides = 0 'sides
      Me.o_stoarage.lenght1 = &H48 'Länge in byte
      Me.icon = 4    'treeview Icon index in Imagelist

   End Sub

  
#Region "aktuallisierung"
   Public Overrides Function show_me() As Boolean

      Dim dia As New dialog_fil 'Das zeigt mein Formular an
      dia.myowner = Me
      set_mdi_client(dia)
      If o_stoarage.selected = False Then
         If o_stoarage.load_from_device() = False Then dia.Dispose() : Return False
      End If
      dia.Show()

      myfenster = dia
      Return True

   End Function

   Public Overrides Sub standard()

      'Datei kopieren
      Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\FIL1101\FIL.eep", _
   "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
      'Seriennummer berechnen
      Dim sn0 As Byte
      Dim sn1 As Byte
      Dim sn2 As Byte

      ' serialnumber is left-padded with zeros, and its last six characters are split into three
      ' two-digit hex bytes. For example, "12345" becomes "012345", giving 0x01, 0x23 and 0x45.
      sn0 = CByte(CInt("&h" & Right("000000" & serialnumber, 6).Substring(0, 2)))
      sn1 = CByte(CInt("&h" & Right("000000" & serialnumber, 6).Substring(2, 2)))
      sn2 = CByte(CInt("&h" & Right("000000" & serialnumber, 6).Substring(4, 2)))

      ' The bytes are written high byte first at offsets 0x18 to 0x1A, after load_standard, so
      ' they replace what the default image holds there.
      Me.o_stoarage.set_byte(0, &H18, sn0, False)
      Me.o_stoarage.set_byte(0, &H19, sn1, False)
      Me.o_stoarage.set_byte(0, &H1A, sn2, False)


   End Sub

   Protected Overrides Sub sn_aendern(ByVal sn_neu As String)

      If Me.o_stoarage.b_selected = True Then
         Me.o_stoarage.alles_geaendert()
      End If

   End Sub
#End Region

End Class
