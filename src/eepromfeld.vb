''' <summary>
''' A two-character text box bound to one storage byte (mybyte) on one page (myside); it accepts
''' only hex digits and backspace, and turns its text red on each accepted key to mark an edit.
''' </summary>
Public Class eepromfeld : Inherits TextBox

    Public mybyte As Short
    Public myside As Short
    Sub New(ByVal l_byte As Short, ByVal l_side As Short)

        MyBase.New()
        Me.MaxLength = 2
        Me.Width = 30
        mybyte = l_byte
        myside = l_side

    End Sub
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (Asc(e.KeyChar) >= 48 AndAlso Asc(e.KeyChar) <= 57) OrElse (Asc(e.KeyChar) >= 65 AndAlso Asc(e.KeyChar) <= 70) OrElse (Asc(e.KeyChar) >= 97 AndAlso Asc(e.KeyChar) <= 102) OrElse (Asc(e.KeyChar) = 8) Then
            Me.ForeColor = Color.Red
        Else
            e.Handled = True
        End If


    End Sub
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'eepromfeld
        '
        Me.ResumeLayout(False)

    End Sub
End Class
