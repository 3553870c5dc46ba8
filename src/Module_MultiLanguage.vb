Imports System.Xml 'Nötig um Sprachdaten einlesen zu können
Module Module_MultiLanguage

    ''' <summary>
    ''' Chooses the language file: if languser is set, the user file strings.xml is used; otherwise
    ''' lang "de" loads de.xml and any other value loads en.xml. Any exception is written to the
    ''' console and ends loading, keeping the entries added so far.
    ''' </summary>
    Public Sub load_strings() 'Öffnet die Sprachdatei
        Try
            Dim node As XmlNode
            Dim nodelist As XmlNodeList
            Dim xmlDoc As New XmlDocument
            Dim id As String, text As String

            If My.Settings.languser Then
                xmlDoc.Load(System.Windows.Forms.Application.StartupPath & "\Sprachen\strings.xml")
            Else
                Select Case My.Settings.lang
                    Case "de"
                        xmlDoc.Load(System.Windows.Forms.Application.StartupPath & "\Sprachen\de.xml")
                    Case Else
                        xmlDoc.Load(System.Windows.Forms.Application.StartupPath & "\Sprachen\en.xml")
                    End Select
            End If
            ' The Culture attribute of the root Textdata element is a string that is implicitly
            ' converted to Integer here.
            CultureInfo = xmlDoc("Textdata").GetAttribute("Culture")

            nodelist = xmlDoc.SelectNodes("/Textdata/Text") '/Textdata/Text
            For Each node In nodelist
                id = node.Attributes.GetNamedItem("id").Value
                text = node.InnerText
                ' Each Text node's id attribute becomes the Collection key, so a repeated id makes
                ' Add throw and ends loading at that node.
                mystrings.Add(text, id)
            Next
        Catch ex As Exception
            Console.Write(ex.ToString)
        End Try
    End Sub

    Private mystrings As New Collection
    ''' <summary>
    ''' Stays 0 if loading fails before the Culture attribute is read.
    ''' </summary>
    Public CultureInfo As Integer = 0 '1036 = Frankreich / 1031 = Deutschland / 1033 = US

    ''' <summary>
    ''' Looks the id up by its decimal text, for example 1085 as "1085"; if that id was not loaded,
    ''' the given fallback text is returned, which defaults to empty.
    ''' </summary>
    Public Function set_string(ByVal id As Int16, Optional ByVal text As String = "") As String
        If mystrings.Contains(id.ToString) Then
            Return mystrings(id.ToString).ToString()
        End If
        Return text
    End Function
End Module
