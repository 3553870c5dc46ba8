''' <summary>
''' Lets the user choose which device groups are available (obdavio and Jung BELSAVEX) and set
''' related options. The obdavio and belsavex settings are snapshotted when the dialog is shown. OK
''' checks the choice and saves the settings, while Cancel or any other way of closing writes the
''' snapshot back. After saving, the video windows of visible BELSAVEX devices are rebuilt and the
''' main tree is refreshed. Ticking or clearing a checkbox immediately shows or hides the alarm menu
''' item or the TKISV checkbox.
''' </summary>
Public Class dialog_optionen

    ''' <summary>
    ''' Values of the two group settings as they were when the dialog appeared, used to undo changes
    ''' on Cancel or close.
    ''' </summary>
    Private b_obdavio As Boolean
    Private b_belsavex As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With both groups unchecked a message is shown and the dialog stays open without saving
        ' anything.
        If Not (ObdavioCheckBox.Checked Or JungBelsavexCheckBox.Checked) Then
            MessageBox.Show(set_string(1023, "Mindestens eine Gerätegruppe muss aktiviert werden"))
            Exit Sub
        End If
        My.MySettings.Default.Save()
        Dim dev As obdavio_device
        For Each project As obdavio_project In form_main.o_projektliste
            For Each dev In project.geraeteliste
                ' Only visible BELSAVEX devices with video configuration get their window closed and
                ' reopened, so it is rebuilt with the changed options.
                If dev.ToString.Contains("BelsavexDevice") And dev.is_visible Then
                    Dim tis As BelsavexDevice = CObj(dev)
                    If tis.videokonfiguration Then
                        tis.myfenster.Close()
                        tis.display(project)
                    End If
                End If
            Next
        Next
        ' Must be set before Close, otherwise the FormClosing handler would treat this as a cancel
        ' and put the snapshot back over the just-saved group settings.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        form_main.UpdateTree(False)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Restores only the in-memory settings; nothing is saved here.
        My.Settings.obdavio = b_obdavio
        My.Settings.belsavex = b_belsavex
        Me.Close()
    End Sub

    Private Sub dialog_optionen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window any way other than OK undoes the group choices like Cancel does.
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then
            My.Settings.obdavio = b_obdavio
            My.Settings.belsavex = b_belsavex
        End If
    End Sub

    Private Sub dialog_optionen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        b_obdavio = My.Settings.obdavio
        b_belsavex = My.Settings.belsavex
    End Sub

    Private Sub ObdavioCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObdavioCheckBox.CheckedChanged
        form_main.AlarmierungMenuItem.Visible = ObdavioCheckBox.Checked
    End Sub

    Private Sub dialog_optionen_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        JungBelsavexCheckBox.Text = set_string(877, "Jung BELSAVEX")
        Text = set_string(940, "Optionen")
        GroupBox1.Text = set_string(876, "Verfügbare Gerätegruppe")
        OK_Button.Text = set_string(7, "OK")
        cb_updates.Text = set_string(1165, "Automatically look for updates")
        TkisvConfigCheckBox.Text = set_string(1191, "Erweiterte TKISV-Konfiguration")
    End Sub

    Private Sub JungBelsavexCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles JungBelsavexCheckBox.CheckedChanged
        ' The TKISV option is shown only while the BELSAVEX group is enabled.
        TkisvConfigCheckBox.Visible = JungBelsavexCheckBox.Checked
    End Sub
End Class
