''' <summary>
''' Extension named PDT whose storage is filled from the PET.eep template at construction; show_me
''' opens a dialog_pdt bound to it and keeps that window in myfenster.
''' </summary>
<Serializable()> Public Class PdtExtension
    Inherits obdavio_erweiterung
    Public tasten As Int16 = 0

    Sub New(ByVal l_myowner As Object)
        MyBase.New(l_myowner)
        Me.s_name = "PDT"
        Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\PES\PET\PET.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")

    End Sub

  
    Public Overrides Function show_me() As Boolean
        Dim l_dialog_pdt As New dialog_pdt
        l_dialog_pdt.myowner = Me
        Me.set_mdi_client(l_dialog_pdt)
        l_dialog_pdt.Show()
        Me.myfenster = l_dialog_pdt
        Return True

    End Function

End Class
