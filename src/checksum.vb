''' <summary>
''' Keeps four separate XOR accumulators, one per byte position, and flags whether anything was
''' added since construction or Reset.
''' </summary>
Public Class checksum
    Private mychecksum() As Byte
    Public wasChanged As Boolean

    Public Sub New()
        ReDim mychecksum(3)
        mychecksum(0) = 0
        mychecksum(1) = 0
        mychecksum(2) = 0
        mychecksum(3) = 0
        wasChanged = False
    End Sub

    ''' <summary>
    ''' Address must be 0–3, otherwise the array access throws; adding the same value twice cancels
    ''' out.
    ''' </summary>
    Public Sub AddValue(ByVal Address As Byte, ByVal Value As Byte)
        mychecksum(Address) = mychecksum(Address) Xor Value
        wasChanged = True
    End Sub

    Public Function ReturnAsString()
        Dim TempString As String = "", temp As Byte = 0
        Do
            ' Zero-pads each byte to two hex digits (10 becomes "0A"), so the result is eight
            ' characters.
            TempString = TempString + Right("0" + Hex(mychecksum(temp)), 2)
            temp += 1
        Loop Until temp = 4
        Return TempString
    End Function

    Public Sub Reset()
        mychecksum(0) = 0
        mychecksum(1) = 0
        mychecksum(2) = 0
        mychecksum(3) = 0
        wasChanged = False
    End Sub

End Class
