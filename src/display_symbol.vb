''' <summary>
''' Symbol colours used as icon index into form_main.ImageList1 (rot: outdoor station, index 2).
''' </summary>
Public Class display_symbol
    Public Enum farben
        rot = 2
    End Enum
End Class
