Imports System.IO
Imports Microsoft.Win32
Imports ObnoVik
Imports ObnoVik.Business
Imports Xunit

<Collection("vendor service")>
Public Class StartTests
    Inherits VendorServiceTests

    Public Sub New(ByVal vendor As VendorServiceFixture)
        MyBase.New(vendor)
        Translate_init(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dictionary.xml"))
        selectedlanguage = "english"
    End Sub

    <Fact>
    Public Sub StartLeavesTheMainWindowReadyInTheTray()
        ' The installer records the install folder, which the start makes its working folder.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\ObnoVik")
            ' The key's default value holds the install folder.
            key.SetValue("", AppDomain.CurrentDomain.BaseDirectory)
        End Using
        ' No remembered account, so the quick connect entry should stay hidden.
        ClientSettings.Clear()
        ini.WriteString("settings", "autoconnect", "false")
        ' LoadingSequence returns True when the start completes.
        Assert.True(modLoader.LoadingSequence())
        ' The base directory ends with "/", which the working folder lacks, so it is trimmed
        ' before comparing.
        Assert.Equal(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c), Directory.GetCurrentDirectory())
        Assert.False(modMain.MainForm.Visible)
        Assert.Equal("Connection is not secure", modMain.MainForm.NotifyIcon1.Text)
        Assert.False(modMain.MainForm.QuickConnectToolStripMenuItem.Available)

        ' Creating settings with a name and password remembers the account; the next start then
        ' offers quick connect.
        Dim remembered As New ClientSettings("demo", "demo123")
        Assert.True(modLoader.LoadingSequence())
        Assert.True(modMain.MainForm.QuickConnectToolStripMenuItem.Available)

        ini.WriteString("settings", "autoconnect", "true")
        ' With autoconnect on but the network unreachable, the start must still succeed and simply
        ' stay disconnected.
        Offline(Sub() Assert.True(modLoader.LoadingSequence()))
        Assert.False(modMain.IsConnected)
    End Sub

    <Fact>
    Public Sub FirstRunYesShowsTheDashboard()
        ' A new main window, because Yes must show it with the dashboard as its module.
        modMain.MainForm = New frmNewLayout
        Dim firstRun As New frmFirstRun
        firstRun.Show()
        firstRun.KryptonButtonYes.PerformClick()
        Assert.True(modMain.MainForm.Visible)
        Assert.IsType(Of ucDashboard)(modMain.MainForm.MainControler)
        modMain.MainForm.Hide()
    End Sub

    <Fact>
    Public Sub QuitRemembersDontAskAgain()
        ini.WriteString("settings", "fast_application_exit", "false")
        Dim quit As New dlgSigEnd
        quit.Show()
        quit.CheckBoxRemember.Checked = True
        ' Yes with "remember" ticked must close the dialog as Yes and store "true".
        quit.KryptonButtonYes.PerformClick()
        Assert.Equal(DialogResult.Yes, quit.DialogResult)
        Assert.Equal("true", ini.GetString("settings", "fast_application_exit", ""))
        ' With the setting stored, a new dialog answers Yes from ShowDialog without waiting for
        ' input; otherwise this modal call would block the test.
        Assert.Equal(DialogResult.Yes, New dlgSigEnd().ShowDialog())
    End Sub

    <Fact>
    Public Sub AdministratorRightsCancelEndsTheProgram()
        ' Ending the program closes every open window, and an earlier test's main window would end
        ' the test process through SigEnd.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            open.Dispose()
        Next
        ' Any open form; cancelling must end the program and so dispose it.
        Dim splash As New Form
        splash.Show()
        Dim dialog As New dlgUAC
        dialog.Show()
        dialog.KryptonButtonCancel.PerformClick()
        Assert.Equal(DialogResult.Abort, dialog.DialogResult)
        Assert.True(splash.IsDisposed)
    End Sub

    <Fact>
    Public Sub UpdaterFetchesTheListedFilesAndOffersRetryWhenOneFails()
        ' A unique empty folder, because the updater writes the fetched files into the current
        ' working folder.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "obnovik-update-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim started As String = Directory.GetCurrentDirectory()
        Dim list As String = Path.Combine(vendor.DataFolder, "www", "updatelist.txt")
        Dim shipped As String = File.ReadAllText(list)
        Dim updater As New ObnoVik.Updater.frmMain
        ' BeginUpdateCheck is not public, so it is reached through reflection and called directly
        ' instead of waiting for the form to start it.
        Dim update As Reflection.MethodInfo = updater.GetType().GetMethod("BeginUpdateCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            Directory.SetCurrentDirectory(folder)
            ' Appends a trailing line break, so the updater must skip the empty last line and
            ' still fetch every file.
            File.WriteAllText(list, shipped & vbCrLf)
            updater.Show()
            update.Invoke(updater, Nothing)
            Assert.Equal("ObnoVik is now updated", updater.KryptonLabelStatus.Text)
            Assert.True(File.Exists("whatsnew.txt"))
            Assert.True(File.Exists("license.txt"))
            Assert.True(updater.KryptonButtonExit.Enabled)

            ' An entry in the list's "address|file name" form whose file the service does not
            ' have.
            File.WriteAllText(list, shipped & vbCrLf & "https://www.vendor.example/files/missing.txt|missing.txt")
            ' Hidden first, so the assertion below proves that the failed download shows it again.
            updater.KryptonButtonRetry.Visible = False
            update.Invoke(updater, Nothing)
            Assert.Equal("Error, please update software manually or retry.", updater.KryptonLabelStatus.Text)
            Assert.True(updater.KryptonButtonRetry.Visible)
        Finally
            ' Restores the shared update list and the working folder before the temporary folder
            ' is deleted, so other tests see neither change.
            File.WriteAllText(list, shipped)
            Directory.SetCurrentDirectory(started)
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
