Public Class dialog_tc20l
    ''' <summary>
    ''' The device whose storage bits, designation and remark this dialog reads and edits; it must
    ''' be set before the form loads.
    ''' </summary>
    Public myowner As Tc20lDevice
    ''' <summary>
    ''' A gray 1-pixel pen for the device outline and its grid lines; the key outlines use black
    ''' instead.
    ''' </summary>
    Public mypen As New System.Drawing.Pen(Brushes.Gray, 1)
    Dim kennung As Short
    Dim tctasten As New Collection

    ''' <summary>
    ''' Every drawing coordinate is multiplied by this, so the 90 by 170 unit outline becomes 162 by
    ''' 306 pixels and fits the 300 by 400 panel.
    ''' </summary>
    Public ScaleFactor As Single = 1.8 'umrechnungsfaktor in Visualbasic units.

    Private Sub dialog_tc20l_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Tells the owning device that its dialog is no longer shown.
        myowner.is_visible = False
    End Sub

    Private Sub dialog_tc20l_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        gruppe_ttn.Text = set_string(779, "Alarmgruppe editieren")
        l_gruppe1.Text = set_string(782, "Gruppe I")
        l_gruppe2.Text = set_string(781, "Gruppe II")
        l_gruppe3.Text = set_string(780, "Gruppe III")
        L_parallel.Text = set_string(784, "Parallele Seriennummer 1: ")
        Label1.Text = set_string(111, "Bezeichnung:")
        Label2.Text = set_string(221, "AS = 0")
        Label3.Text = set_string(166, "AS > 0")
        Label4.Text = set_string(56, "Internruf")
        Label5.Text = set_string(58, "Etagenruf")
        Label6.Text = set_string(110, "Bemerkung:")
        Label7.Text = set_string(785, "Parallele Seriennummer 2: ")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")


        ' Setting SelectedIndex below fires the change handlers, which write the same bits
        ' straight back, so the storage status from before loading is saved here and restored
        ' afterwards.
        Dim oldspeicher As Char, tmp As Short
        oldspeicher = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        cbox_asruf.init()
        cbox_as2ruf.init()
        cbox_as2ruf.Items.Add(set_string(117, "wie AS=0"))
        cbox_intruf.init()
        cbox_ertruf.init()
        ' Only values 0 and 1 set a type name; any other value leaves s_name as it was.
        kennung = Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 7, 4))
        Select Case kennung
            Case 0
                myowner.s_name = "TC20L:"
            Case 1
                myowner.s_name = "TC20LS:"
        End Select
        cbox_asruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 7, 4))
        tmp = Bin2Dec(myowner.o_stoarage.get_bits(0, 12, 7, 4))
        ' A stored 15 is shown as list entry 13, and the as2 handler writes 1111 back for entry
        ' 13, so this mapping works in both directions.
        If tmp = 15 Then
            cbox_as2ruf.SelectedIndex = 13
        Else
            cbox_as2ruf.SelectedIndex = tmp
        End If
        sn_parallel_1.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 3, 20))
        sn_parallel_2.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))

        gruppe_ttn.Visible = True
        cb_gruppe1.InitializeItems(0, 63, "", -1, False)
        cb_gruppe1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 7, 5, 6))
        cb_gruppe2.InitializeItems(0, 63, "", -1, False)
        cb_gruppe2.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 8, 5, 6))
        cb_gruppe3.InitializeItems(0, 63, "", -1, False)
        ' The 2-bit and 4-bit parts are joined as strings before conversion, high bits first; for
        ' example "10" and "0101" give 100101, which is 37.
        cb_gruppe3.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 7, 7, 2) + myowner.o_stoarage.get_bits(0, 6, 3, 4))

        ' Draws once while loading; the Paint handler redraws the same picture later.
        draw_tc20x()
        myowner.o_stoarage.Status = oldspeicher
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub


    ''' <summary>
    ''' Draws on a Graphics object taken from the panel and disposes it at the end, so the picture
    ''' is not kept and has to be drawn again on each paint.
    ''' </summary>
    Private Sub draw_tc20x()
        Dim grafix As Graphics
        Panel1.Width = 300
        Panel1.Height = 400
        grafix = Panel1.CreateGraphics
        grafix.Clear(Me.BackColor)

        grafix.FillRectangle(Brushes.White, 0, 0, ScaleFactor * 90, ScaleFactor * 170)
        grafix.DrawRectangle(mypen, 0, 0, ScaleFactor * 90, ScaleFactor * 170)
        ' The vertical lines at 19 and 71 units mark off a middle strip, which is 52 units wide.
        grafix.DrawLine(mypen, ScaleFactor * 19, 0, ScaleFactor * 19, ScaleFactor * 170)
        grafix.DrawLine(mypen, ScaleFactor * 71, 0, ScaleFactor * 71, ScaleFactor * 170)

        Dim i As Short
        ' Draws 18 horizontal lines, 5 units apart, from 10 to 95 units down.
        For i = 0 To 18 - 1
            grafix.DrawLine(mypen, ScaleFactor * 19, ScaleFactor * (10 + i * 5), ScaleFactor * 71, ScaleFactor * (10 + i * 5))
        Next


        ' The gray key blocks are drawn only while tctasten is empty.
        If tctasten.Count = 0 Then
            For i = 0 To 3 - 1
                ' Three rows at 120, 132 and 144 units, each 5 units high, with one 17-unit block
                ' at the left edge of the strip and one ending at its right edge.
                grafix.FillRectangle(Brushes.LightGray, ScaleFactor * 19, ScaleFactor * (120 + i * 12), ScaleFactor * 17, ScaleFactor * 5)
                grafix.DrawRectangle(Pens.Black, ScaleFactor * 19, ScaleFactor * (120 + i * 12), ScaleFactor * 17, ScaleFactor * 5)

                grafix.FillRectangle(Brushes.LightGray, ScaleFactor * 54, ScaleFactor * (120 + i * 12), ScaleFactor * 17, ScaleFactor * 5)
                grafix.DrawRectangle(Pens.Black, ScaleFactor * 54, ScaleFactor * (120 + i * 12), ScaleFactor * 17, ScaleFactor * 5)
            Next


        End If

        ' The row borders are drawn across the whole strip after the blocks, so they stay visible
        ' on top of them.
        For i = 0 To 3 - 1
            grafix.DrawLine(mypen, ScaleFactor * 19, ScaleFactor * (120 + i * 12), ScaleFactor * 71, ScaleFactor * (120 + i * 12))
            grafix.DrawLine(mypen, ScaleFactor * 19, ScaleFactor * (125 + i * 12), ScaleFactor * 71, ScaleFactor * (125 + i * 12))
        Next
        grafix.Dispose()

    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' Repaints the device picture each time the panel is painted.
        draw_tc20x()
    End Sub

    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        ' Entry 13 is stored as all ones (15), the same value the load step maps back to entry 13.
        If cbox_as2ruf.SelectedIndex = 13 Then
            myowner.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    Private Sub sn_parallel_1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sn_parallel_1.Leave
        ' An empty box is stored as 0. Text that is no number of the 20-bit field (0 to 1048575)
        ' is not stored.
        If sn_parallel_1.Text = "" Then sn_parallel_1.Text = "0"
        Dim wert As Integer
        If Integer.TryParse(sn_parallel_1.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            myowner.o_stoarage.set_bits(0, 3, 3, Dec2Bin(wert), 20)
        End If
    End Sub


    ''' <summary>
    ''' Each speaker button plays the tone currently selected in its own combo box.
    ''' </summary>
    Private Sub lautspr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr1.Click
        cbox_asruf.play()
    End Sub

    Private Sub lautspr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr2.Click
        cbox_as2ruf.play()
    End Sub

    Private Sub lautspr3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr3.Click
        cbox_intruf.play()
    End Sub

    Private Sub lautspr4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lautspr4.Click
        cbox_ertruf.play()
    End Sub

    Private Sub tb_bezeichnung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.TextChanged
        ' The tree is refreshed after each change to the designation, even while typing.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub cb_gruppe1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe1.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 7, 5, Dec2Bin(cb_gruppe1.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe2.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 8, 5, Dec2Bin(cb_gruppe2.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe3.SelectedIndexChanged
        Dim tmp As String
        ' The index is padded to exactly 6 binary digits; for example index 5 gives 000101, so the
        ' 4-bit field gets 0101 and the 2-bit field gets 00.
        tmp = Modul_OBDAVIO.Right("000000" & Dec2Bin(cb_gruppe3.SelectedIndex), 6)
        ' The low four digits go to one field and the top two go to another, which matches how the
        ' load step joins them.
        myowner.o_stoarage.set_bits(0, 6, 3, tmp.Substring(2), 4)
        myowner.o_stoarage.set_bits(0, 7, 7, tmp.Substring(0, 2), 2) 'Bit 0-1 hinzufuegen

    End Sub

    Private Sub sn_parallel_2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sn_parallel_2.Leave
        ' Follows the same rule as the first serial number, but writes to the second 20-bit field;
        ' invalid text is left in the box and is not stored.
        If sn_parallel_2.Text = "" Then sn_parallel_2.Text = "0"
        Dim wert As Integer
        If Integer.TryParse(sn_parallel_2.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(wert), 20)
        End If
    End Sub
End Class
