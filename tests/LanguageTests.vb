' One class: the module holds one shared document, so these tests must not run in parallel.
Public Class LanguageTests
    <Fact>
    Public Sub SetLanguageLoadsEachLanguage()
        SetLanguage("English")
        Assert.Equal("Save", GetResource("Save"))
        SetLanguage("Romana")
        Assert.Equal("Salvează", GetResource("Save"))
    End Sub

    <Fact>
    Public Sub OtherLanguageNameKeepsLoadedLanguage()
        SetLanguage("English")
        SetLanguage("Klingon")
        Assert.Equal("Open", GetResource("Open"))
    End Sub

    <Fact>
    Public Sub UnknownResourceGivesNothing()
        SetLanguage("English")
        Assert.Null(GetResource("NoSuchResource"))
    End Sub

    <Fact>
    Public Sub AppPathIsProgramFolder()
        Assert.True(File.Exists(Path.Combine(App_Path(), "libResources.dll")))
    End Sub
End Class
