''' <summary>
''' A seven-character text box for a decimal serial number kept in an eeprom bit field.
''' load_my_address reads the field with get_bits and shows it through Bin2Dec. After that, each
''' text change writes the number back with set_bits, and store does the same on request. A number
''' can also be dropped in from a TreeNode whose Tag is an obdavio_device.
''' </summary>
Public Class seriennummer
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
        ' With six characters in the box, only backspace, or a 0 after 100000, gets through. The
        ' highest typed value is therefore 1000000.
        If Text.Length = Me.MaxLength - 1 And Me.MaxLength = 7 Then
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
            ' A 0 typed over a selection could become a leading digit, so it is blocked too.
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
        Text = Bin2Dec(myeeprom.get_bits(myside, myaddress, 3, 20))
        ' isloaded is set after Text, so the TextChanged raised by loading writes nothing back.
        isloaded = True
    End Sub

    Private Sub seriennummer_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        Dim node As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
        Dim device As obdavio_device = node.Tag
        Me.Text = device.serialnumber
        ' Setting Text raises TextChanged, which stores the dropped number.
        OnLeave(e)
    End Sub

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'seriennummer
        '
        Me.ResumeLayout(False)

    End Sub

    Private Sub seriennummer_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only TreeNode data gets the Move effect. For anything else Effect stays None and no drop
        ' takes place.
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub seriennummer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Dim z As Int32
        ' An empty field is stored as 0. Text that is no number (pasted, or the hex mastercode that
        ' dialog_fil and dialog_tLeser_M show in such a box) is not stored.
        If Me.Text = "" Then
            z = 0
        ElseIf Not Integer.TryParse(Me.Text, z) Then
            Exit Sub
        End If
        If isloaded Then
            myeeprom.set_bits(myside, myaddress, 3, Dec2Bin(z), 20)
        End If
    End Sub

    Public Sub store()
        If isloaded Then
            myeeprom.set_bits(myside, myaddress, 3, Dec2Bin(If(Text = "", 0, CInt(Text))), 20)
        End If
    End Sub

    Public Function get_hex() As String
        ' 1000000 gives F4240, which still fits five digits. An empty box gives 00000.
        Return (Modul_OBDAVIO.Right("00000" & Hex(If(Text = "", "0", Text)), 5))
    End Function
End Class
