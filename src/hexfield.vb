''' <summary>
''' Edits a run of bytes from an obdavio_device's o_stoarage as a string of hex digits, two digits
''' per byte. load_my_address fills the box and records the side, start address and length.
''' hexfield_Enter saves the text, so waschanged writes back only when the text has changed.
''' waschanged runs on Leave or when a caller invokes it.
''' </summary>
Public Class hexfield
    Inherits TextBox
    Private myside As Int16
    Private myaddress As Int16
    Private myowner As obdavio_device
    Private mylenght As Int16
    Private isloaded As Boolean = False
    Private oldtext As String = ""
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        Dim i As Integer
        i = Asc(e.KeyChar)
        ' Lowercase a to f become capitals, and every other key is swallowed. MyBase.OnKeyPress
        ' runs first, so KeyPress handlers see the key as typed.
        If (i >= 48 AndAlso i <= 57) OrElse (i >= 65 AndAlso i <= 70) OrElse (i = 8) Then
        ElseIf (i = 97) Then ' A
            e.KeyChar = "A"
        ElseIf (i = 98) Then ' B
            e.KeyChar = "B"
        ElseIf (i = 99) Then ' C
            e.KeyChar = "C"
        ElseIf (i = 100) Then ' D
            e.KeyChar = "D"
        ElseIf (i = 101) Then ' E
            e.KeyChar = "E"
        ElseIf (i = 102) Then ' F
            e.KeyChar = "F"
        Else
            e.Handled = True
        End If
    End Sub
    Public Sub load_my_address(ByVal side As Int16, ByVal address As Int16, ByVal owner As obdavio_device, ByVal lenght As Int16)
        Me.MaxLength = lenght * 2
        Me.myowner = owner
        Me.myside = side
        Me.myaddress = address
        Me.mylenght = lenght
        Me.Text = ""
        Dim i As Int16
        Dim temp As String
        For i = 1 To lenght
            temp = Modul_OBDAVIO.Right("00" & myowner.o_stoarage.get_byte_hex(side, (address + i) - 1), 2)
            Me.Text = Me.Text & temp
        Next
        ' isloaded is set only after the text is filled, so waschanged does nothing before a load.
        isloaded = True
    End Sub
    Private Sub hexfield_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        waschanged()
    End Sub
    Public Sub waschanged()
        If isloaded Then
            If Me.Text <> oldtext Then
                Dim i As Int32
                Dim y As Byte
                Dim digits As Integer = Math.Max(mylenght * 2, 0)
                ' Short input is padded with zeros on the left to two digits per byte. With
                ' mylenght 2, "1A" becomes "001A", so address gets 00 and address+1 gets 1A.
                Me.Text = Modul_OBDAVIO.Right(New String("0"c, digits) & Me.Text, digits)
                For i = 1 To mylenght
                    y = CInt("&H" & Me.Text.Substring(i * 2 - 2, 2))
                    myowner.o_stoarage.set_byte(Me.myside, (myaddress + i) - 1, y, True)
                Next
            End If
        End If

    End Sub

    Private Sub hexfield_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Me.oldtext = Me.Text
    End Sub

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'hexfield
        '
        Me.ResumeLayout(False)

    End Sub
End Class
