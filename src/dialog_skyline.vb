''' <summary>
''' Configures a device through a form derived from dialog_sky. On load it binds three LED address
''' fields and two check boxes to the owner's storage, and each box writes its bit back as soon as
''' it changes. draw_sky paints a schematic front panel scaled by Scale and, on its first call only,
''' creates seven skylinetaste keys with index 0 to 6 on Panel1. Each key paints itself as a circle.
''' On click a key either shows an information box or opens an editing dialog.
''' form_main.tastendialog is the shared flag that lets only one key dialog be open at a time.
''' </summary>
Public Class dialog_skyline

    Inherits dialog_sky

#Region "Events"
    Protected Overrides Sub dialog_ecoos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MyBase.dialog_ecoos_Load(sender, e)

        Steuerfunktion_LED_an.load_my_address(0, 48, myowner.o_stoarage)
        Steuerfunktion_LED_aus.load_my_address(0, 49, myowner.o_stoarage)
        LedSerialNumber.load_my_address(0, 50, myowner.o_stoarage)
        ' Assigning Checked raises LedOwnSerialCheckBox_CheckedChanged when the value changes,
        ' which writes the same bit back and sets the visibility of the serial number fields.
        LedOwnSerialCheckBox.Checked = myowner.o_stoarage.get_bit(0, 50, 7)
        cb_betriebsled.Checked = myowner.o_stoarage.get_bit(0, 23, 2)

        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)

    End Sub
#End Region

    Protected Overrides Sub draw_sky()

        ' All drawing uses base units times Scale; with Scale 2 the panel becomes 562 by 432
        ' pixels.
        Me.Panel1.Width = 281 * Scale
        Me.Panel1.Height = 216 * Scale

        ' The picture goes straight onto the panel through this Graphics, which is disposed at the
        ' end of the method.
        Dim gr As Graphics = Me.Panel1.CreateGraphics()
        gr.Clear(Me.BackColor)

        gr.FillRectangle(System.Drawing.Brushes.LightGray, 0, 0, Scale * 280, Scale * 216)

        gr.FillRectangle(System.Drawing.Brushes.Gray, Scale * (0 + 14), Scale * (0), Scale * (266 - 14), Scale * (195))

        'bild
        gr.FillRectangle(System.Drawing.Brushes.Black, Scale * (0 + 45), Scale * (0 + 31), Scale * (155 - 45 + 0), Scale * (112 - 31))

        'linie
        gr.DrawLine(System.Drawing.Pens.Black, Scale * 14, Scale * 143, Scale * 265, Scale * 143)

        Dim x, y As Int16

        Dim xp, yp As Int16

        ' xp and yp are Int16, so the scaled start point is rounded to whole pixels.
        xp = Scale * (200 - 32)
        yp = Scale * (30)

        ' Draws a 10 by 10 dot grid: 3-unit dots 9 units apart, starting at (168, 30), so the last
        ' column starts at 168 + 81 = 249 and ends at 252, inside the gray area that ends at 266.
        For y = 0 To 9
            For x = 0 To 9
                gr.FillEllipse(System.Drawing.Brushes.Black, CInt(xp + x * 9.0 * Scale), CInt(yp + y * 9.0 * Scale), CInt(Scale * 3.0), CInt(Scale * 3.0))
            Next
        Next

        'Telephone
        gr.FillEllipse(System.Drawing.Brushes.LightGray, Scale * (20), Scale * (149), Scale * (40), Scale * (40))

        Dim stift = New System.Drawing.Pen(Color.Gray, 1)
        stift.Width = Scale * (3)

        ' The two diagonals span the 40-unit square of the light gray circle and form an X, which
        ' the gray circle drawn next, inset 5 units, partly covers.
        gr.DrawLine(stift, Scale * (20), Scale * (149), Scale * (60), Scale * (189))
        gr.DrawLine(stift, Scale * (20), Scale * 189, Scale * (60), Scale * 149)
        stift.Dispose()

        gr.FillEllipse(System.Drawing.Brushes.Gray, Scale * (20 + 5), Scale * (149 + 5), Scale * (30), Scale * (30))

        Dim taste As skylinetaste

        ' Keys are created only while the list is empty, so repeated redraws add no duplicates;
        ' their positions keep the Scale of the first draw.
        If skytasten.Count = 0 Then

            ' Key 0 sits at (32, 161). Keys 1 to 6 follow at x = 68, 88, 108, 128, 148, 168, so
            ' the 20-unit pitch leaves a 3-unit gap between 17-unit keys. All keys get i_byte 0.
            taste = New skylinetaste(0, Scale * (20 + 12), Scale * (149 + 12), Scale, 0, Me)
            skytasten.Add(taste)

            For y = 0 To 5

                taste = New skylinetaste(y + 1, Scale * (20 + 48 + y * 20), Scale * (149 + 12), Scale, 0, Me)
                skytasten.Add(taste)

            Next y

        End If

        gr.Dispose()


    End Sub

    Private Sub LedOwnSerialCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedOwnSerialCheckBox.CheckedChanged
        ' The bit is written at once, and the serial number label and field show only while the
        ' box is unchecked.
        myowner.o_stoarage.set_bit(0, 50, 7, LedOwnSerialCheckBox.Checked)
        LedSerialNumberLabel.Visible = Not LedOwnSerialCheckBox.Checked
        LedSerialNumber.Visible = Not LedOwnSerialCheckBox.Checked
    End Sub
    Private Sub cb_betriebsled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_betriebsled.CheckedChanged
        myowner.o_stoarage.set_bit(0, 23, 2, cb_betriebsled.Checked)
    End Sub

    ''' <summary>
    ''' A round key placed on the window's Panel1. The constructor sizes and positions it, sets its
    ''' tooltip from index, adds it to the panel and wires Paint and Click.
    ''' </summary>
    Public Class skylinetaste
        Inherits System.Windows.Forms.Control
        Public x, y As Int16
        Public i_byte As Int16
        Public myname As String = String.Empty
        Private index As Int16
        Private mywindow As dialog_skyline
        ''' <summary>
        ''' Created once in the constructor, used by every Paint, and released in Dispose.
        ''' </summary>
        Private g As Graphics
        Private toolTip1 As New System.Windows.Forms.ToolTip()
        ''' <summary>
        ''' While True the key paints dark gray; it is reset after an information box here or by the
        ''' opened dialog's close handler.
        ''' </summary>
        Public isclicked As Boolean = False
        Public Sub New(ByVal l_index As Int16, ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_f As Single, ByVal l_i_byte As Int16, ByVal l_mywindow As dialog_skyline)

            MyBase.New()

            Me.x = l_x
            Me.y = l_y

            Me.i_byte = l_i_byte

            Me.mywindow = l_mywindow

            Me.Top = y
            Me.Left = x
            ' The control is 17 units square and the circle 16, so the outline drawn at 16 stays
            ' inside the control.
            Me.Height = mywindow.Scale * 17
            Me.Width = mywindow.Scale * 17

            Me.Cursor = System.Windows.Forms.Cursors.Hand

            Me.BackColor = Color.Gray

            index = l_index

            ' The tooltip is built from storage only here, so later storage changes do not alter
            ' it.
            addtooltip()

            g = Me.CreateGraphics()

            mywindow.Panel1.Controls.Add(Me)

            AddHandler Me.Paint, AddressOf drawme
            AddHandler Me.Click, AddressOf myClick

        End Sub
        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)

            ' Any click is ignored while another key dialog has set this flag.
            If Not form_main.tastendialog Then

                isclicked = True
                ' Repaints at once so the pressed color is visible while the blocking message box
                ' is open.
                Me.Refresh()

                Select Case Me.index
                    Case 2 'individuell

                        ' Set before the modeless Show so other keys stay blocked until the opened
                        ' dialog clears the flag when it closes.
                        form_main.tastendialog = True

                        Dim edit As New dialog_ecoos_taste(Me, mywindow.myowner)
                        edit.Text = Me.myname
                        edit.StartPosition = FormStartPosition.CenterScreen
                        edit.Show(mywindow)

                    Case 0
                        MessageBox.Show(set_string(1042, "Menütaste"), set_string(1043, "Skyline Taste 2"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
                        isclicked = False
                        Me.Refresh()

                    Case 1
                        MessageBox.Show(set_string(414, "Bildtaste"), set_string(1044, "Skyline Taste 1"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
                        isclicked = False
                        Me.Refresh()

                    Case 3 'individuell

                        ' Owners whose name contains "IVW3011" get dialog_bildspeichertaste; all
                        ' others get dialog_bildspeichertaste_neu.
                        If mywindow.myowner.name.Contains("IVW3011") Then
                            form_main.tastendialog = True

                            Dim dialog As New dialog_bildspeichertaste(Me, mywindow.myowner)
                            dialog.StartPosition = FormStartPosition.CenterScreen
                            dialog.Show(mywindow)
                        Else
                            form_main.tastendialog = True

                            Dim dialog As New dialog_bildspeichertaste_neu(Me, mywindow.myowner)
                            dialog.StartPosition = FormStartPosition.CenterScreen
                            dialog.Show(mywindow)
                        End If

                    Case 4
                        MessageBox.Show(set_string(324, "Ruftonabschaltung"), set_string(1045, "Skyline Taste 5"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
                        isclicked = False
                        Me.Refresh()

                    Case 5
                        MessageBox.Show(set_string(1046, "Rufannahmetaste"), set_string(1047, "Skyline Taste 6"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
                        isclicked = False
                        Me.Refresh()

                    Case 6

                        MessageBox.Show(set_string(322, "Türöffnertaste"), set_string(1048, "Skyline Taste 7"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, 0, False)
                        isclicked = False
                        Me.Refresh()

                End Select
            End If

        End Sub
        Sub addtooltip()
            Select Case Me.index
                Case 2
                    If mywindow.myowner.o_stoarage.get_bit(0, 13, 2) Then
                        toolTip1.SetToolTip(Me, set_string(196, "Licht"))
                    Else
                        ' The four bits returned by get_bits are matched as a string of digits;
                        ' any pattern not listed leaves key 2 without a tooltip. Two cases append
                        ' Bin2Dec of a 20-bit field.
                        Select Case mywindow.myowner.o_stoarage.get_bits(0, 13, 7, 4)
                            Case "0000"
                                toolTip1.SetToolTip(Me, set_string(134, "Steuerfunktion 8"))
                            Case "0101"
                                toolTip1.SetToolTip(Me, set_string(980, "Türöffnerautomatik"))
                            Case "1010"
                                toolTip1.SetToolTip(Me, set_string(326, "Rufumleitung SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                            Case "0011"
                                toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                            Case "1100"
                                toolTip1.SetToolTip(Me, set_string(991, "Steuerfunktion OSD Menü"))
                            Case "1111"
                                toolTip1.SetToolTip(Me, set_string(992, "Internruf OSD Menü"))
                        End Select
                    End If
                Case 0
                    toolTip1.SetToolTip(Me, set_string(1042, "Menütaste"))
                Case 1
                    toolTip1.SetToolTip(Me, set_string(414, "Bildtaste"))
                Case 3
                    toolTip1.SetToolTip(Me, set_string(970, "Bildspeichertaste"))
                Case 4
                    toolTip1.SetToolTip(Me, set_string(324, "Ruftonabschaltung"))
                Case 5
                    toolTip1.SetToolTip(Me, set_string(1046, "Rufannahmetaste"))
                Case 6
                    toolTip1.SetToolTip(Me, set_string(322, "Türöffnertaste"))
            End Select

            toolTip1.Active = True
        End Sub
        Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            ' Paints through the Graphics kept from the constructor rather than the one in the
            ' event arguments.
            g.Clear(Color.Gray)

            Dim brush As Brush
            Dim pen As Pen = Pens.Black

            ' A pressed key is dark gray, key 6 is dark blue, and all other keys are light gray.
            If isclicked = True Then
                brush = Brushes.DarkGray
            Else
                If index = 6 Then
                    brush = Brushes.DarkBlue
                Else
                    brush = Brushes.LightGray
                End If
            End If

            g.FillEllipse(brush, 0, 0, mywindow.Scale * 16, mywindow.Scale * 16)
            g.DrawEllipse(pen, 0, 0, mywindow.Scale * 16, mywindow.Scale * 16)

        End Sub
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' g is set to Nothing after disposal, so a second Dispose call does not dispose it
            ' again.
            If disposing AndAlso g IsNot Nothing Then
                g.Dispose()
                g = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Class
