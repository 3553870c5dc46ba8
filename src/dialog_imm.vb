''' <summary>
''' Dialog eines IMM (Grundmodul auf Seite 0, Einschubmodule auf den Seiten 1 bis 5). Die Ziffern von
''' o_stoarage.sides nennen die belegten Steckplätze: 1 bis 3 Tastenmodul mit 10 Tasten, 4 Modul 0030,
''' 5 Modul 0050 mit drei Tasten. Ruftöne, parallele Seriennummer, Bezeichnung und Bemerkung wie
''' dialog_ish3030, ohne Funksensor. myowner muss vor dem Laden gesetzt sein.
''' </summary>
Public Class dialog_imm
    Inherits dialog_ish3030
    ' Zoomfaktor
    Protected f As Single = 1.5
    ' Tasten je Steckplatz: immtasten(0) für Seite 1 bis immtasten(4) für Seite 5
    Protected immtasten() As Collection = {New Collection, New Collection, New Collection, New Collection, New Collection}
    ' Lage der gezeichneten Einschubmodule: Steckplatz und linke Kante
    Private modulplaetze As New List(Of Short)
    Private modul_x As New List(Of Single)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' dialog_ish3030 hat seine Maße beim Anlegen schon auf die Schrift umgerechnet; die hier
        ' gesetzten (für Schrift 6 x 13) brauchen denselben Faktor.
        Dim faktor As New SizeF(CurrentAutoScaleDimensions.Width / 6.0!, CurrentAutoScaleDimensions.Height / 13.0!)
        Panel1.Scale(faktor)
        l_tasten_anklicken.Scale(faktor)
        ClientSize = New Size(ClientSize.Width * faktor.Width, ClientSize.Height * faktor.Height)
    End Sub

    Protected Overrides Sub init_rufton(ByVal cb As rufton_cb)
        cb.init()
    End Sub

    Protected Overrides Sub station_laden()
        l_tasten_anklicken.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        draw_imm()
    End Sub

    ''' <summary>
    ''' Legt die Tasten der belegten Steckplätze an (nur einmal je Seite) und passt das Panel an.
    ''' Ein Steckplatz, dessen Seite nicht geladen ist, wird nicht gezeichnet.
    ''' </summary>
    Protected Overridable Sub draw_imm()
        modulplaetze.Clear()
        modul_x.Clear()
        Dim x As Single = f * 70
        If myowner.o_stoarage.sides > 0 Then
            For Each c As Char In CStr(myowner.o_stoarage.sides)
                Dim side As Short = CShort(Val(c))
                If side < 1 Or side > 5 Then Continue For
                If myowner.o_stoarage.c_eepromvalues(side).Count = 0 Then Continue For
                modulplaetze.Add(side)
                modul_x.Add(x)
                Select Case side
                    Case 1, 2, 3
                        draw_modul_0010(x, f * 10, f, side)
                    Case 5
                        draw_modul_0050(x, f * 10, f)
                End Select
                x += f * 60
            Next
        End If
        l_tasten_anklicken.Visible = modulplaetze.Contains(1) Or modulplaetze.Contains(2) Or modulplaetze.Contains(3) Or modulplaetze.Contains(5)
        Panel1.Width = x
        Panel1.Height = f * 160
    End Sub

    ' Tastenmodul: 10 Tasten, je 8 Bytes ab Byte 32
    Private Sub draw_modul_0010(x As Single, y As Single, f As Single, side As Int16)
        If immtasten(side - 1).Count = 0 Then
            For k As Int16 = 0 To 9
                immtasten(side - 1).Add(New immtaste(set_string(334 + k, "Taste " & (k + 1)), x + f * 10, y + f * (12 + k * 12), f, 32 + k * 8, Me, side))
            Next
        End If
    End Sub

    ' Modul 0050: drei Tasten (farbe 1 bis 3) auf Seite 5
    Private Sub draw_modul_0050(x As Single, y As Single, f As Single)
        If immtasten(4).Count = 0 Then
            For farbe As Short = 1 To 3
                immtasten(4).Add(New imm0050taste(farbe, x + f * 15, y + f * (20 + (farbe - 1) * 30), f, Me))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Zeichnet Grundmodul und Einschubmodule; die Tasten zeichnen sich selbst.
    ''' </summary>
    Protected Overridable Sub dialog_imm_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
        Dim g As Graphics = e.Graphics
        Dim y As Single = f * 10
        ' Grundmodul
        g.FillRectangle(Brushes.White, f * 5, y, f * 55, f * 140)
        g.DrawRectangle(mypen, f * 5, y, f * 55, f * 140)
        g.DrawString(myowner.s_name.Split(":")(0), Me.Font, Brushes.Gray, f * 8, y + f * 3)
        Lautsprechersymbol(g, 28, 60, f, mypen)
        ' Einschubmodule
        For i As Integer = 0 To modulplaetze.Count - 1
            Dim x As Single = modul_x(i)
            g.FillRectangle(Brushes.White, x, y, f * 55, f * 140)
            g.DrawRectangle(mypen, x, y, f * 55, f * 140)
            g.DrawString(set_string(1441, "Modul") & " " & modulplaetze(i), Me.Font, Brushes.Gray, x + f * 3, y + f * 3)
        Next
    End Sub

    ' dialog_imm_Paint ersetzt die gezeichnete Innenstation.
    Protected Overrides Sub dialog_ish3030_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    ''' <summary>
    ''' Taste eines Tastenmoduls. Die 8 Bytes ab i_byte auf Seite side halten Funktion (oberes
    ''' Nibble), Seriennummer (20 Bit ab Bit 3), Optionen (Byte + 3) und Adresse/Steuerfunktionen
    ''' (Byte + 4, + 5); bearbeitet wird sie mit dialog_imm_taste.
    ''' </summary>
    Public Class immtaste
        Inherits Control
        Public X, Y As Short
        Public i_byte As Short
        Public side As Short
        Public myname As String = ""
        Public isclicked As Boolean = False
        Protected mywindow As dialog_imm
        ' Das Control, an dem der Tooltip hängt
        Protected tooltipowner As Control
        Private toolTip1 As New ToolTip()

        Public Sub New(ByVal s_name As String, ByVal l_x As Short, ByVal l_y As Short, ByVal l_f As Single, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_imm, ByVal l_side As Short)
            MyBase.New()
            X = l_x
            Y = l_y
            i_byte = l_i_byte
            side = l_side
            mywindow = l_mywindow
            myname = s_name
            Top = Y
            Left = X
            Height = l_f * 9
            Width = l_f * 35
            Cursor = Cursors.Hand
            tooltipowner = Me
            addtooltip()
            mywindow.Panel1.Controls.Add(Me)
            AddHandler Paint, AddressOf drawme
            AddHandler Click, AddressOf myClick
        End Sub

        Protected Overridable Sub myClick(ByVal sender As Object, ByVal e As EventArgs)
            ' Es darf nur ein Tastendialog zugleich offen sein.
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                isclicked = True
                Refresh()
                Dim newD As New dialog_imm_taste(Me)
                newD.Text = myname
                newD.speicher = mywindow.myowner.o_stoarage
                newD.startbyte = i_byte
                newD.side = side
                newD.StartPosition = FormStartPosition.CenterScreen
                newD.Show(mywindow)
            End If
        End Sub

        ''' <summary>
        ''' Zeigt die gespeicherte Funktion; nach jeder Änderung erneut aufrufen.
        ''' </summary>
        Public Sub addtooltip()
            Dim sp As eeprom = mywindow.myowner.o_stoarage
            Dim sn As String = CStr(Bin2Dec(sp.get_bits(side, CStr(i_byte), 3, 20)))
            Dim text As String = ""
            Select Case sp.get_bits(side, CStr(i_byte), 7, 4)
                Case "0000"
                    text = set_string(156, "Bearbeitung Türruf/Sprechen zur Tür/Türöffner") & ", " & set_string(162, "AS Adresse:") & " " & Bin2Dec(sp.get_bits(side, CStr(i_byte + 4), 7, 8))
                Case "0001"
                    text = set_string(327, "Internruf SN: ") & sn
                Case "0011"
                    text = set_string(158, "Sensorfunktion") & ", " & set_string(14, "Seriennummer:") & " " & sn
                Case "0100"
                    text = set_string(326, "Rufumleitung SN: ") & sn
                Case "1010"
                    text = set_string(159, "Steuerfunktion senden") & ": " & Bin2Dec(sp.get_bits(side, CStr(i_byte + 4), 7, 8))
                    ' Bit 0 von Byte + 3: 1. und 2. Steuerfunktion im Wechsel
                    If sp.get_bit(side, CStr(i_byte + 3), 0) Then
                        text = text & " / " & Bin2Dec(sp.get_bits(side, CStr(i_byte + 5), 7, 8))
                    End If
                Case "1111"
                    text = set_string(160, "Taste nicht belegt")
            End Select
            toolTip1.SetToolTip(tooltipowner, myname & ": " & text)
            toolTip1.Active = True
        End Sub

        Public Overridable Sub drawme(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim mybrush As Brush
            If isclicked Then
                mybrush = Brushes.DarkGray
            Else
                mybrush = Brushes.LightGray
            End If
            e.Graphics.FillRectangle(mybrush, 0, 0, Width - 1, Height - 1)
            e.Graphics.DrawRectangle(Pens.Black, 0, 0, Width - 1, Height - 1)
        End Sub
    End Class

    ''' <summary>
    ''' Taste des Moduls 0050 (Seite 5). farbe 1 bis 3 wählt die Taste und damit Byte 16, 20 oder 24;
    ''' bearbeitet wird sie mit dialog_imm0050_taste.
    ''' </summary>
    Public Class imm0050taste
        Inherits Control
        Public farbe As Short
        Public isclicked As Boolean = False
        Protected mywindow As dialog_imm
        Private toolTip1 As New ToolTip()

        Public Sub New(ByVal l_farbe As Short, ByVal l_x As Short, ByVal l_y As Short, ByVal l_f As Single, ByVal l_mywindow As dialog_imm)
            MyBase.New()
            farbe = l_farbe
            mywindow = l_mywindow
            Top = l_y
            Left = l_x
            Height = l_f * 20
            Width = l_f * 25
            Cursor = Cursors.Hand
            addtooltip()
            mywindow.Panel1.Controls.Add(Me)
            AddHandler Paint, AddressOf drawme
            AddHandler Click, AddressOf myClick
        End Sub

        Private Sub myClick(ByVal sender As Object, ByVal e As EventArgs)
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                isclicked = True
                Refresh()
                Dim newD As New dialog_imm0050_taste(Me)
                newD.myowner = mywindow
                newD.Text = set_string(1441, "Modul") & " 5, " & set_string(1271, "Taste") & " " & farbe
                newD.StartPosition = FormStartPosition.CenterScreen
                newD.Show(mywindow)
            End If
        End Sub

        ''' <summary>
        ''' Texte wie in der Auswahl von dialog_imm0050_taste: "11" = 1. Eintrag, "10" = 2., "01" = 3.
        ''' </summary>
        Public Sub addtooltip()
            Dim mybyte As Short = 12 + farbe * 4
            Dim sp As eeprom = mywindow.myowner.o_stoarage
            Dim code As String = sp.get_bits(5, CStr(mybyte), 1, 2)
            Dim sn As String = " SN: " & Bin2Dec(sp.get_bits(5, CStr(mybyte + 1), 3, 20))
            Dim text As String = ""
            Select Case farbe
                Case 1
                    Select Case code
                        Case "11" : text = set_string(398, "Steuerfunktion 10")
                        Case "10" : text = set_string(407, "Internruf 3") & sn
                        Case "01" : text = set_string(1006, "akustische Raumüberwachung aktiv") & sn
                    End Select
                Case 2
                    Select Case code
                        Case "11" : text = set_string(1007, "Steuerfunktion 1 und 2")
                        Case "10" : text = set_string(409, "Internruf 2") & sn
                        Case "01" : text = set_string(880, "Lichtschalten")
                    End Select
                Case 3
                    Select Case code
                        Case "11" : text = set_string(134, "Steuerfunktion 8")
                        Case "10" : text = set_string(329, "Internruf 1") & sn
                        Case "01" : text = set_string(136, "Rufumleitung") & sn
                    End Select
            End Select
            toolTip1.SetToolTip(Me, text)
            toolTip1.Active = True
        End Sub

        Public Sub drawme(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim mybrush As Brush
            If isclicked Then
                mybrush = Brushes.DarkGray
            Else
                mybrush = Brushes.LightGray
            End If
            e.Graphics.FillEllipse(mybrush, 0, 0, Width - 1, Height - 1)
            e.Graphics.DrawEllipse(Pens.Black, 0, 0, Width - 1, Height - 1)
            e.Graphics.DrawString(CStr(farbe), mywindow.Font, Brushes.Black, Width / 2 - 4, Height / 2 - 7)
        End Sub
    End Class
End Class
