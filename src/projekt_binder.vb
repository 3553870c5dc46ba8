Imports System.Runtime.Serialization

''' <summary>
''' Binder for reading project files: the binary formatter rebuilds only the program's own classes
''' and the library types that a saved project holds or declares for its fields (the collections,
''' the module pictures, the camera names and the culture data of a collection). Any other type in
''' the file stops the reading.
''' </summary>
Public Class projekt_binder
    Inherits SerializationBinder

    Private Shared ReadOnly bibliothekstypen() As String = {"Microsoft.VisualBasic.Collection", "Microsoft.VisualBasic.Collection[]", "System.Drawing.Image", "System.Drawing.Bitmap", "System.String[,]", "System.Guid"}

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim bibliothek As String = New Reflection.AssemblyName(assemblyName).Name
        If bibliothek = GetType(projekt_binder).Assembly.GetName().Name _
            OrElse Array.IndexOf(bibliothekstypen, typeName) >= 0 _
            OrElse (bibliothek = "mscorlib" And typeName.StartsWith("System.Globalization.")) Then
            Return Type.GetType(typeName & ", " & assemblyName, True)
        End If
        Throw New SerializationException("Typ in der Projektdatei nicht erlaubt: " & typeName)
    End Function
End Class
