''' <summary>
''' A form that shows the configuration storage of the owner object (myowner.o_stoarage) as combo
''' boxes and check boxes, and draws a 4x4 matrix of clickable buttons on Panel1. On Load, each bit
''' field is read into its control. The change handlers then write every edit straight back to the
''' same field, so the storage is always the only copy of the settings. draw_tcu runs on every
''' Panel1 repaint, but it creates the 16 buttons only once. Each button carries a start byte taken
''' from speicherklingel, and clicking a button opens dialog_pes_klingel on that byte.
''' </summary>
Public Class dialog_tcu
    'die matrix die die speicheradressen vorhält. die erste position bleibt in der regel leer
    Private speicherklingel(4, 8) As Short
    ' A TcuDevice, or a TcuDevice2 in dialog_tcu3: both are reached late-bound.
    Public myowner As Object
    ''' <summary>
    ''' Holds every matrix button created so far; draw_tcu checks its count so that repeated
    ''' repaints do not add more buttons.
    ''' </summary>
    Private klingeltasten As New Collection
    ''' <summary>
    ''' One shared pen: draw_tcu switches its color between gray and white for each element it
    ''' draws.
    ''' </summary>
    Public mypen As New Pen(Brushes.Gray, 1)
    Private videomodul As Short = 0
    ''' <summary>
    ''' Pixels per millimetre of the drawn board; every position and size below is a millimetre
    ''' value multiplied by it.
    ''' </summary>
    Public DrawScale As Single = 7.5
    Private Class klingeltaste_tcu 'von klingeltaste, um den click zu überschreiben
        Inherits klingeltaste

        'die neue Klickfunktion weist dem dialog den parameter startbyte zu, um zu wissen,
        'wo die adresse der bin-var ist.
        'ausserdem öffnet sie den klingeldialog
        Dim mywindow As dialog_tcu
        ''' <summary>
        ''' A separate pen from the dialog's, recolored white in drawme and yellow in myClick.
        ''' </summary>
        Dim mypen As New Pen(Brushes.White, 1)


        ''' <summary>
        ''' l_x and l_y are board coordinates in millimetres; for example, with DrawScale 7.5 and
        ''' l_x 24, Left becomes 7.5*24+1 = 181 and Width becomes 30.
        ''' </summary>
        Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal thename As String, ByVal l_mywindow As dialog_tcu)
            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            mywindow = l_mywindow
            ' All buttons share one label collection held on the owner; the first button to be
            ' built creates it, and the later buttons reuse it.
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            MyBase.myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen

            MyBase.i_byte = l_i_byte
            MyBase.Left = mywindow.DrawScale * l_x + 1
            MyBase.Top = mywindow.DrawScale * l_y
            MyBase.Width = mywindow.DrawScale * 4
            MyBase.Height = mywindow.DrawScale * 3
            MyBase.myeeprom = mywindow.myowner.o_stoarage
            MyBase.myname = thename
            AddHandler MyBase.Click, AddressOf myClick
            AddHandler MyBase.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.drawme)
            ' Canvas keeps the Graphics from CreateGraphics, and drawme paints through it rather
            ' than through the PaintEventArgs graphics.
            Canvas = Me.CreateGraphics()
            Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.DrawScale * 14, mywindow.DrawScale * 14)
            Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.DrawScale * 14, mywindow.DrawScale * 14, -45, 200)
            ' Adding the button to Panel1 is what makes it visible; a button that was built but
            ' not added would never appear.
            mywindow.Panel1.Controls.Add(Me)
        End Sub
        ''' <summary>
        ''' The shared form_main.tastendialog flag lets only one button dialog open at a time; while
        ''' it is True, clicks do nothing.
        ''' </summary>
        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                ' The yellow marking shows which button was clicked; the next Paint event calls
                ' drawme, which draws the same shapes in white again.
                mypen.Color = Color.Yellow
                Canvas.FillEllipse(Brushes.Yellow, 0, 0, mywindow.DrawScale, mywindow.DrawScale)
                Canvas.FillEllipse(Brushes.Yellow, mywindow.DrawScale * 2, mywindow.DrawScale * 2, mywindow.DrawScale, mywindow.DrawScale)
                Canvas.DrawLine(mypen, mywindow.DrawScale, mywindow.DrawScale, mywindow.DrawScale * 2, mywindow.DrawScale * 2)
                Canvas.DrawLine(mypen, mywindow.DrawScale * 2, mywindow.DrawScale, mywindow.DrawScale * 2, mywindow.DrawScale * 2)
                Dim dialog As New dialog_pes_klingel(Me)
                dialog.Text = myname
                dialog.speicher = mywindow.myowner.o_stoarage
                ' startbyte tells the opened dialog where this button's data begins in the shared
                ' storage.
                dialog.startbyte = i_byte
                dialog.Show(mywindow)
            End If
        End Sub
        ''' <summary>
        ''' Clears to dark gray and redraws the two dots and two lines in white, which replaces any
        ''' yellow highlight.
        ''' </summary>
        Public Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            Canvas.Clear(Color.DarkGray)
            mypen.Color = Color.White
            Canvas.FillEllipse(Brushes.White, 0, 0, mywindow.DrawScale, mywindow.DrawScale)
            Canvas.FillEllipse(Brushes.White, mywindow.DrawScale * 2, mywindow.DrawScale * 2, mywindow.DrawScale, mywindow.DrawScale)
            Canvas.DrawLine(mypen, mywindow.DrawScale, mywindow.DrawScale, mywindow.DrawScale * 2, mywindow.DrawScale * 2)
            Canvas.DrawLine(mypen, mywindow.DrawScale * 2, mywindow.DrawScale, mywindow.DrawScale * 2, mywindow.DrawScale * 2)
        End Sub
    End Class

    Private Sub dialog_tcu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cb_as_sperre.Text = set_string(191, "AS-Sperre")
        cb_geraetepar1.Text = set_string(173, "Lautsprecher bei Türöffnerfunktion ausschalten")
        cb_geraetepar2.Text = set_string(168, "Poweraufschaltung bei Türöffnerfunktion")
        cb_geraetepar3.Text = set_string(169, "Lichtschaltfunktion aktivieren")
        cb_geraetepar4.Text = set_string(170, "Türöffnen nur während Sprechverbindung")
        cb_geraetepar5.Text = set_string(171, "Türöffner nur bei aktiver Türbereitschaft")
        cb_geraetepar6.Text = set_string(172, "Sprechen nur bei aktiver Türbereitschaft")
        cb_geraetepar7.Text = set_string(63, "Programmiersperre")
        cbox_rufton.Items(0) = set_string(174, "Grundzustand")
        cbox_rufton.Items(1) = set_string(175, "Quittungston bei Aufbau einer Sprechverbindung setzen")
        cbox_rufton.Items(2) = set_string(176, "kurzer Quittungston bei Türrufen")
        cbox_rufton.Items(3) = set_string(177, "kein Quittungston bei Türrufen (außer P-Mode)")
        l_tcu.Text = set_string(223, "Klicken Sie auf den zu programmierenden Matrixpunkt!")
        Label1.Text = set_string(162, "AS Adresse:")
        Label2.Text = set_string(190, "Türbereitschaftzeit:")
        Label3.Text = set_string(189, "Sprechzeitbegrenzung:")
        Label4.Text = set_string(178, "Quittungstöne:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label7.Text = set_string(192, "Türöffner-Dauer:")
        Label8.Text = set_string(110, "Bemerkung:")
        Label9.Text = set_string(917, "Rufzeit:")
        ' Status is saved here and put back after draw_tcu. Setting SelectedIndex and Checked
        ' below fires the change handlers, which write the values back to storage, and restoring
        ' Status afterwards undoes any status change those writes leave.
        Dim resisten_restore As Char = Me.myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True 'damit die Nummerierung in der Combobox as der Enumeration entweder false=0 oder true=1 unterliegt.
        ' Fills the time combo boxes and the speicherklingel table; the SelectedIndex assignments
        ' below rely on those items already existing.
        dialog_init() 'init von combos
        cbox_as.InitializeItems(0, 63, "", -1, False) 'muss nach dialog_init() aufgerufen werden
        ' The runtime type is compared by its full name as a string, so the check must follow any
        ' rename of that type or its namespace.
        If myowner.GetType.ToString = "CymeLin.VideoPes" Then
            videomodul = 36
        End If
        ' When the stored field is 0, the combo keeps its initial selection instead of being set
        ' to index 0.
        If (Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 6, 7))) <> 0 Then
            cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 6, 7)) 'alles gut. nun setzt er die anzeige entsprechend. 
        End If
        ' Only a change from the default unchecked state fires cb_as_sperre_CheckedChanged, which
        ' then re-reads the stored address; the next line sets Enabled in either case.
        cb_as_sperre.Checked = myowner.o_stoarage.get_bit(0, 0, 7)
        cbox_as.Enabled = cb_as_sperre.Checked
        ' The stored number is used directly as the list index; for example, a stored 3 selects
        ' "24 Sec.".
        cbox_tuerbereit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 2, 7, 4))
        cbox_sprechzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 2, 3, 4))
        cb_tdauer.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 7, 4))
        cbox_rufzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cb_geraetepar1.Checked = myowner.o_stoarage.get_bit(0, 4, 0)
        cb_geraetepar2.Checked = myowner.o_stoarage.get_bit(0, 4, 1)
        cb_geraetepar3.Checked = myowner.o_stoarage.get_bit(0, 4, 2)
        cb_geraetepar4.Checked = myowner.o_stoarage.get_bit(0, 4, 3)
        cb_geraetepar5.Checked = myowner.o_stoarage.get_bit(0, 4, 4)
        cb_geraetepar6.Checked = myowner.o_stoarage.get_bit(0, 4, 5)
        cb_geraetepar7.Checked = myowner.o_stoarage.get_bit(0, 4, 7)
        ' Only the four patterns 000, 001, 010 and 100 are mapped; any other stored pattern leaves
        ' the selection unchanged.
        Dim l_rufton As String = myowner.o_stoarage.get_bits(0, 3, 2, 3) : If l_rufton = "000" Then
            cbox_rufton.SelectedIndex = 0
        ElseIf l_rufton = "001" Then
            cbox_rufton.SelectedIndex = 1
        ElseIf l_rufton = "010" Then
            cbox_rufton.SelectedIndex = 2
        ElseIf l_rufton = "100" Then
            cbox_rufton.SelectedIndex = 3
        End If
        draw_tcu()
        myowner.o_stoarage.Status = resisten_restore
        myowner.o_stoarage.resistent = False
        ' Refreshes the main tree once loading is done, so it reflects the values above.
        form_main.UpdateTree(False)
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub

    Private Sub dialog_tcu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Tells the owner that its dialog is closed.
        myowner.is_visible = False
    End Sub


    ''' <summary>
    ''' Each combo gets exactly 16 entries, so every index fits the 4-bit fields its handler writes.
    ''' Tuerbereit and sprechzeit go from "unbegrenzt" and then 8 to 120 seconds in steps of 8.
    ''' Tdauer goes from 0 to 14 and then 15 seconds. Rufzeit goes from 0 to 7.5 seconds in half
    ''' seconds.
    ''' </summary>
    Private Sub dialog_init()
        cbox_tuerbereit.Items.Add(set_string(371, "unbegrenzt"))
        cbox_sprechzeit.Items.Add(set_string(371, "unbegrenzt"))
        cbox_rufzeit.Items.Add("0 Sec.")
        For i_zaehler As Integer = 1 To 15
            cbox_tuerbereit.Items.Add(i_zaehler * 8 & set_string(372, " Sec."))
            cbox_sprechzeit.Items.Add(i_zaehler * 8 & set_string(372, " Sec."))
            cb_tdauer.Items.Add(i_zaehler - 1 & set_string(372, " Sec."))
            ' 0.5 steps are shown with a decimal comma; for example, i_zaehler 3 gives "1,5 Sec.".
            cbox_rufzeit.Items.Add((i_zaehler * 0.5).ToString.Replace(".", ",") & " Sec.")
        Next
        ' The 16th tdauer entry comes from the string table, so its text can differ from the 15
        ' generated ones.
        cb_tdauer.Items.Add(set_string(373, "15 Sec."))
        'speicheradressen für die klingeltasten
        speicherklingel(1, 5) = 98
        ' Rows 1 to 4 and columns 5 to 8 get start bytes that fall by 6 from 98 down to 8, so each
        ' button owns a 6-byte block; index 0 and columns 0 to 4 stay 0.
        speicherklingel(1, 6) = 92
        speicherklingel(1, 7) = 86
        speicherklingel(1, 8) = 80

        speicherklingel(2, 5) = 74
        speicherklingel(2, 6) = 68
        speicherklingel(2, 7) = 62
        speicherklingel(2, 8) = 56

        speicherklingel(3, 5) = 50
        speicherklingel(3, 6) = 44
        speicherklingel(3, 7) = 38
        speicherklingel(3, 8) = 32

        speicherklingel(4, 5) = 26
        speicherklingel(4, 6) = 20
        speicherklingel(4, 7) = 14
        speicherklingel(4, 8) = 8
    End Sub
    ''' <summary>
    ''' Panel1_Paint calls this on every repaint, so it clears and redraws the whole board each
    ''' time; only the first pass creates the buttons.
    ''' </summary>
    Private Sub draw_tcu()
        Dim i_x, i_y As Short
        Dim i_p As Short = 0
        'maße der Klingelmatrixplatine in mm, mit dem skalenfaktor in Pixel umgerechnet
        Panel1.Height = DrawScale * 53
        ' The board measures 68 by 53 mm, which is 510 by 397.5 pixels at DrawScale 7.5.
        Panel1.Width = DrawScale * 68

        'erläuternden text anzeigen
        l_tcu.Visible = True

        Dim g As System.Drawing.Graphics
        g = Me.Panel1.CreateGraphics()
        g.Clear(Color.White)

        g.FillRectangle(Brushes.DarkGray, 0, 0, DrawScale * 68, DrawScale * 53)
        g.FillRectangle(Brushes.LightGray, DrawScale * 1, DrawScale * 45, DrawScale * 40, DrawScale * 7)
        ' Draws eight numbered terminals, labelled 1 to 8, at a 5 mm pitch along the bottom strip.
        For i_x = 0 To 7
            mypen.Color = Color.Gray
            g.DrawEllipse(mypen, DrawScale * (2 + i_x * 5), DrawScale * 47, DrawScale * 3, DrawScale * 3)
            g.DrawPie(mypen, DrawScale * (2 + i_x * 5), DrawScale * 47, DrawScale * 3, DrawScale * 3, -30, 180)

            mypen.Color = Color.White
            g.DrawRectangle(mypen, DrawScale * (1 + i_x * 5), DrawScale * 40, DrawScale * 5, DrawScale * 4)
            g.DrawString(i_x + 1, Me.Font, Brushes.White, DrawScale * (2 + i_x * 5), DrawScale * 41)
        Next

        ' For each of the four rows and columns, this draws the vertical and horizontal matrix
        ' lines and the lead from a terminal to its row.
        For i_y = 0 To 3
            g.DrawLine(mypen, DrawScale * (24 + i_y * 5), DrawScale * 19, DrawScale * (24 + i_y * 5), DrawScale * 39)
            g.DrawLine(mypen, DrawScale * (4 + i_y * 5), DrawScale * 36, DrawScale * (4 + i_y * 5), DrawScale * 39)
            g.DrawLine(mypen, DrawScale * 19, DrawScale * (i_y * 4 + 24), DrawScale * 44, DrawScale * (i_y * 4 + 24))
            g.DrawLine(mypen, DrawScale * (4 + i_y * 5), DrawScale * 36, DrawScale * 19, DrawScale * (24 + i_y * 4))


            For x As Short = 0 To 3
                ' The count check prevents a repaint from creating a second set of 16 buttons.
                If klingeltasten.Count < 16 Then
                    Console.WriteLine(set_string(401, "Taste nr: ") & i_y & "," & x)
                    Dim my_x As Short = 24 + x * 5
                    Dim my_y As Short = 21 + i_y * 4
                    ' Matrix row i_y and column x map to speicherklingel(i_y+1, x+5); for example,
                    ' row 1 and column 2 give speicherklingel(2, 7) = 62.
                    Dim my_i As Short = speicherklingel(i_y + 1, x + 5)
                    Dim taste As klingeltaste = neue_klingeltaste(my_x, my_y, i_y, x, my_i, set_string(403, "Taste <") & i_y + 1 & ";" & x + 5 & ">")
                    klingeltasten.Add(taste)

                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Creates the button at row l_i, column l_j of the matrix; dialog_tcu3 makes its own kind.
    ''' </summary>
    Protected Overridable Function neue_klingeltaste(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i As Short, ByVal l_j As Short, ByVal l_i_byte As Short, ByVal thename As String) As klingeltaste
        ' The base dialog makes klingeltaste_tcu buttons; an override can return a different
        ' button type for the same matrix position.
        Return New klingeltaste_tcu(l_x, l_y, l_i_byte, thename, Me)
    End Function
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_tcu()

    End Sub

    'alle ereignisse fürs ansteuern des konfig speichers der klingelbaugruppe
    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' The combo's text, not its index, is converted to binary and stored as the 7-wide address
        ' field.
        myowner.o_stoarage.set_bits(0, 0, 6, Dec2Bin(cbox_as.Text), 7)
    End Sub
    Private Sub cb_as_sperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 0, 7, cb_as_sperre.Checked)
        ' Unchecking the box resets the address combo to index 0, which fires
        ' cbox_as_SelectedIndexChanged and overwrites the stored address field.
        If cb_as_sperre.Checked = False Then
            cbox_as.SelectedIndex = 0
            cbox_as.Enabled = False
        Else
            cbox_as.Enabled = True
            ' Values of 64 or more do not fit the 0 to 63 item range, so they fall back to index
            ' 0.
            If Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 6, 7)) < 64 Then
                cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 6, 7))
            Else
                cbox_as.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub cbox_tuerbereit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerbereit.SelectedIndexChanged
        ' The index is stored as a 4-wide field, which the 16 entries from dialog_init fit
        ' exactly.
        myowner.o_stoarage.set_bits(0, 2, 7, Dec2Bin(cbox_tuerbereit.SelectedIndex), 4)
    End Sub
    Private Sub cbox_sprechzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprechzeit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 2, 3, Dec2Bin(cbox_sprechzeit.SelectedIndex), 4)
    End Sub
    Private Sub cbox_rufton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_rufton.SelectedIndexChanged
        ' Each index writes a single set bit (or none for index 0), which is the same mapping that
        ' Load reads back.
        Select Case cbox_rufton.SelectedIndex
            Case 0
                myowner.o_stoarage.set_bits(0, 3, 2, "000", 3)
            Case 1
                myowner.o_stoarage.set_bits(0, 3, 2, "001", 3)
            Case 2
                myowner.o_stoarage.set_bits(0, 3, 2, "010", 3)
            Case 3
                myowner.o_stoarage.set_bits(0, 3, 2, "100", 3)
        End Select
    End Sub
    Private Sub cb_geraetepar1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar1.CheckedChanged
        ' Each device parameter check box owns one bit of byte 4: boxes 1 to 6 use bits 0 to 5,
        ' and box 7 uses bit 7; bit 6 is left untouched here.
        myowner.o_stoarage.set_bit(0, 4, 0, cb_geraetepar1.Checked)
    End Sub
    Private Sub cb_geraetepar2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 1, cb_geraetepar2.Checked)
    End Sub
    Private Sub cb_geraetepar3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar3.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 2, cb_geraetepar3.Checked)
    End Sub
    Private Sub cb_geraetepar4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar4.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 3, cb_geraetepar4.Checked)
    End Sub
    Private Sub cb_geraetepar5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar5.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 4, cb_geraetepar5.Checked)
    End Sub
    Private Sub cb_geraetepar6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar6.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 5, cb_geraetepar6.Checked)
    End Sub
    Private Sub cb_geraetepar7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 7, cb_geraetepar7.Checked)
    End Sub
    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The name is saved when focus leaves the box, not on each keystroke, and the tree is
        ' refreshed so the new name shows there.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Unlike the name, the remark is saved on every text change and does not trigger a tree
        ' refresh.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub cb_tdauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_tdauer.SelectedIndexChanged
        ' Index 0 to 15 maps to 0 to 15 seconds of door opener time; for example, index 5 shows "4
        ' Sec." and stores 5.
        myowner.o_stoarage.set_bits(0, 1, 7, Dec2Bin(cb_tdauer.SelectedIndex), 4)
    End Sub
    Private Sub cbox_rufzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_rufzeit.SelectedIndexChanged
        ' A stored value n means n times 0.5 seconds; for example, index 3 shows "1,5 Sec.".
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_rufzeit.SelectedIndex), 4)
    End Sub
End Class
