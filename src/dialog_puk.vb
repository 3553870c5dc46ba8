''' <summary>
''' Edits one device's configuration through a form whose controls map to bit fields in
''' myowner.o_stoarage, which is kept as the device's data. Load reads each field into its control.
''' Each change handler then writes that field straight back, so there is no separate save step.
''' Choosing a key count rebuilds the round klingeltaste_puk buttons on Panel1, and draw_puk draws
''' the housing behind them. Clicking a button opens dialog_pes_klingel on that key's start byte.
''' Load captures Status and sets resistent while it fills the controls, then restores both. Status
''' is therefore unchanged by the writes that the handlers make while the controls are filled.
''' </summary>
Public Class dialog_puk
    ''' <summary>
    ''' Device being edited; it must be assigned before the form loads, because Load reads it at
    ''' once.
    ''' </summary>
    Public myowner As PukDevice
    ''' <summary>
    ''' Ring-key buttons now on Panel1; it is disposed and refilled on every key-count change.
    ''' </summary>
    Private klingeltasten As New Collection
    ''' <summary>
    ''' Outline pen shared by draw_puk and each button's drawme.
    ''' </summary>
    Public mypen As New Pen(Brushes.Gray, 2)
    ''' <summary>
    ''' Vertical offset in unscaled units: 36 for a VpukDevice, else 0. It moves the buttons and the
    ''' drawing down to make room for the black strip filled in draw_puk.
    ''' </summary>
    Private videomodul As Short = 0
    ''' <summary>
    ''' Set in Load when the device name contains "PUK-DSP:". It picks the top-down start-byte order
    ''' for keys and shows the volume sliders.
    ''' </summary>
    Dim dsp As Boolean = False

    'Faktor für Zoomen
    Public Shadows Scale As Single = 1

    ''' <summary>
    ''' Round clickable button for one ring key, which carries the storage start byte that its edit
    ''' dialog works from.
    ''' </summary>
    Private Class klingeltaste_puk
        Inherits klingeltaste
        Dim mywindow As dialog_puk

        ''' <summary>
        ''' Callers pass a fixed x of 106, a top position, and one of the y values as l_i_byte. That
        ''' y value is the key's start byte, not a coordinate.
        ''' </summary>
        Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_puk)
            MyBase.New()
            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            Me.mywindow = l_mywindow

            'Falls die Kollektion noch nicht vorhanden ist -> anlegen
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If

            Me.myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen
            Me.i_byte = l_i_byte
            ' Position and size are multiplied by the form's zoom factor; at Scale 1 a button is
            ' 15 by 15 at (106, l_y).
            Me.Left = mywindow.Scale * l_x
            Me.Top = mywindow.Scale * l_y
            Me.Width = mywindow.Scale * 15
            Me.Height = mywindow.Scale * 15
            Me.myeeprom = mywindow.myowner.o_stoarage
            Me.addtooltip()
            AddHandler Me.Click, AddressOf myClick
            AddHandler Me.Paint, AddressOf drawme

            ' This first fill is drawn on a Graphics taken directly from the control. The Paint
            ' handler drawme later redraws the button with an outline and a lighter fill.
            Me.Canvas = Me.CreateGraphics()

            Me.Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.Scale * 14, mywindow.Scale * 14)
            Me.Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.Scale * 14, mywindow.Scale * 14, -45, 200)

            ' The button becomes visible only once it is added to Panel1.
            mywindow.Panel1.Controls.Add(Me)
        End Sub

        Private Sub myClick(sender As Object, e As EventArgs)
            ' form_main.tastendialog acts as a shared flag, so only one key dialog opens at a
            ' time. While it is set, clicks on any button do nothing.
            If form_main.tastendialog = False Then
                form_main.tastendialog = True

                ' Redrawn at 15 units instead of 14, giving a filled, pressed look until the next
                ' Paint.
                Me.Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.Scale * 15, mywindow.Scale * 15)
                Me.Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.Scale * 15, mywindow.Scale * 15, -45, 200)

                ' The dialog receives this button, the device storage and the button's i_byte as
                ' startbyte. It is shown modeless and owned by this form.
                Dim kd As New dialog_pes_klingel(Me)
                kd.Text = Me.myname
                kd.speicher = mywindow.myowner.o_stoarage
                kd.startbyte = Me.i_byte
                kd.StartPosition = FormStartPosition.CenterScreen
                kd.Show(mywindow)
            End If
        End Sub

        ''' <summary>
        ''' Clears the button and draws the resting look: a gray outline and a light-gray pie from
        ''' -45 degrees through 200 degrees.
        ''' </summary>
        Sub drawme(sender As Object, ByVal e As PaintEventArgs)
            Me.Canvas.Clear(Color.White)
            Me.Canvas.DrawEllipse(mywindow.mypen, 0, 0, mywindow.Scale * 14, mywindow.Scale * 14)
            Me.Canvas.FillPie(Brushes.LightGray, 0, 0, mywindow.Scale * 14, mywindow.Scale * 14, -45, 200)
        End Sub
    End Class

    ''' <summary>
    ''' Sets localized captions first, using set_string with an id and a fallback text, then loads
    ''' the stored values into the controls.
    ''' </summary>
    Private Sub dialog_puk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.cb_as_sperre.Text = set_string(191, "AS-Sperre")
        Me.cb_geraetepar1.Text = set_string(173, "Lautsprecher bei Türöffnerfunktion ausschalten")
        Me.cb_geraetepar2.Text = set_string(168, "Poweraufschaltung bei Türöffnerfunktion")
        Me.cb_geraetepar3.Text = set_string(169, "Lichtschaltfunktion aktivieren")
        Me.cb_geraetepar4.Text = set_string(170, "Türöffnen nur während Sprechverbindung")
        Me.cb_geraetepar5.Text = set_string(171, "Türöffner nur bei aktiver Türbereitschaft")
        Me.cb_geraetepar6.Text = set_string(172, "Sprechen nur bei aktiver Türbereitschaft")
        Me.cb_geraetepar7.Text = set_string(63, "Programmiersperre")

        Me.cbox_puk.Items(0) = set_string(215, "1 Tasten")
        Me.cbox_puk.Items(1) = set_string(182, "2 Tasten")
        Me.cbox_puk.Items(2) = set_string(183, "3 Tasten")
        Me.cbox_puk.Items(3) = set_string(184, "4 Tasten")
        Me.cbox_puk.Items(4) = set_string(185, "5 Tasten")
        Me.cbox_puk.Items(5) = set_string(186, "6 Tasten")
        Me.cbox_puk.Items(6) = set_string(187, "7 Tasten")
        Me.cbox_puk.Items(7) = set_string(188, "8 Tasten")
        Me.cbox_puk.Items(8) = set_string(216, "9 Tasten")
        Me.cbox_puk.Items(9) = set_string(205, "10 Tasten")

        Me.cbox_rufton.Items(0) = set_string(174, "Grundzustand")
        Me.cbox_rufton.Items(1) = set_string(175, "Quittungston bei Aufbau einer Sprechverbindung setzen")
        Me.cbox_rufton.Items(2) = set_string(176, "kurzer Quittungston bei Türrufen")
        Me.cbox_rufton.Items(3) = set_string(177, "kein Quittungston bei Türrufen (außer P-Mode)")

        Me.PressKeyLabel.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Me.RingTimeLabel.Text = set_string(917, "Rufzeit:")

        Label1.Text = set_string(162, "AS Adresse:")
        Label10.Text = set_string(892, "Lautstärke Sprechverbindung:")
        Label11.Text = set_string(893, "Lautstärke Quittungstöne:")
        Label18.Text = set_string(867, "-")
        Label19.Text = set_string(867, "-")
        Label2.Text = set_string(190, "Türbereitschaftzeit:")
        Label3.Text = set_string(189, "Sprechzeitbegrenzung:")
        Label4.Text = set_string(178, "Quittungstöne:")
        Label5.Text = set_string(179, "Tastenanzahl wählen")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label7.Text = set_string(192, "Türöffner-Dauer:")
        Label8.Text = set_string(110, "Bemerkung:")

        ' Status is saved here and written back at the end, because setting control values below
        ' fires the handlers that write into storage.
        Dim gesperrt As Char
        gesperrt = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        ' Fills the time combo boxes; this must run before their SelectedIndex is set below, or
        ' the index would be out of range.
        Me.dialog_init()

        ' Fills 64 entries, 0 to 63, matching the less-than-64 check on the stored address.
        cbox_as.InitializeItems(0, 63, "", -1, False)

        If Me.myowner.s_name.Contains("PUK-DSP:") Then
            Me.dsp = True
        End If

        If Me.myowner.GetType().ToString() = "CymeLin.VpukDevice" Then
            Me.videomodul = 36
        End If

        'Bestehende Daten einlesen...
        '########################################################## Arbeitstadion öffnen ################################################################
        If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
            Me.cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
        Else
            Me.cbox_as.SelectedIndex = 0
        End If
        Me.cb_as_sperre.Checked = myowner.o_stoarage.get_bit(0, "0", 7)

        ' The address can be edited only while the AS lock is checked.
        cbox_as.Enabled = cb_as_sperre.Checked

        ' Each of these 4-bit fields gives 0..15, and each combo box has exactly 16 entries. For
        ' example, Türbereitschaft index 2 shows "16 Sec.", and Rufzeit index 3 shows "1,5 Sec.".
        Me.cbox_tuerbereit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 7, 4))
        Me.cbox_sprechzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "2", 3, 4))
        Me.cb_tdauer.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 7, 4))
        Me.cbox_rufzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))

        ' Bits 0 to 5 and bit 7 of byte 4 each map to one checkbox; bit 6 is not shown.
        Me.cb_geraetepar1.Checked = myowner.o_stoarage.get_bit(0, 4, 0)
        Me.cb_geraetepar2.Checked = myowner.o_stoarage.get_bit(0, 4, 1)
        Me.cb_geraetepar3.Checked = myowner.o_stoarage.get_bit(0, 4, 2)
        Me.cb_geraetepar4.Checked = myowner.o_stoarage.get_bit(0, 4, 3)
        Me.cb_geraetepar5.Checked = myowner.o_stoarage.get_bit(0, 4, 4)
        Me.cb_geraetepar6.Checked = myowner.o_stoarage.get_bit(0, 4, 5)
        Me.cb_geraetepar7.Checked = myowner.o_stoarage.get_bit(0, 4, 7)

        ' 99 marks a device without a chosen key count. Otherwise, setting SelectedIndex fires
        ' cbox_puk_SelectedIndexChanged, which builds the buttons.
        If myowner.tasten <> 99 Then
            Me.cbox_puk.SelectedIndex = myowner.tasten
            Me.draw_puk()
        End If

        ' Only four 3-bit patterns are recognized, with one bit per tone option. Any other pattern
        ' leaves the combo box without a selection.
        Select Case myowner.o_stoarage.get_bits(0, "3", 2, 3)
            Case "000"
                Me.cbox_rufton.SelectedIndex = 0
            Case "001"
                Me.cbox_rufton.SelectedIndex = 1
            Case "010"
                Me.cbox_rufton.SelectedIndex = 2
            Case "100"
                Me.cbox_rufton.SelectedIndex = 3
        End Select

        ' DSP devices replace the ring time with two sliders, each read as a 3-bit field (0..7)
        ' from byte 113 or 114.
        If dsp = True Then
            P_dsp_regler.Visible = True
            TrackBar_audio.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 113, 2, 3))
            TrackBar_feedback.Value = Bin2Dec(myowner.o_stoarage.get_bits(0, 114, 2, 3))
            RingTimeLabel.Visible = False
            cbox_rufzeit.Visible = False
        End If

        myowner.o_stoarage.Status = gesperrt
        myowner.o_stoarage.resistent = False
        ' Refreshes the device tree on the main form after loading.
        form_main.UpdateTree(False)

        ' Loaded last; setting the remark text fires its TextChanged handler, which writes the
        ' same text back to the device.
        Me.tb_bezeichnung.Text = myowner.bezeichung
        Me.tb_bemerkung.Text = myowner.bemerkung
    End Sub

    Private Sub dialog_puk_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the device's visibility flag when the form closes.
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Appends items without clearing, so it relies on being called once per form.
    ''' </summary>
    Private Sub dialog_init()
        Me.cbox_tuerbereit.Items.Add(set_string(371, "unbegrenzt"))
        Me.cbox_sprechzeit.Items.Add(set_string(371, "unbegrenzt"))
        Me.cbox_rufzeit.Items.Add("0 Sec.")
        Dim i As Integer

        'Tuerbereitschaft und SPrechzeitbegrenzung

        For i = 1 To 15
            ' Index k means k times 8 seconds, up to 120 Sec. at index 15; index 0 is the
            ' "unbegrenzt" entry added above.
            Me.cbox_tuerbereit.Items.Add(CType(i * 8, String) & " Sec.")
            Me.cbox_sprechzeit.Items.Add(CType(i * 8, String) & " Sec.")
            ' Door-opener time runs 0 to 14 seconds here, and the final "15 Sec." entry added
            ' after the loop completes 16 entries.
            Me.cb_tdauer.Items.Add(CType(i - 1, String) & " Sec.")
            ' Ring time steps by half seconds with a decimal comma, for example i = 3 gives "1,5
            ' Sec."; index 0 is "0 Sec.".
            Me.cbox_rufzeit.Items.Add((i * 0.5).ToString.Replace(".", ",") & " Sec.")
        Next
        Me.cb_tdauer.Items.Add("15 Sec.")
    End Sub

    Private Sub cbox_puk_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_puk.SelectedIndexChanged
        ' Disposing each old button also removes it from Panel1 before the new set is created.
        For Each o As klingeltaste_puk In klingeltasten
            o.Dispose()
        Next
        klingeltasten.Clear()

        'Koordinaten Setzen

        Dim x_puk As Short
        ' Key count, from 1 to 10, which is the combo index plus one.
        x_puk = Me.cbox_puk.SelectedIndex + 1
        Dim y1 As Object
        Dim y2 As Object
        Dim y3 As Object
        Dim y4 As Object
        Dim y5 As Object
        Dim y6 As Object
        Dim y7 As Object
        Dim y8 As Object
        Dim y9 As Object
        Dim y10 As Object

        'y Koordinaten für Button anpassen
        If Me.dsp = True Then
            y1 = 8
            y2 = 14
            y3 = 20
            y4 = 26
            y5 = 32
            y6 = 38
            y7 = 44
            y8 = 50
            y9 = 56
            y10 = 62
        Else
            y1 = 32
            y2 = 26
            y3 = 20
            y4 = 14
            y5 = 8
            y6 = 38
            y7 = 44
            y8 = 50
            y9 = 56
            y10 = 62
        End If

        ' Buttons are stacked 22 units apart at x 106. One to three keys are centered around top
        ' 135 (for example, 3 keys use 113, 135 and 157). Four or more keys start at 91 and grow
        ' downward to 289 for 10 keys.
        Select Case x_puk
            Case 1
                Dim l As New klingeltaste_puk(106, 135 + videomodul, y3, Me)
                l.myname = set_string(374, "Klingeltaste Nr. 1")
                klingeltasten.Add(l)
            Case 2
                Dim l1 As New klingeltaste_puk(106, 135 + videomodul, y3, Me)
                l1.myname = set_string(374, "Klingeltaste Nr. 1")
                klingeltasten.Add(l1)
                Dim l2 As New klingeltaste_puk(106, 157 + videomodul, y4, Me)
                l2.myname = set_string(375, "Klingeltaste Nr. 2")
                klingeltasten.Add(l2)
            Case 3
                Dim l1 As New klingeltaste_puk(106, 113 + videomodul, y2, Me)
                l1.myname = set_string(374, "Klingeltaste Nr. 1")
                klingeltasten.Add(l1)
                Dim l2 As New klingeltaste_puk(106, 135 + videomodul, y3, Me)
                l2.myname = set_string(375, "Klingeltaste Nr. 2")
                klingeltasten.Add(l2)
                Dim l3 As New klingeltaste_puk(106, 157 + videomodul, y4, Me)
                l3.myname = set_string(376, "Klingeltaste Nr. 3")
                klingeltasten.Add(l3)
            Case 4, 5, 6, 7, 8, 9, 10
                Dim l1 As New klingeltaste_puk(106, 91 + videomodul, y1, Me)
                l1.myname = set_string(374, "Klingeltaste Nr. 1")
                klingeltasten.Add(l1)
                Dim l2 As New klingeltaste_puk(106, 113 + videomodul, y2, Me)
                l2.myname = set_string(375, "Klingeltaste Nr. 2")
                klingeltasten.Add(l2)
                Dim l3 As New klingeltaste_puk(106, 135 + videomodul, y3, Me)
                l3.myname = set_string(376, "Klingeltaste Nr. 3")
                klingeltasten.Add(l3)
                Dim l4 As New klingeltaste_puk(106, 157 + videomodul, y4, Me)
                l4.myname = set_string(377, "Klingeltaste Nr. 4")
                klingeltasten.Add(l4)
                If x_puk > 4 Then
                    Dim l5 As New klingeltaste_puk(106, 179 + videomodul, y5, Me)
                    l5.myname = set_string(378, "Klingeltaste Nr. 5")
                    klingeltasten.Add(l5)
                End If
                If x_puk > 5 Then
                    Dim l6 As New klingeltaste_puk(106, 201 + videomodul, y6, Me)
                    l6.myname = set_string(379, "Klingeltaste Nr. 6")
                    klingeltasten.Add(l6)
                End If
                If x_puk > 6 Then
                    Dim l7 As New klingeltaste_puk(106, 223 + videomodul, y7, Me)
                    l7.myname = set_string(380, "Klingeltaste Nr. 7")
                    klingeltasten.Add(l7)
                End If
                If x_puk > 7 Then
                    Dim l8 As New klingeltaste_puk(106, 245 + videomodul, y8, Me)
                    l8.myname = set_string(381, "Klingeltaste Nr. 8")
                    klingeltasten.Add(l8)
                End If
                If x_puk > 8 Then
                    Dim l9 As New klingeltaste_puk(106, 267 + videomodul, y9, Me)
                    l9.myname = set_string(391, "Klingeltaste Nr. 9")
                    klingeltasten.Add(l9)
                End If
                If x_puk > 9 Then
                    Dim l10 As New klingeltaste_puk(106, 289 + videomodul, y10, Me)
                    l10.myname = set_string(392, "Klingeltaste Nr. 10")
                    klingeltasten.Add(l10)
                End If
        End Select
        ' Storing the index on the device lets Load restore the same layout next time.
        myowner.tasten = Me.cbox_puk.SelectedIndex
        Me.draw_puk()
    End Sub

    ''' <summary>
    ''' Redraws the housing outline, the speaker grille and the optional video strip directly onto
    ''' Panel1.
    ''' </summary>
    Private Sub draw_puk()
        Dim i1 As Short = 0
        Dim i2 As Short = 0
        PressKeyLabel.Visible = True
        Me.Panel1.Width = 300
        Me.Panel1.Height = 400
        Dim g As Graphics
        Dim i As Short
        g = Me.Panel1.CreateGraphics()
        g.Clear(Me.BackColor)
        Dim add As Short = 0
        ' Each key beyond four adds 22 scaled units of height; for 10 keys, index 9, add is (9 -
        ' 3) * 22 = 132 at Scale 1.
        If Me.cbox_puk.SelectedIndex > 3 Then
            add = (Me.cbox_puk.SelectedIndex - 3) * 22 * Scale
        End If

        ' Outer housing is 150 wide and 208 plus videomodul tall, plus the extra height.
        g.FillRectangle(Brushes.White, 0, 0, Scale * 150, ((208 + videomodul) * Scale + add))
        g.DrawRectangle(Me.mypen, i1, i2, Scale * 150, (208 + videomodul) * Scale + add)

        g.DrawRectangle(mypen, 30 * Scale, 30 * Scale, 70 * Scale, 145 * Scale + add + videomodul * Scale)

        ' Black video area at the top of the inner frame; its height is videomodul, so it is zero
        ' for non-video devices.
        g.FillRectangle(Brushes.Black, 30 * Scale, 30 * Scale, 70 * Scale, videomodul * Scale)

        ' Grille lines start 9 units below the video area.
        i2 = 39 + videomodul

        For i = 0 To 6
            g.DrawLine(Me.mypen, 30 * Scale, (i2 + (i * 5)) * Scale, 100 * Scale, (i2 + (i * 5)) * Scale)
        Next
        g.DrawLine(Me.mypen, 30 * Scale, (videomodul + 85) * Scale, 100 * Scale, (videomodul + 85) * Scale)
        g.Dispose()
    End Sub

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' Draws only once a key count is selected, so an unconfigured device shows an empty panel.
        If Me.cbox_puk.SelectedIndex >= 0 Then
            Me.draw_puk()
        End If
    End Sub

    ' AS
    Private Sub cbox_as_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        ' Writes the address as a 7-bit field from the item text, so the texts must convert to
        ' numbers.
        myowner.o_stoarage.set_bits(0, "0", 6, Dec2Bin(CLng(Me.cbox_as.Text)), 7)
    End Sub

    'AS-Sperre
    Private Sub cb_as_sperre_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        ' Unchecking resets the address to 0, which fires cbox_as_SelectedIndexChanged and writes
        ' 0 to storage. Re-checking reloads the address from storage and falls back to 0 above 63.
        Me.myowner.o_stoarage.set_bit(0, "0", 7, Me.cb_as_sperre.Checked)
        If Me.cb_as_sperre.Checked = False Then
            Me.cbox_as.SelectedIndex = 0
            Me.cbox_as.Enabled = False
        Else
            Me.cbox_as.Enabled = True
            If Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7)) < 64 Then
                Me.cbox_as.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, "0", 6, 7))
            Else
                Me.cbox_as.SelectedIndex = 0
            End If
        End If
    End Sub

    'Tuerbereitschaftzeit
    Private Sub cbox_tuerbereit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_tuerbereit.SelectedIndexChanged
        ' Inverse of Load: the combo index is written as the 4-bit field.
        myowner.o_stoarage.set_bits(0, "2", 7, Dec2Bin(CLng(Me.cbox_tuerbereit.SelectedIndex)), 4)
    End Sub
    'Sprechzeitbegrenzung
    Private Sub cbox_sprechzeit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_sprechzeit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, "2", 3, Dec2Bin(CLng(Me.cbox_sprechzeit.SelectedIndex)), 4)
    End Sub

    'Quittungstöne
    Private Sub cbox_rufton_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_rufton.SelectedIndexChanged
        ' Inverse of the pattern mapping in Load; index 3 writes "100".
        Select Case Me.cbox_rufton.SelectedIndex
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

    'Geraeteparameter (checkboxen)
    Private Sub cb_geraetepar1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_geraetepar1.CheckedChanged
        ' Each device-parameter checkbox writes only its own bit of byte 4, at the same position
        ' Load reads.
        myowner.o_stoarage.set_bit(0, 4, 0, Me.cb_geraetepar1.Checked)
    End Sub

    Private Sub cb_geraetepar2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_geraetepar2.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 1, Me.cb_geraetepar2.Checked)
    End Sub

    Private Sub cb_geraetepar3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_geraetepar3.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 2, Me.cb_geraetepar3.Checked)
    End Sub

    Private Sub cb_geraetepar4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_geraetepar4.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 3, Me.cb_geraetepar4.Checked)
    End Sub

    Private Sub cb_geraetepar5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_geraetepar5.CheckedChanged
        ' Only bit 4 of byte 4 is written here. Bit 3 belongs to cb_geraetepar4.
        myowner.o_stoarage.set_bit(0, 4, 4, Me.cb_geraetepar5.Checked)
    End Sub

    Private Sub cb_geraetepar6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_geraetepar6.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 5, Me.cb_geraetepar6.Checked)
    End Sub

    Private Sub cb_geraetepar7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 7, Me.cb_geraetepar7.Checked)
    End Sub

    Private Sub tb_bezeichnung_Leave(sender As System.Object, e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' The name is stored when focus leaves the box, and the tree is refreshed so it shows the
        ' new name.
        myowner.bezeichung = Me.tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' The remark is stored on every keystroke, without a tree refresh.
        myowner.bemerkung = Me.tb_bemerkung.Text
    End Sub

    Private Sub cb_tdauer_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cb_tdauer.SelectedIndexChanged
        ' Door-opener time is a 4-bit field in byte 1, where the index is the seconds (0 to 15).
        myowner.o_stoarage.set_bits(0, 1, 7, Dec2Bin(CLng(cb_tdauer.SelectedIndex)), 4)
    End Sub

    Private Sub cbox_rufzeit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbox_rufzeit.SelectedIndexChanged
        ' Ring time uses the upper bits of byte 3, and the tone pattern uses the lower three bits
        ' of the same byte.
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(Me.cbox_rufzeit.SelectedIndex), 4)
    End Sub

    Private Sub TrackBar_audio_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar_audio.Scroll
        ' Writes the slider value through set_byte to byte 113; Load reads it back as the 3-bit
        ' field starting at bit 2.
        myowner.o_stoarage.set_byte(0, 113, Me.TrackBar_audio.Value, True)
    End Sub

    Private Sub TrackBar_feedback_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar_feedback.Scroll
        ' Same scheme as the audio slider, for byte 114.
        myowner.o_stoarage.set_byte(0, 114, Me.TrackBar_feedback.Value, True)
    End Sub
End Class
