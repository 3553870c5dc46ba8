' Handlers of dialog_cai2000 write dialog settings straight into page 0 of the owner's storage.
' The nested cai2000taste control puts a clickable key over Panel1, shows its current function as
' a tooltip, and on click either explains the key in a message box or opens a settings dialog.
' form_main.tastendialog acts as a shared single-open guard: every opener checks that it is False
' and then sets it True, so only one key dialog opens at a time.
Partial Public Class dialog_cai2000
    Inherits System.Windows.Forms.Form

    Private Sub cb_etagenvideof_aktivieren_CheckedChanged(sender As Object, e As EventArgs) Handles cb_etagenvideof_aktivieren.CheckedChanged
        ' Bit 5 of byte 15 on page 0 follows the check box state on every change.
        myowner.o_stoarage.set_bit(0, 15, 5, cb_etagenvideof_aktivieren.Checked)
    End Sub

    Private Sub b_sms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sms.Click
        ' tastendialog stays True after the dialog opens, so further clicks here and on every
        ' cai2000taste key are ignored until it is reset.
        If form_main.tastendialog = False Then
            form_main.tastendialog = True
            Dim newD As New dialog_sms(Fvm1000Button, myowner)
            newD.StartPosition = FormStartPosition.CenterScreen

            newD.Show(Me)
        End If
    End Sub


    Private Sub cb_gruppe1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe1.SelectedIndexChanged
        ' The selected index itself is stored as the byte value, so the list order must match the
        ' stored group codes. Groups 1–3 use bytes 59, 60 and 61, and -1 with no selection would
        ' be passed on as is.
        myowner.o_stoarage.set_byte(0, 59, cb_gruppe1.SelectedIndex, True)
    End Sub
    Private Sub cb_gruppe2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe2.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 60, cb_gruppe2.SelectedIndex, True)
    End Sub
    Private Sub cb_gruppe3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_gruppe3.SelectedIndexChanged
        myowner.o_stoarage.set_byte(0, 61, cb_gruppe3.SelectedIndex, True)
    End Sub
    Class cai2000taste
        Inherits Windows.Forms.Control
        ''' <summary>
        ''' mypanel fills the whole control, so it is the surface that receives clicks and carries
        ''' the border and tooltip.
        ''' </summary>
        Private mypanel As Panel
        Public x, y As Int16
        Public i_byte As Int16
        Public myname As String = ""
        Private index As Int16
        Private mywindow As dialog_cai2000
        Private _graphics As Graphics
        Private toolTip1 As New ToolTip()
        Public isclicked As Boolean = False
        ''' <summary>
        ''' index alone decides the key's tooltip and click behaviour. myname is set only for key 4,
        ''' whose dialog uses it as its title.
        ''' </summary>
        Sub New(ByVal l_index As Int16, ByVal l_x As Int16, ByVal l_y As Int16, ByVal l_f As Single, ByVal l_i_byte As Int16, ByVal l_mywindow As dialog_cai2000)
            x = l_x
            y = l_y
            i_byte = l_i_byte
            mywindow = l_mywindow
            mypanel = New Panel
            Controls.Add(mypanel)
            mypanel.Dock = DockStyle.Fill
            Top = y
            Left = x
            Height = 10
            Width = 24
            Cursor = Cursors.Hand
            index = l_index
            Select Case index
                Case 4
                    myname = set_string(981, "ecoos Taste 4").Replace("ecoos", "Carus")
            End Select


            ' Transparent back colours on both the control and its panel let Panel1 behind the key
            ' show through.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Me.BackColor = Color.Transparent
            mypanel.BackColor = Color.Transparent

            addtooltip()

            ' The Graphics from CreateGraphics is held for the control's lifetime and released in
            ' Dispose.
            _graphics = CreateGraphics()
            mywindow.Panel1.Controls.Add(Me)
            AddHandler Click, AddressOf myClick
            AddHandler Paint, AddressOf drawme
            ' Click is wired on both the control and the filling panel, so a click anywhere on the
            ' key reaches myClick.
            AddHandler mypanel.Click, AddressOf myClick
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _graphics IsNot Nothing Then
                _graphics.Dispose()
                _graphics = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub myClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If form_main.tastendialog = False Then
                isclicked = True
                ' Refresh raises Paint, where drawme gives the panel a sunken border while
                ' isclicked is True.
                Refresh()

                Select Case index
                    Case 1
                        ' MessageBox.Show is modal, so the key stays sunken until the box is
                        ' closed. The title has "ecoos" replaced by "Carus".
                        MessageBox.Show(set_string(982, "Menu-Up Taste"), set_string(983, "ecoos Taste 1").Replace("ecoos", "Carus"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                        isclicked = False
                        Refresh()
                    Case 2
                        MessageBox.Show(set_string(984, "Menu-Down Taste"), set_string(985, "ecoos Taste 2").Replace("ecoos", "Carus"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                        isclicked = False
                        Refresh()
                    Case 3
                        MessageBox.Show(set_string(986, "Menu Taste"), set_string(987, "ecoos Taste 3").Replace("ecoos", "Carus"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                        isclicked = False
                        Refresh()
                    Case 4
                        ' Key 4 opens a modeless dialog and leaves isclicked True and the border
                        ' sunken. tastendialog then blocks every other key until it is cleared.
                        mypanel.BorderStyle = BorderStyle.Fixed3D
                        form_main.tastendialog = True
                        Dim newD As New dialog_ecoos_taste(Me, mywindow.myowner)
                        newD.Text = myname
                        newD.StartPosition = FormStartPosition.CenterScreen
                        newD.Show(mywindow)
                    Case 5
                        MessageBox.Show(set_string(988, "Bild Taste"), set_string(989, "ecoos Taste 5").Replace("ecoos", "Carus"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                        isclicked = False
                        Refresh()
                    Case 6
                        MessageBox.Show(set_string(324, "Ruftonabschaltung"), set_string(990, "ecoos Taste 6").Replace("ecoos", "Carus"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, CType(0, MessageBoxOptions), False)
                        isclicked = False
                        Refresh()
                End Select
            End If
        End Sub

        Public Sub addtooltip()
            Select Case index
                Case 1
                    toolTip1.SetToolTip(mypanel, set_string(982, "Menu-Up Taste"))
                Case 2
                    toolTip1.SetToolTip(mypanel, set_string(984, "Menu-Down Taste"))
                Case 3
                    toolTip1.SetToolTip(mypanel, set_string(986, "Menu Taste"))
                Case 4
                    ' Key 4's tooltip comes from byte 13 of page 0. Bit 2 set shows "Licht".
                    ' Otherwise the two-bit field starting at bit 5 picks the text: binary 10
                    ' gives 2, the "Rufumleitung SN: " text, followed by the number held in 20
                    ' bits from bit 3 of byte 3.
                    If mywindow.myowner.o_stoarage.get_bit(0, 13, 2) Then
                        toolTip1.SetToolTip(mypanel, set_string(196, "Licht"))
                    Else
                        Select Case Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 13, 5, 2))
                            Case 0
                                toolTip1.SetToolTip(mypanel, set_string(134, "Steuerfunktion 8"))
                            Case 1
                                toolTip1.SetToolTip(mypanel, set_string(980, "Türöffnerautomatik"))
                            Case 2
                                toolTip1.SetToolTip(mypanel, set_string(326, "Rufumleitung SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                            Case 3
                                toolTip1.SetToolTip(mypanel, set_string(327, "Internruf SN: ") & Bin2Dec(mywindow.myowner.o_stoarage.get_bits(0, 3, 3, 20)))
                        End Select

                    End If
                Case 5
                    toolTip1.SetToolTip(mypanel, set_string(414, "Bildtaste"))
                Case 6
                    toolTip1.SetToolTip(mypanel, set_string(413, "Ruf AUS-Taste"))

            End Select
            ' The text reflects storage as it is when addtooltip runs, so it must be called again
            ' after those bits change.
            toolTip1.Active = True
        End Sub
        Sub drawme(ByVal sender As Object, ByVal e As PaintEventArgs)
            If isclicked Then
                ' Paint only switches the panel border. The key draws nothing else, so its look is
                ' Panel1's picture plus this border.
                mypanel.BorderStyle = BorderStyle.Fixed3D
            Else
                mypanel.BorderStyle = BorderStyle.None
            End If

        End Sub
    End Class
End Class
