''' <summary>
''' Models a device with manufacturer code 2 in a typ 1 or typ 2 variant, keeping its settings in
''' o_stoarage. For typ 2 with firmware 338 or newer and the erwtkisv setting on, it adds a second
''' nine-side eeprom in o_stoarage2 and switches on videokonfiguration. The fw_version setter reads
''' typ to set the checksum flag on both stores, so the constructor sets typ first. show_me seeds
''' factory defaults when form_main.werkszustand_laden is set, then reads each unselected store from
''' the device before showing the window. getchecksum XORs the stores' 4-byte groups into an 8-digit
''' hex string.
''' </summary>
<Serializable()> Public Class BelsavexDevice
    Inherits DeviceBase
    Public videokonfiguration As Boolean = False
    Public Overrides Property fw_version() As Short
        Get
            Return MyBase.fw_version
        End Get
        Set(ByVal value As Short)
            MyBase.fw_version = value
            ' Checksums are on only for typ 2 at firmware 516 or above; typ 2 at 515, or typ 1 at
            ' 600, clears the flag on both stores. o_stoarage2 may be Nothing, so it is checked
            ' first.
            If value >= 516 And typ = 2 Then
                Me.o_stoarage.haschecksum = True
                If Not Me.o_stoarage2 Is Nothing Then
                    Me.o_stoarage2.haschecksum = True
                End If
            Else
                Me.o_stoarage.haschecksum = False
                If Not Me.o_stoarage2 Is Nothing Then
                    Me.o_stoarage2.haschecksum = False
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' The default &amp;HFFF (4095) passes every firmware test below, so a typ 2 device built
    ''' without a version gets checksums and, with erwtkisv, the second store.
    ''' </summary>
    Sub New(ByVal olddevice As obdavio_device, ByVal l_typ As Integer, Optional ByVal l_fw_version As Short = &HFFF)
        MyBase.New(olddevice)
        Me.hersteller = 2
        Me.typ = l_typ
        ' typ must already be set here because the setter tests it. o_stoarage2 is still Nothing
        ' at this point, so its checksum flag is set again after it is created.
        Me.fw_version = l_fw_version

        Select Case Me.typ
            Case 1
                Me.s_name = "TKIS:"
            Case 2
                Me.s_name = "TKISV:"
                If Me.fw_version >= 338 And My.Settings.erwtkisv Then
                    ' The second store exists only for typ 2 with firmware 338 or newer and
                    ' erwtkisv on, and videokonfiguration records that it was built.
                    Me.o_stoarage2 = New eeprom(Me, 256)
                    Me.o_stoarage2.sides = 9
                    Me.o_stoarage2.virtualside = 8
                    Me.o_stoarage2.lenght2 = 256
                    Me.videokonfiguration = True
                    If Me.fw_version >= 516 Then
                        Me.o_stoarage2.haschecksum = True
                    End If
                End If
        End Select

        Me.icon = 13
    End Sub

    Public Overrides Function show_me() As Boolean
        Dim fenster As New dialog_belsavex_is
        fenster.myowner = Me
        MyBase.set_mdi_client(fenster)

        If Me.videokonfiguration Then
            ' With factory loading requested, an unselected first store is filled from the default
            ' files instead of the device, and both stores are marked unchanged. standard also
            ' reloads o_stoarage2 in this mode, so this branch replaces the second store's
            ' contents as well.
            If Not Me.o_stoarage.selected And form_main.werkszustand_laden Then
                Me.standard()
                Me.o_stoarage.alles_unveraendert()
                Me.o_stoarage2.alles_unveraendert()
                form_main.werkszustand_laden = True
            End If
            ' The second store is seeded separately, so it still gets defaults when the first
            ' store was already selected.
            If Not Me.o_stoarage2.selected And form_main.werkszustand_laden Then
                Me.o_stoarage2.c_eepromvalues(0).Clear()
                Me.o_stoarage2.load_standard(Application.StartupPath + "\OBDAVIO Geraete\BELSAVEX_IS\belsavex_isv_s80.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
                Me.o_stoarage2.alles_unveraendert()
                form_main.werkszustand_laden = True
            End If
        End If

        If Not Me.o_stoarage.selected Then
            ' A failed read disposes the window and returns False before it is shown or stored in myfenster.
            If Not Me.o_stoarage.load_from_device Then fenster.Dispose() : Return False
        End If
        ' The second store is read only in video mode, and a failed read here also disposes the
        ' window without showing it.
        If Me.videokonfiguration Then
            If Not Me.o_stoarage2.selected Then
                If Not Me.o_stoarage2.load_from_device Then fenster.Dispose() : Return False
            End If
        End If
        fenster.Show()
        Me.myfenster = fenster
        Return True
    End Function

    Public Overrides Sub standard()
        If Me.videokonfiguration Then
            ' Block 0 of each store is cleared first, so only what load_standard adds remains in
            ' it. The non-video branch loads without clearing.
            Me.o_stoarage.c_eepromvalues(0).Clear()
            Me.o_stoarage2.c_eepromvalues(0).Clear()
            Me.o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\BELSAVEX_IS\belsavex_is.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Me.o_stoarage2.load_standard(Application.StartupPath + "\OBDAVIO Geraete\BELSAVEX_IS\belsavex_isv_s80.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        Else
            Me.o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\BELSAVEX_IS\belsavex_is.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
        End If
    End Sub

    ''' <summary>
    ''' Only the first store is touched, and only when b_selected is set; otherwise the call does
    ''' nothing.
    ''' </summary>
    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        '	'sn zurückschreiben
        If Me.o_stoarage.b_selected Then Me.o_stoarage.alles_geaendert()
    End Sub
    Function getchecksum()
        ' Firmware below 516 has no checksum, so the result is an empty string.
        If Me.fw_version < 516 Then Return ""

        Dim i As Short = 0
        Dim b(3) As Byte
        Dim bb(3) As Byte
        b(0) = 0
        b(1) = 0
        b(2) = 0
        b(3) = 0

        Dim s As Short = 0
        Dim ergebnis As String = ""

        'Block0
        While Me.o_stoarage.c_eepromvalues(0).Contains(i)
            Dim mybyteadded As Boolean = False
            ' The group found at key i is made of cells i+1 to i+4, not cell i itself. A missing
            ' cell leaves its slot at 0, and the group is folded in only if at least one of its
            ' cells is b_changed.
            For f As Short = 1 To 4
                If Me.o_stoarage.c_eepromvalues(0).Contains(i + f) Then
                    Dim temp As memory_cell = Me.o_stoarage.c_eepromvalues(0)(i + f)
                    If temp.b_changed Then
                        mybyteadded = True
                    End If
                    bb(f - 1) = temp.value
                End If
            Next

            ' For example, two changed groups 01 02 03 04 and 10 20 30 40 give b = 11 22 33 44.
            If mybyteadded Then
                b(0) = b(0) Xor bb(0)
                b(1) = b(1) Xor bb(1)
                b(2) = b(2) Xor bb(2)
                b(3) = b(3) Xor bb(3)
            End If
            bb(0) = 0
            bb(1) = 0
            bb(2) = 0
            bb(3) = 0
            ' Stepping by 4 ends the walk at the first multiple of 4 that has no cell, even if
            ' higher keys exist.
            i += 4
        End While

        'Block1-9
        If Me.videokonfiguration Then
        i = 0
        s = 0
        ' s runs from 0 through 9. Each block is walked in groups of 4 until key i is missing;
        ' then s advances and i restarts at 0.
        Do
            If Me.o_stoarage2.c_eepromvalues(s).Contains(i) Then
                Dim mybyteadded As Boolean = False
                For f As Short = 1 To 4
                    If Me.o_stoarage2.c_eepromvalues(s).Contains(i + f) Then
                        Dim temp As memory_cell = Me.o_stoarage2.c_eepromvalues(s)(i + f)
                        If temp.b_changed Then
                            mybyteadded = True
                        End If
                        bb(f - 1) = temp.value
                    End If
                Next

                If mybyteadded Then
                    b(0) = b(0) Xor bb(0)
                    b(1) = b(1) Xor bb(1)
                    b(2) = b(2) Xor bb(2)
                    b(3) = b(3) Xor bb(3)
                End If
                bb(0) = 0
                bb(1) = 0
                bb(2) = 0
                bb(3) = 0
                i += 4
            Else
                s += 1
                i = 0
            End If
        Loop While s <= 9
        End If


        For i = 0 To 3
            ' Each byte becomes two upper-case hex digits, for example 5 becomes 05, so the result
            ' is always 8 characters.
            ergebnis += Right("0" + Hex(b(i)), 2)
        Next

        Return ergebnis
    End Function


End Class
