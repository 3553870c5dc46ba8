' Clears myowner.is_visible whenever this form closes, whatever the close reason.
Partial Public Class dialog_e60
    Inherits System.Windows.Forms.Form

    Private Sub dialog_e60_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosed fires only after closing completes, so a cancelled close leaves the flag set.
        myowner.is_visible = False
    End Sub

End Class
