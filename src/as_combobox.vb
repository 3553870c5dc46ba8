''' <summary>
''' Links a drop-down list of numeric choices to one byte of an eeprom object, found by side and
''' address. InitializeItems must run first to build the entries and set the offset between list
''' index and stored value. load_my_address then selects the entry that matches the stored byte and
''' turns on write-back. After that, each change of selection writes the chosen value back through
''' set_byte.
''' </summary>
Public Class as_combobox
    Inherits ComboBox

    Private myside As Short
    Private myaddress As Short
    Private myeeprom As eeprom
    Private isloaded As Boolean = False
    Private mystartvalue As Short = 0
    ''' <summary>
    ''' This is the stored value for the "deactivated" entry, and -1 means the list has no such
    ''' entry.
    ''' </summary>
    Private mydisablevalue As Short = -1

    Public Sub New()
        'werte sollen nur ausgewählt werden können
        Me.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Public Sub InitializeItems(
                Optional ByVal startvalue As Short = 0,
                Optional ByVal endvalue As Short = 63,
                Optional ByVal units As String = "",
                Optional ByVal disablevalue As Short = -1,
                Optional ByVal aktivbit As Boolean = False
    )
        Me.Items.Clear()
        For i As Integer = startvalue To endvalue
            If Me.Items.Contains(i) = False Then
                Me.Items.Add(CStr(i) + units)
            End If
        Next

        mydisablevalue = disablevalue
        ' The deactivated entry is added last, because load_my_address selects the final index
        ' when the stored byte equals the disable value.
        If Not mydisablevalue = -1 Then
            Me.Items.Add(set_string(791, "deactivated")) 'Deaktivieren"
        End If
        ' With aktivbit set, the stored byte carries 128 on top of the index offset. For example,
        ' with startvalue 10, index 3 is stored as 141.
        If aktivbit Then
            startvalue += 128
        End If
        mystartvalue = startvalue

    End Sub

    Public Sub load_my_address(ByVal side As Short, ByVal address As Short, ByVal owner As eeprom)
        myeeprom = owner
        myaddress = address
        myside = side

        If myeeprom.get_byte(myside, CStr(myaddress)) = mydisablevalue Then
            Me.SelectedIndex = (Me.Items.Count - 1)
        Else
            ' If the stored value falls outside the list range, setting SelectedIndex throws. The
            ' exception is swallowed here, so the selection stays as it was.
            Try
                Me.SelectedIndex = CInt(CShort(myeeprom.get_byte(myside, CStr(myaddress)) - mystartvalue))
            Catch ex As Exception
            End Try

        End If

        isloaded = True
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
        MyBase.OnSelectedIndexChanged(e)
        ' isloaded stays false until load_my_address finishes, so selecting the initial entry does
        ' not write straight back to the eeprom.
        If isloaded Then
            If Me.SelectedItem = set_string(791, "deactivated") Then 'Deaktivieren"
                myeeprom.set_byte(myside, CStr(myaddress), CByte(mydisablevalue), True)
            Else
                myeeprom.set_byte(myside, CStr(myaddress), CByte(Me.SelectedIndex + mystartvalue), True)
            End If
        End If
    End Sub

    Public Function tohex() As String
        Return Modul_OBDAVIO.Right("00" & Hex(Me.SelectedIndex), 2)
    End Function

End Class
