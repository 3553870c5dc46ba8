''' <summary>
''' Dialog of a TC40 or VTC40 (tc40): ring tones, parallel serial number and the four keys, of
''' which keys 3 and 4 are programmable with dialog_tc40_taste. Every control writes straight
''' into the owner's storage.
''' </summary>
Public Class dialog_tc40
    Public myowner As tc40
    Public mypen As New Pen(Brushes.Gray, 1)
    Private tc40tasten As New Collection

    Private Sub dialog_tc40_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub dialog_tc40_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = set_string(111, "Bezeichnung:")
        Label2.Text = set_string(221, "AS = 0")
        Label3.Text = set_string(166, "AS > 0")
        Label4.Text = set_string(56, "Internruf")
        Label5.Text = set_string(58, "Etagenruf")
        Label6.Text = set_string(110, "Bemerkung:")
        Label8.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        L_parallel.Text = set_string(137, "Parallele Seriennummer:")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        ' The change handlers fire while the controls are filled; resistent keeps them from
        ' writing, and the status is put back afterwards.
        Dim tmp_byte As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        cbox_asruf.init()
        cbox_as2ruf.init()
        cbox_as2ruf.Items.Add(set_string(117, "wie AS=0"))
        cbox_intruf.init()
        cbox_ertruf.init()
        cbox_asruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 7, 4))
        ' Stored 15 ("wie AS=0") is the entry added after init(), index 13.
        Dim tmp As Short = Bin2Dec(myowner.o_stoarage.get_bits(0, 12, 7, 4))
        If tmp = 15 Then
            cbox_as2ruf.SelectedIndex = 13
        Else
            cbox_as2ruf.SelectedIndex = tmp
        End If
        sn_parallel.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))
        draw_tc40()
        myowner.o_stoarage.Status = tmp_byte
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub

    ''' <summary>
    ''' One of the four keys; index is the key number. Keys 3 and 4 are programmable and are
    ''' edited with dialog_tc40_taste, keys 1 and 2 have no settings.
    ''' </summary>
    Public Class tc40taste
        Inherits Control
        Public index As Int16
        Public myname As String = ""
        Private mywindow As dialog_tc40
        Private toolTip1 As New System.Windows.Forms.ToolTip()

        Public Sub New(ByVal s_name As String, ByVal l_x As Short, ByVal l_y As Short, ByVal l_index As Int16, ByVal l_mywindow As dialog_tc40)
            MyBase.New()
            index = l_index
            mywindow = l_mywindow
            myname = s_name
            Me.Left = l_x
            Me.Top = l_y
            Me.Width = 150
            Me.Height = 35
            If index >= 3 Then Me.Cursor = Cursors.Hand
            mywindow.Panel1.Controls.Add(Me)
            addtooltip()
            AddHandler Paint, AddressOf drawme
            AddHandler Click, AddressOf myClick
        End Sub

        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Only one key editor at a time; dialog_tc40_taste clears the flag when it closes.
            If index >= 3 And form_main.tastendialog = False Then
                form_main.tastendialog = True
                Using g As Graphics = Me.CreateGraphics
                    g.FillRectangle(Brushes.Gray, 0, 0, Me.Width, Me.Height) 'markieren
                End Using
                Dim mydialog As New dialog_tc40_taste(Me, index)
                mydialog.myowner = mywindow
                mydialog.Text = myname
                mydialog.StartPosition = FormStartPosition.CenterScreen
                mydialog.Show(mywindow)
            End If
        End Sub

        ''' <summary>
        ''' Shows the function stored for keys 3 and 4, read at the same places as
        ''' dialog_tc40_taste.
        ''' </summary>
        Public Sub addtooltip()
            Dim speicher As eeprom = mywindow.myowner.o_stoarage
            Select Case index
                Case 4
                    Select Case Bin2Dec(speicher.get_bits(0, &HD, 5, 2))
                        Case 0
                            toolTip1.SetToolTip(Me, set_string(134, "Steuerfunktion 8"))
                        Case 1
                            toolTip1.SetToolTip(Me, set_string(135, "Türmatik"))
                        Case 2
                            toolTip1.SetToolTip(Me, set_string(326, "Rufumleitung SN: ") & Bin2Dec(speicher.get_bits(0, &H3, 3, 20)))
                        Case 3
                            toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(speicher.get_bits(0, &H3, 3, 20)))
                    End Select
                Case 3
                    If speicher.get_bit(0, &HD, 2) Then
                        toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(speicher.get_bits(0, &H6, 3, 20)))
                    Else
                        toolTip1.SetToolTip(Me, set_string(397, "Steuerfunktion 9"))
                    End If
            End Select
        End Sub

        Private Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            e.Graphics.Clear(Color.White)
            e.Graphics.FillRectangle(Brushes.LightGray, 0, 0, Me.Width - 1, Me.Height - 1)
            e.Graphics.DrawRectangle(Pens.Black, 0, 0, Me.Width - 1, Me.Height - 1)
            e.Graphics.DrawString(myname, Me.Font, Brushes.Black, 4, 4)
        End Sub
    End Class

    Private Sub draw_tc40()
        Dim g As Graphics = Panel1.CreateGraphics
        g.Clear(Me.BackColor)
        g.FillRectangle(Brushes.White, 10, 5, 190, 215)
        g.DrawRectangle(mypen, 10, 5, 190, 215)
        If tc40tasten.Count = 0 Then
            ' The keys are created once; later repaints only redraw the frame.
            For i As Int16 = 1 To 4
                tc40tasten.Add(New dialog_tc40.tc40taste(set_string(333 + i, "Taste " & i), 30, 20 + (i - 1) * 50, i, Me))
            Next
        End If
        g.Dispose()
    End Sub

    Private Sub dialog_tc40_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_tc40()
    End Sub

    Private Sub sn_parallel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn_parallel.TextChanged, sn_parallel.Leave
        If sn_parallel.Text = "" Then sn_parallel.Text = "0"
        myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(CInt(sn_parallel.Text)), 20)
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        If cbox_as2ruf.SelectedIndex = 13 Then
            myowner.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub
End Class
