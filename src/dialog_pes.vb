''' <summary>
''' Window of a PES outdoor station (also VideoPes and a PDS opened as PES): device parameters in
''' bytes 0 to 4, count of bell buttons in byte 124 and one klingeltaste per button on Panel1.
''' Beyond dialog_pes_basis it has the door opener time, the ring time and parameter 5.
''' </summary>
Public Class dialog_pes
    Inherits dialog_pes_basis
    Public myowner As PesDevice

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' dialog_pes_basis has already scaled its sizes to the font; the ones set here (for font
        ' 6 x 13) need the same factor.
        Dim faktor As New SizeF(CurrentAutoScaleDimensions.Width / 6.0!, CurrentAutoScaleDimensions.Height / 13.0!)
        For Each c As Control In New Control() {Panel1, cb_geraetepar5, cb_geraetepar6, cb_geraetepar7, cbox_rufton, Label4, l_pes, tb_bemerkung, Label8, Label7, cb_tdauer, Label9, cbox_rufzeit, Label5, cbox_pes}
            c.Scale(faktor)
        Next
    End Sub

    Protected Overrides ReadOnly Property geraet() As obdavio_device
        Get
            Return myowner
        End Get
    End Property

    Protected Overrides Sub laden()
        cb_geraetepar5.Text = set_string(171, "Türöffner nur bei aktiver Türbereitschaft")
        Label7.Text = set_string(192, "Türöffner-Dauer:")
        Label9.Text = set_string(917, "Rufzeit:")
        If myowner.video Then
            videomodul = 36
        End If
        cb_tdauer.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 1, 7, 4))
        cbox_rufzeit.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 7, 4))
        cb_geraetepar5.Checked = myowner.o_stoarage.get_bit(0, 4, 4)

        ' tasten is the button count (0 = none chosen yet); selecting builds the buttons.
        If myowner.tasten >= 1 And myowner.tasten <= cbox_pes.Items.Count Then
            cbox_pes.SelectedIndex = myowner.tasten - 1
        End If
    End Sub

    Protected Overrides Sub dialog_init()
        MyBase.dialog_init()
        cbox_rufzeit.Items.Add("0 Sec.")
        For i As Integer = 1 To 15
            cb_tdauer.Items.Add(i - 1 & set_string(372, " Sec."))
            cbox_rufzeit.Items.Add((i * 0.5).ToString.Replace(".", ",") & " Sec.")
        Next
        cb_tdauer.Items.Add(set_string(373, "15 Sec."))
    End Sub

    Protected Overrides Sub tasten_anlegen()
        myowner.tasten = cbox_pes.SelectedIndex + 1
        ' Same coding that PesDevice.show_me reads back: count = byte 124 / 2 - 2.
        myowner.o_stoarage.set_byte(0, 124, (myowner.tasten + 2) * 2, True)

        ' One 18-unit row per button below the speaker field, button at the left edge.
        For i As Short = 1 To myowner.tasten
            Dim taste As New klingeltaste(5, 5 + 78 + videomodul + 1 + (i - 1) * 18, speicherklingel(i), Me)
            taste.myname = set_string(387, "Klingeltaste Nr. ") & i
            klingeltasten.Add(taste)
        Next
        h_tasten = myowner.tasten * 18
    End Sub

    Protected Overrides Sub trennlinien_zeichnen(ByVal g As Graphics, ByVal i As Short)
        For j As Short = 0 To myowner.tasten - 1
            g.DrawLine(mypen, f * 25, f * (i + j * 18), f * 107, f * (i + j * 18))
        Next
    End Sub

    Protected Overrides Function hinweis_zeigen() As Boolean
        Return myowner.tasten > 0
    End Function

    Protected Overrides Function panelbreite() As Integer
        Return f * 133 + 1
    End Function

    Private Sub cb_geraetepar5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_geraetepar5.CheckedChanged
        myowner.o_stoarage.set_bit(0, 4, 4, cb_geraetepar5.Checked)
    End Sub
    Private Sub cb_tdauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_tdauer.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 1, 7, Dec2Bin(cb_tdauer.SelectedIndex), 4)
    End Sub
    Private Sub cbox_rufzeit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_rufzeit.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_rufzeit.SelectedIndex), 4)
    End Sub
End Class
