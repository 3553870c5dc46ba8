' Defines a round bell-button control that sits on the PES dialog panel, and the PES device class
' that opens that dialog. Each button reads its function from the owning device's EEPROM storage
' at its start byte and shows it as a tooltip. The tooltip can also carry a label from a
' collection the button shares with the device. Clicking a button opens a detail dialog for its
' byte range. The device class converts from other device objects, loads storage before showing
' its dialog and derives the button count from EEPROM bytes 124 to 127.
Imports System.Math

Public Class klingeltaste
    Inherits Windows.Forms.Control
    Public GridX As Short, GridY As Short, i_byte As Short
    Private l_myname As String = ""
    Public Property myname() As String
        Get
            Return l_myname
        End Get
        Set(ByVal value As String)
            ' Setting the name rebuilds the tooltip, so myeeprom and theside must already be set.
            ' Only the four-argument constructor assigns myeeprom.
            l_myname = value
            addtooltip()
        End Set
    End Property
    Private mywindow As dialog_pes
    Protected myeeprom As eeprom
    Protected Canvas As Graphics
    Protected toolTip1 As New ToolTip()
    Public myklingeltastenbezeichnungen As Collection
    Public isclicked As Boolean = False
    Public theside As Short = 0

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal l_x As Short, ByVal l_y As Short, ByVal l_i_byte As Short, ByVal l_mywindow As dialog_pes)
        MyBase.New()
        Me.Cursor = Cursors.Hand
        Me.BackColor = Color.White

        mywindow = l_mywindow
        ' The label collection is created on the owner if absent and then shared by reference, so
        ' a label stored through the owner is visible to every button.
        If mywindow.myowner.myklingeltastenbezeichnungen Is Nothing = True Then
            mywindow.myowner.myklingeltastenbezeichnungen = New Collection
        End If
        myklingeltastenbezeichnungen = mywindow.myowner.myklingeltastenbezeichnungen
        i_byte = l_i_byte
        ' Position and size scale by the dialog's factor f. With f = 2, a button at 10, 20 lands
        ' at 20, 40 and is 32 pixels square.
        Me.Left = mywindow.f * l_x
        Me.Top = mywindow.f * l_y
        Me.Width = mywindow.f * 16
        Me.Height = mywindow.f * 16
        myeeprom = mywindow.myowner.o_stoarage
        AddHandler Click, AddressOf myClick
        AddHandler Paint, AddressOf drawme
        ' Drawing through CreateGraphics does not persist; drawme repaints the button on each
        ' Paint event.
        Canvas = Me.CreateGraphics
        Canvas.FillEllipse(Brushes.DarkGray, 0, 0, mywindow.f * 15, mywindow.f * 15)
        Canvas.FillPie(Brushes.Gray, 0, 0, mywindow.f * 15, mywindow.f * 15, -45, 200)
        Canvas.Dispose()

        mywindow.Panel1.Controls.Add(Me)
    End Sub
    Public Overridable Sub addtooltip()
        ' The 4-bit type field at i_byte selects the tooltip text. Any value other than the three
        ' listed falls through to door-call serial numbers.
        Select Case myeeprom.get_bits(theside, i_byte, 7, 4)
            Case "0001" 'Licht
                toolTip1.SetToolTip(Me, set_string(196, "Licht"))
            Case "0011" 'türöffner
                toolTip1.SetToolTip(Me, set_string(1025, "Türöffner"))
            Case "0010"
                toolTip1.SetToolTip(Me, set_string(383, "Steuerfunktion: ") & Bin2Dec(myeeprom.get_bits(theside, i_byte + 1, 7, 8)))
            Case Else
                ' A zero type field at i_byte + 3 means a second door-call serial number is stored
                ' there, so both numbers are shown.
                Select Case myeeprom.get_bits(theside, i_byte + 3, 7, 4)
                    Case "0000"
                        toolTip1.SetToolTip(Me, set_string(500, "Türruf SN1: ") & Bin2Dec(myeeprom.get_bits(theside, i_byte, 3, 20)) & vbCr & set_string(501, "Türruf SN2: ") & Bin2Dec(myeeprom.get_bits(theside, i_byte + 3, 3, 20)))
                    Case Else
                        toolTip1.SetToolTip(Me, set_string(384, "Türruf SN: ") & Bin2Dec(myeeprom.get_bits(theside, i_byte, 3, 20)))
                End Select
        End Select

        ' Uses key lookup in the shared collection. The label is appended only when one is stored
        ' under this button's name.
        If myklingeltastenbezeichnungen.Contains(myname) = True Then
            toolTip1.SetToolTip(Me, toolTip1.GetToolTip(Me) & vbCr & set_string(761, "Bezeichnung: ") & myklingeltastenbezeichnungen(myname))
        End If

        toolTip1.Active = True
    End Sub
    Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' form_main.tastendialog allows only one button dialog at a time, so clicks are ignored
        ' while it is True.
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

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Canvas IsNot Nothing Then
            Canvas.Dispose()
            Canvas = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
<Serializable()> _
Public Class PesDevice
    Inherits obdavio_device
    Sub New(ByVal olddevice As obdavio_device)
        MyBase.New()
        Me.s_class = "2"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)
        s_version = olddevice.version
        childs = olddevice.childs
        s_name = "PES:"
        Me.i_treenode = 1
        Me.icon = display_symbol.farben.rot
    End Sub
    Sub New(ByVal oldpds As PdsDevice)
        MyBase.New()
        Me.s_class = "2"
        s_label = oldpds.s_label
        oldpds.copyfields(Me)
        s_version = oldpds.version
        childs = oldpds.childs
        s_name = "PES:"
        Me.i_treenode = 1
        Me.icon = display_symbol.farben.rot
        Me.o_stoarage = oldpds.o_stoarage

        Me.myprojekt = oldpds.myprojekt
        ' The project list is keyed by serial number, so the old entry is removed before this
        ' object is added under the same key.
        myprojekt.geraeteliste.Remove(s_serialnumber)
        myprojekt.geraeteliste.Add(Me, s_serialnumber)
        erkannt = True

    End Sub
    Public tasten As Short = 0
    Public video As Boolean = False
    Public myklingeltastenbezeichnungen As New Collection

    Overrides Function show_me() As Boolean
        Dim form As New dialog_pes
        form.myowner = Me
        set_mdi_client(form)
        ' Storage is read from the device only when it is not already selected. On failure the
        ' form, never shown, is disposed and False is returned.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device() = False Then
                form.Dispose()
                Return False
            End If
        End If

        ' The bytes &HAA and &H55 at 126 and 127 mark byte 124 as valid. For example, a value of
        ' 20 there gives 20 / 2 - 2 = 8 buttons; without the marker, 8 is assumed.
        If o_stoarage.get_byte(0, 126) = &HAA And o_stoarage.get_byte(0, 127) = &H55 Then
            tasten = o_stoarage.get_byte(0, 124) / 2 - 2
        Else
            tasten = 8
        End If

        form.Show()
        myfenster = form
        Return True
    End Function
    Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\pes.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        ' After loading the template, this writes the marker and a 4 into byte 124, so show_me
        ' later computes 4 / 2 - 2 = 0 buttons.
        o_stoarage.set_byte(0, 124, 4, False)
        o_stoarage.set_byte(0, 126, &HAA, False)
        o_stoarage.set_byte(0, 127, &H55, False)
    End Sub


End Class
