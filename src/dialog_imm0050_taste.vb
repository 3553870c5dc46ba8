''' <summary>
''' A dialog that edits one key's settings in storage area 5: a two-bit function code at byte mybyte
''' and a 20-bit serial number starting at byte mybyte + 1. On load, mybutton.farbe picks the byte
''' offset (16, 20 or 24) and the three function entries. The stored code then selects the combo
''' index, and the serial is read back and shown in decimal. anpassen shows the serial field only
''' for some choices and reruns on each combo change. OK writes both values and calls addtooltip;
''' any close clears isclicked, refreshes myowner and resets tastendialog. myowner must be assigned
''' before the form loads.
''' </summary>
Public Class dialog_imm0050_taste
    Private mybutton As dialog_imm.imm0050taste
   ''' <summary>
   ''' Byte offset of the function bits, set in Load from farbe; it stays 0 if farbe is not 1, 2 or
   ''' 3.
   ''' </summary>
   Private mybyte As Short
   Public myowner As dialog_imm

   Public Sub New(ByVal owner As System.Windows.Forms.Control)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
      Me.mybutton = owner
    End Sub

   Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
      ' An empty field is stored as 0, as the seriennummer box itself stores it.
      Dim serial As Integer = If(Me.Seriennummer1.Text = "", 0, CInt(Me.Seriennummer1.Text))
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Index-to-code mapping matches the one read in Load: 0 is "11", 1 is "10" and 2 is "01".
        ' With no selection (-1), the function bits are left unchanged.
        Select Case Me.ComboBox1.SelectedIndex
            Case 0
                myowner.myowner.o_stoarage.set_bits(5, CStr(mybyte), 1, "11", 2)
            Case 1
                myowner.myowner.o_stoarage.set_bits(5, CStr(mybyte), 1, "10", 2)
            Case 2
                myowner.myowner.o_stoarage.set_bits(5, CStr(mybyte), 1, "01", 2)
        End Select

      ' The serial is written as 20 bits starting at byte mybyte + 1, even when the field is
      ' hidden.
      myowner.myowner.o_stoarage.set_bits(5, CStr(mybyte + 1), 3, Dec2Bin(serial), 20)


      mybutton.addtooltip()
      Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dialog_imm0050_taste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cancel_Button.Text = set_string(8, "Abbrechen")
        Me.Label1.Text = set_string(130, "Seriennummer: ")
        Me.Label2.Text = set_string(161, "Funktion:")
        Me.OK_Button.Text = set_string(7, "OK")


        Select Case mybutton.farbe
            Case 1
                Me.mybyte = 16
                Me.ComboBox1.Items.Add(set_string(398, "Steuerfunktion 10"))
                Me.ComboBox1.Items.Add(set_string(407, "Internruf 3"))
                Me.ComboBox1.Items.Add(set_string(1006, "akustische Raumüberwachung aktiv"))

            Case 2
                Me.mybyte = 20
                Me.ComboBox1.Items.Add(set_string(1007, "Steuerfunktion 1 und 2"))
                Me.ComboBox1.Items.Add(set_string(409, "Internruf 2"))
                Me.ComboBox1.Items.Add(set_string(880, "Lichtschalten"))

            Case 3
                Me.mybyte = 24
                Me.ComboBox1.Items.Add(set_string(134, "Steuerfunktion 8"))
                Me.ComboBox1.Items.Add(set_string(329, "Internruf 1"))
                Me.ComboBox1.Items.Add(set_string(136, "Rufumleitung"))
        End Select
        ' A code not listed below, such as "00", leaves the combo unselected, so anpassen keeps
        ' the serial hidden.
        Dim funktion As String = myowner.myowner.o_stoarage.get_bits(5, CStr(mybyte), 1, 2)

        Select Case funktion
            Case "11"
                ComboBox1.SelectedIndex = 0
            Case "10"
                ComboBox1.SelectedIndex = 1
            Case "01"
                ComboBox1.SelectedIndex = 2

        End Select

      Me.Seriennummer1.Text = CStr(Bin2Dec(myowner.myowner.o_stoarage.get_bits(5, CStr(mybyte + 1), 3, 20)))

      anpassen()
    End Sub
    Private Sub anpassen()
      Me.Seriennummer1.Visible = False
      Me.Label1.Visible = False

      ' Index 1 shows the serial for every farbe, and index 2 shows it only for farbe 1 and 3. For
      ' farbe 2, index 2 keeps it hidden.
      If (Me.ComboBox1.SelectedIndex = 1) Or (mybutton.farbe = 3 And Me.ComboBox1.SelectedIndex = 2) Or (mybutton.farbe = 1 And Me.ComboBox1.SelectedIndex = 2) Then
        Me.Seriennummer1.Visible = True
        Me.Label1.Visible = True

      End If
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
      anpassen()
    End Sub

    ''' <summary>
    ''' Runs after both OK and Cancel, so the button, owner view and main form flag are reset either
    ''' way.
    ''' </summary>
    Private Sub dialog_imm0050_taste_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
      mybutton.isclicked = False
      myowner.Refresh()
      My.Forms.form_main.tastendialog = False

    End Sub
End Class
