''' <summary>
''' Dialog of a TC40 or VTC40 (tc40): ring tones, parallel serial number and the four keys, of
''' which keys 3 and 4 are programmable with dialog_tc40_taste. The controls and their handling
''' come from dialog_vmx_basis.
''' </summary>
Public Class dialog_tc40
    Inherits dialog_vmx_basis
    Public myowner As tc40

    Public Sub New()
        MyBase.New()
        Me.Name = "dialog_tc40"
        Me.Text = "dialog_tc40"
    End Sub

    Protected Overrides ReadOnly Property geraet() As obdavio_device
        Get
            Return myowner
        End Get
    End Property

    ''' <summary>
    ''' One of the four keys; index is the key number. Keys 3 and 4 are programmable and are
    ''' edited with dialog_tc40_taste, keys 1 and 2 have no settings.
    ''' </summary>
    Public Class tc40taste
        Inherits taste_basis

        Public Sub New(ByVal s_name As String, ByVal l_x As Short, ByVal l_y As Short, ByVal l_index As Int16, ByVal l_mywindow As dialog_tc40)
            MyBase.New(s_name, l_x, l_y, l_index, l_mywindow)
        End Sub

        Protected Overrides Function programmierbar() As Boolean
            Return index >= 3
        End Function

        Protected Overrides Function neuer_tastendialog() As Form
            Dim mydialog As New dialog_tc40_taste(Me, index)
            mydialog.myowner = CType(mywindow, dialog_tc40)
            Return mydialog
        End Function

        ''' <summary>
        ''' Shows the function stored for keys 3 and 4, read at the same places as
        ''' dialog_tc40_taste.
        ''' </summary>
        Public Overrides Sub addtooltip()
            Select Case index
                Case 4
                    Select Case Bin2Dec(speicher.get_bits(0, &HD, 5, 2))
                        Case 0
                            toolTip1.SetToolTip(Me, set_string(134, "Steuerfunktion 8"))
                        Case 1
                            toolTip1.SetToolTip(Me, set_string(135, "Türmatik"))
                        Case 2
                            toolTip1.SetToolTip(Me, set_string(326, "Rufumleitung SN: ") & Bin2Dec(speicher.get_bits(0, &H3, 3, 20)))
                        Case 3
                            toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(speicher.get_bits(0, &H3, 3, 20)))
                    End Select
                Case 3
                    If speicher.get_bit(0, &HD, 2) Then
                        toolTip1.SetToolTip(Me, set_string(327, "Internruf SN: ") & Bin2Dec(speicher.get_bits(0, &H6, 3, 20)))
                    Else
                        toolTip1.SetToolTip(Me, set_string(397, "Steuerfunktion 9"))
                    End If
            End Select
        End Sub
    End Class

    Protected Overrides Sub tasten_anlegen()
        For i As Int16 = 1 To 4
            tasten.Add(New dialog_tc40.tc40taste(set_string(333 + i, "Taste " & i), 30, 20 + (i - 1) * 50, i, Me))
        Next
    End Sub
End Class
