<Serializable()>
Public Class VmxDevice : Inherits obdavio_device
    Public modell As Short = 0

    Public sub new(olddevice As obdavio_device, l_modell As short)
        s_class = "0"
        hersteller = 1

        s_label = olddevice.s_label
        s_serialnumber = olddevice.serialnumber
        s_version = olddevice.version
        i_treenode = 0
        o_stoarage.sides=0
        o_stoarage.lenght1 = 24
        modell=l_modell
        ' A modell outside 0 to 2 leaves s_name unset.
        select Case modell
            Case 0
                s_name = "VMH:"
            Case 1
                s_name = "VML:"
            Case 2
                s_name = "VMF:"
        End Select
        icon = 9
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim myuserconrol As New dialog_vmx
        myuserconrol.myowner = Me
        set_mdi_client(myuserconrol)
        If o_stoarage.selected = False Then
            ' If loading fails, the dialog is not shown and False is returned.
            If o_stoarage.load_from_device() = False Then
                myuserconrol.Dispose()
                Return False
            End If
        End If
        myuserconrol.Show()
        myfenster = myuserconrol
        return true
    End Function

    Public overrides sub standard()
        Select Case modell
            Case 0
                Call o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\VMx\VMH.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 1
                Call o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\VMx\VML.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 2
                Call o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\VMx\VMF.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        end select
    End Sub


    Protected Overrides Sub sn_aendern(sn_neu As String)
	If o_stoarage.b_selected=True Then
            ' Only modell 2 writes the serial number into memory; other models are just marked as
            ' changed.
            If modell = 2 Then
                ' Padding to 20 digits and keeping the rightmost 20 drops any higher bits. For
                ' example, 5 becomes sixteen zeros then 0101. Characters 12 to 19 (the low 8 bits)
                ' go to 16, characters 4 to 11 to 17, and the top 4 bits to 18.
                Dim bn As String = Right("00000000000000000000" & Dec2Bin(CInt(sn_neu)), 20)
                o_stoarage.set_bits(0, CStr(16), 7, bn.substring(12, 8), 8)
                o_stoarage.set_bits(0, CStr(17), 7, bn.substring(4, 8), 8)
                o_stoarage.set_bits(0, CStr(18), 3, bn.substring(0, 4), 4)
            End If
            o_stoarage.alles_geaendert()
	End If
    End Sub
End Class
