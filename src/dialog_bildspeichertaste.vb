' Edits two stored settings of the owning skyline device for an image-store key: a delay choice
' kept as a byte and a mode flag kept as one bit. Load fills the delay list and reads both values.
' OK writes them back and refreshes the calling key's tooltip. FormClosed then releases the key
' and the global dialog flag.
Imports System.Windows.Forms

Public Class dialog_bildspeichertaste

    Private myowner As skyline
    Private mycontrol As dialog_skyline.skylinetaste

    Public Sub New(ByVal owner As Control, ByVal ownerdevice As skyline)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        myowner = ownerdevice
        mycontrol = owner

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        If cbox_verz_bildspeicher.SelectedIndex >= 0 Then
            myowner.o_stoarage.set_byte(0, CStr(28), CByte(cbox_verz_bildspeicher.SelectedIndex), True)
        End If
        ' Bit 3 is set for video and cleared for image, so only r_video needs to be read.
        myowner.o_stoarage.set_bit(0, CStr(23), 3, r_video.Checked)
        mycontrol.addtooltip()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_bildspeichertaste_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        Text = set_string(970, "Bildspeichertaste")
        l_verz_bildspeicher.Text = set_string(971, "Verzögerungszeit für Bild- Videospeicherung")
        OK_Button.Text = set_string(7, "OK")
        r_bild.Text = set_string(972, "Bildspeicherung (max. 600 Stk)")
        r_video.Text = set_string(973, "Videospeicherung (max. 60 Stk je 10s)")

        cbox_verz_bildspeicher.Items.Clear()

        For b As Short = 0 To 30
            ' Builds 31 entries in half-second steps from 0 to 15, with the point swapped for a
            ' comma, so b = 3 gives "1,5 Sec.".
            cbox_verz_bildspeicher.Items.Add(((b * 0.5).ToString().Replace(".", ",")) & " Sec.")
        Next

        ' Clamps the stored byte to 30 so the index stays inside the 31 items; a stored 45 selects
        ' "15 Sec.".
        cbox_verz_bildspeicher.SelectedIndex = (Math.Min(CInt(myowner.o_stoarage.get_byte(0, CStr(28))), 30))

        r_bild.Checked = Not (myowner.o_stoarage.get_bit(0, CStr(23), 3))
        r_video.Checked = (myowner.o_stoarage.get_bit(0, CStr(23), 3))
    End Sub

    Private Sub dialog_bildspeichertaste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This runs after OK, after Cancel and after any other close, so the key is redrawn
        ' unpressed and another key dialog may open.
        mycontrol.isclicked = False
        myowner.myfenster.Refresh()
        form_main.tastendialog = False
    End Sub
End Class
