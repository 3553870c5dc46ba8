''' <summary>
''' Manufacturer codes stored in obdavio_device.hersteller.
''' </summary>
Public Enum E_hersteller As Short
    goldnet = 3
End Enum
