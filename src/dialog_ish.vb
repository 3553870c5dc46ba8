Public Class dialog_ish
    ''' <summary>
    ''' Owner whose storage bits, name and remark this dialog reads and writes; it must be assigned
    ''' before the form loads, because Load and every change handler use it without a null check.
    ''' </summary>
    Public myowner As IndoorStation
    ''' <summary>
    ''' One-pixel gray pen used for every outline drawn by draw_ish; the light-gray switch arc and
    ''' dots use the stock Pens and Brushes instead.
    ''' </summary>
    Public mypen As New Pen(Brushes.Gray, 1)
    Private Sub dialog_ish_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the owner's visibility flag when the dialog closes, by whatever route.
        myowner.is_visible = False
    End Sub

    Private Sub dialog_ish_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        gruppe_ttn.Text = set_string(939, "Gruppennummer editieren")
        l_gruppe1.Text = set_string(782, "Gruppe I")
        l_gruppe2.Text = set_string(781, "Gruppe II")
        l_gruppe3.Text = set_string(780, "Gruppe III")
        Label1.Text = set_string(111, "Bezeichnung:")
        Label2.Text = set_string(57, "Türruf")
        Label3.Text = set_string(166, "AS > 0")
        Label4.Text = set_string(56, "Internruf")
        Label5.Text = set_string(58, "Etagenruf")
        Label7.Text = set_string(137, "Parallele Seriennummer:")
        Label8.Text = set_string(110, "Bemerkung:")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        ' Status is saved here and restored at the end of Load, because setting SelectedIndex
        ' below fires the change handlers, which write the same fields back through set_bits.
        Dim status As Char = myowner.o_stoarage.Status
        'init AS = 0 Ruftöne
        myowner.o_stoarage.resistent = True
        cbox_asruf.init()
        cbox_as2ruf.init()
        ' This entry is appended after init, and the code below addresses it as index 13; the
        ' stored value 15 stands for it.
        cbox_as2ruf.Items.Add(set_string(117, "wie AS=0"))
        cbox_intruf.init()
        cbox_ertruf.init()
        'Aktuelle Konfiguration lesen
        cbox_asruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 7, 4))
        Dim tmp As Int16 = Bin2Dec(myowner.o_stoarage.get_bits(0, 12, 7, 4))
        ' Stored 15 ("1111") selects the appended entry at index 13, and other values are used
        ' directly as the index; cbox_as2ruf_SelectedIndexChanged maps 13 back to "1111".
        If tmp = 15 Then
            cbox_as2ruf.SelectedIndex = 13
        Else
            cbox_as2ruf.SelectedIndex = tmp
        End If
        ' The 20-bit field read here is written back by sn_parallel_Leave.
        sn_parallel.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))
        ' Only model 1 shows and loads the three 6-bit group numbers, each offered as 0 to 63.
        If myowner.modell = 1 Then
            'Gruppennummer editieren
            gruppe_ttn.Visible = True
            cb_gruppe1.InitializeItems(0, 63, "", -1, False)
            cb_gruppe1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 7, 5, 6)) 'Gruppe I
            cb_gruppe2.InitializeItems(0, 63, "", -1, False)
            cb_gruppe2.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 8, 5, 6)) 'Gruppe II
            cb_gruppe3.InitializeItems(0, 63, "", -1, False)
            'Gruppe III = (7,7,2)+(6,3,4)
            cb_gruppe3.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 7, 7, 2) & myowner.o_stoarage.get_bits(0, 6, 3, 4))
        Else
            gruppe_ttn.Visible = False
        End If

        draw_ish()
        myowner.o_stoarage.Status = status
        myowner.o_stoarage.resistent = False
        ' Refreshes the main tree once all fields have been written back.
        form_main.UpdateTree(False)
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub

    Private Sub draw_ish()
        ' The outline spans 90 by 210 units; at ratio 1.5 that is 135 by 315 pixels, which fits
        ' inside the 300 by 350 panel.
        Panel1.Width = 300
        Panel1.Height = 350
        ' Draws straight onto the panel through CreateGraphics. Load and every Paint event call
        ' this to redraw the whole picture.
        Dim myg As Graphics = Panel1.CreateGraphics
        Dim ratio As Single = 1.5
        myg.Clear(Me.BackColor)
        'Rahmen zeichnen
        myg.FillRectangle(Brushes.White, ratio * 5, 0, ratio * 80, ratio * 210)
        myg.FillRectangle(Brushes.White, 0, ratio * 5, ratio * 90, ratio * 200)
        myg.FillPie(Brushes.White, 0, 0, ratio * 10, ratio * 10, 180, 90)
        myg.FillPie(Brushes.White, 0, ratio * 200, ratio * 10, ratio * 10, 90, 90)
        myg.FillPie(Brushes.White, ratio * 80, 0, ratio * 10, ratio * 10, 270, 90)
        myg.FillPie(Brushes.White, ratio * 80, ratio * 200, ratio * 10, ratio * 10, 0, 90)
        myg.DrawLine(mypen, ratio * 5, 0, ratio * 85, 0)
        myg.DrawLine(mypen, 0, ratio * 5, 0, ratio * 205)
        myg.DrawLine(mypen, ratio * 5, ratio * 210, ratio * 85, ratio * 210)
        myg.DrawLine(mypen, ratio * 90, ratio * 5, ratio * 90, ratio * 205)
        myg.DrawArc(mypen, 0, 0, ratio * 10, ratio * 10, 180, 90)
        myg.DrawArc(mypen, 0, ratio * 200, ratio * 10, ratio * 10, 90, 90)
        myg.DrawArc(mypen, ratio * 80, 0, ratio * 10, ratio * 10, 270, 90)
        myg.DrawArc(mypen, ratio * 80, ratio * 200, ratio * 10, ratio * 10, 0, 90)
        'Lautsprecher
        myg.DrawEllipse(mypen, ratio * 64, ratio * 35, ratio * 5, ratio * 5)
        myg.DrawLine(mypen, ratio * 73, ratio * 35, ratio * 83, ratio * 35)
        myg.DrawLine(mypen, ratio * 73, ratio * 41, ratio * 83, ratio * 41)
        myg.DrawLine(mypen, ratio * 73, ratio * 35, ratio * 73, ratio * 41)
        myg.DrawArc(mypen, ratio * 80, ratio * 35, ratio * 6, ratio * 6, 270, 180)
        myg.DrawEllipse(mypen, ratio * 65, ratio * 53, ratio * 4, ratio * 4)
        ' Steps 0 to 360 by 45 give nine rays, and the rays at 0 and 360 overlap, so eight show.
        ' Each ray runs from radius 2 to radius 4 units around the center (67, 55).
        For i As Int16 = 0 To 360 Step 45
            Dim x0 As Single = ratio * Math.Cos(i / 360 * 2 * Math.PI) * 2 + ratio * 67
            Dim y0 As Single = ratio * Math.Sin(i / 360 * 2 * Math.PI) * 2 + ratio * 55
            Dim x1 As Single = ratio * Math.Cos(i / 360 * 2 * Math.PI) * 4 + ratio * 67
            Dim y1 As Single = ratio * Math.Sin(i / 360 * 2 * Math.PI) * 4 + ratio * 55
            myg.DrawLine(mypen, x0, y0, x1, y1)
        Next
        myg.DrawLine(mypen, ratio * 73, ratio * 52, ratio * 83, ratio * 52)
        myg.DrawLine(mypen, ratio * 73, ratio * 58, ratio * 83, ratio * 58)
        myg.DrawLine(mypen, ratio * 73, ratio * 52, ratio * 73, ratio * 58)
        myg.DrawArc(mypen, ratio * 80, ratio * 52, ratio * 6, ratio * 6, 270, 180)
        myg.DrawEllipse(mypen, ratio * 63, ratio * 78, ratio * 4, ratio * 4)
        myg.DrawLine(mypen, ratio * 67, ratio * 80, ratio * 71, ratio * 80)
        myg.DrawLine(mypen, ratio * 69, ratio * 81, ratio * 71, ratio * 81)
        myg.FillRectangle(Brushes.DarkBlue, ratio * 73, ratio * 77, ratio * 10, ratio * 6)
        myg.FillPie(Brushes.DarkBlue, ratio * 80, ratio * 77, ratio * 6, ratio * 6, 270, 180)
        myg.DrawLine(mypen, ratio * 73, ratio * 77, ratio * 83, ratio * 77)
        myg.DrawLine(mypen, ratio * 73, ratio * 83, ratio * 83, ratio * 83)
        myg.DrawLine(mypen, ratio * 73, ratio * 77, ratio * 73, ratio * 83)
        myg.DrawArc(mypen, ratio * 80, ratio * 77, ratio * 6, ratio * 6, 270, 180)
        'Gruppenschalter
        myg.DrawArc(Pens.LightGray, ratio * 20, ratio * 90, ratio * 50, ratio * 50, -80, 160)
        ' Five angles from -60 to 60 degrees, each with a dot at radius 20 and a dot at radius 13
        ' from (43, 113) units. The offset is the top-left corner of a 4-unit ellipse, so each
        ' dot's center sits 2 units further right and down.
        For i As Int16 = -60 To 60 Step 30
            Dim x0 As Single = Math.Cos(i / 360 * 2 * Math.PI) * 20
            Dim y0 As Single = Math.Sin(i / 360 * 2 * Math.PI) * 20
            myg.FillEllipse(Brushes.LightGray, ratio * x0 + ratio * 43, ratio * y0 + ratio * 113, ratio * 4, ratio * 4)
            x0 = Math.Cos(i / 360 * 2 * Math.PI) * 13
            y0 = Math.Sin(i / 360 * 2 * Math.PI) * 13
            myg.FillEllipse(Brushes.LightGray, ratio * x0 + ratio * 43, ratio * y0 + ratio * 113, ratio * 4, ratio * 4)
        Next
        ' Adds two inner dots at radius 6 units, at -30 and 30 degrees.
        For i As Int16 = -30 To 30 Step 60
            Dim x0 As Single = Math.Cos(i / 360 * 2 * Math.PI) * 6
            Dim y0 As Single = Math.Sin(i / 360 * 2 * Math.PI) * 6
            myg.FillEllipse(Brushes.LightGray, ratio * x0 + ratio * 43, ratio * y0 + ratio * 113, ratio * 4, ratio * 4)
        Next
        myg.DrawLine(mypen, ratio * 5, ratio * 5, ratio * 5, ratio * 185)
        myg.DrawLine(mypen, ratio * 49, ratio * 5, ratio * 49, ratio * 185)
        myg.DrawArc(mypen, ratio * 5, 0, ratio * 10, ratio * 10, 180, 90)
        myg.DrawArc(mypen, ratio * 39, 0, ratio * 10, ratio * 10, 270, 90)
        myg.DrawArc(mypen, ratio * 5, ratio * 170, ratio * 44, ratio * 30, 0, 180)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_ish()
    End Sub

    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        ' Index 13 is the appended "wie AS=0" entry and is stored as "1111" (15). Any other index
        ' is stored as its own number; for example, index 5 is written as Dec2Bin(5).
        If cbox_as2ruf.SelectedIndex = 13 Then
            'wie As=0
            myowner.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    ''' <summary>
    ''' Writes the 20-bit field when the box is left. Empty text becomes "0" so CInt gets a number.
    ''' </summary>
    Private Sub sn_parallel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sn_parallel.Leave
        'Funktion: ändert Parallele Seriennummer
        If sn_parallel.Text = "" Then sn_parallel.Text = "0"
        Dim wert As Integer
        ' Accepts 0 to 1048575 (2^20 - 1), the largest value that 20 bits hold. Text that fails to
        ' parse or is out of range leaves storage unchanged, but the box keeps showing that text.
        If Integer.TryParse(sn_parallel.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(wert), 20)
        End If
    End Sub

    Private Sub lautspr2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr2.Click
        ' Each speaker button plays the tone currently selected in its matching box; this one goes
        ' with the second door-call box.
        cbox_as2ruf.play()
    End Sub

    Private Sub lautspr1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr1.Click
        cbox_asruf.play()
    End Sub

    Private Sub lautspr3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr3.Click
        cbox_intruf.play()
    End Sub

    Private Sub lautspr4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr4.Click
        cbox_ertruf.play()
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The name is written back only when the box loses focus, and then the main tree is
        ' refreshed so it shows the new name.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Unlike the name, the remark is copied on every keystroke and causes no tree refresh.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub cb_gruppe1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gruppe1.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 7, 5, Dec2Bin(cb_gruppe1.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gruppe2.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 8, 5, Dec2Bin(cb_gruppe2.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_gruppe3.SelectedIndexChanged
        'Gruppe III logisch in zwei Teile trennen
        Dim tmp As String = Modul_OBDAVIO.Right("000000" & Dec2Bin(cb_gruppe3.SelectedIndex), 6)
        ' The low four digits go to the (6, 3) field, so 45 writes "1101" there.
        myowner.o_stoarage.set_bits(0, 6, 3, tmp.Substring(2), 4)
        ' The high two digits go to the (7, 7) field, so 45 writes "10" there. Load joins the two
        ' parts in this order to rebuild 45.
        myowner.o_stoarage.set_bits(0, 7, 7, tmp.Substring(0, 2), 2)
    End Sub

End Class
