' Loads a per-language XML file into a module-wide document and looks up display text by element
' name; SetLanguage must run before GetResource can find anything.
Imports System.Xml

Public Module clsLanguage
    Dim document As New Xml.XmlDocument
    Dim Language As String

    Public Function GetResource(ByVal ResourceName As String) As String
        Dim objXmlReader As XmlNodeReader

        objXmlReader = New XmlNodeReader(document)

        While objXmlReader.Read
            If objXmlReader.Name = ResourceName Then
                ' The first element in document order with this name wins, and if no element
                ' matches, the function returns Nothing.
                Return objXmlReader.GetAttribute("text")
            End If
        End While
        Return Nothing
    End Function
    Public Sub SetLanguage(ByVal Language As String)
        ' Load errors are ignored, and names other than these two load nothing, so the previously
        ' loaded document stays in use.
        On Error GoTo LoadError
        document.XmlResolver = Nothing
        If Language = "Romana" Then
            document.Load(App_Path() & "\Language\romana.xml")
        End If
        If Language = "English" Then
            document.Load(App_Path() & "\Language\english.xml")
        End If
        Exit Sub
LoadError:
    End Sub
    Public Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

End Module
