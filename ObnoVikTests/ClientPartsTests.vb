Imports ObnoVik
Imports ObnoVik.Business
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ClientPartsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this UserState is created and disposed around
    ''' every test.
    ''' </summary>
    Private ReadOnly user As New UserState

    Public Sub Dispose() Implements IDisposable.Dispose
        user.Dispose()
    End Sub

    <Fact>
    Public Sub TranslatesKnownStringsIntoSwedishAndLeavesUnknownOnes()
        Translate_init("dictionary.xml")
        ' selectedlanguage is shared by all code. The Finally restores "english" even when an
        ' assertion fails, so later tests are unaffected.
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
    Public Sub ClientSettingsKeepsAndClearsTheRememberedAccount()
        ' Creating a ClientSettings with an account is expected to store it, so the parameterless
        ' constructor reads it back.
        Dim remembered As New ClientSettings("alice", "secret")
        Dim loaded As New ClientSettings()
        Assert.Equal("alice", loaded.username)
        Assert.Equal("secret", loaded.password)

        ClientSettings.Clear()
        Dim cleared As New ClientSettings()
        Assert.Equal("", cleared.username)
        Assert.Equal("", cleared.password)
        ' The default "x" makes a missing key fail, so this checks that Clear wrote "false".
        Assert.Equal("false", New IniFile(UserState.AppData & "\obnovik.ini").GetString("settings", "autoreconnect", "x"))
    End Sub
End Class
