''' <summary>
''' Draws a fixed panel layout and places 32 clickable bell-key controls on it, in four rows of
''' eight. Each key reads its settings from the owner's storage at a start byte taken from a lookup
''' grid. The Load handler fills that grid with dialog_init and then calls draw_pdt, which creates
''' the keys; later repaints and scrolls redraw the background without adding keys again. Clicking a
''' key opens an editor for that key's start byte. A toggle button sends programming-mode strings
''' over the serial bus, and leaving or closing the form turns the mode off.
''' </summary>
Public Class dialog_tcke
    ''' <summary>
    ''' One bell key drawn on Panel1, sized and placed in the dialog's grid units.
    ''' </summary>
    Private Class klingeltaste_tcke
        Inherits klingeltaste_pet
        Protected mywindow As dialog_tcke
        Public Sub New(ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_i_byte As Int16, ByVal l_myname As String, ByVal l_mywindow As dialog_tcke)
            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            ' Uses the dialog's Scale, pen, panel and storage, so every key shares the dialog's
            ' drawing state.
            ScaleFactor = l_mywindow.Scale
            mypen = l_mywindow.mypen
            mypanel = l_mywindow.Panel1
            mywindow = l_mywindow
            myeeprom = l_mywindow.myowner.o_stoarage
            ' The label collection is created on the owner the first time it is needed, so all
            ' keys of one owner read the same collection.
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen
            i_byte = l_i_byte
            ' Grid units times Scale give pixels. For example, x = 24 at Scale 7.5 gives Left 181,
            ' and a key is 4 × 3 units, which is 30 pixels wide.
            Me.Left = mywindow.Scale * l_x + 1
            Me.Top = mywindow.Scale * l_y
            Me.Width = mywindow.Scale * 4
            Me.Height = mywindow.Scale * 3
            i_byte = l_i_byte
            Canvas = Me.CreateGraphics
            Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.Scale * 14, mywindow.Scale * 14)
            Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.Scale * 14, mywindow.Scale * 14, -45, 200)
            mypanel.Controls.Add(Me)

            AddHandler Me.MouseClick, AddressOf myClick
            AddHandler Me.Paint, AddressOf drawme

            ' Two menu entries are added. The second stays hidden, so only the first is offered.
            c_menu.Items.Add(set_string(790, "1. Seriennummer programmieren"))
            c_menu.Items.Add(set_string(677, "2. Seriennummer programmieren"))
            c_menu.Items(1).Visible = False

            Me.ContextMenuStrip = c_menu
            AddHandler Me.ContextMenuStrip.Items(0).Click, AddressOf prog_s1
            AddHandler Me.ContextMenuStrip.Items(1).Click, AddressOf prog_s2
            myname = l_myname
            addtooltip()
        End Sub
        ''' <summary>
        ''' Opens the key editor only while form_main.tastendialog is False and sets the flag right
        ''' away, so a second click cannot open another editor. The key is drawn in yellow to show
        ''' which one is being edited.
        ''' </summary>
        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not form_main.tastendialog Then
                form_main.tastendialog = True
                mypen.Color = Color.Yellow
                Canvas.FillEllipse(Brushes.Yellow, 0, 0, mywindow.Scale, mywindow.Scale)
                Canvas.FillEllipse(Brushes.Yellow, mywindow.Scale * 2, mywindow.Scale * 2, mywindow.Scale, mywindow.Scale)
                Canvas.DrawLine(mypen, mywindow.Scale, mywindow.Scale, mywindow.Scale * 2, mywindow.Scale * 2)
                Canvas.DrawLine(mypen, mywindow.Scale * 2, mywindow.Scale, mywindow.Scale * 2, mywindow.Scale * 2)
                ' The editor gets this key, the owner's storage and this key's start byte, and the
                ' dialog owns it.
                Dim f1 As New dialog_pak_klingel(Me, True)
                f1.Text = myname
                f1.speicher = mywindow.myowner.o_stoarage
                f1.startbyte = i_byte

                f1.Show(mywindow)


            End If
        End Sub
        ''' <summary>
        ''' Redraws the key in white on dark gray, the same symbol that myClick draws in yellow.
        ''' </summary>
        Public Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            Canvas.Clear(Color.DarkGray)
            mypen.Color = Color.White
            Canvas.FillEllipse(Brushes.White, 0, 0, mywindow.Scale, mywindow.Scale)
            Canvas.FillEllipse(Brushes.White, mywindow.Scale * 2, mywindow.Scale * 2, mywindow.Scale, mywindow.Scale)
            Canvas.DrawLine(mypen, mywindow.Scale, mywindow.Scale, mywindow.Scale * 2, mywindow.Scale * 2)
            Canvas.DrawLine(mypen, mywindow.Scale * 2, mywindow.Scale, mywindow.Scale * 2, mywindow.Scale * 2)
        End Sub
        ''' <summary>
        ''' The tooltip depends on the 4-bit field read at the key's start byte. "0001" shows the
        ''' light text. "0010" shows the control-function text with the next byte's 8 bits as a
        ''' decimal value. Any other value shows the door-call text with the 20-bit value read at
        ''' the start byte.
        ''' </summary>
        Public Overrides Sub addtooltip()
            Dim s_1 As String
            s_1 = myeeprom.get_bits(0, CStr(i_byte), 7, 4)
            If s_1 = "0001" Then
                toolTip1.SetToolTip(Me, set_string(196, "Licht"))
            Else
                If s_1 = "0010" Then
                    toolTip1.SetToolTip(Me, set_string(383, "Steuerfunktion: ") & CStr(Modul_OBDAVIO.Bin2Dec(myeeprom.get_bits(0, CStr(i_byte + 1), 7, 8))))
                Else
                    toolTip1.SetToolTip(Me, set_string(384, "Türruf SN: ") & CStr(Modul_OBDAVIO.Bin2Dec(myeeprom.get_bits(0, CStr(i_byte), 3, 20))))
                End If
            End If
            ' If a label is stored under this key's name, it is added to the tooltip on a new line
            ' after a carriage return.
            If (myklingeltastenbezeichnungen.Contains(myname)) Then
                toolTip1.SetToolTip(Me, toolTip1.GetToolTip(Me) & Chr(13) & set_string(761, "Bezeichnung: ") & myklingeltastenbezeichnungen.Item(myname))
            End If
            toolTip1.Active = True
            setContextMenu()
        End Sub

    End Class
    ''' <summary>
    ''' Tracks whether programming mode was switched on through b_progmod.
    ''' </summary>
    Dim progmod As Boolean = False
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        ' The tree is updated when the field loses focus, not on each keystroke.
        form_main.UpdateTree(False)
    End Sub
    Private Sub dialog_tcke_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        b_progmod.Text = set_string(713, "Programmiermodus an")
        HintLabel.Text = set_string(180, "Zur Programmierung Klicken Sie auf die zu programmierende Taste!!. Zur Übernahme mit der rechten Maustaste anklicken.")
        Label1.Text = set_string(718, "Bezeichnung: ")
        Label2.Text = set_string(717, "Bemerkung: ")
        ' Keeps the storage Status as it was before dialog_init and sets resistent only for the
        ' time of that call.
        Dim old As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        dialog_init()
        myowner.o_stoarage.Status = old
        myowner.o_stoarage.resistent = False
        tb_bemerkung.Text = myowner.bemerkung
        tb_bezeichnung.Text = myowner.bezeichung
        draw_pdt()

    End Sub
    Private Sub dialog_tcke_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.is_visible = False
    End Sub
    ''' <summary>
    ''' Runs on every panel paint and on scroll, so it must stay repeatable. The Count &lt; 32 guard
    ''' lets only the first run create key controls, and later runs only redraw the background.
    ''' </summary>
    Private Sub draw_pdt()

        Dim g As Graphics

        Dim i, j As Int16

        Dim x, y As Int16


        Panel1.Height = Scale * 53
        Panel1.Width = Scale * 68
        g = Panel1.CreateGraphics
        g.Clear(Color.White)
        g.FillRectangle(Brushes.DarkGray, 0, 0, Scale * 68, Scale * 53)
        g.FillRectangle(Brushes.LightGray, Scale * 1, Scale * 45, Scale * 60, Scale * 7)
        ' Draws twelve numbered slots along the bottom. The first eight also get a vertical line
        ' up to the key columns, whose x positions are 24 + i × 5, the same formula the keys use.
        For i = 0 To 11
            mypen.Color = Color.Gray
            g.DrawEllipse(mypen, Scale * (2 + i * 5), Scale * 47, Scale * 3, Scale * 3)
            g.DrawPie(mypen, Scale * (2 + i * 5), Scale * 47, Scale * 3, Scale * 3, -30, 180)

            mypen.Color = Color.White
            g.DrawRectangle(mypen, Scale * (1 + i * 5), Scale * 40, Scale * 5, Scale * 4)


            g.DrawString(CStr(i + 1), Font, Brushes.White, Scale * (2 + i * 5), Scale * 41)

            If (i < 8) Then
                g.DrawLine(mypen, Scale * (24 + i * 5), Scale * 19, Scale * (24 + i * 5), Scale * 39)
            End If

        Next


        For i = 0 To 3
            For j = 0 To 7
                If klingeltasten.Count < 32 Then
                    x = 24 + j * 5
                    y = 21 + i * 4
                    ' Key column j lines up with grid column j + 5, so names run from "<1;5>" to
                    ' "<4;12>", and each name uses the same indices as the speicherklingel entry
                    ' that gives the key its start byte.
                    Dim bez As Int16 = speicherklingel(i + 1, j + 5)
                    Dim klingel As dialog_tcke.klingeltaste_tcke = New dialog_tcke.klingeltaste_tcke(x, y, bez, set_string(403, "Taste <") & CStr(i + 1) & ";" & CStr(j + 5) & ">", Me)
                    klingeltasten.Add(klingel)
                End If
            Next

            ' Connects bottom slot i to key row i with a short vertical stub, a diagonal line to x
            ' = 19 and a horizontal line across the row at y = 24 + i × 4.
            g.DrawLine(mypen, Scale * (4 + i * 5), Scale * 36, Scale * (4 + i * 5), Scale * 39)
            g.DrawLine(mypen, Scale * 19, Scale * (i * 4 + 24), Scale * 64, Scale * (i * 4 + 24))
            g.DrawLine(mypen, Scale * (4 + i * 5), Scale * 36, Scale * 19, Scale * (24 + i * 4))

        Next
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Start byte for each key by row and column. Within a row, each column adds 3. Each row starts
    ''' 24 below the row above, so row 1 begins at 72 and row 4 begins at 0.
    ''' </summary>
    Private Sub dialog_init()

        speicherklingel(1, 5) = 72
        speicherklingel(1, 6) = 75
        speicherklingel(1, 7) = 78
        speicherklingel(1, 8) = 81
        speicherklingel(1, 9) = 84
        speicherklingel(1, 10) = 87
        speicherklingel(1, 11) = 90
        speicherklingel(1, 12) = 93


        speicherklingel(2, 5) = 48
        speicherklingel(2, 6) = 51
        speicherklingel(2, 7) = 54
        speicherklingel(2, 8) = 57
        speicherklingel(2, 9) = 60
        speicherklingel(2, 10) = 63
        speicherklingel(2, 11) = 66
        speicherklingel(2, 12) = 69

        speicherklingel(3, 5) = 24
        speicherklingel(3, 6) = 27
        speicherklingel(3, 7) = 30
        speicherklingel(3, 8) = 33
        speicherklingel(3, 9) = 36
        speicherklingel(3, 10) = 39
        speicherklingel(3, 11) = 42
        speicherklingel(3, 12) = 45

        speicherklingel(4, 5) = 0
        speicherklingel(4, 6) = 3
        speicherklingel(4, 7) = 6
        speicherklingel(4, 8) = 9
        speicherklingel(4, 9) = 12
        speicherklingel(4, 10) = 15
        speicherklingel(4, 11) = 18
        speicherklingel(4, 12) = 21

    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_pdt()

    End Sub

    ''' <summary>
    ''' Pixels per layout unit. It shadows the form's own Scale member, and all drawing and key
    ''' placement multiply by it.
    ''' </summary>
    Public Shadows Scale As Single = 7.5

    Public mypen As Pen = New Pen(Brushes.Gray, 1)
    ''' <summary>
    ''' Indexed as (row 1–4, column 5–12). Only those cells are filled.
    ''' </summary>
    Dim speicherklingel(4, 12) As Int16
    ''' <summary>
    ''' Holds the created key controls. Its count is what stops draw_pdt from adding keys a second
    ''' time.
    ''' </summary>
    Dim klingeltasten As Collection = New Collection
    Dim h_tasten As Integer = 118


    Public myowner As tcke

    Private Sub dialog_tcke_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles MyBase.Scroll
        draw_pdt()

    End Sub

    ''' <summary>
    ''' Works only while the serial bus is open. When the bus is closed, a message is shown and
    ''' progmod stays unchanged. Otherwise the state flips, the button text changes, and one of two
    ''' command strings is sent.
    ''' </summary>
    Private Sub b_progmod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_progmod.Click

        If form_main.SP_Bus.IsOpen = False Then
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!"))
            Exit Sub
        End If
        If (progmod) Then
            progmod = False
            b_progmod.Text = set_string(713, "Programmiermodus an")
            SerialPort_senden(" 5040")
        Else
            progmod = True
            b_progmod.Text = set_string(804, "Programmiermodus aus")
            SerialPort_senden(" 5041")
        End If
    End Sub

    Private Sub dialog_tcke_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave, MyBase.FormClosing
        ' Leaving or closing the form while programming mode is on switches it off through the same toggle.
        If (form_main.SP_Bus.IsOpen And progmod) Then
            b_progmod_Click(sender, e)
        End If

    End Sub

End Class
