' Edits one key setting of an ecoos device by reading and writing bits in its o_stoarage: a
' light-switch flag, a function picked from a list, and a 20-bit serial number. The constructor
' keeps the calling control under one of four button types, chosen from the owner's name. Load
' fills the controls from storage. OK writes them back and asks that button to update its tooltip.
' FormClosed clears the button's isclicked flag, refreshes the owner's window and resets
' form_main.tastendialog.
Option Strict Off
Public Class dialog_ecoos_taste
    Public myowner As ecoos
    Dim myecoosbutton As dialog_sky.skystaste
    Dim myskybutton As dialog_sky.skystaste
    Dim myskylinebutton As dialog_skyline.skylinetaste
    Dim mycai2000button As dialog_cai2000.cai2000taste
    ''' <summary>
    ''' Set only for the two Skyline plus names; it adds two extra list entries and changes how the
    ''' selection is read from storage.
    ''' </summary>
    Dim skyline As Boolean = False
    Public Sub New(ByVal owner As Control, ByVal ownerdevice As ecoos)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        myowner = ownerdevice

        ' Names are compared without colons, since ecoos stores names such as "IVW2210 (Ecoos):".
        ' With Option Strict Off the Control is converted implicitly to the matching button type;
        ' a name outside these cases leaves all four button fields Nothing.
        Select Case myowner.s_name.Replace(":", "")
            Case "IVW2210 (Ecoos)", "IVW2211 (Ecoos)", "IVW2212 (Ecoos)", "IVW2210-GFA (Ecoos)"
                myecoosbutton = owner
            Case "IVW2220 (Sky)", "IVW2221 (Sky)"
                myskybutton = owner
            Case "IVW3011 (Skyline plus)", "IVW3012 (Skyline plus)"
                myskylinebutton = owner
                skyline = True
            Case "CAI2000"
                mycai2000button = owner
        End Select

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' The light flag is written at position (0, 13, 2), before the function pattern.
        myowner.o_stoarage.set_bit(0, 13, 2, cb_licht.Checked)
        Dim bin As String = "0000"
        ' Each list index maps to a 4-bit pattern, e.g. index 3 gives "0011"; with nothing
        ' selected (SelectedIndex -1) the pattern stays "0000".
        Select Case ComboBox1.SelectedIndex
            Case 0
                bin = "0000"
            Case 1
                bin = "0101"
            Case 2
                bin = "1010"
            Case 3
                bin = "0011"
            Case 4
                bin = "1100"
            Case 5
                bin = "1111"
        End Select
        myowner.o_stoarage.set_bits(0, 13, 7, bin, 4)
        ' An empty serial box is stored as 0; the value is written as 20 bits at position (0, 3,
        ' 3), the same place Load reads it from.
        myowner.o_stoarage.set_bits(0, 3, 3, Dec2Bin(If(Seriennummer1.Text = "", 0, CInt(Seriennummer1.Text))), 20)
        ' Only the button field set by the constructor is non-Nothing, so the same name test picks
        ' it again.
        Select Case myowner.s_name.Replace(":", "")
            Case "IVW2210 (Ecoos)", "IVW2211 (Ecoos)", "IVW2212 (Ecoos)", "IVW2210-GFA (Ecoos)"
                myecoosbutton.addtooltip()
            Case "IVW2220 (Sky)", "IVW2221 (Sky)"
                myskybutton.addtooltip()
            Case "IVW3011 (Skyline plus)", "IVW3012 (Skyline plus)"
                myskylinebutton.addtooltip()
            Case "CAI2000"
                mycai2000button.addtooltip()
        End Select

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_ecoos_taste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        cb_licht.Text = set_string(880, "Lichtschalten")
        Label1.Text = set_string(130, "Seriennummer: ")
        OK_Button.Text = set_string(7, "OK")
        cb_licht.Checked = myowner.o_stoarage.get_bit(0, 13, 2)
        ComboBox1.Items.Add(set_string(134, "Steuerfunktion 8"))
        ComboBox1.Items.Add(set_string(980, "Türöffnerautomatik"))
        ComboBox1.Items.Add(set_string(136, "Rufumleitung"))
        ComboBox1.Items.Add(set_string(56, "Internruf"))

        If skyline Then
            ComboBox1.Items.Add(set_string(991, "Steuerfunktion OSD Menü"))
            ComboBox1.Items.Add(set_string(992, "Internruf OSD Menü"))
            ' Skyline devices read the choice back as the same 4-bit pattern OK writes at (0, 13,
            ' 7); a pattern not in this table leaves the list unselected.
            Dim bin As String = myowner.o_stoarage.get_bits(0, 13, 7, 4)
            Select Case bin
                Case "0000"
                    ComboBox1.SelectedIndex = 0
                Case "0101"
                    ComboBox1.SelectedIndex = 1
                Case "1010"
                    ComboBox1.SelectedIndex = 2
                Case "0011"
                    ComboBox1.SelectedIndex = 3
                Case "1100"
                    If skyline Then ComboBox1.SelectedIndex = 4
                Case "1111"
                    If skyline Then ComboBox1.SelectedIndex = 5
            End Select
        Else
            ' Other devices take the index from 2 bits at (0, 13, 5), so only indexes 0 to 3 can
            ' come back, e.g. "10" selects index 2.
            ComboBox1.SelectedIndex = Bin2Dec(myowner.o_stoarage.get_bits(0, 13, 5, 2))
        End If
        Seriennummer1.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 3, 3, 20))
        ' Runs last so visibility reflects both the loaded checkbox and the loaded selection.
        anpassen()
    End Sub
    ''' <summary>
    ''' When the light flag is checked the list is locked. Otherwise the serial field and its label
    ''' show only for list indexes 2 and 3.
    ''' </summary>
    Private Sub anpassen()
        Seriennummer1.Visible = False
        Label1.Visible = False
        If Not cb_licht.Checked Then
            ComboBox1.Enabled = True
            Select Case ComboBox1.SelectedIndex
                Case 2, 3
                    Seriennummer1.Visible = True
                    Label1.Visible = True
            End Select
        Else
            ComboBox1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Handles both the checkbox and the list, so a change to either reruns anpassen.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_licht.CheckedChanged, ComboBox1.SelectedIndexChanged
        anpassen()
    End Sub

    ''' <summary>
    ''' Runs after OK and Cancel alike, releasing the opener button and redrawing the device window
    ''' so a saved change shows.
    ''' </summary>
    Private Sub dialog_ecoos_taste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Select Case myowner.s_name.Replace(":", "")
            Case "IVW2210 (Ecoos)", "IVW2211 (Ecoos)", "IVW2212 (Ecoos)", "IVW2210-GFA (Ecoos)"
                myecoosbutton.isclicked = False
            Case "IVW2220 (Sky)", "IVW2221 (Sky)"
                myskybutton.isclicked = False
            Case "IVW3011 (Skyline plus)", "IVW3012 (Skyline plus)"
                myskylinebutton.isclicked = False
            Case "CAI2000"
                mycai2000button.isclicked = False
        End Select
        myowner.myfenster.Refresh()
        form_main.tastendialog = False
    End Sub
End Class
