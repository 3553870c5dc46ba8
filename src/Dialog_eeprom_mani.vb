''' <summary>
''' Shows a device's EEPROM storage as a grid of two-digit hex text fields, 256 per page, and writes
''' edited values back. Load reads every byte of every page from myowner.o_stoarage into eepromfeld
''' controls collected in eepromfelder. The page combo box then hides every field except those of
''' the selected page. OK checks every field before writing any, so nothing is written while one
''' field fails to parse. myowner must be set before the form loads, since Load reads its name and
''' storage.
''' </summary>
Public Class dialog_eeprom_mani
    Private eepromfelder As New Collection()
    Public myowner As obdavio_device
    ''' <summary>
    ''' Index of the page shown; it equals both the combo box index and the myside of the visible
    ''' fields.
    ''' </summary>
    Private side As Int16 = 0


    ''' <summary>
    ''' Writes every field of every page, not only the visible one. Each text is parsed as hex, so
    ''' an empty or non-hex field stops the save and gets the focus before anything is written.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim feld As eepromfeld
        For Each feld In eepromfelder
            Try
                ' Parsed only as a check; e.g. "FF" gives 255, while an empty text leaves just
                ' "&h" and throws.
                Dim pruefwert As Integer = CInt("&h" & feld.Text)
            Catch ex As InvalidCastException
                ' Switching to the failing field's page first makes the field visible so it can
                ' take the focus.
                cbox_seite.SelectedIndex = feld.myside
                feld.Focus()
                Exit Sub
            Catch ex As OverflowException
                cbox_seite.SelectedIndex = feld.myside
                feld.Focus()
                Exit Sub
            End Try
        Next
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        For Each feld In eepromfelder
            ' The byte number goes in as a decimal string, the same form Load uses with get_byte.
            myowner.o_stoarage.set_byte(feld.myside, CStr(feld.mybyte), CInt("&h" & feld.Text), False)
        Next

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

   
    Private Sub dialog_eeprom_mani_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = set_string(331, "EEPROM:") & Me.myowner.name
        Dim ybyte As Int16
        Dim ytop As Int16
        Dim yleft As Int16
        For yside = 0 To myowner.o_stoarage.sides
        ybyte = 0
        ' 32 rows of 8 fields (left 60 to 305 in steps of 35) give exactly 256 bytes per page;
        ' each row label shows the row's first byte in hex, e.g. 8 for the second row.
        For ytop = 25 To 800 Step 25

            Dim mybytelabel As New Label

            mybytelabel.Top = ytop + 3
            mybytelabel.Left = 25
            mybytelabel.Text = Hex(ybyte)
            mybytelabel.Width = 20
            mybytelabel.Height = 20
            Me.Controls.Add(mybytelabel)
            For yleft = 60 To 305 Step 35
                Dim myeepromfeld As New eepromfeld(ybyte, CShort(yside))
                myeepromfeld.Top = ytop
                myeepromfeld.Left = yleft
                ' Pads to two digits: 5 becomes "005", and the right two characters give "05".
                myeepromfeld.Text = Modul_OBDAVIO.Right("00" & Hex(myowner.o_stoarage.get_byte(CShort(yside), CStr(ybyte))), 2)
                Me.Controls.Add(myeepromfeld)
                eepromfelder.Add(myeepromfeld)
                ybyte += 1

            Next
            If ybyte = 256 Then Exit For
        Next
        Next
        Me.MdiParent = Form_main
        Me.MaximizeBox = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Dim tempypage As Int16
        ' Pages are shown counting from 1, so combo item i stands for page i.
        For tempypage = 1 To (myowner.o_stoarage.sides) + 1
            cbox_seite.Items.Add(set_string(333, "Seite ") & tempypage)
        Next
        ' This raises SelectedIndexChanged, which leaves only the fields of page 0 visible.
        cbox_seite.SelectedIndex = 0

    End Sub

    Private Sub cbox_seite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_seite.SelectedIndexChanged
        side = cbox_seite.SelectedIndex
        Dim feld As eepromfeld
        For Each feld In eepromfelder
            If feld.myside = side Then
                feld.Visible = True
            Else
                feld.Visible = False
            End If

        Next
    End Sub
End Class
