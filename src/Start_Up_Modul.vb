''' <summary>
''' Starts the application: Main fixes the version setting to 2, enables visual styles and loads the
''' language strings before anything shows text. An optional first command-line argument is either a
''' COM port name, stored on form_main, or a project file that is deserialized into form_main's
''' project list and tree. Any error in that step is shown in a message box, then StartInfo runs
''' modally and Main returns 0 once it closes. anwendung_laeuft separately detects a second running
''' instance by process name.
''' </summary>
Module Start_Up_Modul

    <STAThread()>
    Public Function Main(ByVal CmdArgs() As String) As Integer

        My.Settings.version = 2


        Application.EnableVisualStyles() 'Verhindern von monochronem Design(XP)

        load_strings()

        If CmdArgs.Length > 0 Then
            Dim bspDateipfad = CmdArgs(0)


            Try
                ' "COM3" gives Substring(3) = "3", which is numeric, so it is taken as the port;
                ' "COMX" falls through to being opened as a project file.
                If bspDateipfad.ToUpper.StartsWith("COM") And IsNumeric(bspDateipfad.Substring(3)) Then
                    form_main.fixcomport = bspDateipfad
                Else

                    Dim Datei_Read As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                    Datei_Read.Binder = New projekt_binder
                    Dim projekt As obdavio_project

                    Using stream_read As New System.IO.FileStream(bspDateipfad, System.IO.FileMode.Open)
                        projekt = CType(Datei_Read.Deserialize(stream_read), obdavio_project)
                    End Using

                    form_main.o_projektliste.Add(projekt, projekt.s_name)
                    form_main.UpdateTree(False)
                    projekt.datei = bspDateipfad
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

        StartInfo.ShowDialog()

        Return 0

    End Function

    Public Sub anwendung_laeuft() 'Überprüfen, ob SW bereit aktiv ist
        System.Threading.Thread.Sleep(200)

        Dim Prozessname As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim anz_process_vorhanden As Integer = System.Diagnostics.Process.GetProcessesByName(Prozessname).Length


        ' The count includes this process itself, so more than one means another instance is
        ' running.
        If anz_process_vorhanden > 1 Then
            Dim text As String = ""
            ' Versions 1 and 3 use string 1085, version 2 uses 1086; any other version shows an
            ' empty message.
            Select Case My.Settings.version
                Case 1, 3
                    text = set_string(1085, "Configo ist bereits aktiv!")
                Case 2
                    text = set_string(1086, "BELSAVEX-IBS ist bereits aktiv!")
            End Select

            MessageBox.Show(text, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Application.Exit()
        End If

        Prozessname = Nothing
        anz_process_vorhanden = 0
    End Sub
End Module
