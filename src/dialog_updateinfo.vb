''' <summary>
''' Asks the user whether to update now: the update button closes the dialog with OK and the
''' postpone button with Cancel, so the caller acts on the returned DialogResult. On load,
''' set_string supplies the label and button texts, and the installed version is read from the
''' application's assembly info.
''' </summary>
Public Class dialog_updateinfo

   
    
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting DialogResult before Close lets ShowDialog return OK to the caller.
    ''' </summary>
    Private Sub b_update_Click(sender As System.Object, e As System.EventArgs) Handles b_update.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel here only means postponing the update.
    ''' </summary>
    Private Sub b_spaeter_Click(sender As System.Object, e As System.EventArgs) Handles b_spaeter.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub dialog_updateinfo_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = set_string(1429, "Es gibt eine neuere Configo Version zum Download!")
        b_update.Text = set_string(1430, "Configo aktualisieren")
        b_spaeter.Text = set_string(1431, "später aktualisieren")
        l_instVersion.Text = My.Application.Info.Version.ToString
        l_IhreVersion.Text = set_string(1432, "Ihre Version") & ":"
        l_AktuelleVerison.Text = set_string(1433, "Aktuelle Version") & ":"

    End Sub
End Class
