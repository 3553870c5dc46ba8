''' <summary>
''' Shows one door-station device's settings, read from and written to bit fields of
''' myowner.o_stoarage, and lets the user edit them. Load reads the model code into kennung, shows
''' or hides controls to match it, and fills every control from storage. From then on each change
''' handler writes its control's value straight back into the same field. draw_tc20x paints a key
''' panel on every Panel1 paint and creates six tctaste controls the first time it runs. Clicking a
''' programmable key opens dialog_tc_taste, one at a time, guarded by form_main.tastendialog.
''' </summary>
Public Class dialog_tc20x
    Public myowner As Device
    Public mypen As New Pen(Brushes.Gray, 1)
    ''' <summary>
    ''' Model code read once in Load; 0, 2 and 10 get their own layout and key behaviour, and any
    ''' other value keeps all controls visible and leaves l_typ at its unknown-type text.
    ''' </summary>
    Private kennung As Short
    ''' <summary>
    ''' Holds the six key controls; draw_tc20x runs on every paint and creates them only while this
    ''' is empty, so they exist once.
    ''' </summary>
    Private tctasten As New Collection
    ''' <summary>
    ''' Every drawing unit is multiplied by this, e.g. the 90 × 170 unit frame becomes 162 × 306
    ''' pixels at 1.8.
    ''' </summary>
    Public ScaleFactor As Single = 1.8 'Zoomfaktor


    Private Sub dialog_tc20x_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub


    Private Sub dialog_tc20x_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cb_etagen.Text = set_string(122, "Etagentüröffnerfunktion")
        cb_progsperre.Text = set_string(63, "Programmiersperre")
        cb_ruftonsperre.Text = set_string(153, "Sperrung Ruftoneinstellung")
        gruppe_ttn.Text = set_string(941, "Alarmgruppe editieren")
        l_gruppe1.Text = set_string(782, "Gruppe I")
        l_gruppe2.Text = set_string(781, "Gruppe II")
        l_gruppe3.Text = set_string(780, "Gruppe III")
        L_parallel.Text = set_string(137, "Parallele Seriennummer:")
        l_typ.Text = set_string(219, "unbekannter Typ")
        Label1.Text = set_string(111, "Bezeichnung:")
        Label2.Text = set_string(221, "AS = 0")
        Label3.Text = set_string(166, "AS > 0")
        Label4.Text = set_string(56, "Internruf")
        Label5.Text = set_string(58, "Etagenruf")
        Label6.Text = set_string(110, "Bemerkung:")
        Label8.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        ' Setting Checked and SelectedIndex below raises the change handlers, which write the same
        ' values back into o_stoarage; Status is saved here and assigned back after loading so
        ' those writes leave it as it was.
        Dim tmp_byte As Char = myowner.o_stoarage.Status 'Alten Status merken
        myowner.o_stoarage.resistent = True 'um keine Fehlermeldungen bekommen beim einlesen
        'init cboxes
        cbox_asruf.init()
        cbox_as2ruf.init()
        ' Index 13 of this box stands for the stored value 15, both here in Load and in
        ' cbox_as2ruf_SelectedIndexChanged.
        cbox_as2ruf.Items.Add(set_string(117, "wie AS=0"))
        cbox_intruf.init()
        cbox_ertruf.init()
        'einlesen
        cb_etagen.Checked = myowner.o_stoarage.get_bit(0, 15, 0)
        cb_ruftonsperre.Checked = myowner.o_stoarage.get_bit(0, 15, 5)
        cb_progsperre.Checked = myowner.o_stoarage.get_bit(0, 15, 6)
        ' kennung must be set before draw_tc20x creates the keys, because each tctaste reads it in
        ' addtooltip while it is built.
        kennung = Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 7, 4))
        ' Zeichnen
        Select Case kennung
            ' Model 0 hides the second AS ringtone box, its label and speaker button, and the
            ' three option check boxes; their stored bits are still read above.
            Case 0 'TC2000
                l_typ.Text = "TC2000"
                myowner.s_name = "TC2000:"
                cbox_as2ruf.Visible = False
                Label3.Visible = False
                lautspr2.Visible = False
                cb_etagen.Visible = False
                cb_progsperre.Visible = False
                cb_ruftonsperre.Visible = False
            Case 2 'TC20 Parity
                l_typ.Text = "TC20P"
                myowner.s_name = "TC20P:"
            Case 10 'TC 20F
                l_typ.Text = "TC20F"
                myowner.s_name = "TC20F:"
        End Select
        cbox_asruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 7, 4))
        Dim tmp As Short = Bin2Dec(myowner.o_stoarage.get_bits(0, 12, 7, 4))
        ' Stored 15 (bits "1111") selects index 13; any other stored value is used directly as the
        ' index, e.g. 4 selects index 4.
        If tmp = 15 Then
            cbox_as2ruf.SelectedIndex = 13
        Else
            cbox_as2ruf.SelectedIndex = tmp
        End If
        ' The 20-bit field at (0, 9, 3) is shared with the third left key's internal-call serial
        ' in addtooltip; it is written back only in sn_parallel_Leave.
        sn_parallel.Text = (Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20)))
        ' Alarm groups are offered only for model 10; each box lists the six-bit values 0 to 63.
        If kennung = 10 Then
            gruppe_ttn.Visible = True
            cb_gruppe1.InitializeItems(0, 63, "", -1, False)
            cb_gruppe1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 7, 5, 6))
            cb_gruppe2.InitializeItems(0, 63, "", -1, False)
            cb_gruppe2.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 8, 5, 6))
            cb_gruppe3.InitializeItems(0, 63, "", -1, False)
            ' Group III is split across two places: two high bits at (0, 7, 7) and four low bits
            ' at (0, 6, 3), joined as strings before Bin2Dec, e.g. "10" & "0101" = "100101" = 37.
            cb_gruppe3.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 7, 7, 2) + myowner.o_stoarage.get_bits(0, 6, 3, 4))
        Else
            gruppe_ttn.Visible = False
        End If

        ' anpassen depends on the bit (0, 13, 3) that was just read, and it runs while resistent
        ' is still set.
        draw_tc20x()
        anpassen()
        myowner.o_stoarage.Status = tmp_byte 'Status zurücksetzen
        myowner.o_stoarage.resistent = False
        ' Baum updaten
        form_main.UpdateTree(False)
        'justieren
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub


    'Klasse um tc20x Tasten darzustellen
    Public Class tctaste
        Inherits Control
        ''' <summary>
        ''' Pixel position, already multiplied by ScaleFactor by the caller.
        ''' </summary>
        Public X, Y As Short
        Public i_byte As Short
        Public myname As String = ""
        Private mywindow As dialog_tc20x
        Private g As Graphics
        Private toolTip1 As New System.Windows.Forms.ToolTip()

        'Klasse wird im Dialog erzeugt um Konsistenz zu wahren

        Public Sub New(ByVal s_name As String, ByVal l_x As Short, ByVal l_y As Short, ByVal l_f As Single, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_tc20x)
            MyBase.New()
            X = l_x
            Y = l_y
            i_byte = l_i_byte
            mywindow = l_mywindow
            myname = s_name
            Me.Top = Y
            Me.Left = X
            Me.Height = mywindow.ScaleFactor * 5 'Etwas zoom damit es schoener aussieht
            Me.Width = mywindow.ScaleFactor * 17
            Me.Cursor = Cursors.Hand
            mywindow.Panel1.Controls.Add(Me)
            g = Me.CreateGraphics
            addtooltip()
            mywindow.Panel1.Controls.Add(Me)
            AddHandler Paint, AddressOf drawme
            AddHandler Click, AddressOf myClick
        End Sub


        ''' <summary>
        ''' Fills the key grey as a selection mark. Fixed-function keys show a message and then
        ''' Refresh, which repaints them light grey. The other left keys on models 2 and 10 open a
        ''' non-modal dialog_tc_taste owned by the dialog and set form_main.tastendialog, which
        ''' blocks all further key clicks while it stays True.
        ''' </summary>
        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If (form_main.tastendialog = False) Then ' es darf nur 1 fenster zurgleich offen sein
                g.FillRectangle(Brushes.Gray, 0, 0, mywindow.ScaleFactor * 17, mywindow.ScaleFactor * 5) 'markieren
                Select Case mywindow.kennung
                    Case 0 'tc2000
                        Select Case myname
                            ' Matching only works while the texts 319, 323 and the others equal
                            ' the names draw_tc20x builds from the row number and text 317 or 318.
                            Case set_string(319, "1. Taste rechts"), set_string(323, "1. Taste links")
                                MessageBox.Show(set_string(322, "Türöffnertaste"))
                            Case set_string(321, "2. Taste rechts"), set_string(395, "2. Taste links")
                                MessageBox.Show(set_string(399, "Lichtschaltfunktion"))
                            Case set_string(400, "3. Taste rechts"), set_string(396, "3. Taste links")
                                MessageBox.Show(set_string(320, "Sprechentaste"))
                        End Select
                        Me.Refresh()
                    ' On models 2 and 10 all three right keys are fixed, and on model 10 the
                    ' second left key is fixed too; the remaining left keys are programmable.
                    Case 2, 10
                        Select Case myname
                            Case set_string(319, "1. Taste rechts")
                                MessageBox.Show(set_string(322, "Türöffnertaste"))
                                Me.Refresh()
                            Case set_string(321, "2. Taste rechts")
                                MessageBox.Show(set_string(399, "Lichtschaltfunktion"))
                                Me.Refresh()
                            Case set_string(400, "3. Taste rechts")
                                MessageBox.Show(set_string(320, "Sprechentaste"))
                                Me.Refresh()
                            Case Else
                                If mywindow.kennung = 10 And myname = set_string(395, "2. Taste links") Then
                                    MessageBox.Show(set_string(832, "Steuerfunktion 9"))
                                    Me.Refresh()
                                Else
                                    form_main.tastendialog = True
                                    Dim mydialog As New dialog_tc_taste(Me)
                                    mydialog.Text = myname
                                    mydialog.myowner = mywindow
                                    mydialog.StartPosition = FormStartPosition.CenterScreen
                                    mydialog.Show(mywindow)
                                End If
                        End Select
                    Case Else
                End Select
            End If
        End Sub

        'Für TOOLTIPS
        Sub addtooltip()
            ' Model 0 shows fixed functions for both columns. Models 2 and 10 read the left keys'
            ' current programming from storage: two bits at (0, 13, 5) for the first key, one bit
            ' each at (0, 13, 2) and (0, 13, 3) for the second and third, plus a 20-bit serial
            ' number where the value means an internal call or call diversion.
            Select Case mywindow.kennung
                Case 0 ' 2000
                    Select Case myname
                        Case set_string(319, "1. Taste rechts"), set_string(323, "1. Taste links")
                            toolTip1.SetToolTip(Me, set_string(322, "Türöffnertaste"))
                        Case set_string(321, "2. Taste rechts"), set_string(395, "2. Taste links")
                            toolTip1.SetToolTip(Me, set_string(399, "Lichtschaltfunktion"))
                        Case set_string(400, "3. Taste rechts"), set_string(396, "3. Taste links")
                            toolTip1.SetToolTip(Me, set_string(320, "Sprechentaste"))
                    End Select
                Case 2, 10 ' 20P/F
                    Select Case myname
                        Case set_string(319, "1. Taste rechts")
                            toolTip1.SetToolTip(Me, set_string(322, "Türöffnertaste"))
                        Case set_string(321, "2. Taste rechts")
                            toolTip1.SetToolTip(Me, set_string(399, "Lichtschaltfunktion"))
                        Case set_string(400, "3. Taste rechts")
                            toolTip1.SetToolTip(Me, set_string(320, "Sprechentaste"))
                        Case set_string(323, "1. Taste links")
                            Select Case Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 13, 5, 2))
                                Case 0
                                    toolTip1.SetToolTip(Me, set_string(52, "Steuerfunktion"))
                                Case 1
                                    toolTip1.SetToolTip(Me, set_string(135, "Türmatik"))
                                Case 2
                                    toolTip1.SetToolTip(Me, set_string(326, "Rufumleitung SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                                Case 3
                                    toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                            End Select
                        Case set_string(395, "2. Taste links")
                            Select Case mywindow.kennung
                                Case 2
                                    Select Case Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 13, 2, 1))
                                        Case 0
                                            toolTip1.SetToolTip(Me, set_string(52, "Steuerfunktion")) 'Steuerfunktion
                                        Case 1
                                            toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 6, 3, 20))) 'Internruf SN
                                    End Select
                                ' Model 10 does not read the storage bit used by model 2; this key
                                ' is always shown as a control function.
                                Case 10 'Nur 1 Wert möglich
                                    toolTip1.SetToolTip(Me, set_string(52, "Steuerfunktion")) 'Steuerfunktion
                            End Select
                        ' When this bit is 1 the key uses the field (0, 9, 3) as its serial
                        ' number, the same field as the parallel serial number, which is why
                        ' anpassen disables sn_parallel on the same bit.
                        Case set_string(396, "3. Taste links")
                            Select Case Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 13, 3, 1))
                                Case 0
                                    toolTip1.SetToolTip(Me, set_string(52, "Steuerfunktion")) 'Steuerfunktion
                                Case 1
                                    toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 9, 3, 20))) 'Internruf SN
                            End Select
                    End Select
                Case Else
            End Select
        End Sub

        ''' <summary>
        ''' Draws through the cached Graphics, not e.Graphics, and overwrites the grey selection
        ''' fill from myClick.
        ''' </summary>
        Public Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            'zeichnen
            g.Clear(Color.White)
            g.FillRectangle(Brushes.LightGray, 0, 0, mywindow.ScaleFactor * 17, mywindow.ScaleFactor * 5)
            g.DrawRectangle(Pens.Black, 0, 0, mywindow.ScaleFactor * 17, mywindow.ScaleFactor * 5)
        End Sub

        ''' <summary>
        ''' Releases the Graphics created in the constructor.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso g IsNot Nothing Then
                g.Dispose()
                g = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' Runs from Load and on each Panel1 paint, using its own Graphics, which is disposed at the
    ''' end. The frame is 90 × 170 units, the number columns are at x 19 and 71, and 18 ruled lines
    ''' run from y 10 to 95 in steps of 5. Key rows start at y 120 + 12·i, e.g. row 2 at 144 units,
    ''' which is 259.2 pixels.
    ''' </summary>
    Private Sub draw_tc20x()
        Panel1.Width = 300
        Panel1.Height = 400
        'zeichen
        Dim g As Graphics = Panel1.CreateGraphics
        g.Clear(Me.BackColor)
        'Oberen Rahmen
        g.FillRectangle(Brushes.White, 0, 0, ScaleFactor * 90, ScaleFactor * 170)
        g.DrawRectangle(mypen, 0, 0, ScaleFactor * 90, ScaleFactor * 170)
        'Nummerierungsspalten 
        g.DrawLine(mypen, ScaleFactor * 19, 0, ScaleFactor * 19, ScaleFactor * 170)
        g.DrawLine(mypen, ScaleFactor * 71, 0, ScaleFactor * 71, ScaleFactor * 170)
        'Vordefinierte Spalten:
        For i As Short = 0 To 17
            g.DrawLine(mypen, ScaleFactor * 19, ScaleFactor * (10 + i * 5), ScaleFactor * 71, ScaleFactor * (10 + i * 5))
        Next
        If (tctasten.Count = 0) Then
            'Tasten erzeugen
            For i As Short = 0 To 2
                ' Left keys span x 19 to 36 units and right keys x 54 to 71, matching the 17-unit
                ' key width; the i_byte argument is 0 for each key.
                Dim tasteLinks As New dialog_tc20x.tctaste((i + 1) & set_string(317, ". Taste links"), ScaleFactor * 19, ScaleFactor * (120 + i * 12), ScaleFactor, 0, Me)
                Dim tasteRechts As New dialog_tc20x.tctaste(i + 1 & set_string(318, ". Taste rechts"), ScaleFactor * 54, ScaleFactor * (120 + i * 12), ScaleFactor, 0, Me)
                tctasten.Add(tasteLinks)
                tctasten.Add(tasteRechts)
            Next
        End If
        For i As Short = 0 To 2
            ' These two lines, 5 units apart, bracket each key row to match the 5-unit key height.
            g.DrawLine(mypen, ScaleFactor * 19, ScaleFactor * (120 + i * 12), ScaleFactor * 71, ScaleFactor * (120 + i * 12))
            g.DrawLine(mypen, ScaleFactor * 19, ScaleFactor * (125 + i * 12), ScaleFactor * 71, ScaleFactor * (125 + i * 12))
        Next
        ' Models 2 and 10 number the left keys 1 to 3, model 0 draws function symbols there, and
        ' other codes draw nothing on the left; the right column always gets symbols.
        If kennung = 2 Or kennung = 10 Then 'TC20
            g.DrawString("1", Me.Font, Brushes.Gray, ScaleFactor * 9, ScaleFactor * 120)
            g.DrawString("2", Me.Font, Brushes.Gray, ScaleFactor * 9, ScaleFactor * 132)
            g.DrawString("3", Me.Font, Brushes.Gray, ScaleFactor * 9, ScaleFactor * 144)
        ElseIf kennung = 0 Then 'TC2000
            Lichtsymbol(g, 9, 135, ScaleFactor, mypen)  ' Lichttaste
            Schluesselsymbol(g, 9, 122, ScaleFactor, mypen) ' Türöffnertaste
            Lautsprechersymbol(g, 10, 146, ScaleFactor, mypen) ' Sprechtaste
        End If
        Lichtsymbol(g, 78, 135, ScaleFactor, mypen)  ' Lichttaste
        Schluesselsymbol(g, 78, 122, ScaleFactor, mypen) ' Türöffnertaste
        Lautsprechersymbol(g, 79, 146, ScaleFactor, mypen) ' Sprechtaste
        g.Dispose()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_tc20x()
    End Sub

    ''' <summary>
    ''' Disables the parallel serial number while the third left key's bit (0, 13, 3) is set; it is
    ''' called only from Load, and sn_parallel_EnabledChanged refreshes the text when the box is
    ''' enabled again.
    ''' </summary>
    Sub anpassen()
        sn_parallel.Enabled = Not myowner.o_stoarage.get_bit(0, 13, 3)
        L_parallel.Enabled = Not myowner.o_stoarage.get_bit(0, 13, 3)
    End Sub
    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        ' Each ringtone handler stores its SelectedIndex as a binary string in the four-bit field
        ' that Load read it from.
        myowner.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        ' Reverses Load's mapping: index 13 is stored as "1111", i.e. 15, and every other index is
        ' stored as it stands.
        If cbox_as2ruf.SelectedIndex = 13 Then
            myowner.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    Private Sub sn_parallel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn_parallel.Leave
        ' Runs when the box is left. An empty box is stored as 0. The field is
        ' 20 bits wide, so it holds 0 to 1048575.
        If sn_parallel.Text = "" Then sn_parallel.Text = "0"
        Dim wert As Integer
        ' Text that is not a number or lies outside the range is not stored; the box keeps what
        ' was typed until it is reloaded.
        If Integer.TryParse(sn_parallel.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(wert), 20)
        End If
    End Sub

    ''' <summary>
    ''' Each speaker button plays the ringtone currently selected in the box beside it.
    ''' </summary>
    Private Sub lautspr1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr1.Click
        cbox_asruf.play()
    End Sub

    Private Sub lautspr2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr2.Click
        cbox_as2ruf.play()
    End Sub

    Private Sub lautspr3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr3.Click
        cbox_intruf.play()
    End Sub

    Private Sub lautspr4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr4.Click
        cbox_ertruf.play()
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        ' Writes the name when the box is left, not on every key press, then refreshes the tree.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False) 'Update Treemenü
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Writes the remark on every change; the tree is not refreshed for it.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub cb_etagen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_etagen.CheckedChanged
        ' The three option check boxes each map to one bit at (0, 15, x): bit 0, bit 5 and bit 6.
        myowner.o_stoarage.set_bit(0, 15, 0, cb_etagen.Checked)
    End Sub

    Private Sub cb_ruftonsperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_ruftonsperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 5, cb_ruftonsperre.Checked)
    End Sub

    Private Sub cb_progsperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_progsperre.CheckedChanged
        myowner.o_stoarage.set_bit(0, 15, 6, cb_progsperre.Checked)
    End Sub

    Private Sub cb_gruppe1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe1.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 7, 5, Dec2Bin(cb_gruppe1.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe2.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 8, 5, Dec2Bin(cb_gruppe2.SelectedIndex), 6)
    End Sub

    Private Sub cb_gruppe3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe3.SelectedIndexChanged
        ' Pads to six digits and splits it the way Load joins it, e.g. index 5 gives "000101", so
        ' "0101" goes to (0, 6, 3) and "00" to (0, 7, 7).
        Dim tmp As String = Modul_OBDAVIO.Right("000000" & Dec2Bin(cb_gruppe3.SelectedIndex), 6)
        myowner.o_stoarage.set_bits(0, 6, 3, tmp.Substring(2), 4)
        myowner.o_stoarage.set_bits(0, 7, 7, tmp.Substring(0, 2), 2)
    End Sub

    Private Sub sn_parallel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn_parallel.EnabledChanged
        ' Reloads the text from the shared 20-bit field, which may have changed while the box was
        ' disabled.
        If sn_parallel.Enabled = True Then
            sn_parallel.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))
        End If
    End Sub
End Class
