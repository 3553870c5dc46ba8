''' <summary>
''' Dialog der Innenstationen ISH3030/ISW3030 und Verwandte (Ish3030Device). Bearbeitet Ruftöne,
''' parallele Seriennummer, Bezeichnung und Bemerkung und lernt einen Funksensor an
''' (dialog_FunksensorPruefmode). myowner muss vor dem Laden gesetzt sein. dialog_ivh3222 und
''' dialog_imm bauen darauf auf.
''' </summary>
Public Class dialog_ish3030
    Public myowner As obdavio_device
    Public mypen As New Pen(Brushes.Gray, 1)
    ' Index des Eintrags "wie AS=0" in cbox_as2ruf; er wird als 1111 gespeichert.
    Private wie_as0 As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub dialog_ish3030_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Each dialog clears is_visible on its owner when it closes.
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Füllt eine Ruftonliste mit den Tönen des Gerätes.
    ''' </summary>
    Protected Overridable Sub init_rufton(ByVal cb As rufton_cb)
        ' Derived dialogs override this: dialog_ivh3222 fills with initivh3222 and dialog_imm with
        ' init. Load uses each list position as the stored tone number, so the order of the
        ' entries is the encoding.
        cb.initish3030()
    End Sub

    ''' <summary>
    ''' Zeigt, was eine abgeleitete Station zusätzlich hat; läuft beim Laden, solange das Schreiben
    ''' noch gesperrt ist.
    ''' </summary>
    Protected Overridable Sub station_laden()
    End Sub

    Private Sub dialog_ish3030_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = set_string(111, "Bezeichnung:")
        Label2.Text = set_string(57, "Türruf")
        Label3.Text = set_string(166, "AS > 0")
        Label4.Text = set_string(56, "Internruf")
        Label5.Text = set_string(58, "Etagenruf")
        Label7.Text = set_string(137, "Parallele Seriennummer:")
        Label8.Text = set_string(110, "Bemerkung:")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        ' Beim Einlesen schreiben die Change-Handler dieselben Werte zurück: Status merken und
        ' Schreiben sperren.
        Dim status As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        init_rufton(cbox_asruf)
        init_rufton(cbox_as2ruf)
        ' The extra entry is placed right after the tones, so its index equals the tone count. For
        ' example, with 12 tones, indices 0 to 11 are tones and 12 is "wie AS=0". That entry is
        ' stored as 1111, not as 12.
        wie_as0 = cbox_as2ruf.Items.Count
        cbox_as2ruf.Items.Add(set_string(117, "wie AS=0"))
        init_rufton(cbox_intruf)
        init_rufton(cbox_ertruf)
        ' Each tone is the upper nibble (4 bits from bit 7) of a byte on page 0: byte 3, 6, 9 or
        ' 12. The decoded value is used directly as the list index.
        cbox_asruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 7, 4))
        Dim tmp As Int16 = Bin2Dec(myowner.o_stoarage.get_bits(0, 12, 7, 4))
        ' A stored 15 (1111) maps back to the extra entry, which reverses the write in
        ' cbox_as2ruf_SelectedIndexChanged.
        If tmp = 15 Then
            cbox_as2ruf.SelectedIndex = wie_as0
        Else
            cbox_as2ruf.SelectedIndex = tmp
        End If
        ' The parallel serial number is 20 bits starting at bit 3 of byte 9. It shares byte 9 with
        ' the Etagenruf nibble in bits 7 to 4.
        sn_parallel.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))
        ' This runs while writing is still locked, so writes from a derived dialog's own controls
        ' during loading are also suppressed.
        station_laden()

        ' Restoring the status read before loading undoes any change that the change handlers
        ' reported while the values were being filled in.
        myowner.o_stoarage.Status = status
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)
        ' These are set after the lock is released. tb_bemerkung_TextChanged then writes the same
        ' text back to the owner.
        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung
    End Sub

    ''' <summary>
    ''' Umriss der Innenstation mit Typbezeichnung.
    ''' </summary>
    Protected Overridable Sub dialog_ish3030_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Dim g As Graphics = e.Graphics
        ' Fixed scale of 1.5, the same as dialog_imm.f. Lautsprechersymbol takes unscaled
        ' coordinates plus the ratio.
        Dim ratio As Single = 1.5
        g.FillRectangle(Brushes.White, ratio * 5, ratio * 5, ratio * 90, ratio * 200)
        g.DrawRectangle(mypen, ratio * 5, ratio * 5, ratio * 90, ratio * 200)
        g.DrawString(myowner.s_name.Split(":")(0), Me.Font, Brushes.Gray, ratio * 10, ratio * 10)
        Lautsprechersymbol(g, 45, 40, ratio, mypen)
    End Sub

    ''' <summary>
    ''' Versetzt die Station über eine eigene Verbindung in den Funksensor-Prüfmodus; der Bus geht
    ''' dazu offline und danach wieder online.
    ''' </summary>
    Private Sub b_funksensor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_funksensor.Click
        If form_main.SP_Bus.IsOpen Then
            ' The port name is read first so the test connection can open the same port once the
            ' bus is offline.
            Dim port As String = form_main.SP_Bus.PortName
            form_main.offline()
            Dim d As New dialog_FunksensorPruefmode
            d.myowner = Me
            d.SP_Testing.PortName = port
            d.SP_Testing.Open()
            Dim result As DialogResult = d.ShowDialog(Me)
            ' The connection is closed only if the dialog left it open, and the bus goes back
            ' online whatever the result.
            If d.SP_Testing.IsOpen Then d.SP_Testing.Close()
            form_main.online(False)
            If result = DialogResult.OK Then
                MessageBox.Show("Funksensor erkannt: " & d.funkfingerprotokoll, d.Text)
            End If
        Else
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!"))
        End If
    End Sub

    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        ' The selected index is written back as the upper nibble of byte 9, which is the inverse
        ' of the read in Load.
        myowner.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        If cbox_as2ruf.SelectedIndex = wie_as0 Then
            'wie As=0
            myowner.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            myowner.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    Private Sub sn_parallel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sn_parallel.Leave
        If sn_parallel.Text = "" Then sn_parallel.Text = "0"
        Dim wert As Integer
        ' 1048575 is 2^20 - 1, the largest value that fits the 20-bit field. Text that is not a
        ' number or is out of range (such as 1048576) leaves the storage unchanged and stays in
        ' the box.
        If Integer.TryParse(sn_parallel.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            myowner.o_stoarage.set_bits(0, 9, 3, Dec2Bin(wert), 20)
        End If
    End Sub

    Private Sub lautspr1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lautspr1.Click
        ' Speaker buttons 1 to 4 play the tone selected in the Türruf, AS > 0, Internruf and
        ' Etagenruf lists.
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
        ' The name is stored on Leave and refreshes the tree once per edit. The remark is stored
        ' on every keystroke and does not touch the tree.
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub
End Class
