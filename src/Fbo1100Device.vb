''' <summary>
''' Models an FBO1100/FBO1200 device (named TKTI02REG when My.Settings.version is 2) on top of
''' obdavio_device. The constructor copies fields from an existing device, sets the storage page
''' sizes and icon, and then assigns FboType. The FboType setter picks the display name and the
''' storage side count, while WahlspeicherGroesse maps the same type to a slot count. standard()
''' uses that count to place end-marker bytes after loading the default EEPROM images. show_me loads
''' from the device when storage is not selected, and sn_aendern marks all storage changed unless
''' the default state is active.
''' </summary>
<Serializable()> Public Class Fbo1100Device
    Inherits obdavio_device
    Private myfbo_typ = 0

    Public bezeichnungInternSN(3) As String
    Public bezeichnungWahlspeicher(66) As Object
    Property FboType() As Object
        Get
            Return myfbo_typ
        End Get
        Set(ByVal value As Object)
            ' A version other than 1, 2 or 3, or a value outside 0 to 4, leaves s_name and sides
            ' unchanged, but the value is still stored.
            Select Case My.Settings.version
                Case 1, 3
                    Select Case value
                        Case 0 'FBO1100
                            s_name = "FBO1100 Typ 4:"
                            o_stoarage.sides = 0
                        Case 1 'FBO1100
                            s_name = "FBO1100 Typ 16:"
                            o_stoarage.sides = 1
                        Case 2 'FBO1100
                            s_name = "FBO1100 Typ 32:"
                            o_stoarage.sides = 2
                        Case 3 'FBO1100
                            s_name = "FBO1100 Typ 64:"
                            o_stoarage.sides = 4
                        Case 4 'FBO1200
                            s_name = "FBO1200:"
                            o_stoarage.sides = 4
                    End Select
                Case 2 'MELVORIO
                    Select Case value
                        Case 0 'MELVORIO I
                            s_name = "TKTI02REG Typ 4:"
                            o_stoarage.sides = 0
                        Case 1 'MELVORIO I
                            s_name = "TKTI02REG Typ 16:"
                            o_stoarage.sides = 1
                        Case 2 'MELVORIO I
                            s_name = "TKTI02REG Typ 32:"
                            o_stoarage.sides = 2
                        Case 3 'MELVORIO I
                            s_name = "TKTI02REG Typ 64:"
                            o_stoarage.sides = 4
                        Case 4 'FBO1200
                            s_name = "FBO1200:"
                            o_stoarage.sides = 4
                    End Select
            End Select
            myfbo_typ = value

        End Set
    End Property
    ''' <summary>
    ''' For a type outside 0 to 4, no case returns, so the Integer default of 0 comes back.
    ''' </summary>
    Public ReadOnly Property WahlspeicherGroesse() As Integer
        Get
            Select Case myfbo_typ
                Case 0 'FBO1100
                    Return 4
                Case 1 'FBO1100
                    Return 16
                Case 2 'FBO1100
                    Return 32
                Case 3 'FBO1100
                    Return 64
                Case 4 'FBO1200
                    Return 16
            End Select
        End Get
    End Property

    Public Sub New(ByVal olddevice As obdavio_device, Optional ByVal typ As Integer = 0)
        MyBase.New()
        s_class = "7"
        s_label = olddevice.s_label
        ' Every assignment below comes after the copy, so each one overrides any copied value for
        ' the same field.
        olddevice.copyfields(Me)
        i_treenode = 2
        o_stoarage.sides = 0 '1 seite pro byte
        o_stoarage.lenght1 = &HFF
        o_stoarage.lenght2 = &HFF

        Select Case My.Settings.version
            Case 1, 3
                icon = 4
            Case 2
                icon = 16
        End Select

        hersteller = E_hersteller.goldnet

        ' This runs last, so the setter replaces the sides = 0 set above with the side count of
        ' the chosen type.
        FboType = typ

    End Sub

    Public Overrides Function show_me() As Boolean
        Dim mypic As New dialog_fbo1100
        mypic.myowner = Me

        set_mdi_client(mypic)
        ' If storage is already selected, the device read is skipped; if reading fails, the dialog
        ' is disposed and never shown.
        If o_stoarage.selected = False Then
            If o_stoarage.load_from_device = False Then mypic.Dispose() : Return False

        End If
        mypic.Show()
        myfenster = mypic
        Return True
    End Function
    Public offset As Integer = 64
    Public blknrMinusBefehlsOffset As Integer = 63
    Public grundzustand As Boolean = False
    Public Overrides Sub standard()
        Dim MaxWahlspeicher As Integer
        Select Case myfbo_typ
            Case 0
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100t0.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 1
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100t1.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
                ' For example, 64 + &H110 - 256 = 80 gives byte 80 on page 1; cases 2 and 3 reach
                ' the same byte 80 on pages 2 and 4.
                o_stoarage.set_byte(1, offset + &H110 - 256, 0, False) 'Grundspeicher ungerade Seiten
            Case 2
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100t2.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
                o_stoarage.set_byte(2, offset + &H210 - 512, 0, False) 'Grundspeicher ungerade Seiten
            Case 3
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100t3.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", "leer", "leer", "leer", "leer", "leer")
                o_stoarage.set_byte(4, offset + &H410 - 1024, 0, False) 'Grundspeicher ungerade Seiten
            Case 4
                o_stoarage.load_standard(Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100t1.eep", Application.StartupPath + "\OBDAVIO Geraete\FBO1100\FBO1100s1.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
                o_stoarage.set_byte(1, offset + &H110 - 256, 0, False) 'Grundspeicher ungerade Seiten
                ' Type 4 reuses the type 1 images and also writes 4 into byte 0 of page 0.
                o_stoarage.set_byte(0, 0, 4, False)
        End Select
        ' For type 1 (16 slots), 64 + 16 * 17 = 336 and 336 \ 256 = 1, so the markers land on page
        ' 1 at byte 64 + 4 + 272 - 256 = 84, with &HAF in byte 84 and &HFF in byte 85. For type 0
        ' (4 slots) the sum is 144, so they land on page 0 at bytes 148 and 149.
        MaxWahlspeicher = (offset + 16 * (WahlspeicherGroesse + 1)) \ 256
        o_stoarage.set_byte(MaxWahlspeicher, offset + 4 + 16 * (WahlspeicherGroesse + 1) - (MaxWahlspeicher * 256), &HAF, False)
        o_stoarage.set_byte(MaxWahlspeicher, offset + 4 + 16 * (WahlspeicherGroesse + 1) - (MaxWahlspeicher * 256) + 1, &HFF, False)

        ' Clearing the change flags keeps the freshly loaded defaults from counting as edits, and
        ' grundzustand then stops sn_aendern from marking them changed.
        o_stoarage.alles_unveraendert()

        grundzustand = True
    End Sub

    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)
        ' A serial number change marks everything changed only when storage is selected and the
        ' defaults were not just loaded.
        If o_stoarage.b_selected And grundzustand = False Then
            o_stoarage.alles_geaendert()
        End If
    End Sub
    ''' <summary>
    ''' myfenster has to be set by show_me before this call, because the current window is closed
    ''' and then shown again through display.
    ''' </summary>
    Public Sub reload_window()
        myfenster.Close()
        Me.display(myprojekt)
    End Sub
End Class
