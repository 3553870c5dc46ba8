''' <summary>
''' Modal text-entry dialog: OK and Cancel set the matching DialogResult and close, so a caller
''' using ShowDialog reads the outcome and then TextBox1. On load, the button captions come from
''' set_string and the box is cleared. Focus is set again on Shown, because focus requested during
''' Load may not take effect before the form is visible.
''' </summary>
Public Class OBDAVIOInputBox

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub OBDAVIOInputBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cancel_Button.Text = set_string(8, "Abbrechen")
        Me.OK_Button.Text = set_string(7, "OK")
        TextBox1.Text = ""
        TextBox1.Focus()

    End Sub

    Private Sub OBDAVIOInputBox_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TextBox1.Focus()

    End Sub
End Class
