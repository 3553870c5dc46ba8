''' <summary>
''' Edits one key's settings, which are stored as bit fields in an eeprom starting at startbyte. The
''' owner is a dialog_pak.klingeltaste, or a klingeltaste_pet when tcke is set. Load reads the
''' function codes and numbers from speicher into the controls, and anpassen shows only the fields
''' that fit the chosen functions. OK writes the values back with set_bits and updates the owner's
''' label collection and tooltip. The caller must set speicher and startbyte before the form loads,
''' because Load reads them at once.
''' </summary>
Public Class dialog_pak_klingel
    Public speicher As eeprom
    Public startbyte As Short

    Dim myowner As dialog_pak.klingeltaste
    Dim mytckeowner As klingeltaste_pet
    Dim b_tcke As Boolean

    ''' <summary>
    ''' owner goes into one of two typed fields by implicit conversion, so it must be a
    ''' klingeltaste_pet when tcke is True and a dialog_pak.klingeltaste otherwise. b_tcke then
    ''' decides which owner every later method uses.
    ''' </summary>
    Public Sub New(ByVal owner As Control, Optional ByVal tcke As Boolean = False)
        InitializeComponent()

        b_tcke = tcke
        If tcke Then
            mytckeowner = owner
        Else
            myowner = owner
        End If
    End Sub

#Region "Schaltflächen"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        ' The 4-bit field at startbyte, bit 7 holds the first function: "0000" door call, "0001"
        ' light, "0010" control function. The same field at startbyte + 3 holds the second
        ' assignment: "0000" active, "1111" off.
        If Me.cbox_funktion1.SelectedIndex = 0 Then 'Türruf

            ' An empty box is set to 0 so CInt gets a number; the 20-bit serial field starts at
            ' bit 3 of startbyte.
            If Me.tb_seriennr1.Text = "" Then Me.tb_seriennr1.Text = 0
            Me.speicher.set_bits(0, Me.startbyte, 7, "0000", 4) 'Taste aktivieren
            Me.speicher.set_bits(0, Me.startbyte, 3, Dec2Bin(CInt(Me.tb_seriennr1.Text)), 20) 'Seriennr eintragen

            ' Choosing "keine Funktion" (index 1) only writes "1111", so a second serial already
            ' stored at startbyte + 3 stays in place.
            Select Case Me.cbox_funktion2.SelectedIndex
                Case 0
                    If Me.tb_seriennr2.Text = "" Then Me.tb_seriennr2.Text = 0
                    Me.speicher.set_bits(0, Me.startbyte + 3, 7, "0000", 4) 'Taste aktivieren
                    Me.speicher.set_bits(0, Me.startbyte + 3, 3, Dec2Bin(CInt(Me.tb_seriennr2.Text)), 20) 'Seriennr eintragen
                Case 1
                    Me.speicher.set_bits(0, Me.startbyte + 3, 7, "1111", 4) 'Taste deaktivieren
            End Select

        ElseIf Me.cbox_funktion1.SelectedIndex = 1 Then 'Lichtsignal
            Me.speicher.set_bits(0, Me.startbyte, 7, "0001", 4) 'Funktion eintragen
            Me.speicher.set_bits(0, Me.startbyte + 3, 7, "1111", 4) 'Taste deaktivieren

        ElseIf Me.cbox_funktion1.SelectedIndex = 2 Then 'Steuerfunktion
            Me.speicher.set_bits(0, Me.startbyte, 7, "0010", 4) 'Funktion eintragen
            If Me.Steuerfunktion1.Text = "" Then Me.Steuerfunktion1.Text = 0
            Me.speicher.set_bits(0, Me.startbyte + 1, 7, Dec2Bin(CLng(Me.Steuerfunktion1.Text)), 8) 'Steuerfktion eintragen
            Me.speicher.set_bits(0, Me.startbyte + 3, 7, "1111", 4) 'Taste deaktivieren

        End If

        If b_tcke Then
            ' Collection.Add throws on a key that is already present, so the old label for myname
            ' is removed first. If the text is empty, the key is left with no label at all.
            If Me.mytckeowner.myklingeltastenbezeichnungen.Contains(Me.mytckeowner.myname) Then
                Me.mytckeowner.myklingeltastenbezeichnungen.Remove(Me.mytckeowner.myname)
            End If
            If Me.tb_bezeichnung.Text <> "" Then
                Me.mytckeowner.myklingeltastenbezeichnungen.Add(Me.tb_bezeichnung.Text, Me.mytckeowner.myname)
            End If
            Me.mytckeowner.addtooltip()
        Else
            If Me.myowner.myklingeltastenbezeichnungen.Contains(Me.myowner.myname) Then
                Me.myowner.myklingeltastenbezeichnungen.Remove(Me.myowner.myname)
            End If
            If Me.tb_bezeichnung.Text <> "" Then
                Me.myowner.myklingeltastenbezeichnungen.Add(Me.tb_bezeichnung.Text, Me.myowner.myname)
            End If
            Me.myowner.addtooltip()
        End If

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Laden"
    Private Sub dialog_pak_klingel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'übersetzen

        Me.Cancel_Button.Text = set_string(8, "Abbrechen")

        Me.cbox_funktion1.Items(0) = set_string(57, "Türruf")
        Me.cbox_funktion1.Items(1) = set_string(196, "Licht")
        Me.cbox_funktion1.Items(2) = set_string(52, "Steuerfunktion")

        Me.cbox_funktion2.Items(0) = set_string(57, "Türruf")
        Me.cbox_funktion2.Items(1) = set_string(213, "keine Funktion")

        Me.Label1.Text = set_string(197, "Seriennummer 1:")
        Me.Label2.Text = set_string(194, "Seriennummer 2:")
        Me.Label3.Text = set_string(195, "Belegung 1:")
        Me.Label4.Text = set_string(212, "Belegung 2:")
        Me.Label6.Text = set_string(111, "Bezeichnung:")

        Me.OK_Button.Text = set_string(7, "OK")

        ' Any code other than "0001" or "0010" is shown as door call; any second code other than
        ' "0000" is shown as no function.
        Select Case Me.speicher.get_bits(0, Me.startbyte, 7, 4)
            Case "0001"
                Me.cbox_funktion1.SelectedIndex = 1
            Case "0010"
                Me.cbox_funktion1.SelectedIndex = 2
            Case Else
                Me.cbox_funktion1.SelectedIndex = 0
        End Select

        Select Case Me.speicher.get_bits(0, Me.startbyte + 3, 7, 4)
            Case "0000"
                Me.cbox_funktion2.SelectedIndex = 0
            Case Else
                Me.cbox_funktion2.SelectedIndex = 1
        End Select

        ' All three numbers are read whatever function is chosen, so switching the combos later
        ' shows the stored values instead of empty boxes.
        Me.Steuerfunktion1.Text = Bin2Dec(Me.speicher.get_bits(0, Me.startbyte + 1, 7, 8))
        Me.tb_seriennr1.Text = Bin2Dec(Me.speicher.get_bits(0, Me.startbyte, 3, 20))
        Me.tb_seriennr2.Text = Bin2Dec(Me.speicher.get_bits(0, Me.startbyte + 3, 3, 20))

        ' Setting SelectedIndex above already fires the change handlers, the first time possibly
        ' before cbox_funktion2 has a selection. This call applies the final state of both combos.
        Me.anpassen()

        If b_tcke Then
            If Me.mytckeowner.myklingeltastenbezeichnungen.Contains(Me.mytckeowner.myname) Then
                Me.tb_bezeichnung.Text = Me.mytckeowner.myklingeltastenbezeichnungen.Item(Me.mytckeowner.myname)
            End If
        Else
            If Me.myowner.myklingeltastenbezeichnungen.Contains(Me.myowner.myname) Then
                Me.tb_bezeichnung.Text = Me.myowner.myklingeltastenbezeichnungen.Item(Me.myowner.myname)
            End If
        End If
    End Sub

#End Region

#Region "Änderungen"
    Private Sub cbox_funktion1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion1.SelectedIndexChanged
        Me.anpassen()
    End Sub
    Private Sub cbox_funktion2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_funktion2.SelectedIndexChanged
        Me.anpassen()
    End Sub
    ''' <summary>
    ''' Visibility follows the first function and, for door call, the second. The block at the end
    ''' then hides every second-key control for a klingeltaste_pet owner or an owner with version 1.
    ''' </summary>
    Private Sub anpassen()
        Select Case Me.cbox_funktion1.SelectedIndex
            Case 0
                'Türruf
                Me.Label1.Text = set_string(197, "Seriennummer 1:")
                Me.Label2.Text = set_string(194, "Seriennummer 2:")
                Me.Label1.Visible = True
                Me.tb_seriennr1.Visible = True
                Me.tb_seriennr2.Visible = True
                Me.Steuerfunktion1.Visible = False
                Me.cbox_funktion2.Visible = True
                Select Case Me.cbox_funktion2.SelectedIndex
                    Case 0
                        Me.tb_seriennr2.Visible = True
                        Me.Label2.Visible = True
                    Case 1
                        Me.tb_seriennr2.Visible = False
                        Me.Label2.Visible = False
                End Select
                Me.Label4.Visible = True
            Case 1
                'Lichtsignal
                Me.Label1.Visible = False
                Me.Label2.Visible = False
                Me.Label4.Visible = False
                Me.tb_seriennr1.Visible = False
                Me.tb_seriennr2.Visible = False
                Me.Steuerfunktion1.Visible = False
                Me.cbox_funktion2.Visible = False
            Case 2
                'Steuerfunktion
                Me.Label1.Text = set_string(385, "Steuerfunktion:")
                Me.Label1.Visible = True
                Me.Label2.Visible = False
                Me.Label4.Visible = False
                Me.Steuerfunktion1.Visible = True
                Me.tb_seriennr1.Visible = False
                Me.tb_seriennr2.Visible = False
                Me.cbox_funktion2.Visible = False
        End Select

        ' This block must stay after the Select, because it overrides the visibility the cases
        ' set.
        If b_tcke Then
            Me.tb_seriennr2.Visible = False
            Me.cbox_funktion2.Visible = False
            Me.Label2.Visible = False
            Me.Label4.Visible = False
        Else
            Select Case Me.myowner.version
                Case 1
                    Me.tb_seriennr2.Visible = False
                    Me.cbox_funktion2.Visible = False
                    Me.Label2.Visible = False
                    Me.Label4.Visible = False
            End Select
        End If

    End Sub
#End Region

#Region "Schließen"
    ''' <summary>
    ''' Runs after OK and Cancel alike, so the owner repaints even when nothing was written.
    ''' </summary>
    Private Sub dialog_pak_klingel_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If b_tcke Then
            Me.mytckeowner.Refresh()
        Else
            Me.myowner.Refresh()
        End If
        form_main.tastendialog = False
    End Sub
#End Region
End Class
