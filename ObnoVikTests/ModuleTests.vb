Imports System.IO
Imports ObnoVik
Imports ObnoVik.Business
Imports Xunit

<Collection("vendor service")>
Public Class ModuleTests
    Inherits VendorServiceTests

    Public Sub New(ByVal vendor As VendorServiceFixture)
        MyBase.New(vendor)
        ' Loads the translation dictionary from the test output folder and picks English, so
        ' modules that translate their texts while loading find their words and the English
        ' assertions below hold.
        Translate_init(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dictionary.xml"))
        selectedlanguage = "english"
        ' A fresh main window for each test, so modules and SetActiveModule act on a new window
        ' and not on one an earlier test left behind.
        modMain.MainForm = New frmNewLayout
    End Sub

    ''' <summary>Shows a module in a window of its own, as the main window does, so that it loads.</summary>
    Private Shared Function Shown(Of T As Control)(ByVal control As T) As T
        ' A UserControl raises Load only once its handle is created for display, so the control is
        ' placed on a new host form that is then shown; the host is never closed here.
        Dim host As New Form
        host.Controls.Add(control)
        host.Show()
        Return control
    End Function

    <Fact>
    Public Sub CountryChoiceIsSavedAsItsCodeAndRestored()
        ' Seeds a different code first, so the assertion below can only pass if the click really
        ' writes DK.
        ini.WriteString("settings", "selected_country", "SE")
        ' Find with True searches nested children too, and (0) takes the first match; the cast to
        ' RadioButton works because the Krypton radio button derives from it.
        DirectCast(Shown(New ucCountrySelection2).Controls.Find("KryptonRadioButtonDK", True)(0), RadioButton).PerformClick()
        Assert.Equal("DK", ini.GetString("settings", "selected_country", ""))
        ' A second, new instance must come up with DK checked, which shows the choice is read back
        ' from the ini file on load and not kept in the first instance.
        Assert.True(DirectCast(Shown(New ucCountrySelection2).Controls.Find("KryptonRadioButtonDK", True)(0), RadioButton).Checked)
        Dim dashboard As ucDashboard = Shown(New ucDashboard)
        ' The dashboard turns the stored code into a display name: DK becomes "Denmark -
        ' Copenhagen".
        Assert.Equal("Denmark - Copenhagen", dashboard.KryptonComboBoxCountrySelection.Items(dashboard.KryptonComboBoxCountrySelection.SelectedIndex))
        ' The other country selection module must store codes the same way: a click on DE writes
        ' "DE".
        DirectCast(Shown(New ucCountrySelection).Controls.Find("KryptonRadioButtonDE", True)(0), RadioButton).PerformClick()
        Assert.Equal("DE", ini.GetString("settings", "selected_country", ""))
    End Sub

    <Fact>
    Public Sub SettingsCheckBoxIsWrittenAndReadBack()
        ini.WriteString("settings", "autoconnect", "false")
        Shown(New ucSettings).KryptonCheckBoxConnectOnStartup.Checked = True
        ' The check box writes its state at once, and in lower case, with no save step.
        Assert.Equal("true", ini.GetString("settings", "autoconnect", ""))
        Assert.True(Shown(New ucSettings).KryptonCheckBoxConnectOnStartup.Checked)
    End Sub

    <Fact>
    Public Sub AutostartKeyIsAddedAndRemoved()
        ' ucSettings passes the entry assembly, which the test host lacks, so the calls are made here.
        IniFile.AddCurrentKey("ObnoVik", "/opt/obnovik/ObnoVik.exe")
        Assert.True(IniFile.IsCurrentKey("ObnoVik"))
        IniFile.RemoveCurrentKey("ObnoVik")
        Assert.False(IniFile.IsCurrentKey("ObnoVik"))
        ' Removing an entry that is already gone must not throw, or the test fails here.
        IniFile.RemoveCurrentKey("ObnoVik")
    End Sub

    <Fact>
    Public Sub ConnectionGuardAddsTogglesAndRemovesPrograms()
        ' Starts from an empty program list; the user state put back after the test restores any
        ' earlier file.
        File.Delete(UserState.AppData & "\proclist.xml")
        Dim add As New dlgAddProcess
        add.Show()
        add.TextBoxFile.Text = "/usr/bin/sleep"
        ' With a file chosen but no action ticked, OK stays disabled; ticking the close action
        ' enables it.
        Assert.False(add.KryptonButtonOk.Enabled)
        add.CheckBoxClose.Checked = True
        Assert.True(add.KryptonButtonOk.Enabled)
        add.KryptonButtonOk.PerformClick()
        ' Adds a second program directly through the module, with the "open" action, so the list
        ' holds one program of each action.
        ProcManagement.modProcManagement.AddProcess("/usr/bin/firefox", "open")

        Dim guard As ucMainProcManagement = Shown(New ucMainProcManagement)
        Dim list As ListView = guard.ListViewProcesses
        Assert.Equal(2, list.Items.Count)
        ' The two programs fall into different groups by their action: sleep, the close program,
        ' sits in the second group and firefox in the first.
        Assert.Same(list.Groups(1), list.Items(0).Group)
        Assert.Same(list.Groups(0), list.Items(1).Group)
        Assert.True(list.Items(0).Checked)

        list.Items(0).Checked = False
        guard.ListViewProcesses.Items(1).Selected = True
        guard.KryptonButtonRemove.PerformClick()
        ' A new instance reloads the saved list, so the unchecked state of sleep and the removal
        ' of firefox must both have been written to the file.
        list = Shown(New ucMainProcManagement).ListViewProcesses
        Assert.Equal(1, list.Items.Count)
        Assert.Equal("/usr/bin/sleep", list.Items(0).Text)
        Assert.False(list.Items(0).Checked)
    End Sub

    <Fact>
    Public Sub BillingInformationShowsTheAccountsPremiumDaysLeft()
        ' The billing module reads the account name from modMain.cs, so it is set before the
        ' module is shown.
        modMain.cs = New ClientSettings() With {.username = "demo"}
        vendor.Service.SetPremium("demo", 12)
        Try
            modMain.MainForm.SetActiveModule(frmNewLayout.UIModule.UserBillingInformation)
        Finally
            ' Resets the premium days in Finally, so other tests sharing the vendor service see a
            ' free account even if loading fails.
            vendor.Service.SetPremium("demo", 0)
        End Try
        Dim billing As ucUserBillingInformation = DirectCast(modMain.MainForm.MainControler, ucUserBillingInformation)
        Assert.Equal("demo", billing.KryptonLabelUsername.Text)
        Assert.Equal("12 days left", billing.KryptonLabelAccount.Text)
        ' Loading the module again after the reset shows "Free", so the module asks the service
        ' each time it is shown instead of reusing the 12 days.
        modMain.MainForm.SetActiveModule(frmNewLayout.UIModule.UserBillingInformation)
        Assert.Equal("Free", DirectCast(modMain.MainForm.MainControler, ucUserBillingInformation).KryptonLabelAccount.Text)
    End Sub

    <Fact>
    Public Sub CrashReportSendsMailDescriptionAndError()
        Dim report As New CrashReport("https://crash.example/client2/api.php?a=crashreport")
        report.AddItem("MAIL", "user@mail.example")
        report.AddItem("DESCRIPTION", "Clicked connect")
        ' The "&" must come through intact in the log, so the value is sent encoded and not read
        ' as a second parameter.
        report.AddItem("ERROR", "Index was outside the bounds & more")
        report.Post()
        Dim received As String = File.ReadAllText(Path.Combine(vendor.DataFolder, "crashreports.log"))
        ' The service logs the items one per line, joined by LF, in the order MAIL, DESCRIPTION,
        ' ERROR.
        Assert.Contains("MAIL: user@mail.example" & vbLf & "DESCRIPTION: Clicked connect" & vbLf & "ERROR: Index was outside the bounds & more", received)

        ' When no MAIL item is added, the address in the URL's query is logged, and the missing
        ' description is logged as empty.
        Dim addressed As New CrashReport("https://crash.example/client2/api.php?a=crashreport&MAIL=support@mail.example")
        addressed.AddItem("ERROR", "Timeout")
        addressed.Post()
        Assert.Contains("MAIL: support@mail.example" & vbLf & "DESCRIPTION: " & vbLf & "ERROR: Timeout", File.ReadAllText(Path.Combine(vendor.DataFolder, "crashreports.log")))
    End Sub

    <Fact>
    Public Sub LanguageChangeRetranslatesTheWindowAndTheTrayMenu()
        ' Showing the main window loads the dashboard as its active module, which the next line
        ' needs.
        modMain.MainForm.Show()
        Dim dashboard As ucDashboard = DirectCast(modMain.MainForm.MainControler, ucDashboard)
        Try
            ' Selecting a language saves it and retranslates the tray menu, the window's labels
            ' and the active module at once.
            dashboard.KryptonComboBoxLanguage.SelectedItem = "svenska"
            Assert.Equal("svenska", ini.GetString("settings", "language", ""))
            Assert.Equal("Anslut", modMain.MainForm.ToolStripMenuItemConnect.Text)
            Assert.Equal("Översikt", modMain.MainForm.KryptonLabelDashboard.Text)
            Assert.Equal("Anslut", dashboard.KryptonButtonConnect.Text)
        Finally
            dashboard.KryptonComboBoxLanguage.SelectedItem = "English"
            modMain.MainForm.Hide()
        End Try
        ' Switching back in Finally must also retranslate, so the tray menu reads English again.
        Assert.Equal("Connect", modMain.MainForm.ToolStripMenuItemConnect.Text)
    End Sub
End Class
