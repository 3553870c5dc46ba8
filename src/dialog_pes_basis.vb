''' <summary>
''' Shared part of dialog_pes and dialog_pds, which keep their device parameters at the same places
''' (bytes 0 to 4) and draw the outdoor station with its bell buttons on Panel1. Every control
''' writes straight into the owner's storage. What differs stays in the derived dialogs: the owner
''' (geraet returns myowner), the extra controls, reading them and the key count (laden), the
''' buttons (tasten_anlegen) and the lines between them (trennlinien_zeichnen).
''' </summary>
Public MustInherit Class dialog_pes_basis
    ''' <summary>
    ''' Drawing scale: grid units times f give pixels. The buttons (klingeltaste) use it too.
    ''' </summary>
    Public f As Single = 1.2
    Public mypen As New Pen(Brushes.Gray, 2)
    Protected klingeltasten As New Collection
    Protected videomodul As Short = 0
    Protected h_tasten As Short = 0
    ''' <summary>
    ''' First memory byte of button n (index 0 stays empty); each entry holds two 3-byte slots.
    ''' </summary>
    Protected speicherklingel(10) As Short

    ''' <summary>
    ''' The device shown: myowner of the derived dialog.
    ''' </summary>
    Protected MustOverride ReadOnly Property geraet() As obdavio_device

    ''' <summary>
    ''' Runs while loading, after the shared controls are filled and while the storage is still
    ''' write-protected: texts and values of the dialog's own controls, videomodul and the key count.
    ''' </summary>
    Protected MustOverride Sub laden()

    ''' <summary>
    ''' Creates the buttons for the chosen entry of cbox_pes, adds them to klingeltasten and sets
    ''' h_tasten and the owner's tasten.
    ''' </summary>
    Protected MustOverride Sub tasten_anlegen()

    ''' <summary>
    ''' Draws the lines between the buttons; i is the top of the button field in grid units.
    ''' </summary>
    Protected MustOverride Sub trennlinien_zeichnen(ByVal g As Graphics, ByVal i As Short)

    ''' <summary>
    ''' Whether the hint to click a button is shown.
    ''' </summary>
    Protected MustOverride Function hinweis_zeigen() As Boolean

    ''' <summary>
    ''' Width of Panel1 in pixels.
    ''' </summary>
    Protected MustOverride Function panelbreite() As Integer

    Private Sub dialog_pes_basis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cb_as_sperre.Text = set_string(191, "AS-Sperre")
        cb_geraetepar1.Text = set_string(173, "Lautsprecher bei Türöffnerfunktion ausschalten")
        cb_geraetepar2.Text = set_string(168, "Poweraufschaltung bei Türöffnerfunktion")
        cb_geraetepar3.Text = set_string(169, "Lichtschaltfunktion aktivieren")
        cb_geraetepar4.Text = set_string(170, "Türöffnen nur während Sprechverbindung")
        cb_geraetepar6.Text = set_string(172, "Sprechen nur bei aktiver Türbereitschaft")
        cb_geraetepar7.Text = set_string(63, "Programmiersperre")
        cbox_rufton.Items(0) = set_string(174, "Grundzustand")
        cbox_rufton.Items(1) = set_string(175, "Quittungston bei Aufbau einer Sprechverbindung setzen")
        cbox_rufton.Items(2) = set_string(176, "kurzer Quittungston bei Türrufen")
        cbox_rufton.Items(3) = set_string(177, "kein Quittungston bei Türrufen (außer P-Mode)")
        cbox_pes.Items(0) = set_string(215, "1 Tasten")
        cbox_pes.Items(1) = set_string(182, "2 Tasten")
        cbox_pes.Items(2) = set_string(183, "3 Tasten")
        cbox_pes.Items(3) = set_string(184, "4 Tasten")
        cbox_pes.Items(4) = set_string(185, "5 Tasten")
        cbox_pes.Items(5) = set_string(186, "6 Tasten")
        cbox_pes.Items(6) = set_string(187, "7 Tasten")
        cbox_pes.Items(7) = set_string(188, "8 Tasten")
        cbox_pes.Items(8) = set_string(216, "9 Tasten")
        cbox_pes.Items(9) = set_string(205, "10 Tasten")
        l_pes.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        Label1.Text = set_string(162, "AS Adresse:")
        Label2.Text = set_string(190, "Türbereitschaftzeit:")
        Label3.Text = set_string(189, "Sprechzeitbegrenzung:")
        Label4.Text = set_string(178, "Quittungstöne:")
        Label5.Text = set_string(179, "Tastenanzahl wählen")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")

        ' Filling the controls fires their change handlers; resistent keeps the image unchanged and
        ' Status is put back afterwards.
        Dim oldstatus As Char = geraet.o_stoarage.Status
        geraet.o_stoarage.resistent = True
        dialog_init()
        cbox_as.InitializeItems(0, 63, "", -1, False)

        If Bin2Dec(geraet.o_stoarage.get_bits(0, 0, 6, 7)) < 64 Then
            cbox_as.SelectedIndex = Bin2Dec(geraet.o_stoarage.get_bits(0, 0, 6, 7))
        Else
            cbox_as.SelectedIndex = 0
        End If
        cb_as_sperre.Checked = geraet.o_stoarage.get_bit(0, 0, 7)
        cbox_as.Enabled = cb_as_sperre.Checked
        cbox_tuerbereit.SelectedIndex = Bin2Dec(geraet.o_stoarage.get_bits(0, 2, 7, 4))
        cbox_sprechzeit.SelectedIndex = Bin2Dec(geraet.o_stoarage.get_bits(0, 2, 3, 4))
        cb_geraetepar1.Checked = geraet.o_stoarage.get_bit(0, 4, 0)
        cb_geraetepar2.Checked = geraet.o_stoarage.get_bit(0, 4, 1)
        cb_geraetepar3.Checked = geraet.o_stoarage.get_bit(0, 4, 2)
        cb_geraetepar4.Checked = geraet.o_stoarage.get_bit(0, 4, 3)
        cb_geraetepar6.Checked = geraet.o_stoarage.get_bit(0, 4, 5)
        cb_geraetepar7.Checked = geraet.o_stoarage.get_bit(0, 4, 7)
        Select Case geraet.o_stoarage.get_bits(0, 3, 2, 3)
            Case "000"
                cbox_rufton.SelectedIndex = 0
            Case "001"
                cbox_rufton.SelectedIndex = 1
            Case "010"
                cbox_rufton.SelectedIndex = 2
            Case "100"
                cbox_rufton.SelectedIndex = 3
        End Select

        laden()
        draw_pes()

        geraet.o_stoarage.Status = oldstatus
        geraet.o_stoarage.resistent = False
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = geraet.bezeichung
        tb_bemerkung.Text = geraet.bemerkung
    End Sub

    Private Sub dialog_pes_basis_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        geraet.is_visible = False
    End Sub

    ''' <summary>
    ''' Fills the time lists shared by both dialogs; derived dialogs add their own lists.
    ''' </summary>
    Protected Overridable Sub dialog_init()
        cbox_tuerbereit.Items.Add(set_string(371, "unbegrenzt"))
        cbox_sprechzeit.Items.Add(set_string(371, "unbegrenzt"))
        For i As Integer = 1 To 15
            cbox_tuerbereit.Items.Add(i * 8 & set_string(372, " Sec."))
            cbox_sprechzeit.Items.Add(i * 8 & set_string(372, " Sec."))
        Next

        'speicheradressen für die klingeltasten
        speicherklingel(1) = 32
        speicherklingel(2) = 26
        speicherklingel(3) = 20
        speicherklingel(4) = 14
        speicherklingel(5) = 8
        speicherklingel(6) = 38
        speicherklingel(7) = 44
        speicherklingel(8) = 50
        speicherklingel(9) = 56
        speicherklingel(10) = 62
    End Sub

    Private Sub cbox_pes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_pes.SelectedIndexChanged
        For Each o As klingeltaste In klingeltasten
            o.Dispose()
        Next
        klingeltasten.Clear()
        tasten_anlegen()
        draw_pes()
    End Sub

    Private Sub draw_pes()
        Dim i As Short = 0
        Panel1.Height = f * (5 + 78 + videomodul + h_tasten + 5) + 1
        Panel1.Width = panelbreite()
        l_pes.Visible = hinweis_zeigen()
        Dim g As Graphics = Panel1.CreateGraphics()
        g.Clear(Color.White)

        g.DrawRectangle(mypen, 0, 0, f * 132, f * 5)
        i += 5
        g.FillRectangle(Brushes.Black, f * 25, f * i, f * 82, f * videomodul)
        g.DrawLine(mypen, 0, f * i, 0, f * (i + 78 + videomodul))
        g.DrawLine(mypen, f * 25, f * i, f * 25, f * (i + 78 + videomodul))
        g.DrawLine(mypen, f * 107, f * i, f * 107, f * (i + 78 + videomodul))
        g.DrawLine(mypen, f * 132, f * i, f * 132, f * (i + 78 + videomodul))

        ' Loudspeaker grille.
        i += 17 + videomodul
        For j As Short = 0 To 7
            g.DrawLine(mypen, f * 25, f * (i + j * 7), f * 107, f * (i + j * 7))
        Next
        i += 61

        g.DrawLine(mypen, 0, f * i, 0, f * (i + h_tasten))
        g.DrawLine(mypen, f * 25, f * i, f * 25, f * (i + h_tasten))
        g.DrawLine(mypen, f * 107, f * i, f * 107, f * (i + h_tasten))
        g.DrawLine(mypen, f * 132, f * i, f * 132, f * (i + h_tasten))
        trennlinien_zeichnen(g, i)

        i += h_tasten
        g.DrawRectangle(mypen, 0, f * i, f * 132, f * 5)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_pes()
    End Sub

    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        geraet.o_stoarage.set_bits(0, 0, 6, Dec2Bin(CLng(cbox_as.Text)), 7)
    End Sub
    Private Sub cb_as_sperre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_as_sperre.CheckedChanged
        geraet.o_stoarage.set_bit(0, 0, 7, cb_as_sperre.Checked)
        If cb_as_sperre.Checked = False Then
            cbox_as.SelectedIndex = 0
            cbox_as.Enabled = False
        Else
            cbox_as.Enabled = True
            If Bin2Dec(geraet.o_stoarage.get_bits(0, 0, 6, 7)) < 64 Then
                cbox_as.SelectedIndex = Bin2Dec(geraet.o_stoarage.get_bits(0, 0, 6, 7))
            Else
                cbox_as.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub cbox_tuerbereit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_tuerbereit.SelectedIndexChanged
        geraet.o_stoarage.set_bits(0, 2, 7, Dec2Bin(cbox_tuerbereit.SelectedIndex), 4)
    End Sub
    Private Sub cbox_sprechzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_sprechzeit.SelectedIndexChanged
        geraet.o_stoarage.set_bits(0, 2, 3, Dec2Bin(cbox_sprechzeit.SelectedIndex), 4)
    End Sub
    Private Sub cbox_rufton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_rufton.SelectedIndexChanged
        Select Case cbox_rufton.SelectedIndex
            Case 0
                geraet.o_stoarage.set_bits(0, 3, 2, "000", 3)
            Case 1
                geraet.o_stoarage.set_bits(0, 3, 2, "001", 3)
            Case 2
                geraet.o_stoarage.set_bits(0, 3, 2, "010", 3)
            Case 3
                geraet.o_stoarage.set_bits(0, 3, 2, "100", 3)
        End Select
    End Sub
    Private Sub cb_geraetepar1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar1.CheckedChanged
        geraet.o_stoarage.set_bit(0, 4, 0, cb_geraetepar1.Checked)
    End Sub
    Private Sub cb_geraetepar2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar2.CheckedChanged
        geraet.o_stoarage.set_bit(0, 4, 1, cb_geraetepar2.Checked)
    End Sub
    Private Sub cb_geraetepar3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar3.CheckedChanged
        geraet.o_stoarage.set_bit(0, 4, 2, cb_geraetepar3.Checked)
    End Sub
    Private Sub cb_geraetepar4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar4.CheckedChanged
        geraet.o_stoarage.set_bit(0, 4, 3, cb_geraetepar4.Checked)
    End Sub
    Private Sub cb_geraetepar6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar6.CheckedChanged
        geraet.o_stoarage.set_bit(0, 4, 5, cb_geraetepar6.Checked)
    End Sub
    Private Sub cb_geraetepar7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar7.CheckedChanged
        geraet.o_stoarage.set_bit(0, 4, 7, cb_geraetepar7.Checked)
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        geraet.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        geraet.bemerkung = tb_bemerkung.Text
    End Sub
End Class
