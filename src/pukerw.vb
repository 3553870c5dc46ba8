' Extension entry for a PUK that starts from the PET standard image and opens a dialog_pukerw;
' unlike PukDevice it shows its window without reading storage from a device and always returns
' True.
Imports System.Xml.Serialization

<Serializable()> Public Class pukerw
    Inherits obdavio_erweiterung
    Public tasten As Short = 0

    Sub New(ByVal l_myowner As Object)
        MyBase.New(l_myowner)
        s_name = "PUK"
        MyBase.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\PET\PET.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

    End Sub

    Public Overrides Function show_me() As Boolean

        Dim box As New dialog_pukerw
        box.myowner = Me
        MyBase.set_mdi_client(box)
        box.Show()
        MyBase.myfenster = box
        Return True
    End Function
End Class
