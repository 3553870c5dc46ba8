' A settings dialog for one controller (myowner) that edits a 48-byte storage image held in
' myowner.o_stoarage, plus the controller's name, remark and slave count. On Load it builds four
' FVU_dev panels for units 0 to 3, fills this dialog's own controls from the storage image, and
' builds the camera labels for the global step order. The change handlers then write each edit
' straight back into the storage image or the owner, so there is no separate save step. myowner
' must be assigned before the form is shown, because Load and every handler dereference it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dialog_fvu1401
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the component container throws;
        ' the container is only released when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents tp_globalstep As System.Windows.Forms.TabPage
    Friend WithEvents gb_version As System.Windows.Forms.GroupBox
    Friend WithEvents l_hardware As System.Windows.Forms.Label
    Friend WithEvents l_software As System.Windows.Forms.Label
    Friend WithEvents tb_bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tp_parameter As System.Windows.Forms.TabPage
    Friend WithEvents tp_step_1_4 As System.Windows.Forms.TabPage
    Friend WithEvents tp_step_5_8 As System.Windows.Forms.TabPage
    Friend WithEvents tp_step_9_12 As System.Windows.Forms.TabPage
    Friend WithEvents tp_step_13_16 As System.Windows.Forms.TabPage
    Friend WithEvents tp_erweitert As System.Windows.Forms.TabPage
    Friend WithEvents cb_switching As System.Windows.Forms.CheckBox
    Friend WithEvents cb_automaticstepping As System.Windows.Forms.CheckBox
    Friend WithEvents cb_stepping As System.Windows.Forms.CheckBox
    Friend WithEvents cb_steporder As System.Windows.Forms.CheckBox
    Friend WithEvents l_stfkt_stepping As System.Windows.Forms.Label
    Friend WithEvents stfkt_stepping As CymeLin.steuerfunktion
    Friend WithEvents cb_qinfo As System.Windows.Forms.CheckBox
    Friend WithEvents cb_stepping_tuerbereitschaft As System.Windows.Forms.CheckBox
    Friend WithEvents l_aktuelleAS As System.Windows.Forms.Label
    Friend WithEvents stfkt_akt_AS As CymeLin.steuerfunktion
    Friend WithEvents stfkt_stepping_reverse As CymeLin.steuerfunktion
    Friend WithEvents l_stepping_reverse As System.Windows.Forms.Label
    Friend WithEvents cbox_zeitintervall As CymeLin.as_combobox
    Friend WithEvents l_zeitintervall As System.Windows.Forms.Label
    Friend WithEvents l_kamera_nr As System.Windows.Forms.Label
    Friend WithEvents l_protokoll As System.Windows.Forms.Label
    Friend WithEvents As_Kameradirekt4 As CymeLin.as_combobox
    Friend WithEvents As_Kameradirekt3 As CymeLin.as_combobox
    Friend WithEvents As_Kameradirekt2 As CymeLin.as_combobox
    Friend WithEvents As_Kameradirekt1 As CymeLin.as_combobox
    Friend WithEvents tb_direktprotokoll4 As System.Windows.Forms.TextBox
    Friend WithEvents tb_direktprotokoll3 As System.Windows.Forms.TextBox
    Friend WithEvents tb_direktprotokoll2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_direktprotokoll1 As System.Windows.Forms.TextBox
    Friend WithEvents cbox_anzahlslave As System.Windows.Forms.ComboBox
    Friend WithEvents l_AnzahlSlave As System.Windows.Forms.Label
    Friend WithEvents cb_steppingsprechen As System.Windows.Forms.CheckBox
    Friend WithEvents l_xvarable As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents L_Kname1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents L_Kname3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents L_Kname2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents L_Kname4 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label

    ''' <summary>
    ''' Load reads the owner's fields directly, so this must be set before Show; every edit in the
    ''' dialog is written back through it.
    ''' </summary>
    Public myowner As ControllerForm
    Dim oldprotokoll() As String

    Dim ControlsKameraAS(,) As Control
    ''' <summary>
    ''' Holds four FVU_dev panels created in Load: index 0 is the master and 1 to 3 are the slaves
    ''' that cbox_anzahlslave enables or disables.
    ''' </summary>
    Dim mydevices() As Control

    ''' <summary>
    ''' The four camera name labels in camera order; FVU_dev updates their text through this
    ''' collection.
    ''' </summary>
    Public stepcontrols As Collection

    Private Sub dialog_fvu1401_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = set_string(704, "Bezeichnung:")
        Label3.Text = set_string(695, "Bemerkung:")
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
        gb_version.Text = set_string(4, "Version")
        ' Without a read-out software version, the hardware label is blanked rather than showing
        ' an empty version.
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If

        ' One panel per unit (master and three slaves), three panels per row below the general
        ' fields. Filling them must not leave the storage marked as changed.
        Dim puffer As Char = myowner.o_stoarage.Status
        ' The status is saved before the flag is set, and both are restored after the step-order
        ' labels, so every write triggered while loading stays inside this window.
        myowner.o_stoarage.resistent = True
        ReDim mydevices(3)
        For i As Short = 0 To 3
            Dim dev As New FVU_dev
            dev.myowner = myowner
            ' Columns are 465 apart and rows 225 apart, so units 0, 1 and 2 sit at x 10, 475 and
            ' 940 on y 120, and unit 3 wraps to (10, 345).
            dev.Location = New Point(10 + (i Mod 3) * 465, 120 + (i \ 3) * 225)
            tp_allgemein.Controls.Add(dev)
            ' init runs after the panel is on the tab page, with its unit index and this dialog as
            ' the parent for callbacks.
            dev.init(i, Me)
            mydevices(i) = dev
        Next

        ' The rest of the 48-byte image: units 0 to 3 hold bytes 0 to 15 (FVU_dev), this dialog
        ' shows no unit above 3, and its own settings sit in byte 16 (one bit per check box), 17
        ' to 19 (control functions), 20 (stepping interval), 24 to 27 (cameras switched directly)
        ' and 32 to 47 (their protocols, 4 bytes each; an X is kept as the nibble F).
        Dim s As eeprom = myowner.o_stoarage
        ' The bit numbers 0 to 6 must match the order of the boxen array in
        ' cb_parameter_CheckedChanged, which turns a box's array position back into its bit;
        ' reorder both together.
        cb_steporder.Checked = s.get_bit(0, "16", 0)
        cb_stepping.Checked = s.get_bit(0, "16", 1)
        cb_automaticstepping.Checked = s.get_bit(0, "16", 2)
        cb_switching.Checked = s.get_bit(0, "16", 3)
        cb_stepping_tuerbereitschaft.Checked = s.get_bit(0, "16", 4)
        cb_qinfo.Checked = s.get_bit(0, "16", 5)
        cb_steppingsprechen.Checked = s.get_bit(0, "16", 6)
        stfkt_stepping.load_my_address(0, 17, s)
        stfkt_akt_AS.load_my_address(0, 18, s)
        stfkt_stepping_reverse.load_my_address(0, 19, s)
        ' The item range is set up before load_my_address selects the stored value from byte 20.
        cbox_zeitintervall.InitializeItems(1, 60, " sec.", -1, False)
        cbox_zeitintervall.load_my_address(0, 20, s)
        Dim direkt() As as_combobox = {As_Kameradirekt1, As_Kameradirekt2, As_Kameradirekt3, As_Kameradirekt4}
        Dim protokoll() As TextBox = {tb_direktprotokoll1, tb_direktprotokoll2, tb_direktprotokoll3, tb_direktprotokoll4}
        For i As Integer = 0 To 3
            direkt(i).InitializeItems(0, 63, "", 0, True)
            direkt(i).load_my_address(0, 24 + i, s)
            ' Row i joins the hex text of bytes 32+4i to 35+4i, so row 2 shows bytes 40 to 43.
            ' Setting Text fires tb_direktprotokoll_TextChanged, which writes the same bytes back
            ' while the storage is still protected.
            protokoll(i).Text = s.get_byte_hex(0, 32 + 4 * i) & s.get_byte_hex(0, 33 + 4 * i) & s.get_byte_hex(0, 34 + 4 * i) & s.get_byte_hex(0, 35 + 4 * i)
        Next

        ' The global step order shows the master's four cameras by name and AS (Tag = camera row);
        ' FVU_dev.ASwasChaged keeps them up to date.
        stepcontrols = New Collection
        Dim kname() As Label = {L_Kname1, L_Kname2, L_Kname3, L_Kname4}
        For i As Integer = 0 To 3
            kname(i).Tag = i
            ' A stored AS of 64 is shown as deactivated; any other value is shown as "AS n" on a
            ' second line under the camera name. CInt throws if the entry is not numeric.
            kname(i).Text = myowner.kameranames(i, 1) & Environment.NewLine & If(CInt(myowner.kameranames(i, 2)) = 64, set_string(791, "deactivated"), "AS " & myowner.kameranames(i, 2))
            stepcontrols.Add(kname(i))
        Next
        myowner.o_stoarage.Status = puffer
        myowner.o_stoarage.resistent = False

        cbox_anzahlslave.Items.Clear()
        For i As Integer = 0 To 3
            cbox_anzahlslave.Items.Add(CStr(i))
        Next
        ' This runs after the storage is unprotected. Setting the index fires
        ' cbox_anzahlslave_SelectedIndexChanged, which enables or disables the slave panels.
        ' anzahl_slave must be 0 to 3 to match the four items added above.
        cbox_anzahlslave.SelectedIndex = myowner.anzahl_slave
    End Sub

    Private Sub cbox_anzahlslave_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_anzahlslave.SelectedIndexChanged
        ' Only the master and the chosen number of slaves can be edited.
        myowner.anzahl_slave = CByte(cbox_anzahlslave.SelectedIndex)
        ' Unit 0, the master, is never disabled. With index 2, units 1 and 2 are enabled and unit
        ' 3 is disabled.
        For i As Integer = 1 To 3
            If i <= cbox_anzahlslave.SelectedIndex Then
                CType(mydevices(i), FVU_dev).enable()
            Else
                CType(mydevices(i), FVU_dev).disable()
            End If
        Next
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        ' The name is stored only when the box loses focus, so the main tree is rebuilt once per
        ' edit rather than on every keystroke.
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is copied to the owner on every keystroke, with no tree refresh.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub cb_parameter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_steporder.CheckedChanged, cb_stepping.CheckedChanged, cb_automaticstepping.CheckedChanged, cb_switching.CheckedChanged, cb_stepping_tuerbereitschaft.CheckedChanged, cb_qinfo.CheckedChanged, cb_steppingsprechen.CheckedChanged
        Dim boxen() As CheckBox = {cb_steporder, cb_stepping, cb_automaticstepping, cb_switching, cb_stepping_tuerbereitschaft, cb_qinfo, cb_steppingsprechen}
        ' The sender's position in boxen is its bit number, so cb_qinfo at position 5 sets or
        ' clears bit 5 of byte 16.
        myowner.o_stoarage.set_bit(0, "16", Array.IndexOf(boxen, sender), CType(sender, CheckBox).Checked)
        ' The interval only applies to automatic stepping.
        cbox_zeitintervall.Enabled = cb_automaticstepping.Checked
        l_zeitintervall.Enabled = cb_automaticstepping.Checked
    End Sub

    Private Sub tb_direktprotokoll_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_direktprotokoll1.TextChanged, tb_direktprotokoll2.TextChanged, tb_direktprotokoll3.TextChanged, tb_direktprotokoll4.TextChanged
        ' A protocol is stored once all 8 digits are there (Tag = row).
        Dim t As String = CType(sender, TextBox).Text.ToUpper().Replace("X", "F")
        ' Any length other than 8 is ignored and leaves the stored bytes as they were, so partial
        ' typing never writes.
        If t.Length <> 8 Then Exit Sub
        For i As Integer = 0 To 3
            ' Each pair of digits becomes one byte at 32 + 4 × row + i, so "12F4ABCD" in row 1
            ' writes 0x12, 0xF4, 0xAB and 0xCD to bytes 36 to 39. Val stops at the first non-hex
            ' character, so "ZZ" stores 0.
            myowner.o_stoarage.set_byte(0, 32 + 4 * CInt(CType(sender, TextBox).Tag) + i, Val("&H" & t.Substring(2 * i, 2)), True)
        Next
    End Sub

    Private Sub dialog_fvu1401_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the owner's visibility flag when the dialog is closed.
        myowner.is_visible = False
    End Sub
End Class
