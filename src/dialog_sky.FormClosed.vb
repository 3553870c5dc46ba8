Partial Public Class dialog_sky
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FormClosed runs only after closing has gone through. If a FormClosing handler cancels, this
    ''' does not run and is_visible stays as it was.
    ''' </summary>
    Private Sub dialog_sky_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This clears the opener's shown flag however the dialog was closed, whether by the user,
        ' by code or by the owner closing.
        myowner.is_visible = False
    End Sub

End Class
