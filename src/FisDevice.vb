''' <summary>
''' Edits a FIS1100 unit whose 0x18-byte storage holds a programming-lock bit, a mode bit and four
''' channel serial numbers. FisDevice.show_me builds dialog_fis1100, sets myowner, and reads storage
''' from the device if it is not selected, before showing the window. The Load handler fills the
''' controls from storage bits, and each control event then writes its value straight back. Closing
''' the window clears the owner's is_visible flag. standard only loads the default image.
''' </summary>
Public Class dialog_fis1100

   ''' <summary>
   ''' Must be set before the form loads, because the Load handler reads this device's storage;
   ''' show_me assigns it right after constructing the dialog.
   ''' </summary>
   Public myowner As FisDevice

   Private Sub dialog_fis1100_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      'Texte der Form tauschen
      cb_progsperre.Text = set_string(63, "Programmiersperre")
      Label1.Text = set_string(708, "Seriennummer E1:")
      Label2.Text = set_string(709, "Seriennummer E2:")
      Label3.Text = set_string(710, "Seriennummer E3:")
      Label4.Text = set_string(711, "Seriennummer E4:")
      Label6.Text = set_string(111, "Bezeichnung:")
      Label8.Text = set_string(110, "Bemerkung:")
      rb_etagenruf.Text = set_string(706, "Etagenrufgenerator")
      rb_klingel.Text = set_string(707, "Klingeltableau")

      ' Setting Checked below raises the CheckedChanged handlers, which call set_bit. Status is
      ' saved and resistent raised around the fill, and Status is restored afterwards, so these
      ' echo writes leave the saved status as it was.
      Dim s As Char = myowner.o_stoarage.Status
      myowner.o_stoarage.resistent = True
      ' The lock is stored inverted: a cleared bit 1 of byte 3 shows as checked. Bit 0 selects the
      ' mode, with 1 for rb_etagenruf and 0 for rb_klingel.
      cb_progsperre.Checked = (myowner.o_stoarage.get_bit(0, &H3, 1) = False)
      rb_etagenruf.Checked = (myowner.o_stoarage.get_bit(0, &H3, 0) = True)
      rb_klingel.Checked = (myowner.o_stoarage.get_bit(0, &H3, 0) = False)

      ' The four channel serials sit three bytes apart at 0x08, 0x0B, 0x0E and 0x11. Each is read
      ' as 20 bits from bit 3 and shown in decimal.
      tb_sn_kanal1.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, &H8, 3, 20))
      tb_sn_kanal2.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, &HB, 3, 20))
      tb_sn_kanal3.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, &HE, 3, 20))
      tb_sn_kanal4.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, &H11, 3, 20))

      myowner.o_stoarage.resistent = False
      myowner.o_stoarage.Status = s

      form_main.UpdateTree(False)
      tb_bezeichnung.Text = myowner.bezeichung
      tb_bemerkung.Text = myowner.bemerkung
   End Sub


   Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
      ' The name is committed only when focus leaves the box, and the tree is then refreshed to
      ' show it. bemerkung, by contrast, is stored on every keystroke.
      myowner.bezeichung = tb_bezeichnung.Text
      form_main.UpdateTree(False)
   End Sub

   Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
      myowner.bemerkung = tb_bemerkung.Text
   End Sub

   Private Sub cb_progsperre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_progsperre.CheckedChanged
      ' Written inverted, matching the read in Load.
      myowner.o_stoarage.set_bit(0, &H3, 1, Not cb_progsperre.Checked)
   End Sub

   Private Sub rb_etagenruf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_etagenruf.CheckedChanged
      ' rb_klingel has no handler, so bit 0 is written only when rb_etagenruf changes state.
      myowner.o_stoarage.set_bit(0, &H3, 0, (rb_etagenruf.Checked = True))
   End Sub

   Private Sub tb_sn_kanal1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn_kanal1.Leave
      ' Four zero digits are prepended for the 24-bit write. Empty text is written as 0, and
      ' non-numeric text is not written.
      Dim v As Long
      If tb_sn_kanal1.Text = "" OrElse Long.TryParse(tb_sn_kanal1.Text, v) Then myowner.o_stoarage.set_bits(0, &H8, 7, "0000" & Dec2Bin(v), 24)
   End Sub

   Private Sub tb_sn_kanal2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn_kanal2.Leave
      Dim v As Long
      If tb_sn_kanal2.Text = "" OrElse Long.TryParse(tb_sn_kanal2.Text, v) Then myowner.o_stoarage.set_bits(0, &HB, 7, "0000" & Dec2Bin(v), 24)
   End Sub

   Private Sub tb_sn_kanal3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn_kanal3.Leave
      Dim v As Long
      If tb_sn_kanal3.Text = "" OrElse Long.TryParse(tb_sn_kanal3.Text, v) Then myowner.o_stoarage.set_bits(0, &HE, 7, "0000" & Dec2Bin(v), 24)
   End Sub

   Private Sub tb_sn_kanal4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_sn_kanal4.Leave
      Dim v As Long
      If tb_sn_kanal4.Text = "" OrElse Long.TryParse(tb_sn_kanal4.Text, v) Then myowner.o_stoarage.set_bits(0, &H11, 7, "0000" & Dec2Bin(v), 24)
   End Sub

   Private Sub dialog_fis1100_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
      myowner.is_visible = False
   End Sub
End Class

''' <summary>
''' Unlike FilDevice, the constructor copies label, serial number and version directly instead of
''' calling copyfields, and it sizes storage to 0x18 bytes.
''' </summary>
<Serializable()> _
Public Class FisDevice
   Inherits obdavio_device

   Public Sub New(ByVal olddevice As obdavio_device)
      MyBase.New()

      s_class = "6"
      Me.s_label = olddevice.s_label
      Me.s_serialnumber = olddevice.serialnumber
      Me.s_version = olddevice.version

      s_name = "FIS1100:"
      i_treenode = 2
      Me.o_stoarage.sides = 0 'sides
      Me.o_stoarage.lenght1 = &H18 'Länge in byte
      Me.icon = 4    'treeview Icon index in Imagelist
   End Sub


#Region "aktuallisierung"
   Public Overrides Function show_me() As Boolean

      Dim dia As New dialog_fis1100 'Das zeigt mein Formular an
      dia.myowner = Me
      set_mdi_client(dia)
      If o_stoarage.selected = False Then
         ' If the device read fails, the unshown dialog is disposed and False is returned, leaving
         ' myfenster unchanged.
         If o_stoarage.load_from_device() = False Then dia.Dispose() : Return False
      End If
      dia.Show()

      myfenster = dia
      Return True

   End Function

   ''' <summary>
   ''' No serial-number bytes are written here, unlike FilDevice.standard.
   ''' </summary>
   Public Overrides Sub standard()

      'Datei kopieren
      Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\FIS1100\FIS1100.eep", _
    "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

   End Sub

   Protected Overrides Sub sn_aendern(ByVal sn_neu As String)

      ' A serial-number change marks all storage as changed only when storage is selected.
      If Me.o_stoarage.b_selected = True Then
         Me.o_stoarage.alles_geaendert()
      End If

   End Sub
#End Region


End Class
