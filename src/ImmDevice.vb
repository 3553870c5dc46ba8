''' <summary>
''' Models an IMM memory device whose present extension slots are kept in o_stoarage.sides as
''' decimal digits, one digit per slot from 1 to 5. The constructor takes over an existing device
''' and picks a first name from typ and sides. show_me probes slots 1 to 5 over the serial port,
''' renames the device from the resulting code, loads its storage and opens dialog_imm. standard
''' loads the default .eep images for that code, and sn_aendern writes a new serial number into
''' slots 1 to 3. Both read sides, so it must be set by the constructor or the probe first.
''' </summary>
<Serializable()> Public Class ImmDevice
    Inherits obdavio_device
    Public typ As Short = 0
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Kreiiert den Beinhalt eines IMM
    ''' </summary>
    ''' <param name="olddevice">Device Klasse</param>
    ''' <param name="l_typ">Typ 1 oder 2 </param>
    ''' <param name="sides"> Kanalanzahl pro Slot</param>
    Public Sub New(olddevice As obdavio_device, l_typ As Integer, Optional sides As Integer = 9)
        MyBase.New()

        ' An l_typ other than 1 or 2 leaves s_class untouched and matches neither name branch
        ' below, so s_name keeps whatever value it has after copyfields.
        Select Case l_typ
            Case 1
                s_class = "0"
            Case 2
                s_class = "1"
        End Select

        hersteller = 1
        typ = l_typ
        Me.s_label = olddevice.s_label
        ' copyfields runs after s_label is set and before the assignments below, so those
        ' assignments take precedence over anything it writes to the same fields.
        olddevice.copyfields(Me)
        I_treenode = 0
        ' The default of 9 falls into the Case Else branches below and, in standard, loads the
        ' base module alone.
        Me.o_stoarage.sides = sides

        ' With typ 1, code 1 gives IMM1100 and any other code gives IMM1000. With typ 2, code 0
        ' gives ISW4100 and any other code gives IMM2100.
        If typ = 1 Then
            Select Case Me.o_stoarage.sides
                Case 0
                    Me.s_name = "IMM1000:" 'einzeln 
                Case 1
                    Me.s_name = "IMM1100:" 'einzeln 
                Case Else
                    Me.s_name = "IMM1000:"
            End Select

        ElseIf typ = 2 Then
            Select Case Me.o_stoarage.sides
                Case 0
                    Me.s_name = "ISW4100:" 'einzeln 
                Case 1
                    Me.s_name = "IMM2100:" 'einzeln 
                Case Else
                    Me.s_name = "IMM2100:"
            End Select
        End If
        Me.icon = 8
        Me.o_stoarage.lenght1 = 32       ' Page Columns
        Me.o_stoarage.lenght2 = 128       'Page Rows

    End Sub
    ''' <summary>
    ''' On the first showing, while o_stoarage.selected is False, the hardware is probed and the
    ''' storage loaded first. If that load fails, the method returns False without showing anything.
    ''' </summary>
    Public Overrides Function show_me() As Boolean 'Speicheroberfläche anzeigen ggf auslesen!
        Dim s As New dialog_imm
        s.myowner = Me
        set_mdi_client(s)

        If Me.o_stoarage.selected = False Then
            Me.o_stoarage.sides_are_continual = False
            Me.o_stoarage.sides = 0
            ' b_QOk is shared through form_main. It is cleared before each command and read after
            ' a fixed wait, so a reply counts only if it arrives within 250 ms here, or 400 ms per
            ' slot below.
            form_main.b_QOk = False
            SerialPort_senden(" 5800") ' Welche Module gibt es über mir noch?
            Threading.Thread.Sleep(250)

            If form_main.b_QOk = True Then
                For i As Short = 1 To 5
                    form_main.b_QOk = False
                    ' The command is " 81", the slot number and the serial number as five hex
                    ' digits. Serial 1234 is 4D2, padded to 000004D2 and cut to 004D2, giving "
                    ' 81004D2" for slot 1.
                    SerialPort_senden(" 81" & i & Right("00000" & Hex(Me.serialnumber), 5))
                    Application.DoEvents()
                    Threading.Thread.Sleep(400)

                    If form_main.b_QOk = True Then
                        form_main.b_QOk = False
                        Me.s_name = "IMM" & typ & "100:"
                        ' Each answering slot appends its digit to the decimal code: replies from
                        ' slots 1 and 4 give 0, then 1, then 14, and replies from 4 and 5 give 45.
                        ' Because i rises, the digits always come out ascending.
                        Me.o_stoarage.sides = CInt(Me.o_stoarage.sides.ToString & i)
                    End If
                Next
            End If

            ' The name is set again from the final code. A code without a name of its own, such as
            ' 15 in the empty typ 1 case or 45, keeps the name the loop or the constructor left.
            If typ = 1 Then
                Select Case Me.o_stoarage.sides
                    Case 0
                        Me.s_name = "IMM1000:"
                    Case 1, 2, 3
                        Me.s_name = "IMM1100:"
                    Case 4
                        Me.s_name = "IMM1300:"
                    Case 5
                        Me.s_name = "IMM1500:"
                    Case 14, 24, 34
                        Me.s_name = "IMM1310:"

                    Case 12, 13, 23
                        Me.s_name = "IMM1110:"

                    Case 6, 7, 8, 9, 10, 11, 15, 16,
                         17, 18, 19, 20, 21, 22, 25, 26, 27, 28, 29, 30,
                         31, 32, 33
                End Select

            ElseIf typ = 2 Then
                Select Case Me.o_stoarage.sides
                    Case 1, 2, 3
                        Me.s_name = "IMM2100:"
                    Case 4
                        Me.s_name = "IMM2300:"
                    Case 5
                        Me.s_name = "IMM2500:"
                    Case 14, 24, 34
                        Me.s_name = "IMM2310:"

                    Case 12, 13, 23
                        Me.s_name = "IMM2110:"
                End Select
            End If

            ' If the storage read fails, the dialog that was never shown is disposed.
            If Me.o_stoarage.load_from_device = False Then s.Dispose() : Return False
        End If

        s.Show()
        myfenster = s
        Return True
    End Function

    Public Overrides Sub standard()
        Dim path As String
        ' The base image depends only on typ: 1 selects imm1000.eep, and any other value selects
        ' imm2000.eep.
        Select Case typ
            Case 1
                path = "\OBDAVIO Geraete\IMM\imm1000.eep"
            Case Else
                path = "\OBDAVIO Geraete\IMM\imm2000.eep"
        End Select
        ' Argument n+1 is slot n and "leer" marks an empty slot. Case 4 puts imm0030 in slot 4.
        ' Codes not listed here (2, 3, 13, 24...) load nothing. 9 is the code of a device not yet
        ' probed (as identified), which loads the base module alone.
        Select Case Me.o_stoarage.sides
            Case 0, 9
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              "leer", "leer", "leer", "leer",
                              "leer", "leer", "leer", "leer", "leer")
            Case 1
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm1100.eep",
                              "leer", "leer", "leer", "leer",
                              "leer", "leer", "leer", "leer")
            Case 4
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              "leer", "leer", "leer",
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm0030.eep",
                              "leer", "leer", "leer", "leer", "leer")
            Case 5
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              "leer", "leer",
                              "leer", "leer",
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm0050.eep",
                              "leer", "leer", "leer", "leer")
            Case 12
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm1100.eep",
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm1100.eep",
                              "leer", "leer",
                              "leer", "leer", "leer", "leer", "leer")
            Case 14
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm1100.eep",
                              "leer", "leer",
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm0030.eep",
                              "leer", "leer", "leer", "leer", "leer")
            Case 15
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm1100.eep",
                              "leer", "leer", "leer",
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm0050.eep",
                              "leer", "leer", "leer", "leer")
            Case 45
                Me.o_stoarage.load_standard(System.Windows.Forms.Application.StartupPath & path,
                              "leer", "leer", "leer",
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm0030.eep",
                              System.Windows.Forms.Application.StartupPath & "\OBDAVIO Geraete\IMM\imm0050.eep",
                               "leer", "leer", "leer", "leer")

        End Select
        ' Any code containing the digit 4 (4, 14, 24, 34, 45) locks cells 0 to 3 and 6 to 14 under
        ' index 4. Cells 4 and 5 stay editable.
        If CStr(Me.o_stoarage.sides).Contains("4") Then
            Me.o_stoarage.set_cell_unchangeable(4, 0)
            Me.o_stoarage.set_cell_unchangeable(4, 1)
            Me.o_stoarage.set_cell_unchangeable(4, 2)
            Me.o_stoarage.set_cell_unchangeable(4, 3)
            Me.o_stoarage.set_cell_unchangeable(4, 6)
            Me.o_stoarage.set_cell_unchangeable(4, 7)
            Me.o_stoarage.set_cell_unchangeable(4, 8)
            Me.o_stoarage.set_cell_unchangeable(4, 9)
            Me.o_stoarage.set_cell_unchangeable(4, 10)
            Me.o_stoarage.set_cell_unchangeable(4, 11)
            Me.o_stoarage.set_cell_unchangeable(4, 12)
            Me.o_stoarage.set_cell_unchangeable(4, 13)
            Me.o_stoarage.set_cell_unchangeable(4, 14)
        End If
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        If Me.o_stoarage.b_selected Then 'nur sichtbare beutigen
            ' Each of slots 1 to 3 whose digit appears in the code gets the number converted by
            ' Dec2Bin, passed with its own digit as first argument. Code 12 writes slots 1 and 2,
            ' while slots 4 and 5 are never written here.
            If Me.o_stoarage.sides.ToString.Contains("1") Then
                Me.o_stoarage.set_bits(1, 1, 3, Dec2Bin(sn_neu), 20)
            End If
            If Me.o_stoarage.sides.ToString.Contains("2") Then
                Me.o_stoarage.set_bits(2, 1, 3, Dec2Bin(sn_neu), 20)
            End If
            If Me.o_stoarage.sides.ToString.Contains("3") Then
                Me.o_stoarage.set_bits(3, 1, 3, Dec2Bin(sn_neu), 20)
            End If
            ' alles_geaendert runs once after all writes, and only when the storage is selected.
            Me.o_stoarage.alles_geaendert()
        End If

    End Sub
End Class
