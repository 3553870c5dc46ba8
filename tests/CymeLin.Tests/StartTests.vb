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
                   Assert.True(start.tb_fkey.Visible)
                   Assert.True(start.b_ok.Visible And start.b_demo.Visible And start.b_reg.Visible And start.b_abbrechen.Visible)
                   start.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Demo_oeffnet_das_Hauptfenster_im_Demomodus()
        Dim titel As String = Nothing
        UI.Run(Sub()
                   If MyProject.Forms.form_main.Visible Then
                       MyProject.Forms.form_main.o_projektliste.Clear()
                       MyProject.Forms.form_main.Close()
                   End If
                   Dim start As New StartInfo()
                   start.Show()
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
End Class
