Imports CymeLin.My

''' <summary>
''' The start: without a key in the registry StartInfo asks for the code; Demo leads through
''' dialog_register_info to form_main in demo mode.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartInfo_ohne_Schluessel_fragt_nach_dem_Code()
        UI.Run(Sub()
                   Dim start As New StartInfo()
                   start.Show()
                   ' With no key found, the code box and all four buttons are shown.
                   Assert.True(start.tb_fkey.Visible)
                   Assert.True(start.b_ok.Visible And start.b_demo.Visible And start.b_reg.Visible And start.b_abbrechen.Visible)
                   start.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Demo_oeffnet_das_Hauptfenster_im_Demomodus()
        ' The title is captured on the user-interface thread and checked on the test thread after
        ' UI.Run returns.
        Dim titel As String = Nothing
        UI.Run(Sub()
                   ' A form_main left open by earlier tests is closed first, with its project list
                   ' emptied, so the demo path has to show it again.
                   If MyProject.Forms.form_main.Visible Then
                       MyProject.Forms.form_main.o_projektliste.Clear()
                       MyProject.Forms.form_main.Close()
                   End If
                   Dim start As New StartInfo()
                   start.Show()
                   ' Both timers are armed before the demo click blocks. The first confirms
                   ' dialog_register_info; the second waits for form_main, takes its title,
                   ' empties its projects and closes it.
                   UI.Wenn(Function()
                               Return MyProject.Forms.dialog_register_info.Visible AndAlso UI.Klick(MyProject.Forms.dialog_register_info.OK_Button)
                           End Function)
                   UI.Wenn(Function()
                               If Not MyProject.Forms.form_main.Visible Then Return False
                               titel = MyProject.Forms.form_main.Text
                               MyProject.Forms.form_main.o_projektliste.Clear()
                               MyProject.Forms.form_main.Close()
                               Return True
                           End Function)
                   start.b_demo.PerformClick()
               End Sub)
        Assert.Contains("Demoversion", titel)
    End Sub

    ''' <summary>
    ''' A project file named on the command line opens before StartInfo asks for the code; a file
    ''' that holds a type from outside the program is refused.
    ''' </summary>
    <Fact>
    Public Sub Projektdatei_aus_der_Befehlszeile()
        UI.Run(Sub()
                   Dim f As form_main = MyProject.Forms.form_main
                   ' Saves an empty project "Haus" into a temp file through the program's own save
                   ' menu.
                   Dim p As obdavio_project = UI.Leeres_Projekt("Haus")
                   f.UpdateTree(False)
                   p.datei = IO.Path.GetTempFileName()
                   f.MenuProjekteSpeichern.PerformClick()
                   Dim fremd As New obdavio_project("Fremd", "default")
                   ' A Drawing.Point in AC_Keylist puts a type from outside the program into the
                   ' file, written with a plain BinaryFormatter.
                   fremd.AC_Keylist.Add(New Drawing.Point(1, 2))
                   Dim fremddatei As String = IO.Path.GetTempFileName()
                   Using datei As New IO.FileStream(fremddatei, IO.FileMode.Create)
                       Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(datei, fremd)
                   End Using
                   f.o_projektliste.Clear()
                   Meldung.Texte.Clear()
                   For Each datei As String In New String() {p.datei, fremddatei}
                       ' For each file, the timer cancels StartInfo as soon as it appears, so Main
                       ' returns after the file has been handled.
                       UI.Wenn(Function()
                                   If Not MyProject.Forms.StartInfo.Visible Then Return False
                                   MyProject.Forms.StartInfo.DialogResult = DialogResult.Cancel
                                   Return True
                               End Function)
                       ' Only the outside-type file brings up a message box, so an answer is armed
                       ' for that file alone.
                       If datei = fremddatei Then Meldung.Beantworten(DialogResult.OK)
                       Start_Up_Modul.Main(New String() {datei})
                   Next
                   Assert.True(f.o_projektliste.Contains("Haus"))
                   Assert.False(f.o_projektliste.Contains("Fremd"))
                   ' Exactly one message, the refusal of the file with the outside type, is
                   ' recorded for the two starts.
                   Assert.Equal(1, Meldung.Texte.Count)
               End Sub)
    End Sub
End Class
