''' <summary>
''' Shared part of dialog_vmx and dialog_tc40, which keep their data at the same places of the
''' owner's storage: ring tones, parallel serial number, name, remark and the panel of keys. Every
''' control writes straight into the owner's storage. What differs stays in the derived dialogs:
''' the owner (geraet returns myowner), the keys (tasten_anlegen, a class derived from
''' taste_basis) and anpassen.
''' </summary>
Public MustInherit Class dialog_vmx_basis
    Public mypen As New Pen(Brushes.Gray, 1)
    Protected tasten As New Collection

    ''' <summary>
    ''' The device shown: myowner of the derived dialog.
    ''' </summary>
    Protected MustOverride ReadOnly Property geraet() As obdavio_device

    ''' <summary>
    ''' Creates the keys in Panel1 and adds them to tasten; runs once, at the first drawing.
    ''' </summary>
    Protected MustOverride Sub tasten_anlegen()

    ''' <summary>
    ''' Runs at the end of loading, after the keys exist. Nothing to do here; dialog_vmx overrides it.
    ''' </summary>
    Public Overridable Sub anpassen()
    End Sub

    Private Sub dialog_vmx_basis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        geraet.is_visible = False
    End Sub

    Private Sub dialog_vmx_basis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = set_string(111, "Bezeichnung:")
        Label2.Text = set_string(221, "AS = 0")
        Label3.Text = set_string(166, "AS > 0")
        Label4.Text = set_string(56, "Internruf")
        Label5.Text = set_string(58, "Etagenruf")
        Label6.Text = set_string(110, "Bemerkung:")
        Label8.Text = set_string(1096, "Klicken Sie auf die zu programmierende Taste!!")
        L_parallel.Text = set_string(137, "Parallele Seriennummer:")
        Ruftonauswahl.Text = set_string(112, "Ruftonauswahl")
        ' The change handlers fire while the controls are filled; resistent keeps them from
        ' writing, and the status is put back afterwards.
        Dim tmp_byte As Char = geraet.o_stoarage.Status
        geraet.o_stoarage.resistent = True
        cbox_asruf.init()
        cbox_as2ruf.init()
        cbox_as2ruf.Items.Add(set_string(117, "wie AS=0"))
        cbox_intruf.init()
        cbox_ertruf.init()
        cbox_asruf.SelectedIndex = Bin2Dec(geraet.o_stoarage.get_bits(0, 3, 7, 4))
        cbox_intruf.SelectedIndex = Bin2Dec(geraet.o_stoarage.get_bits(0, 6, 7, 4))
        cbox_ertruf.SelectedIndex = Bin2Dec(geraet.o_stoarage.get_bits(0, 9, 7, 4))
        ' Stored 15 ("wie AS=0") is the entry added after init(), index 13.
        Dim tmp As Short = Bin2Dec(geraet.o_stoarage.get_bits(0, 12, 7, 4))
        If tmp = 15 Then
            cbox_as2ruf.SelectedIndex = 13
        Else
            cbox_as2ruf.SelectedIndex = tmp
        End If
        sn_parallel.Text = Bin2Dec(geraet.o_stoarage.get_bits(0, 9, 3, 20))
        draw_tasten()
        anpassen()
        geraet.o_stoarage.Status = tmp_byte
        geraet.o_stoarage.resistent = False
        form_main.UpdateTree(False)
        tb_bezeichnung.Text = geraet.bezeichung
        tb_bemerkung.Text = geraet.bemerkung
    End Sub

    ''' <summary>
    ''' One key of the panel; index is the key number. A click on a programmable key opens its
    ''' editor, made by neuer_tastendialog; the tooltip shows the function stored for the key.
    ''' </summary>
    Public MustInherit Class taste_basis
        Inherits Control
        Public index As Int16
        Public myname As String = ""
        Protected mywindow As dialog_vmx_basis
        Protected toolTip1 As New System.Windows.Forms.ToolTip()

        Public Sub New(ByVal s_name As String, ByVal l_x As Short, ByVal l_y As Short, ByVal l_index As Int16, ByVal l_mywindow As dialog_vmx_basis)
            MyBase.New()
            index = l_index
            mywindow = l_mywindow
            myname = s_name
            Me.Left = l_x
            Me.Top = l_y
            Me.Width = 150
            Me.Height = 35
            If programmierbar() Then Me.Cursor = Cursors.Hand
            mywindow.Panel1.Controls.Add(Me)
            addtooltip()
            AddHandler Paint, AddressOf drawme
            AddHandler Click, AddressOf myClick
        End Sub

        ''' <summary>
        ''' Whether a click opens an editor for this key.
        ''' </summary>
        Protected Overridable Function programmierbar() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' The editor for this key, with its owner and key number set.
        ''' </summary>
        Protected MustOverride Function neuer_tastendialog() As Form

        Public MustOverride Sub addtooltip()

        ''' <summary>
        ''' Storage of the dialog's owner, for addtooltip.
        ''' </summary>
        Protected ReadOnly Property speicher() As eeprom
            Get
                Return mywindow.geraet.o_stoarage
            End Get
        End Property

        Private Sub myClick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Only one key editor at a time; the editor clears the flag when it closes.
            If programmierbar() And form_main.tastendialog = False Then
                form_main.tastendialog = True
                Using g As Graphics = Me.CreateGraphics
                    g.FillRectangle(Brushes.Gray, 0, 0, Me.Width, Me.Height) 'markieren
                End Using
                Dim mydialog As Form = neuer_tastendialog()
                mydialog.Text = myname
                mydialog.StartPosition = FormStartPosition.CenterScreen
                mydialog.Show(mywindow)
            End If
        End Sub

        Private Sub drawme(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            e.Graphics.Clear(Color.White)
            e.Graphics.FillRectangle(Brushes.LightGray, 0, 0, Me.Width - 1, Me.Height - 1)
            e.Graphics.DrawRectangle(Pens.Black, 0, 0, Me.Width - 1, Me.Height - 1)
            e.Graphics.DrawString(myname, Me.Font, Brushes.Black, 4, 4)
        End Sub
    End Class

    Private Sub draw_tasten()
        Dim g As Graphics = Panel1.CreateGraphics
        g.Clear(Me.BackColor)
        g.FillRectangle(Brushes.White, 10, 5, 190, 215)
        g.DrawRectangle(mypen, 10, 5, 190, 215)
        If tasten.Count = 0 Then
            ' The keys are created once; later repaints only redraw the frame.
            tasten_anlegen()
        End If
        g.Dispose()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        draw_tasten()
    End Sub

    Private Sub sn_parallel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn_parallel.Leave
        If sn_parallel.Text = "" Then sn_parallel.Text = "0"
        Dim wert As Integer
        If Integer.TryParse(sn_parallel.Text, wert) AndAlso wert >= 0 AndAlso wert <= 1048575 Then
            geraet.o_stoarage.set_bits(0, 9, 3, Dec2Bin(wert), 20)
        End If
    End Sub

    Private Sub cbox_asruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_asruf.SelectedIndexChanged
        geraet.o_stoarage.set_bits(0, 3, 7, Dec2Bin(cbox_asruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_as2ruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_as2ruf.SelectedIndexChanged
        If cbox_as2ruf.SelectedIndex = 13 Then
            geraet.o_stoarage.set_bits(0, 12, 7, "1111", 4)
        Else
            geraet.o_stoarage.set_bits(0, 12, 7, Dec2Bin(cbox_as2ruf.SelectedIndex), 4)
        End If
    End Sub

    Private Sub cbox_intruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_intruf.SelectedIndexChanged
        geraet.o_stoarage.set_bits(0, 6, 7, Dec2Bin(cbox_intruf.SelectedIndex), 4)
    End Sub

    Private Sub cbox_ertruf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_ertruf.SelectedIndexChanged
        geraet.o_stoarage.set_bits(0, 9, 7, Dec2Bin(cbox_ertruf.SelectedIndex), 4)
    End Sub

    Private Sub tb_bezeichnung_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bezeichnung.Leave
        geraet.bezeichung = tb_bezeichnung.Text
        form_main.UpdateTree(False)
    End Sub

    Private Sub tb_bemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_bemerkung.TextChanged
        geraet.bemerkung = tb_bemerkung.Text
    End Sub
End Class

''' <summary>
''' Dialog of a VMH, VML or VMF (VmxDevice): ring tones, parallel serial number and the three
''' programmable keys, each edited with dialog_vm_taste.
''' </summary>
Public Class dialog_vmx
    Inherits dialog_vmx_basis
    Public myowner As VmxDevice

    Public Sub New()
        MyBase.New()
        Me.Name = "dialog_vmx"
        Me.Text = "dialog_vmx"
    End Sub

    Protected Overrides ReadOnly Property geraet() As obdavio_device
        Get
            Return myowner
        End Get
    End Property

    ''' <summary>
    ''' One of the three programmable keys; index 1 to 3 is the key number dialog_vm_taste edits.
    ''' </summary>
    Public Class vmtaste
        Inherits taste_basis

        Public Sub New(ByVal s_name As String, ByVal l_x As Short, ByVal l_y As Short, ByVal l_index As Int16, ByVal l_mywindow As dialog_vmx)
            MyBase.New(s_name, l_x, l_y, l_index, l_mywindow)
        End Sub

        Protected Overrides Function neuer_tastendialog() As Form
            Dim mydialog As New dialog_vm_taste(Me)
            mydialog.index = index
            mydialog.myowner = CType(mywindow, dialog_vmx)
            Return mydialog
        End Function

        ''' <summary>
        ''' Shows the function stored for this key, read at the same places as dialog_vm_taste.
        ''' </summary>
        Public Overrides Sub addtooltip()
            Dim text As String = ""
            Dim sn_byte As Short = -1
            Select Case index
                Case 1
                    Select Case speicher.get_bits(0, 13, 3, 2)
                        Case "01"
                            text = set_string(407, "Internruf 3") : sn_byte = 9
                        Case "10"
                            text = set_string(398, "Steuerfunktion 10")
                        Case Else
                            text = set_string(213, "keine Funktion")
                    End Select
                Case 2
                    Select Case speicher.get_bits(0, 14, 1, 2)
                        Case "00"
                            text = set_string(134, "Steuerfunktion 8")
                        Case "01"
                            text = set_string(135, "Türmatik")
                        Case "10"
                            text = set_string(136, "Rufumleitung") : sn_byte = 3
                        Case Else
                            text = set_string(329, "Internruf 1") : sn_byte = 3
                    End Select
                Case 3
                    Select Case speicher.get_bits(0, 13, 1, 2)
                        Case "00"
                            text = set_string(196, "Licht")
                        Case "01"
                            text = set_string(397, "Steuerfunktion 9")
                        Case "10"
                            text = set_string(409, "Internruf 2") : sn_byte = 6
                        Case Else
                            text = set_string(213, "keine Funktion")
                    End Select
            End Select
            If sn_byte >= 0 Then
                text = text & vbCr & set_string(130, "Seriennummer: ") & Bin2Dec(speicher.get_bits(0, sn_byte, 3, 20))
            End If
            toolTip1.SetToolTip(Me, text)
        End Sub
    End Class

    Protected Overrides Sub tasten_anlegen()
        For i As Int16 = 1 To 3
            tasten.Add(New dialog_vmx.vmtaste(set_string(333 + i, "Taste " & i), 30, 40 + (i - 1) * 55, i, Me))
        Next
    End Sub

    ''' <summary>
    ''' Key 1's call serial and the parallel serial share bits 9,3. With key 1 on "Internruf 3"
    ''' (01) the field belongs to the key, so the parallel serial is locked.
    ''' </summary>
    Public Overrides Sub anpassen()
        Dim frei As Boolean = myowner.o_stoarage.get_bits(0, 13, 3, 2) <> "01"
        sn_parallel.Enabled = frei
        L_parallel.Enabled = frei
        For Each taste As vmtaste In tasten
            taste.addtooltip()
        Next
    End Sub

    Private Sub sn_parallel_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn_parallel.EnabledChanged
        If sn_parallel.Enabled = True Then
            sn_parallel.Text = Bin2Dec(myowner.o_stoarage.get_bits(0, 9, 3, 20))
        End If
    End Sub
End Class
