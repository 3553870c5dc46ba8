''' <summary>
''' Edits the short-message settings of a device's EEPROM image. On Shown, the captions come from
''' set_string, each with a German fallback text. For devices whose name contains IVW2220 or
''' IVW3011, the feature checkbox is hidden and the three group combos are never loaded. Otherwise,
''' the checkbox reflects get_bit(0, 15, 7), and the combos are bound to addresses 56, 57 and 58.
''' Toggling the checkbox writes the bit straight to storage. Closing resets the opening button,
''' refreshes the owner's window and clears form_main.tastendialog.
''' </summary>
Public Class dialog_sms
    ''' <summary>
    ''' Bild des 64 Bit Grafik-EEPROMs
    ''' </summary>
    Public myeeprom As eeprom

    ''' <summary>
    ''' Besitzer dieses fensters.
    ''' </summary>
    Private myowner As obdavio_device
    ''' <summary>
    ''' control auf dem der dialog offen ist
    ''' </summary>
    Private mycontrol As dialog_skyline.skylinetaste

    Public Sub New(ByVal owner As System.Windows.Forms.Control, ByVal ownerdevice As ecoos)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.
        myowner = ownerdevice
        myeeprom = ownerdevice.o_stoarage
        ' mycontrol is set only when the owner is a skylinetaste; otherwise it stays Nothing,
        ' which FormClosed checks before touching it.
        If owner.ToString.Contains("skylinetaste") Then
            mycontrol = owner
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Dialogfeldergebnis festlegen
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dialog_sms_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown


        Me.Text = set_string(1305, "Kurzmitteilungen")
        Me.cb_SMS_Feature.Text = set_string(1278, "Kurzmitteilungen empfangen")
        Me.gruppe_sms.Text = set_string(1279, "Kurzmitteilungsgruppe:")
        Me.l_gruppe1.Text = set_string(782, "Gruppe I")
        Me.l_gruppe2.Text = set_string(781, "Gruppe II")
        Me.l_gruppe3.Text = set_string(780, "Gruppe III")
        If Me.myowner.name.Contains("IVW2220") Or Me.myowner.name.Contains("IVW3011") Then
            Me.cb_SMS_Feature.Visible = False
        Else
            ' Assigning Checked raises CheckedChanged only when the value differs from the current
            ' one, which writes the same bit back and syncs gruppe_sms visibility.
            Me.cb_SMS_Feature.Checked = Me.myowner.o_stoarage.get_bit(0, 15, 7)
            Me.cb_gruppe1.InitializeItems(0, 63, "", -1, False)
            ' Each combo gets identical item setup before load_my_address ties it to its own
            ' storage address.
            Me.cb_gruppe1.load_my_address(0, 56, Me.myowner.o_stoarage)
            Me.cb_gruppe2.InitializeItems(0, 63, "", -1, False)
            Me.cb_gruppe2.load_my_address(0, 57, Me.myowner.o_stoarage)
            Me.cb_gruppe3.InitializeItems(0, 63, "", -1, False)
            Me.cb_gruppe3.load_my_address(0, 58, Me.myowner.o_stoarage)
        End If

    End Sub

    Private Sub dialog_sms_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not Me.mycontrol Is Nothing Then
            ' Clears the click flag on the button that opened this dialog, so it can be clicked
            ' again.
            mycontrol.isclicked = False
        End If
        myowner.myfenster.Refresh()
        form_main.tastendialog = False
    End Sub

    Private Sub cb_SMS_Feature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_SMS_Feature.CheckedChanged
        Me.myowner.o_stoarage.set_bit(0, 15, 7, Me.cb_SMS_Feature.Checked)
        Me.gruppe_sms.Visible = Me.cb_SMS_Feature.Checked
    End Sub
End Class
