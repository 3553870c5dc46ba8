''' <summary>
''' Window for editing a PdtExtension. On load it fills the localized captions, the per-key storage
''' offsets and the text boxes, then selects the owner's key count, which builds the key controls.
''' Combo index 0 to 2 yields 3 to 5 klingeltaste_pdt buttons stacked 38 units apart in Panel1, each
''' tied to one storage byte. draw_pdt redraws a housing that grows with the key count. A toggle
''' sends programming-mode commands over the serial bus and is switched off when the window is left
''' or closed.
''' </summary>
Public Class dialog_pdt
    Dim progmod As Boolean = False
    Public Shadows Scale As Single = 1.2
    Public mypen As New Pen(Brushes.Gray, 2)
    ''' <summary>
    ''' Index 0 is unused; indexes 1 to 5 hold the storage byte for key number 1 to 5 and are filled
    ''' by dialog_init, which must run before any key is created.
    ''' </summary>
    Dim speicherklingel(5) As Int16
    Dim klingeltasten As New Collection

    Public myowner As PdtExtension
    ''' <summary>
    ''' Height of the key area in unscaled units: 118 for three keys, plus 38 per extra key,
    ''' matching the key spacing.
    ''' </summary>
    Private h_tasten As Integer = 118


    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        Me.myowner.bemerkung = Me.tb_bemerkung.Text

    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        Me.myowner.bezeichung = Me.tb_bezeichnung.Text

        ' The tree is refreshed only when the field is left, not on every keystroke.
        form_main.UpdateTree(False)

    End Sub

    Private Sub dialog_pdt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        b_progmod.Text = set_string(713, "Programmiermodus an")
        cbox_pdt.Items(0) = set_string(714, "PDT03")
        cbox_pdt.Items(1) = set_string(715, "PDT04")
        cbox_pdt.Items(2) = set_string(716, "PDT05")
        HintLabel.Text = set_string(180, "Zur Programmierung Klicken Sie auf die zu programmierende Taste!!. Zur Übernahme mit der rechten Maustaste anklicken.")
        Label1.Text = set_string(718, "Bezeichnung: ")
        Label2.Text = set_string(717, "Bemerkung: ")
        Label5.Text = set_string(179, "Tastenanzahl wählen")

        ' Status is saved and resistent is raised around initialisation, then both are put back,
        ' so loading leaves the storage status as it was.
        Dim old_eeprom_status As Char = Me.myowner.o_stoarage.Status
        Me.myowner.o_stoarage.resistent = True
        dialog_init()
        Me.myowner.o_stoarage.Status = old_eeprom_status
        Me.myowner.o_stoarage.resistent = False


        Me.tb_bemerkung.Text = Me.myowner.bemerkung
        Me.tb_bezeichnung.Text = Me.myowner.bezeichung


        ' Setting the index raises SelectedIndexChanged, which builds the keys, so owner.tasten
        ' must be a valid item index, such as 0 to 2 for the entries set above.
        Me.cbox_pdt.SelectedIndex = CInt(myowner.tasten)
        draw_pdt()

    End Sub

    Private Sub dialog_pdt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.myowner.is_visible = False
    End Sub

    Private Sub draw_pdt()


        Dim l_y As Int16 = 0
        ' Key area plus the 5-unit caps at top and bottom; with Scale 1.2 and h_tasten 118, the
        ' height is 1.2*128+1 = 154.6, stored as 155.
        Me.Panel1.Height = Scale * (h_tasten + 10) + 1
        Me.Panel1.Width = Scale * (133)
        ' Drawing uses a fresh Graphics on each call instead of the paint arguments, so paint,
        ' scroll and selection changes all simply call draw_pdt again.
        Dim g As Graphics = Me.Panel1.CreateGraphics
        g.Clear(Color.White)
        g.DrawRectangle(Me.mypen, 0, 0, Scale * 132, Scale * 5)
        l_y += 5
        g.DrawLine(Me.mypen, 0, Scale * l_y, 0, Scale * (l_y + h_tasten))  ' links
        g.DrawLine(Me.mypen, Scale * 25, Scale * l_y, Scale * 25, Scale * (l_y + h_tasten))
        g.DrawLine(Me.mypen, Scale * 107, Scale * l_y, Scale * 107, Scale * (l_y + h_tasten))
        g.DrawLine(Me.mypen, Scale * 132, Scale * l_y, Scale * 132, Scale * (l_y + h_tasten))  'rechts
        g.DrawLine(Me.mypen, Scale * 25, Scale * l_y, Scale * 107, Scale * l_y)  'markierung oben 
        l_y += h_tasten
        g.DrawRectangle(Me.mypen, 0, Scale * l_y, Scale * 132, Scale * 5)
        g.Dispose()


    End Sub

    Private Sub dialog_init()
        Me.speicherklingel(1) = 54
        Me.speicherklingel(2) = 30
        Me.speicherklingel(3) = 36
        Me.speicherklingel(4) = 42
        Me.speicherklingel(5) = 48

    End Sub

    Private Sub cbox_pdt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_pdt.SelectedIndexChanged
        ' Old buttons are disposed before new ones are built; the klingeltaste_pet loop type
        ' covers klingeltaste_pdt by inheritance.
        For Each klingeltaste As klingeltaste_pet In Me.klingeltasten
            klingeltaste.Dispose()
        Next
        Me.klingeltasten.Clear()

        Dim i As Int16
        ' For index 2, five keys are built, and key 5 sits at y = 17+4*38 = 169 using
        ' speicherklingel(5) = 48; more than five keys would overrun the array.
        Dim max_i As Int16 = Me.cbox_pdt.SelectedIndex + 3
        For i = 1 To max_i

            Dim l_klingeltaste As New klingeltaste_pdt(5, (17 + (i - 1) * 38), Me.speicherklingel(i), Me)
            l_klingeltaste.myname = set_string(387, "Klingeltaste Nr. ") & CStr(i)
            Me.klingeltasten.Add(l_klingeltaste)
        Next

        ' For index 2, 118+2*38 = 194.
        Me.h_tasten = 118 + Me.cbox_pdt.SelectedIndex * 38

        ' The index is stored back on the owner so that reopening restores the same selection.
        Me.myowner.tasten = Me.cbox_pdt.SelectedIndex

        draw_pdt()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_pdt()
    End Sub

    Private Class klingeltaste_pdt
        Inherits klingeltaste_pet
        Protected mywindow As dialog_pdt
        ''' <summary>
        ''' The button scales its position and size, binds to the owner's storage and name
        ''' collection, paints its face once, then adds itself to Panel1 and wires click, paint and
        ''' two menu entries.
        ''' </summary>
        Public Sub New(ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_i_byte As Int16, ByVal l_mywindow As dialog_pdt)

            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            ' .................................... setzen der localen pointer
            Me.ScaleFactor = l_mywindow.Scale
            Me.mypen = l_mywindow.mypen
            Me.mypanel = l_mywindow.Panel1

            Me.mywindow = l_mywindow

            Me.myeeprom = l_mywindow.myowner.o_stoarage
            ' wenn die Collection noch nicht besteht dann erstellen
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then mywindow.myowner.myklingeltastenbezeichnungen = New Collection

            Me.myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen

            Me.i_byte = l_i_byte

            ' With Scale 1.2, key 2 at y 55 gets Top 66.
            Me.Left = Me.ScaleFactor * l_x
            Me.Top = Me.ScaleFactor * l_y
            Me.Width = Me.ScaleFactor * 16
            Me.Height = Me.ScaleFactor * 16

            Me.Canvas = Me.CreateGraphics()


            'Button-fläche
            Canvas.FillEllipse(Brushes.DarkGray, 0, 0, Me.ScaleFactor * 15, Me.ScaleFactor * 15)
            'Wahlscheiben-fläche 
            Canvas.FillPie(Brushes.Gray, 0, 0, Me.ScaleFactor * 15, Me.ScaleFactor * 15, -45, 200)

            Me.mypanel.Controls.Add(Me)
            AddHandler Me.MouseClick, AddressOf Me.myClick

            AddHandler Me.Paint, AddressOf Me.drawme

            Me.c_menu.Items.Add(set_string(790, "1. Seriennummer programmieren"))

            Me.c_menu.Items.Add(set_string(677, "2. Seriennummer programmieren"))

            Me.ContextMenuStrip = Me.c_menu

            AddHandler Me.ContextMenuStrip.Items(0).Click, AddressOf Me.prog_s1
            AddHandler Me.ContextMenuStrip.Items(1).Click, AddressOf Me.prog_s2


            Me.addtooltip()
        End Sub
    End Class

    Private Sub dialog_pdt_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Me.Scroll
        draw_pdt()
    End Sub

    Private Sub b_progmod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_progmod.Click
        ' Offline, only a message is shown and progmod keeps its value.
        If Not (form_main.SP_Bus.IsOpen) Then
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!"))
            Exit Sub

        End If

        If (Me.progmod) Then
            Me.progmod = False
            b_progmod.Text = set_string(713, "Programmiermodus an")

            SerialPort_senden(" 5040")
        Else
            Me.progmod = True
            b_progmod.Text = set_string(804, "Programmiermodus aus")
            SerialPort_senden(" 5041")

        End If


    End Sub

    Private Sub dialog_pdt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosing
        ' If progmod is still on when the dialog is left or closed, the off command is sent.
        If form_main.SP_Bus.IsOpen And Me.progmod Then
            ' The click handler runs with progmod True, so it sends the off command and resets the
            ' caption.
            Me.b_progmod_Click(sender, e)
        End If
    End Sub
End Class
