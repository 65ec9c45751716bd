' Usage: Example.exe LANGUAGE NAME...  Loads LANGUAGE, then prints each NAME with its text.
Module Example
    Sub Main(ByVal args() As String)
        SetLanguage(args(0))
        For Each name As String In args.Skip(1)
            Console.WriteLine(name & " = " & GetResource(name))
        Next
    End Sub
End Module
