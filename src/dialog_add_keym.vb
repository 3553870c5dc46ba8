''' <summary>
''' Dialog for adding keys to the owner's mykeys collection, which is keyed by newkey.Key so that
''' duplicates are refused. After each key is added, the owner dialog re-sorts its list and selects
''' the new entry, and this dialog stays open for the next key.
''' </summary>
Public Class dialog_add_keym
    Public mykeys As Collection
    Public myowner As dialog_tLeser_M
    Private Wert As String

    ''' <summary>
    ''' Shows Wert in the key box as white text on red and moves focus to the description field.
    ''' </summary>
    Private Sub Wertübergabe()
        Me.tb_key.BackColor = Color.Red
        Me.tb_key.ForeColor = Color.White
        Me.tb_key.Text = Me.Wert
        tb_bezeichnung.Focus()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Me.tb_key.Text.Length = 0 Then
            Exit Sub
        End If
        ' The entered text is prefixed with eight zeros and passed to Modul_OBDAVIO.Right with
        ' length 8. The tkey_m built from it supplies the Key used for both the duplicate check
        ' and Add.
        Dim newkey As New tkey_m(Modul_OBDAVIO.Right("00000000" + Me.tb_key.Text, 8), Me.tb_bezeichnung.Text)
        ' On a duplicate, both fields keep their text so the user can correct them.
        If Me.mykeys.Contains(newkey.Key) Then
            MessageBox.Show(set_string(795, "Schlüssel ist bereits vorhanden"))
        Else
            Me.mykeys.Add(newkey, newkey.Key)
            Me.tb_key.Text = ""
            Me.tb_bezeichnung.Text = ""
            Me.tb_key.BackColor = Color.White
            Me.tb_key.ForeColor = Color.Black
            Me.myowner.sortlist()
            Me.myowner.lb_n_key.SelectedItem = newkey
        End If
        tb_key.Focus()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub tb_key_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_key.TextChanged
        ' Typing enables OK, but clearing the box never disables it here; the empty-text check in
        ' OK_Button_Click covers that case.
        If tb_key.TextLength > 0 Then Me.OK_Button.Enabled = True
    End Sub


    Private Sub dialog_add_keym_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(2, "Schließen")
        Me.Text = set_string(759, "Schlüssel dem Projekt hinzufügen")
        Me.Label1.Text = set_string(760, "Key: ")
        Me.Label2.Text = set_string(761, "Bezeichnung: ")
        Me.OK_Button.Text = set_string(1128, "Hinzufügen")
    End Sub

    Private Sub dialog_add_keym_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        tb_key.Focus()
    End Sub


End Class
