''' <summary>
''' Device model for IVW3011 and IVW3012, built on ecoos with fixed base arguments "0" and "2210".
''' The constructor names the device by typ; any other typ keeps the base name. It sizes the EEPROM
''' image at 255 by 255 with 3 sides and stores typ in mytyp. show_me creates a dialog_skyline and,
''' if no storage is selected yet, loads from the device. If loading fails, it disposes the form and
''' returns False without showing it. standard loads default .eep files from the startup folder
''' chosen by mytyp; other types load nothing.
''' </summary>
<Serializable()> Public Class skyline
    Inherits ecoos

    Public mytyp As Short
    Public Sub New(ByVal olddevice As obdavio_device, Optional ByVal typ As Integer = 3011)
        ' oeffnen und rausfinden welcher Typ es ist
        MyBase.New(olddevice, "0", "2210")


        Select Case typ
            Case 3011
                Me.s_name = "IVW3011 (Skyline plus):"

            Case 3012
                Me.s_name = "IVW3012 (Skyline plus):"


        End Select

        Me.o_stoarage.lenght1 = 255
        Me.o_stoarage.lenght2 = 255
        Me.o_stoarage.sides = 3
        Me.mytyp = typ

    End Sub
    ''' <summary>
    ''' Methode die ein Fenster fuer ein OBDAVIO Geraet oeffnet.
    ''' </summary>
    Public Overrides Function show_me() As Boolean
        Dim tempform As New dialog_skyline

        tempform.myowner = Me

        Me.set_mdi_client(tempform)
        If Not Me.o_stoarage.selected Then
            If Not Me.o_stoarage.load_from_device Then
                tempform.Dispose()
                Exit Function
            End If
        End If

        tempform.Show()

        Me.myfenster = tempform

        Return True
    End Function

    Public Overrides Sub standard()
        Select Case Me.mytyp
            Case 3011
                Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\skyline.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\" & "skyline2.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\" & "skyline2.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\" & "skyline2.eep", "leer", "leer", "leer", "leer", "leer", "leer")
            Case 3012
                Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\skyline3012.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\" & "skyline2.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\" & "skyline2.eep", Application.StartupPath & "\OBDAVIO Geraete\SKYLINE\" & "skyline2.eep", "leer", "leer", "leer", "leer", "leer", "leer")

        End Select

    End Sub
End Class
