''' <summary>
''' Dialog of the AMI11603 display module: AS address, name and remark of the device, and the list
''' of display entries. Each entry is one 32-byte record; slot v lies on page 2 + v \ 8 at offset
''' (v Mod 8) * 32. The 256 index bytes (page 0 bytes 128 to 255, then page 1 bytes 0 to 127) list
''' the slots in use, sorted by name; 255 marks an unused index place.
''' </summary>
Public Class dialog_ami11603
    Public myowner As Ami11603Device
    Private eintraege As New List(Of displayeintrag)
    Private eintragdialog As dialog_eintrag

    Private Sub dialog_ami11603_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = set_string(162, "AS Adresse:")
        Label6.Text = set_string(111, "Bezeichnung:")
        Label8.Text = set_string(110, "Bemerkung:")
        b_hinzufuegen.Text = set_string(405, "Hinzufügen")
        b_Loeschen.Text = set_string(909, "Löschen")
        b_AlleLoeschen.Text = set_string(36, "Alle") & " " & set_string(32, "löschen")
        col_name.HeaderText = set_string(1411, "Name")
        col_sn1.HeaderText = set_string(697, "Seriennummer 1")
        col_sn2.HeaderText = set_string(698, "Seriennummer 2")

        ' Filling the address box fires its handler; resistent keeps that from writing, and the
        ' status is put back afterwards.
        Dim status As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        cbox_as.InitializeItems(0, 63, "", -1, False)
        Dim adresse As Integer = Bin2Dec(myowner.o_stoarage.get_bits(0, 0, 6, 7))
        If adresse < 64 Then cbox_as.SelectedIndex = adresse
        myowner.o_stoarage.Status = status
        myowner.o_stoarage.resistent = False
        form_main.UpdateTree(False)

        tb_bezeichnung.Text = myowner.bezeichung
        tb_bemerkung.Text = myowner.bemerkung

        gb_version.Text = set_string(4, "Version")
        If String.IsNullOrEmpty(myowner.sw_version) Then
            l_software.Text = set_string(1298, "nicht ausgelesen")
            l_hardware.Text = ""
        Else
            l_software.Text = "Software: " & myowner.sw_version
            l_hardware.Text = "Hardware: " & myowner.hw_version
        End If

        eintraege_laden()
        spalten_anpassen()
    End Sub

    Private Sub dialog_ami11603_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Index place i: 0 to 127 on page 0 from byte 128, 128 to 255 on page 1 from byte 0.
    ''' </summary>
    Private Function indexseite(ByVal i As Integer) As Short
        If i <= 127 Then Return 0
        Return 1
    End Function
    Private Function indexadresse(ByVal i As Integer) As Short
        If i <= 127 Then Return 128 + i
        Return i - 128
    End Function

    Private Sub eintraege_laden()
        eintraege.Clear()
        DataGridView1.Rows.Clear()
        For i As Integer = 0 To 255
            Dim platz As Byte = myowner.o_stoarage.get_byte(indexseite(i), indexadresse(i))
            If platz <> 255 AndAlso Not eintraege.Exists(Function(x) x.platz = platz) Then
                zeile_hinzufuegen(New displayeintrag(Me, platz))
            End If
        Next
        DataGridView1.Sort(col_name, System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Function zeile_hinzufuegen(ByVal eintrag As displayeintrag) As DataGridViewRow
        eintraege.Add(eintrag)
        Dim n As Integer = DataGridView1.Rows.Add(eintrag.Name, eintrag.SN1, eintrag.SN2, eintrag.TelNr, eintrag.Appartmentnr)
        DataGridView1.Rows(n).Tag = eintrag
        Return DataGridView1.Rows(n)
    End Function

    ''' <summary>
    ''' Rewrites all 256 index places: the slots of the entries sorted by name, then 255.
    ''' </summary>
    Public Sub index_schreiben()
        Dim sortiert As List(Of displayeintrag) = eintraege.OrderBy(Function(x) x.Name, StringComparer.CurrentCultureIgnoreCase).ToList()
        For i As Integer = 0 To 255
            Dim wert As Byte = 255
            If i < sortiert.Count Then wert = sortiert(i).platz
            myowner.o_stoarage.set_byte(indexseite(i), indexadresse(i), wert, True)
        Next
    End Sub

    ''' <summary>
    ''' Creates an empty entry in the lowest free slot (0 to 254), selects its row and hands it to
    ''' the open entry dialog, or opens one for it.
    ''' </summary>
    Public Sub eintrag_hinzufuegen()
        Dim platz As Integer = -1
        For p As Integer = 0 To 254
            If Not eintraege.Exists(Function(x) x.platz = p) Then
                platz = p
                Exit For
            End If
        Next
        If platz = -1 Then
            MessageBox.Show("Maximal 255 Displayeinträge", set_string(1015, "Warnung"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim neu As New displayeintrag(Me, platz)
        neu.leeren()
        Dim zeile As DataGridViewRow = zeile_hinzufuegen(neu)
        index_schreiben()
        DataGridView1.CurrentCell = zeile.Cells(0)
        DataGridView1.ClearSelection()
        zeile.Selected = True
        If eintragdialog Is Nothing OrElse eintragdialog.IsDisposed Then
            eintrag_oeffnen(neu, True)
        Else
            eintragdialog.myeintrag = neu
        End If
    End Sub

    Private Sub eintrag_oeffnen(ByVal eintrag As displayeintrag, ByVal neu As Boolean)
        eintragdialog = New dialog_eintrag
        eintragdialog.mygridview = DataGridView1
        eintragdialog.myeintrag = eintrag
        eintragdialog.neweintrag = neu
        eintragdialog.tb_name.Text = eintrag.Name
        eintragdialog.tb_sn1.Text = eintrag.SN1
        eintragdialog.tb_sn2.Text = eintrag.SN2
        eintragdialog.tb_TelNr.Text = eintrag.TelNr
        eintragdialog.tb_anr.Text = eintrag.Appartmentnr
        eintragdialog.StartPosition = FormStartPosition.CenterScreen
        eintragdialog.Show(Me)
    End Sub

    Private Sub b_hinzufuegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_hinzufuegen.Click
        eintrag_hinzufuegen()
    End Sub

    Private Sub b_bearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_bearbeiten.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        eintrag_oeffnen(DataGridView1.SelectedRows(0).Tag, False)
    End Sub

    Private Sub b_Loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Loeschen.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim zeile As DataGridViewRow = DataGridView1.SelectedRows(0)
        Dim eintrag As displayeintrag = zeile.Tag
        eintrag.Remove(zeile)
    End Sub

    Private Sub b_AlleLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_AlleLoeschen.Click
        If MessageBox.Show("Alle Displayeinträge löschen?", set_string(1015, "Warnung"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        For Each eintrag As displayeintrag In eintraege
            eintrag.leeren(255)
        Next
        eintraege.Clear()
        DataGridView1.Rows.Clear()
        index_schreiben()
    End Sub

    ''' <summary>
    ''' With cb_fbo1100 the two serial numbers are shown as one phone number.
    ''' </summary>
    Private Sub spalten_anpassen()
        col_sn1.Visible = Not cb_fbo1100.Checked
        col_sn2.Visible = Not cb_fbo1100.Checked
        col_telnr.Visible = cb_fbo1100.Checked
    End Sub

    Private Sub cb_fbo1100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_fbo1100.CheckedChanged
        spalten_anpassen()
    End Sub

    Private Sub cbox_as_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as.SelectedIndexChanged
        myowner.o_stoarage.set_bits(0, 0, 6, Dec2Bin(cbox_as.SelectedIndex), 7)
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    ''' <summary>
    ''' One display entry in its 32-byte record: bytes 0 to 23 the name (Windows-1252, padded with
    ''' blanks), then three 20-bit numbers: SN1 from bit 3 of byte 24, SN2 from bit 7 of byte 27,
    ''' the apartment number from bit 3 of byte 29.
    ''' </summary>
    Public Class displayeintrag
        Public mywindow As dialog_ami11603
        Public platz As Byte
        Private Shared ReadOnly zeichensatz As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)

        Public Sub New(ByVal l_mywindow As dialog_ami11603, ByVal l_platz As Byte)
            mywindow = l_mywindow
            platz = l_platz
        End Sub

        Private ReadOnly Property speicher As eeprom
            Get
                Return mywindow.myowner.o_stoarage
            End Get
        End Property
        Private ReadOnly Property seite As Short
            Get
                Return 2 + platz \ 8
            End Get
        End Property
        Private ReadOnly Property adresse As Short
            Get
                Return (platz Mod 8) * 32
            End Get
        End Property

        ''' <summary>
        ''' The name ends at the first 0 or 255 byte; trailing blanks are dropped. Setting it re-sorts
        ''' the index.
        ''' </summary>
        Public Property Name As String
            Get
                Dim bytes(23) As Byte
                For i As Integer = 0 To 23
                    bytes(i) = speicher.get_byte(seite, adresse + i)
                Next
                Dim text As String = zeichensatz.GetString(bytes)
                Dim ende As Integer = text.IndexOfAny(New Char() {ChrW(0), ChrW(255)})
                If ende >= 0 Then text = text.Substring(0, ende)
                Return text.TrimEnd()
            End Get
            Set(ByVal value As String)
                Dim bytes() As Byte = zeichensatz.GetBytes(value.PadRight(24).Substring(0, 24))
                For i As Integer = 0 To 23
                    speicher.set_byte(seite, adresse + i, bytes(i), True)
                Next
                mywindow.index_schreiben()
            End Set
        End Property

        Public Property SN1 As Integer
            Get
                Return Bin2Dec(speicher.get_bits(seite, adresse + 24, 3, 20))
            End Get
            Set(ByVal value As Integer)
                speicher.set_bits(seite, adresse + 24, 3, Dec2Bin(value), 20)
            End Set
        End Property

        Public Property SN2 As Integer
            Get
                Return Bin2Dec(speicher.get_bits(seite, adresse + 27, 7, 20))
            End Get
            Set(ByVal value As Integer)
                speicher.set_bits(seite, adresse + 27, 7, Dec2Bin(value), 20)
            End Set
        End Property

        Public Property Appartmentnr As Integer
            Get
                Return Bin2Dec(speicher.get_bits(seite, adresse + 29, 3, 20))
            End Get
            Set(ByVal value As Integer)
                speicher.set_bits(seite, adresse + 29, 3, Dec2Bin(value), 20)
            End Set
        End Property

        ''' <summary>
        ''' SN1 and SN2 as five hex digits each, leading F dropped: the reverse of the phone number
        ''' field of dialog_eintrag.
        ''' </summary>
        Public ReadOnly Property TelNr As String
            Get
                Return (Modul_OBDAVIO.Right("00000" & Hex(SN1), 5) & Modul_OBDAVIO.Right("00000" & Hex(SN2), 5)).TrimStart("F"c)
            End Get
        End Property

        ''' <summary>
        ''' Without a value: blank name and zero numbers. With 255: the unused record.
        ''' </summary>
        Public Sub leeren(Optional ByVal wert As Integer = -1)
            For i As Integer = 0 To 31
                If wert = -1 Then
                    speicher.set_byte(seite, adresse + i, If(i < 24, 32, 0), True)
                Else
                    speicher.set_byte(seite, adresse + i, wert, True)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Clears the record, drops the entry and its grid row and rewrites the index.
        ''' </summary>
        Public Sub Remove(ByVal zeile As DataGridViewRow)
            leeren(255)
            mywindow.eintraege.Remove(Me)
            mywindow.DataGridView1.Rows.Remove(zeile)
            mywindow.index_schreiben()
        End Sub
    End Class

End Class
