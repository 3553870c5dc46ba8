''' <summary>
''' A 24-character box for capital-letter text stored as 24 bytes in an ecoos device's o_stoarage.
''' The firstbyte string sets the side and start byte. load reads the bytes into the box, and
''' OnLeave writes the text back padded with zeros. Both skip their work while firstbyte is empty,
''' and OnLeave also needs load to have set the owner.
''' </summary>
Public Class skyline_data_field
    Inherits TextBox
    Private myfirstbyte As Int16 = 0
    Private myside As Int16 = 0
    Private myaddress As String = ""
    Public Property firstbyte() As String
        Get
            Return myaddress
        End Get
        Set(ByVal value As String)
            Try
                ' The first character is the side and the next two are the start byte in hex:
                ' "12F" gives side 1, byte 47. If either part fails to parse, both become 0 and
                ' myaddress keeps its earlier value.
                myfirstbyte = CInt("&h" & value.Substring(1, 2))
                myside = CInt(value.Substring(0, 1))
                myaddress = value
            Catch ex As Exception
                myfirstbyte = 0
                myside = 0

            End Try
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        Me.MaxLength = 24
    End Sub
    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        MyBase.OnLeave(e)
        If myaddress <> "" And Not myowner Is Nothing Then
            Dim i As Int16
            Dim c As Char
            'Text auf Eprom übertragen
            For i = 0 To Text.Length - 1
                c = Text.Substring(i, 1)
                myowner.o_stoarage.set_byte(myside, myfirstbyte + i, Asc(c), True)
            Next
            'Rest mit 0 auffüllen
            For i = i To 23
                myowner.o_stoarage.set_byte(myside, myfirstbyte + i, 0, True)
            Next
        End If
    End Sub
    Private myowner As ecoos
    Public Sub load(ByVal l_myowner As ecoos)


        Dim b As Byte
        Dim i As Int16
        Me.Text = ""
        Me.myowner = l_myowner

        If myaddress <> "" Then
            i = 0
            Do
                b = myowner.o_stoarage.get_byte(myside, myfirstbyte + i)
                Select Case b
                    ' Bytes from space to Z stay as they are. a to z and ä, ö, ü move down 32 to
                    ' capitals, and any other byte becomes 0, which is still appended as Chr(0).
                    Case Asc(" ") To Asc("Z")
                    Case Asc("Ä"), Asc("Ö"), Asc("Ü")
                        'noch nichts
                    Case Asc("a") To Asc("z")
                        b = b - 32
                    Case Asc("ä"), Asc("ö"), Asc("ü")
                        b = b - 32
                    Case 0
                    Case Else
                        b = 0
                End Select
                Me.Text += Chr(b)
                i = i + 1
            Loop Until i > 23
        End If

    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim i As Integer
        i = Asc(e.KeyChar)
        If i >= Asc(" ") AndAlso i <= Asc("Z") OrElse (i = 8) Then
        ElseIf i = Asc("Ä") OrElse i = Asc("Ö") OrElse i = Asc("Ü") Then
        ElseIf Asc("a") <= i AndAlso Asc("z") >= i Then
            ' Typed keys get the same mapping as loaded bytes, so text written back on Leave is in
            ' capitals.
            e.KeyChar = Chr(Asc(e.KeyChar) - 32)
        ElseIf (i = Asc("ä") OrElse i = Asc("ö") OrElse i = Asc("ü")) Then
            e.KeyChar = Chr(Asc(e.KeyChar) - 32)
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'skyline_data_field
        '
        Me.ResumeLayout(False)

    End Sub
End Class
