''' <summary>
''' Represents a PDS unit that is built by copying an existing device. When shown, it makes sure its
''' storage bytes are loaded. It then uses the firmware version and storage bytes 124, 126 and 127
''' to open either a dialog_pds on this object or a dialog_pes owned by a new PesDevice wrapper.
''' </summary>
<Serializable()> Public Class PdsDevice
    Inherits obdavio_device
    Public tasten As Int16 = 0
    Public myklingeltastenbezeichnungen As New Collection

    Sub New(ByVal olddevice As obdavio_device, Optional ByVal l_fw_version As Int16 = 0)
        MyBase.New()
        s_class = "2"

        s_label = olddevice.s_label
        ' Shared fields come from copyfields first, and the assignments after it then override the
        ' version, name, tree node and icon.
        olddevice.copyfields(Me)
        s_version = olddevice.version
        s_name = "PDS:"
        i_treenode = 1
        icon = display_symbol.farben.rot
    End Sub


    Public Overrides Function show_me() As Boolean

        Dim volatile_data As Boolean = False

        ' Without selected storage the bytes are read from the device; a failed read returns False
        ' and opens no window, and volatile_data marks the bytes as freshly loaded.
        If Not (o_stoarage.selected) Then
            If Not (o_stoarage.load_from_device) Then
                Return False
            End If
            volatile_data = True
        End If

        If Me.fw_version >= 2624 Then
            Me.s_name = "PDS:"
            Dim l_byte As Byte


            ' Bytes 126 and 127 holding the pair that standard() writes decide whether byte 124 is
            ' consulted; otherwise a PES window with eight keys opens.
            If o_stoarage.get_byte(0, CStr(126)) = 170 And o_stoarage.get_byte(0, CStr(127)) = 85 Then

                l_byte = o_stoarage.get_byte(0, CStr(124))

                Select Case l_byte
                    Case 0, 1, 2, 3
                        Dim l_dialog As New dialog_pds
                        l_dialog.myowner = Me

                        Me.set_mdi_client(l_dialog)
                        ' The byte is widened before subtracting, so for example byte 3 gives
                        ' tasten 2.
                        Me.tasten = CShort(l_byte - 1)
                        l_dialog.Show()
                        Me.myfenster = l_dialog
                        Return True

                    Case Else
                        Dim l_dialog_pes As New dialog_pes
                        ' The PES window is owned by a new PesDevice wrapping this device, so
                        ' myfenster and is_visible are set on the wrapper, not on this object.
                        Dim l_pes As New PesDevice(Me)

                        l_dialog_pes.myowner = l_pes
                        l_pes.set_mdi_client(l_dialog_pes)

                        ' The / operator divides as floating point: byte 10 gives 3, and byte 40
                        ' gives 18, which is capped to 9.
                        l_pes.tasten = CShort(Math.Min(((l_byte / 2) - 2), 9))


                        l_dialog_pes.Show()
                        l_pes.myfenster = l_dialog_pes
                        l_pes.is_visible = True
                        Return True
                End Select

            Else
                Dim l_dialog_pes As New dialog_pes
                Dim l_pes As New PesDevice(Me)
                l_dialog_pes.myowner = l_pes
                l_pes.set_mdi_client(l_dialog_pes)
                l_pes.tasten = 8
                l_dialog_pes.Show()
                l_pes.myfenster = l_dialog_pes
                l_pes.is_visible = True
                Return True
            End If

        End If

        ' This part is reached only below firmware 2624, and tasten is adjusted only for freshly
        ' loaded data; for example, byte 1 gives 4.
        If volatile_data Then
            If o_stoarage.get_byte(0, CStr(126)) = 170 And o_stoarage.get_byte(0, CStr(127)) = 85 Then

                Me.tasten = CInt(o_stoarage.get_byte(0, CStr(124)) + 3)

            End If
        End If
        Dim l_dialog_pds As New dialog_pds
        l_dialog_pds.myowner = Me

        Me.set_mdi_client(l_dialog_pds)
        l_dialog_pds.Show()
        Me.myfenster = l_dialog_pds
        Return True

    End Function

    Public Overrides Sub standard()
        ' The template is loaded first, and then bytes 124, 126 and 127 are overwritten so that
        ' the pair check in show_me succeeds and byte 124 reads as 1.
        Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\pes.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        Me.o_stoarage.set_byte(0, CStr(124), 1, False)
        Me.o_stoarage.set_byte(0, CStr(126), 170, False)
        Me.o_stoarage.set_byte(0, CStr(127), 85, False)
    End Sub

End Class
