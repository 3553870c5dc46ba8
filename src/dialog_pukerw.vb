' Editor window for a pukerw extension that draws a unit outline on Panel1 and places one
' clickable key per button, four to ten as picked in cbox_pukerw. The count goes to
' myowner.tasten, and each key takes a storage value from speicherklingel and shares the owner's
' storage. A button sends serial commands to toggle programming mode, and leaving or closing the
' form switches it off.
Imports System.Windows.Forms
Imports System.Drawing

Public Class dialog_pukerw
    Dim progmod As Boolean = False
    Public Shadows Scale As Single = 1.2 'Faktor um die Geräte zu vergrößern

    Public mypen As New System.Drawing.Pen(Brushes.Gray, 2)
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged

        myowner.bemerkung = tb_bemerkung.Text

    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
       
    End Sub

    Private Sub dialog_pukerw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        b_progmod.Text = set_string(713, "Programmiermodus an")

        ' Assigning Items(0) to Items(6) needs the combo box to already hold seven entries; index
        ' n stands for n+4 keys.
        cbox_pukerw.Items(0) = set_string(184, "4 Tasten")
        cbox_pukerw.Items(1) = set_string(185, "5 Tasten")
        cbox_pukerw.Items(2) = set_string(186, "6 Tasten")
        cbox_pukerw.Items(3) = set_string(187, "7 Tasten")
        cbox_pukerw.Items(4) = set_string(188, "8 Tasten")
        cbox_pukerw.Items(5) = set_string(216, "9 Tasten")
        cbox_pukerw.Items(6) = set_string(205, "10 Tasten")

        l_pes.Text = set_string(180, "Zur Programmierung Klicken Sie auf die zu programmierende Taste!!. Zur Übernahme mit der rechten Maustaste anklicken.")

        Label1.Text = set_string(718, "Bezeichnung: ")
        Label2.Text = set_string(717, "Bemerkung: ")
        Label5.Text = set_string(179, "Tastenanzahl wählen")

        ' Status is saved and resistent raised while dialog_init runs, then both are put back, so
        ' the earlier Status survives initialisation.
        Dim oldstate As Char = myowner.o_stoarage.Status
        myowner.o_stoarage.resistent = True
        dialog_init()
        myowner.o_stoarage.Status = oldstate
        myowner.o_stoarage.resistent = False


        tb_bemerkung.Text = myowner.bemerkung
        tb_bezeichnung.Text = myowner.bezeichung

        ' Setting SelectedIndex fires cbox_pukerw_SelectedIndexChanged, which builds the keys from
        ' speicherklingel, so dialog_init must have run before this line.
        cbox_pukerw.SelectedIndex = myowner.tasten

      
        draw_pdt()
    End Sub

    Private Sub dialog_pukerw_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    Private Sub draw_pdt()

        Dim offsetx As Short = 0
        Dim offsety As Short = 0
        Dim offset As Short = 0

        Panel1.Width = 300
        Panel1.Height = 450
        Dim g As Graphics = Panel1.CreateGraphics()

        g.Clear(Me.BackColor)

        offset = 0

        ' Each key beyond four adds 22 scaled units of height; with index 2 the offset is 2*22*1.2
        ' = 52.8, held as 53 in the Short, so the outline is 249.6+53 high.
        offset = cbox_pukerw.SelectedIndex * 22 * Scale

        g.FillRectangle(Brushes.White, 0.0F, 0.0F, Scale * 150, Scale * 208 + offset)
        g.DrawRectangle(mypen, offsetx, offsety, Scale * 150, Scale * 208 + offset)


        g.DrawRectangle(mypen, Scale * 30, Scale * 85, Scale * 70, Scale * 90 + offset)
        g.Dispose()


    End Sub

    Private Sub dialog_init()

        ' Storage values handed to keys 1 to 10 in order; index 0 stays unused because keys are
        ' counted from 1.
        speicherklingel(1) = 60
        speicherklingel(2) = 78
        speicherklingel(3) = 84
        speicherklingel(4) = 66
        speicherklingel(5) = 72
        speicherklingel(6) = 96
        speicherklingel(7) = 108
        speicherklingel(8) = 102
        speicherklingel(9) = 90
        speicherklingel(10) = 114
    End Sub

    Private speicherklingel(10) As Short

    Private Sub cbox_pukerw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_pukerw.SelectedIndexChanged
        Dim l As klingeltaste_pukerw
        Dim i As Short


        ' All existing keys are disposed and dropped before the new set is made, so changing the
        ' count leaves no stale keys on the panel.
        For Each l In klingeltasten
            l.Dispose()

        Next
        klingeltasten.Clear()

        ' Index 2 gives keys 1 to 6; key i sits at y = 91+(i-1)*22 in unscaled units, so key 3 is
        ' at 135, which the key scales to a Top of 162.
        For i = 1 To 4 + cbox_pukerw.SelectedIndex
            l = New klingeltaste_pukerw(106, 91 + (i - 1) * 22, speicherklingel(i), Me)
            l.myname = set_string(387, "Klingeltaste Nr. ") & i
            klingeltasten.Add(l)
        Next


        myowner.tasten = cbox_pukerw.SelectedIndex

        draw_pdt()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_pdt()
    End Sub

    Private klingeltasten As New Collection

    Public myowner As pukerw

    ''' <summary>
    ''' Round key on Panel1; its constructor sizes and places it by the window's Scale, links it to
    ''' the owner's storage and adds a two-item context menu wired to prog_s1 and prog_s2.
    ''' </summary>
    Private Class klingeltaste_pukerw
        Inherits klingeltaste_pet
        Protected mywindow As dialog_pukerw

        Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_pukerw)
            MyBase.New()
            Me.Cursor = Cursors.Hand
            Me.BackColor = Color.White
            ScaleFactor = l_mywindow.Scale
            mypen = l_mywindow.mypen
            mypanel = l_mywindow.Panel1
            mywindow = l_mywindow

            ' The name collection is created on the owner if missing and then shared, so every key
            ' reads and writes the same collection.
            If l_mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                l_mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            myklingeltastenbezeichnungen = l_mywindow.myowner.myklingeltastenbezeichnungen

            i_byte = l_i_byte

            Me.Left = ScaleFactor * l_x
            Me.Top = ScaleFactor * l_y

            Me.Width = ScaleFactor * 16
            Me.Height = ScaleFactor * 16


            myeeprom = l_mywindow.myowner.o_stoarage
            Canvas = Me.CreateGraphics()
            Canvas.FillEllipse(Brushes.DarkGray, 0.0F, 0.0F, ScaleFactor * 15, ScaleFactor * 15)

            Canvas.FillPie(Brushes.Gray, 0.0F, 0.0F, ScaleFactor * 15, ScaleFactor * 15, -45, 200)


            mypanel.Controls.Add(Me)
            AddHandler MouseClick, AddressOf myClick
            AddHandler Paint, AddressOf drawme

            'Kontextmenü zusammenstellen
            c_menu.Items.Add(set_string(790, "1. Seriennummer programmieren"))
            c_menu.Items.Add(set_string(677, "2. Seriennummer programmieren"))
            Me.ContextMenuStrip = c_menu

            AddHandler Me.ContextMenuStrip.Items(0).Click, AddressOf prog_s1
            AddHandler Me.ContextMenuStrip.Items(1).Click, AddressOf prog_s2

            MyBase.addtooltip()
        End Sub
    End Class

    ' Umschalten auf den Programmiermodus
    Dim h_tasten As Integer = 118

    Private Sub dialog_pukerw_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles MyBase.Scroll
        draw_pdt()
    End Sub

    Private Sub b_progmod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_progmod.Click


        ' Programming mode can only be toggled while the serial bus is open; each toggle flips
        ' progmod and the button caption and sends the matching command.
        If Not form_main.SP_Bus.IsOpen Then
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!"))
        Else

            If progmod Then
                progmod = False
                b_progmod.Text = set_string(713, "Programmiermodus an")

                SerialPort_senden(" 5040")

            Else
                progmod = True
                b_progmod.Text = set_string(804, "Programmiermodus aus")
                SerialPort_senden(" 5041")

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on Leave and on FormClosing; if programming mode is still on while the bus is open, it
    ''' reuses the button handler to switch it off and send the off command.
    ''' </summary>
    Private Sub dialog_pukerw_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosing
        ' Falls der Feldbus online ist den Programmiermodus verlassen

        If form_main.SP_Bus.IsOpen And progmod Then
            b_progmod_Click(sender, e)
        End If

    End Sub

End Class
