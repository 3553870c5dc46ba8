Imports CymeLin.My
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Every device type opens: the type choice (dialog_device_selection) and each type's default
''' state offline, and a PAK read from the bus stand-in (tests/bus.sh: 7001, page 0 from
''' pak_test.eep).
''' </summary>
Public Class DeviceTypeTests

    ''' <summary>
    ''' The type choice that is open (a fresh dialog each time), or Nothing.
    ''' </summary>
    Friend Shared Function Typauswahl() As dialog_device_selection
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If TypeOf f Is dialog_device_selection AndAlso f.Visible Then Return CType(f, dialog_device_selection)
        Next
        Return Nothing
    End Function
End Class
