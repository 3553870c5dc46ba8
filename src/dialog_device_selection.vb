' Lets the user choose a concrete model for the device attached to the tree node selected in
' form_main, then swaps that device for an object of the chosen model. When the dialog is shown,
' it takes the device from the node's Tag and fills the list box according to the device's s_class
' and the obdavio/belsavex settings. It also saves the device's serialnumber as skey. On OK or
' double-click, it builds a model object from the old device and stores it under the same key in
' the owning project's geraeteliste. It then marks the new object as recognised and refreshes the
' tree. Shown must run before OK because both the_device and skey are set there.
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports System.Object


Public Class dialog_device_selection
    ''' <summary>
    ''' Device being edited: taken from the selected node's Tag in Shown and replaced by the newly
    ''' built model object on OK.
    ''' </summary>
    Private the_device As obdavio_device

    Public o_items_list As New Collection

    ''' <summary>
    ''' Serial number of the edited device, used as the geraeteliste key so the replacement goes
    ''' back under the same key.
    ''' </summary>
    Public skey As String


    ''' <summary>
    ''' Handles both the OK button and a double-click on the list, so a double-click commits the
    ''' highlighted entry directly.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click, ListBox1.DoubleClick
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' The owning project is the Tag two levels above the selected node, so the selected node
        ' must still be the device node and must have a parent and a grandparent.
        Dim tp As obdavio_project = form_main.TreeView1.SelectedNode.Parent.Parent.Tag
        ' Matching is by the displayed text, so each label here must equal the text Shown adds.
        ' Each branch builds the new object from the old device, removes the old entry under skey,
        ' adds the new one under the same key, and points the_device at it so later steps act on
        ' the new object.
        Select Case ListBox1.SelectedItem
            Case "ISH1030"
                ' ISH1030 and TTN/TTF share IndoorStation and differ only in the second argument,
                ' 0 versus 1.
                Dim i As New IndoorStation(the_device, 0)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "TTN/TTF"
                Dim i As New IndoorStation(the_device, 1)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "PAK"
                Dim i As New PakDevice(the_device, 1)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "PUK"
                Dim i As New PukDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "AVU,VPUK"
                Dim i As New VpukDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "PDS"
                Dim i As New PdsDevice(the_device, 0)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "AVD,VPDS"
                Dim i As New VirtualPdsDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "PES"
                Dim i As New PesDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "AVE,VPES"
                Dim i As New VideoPes(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "TC20x"
                Dim i As New Device(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "TC20Lx"
                Dim i As New FilDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "TC20L"
                Dim i As New Tc20lDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "VMH"
                ' VMH, VML and VMF share VmxDevice and pass 0, 1 and 2 respectively.
                Dim i As New VmxDevice(the_device, 0)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "VML"
                Dim i As New VmxDevice(the_device, 1)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "VMF"
                Dim i As New VmxDevice(the_device, 2)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "TCU2"
                Dim i As New TcuDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            ' Passing the selected text lets one class serve all three names, and this keeps the
            ' chosen name available to the constructor.
            Case "TRE2", "TOER2-EB", "TKTR24U"
                Dim i As New Tre2Device(the_device, ListBox1.SelectedItem)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "VSW", "FVU1210", "TKVU4REG"
                Dim i As New SwitchDevice(the_device, ListBox1.SelectedItem)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "(V)BVS30"
                Dim i As New Bvs30Device(the_device, 4095)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "BRE2-EB", "BRE2-SG", "TKBRE1U"
                Dim i As New BreDevice(the_device, ListBox1.SelectedItem)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "FIS1100"
                Dim i As New FisDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            ' Every one of these names gets a generic dummy object named after the selection with
            ' ":" appended, so "BSG2" becomes "BSG2:". The localized label must come from the same
            ' set_string call Shown uses, or it would never match.
            Case "AD1", "AD2", "AD3", "FBS1100", "VME", "BVS20", "BVS100", "TKSVSTG60REG", "TKSVSTG600REG", "PSG/VBVS05", "BSG2", set_string(974, "Versorgungsgerät")
                Dim i As New dummy(the_device, ListBox1.SelectedItem & ":")
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "iPAKL"
                Dim i As New ipakl(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "FVU1200"
                Dim i As New FvuDevice(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            Case "FBC2000"
                Dim i As New Fbc2000Device(the_device)
                tp.geraeteliste.Remove(skey)
                tp.geraeteliste.Add(i, skey)
                the_device = i
            ' An unknown selection shows a message and exits before flagging, refreshing or
            ' closing. geraeteliste is unchanged, because removal happens only inside a matched
            ' branch.
            Case Else
                MessageBox.Show(set_string(311, "Dieser Typ ist leider noch nicht implementiert."))
                Exit Sub
        End Select
        ' Flags the replacement object, not the old one, because the_device was reassigned in the
        ' matched branch; UpdateTree then redraws the tree from the updated list.
        the_device.erkannt = True
        form_main.UpdateTree(False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching geraeteliste, leaving the original device in place.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs after the form is visible, when the selected node can be read; it fills the choices and
    ''' records the key used later by OK.
    ''' </summary>
    Private Sub dialog_device_selection_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        the_device = form_main.TreeView1.SelectedNode.Tag

        the_device.is_visible = False
        ' Each s_class value offers only models compatible with it. A class not listed here, or a
        ' gated class whose settings are both off, leaves the list empty.
        Select Case the_device.s_class
            Case "0"
                ListBox1.Items.Add("ISH1030")
                ListBox1.Items.Add("VMH")
                ListBox1.Items.Add("VML")
                ListBox1.Items.Add("VMF")
                ListBox1.Items.Add("VME")
                ListBox1.Items.Add("TTN/TTF")
            Case "1"
                ListBox1.Items.Add("TC20x")
            Case "2"
                ListBox1.Items.Add("PAK")
                ListBox1.Items.Add("PUK")
                ListBox1.Items.Add("PES")
                ListBox1.Items.Add("PDS")
                ListBox1.Items.Add("TCU2")
                ListBox1.Items.Add("AVD,VPDS")
                ListBox1.Items.Add("AVE,VPES")
                ListBox1.Items.Add("AVU,VPUK")
                ListBox1.Items.Add("AD1")
                ListBox1.Items.Add("AD2")
                ListBox1.Items.Add("AD3")
            Case "4"
                ' Classes "4" and "6" add entries per product-line setting; with both settings on,
                ' both groups appear in one list.
                If My.Settings.obdavio Then
                    ListBox1.Items.Add("(V)BVS30")
                    ListBox1.Items.Add("BVS20")
                    ListBox1.Items.Add("BVS100")
                    ListBox1.Items.Add("PSG/VBVS05")
                    ListBox1.Items.Add("BSG2")
                    ListBox1.Items.Add(set_string(974, "Versorgungsgerät")) 'Versorgungsgerät
                End If
                If My.Settings.belsavex Then
                    ListBox1.Items.Add("TKSVSTG60REG")
                    ListBox1.Items.Add("TKSVSTG600REG")
                End If
            Case "5"
                ListBox1.Items.Add("TC20L")
                ListBox1.Items.Add("TC20Lx")
            Case "6"
                If My.Settings.obdavio Then
                    ListBox1.Items.Add("TRE2")
                    ListBox1.Items.Add("TOER2-EB")
                    ListBox1.Items.Add("BRE2-EB")
                    ListBox1.Items.Add("BRE2-SG")
                    ListBox1.Items.Add("VSW")
                    ListBox1.Items.Add("FBS1100")
                    ListBox1.Items.Add("FIS1100")
                    ListBox1.Items.Add("FVU1200")
                    ListBox1.Items.Add("FBC2000")
                End If
                If My.Settings.belsavex Then
                    ListBox1.Items.Add("TKTR24U")
                    ListBox1.Items.Add("TKBRE1U")
                    ListBox1.Items.Add("TKVU4REG")
                End If
            Case "B"
                ListBox1.Items.Add("iPAKL")
        End Select
        ' Captured once here, so a later change to the serial number does not affect which entry
        ' OK replaces.
        skey = the_device.serialnumber


    End Sub

    Private Sub dialog_device_selection_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub

    ''' <summary>
    ''' Sets the captions through set_string using a numeric id and default text, so the buttons and
    ''' title follow the active language.
    ''' </summary>
    Private Sub dialog_device_selection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cancel_Button.Text = set_string(8, "Abbrechen")
        Me.Text = set_string(15, "Geräteauswahl")
        OK_Button.Text = set_string(7, "OK")
    End Sub
End Class
