''' <summary>
''' Edits one device's group of four camera inputs. init fills the owner's shared kameranames table
''' with default names and binds four text boxes and four address combo boxes to rows nummer*4 to
''' nummer*4+3 through their Tag values. Edits then flow back into that table: a name goes to column
''' 1, and a combo index goes to column 2 and is pushed to the dialog's step labels. myowner must be
''' set before init, and enable and disable switch colours and input state together.
''' </summary>
Public Class FVU_dev
    ''' <summary>
    ''' Owner holding the shared camera table (row = camera, column 1 = name, column 2 = AS
    ''' selection index) and the storage passed to the combo boxes.
    ''' </summary>
    Public myowner As ControllerForm
    ''' <summary>
    ''' Stays Nothing until the end of init, so ASwasChaged does nothing for changes raised while
    ''' init is still running.
    ''' </summary>
    Private mywindow As dialog_fvu1401
    '#######################################################################################################
    '##### init     ########################################################################################

    Public Sub init(ByVal nummer As Short, ByVal l_mywindow As dialog_fvu1401)
        Dim i As Int16
        H1.Text = set_string(1436, "Gerät") & Environment.NewLine & set_string(1437, "M=Master") & Environment.NewLine & set_string(1438, "S=Slave")
        ' Split(" ")(0) keeps only the first word of the camera text for the short column headers.
        H2.Text = set_string(253, "Kamera").Split(" ")(0) & Environment.NewLine & set_string(1439, "Eingang")
        H3.Text = set_string(253, "Kamera").Split(" ")(0) & Environment.NewLine & set_string(225, "AS-Adresse")
        H4.Text = set_string(253, "Kamera").Split(" ")(0) & Environment.NewLine & set_string(1411, "Name")
        For i = 0 To 3
            ' In VB a string compares equal to Nothing both when it is Nothing and when it is
            ' empty, so either case sets column 0 to "d" and column 1 to "", which lets the Length
            ' test below run safely.
            If myowner.kameranames(nummer * 4 + i, 1) = Nothing Then
                myowner.kameranames(nummer * 4 + i, 0) = "d"
                myowner.kameranames(nummer * 4 + i, 1) = ""
            End If
            ' Empty names get a default, e.g. nummer 0, i 2 gives "Master-IN3", and nummer 2, i 0
            ' gives "Slave2-IN1".
            If myowner.kameranames(nummer * 4 + i, 1).Length <= 0 Then
                If nummer = 0 Then
                    myowner.kameranames(nummer * 4 + i, 1) = "Master-IN" & CStr(i + 1)
                Else
                    myowner.kameranames(nummer * 4 + i, 1) = "Slave" & CStr(nummer) & "-IN" & CStr(i + 1)
                End If

            End If

        Next
        ' Each Tag is set before its Text because setting Text raises TextChanged, whose handler
        ' writes into the row named by Tag.
        TextBox1.Tag = nummer * 4 + 0
        TextBox1.Text = myowner.kameranames(nummer * 4 + 0, 1)
        TextBox2.Tag = nummer * 4 + 1
        TextBox2.Text = myowner.kameranames(nummer * 4 + 1, 1)
        TextBox3.Tag = nummer * 4 + 2
        TextBox3.Text = myowner.kameranames(nummer * 4 + 2, 1)
        TextBox4.Tag = nummer * 4 + 3
        TextBox4.Text = myowner.kameranames(nummer * 4 + 3, 1)
        ' Only slaves relabel L1, as "S" plus the number; device 0 keeps its existing text.
        If nummer <> 0 Then
            L1.Text = "S" & nummer
        End If
        ' The address index skips 16 slots from device 4 on, e.g. nummer 3, input 4 gives 15,
        ' while nummer 5, input 2 gives 5*4+1+16 = 37.
        Dim add As Int16 = 0
        If nummer > 3 Then
            add = 16
        End If
        ' The handlers below treat the last item of each list as "deactivated".
        As_combobox1.InitializeItems(0, 63, "", 0, True)
        As_combobox2.InitializeItems(0, 63, "", 0, True)
        As_combobox3.InitializeItems(0, 63, "", 0, True)
        As_combobox4.InitializeItems(0, 63, "", 0, True)
        ' Any SelectedIndexChanged raised while loading updates column 2 but skips relabelling,
        ' because mywindow is assigned only afterwards.
        As_combobox1.load_my_address(0, nummer * 4 + add, myowner.o_stoarage)
        As_combobox2.load_my_address(0, nummer * 4 + 1 + add, myowner.o_stoarage)
        As_combobox3.load_my_address(0, nummer * 4 + 2 + add, myowner.o_stoarage)
        As_combobox4.load_my_address(0, nummer * 4 + 3 + add, myowner.o_stoarage)
        mywindow = l_mywindow
    End Sub

    '#######################################################################################################
    '##### disable  ########################################################################################
    Public Sub disable()
        ' Greys the panels and locks all eight inputs; enable restores the darker colours and
        ' unlocks them.
        Head1.BackColor = Color.LightGray
        Head2.BackColor = Color.LightGray
        p3.BackColor = Color.LightGray
        p4.BackColor = Color.LightGray
        TableLayoutPanel1.BackColor = Color.LightGray
        As_combobox1.Enabled = False
        As_combobox2.Enabled = False
        As_combobox3.Enabled = False
        As_combobox4.Enabled = False
        TextBox1.Enabled = False
        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox4.Enabled = False
    End Sub

    '#######################################################################################################
    '##### enable  ########################################################################################
    Public Sub enable()
        Head1.BackColor = Color.DimGray
        Head2.BackColor = Color.DimGray
        p3.BackColor = Color.DimGray
        p4.BackColor = Color.DimGray
        TableLayoutPanel1.BackColor = Color.DarkGray
        As_combobox1.Enabled = True
        As_combobox2.Enabled = True
        As_combobox3.Enabled = True
        As_combobox4.Enabled = True
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox4.Enabled = True
    End Sub


    Private Sub FVU_dev_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    '#######################################################################################################
    '##### TextBox1_TextChanged  ###########################################################################
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged

        ' One handler serves all four boxes; the Tag set in init is the table row that receives
        ' the text.
        Dim mytextbox As TextBox = CType(sender, TextBox)
        myowner.kameranames(mytextbox.Tag, 1) = mytextbox.Text
    End Sub
    '#######################################################################################################
    '##### As_combobox1_SelectedIndexChanged  ##############################################################
    Private Sub As_combobox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles As_combobox1.SelectedIndexChanged
        ' Column 2 keeps the raw index, even for the last item, while the dialog is sent 255 for
        ' that item. With n items, index n-1 sends 255 and any other index is sent unchanged.
        myowner.kameranames(TextBox1.Tag, 2) = As_combobox1.SelectedIndex
        If As_combobox1.SelectedIndex = As_combobox1.Items.Count - 1 Then
            ASwasChaged(TextBox1.Text, 255)
        Else
            ASwasChaged(TextBox1.Text, As_combobox1.SelectedIndex)
        End If
    End Sub

    '#######################################################################################################
    '##### As_combobox2_SelectedIndexChanged  ##############################################################
    Private Sub As_combobox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles As_combobox2.SelectedIndexChanged
        ' Same as the first combo, for the row in TextBox2.Tag.
        myowner.kameranames(TextBox2.Tag, 2) = As_combobox2.SelectedIndex
        If As_combobox2.SelectedIndex = As_combobox2.Items.Count - 1 Then
            ASwasChaged(TextBox2.Text, 255)
        Else
            ASwasChaged(TextBox2.Text, As_combobox2.SelectedIndex)
        End If
    End Sub

    '#######################################################################################################
    '##### As_combobox3_SelectedIndexChanged  ##############################################################
    Private Sub As_combobox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles As_combobox3.SelectedIndexChanged
        ' Same as the first combo, for the row in TextBox3.Tag.
        myowner.kameranames(TextBox3.Tag, 2) = As_combobox3.SelectedIndex
        If As_combobox3.SelectedIndex = As_combobox3.Items.Count - 1 Then
            ASwasChaged(TextBox3.Text, 255)
        Else
            ASwasChaged(TextBox3.Text, As_combobox3.SelectedIndex)
        End If
    End Sub
    '#######################################################################################################
    '##### As_combobox4_SelectedIndexChanged  ##############################################################
    Private Sub As_combobox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles As_combobox4.SelectedIndexChanged
        ' Same as the first combo, for the row in TextBox4.Tag.
        myowner.kameranames(TextBox4.Tag, 2) = As_combobox4.SelectedIndex
        If As_combobox4.SelectedIndex = As_combobox4.Items.Count - 1 Then
            ASwasChaged(TextBox4.Text, 255)
        Else
            ASwasChaged(TextBox4.Text, As_combobox4.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' A camera's AS changed (255 = deactivated): the dialog's step labels that show this camera
    ''' (stepcontrols, Tag = camera row) show its name and new AS. While init runs, the dialog is
    ''' not yet known and fills them itself afterwards.
    ''' </summary>
    Private Sub ASwasChaged(ByVal aktkameraname As String, ByVal newbyte As Byte)
        If mywindow Is Nothing Then Exit Sub
        For Each l As Label In mywindow.stepcontrols
            ' Labels are matched by name rather than by row, so every step label whose camera has
            ' this name is updated. Renaming a camera alone does not relabel anything until its AS
            ' changes.
            If myowner.kameranames(l.Tag, 1) = aktkameraname Then
                ' For example, newbyte 7 gives the name, a line break, then "AS 7".
                l.Text = aktkameraname & Environment.NewLine & If(newbyte = 255, set_string(791, "deactivated"), "AS " & newbyte)
            End If
        Next
    End Sub

End Class
