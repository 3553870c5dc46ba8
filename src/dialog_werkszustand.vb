''' <summary>
''' Asks whether devices should start from the factory state or be read from programmed units, with
''' the factory option preselected. Weiter returns OK and Abbrechen returns Cancel as the
''' DialogResult.
''' </summary>
Public Class dialog_werkszustand

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs)

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_werkszustand_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'multilanguage
        rb_werkszustand.Text = set_string(1185, "Erstinbetriebnahme (Werkszustand)")
        ' Each caption is set through set_string with a numeric id and a German default text.
        l_ladezeiten1.Text = set_string(1186, "Ladezeiten pro TKISV < 5 sec.")
        rb_auslesen.Text = set_string(1187, "Programmierte Geräte auslesen")
        l_ladezeiten2.Text = set_string(1188, "Ladezeiten pro TKISV > 5 min.")
        b_weiter.Text = set_string(1189, "Weiter")
        b_abbrechen.Text = set_string(8, "Abbrechen")

        ' The factory-state option is preselected, so pressing Weiter without changing anything
        ' chooses it.
        rb_werkszustand.Checked = True

        PictureBox1.Image = SystemIcons.Exclamation.ToBitmap
        PictureBox2.Image = SystemIcons.Exclamation.ToBitmap
    End Sub

    Private Sub b_abbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_abbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub b_weiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_weiter.Click
        ' Setting DialogResult on a modally shown form closes it, so unlike the cancel button this
        ' handler needs no Close call.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
