Imports System.IO
Imports ObnoVik
Imports ObnoVik.Business
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ClientPartsTests
    Private ReadOnly localAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

    Public Sub New()
        Directory.CreateDirectory(localAppData)
    End Sub

    <Fact>
    Public Sub TranslatesKnownStringsIntoSwedishAndLeavesUnknownOnes()
        Translate_init("dictionary.xml")
        selectedlanguage = "svenska"
        Try
            Assert.Equal("Anslut", Translate("Connect"))
            Assert.Equal("Fråga inte igen", Translate("Dont ask again"))
            Assert.Equal("Not in the dictionary", Translate("Not in the dictionary"))
            Assert.Contains("svenska", GetLanguages())
        Finally
            selectedlanguage = "english"
        End Try
        Assert.Equal("Connect", Translate("Connect"))
    End Sub

    <Fact>
    Public Sub IniFileReadsWhatItWroteAndFallsBackToDefaults()
        Dim path As String = IO.Path.GetTempFileName()
        File.Delete(path)
        Dim ini As New IniFile(path)
        Assert.Equal("fallback", ini.GetString("settings", "language", "fallback"))

        ini.WriteString("settings", "language", "svenska")
        ini.WriteString("settings", "autoconnect", "true")
        ini.WriteString("other", "language", "english")
        ini.WriteString("SETTINGS", "Language", "english")

        Assert.Equal("english", ini.GetString("settings", "language", "x"))
        Assert.Equal("true", ini.GetString("Settings", "AUTOCONNECT", "x"))
        Assert.Equal("english", ini.GetString("other", "language", "x"))
        Assert.Equal("x", ini.GetString("other", "autoconnect", "x"))
        Assert.Equal(New String() {"[settings]", "Language=english", "autoconnect=true", "[other]", "language=english"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub ClientSettingsKeepsAndClearsTheRememberedAccount()
        Dim remembered As New ClientSettings("alice", "secret")
        Dim loaded As New ClientSettings()
        Assert.Equal("alice", loaded.username)
        Assert.Equal("secret", loaded.password)

        ClientSettings.Clear()
        Dim cleared As New ClientSettings()
        Assert.Equal("", cleared.username)
        Assert.Equal("", cleared.password)
        Assert.Equal("false", New IniFile(localAppData & "\obnovik.ini").GetString("settings", "autoreconnect", "x"))
    End Sub
End Class
