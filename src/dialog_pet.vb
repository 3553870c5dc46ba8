''' <summary>
''' Edits a device with 12 to 28 keys: the form draws the panel outline and places one clickable key
''' control per key, each bound to a six-byte slot in one of the owner's two EEPROM images. Choosing
''' a key count in cbox_pet rebuilds every key and stores the choice in PetDevice.tasten; rows after
''' the first group use o_stoarage_ew_2 instead of o_stoarage. dialog_init must fill the slot table
''' before Load sets the combo index, because setting the index builds the keys. Clicking a key
''' opens its detail dialog, and its context menu passes a call string to Dialog_manprog.
''' PetDevice.show_me assigns myowner before showing the form, because Load reads it.
''' </summary>
Public Class dialog_pet
    ''' <summary>
    ''' True after " 5041" was last sent by b_progmod_Click, and false after " 5040" or before any
    ''' click; the Leave/FormClosing handler checks it to switch the mode off.
    ''' </summary>
    Private progmod As Boolean = False
    ''' <summary>
    ''' Every panel and key coordinate is multiplied by this. Each key copies the value when it is
    ''' built, so a later change only affects drawing and keys built afterwards.
    ''' </summary>
    Public ScaleFactor As Single = 1.2
    Public mypen As New Pen(Brushes.Gray, 2)

    ''' <summary>
    ''' The row is the key row counted from 1, and row 0 is unused. Column 0 holds the start byte of
    ''' the left key and column 1 holds the start byte of the right key. dialog_init fills only rows
    ''' 1 to 9.
    ''' </summary>
    Private speicherklingel(20, 1) As Int16 ' 0 ist erste SN 1 ist 2te SN  

    ''' <summary>
    ''' Holds every key control built for the current key count so the next count change can dispose
    ''' of them all.
    ''' </summary>
    Private klingeltasten As New Collection

    Public myowner As PetDevice


    Private Sub tb_bemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        ' Written on every keystroke, so the owner always holds the current text.
        myowner.bemerkung = tb_bemerkung.Text
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        myowner.bezeichung = tb_bezeichnung.Text
        ' The name is stored only when focus leaves the box, and the tree is then refreshed to
        ' show it.
        form_main.UpdateTree(False)
    End Sub

    Private Sub dialog_pet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        b_progmod.Text = set_string(713, "Programmiermodus an") 'Programmiermodus an'
        cbox_pet.Items(0) = set_string(206, "12 Tasten") ' '12 Tasten'
        cbox_pet.Items(1) = set_string(207, "14 Tasten")  '14 Tasten'
        cbox_pet.Items(2) = set_string(208, "16 Tasten") '16 Tasten'
        cbox_pet.Items(3) = set_string(209, "18 Tasten")  '18 Tasten'
        cbox_pet.Items(4) = set_string(210, "20 Tasten") '20 Tasten'
        cbox_pet.Items(5) = set_string(722, "22 Tasten") ' 22 tasten
        cbox_pet.Items(6) = set_string(723, "24 Tasten") ' 24 Tasten
        cbox_pet.Items(7) = set_string(724, "26 Tasten") ' 26 tasten
        cbox_pet.Items(8) = set_string(725, "28 Tasten") ' 28 tasten
        HelpLabel.Text = set_string(180, "Zur Programmierung Klicken Sie auf die zu programmierende Taste!!. Zur Übernahme mit der rechten Maustaste anklicken.")
        Label1.Text = set_string(718, "Bezeichnung: ") 'Bezeichnung: 
        Label2.Text = set_string(717, "Bemerkung: ") 'Bemerkung: 
        Label5.Text = set_string(179, "Tastenanzahl wählen") 'Tastenanzahl wählen
        ' 'Stallstate beibehalten
        Dim mystate As Char = myowner.o_stoarage.Status ' statusarray mit stand speichern
        myowner.o_stoarage.resistent = True
        dialog_init() 'eeproms Initialisieren

        myowner.o_stoarage.Status = mystate 'Statusarray wieder herstellen
        myowner.o_stoarage.resistent = False

        tb_bemerkung.Text = myowner.bemerkung
        tb_bezeichnung.Text = myowner.bezeichung

        ' Assigning the index raises SelectedIndexChanged when it differs from the current one,
        ' and that handler builds the keys. This line must therefore run after dialog_init has
        ' filled speicherklingel.
        cbox_pet.SelectedIndex = myowner.tasten

        draw_pet()

    End Sub

    Private Sub dialog_pet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        myowner.is_visible = False
    End Sub


    Private Sub draw_pet()
        Dim mygraphic As Graphics
        Dim j As Int16
        Dim highcalc As Int16 = 0


        ' There is one 18-unit row per row of keys plus two 5-unit end strips. Index 0 gives 6
        ' rows, 6*18+10 = 118, and 118*1.2+1 = 142.6, so the height is 143. The width is 133*1.2 =
        ' 159.6, so it is 160.
        Panel1.Height = (ScaleFactor * ((cbox_pet.SelectedIndex + 6) * 18 + 10) + 1)
        Panel1.Width = ScaleFactor * 133

        HelpLabel.Visible = True

        ' Drawing through CreateGraphics is not kept by the control, so the Paint and Scroll
        ' handlers call this method again to repaint.
        mygraphic = Panel1.CreateGraphics()

        mygraphic.Clear(Color.White)
        mygraphic.DrawRectangle(mypen, 0, 0, ScaleFactor * 132, ScaleFactor * 5)
        highcalc = highcalc + 5
        ' Each row draws vertical lines at x 0, 25, 107 and 132 and a top line between 25 and 107.
        ' The left key at x 5 and width 16 sits in the 0 to 25 column, and the right key at x 112
        ' sits in the 107 to 132 column.
        For j = 1 To cbox_pet.SelectedIndex + 6
            mygraphic.DrawLine(mypen, 0, ScaleFactor * highcalc, 0, ScaleFactor * (highcalc + +18))
            mygraphic.DrawLine(mypen, ScaleFactor * 25, ScaleFactor * highcalc, ScaleFactor * 25, ScaleFactor * (highcalc + +18))
            mygraphic.DrawLine(mypen, ScaleFactor * 107, ScaleFactor * highcalc, ScaleFactor * 107, ScaleFactor * (highcalc + +18))
            mygraphic.DrawLine(mypen, ScaleFactor * 132, ScaleFactor * highcalc, ScaleFactor * 132, ScaleFactor * (highcalc + +18))
            mygraphic.DrawLine(mypen, ScaleFactor * 25, ScaleFactor * highcalc, ScaleFactor * 107, ScaleFactor * highcalc)
            highcalc = highcalc + 18
        Next
        mygraphic.DrawRectangle(mypen, 0, ScaleFactor * highcalc, ScaleFactor * 132, ScaleFactor * 5)
        mygraphic.Dispose()


    End Sub


    Private Sub dialog_init()

        ' Each start byte is a multiple of 6, matching the six bytes that prog_s1 and prog_s2 read
        ' per key. The right-key byte is always the left-key byte plus 60.
        speicherklingel(1, 0) = 0
        speicherklingel(1, 1) = 60

        speicherklingel(2, 0) = 24
        speicherklingel(2, 1) = 84


        speicherklingel(3, 0) = 18
        speicherklingel(3, 1) = 78


        speicherklingel(4, 0) = 12
        speicherklingel(4, 1) = 72


        speicherklingel(5, 0) = 6
        speicherklingel(5, 1) = 66

        speicherklingel(6, 0) = 36
        speicherklingel(6, 1) = 96

        speicherklingel(7, 0) = 42
        speicherklingel(7, 1) = 102

        speicherklingel(8, 0) = 48
        speicherklingel(8, 1) = 108

        speicherklingel(9, 0) = 54
        speicherklingel(9, 1) = 114

    End Sub

    Private Sub cbox_pet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_pet.SelectedIndexChanged
        Dim zkl As Int16 = 1
        Dim zkr As Int16 = 1
        Dim Taste As klingeltaste_pet
        Dim end_sn As Int16
        Dim startpos As Int16 = 5

        Dim pos As Int16


        ' Old keys must be disposed and removed before new ones are built, or the controls would
        ' stack on the panel.
        For Each Taste In klingeltasten
            Taste.Dispose() 'löscht dynamisch erstellte Taste aus dem Fenster
        Next
        klingeltasten.Clear() ' löscht dynamisch erstellte Taste aus dem Klingeltastencollection

        Dim links As Integer = 0
        Dim rechts As Integer = 0
        ' The total of links and rechts is always SelectedIndex + 6, the row count that draw_pet
        ' draws. Each row holds two keys, so index 0 gives 12 keys and index 8 gives 28.
        Select Case cbox_pet.SelectedIndex
            Case 0
                links = 6
            Case 1
                links = 7
            Case 2
                links = 8
            Case 3
                links = 9
            Case 4
                links = 9
                rechts = 1
            Case 5
                links = 6
                rechts = 5
            Case 6
                links = 6
                rechts = 6

            Case 7
                links = 7
                rechts = 6
            Case 8
                links = 7
                rechts = 7

        End Select

        ' This is the y where the second group starts, right after the last left-group row. For
        ' index 4, links is 9, so the left rows run at y 5 to 149 and end_sn is 167.
        end_sn = startpos + (links * 18)
        For pos = startpos To startpos + ((links - 1) * 18) Step 18

            ' A key's y is the row top plus 1, and its x is startpos (5) for the left column or
            ' 112 for the right column.
            Taste = New klingeltaste_pet(startpos, pos + 1, speicherklingel(zkl, 0), 0, Me)
            Taste.myname = set_string(387, "Klingeltaste Nr. ") & zkl & set_string(388, " links") 'Klingeltaste Nr. & zkl & links
            klingeltasten.Add(Taste)

            Taste = New klingeltaste_pet(112, pos + 1, speicherklingel(zkl, 1), 0, Me)
            Taste.myname = set_string(387, "Klingeltaste Nr. ") & zkl & set_string(389, " rechts") 'Klingeltaste Nr. & zkl & rechts
            klingeltasten.Add(Taste)

            zkl = zkl + 1

        Next

        ' When rechts is 0, the end value is below end_sn and the loop does not run. These rows
        ' pass eeprom 1 and reuse slot rows from 1 through zkr, so they address the second image.
        ' For index 4, one row at y 168 gets bytes 0 and 60.
        For pos = end_sn To end_sn + ((rechts - 1) * 18) Step 18


            Taste = New klingeltaste_pet(startpos, pos + 1, speicherklingel(zkr, 0), 1, Me)
            Taste.myname = set_string(387, "Klingeltaste Nr. ") & zkl & set_string(388, " links") 'Klingeltaste Nr. & zkl & links
            klingeltasten.Add(Taste)

            Taste = New klingeltaste_pet(112, pos + 1, speicherklingel(zkr, 1), 1, Me)
            Taste.myname = set_string(387, "Klingeltaste Nr. ") & zkl & set_string(389, " rechts") 'Klingeltaste Nr. & zkl & rechts
            klingeltasten.Add(Taste)
            zkr = zkr + 1
            zkl = zkl + 1
        Next
        myowner.tasten = cbox_pet.SelectedIndex
        draw_pet()
    End Sub

    
    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_pet()
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub dialog_pet_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles MyBase.Scroll

        draw_pet()

    End Sub

    Private Sub b_progmod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_progmod.Click

        ' When the bus is closed, only a message is shown and progmod stays unchanged.
        If Not form_main.SP_Bus.IsOpen Then
            MessageBox.Show(set_string(799, "Funktion nur im Online Modus möglich!")) 'Funktion nur im Online Modus möglich!
            Exit Sub
        End If

        If progmod Then
            progmod = False
            b_progmod.Text = set_string(713, "Programmiermodus an") 'Programmiermodus an
            SerialPort_senden(" 5040")
        Else
            progmod = True
            b_progmod.Text = set_string(804, "Programmiermodus aus") 'Programmiermodus aus
            SerialPort_senden(" 5041")
        End If
    End Sub

    ''' <summary>
    ''' Leaving or closing with programming mode still on switches it off through the click handler. This only
    ''' happens while the bus is open, so no offline message appears.
    ''' </summary>
    Private Sub dialog_pet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave, Me.FormClosing
        If form_main.SP_Bus.IsOpen Then
            If progmod Then 'Wenn Programmiermodus noch aktiv ist -> Klick auf Button
                b_progmod_Click(sender, e)
            End If
        End If

    End Sub
End Class

Public Class klingeltaste_pet
    Inherits klingeltaste
    Private components As System.ComponentModel.IContainer
    Protected ScaleFactor As Single
    Protected mypanel As Panel
    Protected mypen As Pen

    Protected OwnerForm As Form  '  Variable um Klasse vererbungstechnisch zu kopieren

    Protected c_menu As New ContextMenuStrip ' Contextmenü 

    Public Sub New()
        'Wird für IDE benötigt
    End Sub

    Public Sub New(ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_i_byte As Int16, ByVal eeprom As Int32, ByVal l_mywindow As dialog_pet)
        Me.New()
        Me.Cursor = Cursors.Hand
        Me.BackColor = Color.White

        ' The scale, pen and panel are taken from the dialog so each key lines up with the outline
        ' that draw_pet draws.
        ScaleFactor = l_mywindow.ScaleFactor
        mypen = l_mywindow.mypen
        mypanel = l_mywindow.Panel1
        OwnerForm = l_mywindow


        ' The name collection is created on the owner the first time and then shared by reference,
        ' so all keys of one device use the same collection.
        If l_mywindow.myowner.myklingeltastenbezeichnungen Is Nothing Then
            l_mywindow.myowner.myklingeltastenbezeichnungen = New Collection
        End If
        myklingeltastenbezeichnungen = l_mywindow.myowner.myklingeltastenbezeichnungen


        i_byte = l_i_byte

        Me.Left = (ScaleFactor * l_x)
        Me.Top = (ScaleFactor * l_y)
        Me.Width = ScaleFactor * 16
        Me.Height = ScaleFactor * 16

        ' 0 selects o_stoarage and any other value selects o_stoarage_ew_2. i_byte is then an
        ' offset inside the chosen image.
        If eeprom = 0 Then
            myeeprom = l_mywindow.myowner.o_stoarage 'Referenz auf eeprom 
        Else
            myeeprom = l_mywindow.myowner.o_stoarage_ew_2 'Referenz auf eeprom 
        End If

        ' This first drawing happens before the control is added to the panel. Later paints go
        ' through drawme.
        Canvas = Me.CreateGraphics
        Canvas.FillEllipse(Brushes.DarkGray, 0, 0, ScaleFactor * 15, ScaleFactor * 15)
        Canvas.FillPie(Brushes.Gray, 0, 0, ScaleFactor * 15, ScaleFactor * 15, -45, 200)

        mypanel.Controls.Add(Me)

        AddHandler Me.MouseClick, AddressOf myClick
        AddHandler Me.Paint, AddressOf drawme ' nicht vergessen das es sich um ein absoluten sack handelt !!!- Kein windows sondern fenster

        c_menu.Items.Add(set_string(790, "1. Seriennummer programmieren"))     '1. Seriennummer programmieren
        c_menu.Items.Add(set_string(677, "2. Seriennummer programmieren"))     '2. Seriennummer programmieren
        Me.ContextMenuStrip = c_menu
        ' Menu item 0 programs the first three bytes of the slot and item 1 the next three.
        AddHandler ContextMenuStrip.Items(0).Click, AddressOf prog_s1
        AddHandler ContextMenuStrip.Items(1).Click, AddressOf prog_s2
        ' addtooltip calls setContextMenu, which reads myeeprom and i_byte, so this call has to
        ' come after both are set.
        addtooltip()
    End Sub

    Protected Sub myClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Canvas.FillEllipse(Brushes.DarkGray, 0, 0, ScaleFactor * 15, ScaleFactor * 15)
        Canvas.FillPie(Brushes.Gray, 0, 0, ScaleFactor * 15, ScaleFactor * 15, -45, 200)

        ' The dialog opens only while form_main.tastendialog is false. Setting the flag here keeps
        ' further clicks from opening another one while it stays set.
        If Not form_main.tastendialog Then
            form_main.tastendialog = True
            Dim mydialog As New dialog_pes_klingel(Me)
            mydialog.Text = myname
            mydialog.speicher = myeeprom
            mydialog.startbyte = i_byte
            mydialog.StartPosition = FormStartPosition.CenterScreen
            mydialog.Show(OwnerForm)
        End If

    End Sub

    Protected Sub prog_s1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sn As String = ""
        For x As Integer = i_byte To i_byte + 2 'Hole die VErbindlichen Bytes
            sn = sn + myeeprom.get_byte_hex(0, x)
        Next


        ' The first character of the hex string is dropped and the rest is wrapped in "1" and
        ' "42". For example, a hex string 0A1B2C becomes 1A1B2C42.
        Dialog_manprog.etagenruf = "1" + sn.Substring(1) + "42"
        Dialog_manprog.Label1.Text = myname & set_string(806, " drücken") ' # # # drücken
        Dialog_manprog.ShowDialog(OwnerForm)
    End Sub
    Protected Sub prog_s2(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sn As String = ""
        ' This reads the same way as prog_s1, but from the second three bytes of the six-byte
        ' slot.
        For x As Integer = i_byte + 3 To i_byte + 5 'Hole die VErbindlichen Bytes
            sn = sn + myeeprom.get_byte_hex(0, x)
        Next


        Dialog_manprog.etagenruf = "1" + sn.Substring(1) + "42"
        Dialog_manprog.Label1.Text = myname & set_string(807, " lange drücken") '# # # lange drücken
        Dialog_manprog.ShowDialog(OwnerForm)
    End Sub

    Protected Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Clearing first removes the earlier fill, including the darker pie drawn at construction
        ' or on a click.
        Canvas.Clear(Color.White) 'Damit auch auf 16Bit Farbdarstellungen gelöscht wird.
        Canvas.DrawEllipse(mypen, 0, 0, ScaleFactor * 15, ScaleFactor * 15)
        Canvas.FillPie(Brushes.LightGray, 0, 0, ScaleFactor * 15, ScaleFactor * 15, -45, 200)

    End Sub


    Protected Sub InitializeComponent()
        Me.SuspendLayout()
        Me.ResumeLayout(False)

    End Sub

    Protected Sub setContextMenu()
        Dim sn As String


        ' If the first byte's bit string is "0001" or "0010", both menu items are disabled.
        ' Otherwise the fourth byte decides: "0000" enables both items, and any other value
        ' enables only item 0.
        sn = myeeprom.get_bits(0, i_byte, 7, 4) '
        If sn = "0001" Or sn = "0010" Then '1234 HTS gesetzt =>  UP UP UP
            c_menu.Items(0).Enabled = False
            c_menu.Items(1).Enabled = False

        Else
            'Bedingte anzeige der kontextmenüs
            sn = myeeprom.get_bits(0, i_byte + 3, 7, 4)
            If sn = "0000" Then
                'Nur wenn keine Supervisor Daten eingetragen sind. Wird auch später angesproche
                c_menu.Items(0).Enabled = True
                c_menu.Items(1).Enabled = True

            Else
                c_menu.Items(0).Enabled = True
                c_menu.Items(1).Enabled = False

            End If
        End If

    End Sub

    Public Overrides Sub addtooltip()
        ' The base tooltip setup runs first, and then the menu state is refreshed from the current
        ' EEPROM bytes.
        MyBase.addtooltip()
        setContextMenu()
    End Sub


End Class


<Serializable()> _
Public Class PetDevice
    Inherits obdavio_erweiterung

    ''' <summary>
    ''' This stores the cbox_pet index, so the key count is 2*(tasten+6).
    ''' </summary>
    Public tasten As Int16 = 0 ' 0 = 12 Tasten; 1 = 14 Tasten ...
    ''' <summary>
    ''' Second EEPROM image, used by the key rows after the first group. It is loaded from the same
    ''' PET.eep file as o_stoarage.
    ''' </summary>
    Public o_stoarage_ew_2 As New eeprom(Me, 128)

    Public Sub New(ByVal l_myowner)
        MyBase.New(l_myowner)
        Me.s_name = "PET"
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\PET\PET.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        o_stoarage_ew_2.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\PET\PET.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

    End Sub

    Public Overrides Function show_me() As Boolean
        ' myowner is set before Show, because the form's Load handler reads it right away.
        Dim win As New dialog_pet
        win.myowner = Me
        set_mdi_client(win)
        win.Show()
        myfenster = win
        Return True
    End Function

End Class

<Serializable()> _
Public Class VideoPes
    Inherits PesDevice

    Public Sub New(ByVal olddevice As obdavio_device)
        MyBase.New(olddevice)
        Me.video = True
        Me.s_name = "AVE,VPES:"

        Me.icon = 3

    End Sub

    Public Overrides Sub standard()
        ' The image is loaded from the file first, and then bytes 124, 126 and 127 are
        ' overwritten, while byte 125 keeps its file value.
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\vpes.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

        o_stoarage.set_byte(0, 124, 4, False) 'Vorzugsader P 12
        ' 170 is the bit pattern 10101010, and 85 on the next line is 01010101.
        o_stoarage.set_byte(0, (124 + 2), 170, False) ' AV: 4 SW:4 ;VAD:2
        o_stoarage.set_byte(0, (124 + 3), 85, False) ' Mente:3 ;Ruf+ 

    End Sub


End Class
