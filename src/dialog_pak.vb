''' <summary>
''' Window of a PAK bell-button module: AS address (byte 0), programming lock (byte 4 bit 7) and
''' one klingeltaste per chosen key; key n owns the six bytes from 8 + (n - 1) * 6.
''' </summary>
Public Class dialog_pak
    ''' <summary>
    ''' This must be set before Load. Every key reads its storage, pakversion and shared key names
    ''' from it.
    ''' </summary>
    Public myowner As PakDevice
    ''' <summary>
    ''' Scale factor for all layout values. Key positions and sizes are given in unscaled units and
    ''' multiplied by f.
    ''' </summary>
    Public f As Single = 1.2
    Public mypen As New Pen(Brushes.Gray, 2)
    ''' <summary>
    ''' Holds the keys currently shown; cbox_pak_SelectedIndexChanged disposes and rebuilds them.
    ''' </summary>
    Private klingeltasten As New Collection
    ''' <summary>
    ''' Height of the key rows in unscaled units, 22 per key. It stays 0 until a key count is
    ''' chosen.
    ''' </summary>
    Private h_tasten As Short = 0

    ''' <summary>
    ''' PAK key: the PES button (klingeltaste) that opens dialog_pak_klingel. version is the
    ''' owner's pakversion; version 1 has only one serial number per key.
    ''' </summary>
    Public Class klingeltaste
        Inherits CymeLin.klingeltaste
        ''' <summary>
        ''' The default is 1; the constructor overwrites it with the owner's pakversion.
        ''' </summary>
        Public version As Short = 1
        Dim mywindow As dialog_pak

        Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_pak)
            MyBase.New()
            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            mywindow = l_mywindow
            version = mywindow.myowner.pakversion
            ' The name collection is created once on the owner and shared by every key, so names
            ' survive rebuilding the keys or reopening the dialog.
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen
            i_byte = l_i_byte
            Me.Left = mywindow.f * l_x
            Me.Top = mywindow.f * l_y
            Me.Width = mywindow.f * 16
            Me.Height = mywindow.f * 16
            myeeprom = mywindow.myowner.o_stoarage
            AddHandler Click, AddressOf myClick
            AddHandler Paint, AddressOf drawme
            Canvas = Me.CreateGraphics
            ' This darker look drawn directly onto the control is replaced by drawme's light look
            ' on the next Paint.
            Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.f * 15, mywindow.f * 15)
            Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.f * 15, mywindow.f * 15, -45, 200)
            Canvas.Dispose()
            mywindow.Panel1.Controls.Add(Me)
        End Sub

        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' dialog_pak_klingel clears form_main.tastendialog again when it closes.
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                ' The darker fill marks the key as pressed while its dialog is opened, until the
                ' control is next repainted.
                Canvas = Me.CreateGraphics
                Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.f * 15, mywindow.f * 15)
                Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.f * 15, mywindow.f * 15, -45, 200)
                Canvas.Dispose()
                Dim form As New dialog_pak_klingel(Me)
                form.Text = myname
                form.speicher = mywindow.myowner.o_stoarage
                form.startbyte = i_byte
                form.StartPosition = FormStartPosition.CenterScreen
                form.Show(mywindow)
            End If
        End Sub

        Private Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            ' drawme paints the idle look: white background, an outline with the window's 2-pixel
            ' pen, and a light-gray pie from -45 degrees sweeping 200 degrees.
            e.Graphics.Clear(Color.White)
            e.Graphics.DrawEllipse(mywindow.mypen, 0, 0, mywindow.f * 15, mywindow.f * 15)
            e.Graphics.FillPie(Brushes.LightGray, 0, 0, mywindow.f * 15, mywindow.f * 15, -45, 200)
        End Sub
    End Class

    Private Sub dialog_pak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cb_geraetepar7.Text = set_string(63, "Programmiersperre")
        cbox_pak.Items(0) = set_string(215, "1 Tasten")
        cbox_pak.Items(1) = set_string(182, "2 Tasten")
        cbox_pak.Items(2) = set_string(183, "3 Tasten")
        cbox_pak.Items(3) = set_string(184, "4 Tasten")
        cbox_pak.Items(4) = set_string(185, "5 Tasten")
        cbox_pak.Items(5) = set_string(186, "6 Tasten")
        cbox_pak.Items(6) = set_string(187, "7 Tasten")
        cbox_pak.Items(7) = set_string(188, "8 Tasten")
        cbox_pak.Items(8) = set_string(216, "9 Tasten")
        cbox_pak.Items(9) = set_string(205, "10 Tasten")
        l_pak.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Label1.Text = set_string(162, "AS Adresse:")
        Label5.Text = set_string(179, "Tastenanzahl wählen")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")

        ' This uses the same lock as dialog_ish3030: the status is saved and writing is blocked
        ' while the controls are filled.
        Dim oldstatus As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True

        cbox_as.InitializeItems(0, 63, "", -1, False)
        ' The address is 7 bits from bit 6 of byte 0 and can hold up to 127. Values of 64 or more
        ' select the first entry instead.
        If Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 6, 7)) < 64 Then
            cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 6, 7))
        Else
            cbox_as.SelectedIndex = 0
        End If
        cb_geraetepar7.Checked = myowner.o_stoarage.get_bit(0, 4, 7)

        ' tasten is the index of the key count (0 = 1 key); selecting builds the keys.
        If myowner.tasten >= 0 And myowner.tasten < cbox_pak.Items.Count Then
            ' Setting the index runs cbox_pak_SelectedIndexChanged, which builds the keys while
            ' writing is still locked. An out-of-range stored count leaves no keys and h_tasten at
            ' 0.
            cbox_pak.SelectedIndex = myowner.tasten
        End If
        draw_pak()

        myowner.o_stoarage.Status = oldstatus
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub

    Private Sub dialog_pak_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub cbox_pak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_pak.SelectedIndexChanged
        For Each o As klingeltaste In klingeltasten
            o.Dispose()
        Next
        klingeltasten.Clear()

        ' For example, index 2 gives 3 keys.
        Dim anzahl As Short = cbox_pak.SelectedIndex + 1
        ' One 22-unit row per key, key on the left, name plate on the right.
        For i As Short = 1 To anzahl
            ' Key i sits at y = 8 + (i - 1) * 22 and owns the six bytes from 8 + (i - 1) * 6. For
            ' key 3 that is y 52 and bytes 20 to 25.
            Dim taste As New klingeltaste(6, 8 + (i - 1) * 22, 8 + (i - 1) * 6, Me)
            taste.myname = set_string(387, "Klingeltaste Nr. ") & i
            klingeltasten.Add(taste)
        Next
        ' With 3 keys, h_tasten is 66, so draw_pak sets the panel height to 1.2 * 76 + 1, which
        ' rounds to 92.
        h_tasten = anzahl * 22
        myowner.tasten = cbox_pak.SelectedIndex
        draw_pak()
    End Sub

    Private Sub draw_pak()
        Panel1.Height = f * (h_tasten + 10) + 1
        Panel1.Width = f * 81 + 1
        l_pak.Visible = klingeltasten.Count > 0
        ' draw_pak paints through CreateGraphics. It runs both from Panel1_Paint and after each
        ' count change, so the frame appears without waiting for a repaint.
        Dim g As Graphics = Panel1.CreateGraphics()
        g.Clear(Color.White)
        g.DrawRectangle(mypen, 0, 0, f * 80, f * (h_tasten + 10))
        For i As Short = 0 To klingeltasten.Count - 1
            ' Each name plate starts one unit above its key's top (7 versus 8) and is 18 units
            ' high against the key's 16.
            g.DrawRectangle(mypen, f * 28, f * (7 + i * 22), f * 46, f * 18)
        Next
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_pak()
    End Sub

    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' The list text is parsed as the address number and written back into the same 7-bit field
        ' that Load reads.
        myowner.o_stoarage.set_bits(0, 0, 6, Dec2Bin(CLng(cbox_as.Text)), 7)
    End Sub
    Private Sub cb_geraetepar7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        ' The programming lock is bit 7 of byte 4 on page 0.
        myowner.o_stoarage.set_bit(0, 4, 7, cb_geraetepar7.Checked)
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' This mirrors dialog_ish3030: the name is stored on Leave with a tree refresh, and the
        ' remark is stored on every change.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub
End Class
