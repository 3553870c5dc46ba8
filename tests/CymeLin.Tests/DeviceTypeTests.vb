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

    ''' <summary>
    ''' A PAK found on the bus sets no length of its own: it reads its whole page 0 and opens.
    ''' </summary>
    <Fact>
    Public Sub PAK_vom_Bus_wird_gelesen_und_geoeffnet()
        UI.Run(Sub()
                   Dim f As form_main = OnlineTests.Hauptfenster()
                   Dim p As obdavio_project = CType(f.o_projektliste(1), obdavio_project)
                   p.geraeteliste.Add(New obdavio_device("7001", "2", "2"), "7001")
                   f.UpdateTree(True)
                   Dim pak As PakDevice = CType(p.geraeteliste("7001"), PakDevice)
                   pak.display(p)
                   Assert.True(pak.o_stoarage.selected)
                   Assert.Equal(256, pak.o_stoarage.c_eepromvalues(0).Count)
                   Assert.Equal(&H5A, CInt(pak.o_stoarage.get_byte(0, "255")))
                   Dim d As dialog_pak = CType(pak.myfenster, dialog_pak)
                   Assert.Equal(21, d.cbox_as.SelectedIndex)
                   Assert.True(d.cb_geraetepar7.Checked)
                   OnlineTests.Schliessen(f)
               End Sub)
    End Sub
End Class
