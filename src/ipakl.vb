''' <summary>
''' Turns an existing obdavio_device into a "B"-class reader. It keeps that device's label, serial
''' number, version and children, and sets up 256×256 storage with 7 sides. show_me opens its dialog
''' after storage is loaded, and standard fills storage from default files. freierplatz finds and
''' claims a free slot in that storage, and CleanUp removes the device's serial from every key in
''' the project.
''' </summary>
<Serializable()> _
Public Class ipakl
    Inherits obdavio_device

    Public Sub New(olddevice As obdavio_device)
        MyBase.New()
        s_class = "B"
        s_label = olddevice.s_label
        s_serialnumber = olddevice.serialnumber
        s_version = olddevice.version
        childs = olddevice.childs

        s_name = "Leser:"

        i_treenode = 4

        o_stoarage.lenght1 = 256
        o_stoarage.lenght2 = 256
        o_stoarage.sides = 7

        icon = 0
    End Sub

    Public tasten As Short = 0
    Public video As Boolean = False
    Public Overrides Sub CleanUp()
        If Not IsNothing(myprojekt) Then
            ' Each key in the project's key list drops its registration for this serial number, so
            ' no key still refers to the device.
            For Each key As tkey_m In myprojekt.AC_Keylist
                key.deregister(serialnumber)
            Next
        End If

    End Sub

    Overrides Function show_me() As Boolean

        Dim fenster As New dialog_ipakl
        fenster.myowner = Me
        set_mdi_client(fenster)

        ' If storage has not been selected, it is read from the device first. If that read fails,
        ' the dialog is disposed and show_me returns False without being shown.
        If Not o_stoarage.selected Then
            If Not o_stoarage.load_from_device Then fenster.Dispose() : Return (False)
        End If

        fenster.Show()

        myfenster = fenster

        Return (True)

    End Function

    Overrides Sub standard()
        ' Default contents come from one ipak1.eep file, then ipak2.eep seven times, then "leer"
        ' twice.
        o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak1.eep", Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak2.eep", Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak2.eep", Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak2.eep", Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak2.eep", Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak2.eep", Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak2.eep", Application.StartupPath & "\OBDAVIO Geraete\iPAK\ipak2.eep", "leer", "leer")

    End Sub

    ''' <summary>
    ''' Scans 8-byte slots and returns a 1-based slot number. It claims the first slot whose bit 7
    ''' is set by calling set_byte(i, j, 64, True). For example, a hit at i = 0, j = 40 returns 2.
    ''' </summary>
    Public Function freierplatz() As Integer
        Dim zaehler As Integer = 1
        For i As Integer = 0 To 7
            For j As Integer = 0 To 248 Step 8
                ' In bank 0 the first 32 bytes are skipped, so that bank has 28 slots.
                If i = 0 And j = 0 Then j = 32
                If o_stoarage.get_bit(i, j, 7) Then
                    o_stoarage.set_byte(i, j, 64, True)
                    Return (zaehler)
                End If
                zaehler = zaehler + 1
                ' With 28 + 7 × 32 = 252 slots, the scan returns -1 after 250 misses, so it never
                ' runs off the end of the loops.
                If zaehler > 250 Then Return (-1)
            Next
        Next

    End Function
End Class
