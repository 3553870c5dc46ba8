Imports System.Reflection
Imports CymeLin.My

''' <summary>
''' Language files, settings that last after a save, and the data files the program names beside it.
''' </summary>
Public Class LanguageTests

    ''' <summary>
    ''' A path as the program builds it (backslashes after StartupPath), as Mono finds it here.
    ''' </summary>
    Private Shared Function Datei(ByVal programmpfad As String) As String
        Return programmpfad.Replace("\", "/")
    End Function

    <Fact>
    Public Sub Englisch_setzt_die_Texte_aus_en_xml()
        UI.Run(Sub()
                   Dim texte As FieldInfo = GetType(form_main).Assembly.GetType("CymeLin.Module_MultiLanguage").GetField("mystrings", BindingFlags.NonPublic Or BindingFlags.Static)
                   Dim lang As String = MySettings.Default.lang
                   Dim languser As Boolean = MySettings.Default.languser
                   Dim d As New dialog_optionen
                   Try
                       texte.SetValue(Nothing, New Collection)
                       MySettings.Default.languser = False
                       MySettings.Default.lang = "en"
                       load_strings()
                       Assert.Equal(1033, Module_MultiLanguage.CultureInfo)
                       d.Show()
                       Assert.Equal("Options", d.Text)
                       Assert.Equal("Cancel", d.Cancel_Button.Text)
                       Assert.Equal("Available device group", d.GroupBox1.Text)
                   Finally
                       d.Close()
                       ' The other tests see the code's own German texts again.
                       texte.SetValue(Nothing, New Collection)
                       Module_MultiLanguage.CultureInfo = 0
                       MySettings.Default.lang = lang
                       MySettings.Default.languser = languser
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Einstellungen_behalten_nach_dem_Speichern_ihre_Vorgaben()
        ' A save with no user.config yet: only hilfe is changed, the rest must come back as their defaults.
        ' The file is found by a marker saved first, then deleted.
        Dim marke As String = Guid.NewGuid().ToString()
        Dim erste As New MySettings()
        erste.lang = marke
        erste.Save()
        Dim ordner As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim datei As String = IO.Directory.GetFiles(ordner, "user.config", IO.SearchOption.AllDirectories).First(Function(f) IO.File.ReadAllText(f).Contains(marke))
        IO.File.Delete(datei)
        Try
            Dim zweite As New MySettings()
            zweite.hilfe = False
            zweite.Save()
            Dim dritte As New MySettings()
            Assert.False(dritte.hilfe)
            Assert.Equal("de", dritte.lang)
            Assert.True(dritte.belsavex)
            Assert.False(dritte.languser)
            Assert.True(dritte.erwtkisv)
        Finally
            IO.File.Delete(datei)
        End Try
    End Sub

    <Fact>
    Public Sub Hilfe_Produktinformation_und_Ruftoene_liegen_beim_Programm()
        UI.Run(Sub()
                   Dim fehlt As New List(Of String)
                   ' The help pages form_main.form_main_Shown navigates to and the sheets dialog_register_info opens.
                   For Each name As String In {"\Hilfe\Hilfe_de.htm", "\Hilfe\IBS\Hilfe_IBS_de.htm", "\Hilfe\IBS\Hilfe_IBS_en.htm", "\Hilfe\PI_TK-IBS-TOOL.pdf", "\Hilfe\PI_FBI1200.pdf"}
                       If Not IO.File.Exists(Datei(System.Windows.Forms.Application.StartupPath & name)) Then fehlt.Add(name)
                   Next
                   ' Every entry of every ring-tone list, as play() names its file.
                   Dim verzeichnis As FieldInfo = GetType(rufton_cb).GetField("ringtonedirectory", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Dim listen As New List(Of Action(Of rufton_cb)) From {
                       Sub(cb) cb.init(), Sub(cb)
                                              cb.set_belsavex()
                                              cb.init()
                                          End Sub,
                       Sub(cb) cb.initecoos(), Sub(cb) cb.initivh3222(), Sub(cb) cb.initsky(), Sub(cb) cb.initish3030()}
                   For Each fuellen As Action(Of rufton_cb) In listen
                       Dim cb As New rufton_cb
                       fuellen(cb)
                       Assert.True(cb.Items.Count > 0)
                       For i As Integer = 0 To cb.Items.Count - 1
                           Dim name As String = CStr(verzeichnis.GetValue(cb)) & (i + 1) & ".wav"
                           If Not IO.File.Exists(Datei(System.Windows.Forms.Application.StartupPath & name)) Then fehlt.Add(name)
                       Next
                   Next
                   Assert.Empty(fehlt)
               End Sub)
    End Sub
End Class
