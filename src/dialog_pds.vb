''' <summary>
''' Window of a PDS outdoor station (and VirtualPdsDevice): device parameters in bytes 0 to 4 and
''' one bell button per chosen key on Panel1. The memory layout is the PES one (same default file).
''' </summary>
Public Class dialog_pds
    Inherits dialog_pes_basis
    Public myowner As PdsDevice

    Public Sub New()
        MyBase.New()
        Me.Name = "dialog_pds"
        Me.Text = "dialog_pds"
    End Sub

    Protected Overrides ReadOnly Property geraet() As obdavio_device
        Get
            Return myowner
        End Get
    End Property

    ''' <summary>
    ''' The PES button (klingeltaste) drawn for this window; its constructor sets what the PES
    ''' constructor would take from a dialog_pes.
    ''' </summary>
    Private Class klingeltaste_pds
        Inherits klingeltaste
        Dim mywindow As dialog_pds

        Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_pds)
            MyBase.New()
            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            mywindow = l_mywindow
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
            Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.f * 15, mywindow.f * 15)
            Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.f * 15, mywindow.f * 15, -45, 200)
            Canvas.Dispose()
            mywindow.Panel1.Controls.Add(Me)
        End Sub

        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                Canvas = Me.CreateGraphics
                Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.f * 15, mywindow.f * 15)
                Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.f * 15, mywindow.f * 15, -45, 200)
                Canvas.Dispose()
                Dim form As New dialog_pes_klingel(Me)
                form.Text = myname
                form.speicher = mywindow.myowner.o_stoarage
                form.startbyte = i_byte
                form.StartPosition = FormStartPosition.CenterScreen
                form.Show(mywindow)
            End If
        End Sub

        Private Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            e.Graphics.Clear(Color.White)
            e.Graphics.DrawEllipse(mywindow.mypen, 0, 0, mywindow.f * 15, mywindow.f * 15)
            e.Graphics.FillPie(Brushes.LightGray, 0, 0, mywindow.f * 15, mywindow.f * 15, -45, 200)
        End Sub
    End Class

    Protected Overrides Sub laden()
        If TypeOf myowner Is VirtualPdsDevice Then
            videomodul = 36
        End If

        ' tasten is the index of the key count (0 = 1 key); outside the list no key is drawn.
        If myowner.tasten >= 0 And myowner.tasten < cbox_pes.Items.Count Then
            cbox_pes.SelectedIndex = myowner.tasten
        End If
    End Sub

    Protected Overrides Sub tasten_anlegen()
        Dim anzahl As Short = cbox_pes.SelectedIndex + 1
        ' Keys sit 38 units apart below the speaker field, as on the PDT extension.
        For i As Short = 1 To anzahl
            Dim taste As New klingeltaste_pds(5, 5 + 78 + videomodul + 12 + (i - 1) * 38, speicherklingel(i), Me)
            taste.myname = set_string(387, "Klingeltaste Nr. ") & i
            klingeltasten.Add(taste)
        Next
        h_tasten = anzahl * 38 + 4
        myowner.tasten = cbox_pes.SelectedIndex
        ' Same coding that PdsDevice.show_me reads back from firmware 2624: byte 124 = key count for
        ' 1 to 3 keys, (keys + 2) * 2 for more, as dialog_pes writes it.
        myowner.o_stoarage.set_byte(0, 124, If(anzahl <= 3, anzahl, (anzahl + 2) * 2), True)
    End Sub

    Protected Overrides Sub trennlinien_zeichnen(ByVal g As Graphics, ByVal i As Short)
        g.DrawLine(mypen, f * 25, f * i, f * 107, f * i)
    End Sub

    Protected Overrides Function hinweis_zeigen() As Boolean
        Return klingeltasten.Count > 0
    End Function

    Protected Overrides Function panelbreite() As Integer
        Return f * (2 + 130 + 1)
    End Function
End Class
