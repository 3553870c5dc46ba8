''' <summary>
''' Edits two flags in the owner device's storage. The Shown handler loads the texts and the box
''' states from get_bit(0, 24, 0) and get_bit(0, 24, 1). The CheckedChanged handler keeps the
''' comfort box cleared and disabled while the first box is checked. OK writes both values back, and
''' Cancel writes nothing. On close the dialog resets the calling key's pressed state, refreshes the
''' owner's window and clears form_main.tastendialog.
''' </summary>
Public Class dialog_bildspeichertaste_neu
    Public myeeprom As eeprom
    Dim myowner As obdavio_device
    Private mycontrol As dialog_skyline.skylinetaste
    Public Sub New(ByVal owner As System.Windows.Forms.Control, ByVal ownerdevice As ecoos)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        myowner = ownerdevice
        myeeprom = ownerdevice.o_stoarage

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        If owner.ToString.Contains("skylinetaste") Then
            ' Control.ToString starts with the type name, so this matches when the dialog was
            ' opened from a skylinetaste key; for any other owner mycontrol stays Nothing and the
            ' close handler skips resetting it.
            mycontrol = CType(owner, dialog_skyline.skylinetaste)
        End If

    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' The storage changes only here; Cancel or closing the window keeps the stored bits.
        myeeprom.set_bit(0, 24, 0, cb_bildspeicher_deaktivieren.Checked)
        myeeprom.set_bit(0, 24, 1, cb_komfortmodus_aktivieren.Checked)
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub dialog_bildspeichertaste_neu_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.cb_bildspeicher_deaktivieren.Text = set_string(1302, "Bildspeicher deaktivieren")
        Me.cb_komfortmodus_aktivieren.Text = set_string(1303, "Komfortmodus aktivieren")
        Me.Text = set_string(970, "Bildspeichertaste")
        ' Changing Checked raises the CheckedChanged handler below, which clears and disables the
        ' comfort box if this box comes out checked.
        Me.cb_bildspeicher_deaktivieren.Checked = myeeprom.get_bit(0, 24, 0)
        Me.cb_komfortmodus_aktivieren.Checked = myeeprom.get_bit(0, 24, 1)

        ' Applied again here because the handler does not run when the first box's value does not
        ' change.
        Me.cb_komfortmodus_aktivieren.Enabled = Not cb_bildspeicher_deaktivieren.Checked

    End Sub
    Private Sub dialog_bildspeichertaste_neu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not mycontrol Is Nothing Then
            mycontrol.isclicked = False
        End If
        myowner.myfenster.Refresh()
        ' Clearing the flag lets skylinetaste.myClick open key dialogs again.
        form_main.tastendialog = False
    End Sub

    Private Sub cb_bildspeicher_deaktivieren_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_bildspeicher_deaktivieren.CheckedChanged
        If Me.cb_bildspeicher_deaktivieren.Checked Then
            Me.cb_komfortmodus_aktivieren.Checked = False
        End If
        Me.cb_komfortmodus_aktivieren.Enabled = Not Me.cb_bildspeicher_deaktivieren.Checked
    End Sub
End Class
