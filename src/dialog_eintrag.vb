''' <summary>
''' Edits one display entry of an owning window. On load it takes its field labels from the first
''' five grid column headers and disables four of that window's buttons. It also shows either the
''' phone number field or the two serial number fields, depending on cb_fbo1100. OK and Übernehmen
''' copy the fields into myeintrag and the selected grid row, then sort by the first column;
''' Übernehmen also asks the window to add another entry. Closing in any way re-enables the buttons,
''' and Cancel removes the selected row once neweintrag is set, as Übernehmen does.
''' </summary>
Public Class dialog_eintrag
    Public mygridview As DataGridView
    Public myeintrag As dialog_ami11603.displayeintrag
    Public neweintrag As Boolean = False

    ''' <summary>
    ''' Blank serial and apartment boxes become "0" before copying. A selected grid row is required.
    ''' Cell 3 takes the entry's own TelNr rather than the text box, and the sort may move the
    ''' edited row.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        If tb_sn1.Text = "" Then tb_sn1.Text = "0"
        If tb_sn2.Text = "" Then tb_sn2.Text = "0"
        If tb_anr.Text = "" Then tb_anr.Text = "0"
        If Not (myeintrag Is Nothing) Then
            myeintrag.Name = tb_name.Text
            myeintrag.SN1 = tb_sn1.Text
            myeintrag.SN2 = tb_sn2.Text
            myeintrag.Appartmentnr = tb_anr.Text
            mygridview.SelectedRows(0).Cells(0).Value = tb_name.Text
            mygridview.SelectedRows(0).Cells(1).Value = tb_sn1.Text
            mygridview.SelectedRows(0).Cells(2).Value = tb_sn2.Text
            mygridview.SelectedRows(0).Cells(3).Value = myeintrag.TelNr
            mygridview.SelectedRows(0).Cells(4).Value = tb_anr.Text
            mygridview.Sort(mygridview.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' Removal failures, such as having no selected row, are ignored so the dialog still
        ' closes.
        If neweintrag = True Then
            Try
                myeintrag.Remove(mygridview.SelectedRows(0))
            Catch
            End Try
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Guarded because myeintrag may be Nothing; this undoes the disabling done in Load.
    ''' </summary>
    Private Sub dialog_eintrag_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Not IsNothing(myeintrag) Then
            myeintrag.mywindow.b_bearbeiten.Enabled = True
            myeintrag.mywindow.b_hinzufuegen.Enabled = True
            myeintrag.mywindow.b_Loeschen.Enabled = True
            myeintrag.mywindow.b_AlleLoeschen.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reads myeintrag without a Nothing check, so it and mygridview must be set before the form
    ''' loads. A PromptChar of " " shows unfilled apartment number positions as spaces.
    ''' </summary>
    Private Sub dialog_eintrag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = mygridview.Columns(0).HeaderText
        l_sn1.Text = mygridview.Columns(1).HeaderText
        l_sn2.Text = mygridview.Columns(2).HeaderText
        l_telnr.Text = mygridview.Columns(3).HeaderText
        Label4.Text = mygridview.Columns(4).HeaderText
        b_uebernehmen.Text = set_string(1130, "Übernehmen")
        Me.Text = set_string(1418, "Displayeintrag")
        myeintrag.mywindow.b_bearbeiten.Enabled = False
        myeintrag.mywindow.b_hinzufuegen.Enabled = False
        myeintrag.mywindow.b_Loeschen.Enabled = False
        myeintrag.mywindow.b_AlleLoeschen.Enabled = False
        tb_anr.PromptChar = " "c

        tb_TelNr.Visible = myeintrag.mywindow.cb_fbo1100.Checked
        l_telnr.Visible = myeintrag.mywindow.cb_fbo1100.Checked
        tb_sn1.Visible = Not (myeintrag.mywindow.cb_fbo1100.Checked)
        l_sn1.Visible = Not (myeintrag.mywindow.cb_fbo1100.Checked)
        tb_sn2.Visible = Not (myeintrag.mywindow.cb_fbo1100.Checked)
        l_sn2.Visible = Not (myeintrag.mywindow.cb_fbo1100.Checked)

    End Sub

    ''' <summary>
    ''' Sets neweintrag first, so a later Cancel removes the currently selected row.
    ''' </summary>
    Private Sub b_uebernehmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_uebernehmen.Click
        neweintrag = True
        If tb_sn1.Text = "" Then tb_sn1.Text = "0"
        If tb_sn2.Text = "" Then tb_sn2.Text = "0"
        If tb_anr.Text = "" Then tb_anr.Text = "0"
        Try
            myeintrag.Name = tb_name.Text
            myeintrag.SN1 = tb_sn1.Text
            myeintrag.SN2 = tb_sn2.Text
            myeintrag.Appartmentnr = tb_anr.Text
            mygridview.SelectedRows(0).Cells(0).Value = tb_name.Text
            mygridview.SelectedRows(0).Cells(1).Value = tb_sn1.Text
            mygridview.SelectedRows(0).Cells(2).Value = tb_sn2.Text
            mygridview.SelectedRows(0).Cells(3).Value = myeintrag.TelNr
            mygridview.SelectedRows(0).Cells(4).Value = tb_anr.Text
            mygridview.Sort(mygridview.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            ' Errors anywhere in this block are shown to the user. Focus then returns to the name for the
            ' next entry.
            myeintrag.mywindow.eintrag_hinzufuegen()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        tb_name.Focus()

    End Sub


    ''' <summary>
    ''' Derives both serial numbers from the phone number. The text is left-padded with F, cut to
    ''' ten characters by Modul_OBDAVIO.Right, and its two five-character halves are parsed as
    ''' hexadecimal; for example, halves "FFFFF" and "FF123" give 1048575 and 1044771. A non-hex
    ''' character makes CInt throw. The boxes are written only while the form is visible.
    ''' </summary>
    Private Sub tb_TelNr_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_TelNr.Leave
        Dim mytel As String = "FFFFFFFFFF" & tb_TelNr.Text

        mytel = Modul_OBDAVIO.Right(mytel, 10)
        If Me.Visible = True Then
            tb_sn1.Text = CStr(CInt("&H" & mytel.Substring(0, 5)))
            tb_sn2.Text = CStr(CInt("&H" & mytel.Substring(5, 5)))
        End If


    End Sub
End Class
