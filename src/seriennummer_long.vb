''' <summary>
''' Shows and edits a serial number kept as four eeprom bytes, lowest byte first, where all bytes at
''' 255 mean no number. load_my_address joins the bytes and shows an empty box for that value. After
''' that, each text change splits the number and writes all four bytes, and store repeats that
''' write. A number can be dropped in from a TreeNode holding an obdavio_device.
''' </summary>
Public Class seriennummer_long
    Inherits TextBox
    Private myside As Int16
    Private myaddress As Int16
    Private myeeprom As eeprom
    Private isloaded As Boolean = False
    Public ReadOnly Property address()
        Get
            Return myaddress
        End Get
    End Property
    Public Sub New()
        MyBase.New()
        Me.MaxLength = 7
        Me.AllowDrop = True
    End Sub
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The same limit as seriennummer, but with a fixed six: past 100000, only a 0 or backspace
        ' is accepted.
        If Text.Length = 6 Then
            If Not (Text = "100000" And Asc(e.KeyChar) = 48) And Asc(e.KeyChar) <> 8 Then
                e.Handled = True
            End If
        End If
        Dim i As Integer
        i = Asc(e.KeyChar)
        If (i >= 48 AndAlso i <= 57) OrElse (i = 8) Then
            If (Asc(e.KeyChar) = 48 And Text.Length = 0) Then 'vornweg Null verhindern!
                e.Handled = True
            End If
            If (Asc(e.KeyChar) = 48 And Me.SelectionLength > 0) Then 'vornweg Null verhindern!
                e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Public Sub load_my_address(ByVal side As Int16, ByVal address As Int16, ByVal owner As eeprom)
        Me.myeeprom = owner
        Me.myaddress = address
        Me.myside = side
        Dim low1, low2, low3, low4, low As ULong
        low1 = myeeprom.get_byte(myside, myaddress)
        low2 = myeeprom.get_byte(myside, myaddress + 1)
        low3 = myeeprom.get_byte(myside, myaddress + 2)
        low4 = myeeprom.get_byte(myside, myaddress + 3)
        ' For example, bytes 40 E2 01 00 give 0x0001E240, shown as 123456.
        low = low1 + (low2 << 8) + (low3 << 16) + (low4 << 24)
        If low = 4294967295UL Then
            Me.Text = ""
        Else
            Me.Text = low
        End If

        ' Set after Text, so loading does not write the bytes back.
        isloaded = True
    End Sub

    Private Sub seriennummer_long_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        Dim node As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
        Dim device As obdavio_device = node.Tag
        Me.Text = device.serialnumber
        OnLeave(e)
    End Sub

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'seriennummer
        '
        Me.ResumeLayout(False)

    End Sub

    Private Sub seriennummer_long_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub seriennummer_long_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Dim y1, y2, y3, y4 As Byte
        If isloaded Then
            Dim z As ULong
            If Me.Text.Length = 0 Then
                ' An empty box is stored as 4294967295, so all four bytes become 255, which
                ' load_my_address shows as empty.
                z = 4294967295UL
            Else
                z = CInt(Me.Text)
            End If

            ' The number is split low byte first, matching the read order: 123456 gives 64, 226,
            ' 1, 0 at address to address+3. The -16777216 mask keeps bits 24 and up, so 4294967295
            ' still yields 255 for y4.
            y1 = CLng(z) And 255
            y2 = (CLng(z) And 65280) >> 8
            y3 = (CLng(z) And 16711680) >> 16
            y4 = (CLng(z) And -16777216) >> 24
            myeeprom.set_byte(myside, myaddress, y1, True)
            myeeprom.set_byte(myside, myaddress + 1, y2, True)
            myeeprom.set_byte(myside, myaddress + 2, y3, True)
            myeeprom.set_byte(myside, myaddress + 3, y4, True)
        End If
    End Sub

    Public Sub store()
        If isloaded Then
            ' Reruns the TextChanged handler, rewriting the four bytes from the current text.
            seriennummer_long_TextChanged(Me, EventArgs.Empty)
        End If
    End Sub

    Public Function get_hex() As String
        ' An empty field stands for FFFFFFFF, as TextChanged stores it.
        Return (Modul_OBDAVIO.Right("00000" & Hex(If(Text = "", "4294967295", Text)), 5))
    End Function

End Class
