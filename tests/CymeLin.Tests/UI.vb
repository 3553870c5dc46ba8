Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one user-interface thread with its own message loop, as the program does, so
''' that the program's default form instances are the same in every test.
''' </summary>
Public Module UI
    Private schleife As Form

    Public Sub Run(ByVal aktion As Action)
        If schleife Is Nothing Then
            Dim bereit As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    schleife = New Form()
                                    Dim h = schleife.Handle
                                    bereit.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            bereit.WaitOne()
        End If
        Dim fehler As Exception = Nothing
        schleife.Invoke(New MethodInvoker(Sub()
                                              Try
                                                  aktion()
                                              Catch ex As Exception
                                                  fehler = ex
                                              End Try
                                          End Sub))
        If fehler IsNot Nothing Then Throw New Exception(fehler.Message, fehler)
    End Sub

    ''' <summary>
    ''' Calls schritt on the user-interface thread every 100 ms until it returns True, also while
    ''' a modal dialog of the program waits.
    ''' </summary>
    Public Sub Wenn(ByVal schritt As Func(Of Boolean))
        Dim takt As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler takt.Tick, Sub()
                                  takt.Stop()
                                  If Not schritt() Then takt.Start()
                              End Sub
        takt.Start()
    End Sub

    ''' <summary>
    ''' Clicks the button once it takes clicks (a dialog that just opened, or that a message box just
    ''' gave back, may not yet); False while it doesn't.
    ''' </summary>
    Public Function Klick(ByVal knopf As Button) As Boolean
        If Not knopf.CanSelect Then Return False
        knopf.PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' Writes an EEPROM default file in the program's line format from the given bytes.
    ''' </summary>
    Public Function EepDatei(ByVal ParamArray bytes() As Byte) As String
        Dim datei As String = IO.Path.GetTempFileName()
        Dim zeilen As New Text.StringBuilder
        For i As Integer = 0 To bytes.Length - 1 Step 8
            zeilen.Append(Hex(i).PadLeft(4, "0"c) & ":")
            For j As Integer = i To i + 7
                zeilen.Append(Hex(bytes(j)).PadLeft(2, "0"c) & If(j < i + 7, " ", ""))
            Next
            zeilen.AppendLine()
        Next
        IO.File.WriteAllText(datei, zeilen.ToString())
        Return datei
    End Function

    ''' <summary>
    ''' form_main offline, as the demo path opens it, with its device windows closed and one new,
    ''' empty project of that name.
    ''' </summary>
    Public Function Leeres_Projekt(ByVal name As String) As obdavio_project
        Dim f As form_main = CymeLin.My.MyProject.Forms.form_main
        If Not f.Visible Then
            f.demo = True
            f.Show()
        End If
        If f.SP_Bus.IsOpen Then f.offline()
        For Each fenster As Form In f.MdiChildren
            fenster.Close()
        Next
        f.tastendialog = False
        f.o_projektliste.Clear()
        Dim p As New obdavio_project(name, "default")
        f.o_projektliste.Add(p, p.s_name)
        Return p
    End Function

    ''' <summary>
    ''' Saves the project into a new file with form_main's menu and reads the file back as the program
    ''' opens a project.
    ''' </summary>
    Public Function Gespeichert_und_gelesen(ByVal p As obdavio_project) As obdavio_project
        p.datei = IO.Path.GetTempFileName()
        CymeLin.My.MyProject.Forms.form_main.MenuProjekteSpeichern.PerformClick()
        Using datei As New IO.FileStream(p.datei, IO.FileMode.Open)
            Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            formatter.Binder = New projekt_binder
            Return CType(formatter.Deserialize(datei), obdavio_project)
        End Using
    End Function
End Module

Public Module Meldung
    ''' <summary>
    ''' The texts of the message boxes answered by Beantworten, in order.
    ''' </summary>
    Public Texte As New List(Of String)

    ''' <summary>
    ''' Answers the next message box of the program with antwort and keeps its text.
    ''' </summary>
    Public Sub Beantworten(ByVal antwort As DialogResult)
        UI.Wenn(Function()
                    For Each f As Form In Application.OpenForms
                        If f.GetType.Name = "MessageBoxForm" Then
                            Texte.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                            f.DialogResult = antwort
                            Return True
                        End If
                    Next
                    Return False
                End Function)
    End Sub
End Module
