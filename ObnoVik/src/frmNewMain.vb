' Hosts a settings window whose right-hand split panel shows one user control at a time, chosen
' from a grouped list on the left or from menu and tray entries. A list item's index, 0 to 8, maps
' to a UIModule value. SetActiveModule then swaps the old control out of Panel2 for a newly built
' one that fills it. Tray and menu handlers also drive a separate MainForm object, showing it and
' switching its module. A user close only hides the window, and a timer refreshes the account
' label and disconnects when the secure-connection check fails.
Imports ComponentFactory
Imports System.Windows.Forms

Public Class frmNewMain
    ''' <summary>
    ''' Values start at 1, so each list item index is one less than its module value; for example,
    ''' index 7 selects AccountInformation (8).
    ''' </summary>
    Public Enum UIModule
        Startup = 1
        UsernamePassword = 2
        UserInterface = 3
        ProcManagement = 4
        Routing = 5
        TAPDrivers = 6
        SystemInformation = 7
        AccountInformation = 8
        Support = 9
    End Enum
    ''' <summary>
    ''' Holds the control currently shown in Panel2, so the next SetActiveModule call can remove it;
    ''' it is Nothing until the first call.
    ''' </summary>
    Public MainControler As Control

    ''' <summary>
    ''' Every call builds a new control instance, so nothing a previous control held on screen is
    ''' carried over. A value not handled below removes the old control, leaves the panel empty and
    ''' keeps MainControler pointing at the removed control.
    ''' </summary>
    Public Sub SetActiveModule(ByVal ActiveModule As UIModule)
        ' Taking the previous control out first keeps exactly one module control in Panel2.
        Me.SplitContainer1.Panel2.Controls.Remove(MainControler)
        If ActiveModule = UIModule.Startup Then
            MainControler = New ucMainStartup
            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.UsernamePassword Then
            MainControler = New ucMainUsernamePassword
            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.UserInterface Then
            MainControler = New ucMainUserInterface
            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.ProcManagement Then
            MainControler = New ucMainProcManagement
            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.Routing Then
            MainControler = New ucMainRouting
            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.TAPDrivers Then
            MainControler = New ucMainTAPDrivers
            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.SystemInformation Then
            MainControler = New ucMainSystemInformation
            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.AccountInformation Then
            MainControler = New ucMainAccount
            ' The account control loads its contents before it is docked and added, so it first
            ' appears already filled.
            DirectCast(MainControler, ucMainAccount).GetAPIContents()

            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        ElseIf ActiveModule = UIModule.Support Then
            MainControler = New ucSupport()

            MainControler.Dock = DockStyle.Fill
            SplitContainer1.Panel2.Controls.Add(MainControler)
        End If
    End Sub

    ''' <summary>
    ''' The check on Count is needed because the event also fires while a selection is being
    ''' cleared, when no item is selected and SelectedItems(0) would fail.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            ' The case indexes must follow the item order that TranslateAll labels: 0 is client
            ' startup and 8 is support.
            Select Case ListView1.SelectedItems(0).Index
                Case 0
                    SetActiveModule(UIModule.Startup)
                Case 1
                    SetActiveModule(UIModule.UsernamePassword)
                Case 2
                    SetActiveModule(UIModule.UserInterface)
                Case 3
                    SetActiveModule(UIModule.ProcManagement)
                Case 4
                    SetActiveModule(UIModule.Routing)
                Case 5
                    SetActiveModule(UIModule.TAPDrivers)
                Case 6
                    SetActiveModule(UIModule.SystemInformation)
                Case 7
                    SetActiveModule(UIModule.AccountInformation)
                Case 8
                    SetActiveModule(UIModule.Support)
            End Select
        End If

    End Sub
    
    ''' <summary>
    ''' A close by the user is cancelled and the window is only hidden, so it and its state survive
    ''' for the tray menu. Any other close reason goes on to SigEnd.
    ''' </summary>
    Private Sub frmNewMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        Else
            SigEnd()
        End If
    End Sub
    Private Sub frmNewMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The status bar shows the translated word "Version" followed by the file version of the
        ' running executable.
        ToolStripStatusLabel1.Text = Translate("Version") & ": " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion

        TranslateAll()

    End Sub

    ''' <summary>
    ''' Quitting needs a confirmation, and only a Yes result from the dialog reaches SigEnd; any
    ''' other result leaves the program running.
    ''' </summary>
    Private Sub AvslutaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvslutaToolStripMenuItem.Click
        Dim Sig As New dlgSigEnd
        If Sig.ShowDialog = Windows.Forms.DialogResult.Yes Then
            SigEnd()
        End If
    End Sub

    ''' <summary>
    ''' Only a left click reacts, and it shows MainForm rather than this window.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            MainForm.Show()

        End If
    End Sub

    Private Sub ToolStripMenuItemConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemConnect.Click
        MainForm.Show()
        ' SetActiveModule(Dashboard) must leave a ucDashboard in MainForm.MainControler, otherwise
        ' the DirectCast on the next line throws InvalidCastException.
        MainForm.SetActiveModule(frmNewLayout.UIModule.Dashboard)
        DirectCast(MainForm.MainControler, ucDashboard).KryptonTextBoxUsername.Focus()
    End Sub

    Private Sub ToolStripMenuItemDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDisconnect.Click
        SigDisconnect(True, True)
    End Sub

    Private Sub ToolStripMenuItemSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSettings.Click
        MainForm.SetActiveModule(frmNewLayout.UIModule.CountrySelection)
        MainForm.Show()
        MainForm.Visible = True
        MainForm.Focus()

        ' Items are matched by their translated text, so this relies on TranslateAll having set
        ' the texts with the same Translate key. Setting Selected to True raises
        ' SelectedIndexChanged, which switches this form's panel to the matching module.
        For Each Item As ListViewItem In ListView1.Items
            If Item.Text = Translate("Client startup") Then
                Item.Selected = True
            Else
                Item.Selected = False
            End If

        Next

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Process.Start("https://www.vpn-service.example/")
    End Sub

    Private Sub ToolStripMenuItemSigEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSigEnd.Click
        Dim Sig As New dlgSigEnd
        If Sig.ShowDialog = Windows.Forms.DialogResult.Yes Then
            SigEnd()
        End If
    End Sub

    ''' <summary>
    ''' Each tick runs three steps in order: an update check, a refresh of the account-type label
    ''' from the premium flag, and the secure-connection check.
    ''' </summary>
    Private Sub TimerHeartBeat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHeartBeat.Tick
        SimpleUpdate.CheckUpdate()
        If ProcManagement.modProcManagement.is_premium = True Then
            ToolStripStatusLabelAccount.Text = Translate("Account type: Premium")
        Else
            ToolStripStatusLabelAccount.Text = Translate("Account type: Free")
        End If

        ' When the check fails, the user is told first and then SigDisconnect runs with both flags
        ' False, unlike the menu disconnect entries, which pass True, True.
        If Not API.modAPI.CheckIsIPSEcure Then
            SigMsg(Translate("Disconnected, could not ensure secure connection"))
            SigDisconnect(False, False)
        End If
    End Sub

    Private Sub AnslutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnslutToolStripMenuItem.Click
        MainForm.Show()
        MainForm.SetActiveModule(frmNewLayout.UIModule.Dashboard)
        DirectCast(MainForm.MainControler, ucDashboard).KryptonTextBoxUsername.Focus()
    End Sub

    Private Sub KopplaIfrånToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopplaIfrånToolStripMenuItem.Click
        SigDisconnect(True, True)
    End Sub

    Private Sub MinimeraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimeraToolStripMenuItem.Click
        ' This hides the window in the same way as a user close, so it remains available from the
        ' tray.
        Me.Hide()
    End Sub

    Private Sub FAQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQToolStripMenuItem.Click
        Process.Start("https://www.vpn-service.example/faq.php")
    End Sub

    Private Sub ObnoVikWebbsidaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObnoVikWebbsidaToolStripMenuItem.Click
        Process.Start("https://www.vpn-service.example/")
    End Sub

    Private Sub KontostatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KontostatusToolStripMenuItem.Click
        ' The panel is switched directly here, and the item selection below also keeps the
        ' left-hand list in step with the shown module.
        SetActiveModule(UIModule.AccountInformation)
        MainForm.Show()
        MainForm.Visible = True
        MainForm.Focus()

        For Each Item As ListViewItem In ListView1.Items
            If Item.Text = Translate("Account status") Then
                Item.Selected = True
            Else
                Item.Selected = False
            End If

        Next
    End Sub

    Private Sub ToolStripMenuItemHelpUsImprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemHelpUsImprove.Click
        Process.Start("https://www.vpn-service.example/" & "feedback.php")
    End Sub

    ''' <summary>
    ''' Applies translated texts to the menus, list groups and list items. It assumes three groups
    ''' and nine items exist in the order used by ListView1_SelectedIndexChanged.
    ''' </summary>
    Public Sub TranslateAll()
        ' Any exception, such as a missing group or item index, is swallowed, so the assignments
        ' after the failing one are skipped without notice.
        Try
            ArkivToolStripMenuItem.Text = Translate("Application")
            AnslutToolStripMenuItem.Text = Translate("Connect")
            KopplaIfrånToolStripMenuItem.Text = Translate("Disconnect")
            MinimeraToolStripMenuItem.Text = Translate("Minimize")
            AvslutaToolStripMenuItem.Text = Translate("Quit")
            HjälpToolStripMenuItem.Text = Translate("Help")
            FAQToolStripMenuItem.Text = Translate("FAQ")
            ObnoVikWebbsidaToolStripMenuItem.Text = Translate("PrivateVPN website")

            ' Translate listView names
            ListView1.Groups(0).Header = Translate("Information")
            ListView1.Groups(1).Header = Translate("Configuration")
            ListView1.Groups(2).Header = Translate("Diagnostics")
            ' These item texts are also the keys the menu handlers compare against when they
            ' select an item, so a changed key here must be changed there too.
            ListView1.Items(0).Text = Translate("Client startup")
            ListView1.Items(1).Text = Translate("Username / password")
            ListView1.Items(2).Text = Translate("Interface / language")
            ListView1.Items(3).Text = Translate("Close / start programs")
            ListView1.Items(4).Text = Translate("Routing")
            ListView1.Items(5).Text = Translate("TAP drivers")
            ListView1.Items(6).Text = Translate("System information")
            ListView1.Items(7).Text = Translate("Account status")
            ListView1.Items(8).Text = Translate("Support")

            ToolStripMenuItemConnect.Text = Translate("Connect")
            ToolStripMenuItemDisconnect.Text = Translate("Disconnect")
            KontostatusToolStripMenuItem.Text = Translate("Account status")
            ToolStripMenuItemSettings.Text = Translate("Settings")
            ToolStripMenuItem1.Text = Translate("PrivateVPN website")
            ToolStripMenuItemHelpUsImprove.Text = Translate("Help us improve")
            ToolStripMenuItemSigEnd.Text = Translate("Quit")

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This works like the account-status entry: it shows the support module, raises MainForm and
    ''' then selects the support item whose text matches.
    ''' </summary>
    Private Sub SupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        SetActiveModule(UIModule.Support)
        MainForm.Show()
        MainForm.Visible = True
        MainForm.Focus()

        For Each Item As ListViewItem In ListView1.Items
            If Item.Text = Translate("Support") Then
                Item.Selected = True
            Else
                Item.Selected = False
            End If

        Next
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
      
    End Sub
End Class
