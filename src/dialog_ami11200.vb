' Edits one device's settings, which live partly in the owner's o_stoarage buffer and partly in
' plain fields of myowner. The Load handler fills the labels, the position lists, the relay-time
' list, eight flag boxes and twenty code rows from these sources. After that, each change handler
' writes its own byte, bit or field straight back. Load does the storage filling between saving
' Status with resistent set to True and restoring both, because setting a control fires its
' handler. myowner must be assigned before the form loads, since Load and every handler use it.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dialog_ami11200
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form run its own Dispose even if disposing the component
        ' container throws.
        Try
            ' The container is only disposed on an explicit Dispose call, not from finalization,
            ' matching the standard Windows Forms pattern.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Hexfield6 As hexfield
    Friend WithEvents Hexfield7 As hexfield
    Friend WithEvents Hexfield8 As hexfield
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents As_combobox2 As as_combobox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents b_protokoll4 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll4 As System.Windows.Forms.Label
    Friend WithEvents b_protokoll3 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll3 As System.Windows.Forms.Label
    Friend WithEvents b_protokoll2 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll2 As System.Windows.Forms.Label
    Friend WithEvents b_protokoll1 As System.Windows.Forms.Button
    Friend WithEvents l_FreiesProtokoll1 As System.Windows.Forms.Label
    Friend WithEvents tb_freiesprotokoll_4 As hexfield
    Friend WithEvents tb_freiesprotokoll_3 As hexfield
    Friend WithEvents tb_freiesprotokoll_2 As hexfield
    Friend WithEvents tb_freiesprotokoll_1 As hexfield
    Friend WithEvents gb_freieProtokolle As System.Windows.Forms.GroupBox
    Friend WithEvents code21 As seriennummer
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents gb_einbauposition As System.Windows.Forms.GroupBox
    Friend WithEvents comb_zeile As System.Windows.Forms.ComboBox
    Friend WithEvents comb_spalte As System.Windows.Forms.ComboBox
    Friend WithEvents l_zeile As System.Windows.Forms.Label
    Friend WithEvents l_spalte As System.Windows.Forms.Label

    ' Beziehung zum Owner für den Datenaustausch
    Public myowner As AmiDevice

    Private sortbyname As Boolean

    Private Sub dialog_ami11200_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = set_string(162, "AS Adresse:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")
        gb_einbauposition.Text = set_string(1344, "Einbauposition")
        l_zeile.Text = set_string(1346, "Zeile")
        l_spalte.Text = set_string(1345, "Spalte")

        ' Filling the controls must not leave the storage marked as changed.
        Dim puffer As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        ' Byte 1 holds the AS address; AmiDevice.as_address sets this box while the dialog is open.
        cbox_as.InitializeItems(0, 63, "", -1, False)
        cbox_as.load_my_address(0, 1, myowner.o_stoarage)
        ' Positions 1..16 select list index 0..15; other values leave the box empty.
        If myowner.x_position > 0 And myowner.x_position < 17 Then
            ' A stored column 3 selects index 2; the SelectedIndexChanged handler this fires maps
            ' it back to 3, so the round trip keeps the value.
            comb_spalte.SelectedIndex = myowner.x_position - 1
        End If
        If myowner.y_position > 0 And myowner.y_position < 17 Then
            comb_zeile.SelectedIndex = myowner.y_position - 1
        End If
        ' Byte 2 is the relay time in seconds, the list index: 0 is "deaktiviert".
        cb_rdauer.Items.Clear()
        cb_rdauer.Items.Add(set_string(791, "deaktiviert"))
        For i As Integer = 1 To 255
            cb_rdauer.Items.Add(i & " Sec.")
        Next
        ' Entry 0 is the disabled text and entry i reads "i Sec.", so the list has 256 entries and
        ' any byte value maps to an index. For example, a stored 10 selects "10 Sec.", and the
        ' handler this fires writes the same 10 back.
        cb_rdauer.SelectedIndex = myowner.o_stoarage.get_byte(0, 2)
        ' Flags as the reader of the same family keeps them: byte 5 bits 0 (programming lock),
        ' 5 (door relay), 6 (programming mode), 7 (acoustic signal); byte 6 bits 0 (light
        ' protocol), 1 (error display), 2 (keypad module), 7 (central mode).
        cb_Programmiersperre.Checked = myowner.o_stoarage.get_bit(0, 5, 0)
        cb_VerzoegerungTOE.Checked = myowner.o_stoarage.get_bit(0, 5, 5)
        cb_ProgrammiermodNurSteuerg.Checked = myowner.o_stoarage.get_bit(0, 5, 6)
        cb_akkustischesKeypressSignal.Checked = myowner.o_stoarage.get_bit(0, 5, 7)
        cb_LichtNachKeypress.Checked = myowner.o_stoarage.get_bit(0, 6, 0)
        cb_FehleranzeigeEin.Checked = myowner.o_stoarage.get_bit(0, 6, 1)
        cb_TastaturmodulEin.Checked = myowner.o_stoarage.get_bit(0, 6, 2)
        cb_zentral.Checked = myowner.o_stoarage.get_bit(0, 6, 7)
        ' Code row n is the 8-byte record at 32 + (n - 1) * 8: the code in its first 4 bytes, the
        ' function and relay byte after them. The records end where byte 192 begins.
        Dim reihen() As AmiUserControl = {UC_Ami112001, UC_Ami112002, UC_Ami112003, UC_Ami112004, UC_Ami112005, UC_Ami112006, UC_Ami112007, UC_Ami112008, UC_Ami112009, UC_Ami1120010,
            UC_Ami1120011, UC_Ami1120012, UC_Ami1120013, UC_Ami1120014, UC_Ami1120015, UC_Ami1120016, UC_Ami1120017, UC_Ami1120018, UC_Ami1120019, UC_Ami1120020}
        For n As Integer = 1 To 20
            ' Row 5 starts at 32 + 4 * 8 = 64, and row 20 starts at 184 and ends at byte 191.
            reihen(n - 1).load_my_address(n, 0, 32 + (n - 1) * 8, myowner, 4)
        Next
        ' The restore has to follow the last storage fill. A fill step moved below here would run
        ' its handler's write with resistent already False.
        myowner.o_stoarage.Status = puffer
        myowner.o_stoarage.resistent = False

        ' The name and remark come from owner fields, not the storage buffer. Setting
        ' tb_bemerkung.Text here also fires its TextChanged handler, which writes the same text
        ' back.
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")
        ' When no software version is known, the hardware label is cleared, so hardware text only
        ' appears together with a software version.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If
    End Sub

    Private Sub dialog_ami11200_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The owner's is_visible flag is cleared on every close, whichever way the form was
        ' closed.
        myowner.is_visible = False
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The name is copied when focus leaves the box rather than on each keystroke, and each
        ' copy is followed by a call to form_main.UpdateTree(False).
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark, unlike the name, is copied on every text change.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ' cbox_as writes byte 1 itself (as_combobox.load_my_address in Load).

    Private Sub cb_rdauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_rdauer.SelectedIndexChanged
        ' The list index is the stored byte: index 0 writes 0, the disabled setting, and index 255
        ' writes 255.
        myowner.o_stoarage.set_byte(0, 2, cb_rdauer.SelectedIndex, True)
    End Sub

    Private Sub cb_Programmiersperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Programmiersperre.CheckedChanged
        ' The byte and bit numbers here and in the handlers below must match the get_bit calls in
        ' Load, or a flag would be shown from one bit and saved to another.
        myowner.o_stoarage.set_bit(0, 5, 0, cb_Programmiersperre.Checked)
    End Sub

    Private Sub cb_VerzoegerungTOE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_VerzoegerungTOE.CheckedChanged
        myowner.o_stoarage.set_bit(0, 5, 5, cb_VerzoegerungTOE.Checked)
    End Sub

    Private Sub cb_ProgrammiermodNurSteuerg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_ProgrammiermodNurSteuerg.CheckedChanged
        myowner.o_stoarage.set_bit(0, 5, 6, cb_ProgrammiermodNurSteuerg.Checked)
    End Sub

    Private Sub cb_akkustischesKeypressSignal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_akkustischesKeypressSignal.CheckedChanged
        myowner.o_stoarage.set_bit(0, 5, 7, cb_akkustischesKeypressSignal.Checked)
    End Sub

    Private Sub cb_LichtNachKeypress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_LichtNachKeypress.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 0, cb_LichtNachKeypress.Checked)
    End Sub

    Private Sub cb_FehleranzeigeEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_FehleranzeigeEin.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 1, cb_FehleranzeigeEin.Checked)
    End Sub

    Private Sub cb_TastaturmodulEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_TastaturmodulEin.CheckedChanged
        myowner.o_stoarage.set_bit(0, 6, 2, cb_TastaturmodulEin.Checked)
    End Sub

    Private Sub cb_zentral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_zentral.CheckedChanged
        ' Central mode is the only flag kept in bit 7 of byte 6; bits 3 to 6 of that byte are
        ' touched by neither Load nor these handlers.
        myowner.o_stoarage.set_bit(0, 6, 7, cb_zentral.Checked)
    End Sub

    Private Sub comb_spalte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_spalte.SelectedIndexChanged
        ' Index 0 to 15 becomes column 1 to 16, the inverse of the range check in Load. A cleared
        ' selection has index -1 and stores 0, which Load treats as no column.
        myowner.x_position = CByte(comb_spalte.SelectedIndex + 1)
    End Sub

    Private Sub comb_zeile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_zeile.SelectedIndexChanged
        ' The row mapping works the same way: index 0 to 15 becomes 1 to 16, and a cleared
        ' selection stores 0, which Load leaves unselected.
        myowner.y_position = CByte(comb_zeile.SelectedIndex + 1)
    End Sub

End Class
