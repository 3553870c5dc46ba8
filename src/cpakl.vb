''' <summary>
''' A key-lock device record that the constructor sets up with one 128-byte storage page (sides 0).
''' show_me opens dialog_ipakl, loading storage from the device first unless it is already selected.
''' standard loads the default image from cpakl.eep under the startup path, and freierplatz claims
''' the lowest-addressed free 8-byte slot and returns its number.
''' </summary>
<Serializable()> Public Class cpakl
    Inherits obdavio_device
    Public tasten As Short = 0
    Public video As Boolean = False
    Sub New(ByVal olddevice As obdavio_device)
        s_class = "B"
        s_label = olddevice.s_label
        olddevice.copyfields(Me)

        s_name = "cSchloss:"
        i_treenode = 4
        o_stoarage.lenght1 = 128
        o_stoarage.sides = 0
        icon = 0
    End Sub

    Overrides Function show_me() As Boolean


        Dim newdialog As New dialog_ipakl
        newdialog.myowner = Me
        set_mdi_client(newdialog)
        If o_stoarage.selected = False Then
            If Not o_stoarage.load_from_device Then newdialog.Dispose() : Return False
        End If
        newdialog.Show()
        myfenster = newdialog

        Return True
    End Function
    Public Overrides Sub standard()
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\cPAKL\cpakl.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub

    Function freierplatz() As Integer
        'gibt den freien Platz mit der niedrigsten Adresse zurück
        Dim c_platz As Integer = 1

        ' Slots are 8 bytes wide, and page 0 skips its first 32 bytes by moving the loop variable.
        ' With lenght1 128, page 0 holds slots 1–12 at offsets 32–120, and numbering carries on
        ' across later pages.
        For b_byte = 0 To o_stoarage.sides
            For c_bit = 0 To o_stoarage.lenght1 - 8 Step 8
                If b_byte = 0 And c_bit = 0 Then c_bit = 32
                ' A set bit 7 marks the slot free. Writing 64 (binary 01000000) leaves bit 7
                ' clear, so the next call skips this slot. If no slot is free, both loops end
                ' without a Return and the function yields 0.
                If o_stoarage.get_bit(b_byte, c_bit, 7) Then
                    o_stoarage.set_byte(b_byte, c_bit, 64, True)
                    Return c_platz
                End If
                c_platz = c_platz + 1

            Next
        Next

    End Function

End Class
