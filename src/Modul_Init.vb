''' <summary>
''' Fills a combo box with three fixed entries followed by numbered control-function entries 3 to
''' 199, so each item's index equals its number.
''' </summary>
Module Modul_Init

#Region "ComboBox füllen"

    Public Sub melder_init(ByVal cb_melder As ComboBox)
        Dim i As Int16

        cb_melder.Items.Add(set_string(538, "Türmelder"))
        cb_melder.Items.Add(set_string(399, "Lichtschaltfunktion"))
        cb_melder.Items.Add(set_string(55, "Türöffnerfunktion"))
        For i = 3 To 199
            cb_melder.Items.Add(set_string(383, "Steuerfunktion: ") & i)
        Next


    End Sub


#End Region

End Module
