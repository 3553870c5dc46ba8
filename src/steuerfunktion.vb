''' <summary>
''' A three-digit text box for one eeprom byte, shown in decimal. load_my_address shows the byte,
''' and TextChanged keeps the value within max. Leave writes the byte only if the text differs from
''' what it was on Enter. get_hex gives the value as two hex digits.
''' </summary>
Public Class steuerfunktion
    Inherits TextBox
    Dim tooltip1 As New ToolTip
    ''' <summary>
    ''' Public so a form can set a lower limit, which TextChanged checks.
    ''' </summary>
    Public max As Integer = 255
    Private myside As Int16
    Private myaddress As Int16
    Private myowner As obdavio_device
    Private myeeprom As eeprom
    Private isloaded As Boolean = False
    Private oldtext As String = ""
    Public Sub New()
        MyBase.New()
        Me.MaxLength = 3
        tooltip1.SetToolTip(Me, set_string(607, "Die Steuerfunktion muss zwischen 0 und 199 liegen"))
        tooltip1.Active = True
    End Sub
    Public Sub load_my_address(ByVal side As Int16, ByVal address As Int16, ByVal owner As eeprom)
        Me.myowner = owner.o_owner
        Me.myeeprom = owner
        Me.myaddress = address
        Me.myside = side
        Me.Text = myeeprom.get_byte(myside, myaddress)
        isloaded = True
    End Sub
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim i As Integer
        i = Asc(e.KeyChar)
        If (i >= 48 AndAlso i <= 57) OrElse (i = 8) Then
        Else
            e.Handled = True
        End If
    End Sub
    Public Function get_hex() As String
        ' For example, "200" gives C8, and "5" gives 05 after zero padding.
        Return Modul_OBDAVIO.Right("00" & Hex(Me.Text), 2)
    End Function

    Private Sub steuerfunktion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' Only while Enabled, an empty box becomes 0 and a value above max is cut to its first two
        ' digits, e.g. 256 becomes 25. Setting Text raises this event again, and the new value
        ' then passes.
        If Enabled Then
            If Text = "" Then
                Text = 0
            End If
            If IsNumeric(Text) Then
                If CType(Text, Integer) > max Then
                    Text = Text.Substring(0, 2)
                End If
            End If
        End If
    End Sub

    Private Sub steuerfunktion_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        If isloaded Then
            If oldtext <> Text Then
                myeeprom.set_byte(myside, myaddress, CInt(Text), True)
            End If
        End If

    End Sub

    Private Sub steuerfunktion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        oldtext = Text
    End Sub

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'steuerfunktion
        '
        Me.ResumeLayout(False)

    End Sub
End Class
