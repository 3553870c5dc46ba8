''' <summary>
''' Shows a form for one side of a bell-button matrix: a 4 by 8 grid of clickable buttons drawn over
''' a panel, with text boxes that write a name and a remark back to the owning tcke3. On Load the
''' form fills a table of start bytes, then draw_tcke3 paints the background and creates the 32
''' buttons, each carrying its start byte; clicking a button opens a dialog_pes_klingel on the
''' parent device's storage at that byte. tcke3 is the side object that opens this form, and
''' TcuDevice2 is the parent device that loads its storage, shows dialog_tcu3 and creates one tcke3
''' per side.
''' </summary>
Public Class dialog_tcke3
    Dim progmod As Boolean = False
    Public ScaleFactor As Single = 7.5
    Public mypen As New Pen(Brushes.Gray, 1)
    Dim speicherklingel(0 To 4, 0 To 12) As Int16
    Public klingeltasten As New Collection
    Public myowner As tcke3

    ''' <summary>
    ''' Runs on every keystroke, so the remark on the owner is always current; the name below is
    ''' copied only when focus leaves, followed by a tree refresh.
    ''' </summary>
    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub dialog_tcke3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.l_pes.Text = Module_MultiLanguage.set_string(223, "Klicken Sie auf den zu programmierenden Matrixpunkt!")
        Me.Label1.Text = Module_MultiLanguage.set_string(761, "Bezeichnung: ")
        Me.Label2.Text = Module_MultiLanguage.set_string(717, "Bemerkung: ")
        Me.Label9.Text = Module_MultiLanguage.set_string(943, "ermöglicht die Bestimmung: an welchen Klemmpunkten ist die Klingeltaste angeschlossen?")
        Me.Testmodus.Text = Module_MultiLanguage.set_string(857, "Tastenprüfmodus starten")
        ''gerätedores vom vaterdevice übernehmen
        Dim oldstatus As Char = myowner.myowner.o_stoarage.Status
        myowner.myowner.o_stoarage.resistent = True
        ' Must run before draw_tcke3, because the buttons read their start bytes from
        ' speicherklingel only when they are created; if the order were reversed, every button
        ' would get 0.
        dialog_init()
        myowner.myowner.o_stoarage.Status = oldstatus
        myowner.myowner.o_stoarage.resistent = False
        '' alles laden : 
        Me.tb_bemerkung.Text = myowner.bemerkung
        Me.tb_bezeichnung.Text = myowner.bezeichung
        draw_tcke3()
    End Sub

    ''' <summary>
    ''' Clears the owner's visibility flag so the owner knows this window is gone.
    ''' </summary>
    Private Sub dialog_tcke3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        myowner.is_visible = False
    End Sub

    ''' <summary>
    ''' Draws with CreateGraphics, so nothing it draws is kept; Paint and Scroll both call it again.
    ''' At ScaleFactor 7.5 the panel is 68 by 35 units, which is 510 by 262 pixels once it is
    ''' rounded to Integer.
    ''' </summary>
    Private Sub draw_tcke3()
        Dim i_x As Int16
        Dim i_y As Int16
        Dim myBrush As Brush
        Dim letter As Short = 0
        ''form1 zeichen  
        Panel1.Height = ScaleFactor * 35
        Panel1.Width = ScaleFactor * 68
        Dim g = Panel1.CreateGraphics()
        g.Clear(Color.White)
        g.FillRectangle(Brushes.DarkGray, 0, 0, ScaleFactor * 68, ScaleFactor * 35)

        g.FillRectangle(Brushes.LightGray, ScaleFactor * 1, ScaleFactor * 27, ScaleFactor * 40, ScaleFactor * 7)
        g.FillRectangle(Brushes.LightGray, ScaleFactor * 45, ScaleFactor * 27, ScaleFactor * 20, ScaleFactor * 7)

        i_x = 0
        ' Draws twelve labelled terminal boxes: i_x 0 to 7 get letters A to H at x = 2 + 5*i_x,
        ' and i_x 8 to 11 get 1 to 4 at x = 6 + 5*i_x, which leaves a 4-unit gap. For example, H
        ' sits at 37 and "1" sits at 46.
        While i_x <= 11
            myBrush = Brushes.White
            If i_x > 7 Then
                g.DrawString(CStr(i_x - 7), Me.Font, myBrush, ScaleFactor * (6 + i_x * 5), ScaleFactor * 23)
                mypen.Color = Color.Gray
                g.DrawEllipse(mypen, ScaleFactor * (6 + i_x * 5), ScaleFactor * 29, ScaleFactor * 3, ScaleFactor * 3)
                g.DrawPie(mypen, ScaleFactor * (6 + i_x * 5), ScaleFactor * 29, ScaleFactor * 3, ScaleFactor * 3, -30, 180)
                ' The pen stays white after this loop, so every grid and connector line drawn
                ' later is white.
                mypen.Color = Color.White
                g.DrawRectangle(mypen, ScaleFactor * (5 + i_x * 5), ScaleFactor * 22, ScaleFactor * 5, ScaleFactor * 4)
            Else
                g.DrawString(CStr(Chr(65 + i_x)), Me.Font, myBrush, ScaleFactor * (2 + i_x * 5), ScaleFactor * 23)
                mypen.Color = Color.Gray
                g.DrawEllipse(mypen, ScaleFactor * (2 + i_x * 5), ScaleFactor * 29, ScaleFactor * 3, ScaleFactor * 3)
                g.DrawPie(mypen, ScaleFactor * (2 + i_x * 5), ScaleFactor * 29, ScaleFactor * 3, ScaleFactor * 3, -30, 180)
                mypen.Color = Color.White
                g.DrawRectangle(mypen, ScaleFactor * (1 + i_x * 5), ScaleFactor * 22, ScaleFactor * 5, ScaleFactor * 4)
            End If
            i_x += 1
        End While
        i_x = 0
        Dim klt As klingeltaste_tcke3
        While i_x <= 3
            g.DrawLine(mypen, ScaleFactor * (48 + i_x * 5), ScaleFactor * 18, ScaleFactor * (48 + i_x * 5), ScaleFactor * 21)
            ' The row lines lie at y = 6, 10, 14 and 18. The stub and the diagonal join each
            ' terminal 1 to 4, at x = 48 + 5*i_x, to the right end of one of these rows.
            g.DrawLine(mypen, ScaleFactor * 1, ScaleFactor * (i_x * 4 + 6), ScaleFactor * 48, ScaleFactor * (i_x * 4 + 6))
            g.DrawLine(mypen, ScaleFactor * (48 + i_x * 5), ScaleFactor * 18, ScaleFactor * 48, ScaleFactor * (18 - i_x * 4))
            i_y = 0
            While i_y <= 7
                ' The guard means buttons are created only on the first draw; later repaints skip
                ' creation. It also avoids adding a second button under the same key, which would
                ' make Collection.Add throw.
                If klingeltasten.Count < 32 Then
                    ' Row i_x and column i_y give position x = 4 + 5*i_y and y = 15 - 4*i_x, so
                    ' row 0 is at the bottom. The start byte comes from speicherklingel(i_x+1,
                    ' i_y+5). For example, i_x 1 and i_y 2 get y 11 and byte 54, labelled "Taste
                    ' <2;C>".
                    klt = New klingeltaste_tcke3(4 + i_y * 5, 15 - i_x * 4, i_x, i_y, speicherklingel(i_x + 1, i_y + 5), Module_MultiLanguage.set_string(403, "Taste <") & CStr(i_x + 1) & ";" & Chr(65 + i_y) & ">", Me)
                    ' The key is the two indices joined as text, for example "12", which is unique
                    ' for this 4 by 8 grid.
                    klingeltasten.Add(klt, i_x & i_y)
                End If
                i_y += 1
            End While
            i_x += 1
        End While
        For i_x = 0 To 7
            g.DrawLine(mypen, ScaleFactor * (4 + i_x * 5), ScaleFactor * 1, ScaleFactor * (4 + i_x * 5), ScaleFactor * 21)
        Next
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Only rows 1 to 4 and columns 5 to 12 are filled, and they follow 6*(row-1) + 24*(col-5). For
    ''' example, (3, 7) gives 12 + 48 = 60. Row 0 and columns 0 to 4 stay at 0 and are never read.
    ''' </summary>
    Private Sub dialog_init()
        '5+x
        speicherklingel(1, 5) = 0
        speicherklingel(1, 6) = 24
        speicherklingel(1, 7) = 48
        speicherklingel(1, 8) = 72
        speicherklingel(1, 9) = 96
        speicherklingel(1, 10) = 120
        speicherklingel(1, 11) = 144
        speicherklingel(1, 12) = 168
        speicherklingel(2, 5) = 6
        speicherklingel(2, 6) = 30
        speicherklingel(2, 7) = 54
        speicherklingel(2, 8) = 78
        speicherklingel(2, 9) = 102
        speicherklingel(2, 10) = 126
        speicherklingel(2, 11) = 150
        speicherklingel(2, 12) = 174
        speicherklingel(3, 5) = 12
        speicherklingel(3, 6) = 36
        speicherklingel(3, 7) = 60
        speicherklingel(3, 8) = 84
        speicherklingel(3, 9) = 108
        speicherklingel(3, 10) = 132
        speicherklingel(3, 11) = 156
        speicherklingel(3, 12) = 180
        speicherklingel(4, 5) = 18
        speicherklingel(4, 6) = 42
        speicherklingel(4, 7) = 66
        speicherklingel(4, 8) = 90
        speicherklingel(4, 9) = 114
        speicherklingel(4, 10) = 138
        speicherklingel(4, 11) = 162
        speicherklingel(4, 12) = 186
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_tcke3()
    End Sub

    Private Sub dialog_tcke3_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles MyBase.Scroll
        draw_tcke3()
    End Sub

    ''' <summary>
    ''' A single matrix button placed on Panel1. It reuses the base button's click and paint
    ''' handlers and supplies the dialog opened for its start byte.
    ''' </summary>
    Public Class klingeltaste_tcke3 : Inherits CymeLin.dialog_tcu3.klingeltaste_tcu
        Dim mywindow As dialog_tcke3
        Public Sub New(ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_i As Int16, ByVal l_j As Int16,
                       ByVal l_i_byte As Int16, ByVal thename As String, ByVal l_mywindow As dialog_tcke3)
            Me.i = l_i : Me.j = l_j : Me.Cursor = Cursors.Hand : Me.BackColor = Color.White
            mywindow = l_mywindow
            'global.variables
            f = mywindow.ScaleFactor
            ' Created on the owner if it is missing, so all buttons of the window share one name
            ' collection that stays with the owner after the window closes.
            If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
                mywindow.myowner.myklingeltastenbezeichnungen = New Collection
            End If
            myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen
            i_byte = l_i_byte
            theside = mywindow.myowner.myside
            ' Positions are in grid units times the scale factor: x is shifted right by one unit,
            ' and the size is 4 by 3 units. The storage reference is taken from the owning tcke3.
            Me.Left = f * (l_x + 1) : Me.Top = f * (l_y) : Me.Width = f * 4 : Me.Height = f * 3 : myeeprom = mywindow.myowner.o_stoarage
            myname = thename
            AddHandler Me.Click, AddressOf myClick
            AddHandler Me.Paint, AddressOf drawme
            Dim myg = Me.CreateGraphics
            myg.FillEllipse(Brushes.DarkGray, 0, 0, f * 14, f * 14)
            myg.FillPie(Brushes.Gray, 0, 0, f * 14, f * 14, -45, 200)
            myg.Dispose()
            mywindow.Panel1.Controls.Add(Me)
        End Sub
        Public Overrides Sub opendialog()
            ' The global flag allows only one key dialog at a time. While it stays True, further
            ' clicks do nothing.
            If form_main.tastendialog = False Then
                form_main.tastendialog = True
                isclicked = True
                Me.Refresh()
                Dim mypes As New dialog_pes_klingel(Me)
                mypes.dooropen = True : mypes.myside = theside : mypes.Text = myname
                mypes.StartPosition = FormStartPosition.Manual
                mypes.SetDesktopLocation(Me.Left, Me.Top)
                ' The editor works on the owner's storage, starting at this button's byte from
                ' speicherklingel.
                mypes.speicher = mywindow.myowner.o_stoarage : mypes.startbyte = i_byte
                mypes.Show(mywindow)
            End If
        End Sub
    End Class

    Private Sub Testmodus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Testmodus.Click
        Dim mytcu3dialog As dialog_tcu3
        ' Test mode is run by the parent device's window. CType throws if that window is another
        ' form type.
        mytcu3dialog = CType(myowner.myowner.myfenster, dialog_tcu3)
        mytcu3dialog.testmodus_Click(sender, e)
    End Sub
End Class
''tcke3,erweitert das device um eine side=false
<Serializable()>
Public Class tcke3 : Inherits CymeLin.obdavio_erweiterung
    Public tasten As Int16 = 0
    Public myside As Int32
    Sub New(l_myowner As obdavio_device, l_myside As Int32)
        MyBase.New(l_myowner)
        Me.myside = l_myside
        ' The name prefix depends on the version setting. Every other value falls back to the
        ' ASI21000 name.
        If My.Settings.version = 2 Then
            Me.s_name = "TKEBMTE32:"
        Else
            Me.s_name = "ASI21000:"
        End If

        ' Uses the parent device's storage, so the side dialog edits the same data that the parent
        ' loads and saves.
        Me.o_stoarage = myowner.o_stoarage
    End Sub
    Public Overrides Function show_me() As Boolean
        ''showme: ladet die gerätedaten hinzu!
        Dim mydialog As New dialog_tcke3
        mydialog.myowner = Me
        Me.set_mdi_client(mydialog)
        mydialog.Show()
        ' myfenster is set only after Show; the test-mode button on the side form reads the
        ' parent's myfenster.
        myfenster = mydialog
        Return True
    End Function

End Class

''tcu3,
<Serializable()>
Public Class TcuDevice2 : Inherits CymeLin.ami_modul
    Public tasten As Int16 = 0 ''ki wieviel
    Public video As Boolean = False
    Public myklingeltastenbezeichnungen As New Collection
    Public ausgelesen As Boolean

    Public isami As Boolean
    Sub New(ByVal olddevice As obdavio_device, ByVal l_ausgelesen As Boolean, Optional ByVal l_isami As Boolean = False)
        MyBase.New()
        Me.s_class = "2"
        Me.s_label = olddevice.s_label
        ' The base fields are copied from the old device before the name, icon and storage lengths
        ' below overwrite the specific ones.
        olddevice.copyfields(Me)

        Me.isami = l_isami
        ' With version 2 the icon is 14. Otherwise l_isami chooses between the AMI11100 name with
        ' its picture and the ASI11000 name, and both use the red icon.
        If My.Settings.version = 2 Then
            Me.s_name = "TKEBMA216:"
            icon = 14
        Else
            If l_isami Then
                Me.s_name = "AMI11100:"
                Me.mybild = My.Resources.AMI11100
            Else
                Me.s_name = "ASI11000:"
            End If

            icon = display_symbol.farben.rot
        End If

        Me.hersteller = E_hersteller.goldnet
        Me.i_treenode = 1
        'standard-länge = 128
        o_stoarage.lenght1 = 128
        o_stoarage.lenght2 = 192
        ausgelesen = l_ausgelesen
    End Sub

    Public Overrides Function show_me() As Boolean
        ''showme: ladet die gerätedaten hinzu! und zeigt das dialog an oder auch nicht
        Dim mydialog As New dialog_tcu3
        mydialog.myowner = Me : set_mdi_client(mydialog)
        ' Reads from the device only when no storage is selected yet. If the read fails, the
        ' dialog is disposed and False is returned, so myfenster keeps its previous value.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device() = False Then
                '' anhalten und kein dialog öffnen.
                mydialog.Dispose()
                Return False
            End If
        End If
        mydialog.Show()
        myfenster = mydialog
        Return True ''alles okay
    End Function

    Public Overrides Sub standard()
        ' Loads the standard image from one TCU3.eep, six TCKE3.eep files and three "leer"
        ' entries.
        Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\TCU3\TCU3.eep",
                                    Application.StartupPath & "\OBDAVIO Geraete\TCU3\TCKE3.eep",
                                    Application.StartupPath & "\OBDAVIO Geraete\TCU3\TCKE3.eep",
                                    Application.StartupPath & "\OBDAVIO Geraete\TCU3\TCKE3.eep",
                                    Application.StartupPath & "\OBDAVIO Geraete\TCU3\TCKE3.eep",
                                    Application.StartupPath & "\OBDAVIO Geraete\TCU3\TCKE3.eep",
                                    Application.StartupPath & "\OBDAVIO Geraete\TCU3\TCKE3.eep",
                                    "leer", "leer", "leer")

    End Sub
    ''' <summary>
    ''' Makes the number of side children equal to anzahl. Extra children are removed from the end,
    ''' and new ones get side numbers counting on from the current count; for example, going from 2
    ''' to 4 adds sides 3 and 4.
    ''' </summary>
    Public Sub childs_anzahl_festlegen(ByVal anzahl As Int16)
        ''ki passen die matrizen auf die anzahl der sides
        While anzahl < childs.Count
            childs.Remove(childs.Count)
        End While
        While (anzahl > childs.Count)
            Dim s_tmp As Int16 = 1 + childs.Count
            Dim mytke3 As New tcke3(Me, s_tmp)
            childs.Add(mytke3)
        End While
        ''fixieren der anzahl sides im storage für zukünftige berechnungen
        ''dient zu prüfung der anzahl
        ''dient zu reservierung von platz im storage
        Me.o_stoarage.sides = anzahl
    End Sub
End Class
