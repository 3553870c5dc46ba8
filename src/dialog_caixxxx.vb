''' <summary>
''' Draws the CAI intercom dialog. draw_imm picks the background picture from the model prefix of
''' the owner's s_name, and for models with key modules it builds and shows one or two columns of
''' ten carustaste keys through draw_modul_0010. Clicking a key opens dialog_imm_taste on that key's
''' start byte and side of the owner's storage, and form_main.tastendialog keeps only one such
''' dialog open at a time.
''' </summary>
Public Class dialog_caixxxx
    Inherits dialog_imm

    Protected Overrides Sub draw_imm()
        ' The height is fixed, while the width is taken from the chosen picture at the end.
        Panel1.Height = 350
        Panel1.BackgroundImageLayout = ImageLayout.Zoom

        ' Only the text before the colon, set in show_me, picks the picture and the module layout.
        ' CAIxxxx (not yet probed) is the base module alone, as standard() loads it.
        Select Case myowner.s_name.Split(":")(0)
            Case "CAI1000", "CAIxxxx"
                Panel1.BackgroundImage = My.Resources.cai1000
            Case "CAI1100"
                Panel1.BackgroundImage = My.Resources.cai1100
                ' The first module sits at x 25, so its keys land at x 310, are kept in
                ' immtasten(0) and are made visible.
                draw_modul_0010(25, 35, f, 1)
                l_tasten_anklicken.Visible = True
                For Each tx As immtaste In immtasten(0)
                    tx.Visible = True
                Next
            Case "CAI1200"
                Panel1.BackgroundImage = My.Resources.cai1200
                draw_modul_0010(25, 35, f, 1)
                l_tasten_anklicken.Visible = True

                For Each tx As immtaste In immtasten(0)
                    tx.Visible = True
                Next
                ' CAI1200 adds a second module at x 197 (keys at x 482), kept in immtasten(1) as
                ' side 2.
                draw_modul_0010(197, 35, f, 2)
                l_tasten_anklicken.Visible = True

                For Each tx As immtaste In immtasten(1)
                    tx.Visible = True
                Next
            Case "CAI2100"
                Panel1.BackgroundImage = My.Resources.cai2100
            Case "CAI2200"
                Panel1.BackgroundImage = My.Resources.cai2200

                ' CAI2200 draws its single module at the right-hand position x 197 but still as
                ' side 1, in immtasten(0).
                draw_modul_0010(197, 35, f, 1)
                l_tasten_anklicken.Visible = True

                For Each tx As immtaste In immtasten(0)
                    tx.Visible = True
                Next
        End Select

        ' Matching the panel width to the image width lets the zoomed picture fill the panel.
        Panel1.Width = Panel1.BackgroundImage.Width
    End Sub


    Private Sub draw_modul_0010(x As Int16, y As Int16, f As Single, side As Int16)

        ' k is only the label prefix: 1 for side 1 and 2 for any higher side, giving for example
        ' "2. Tastenmodul Taste 1".
        Dim k As Int16 = 1
        If side > 1 Then k = 2
        ' The scale passed in is overwritten, so every key is built with f = 2.
        f = 2

        ' Keys are created only while the side's list is empty, so repeated draw_imm calls reuse
        ' the existing keys instead of stacking duplicates.
        If immtasten(side - 1).Count = 0 Then
            ' Keys sit at x + 285, about 22 px apart. Key n gets start byte 32 + 8·(n − 1), so the
            ' ten keys start at bytes 32 to 104 in steps of 8.
            immtasten(side - 1).Add(New carustaste(k & set_string(996, ". Tastenmodul Taste 1"), x + 285, y + 35, f, 32, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(997, ". Tastenmodul Taste 2"), x + 285, y + 57, f, 40, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(998, ". Tastenmodul Taste 3"), x + 285, y + 79, f, 48, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(999, ". Tastenmodul Taste 4"), x + 285, y + 102, f, 56, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(1000, ". Tastenmodul Taste 5"), x + 285, y + 124, f, 64, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(1001, ". Tastenmodul Taste 6"), x + 285, y + 146, f, 72, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(1002, ". Tastenmodul Taste 7"), x + 285, y + 168, f, 80, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(1003, ". Tastenmodul Taste 8"), x + 285, y + 191, f, 88, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(1004, ". Tastenmodul Taste 9"), x + 285, y + 213, f, 96, Me, side))
            immtasten(side - 1).Add(New carustaste(k & set_string(1005, ". Tastenmodul Taste 10"), x + 285, y + 235, f, 104, Me, side))
        End If

    End Sub

    ''' <summary>
    ''' The empty override replaces the base handling of Panel1's Paint, so this dialog adds no
    ''' drawing of its own there.
    ''' </summary>
    Protected Overrides Sub dialog_imm_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Class carustaste
        Inherits immtaste
        Private mypanel As Panel
        ''' <summary>
        ''' The base constructor runs first. A transparent panel is then docked over the whole key
        ''' to take clicks, the border and the tooltip, and the width is widened to 30.
        ''' </summary>
        Sub New(s_name As String, l_x As Int16, l_y As Int16, l_f As Single, l_i_byte As Int16, l_mywindow As dialog_imm, l_side As Int16)
            MyBase.New(s_name, l_x, l_y, l_f, l_i_byte, l_mywindow, l_side)
            mypanel = New Panel
            Controls.Add(mypanel)
            mypanel.Dock = DockStyle.Fill

            Width = 30

            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Me.BackColor = Color.Transparent
            mypanel.BackColor = Color.Transparent

            AddHandler mypanel.Click, AddressOf myClick

            ' tooltipowner is set before addtooltip is called, so the tooltip can go on the panel
            ' that covers the control.
            tooltipowner = mypanel

            addtooltip()
        End Sub

        Overrides Sub drawme(sender As Object, e As PaintEventArgs)
            If isclicked Then
                mypanel.BorderStyle = BorderStyle.Fixed3D
            Else
                mypanel.BorderStyle = BorderStyle.None
            End If
        End Sub
        Protected Overrides Sub myClick(sender As Object, e As EventArgs)
            ' The dialog receives the owner's storage, this key's start byte and its side, and
            ' opens modeless. The key stays sunken and tastendialog stays True until they are
            ' cleared.
            If form_main.tastendialog = False Then
                mypanel.BorderStyle = BorderStyle.Fixed3D
                form_main.tastendialog = True
                Dim newD As New dialog_imm_taste(Me)
                newD.Text = Me.myname
                newD.speicher = mywindow.myowner.o_stoarage
                newD.startbyte = i_byte
                newD.side = side
                isclicked = True

                newD.Show(mywindow)
            End If
        End Sub
    End Class
End Class
