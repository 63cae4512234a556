' Drives the main application window. A side menu of labels picks which of six user controls fills
' Panel2, and the tray icon and context menu items route to the same modules or to connect,
' disconnect and quit actions. SetActiveModule is the single path for switching views: it swaps
' the control held in MainControler, which the Connect and Quick connect handlers then cast to
' ucDashboard. A timer runs a heartbeat that reads version, security and remote address values
' from an XML status document. It disconnects when security is not confirmed or after five failed
' tries, and a user close only hides the window.
Imports System.Xml
Imports System.Net
Imports System.IO
Imports ObnoVik.ProcManagement.modProcManagement
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Drawing.Text
Imports System.Diagnostics


Public Class frmNewLayout
    ''' <summary>
    ''' The user control currently docked in Panel2, replaced on every SetActiveModule call; other
    ''' code reads it through MainForm.MainControler to reach the dashboard.
    ''' </summary>
    Public Property MainControler As Control

    ''' <summary>
    ''' One value per side menu entry; SetActiveModule maps each value to a header text, a
    ''' highlighted label and a new user control.
    ''' </summary>
    Enum UIModule
        Dashboard
        CountrySelection
        UserBillingInformation
        Settings
        ConnectionGuard
        TVStations
    End Enum

    ''' <summary>
    ''' Re-reads every menu and label text through Translate, so calling it again after IsConnected
    ''' changes refreshes the status line; any exception silently skips the remaining assignments.
    ''' </summary>
    Public Sub TranslateAll()
        'Bottom menu items and so on in miscuis places
        Try
            QuickConnectToolStripMenuItem.Text = Translate("Quick connect")
            ToolStripMenuItemConnect.Text = Translate("Connect")
            ToolStripMenuItemDisconnect.Text = Translate("Disconnect")
            ToolStripMenuItemSettings.Text = Translate("Settings")
            ToolStripMenuItemSigEnd.Text = Translate("Quit")

            KryptonLabelDashboard.Text = Translate("Dashboard")
            KryptonLabelCountrySelection.Text = Translate("Country selection")
            KryptonLabelUserBillingInformation.Text = Translate("User and billing information")
            KryptonLabelSettings.Text = Translate("Settings")
            KryptonLabelConnectionGuard.Text = Translate("Connection guard")
            KryptonLabelTVStations.Text = Translate("TV stations")
            KryptonLinkLabelWebsite.Text = Translate("Our website")
            KryptonLinkLabelLiveSupport.Text = Translate("Live support")

            If IsConnected Then
                KryptonLabelConnectionStatus.Text = Translate("Your connection is now secure")
            Else
                KryptonLabelConnectionStatus.Text = Translate("Your connection is insecure")
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Resets all six menu labels to the ToolTip style so that SetActiveModule can mark exactly one
    ''' as selected with SuperTip.
    ''' </summary>
    Private Sub ClearMenuSelection()
        KryptonLabelDashboard.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        KryptonLabelCountrySelection.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        KryptonLabelUserBillingInformation.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        KryptonLabelSettings.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        KryptonLabelConnectionGuard.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        KryptonLabelTVStations.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
    End Sub

    ''' <summary>
    ''' Removes the old control from Panel2 first, then builds a fresh instance for the chosen
    ''' module, so no module keeps its state between switches; a value outside the six cases leaves
    ''' MainControler unchanged and re-adds the previous control.
    ''' </summary>
    Public Sub SetActiveModule(ByVal ActiveModule As UIModule)
        'rensa markering
        ClearMenuSelection()
        Panel2.Controls.Remove(MainControler)

        'define menu selected and module type
        If ActiveModule = UIModule.Dashboard Then
            KryptonLabelUCHeader.Text = Translate("Dashboard")
            KryptonLabelDashboard.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
            MainControler = New ucDashboard
        ElseIf ActiveModule = UIModule.CountrySelection Then
            KryptonLabelUCHeader.Text = Translate("Country selection")
            KryptonLabelCountrySelection.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
            MainControler = New ucCountrySelection2
        ElseIf ActiveModule = UIModule.UserBillingInformation Then
            KryptonLabelUCHeader.Text = Translate("User and billing information")
            KryptonLabelUserBillingInformation.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
            MainControler = New ucUserBillingInformation
            ' The billing control loads its data before it is added to the panel and docked.
            DirectCast(MainControler, ucUserBillingInformation).GetAPIContents()
        ElseIf ActiveModule = UIModule.Settings Then
            KryptonLabelUCHeader.Text = Translate("Settings")
            KryptonLabelSettings.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
            MainControler = New ucSettings
        ElseIf ActiveModule = UIModule.ConnectionGuard Then
            KryptonLabelUCHeader.Text = Translate("Connection guard")
            KryptonLabelConnectionGuard.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
            MainControler = New ucMainProcManagement
        ElseIf ActiveModule = UIModule.TVStations Then
            KryptonLabelUCHeader.Text = Translate("TV stations")
            KryptonLabelTVStations.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
            MainControler = New ucTVStations
        End If

        'show
        Panel2.Controls.Add(MainControler)
        MainControler.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' A left click selects the dashboard on this form and shows MainForm; other mouse buttons are
    ''' ignored.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick

        'klick på ikonen
        If (e.Button = MouseButtons.Left) Then 'vänsterklick
            SetActiveModule(UIModule.Dashboard)
            MainForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' SigEnd runs only when the confirmation dialog returns Yes; any other result keeps the
    ''' application running.
    ''' </summary>
    Private Sub ToolStripMenuItemSigEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSigEnd.Click
        'quit, sig_end
        Dim dialog As New dlgSigEnd
        If dialog.ShowDialog = Windows.Forms.DialogResult.Yes Then SigEnd()
    End Sub

    ''' <summary>
    ''' A user close is cancelled and the window hidden, so the application keeps running in the
    ''' tray; closes for any other reason, such as system shutdown, call SigEnd.
    ''' </summary>
    Private Sub frmNewLayout_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        Else
            SigEnd()
        End If
    End Sub

    ''' <summary>
    ''' Selects the dashboard before translating, so the header text set by SetActiveModule is
    ''' already in place; the status bar shows the executable's file version.
    ''' </summary>
    Private Sub frmNewLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetActiveModule(UIModule.Dashboard)

        'set version string
        ToolStripStatusLabel1.Text = Translate("Version") & ": " & _
            FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion

        'Translate UI dynamically
        TranslateAll()
    End Sub

    Private Sub KryptonLabelDashboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLabelDashboard.Click
        SetActiveModule(UIModule.Dashboard)
    End Sub


    Private Sub KryptonLabelCountrySelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLabelCountrySelection.Click
        SetActiveModule(UIModule.CountrySelection)
    End Sub

    Private Sub KryptonLabelUserBillingInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLabelUserBillingInformation.Click
        SetActiveModule(UIModule.UserBillingInformation)
    End Sub

    Private Sub KryptonLabelSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLabelSettings.Click
        SetActiveModule(UIModule.Settings)
    End Sub

    Private Sub KryptonLabelConnectionGuard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLabelConnectionGuard.Click
        SetActiveModule(UIModule.ConnectionGuard)
    End Sub


    Private Sub KryptonLabelTVStations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLabelTVStations.Click
        SetActiveModule(UIModule.TVStations)
    End Sub

    ''' <summary>
    ''' Settings from the tray menu switches this form's module and then shows MainForm.
    ''' </summary>
    Private Sub ToolStripMenuItemSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSettings.Click
        SetActiveModule(UIModule.Settings)
        MainForm.Show()
    End Sub

    ''' <summary>
    ''' The DirectCast below relies on SetActiveModule(Dashboard) having just put a ucDashboard into
    ''' MainControler; switching to another module first would make the cast throw.
    ''' </summary>
    Private Sub ToolStripMenuItemConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemConnect.Click
        MainForm.Show()
        MainForm.SetActiveModule(UIModule.Dashboard)

        DirectCast(MainForm.MainControler, ucDashboard).KryptonTextBoxUsername.Focus()

    End Sub

    Private Sub ToolStripMenuItemDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDisconnect.Click
        Try
            'log to file
            ' The log path is relative, so the file lands in the current working directory; True
            ' appends instead of overwriting.
            Dim FileWriter As StreamWriter = New System.IO.StreamWriter("obnovik_error.log", True)
            Dim Timespamp As String = DateTime.Now.ToString
            FileWriter.WriteLine(Timespamp & " :: " & "Disconnecting, user action")
            FileWriter.Close()
        Catch ex As Exception

        End Try

        ' Runs even when writing the log entry fails, because that failure is caught and ignored
        ' above.
        SigDisconnect(True, True)
    End Sub

    Private Sub KryptonLinkLabelLiveSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabelLiveSupport.LinkClicked
        Process.Start("https://messenger.providesupport.com/messenger/vendor.html")
    End Sub


    Private Sub KryptonLinkLabelWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabelWebsite.LinkClicked
        Process.Start("https://www.vendor.example/")
    End Sub

#Region "HeartBeat"

    ''' <summary>
    ''' Sends the product version as a query parameter and returns the raw response text. Setting
    ''' Proxy to Nothing makes WebClient connect without any proxy. Only opening the request is
    ''' guarded; a failure there returns String.Empty, while read errors propagate to the caller.
    ''' </summary>
    Private Function GetHeartBeatData() As String
        Dim client As New WebClient()
        client.Proxy = Nothing
        Dim stream As Stream

        Dim Version As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)

        Dim Url As String = "https://api.vendor.example/client2/api.php?a=heartbeat&version=" & Version.ProductVersion
        Try
            stream = client.OpenRead(Url)
        Catch ex As Exception
            Return String.Empty
        End Try

        Dim reader As New StreamReader(stream)
        Dim content As String = reader.ReadToEnd()
        reader.Close()

        ' Return contents
        Return content
    End Function

    ''' <summary>
    ''' Parses each child of the xmlresponse root, where the element name gives the type and the
    ''' name attribute the key. For example, a bool element named is_secure with text true sets
    ''' IsSecure. Comparisons are case sensitive, so True would not match. A missing root or name
    ''' attribute throws, and the tick handler counts that as a failed try.
    ''' </summary>
    Private Sub PerformHeartBeat()
        ' The defaults decide absent keys. A missing is_current counts as current, a missing
        ' is_secure counts as insecure and forces a disconnect, and a missing remote_addr shows
        ' Unknown.
        Dim LatestVersion As Boolean = True
        Dim IsSecure As Boolean = False
        Dim RemoteIP As String = "Unknown"

        Dim responseXmlDoc As New XmlDocument
        ' With no resolver, LoadXml does not fetch external DTDs or entities named in the
        ' response.
        responseXmlDoc.XmlResolver = Nothing
        responseXmlDoc.LoadXml(GetHeartBeatData)

        Dim rootnode As XmlNode = responseXmlDoc.SelectSingleNode("/xmlresponse")
        For Each childnode As XmlNode In rootnode.ChildNodes
            'get Attribute
            Dim Name As String = childnode.Attributes("name").Value
            Dim Data As String = childnode.InnerText
            Dim DataType As String = childnode.LocalName

            ' is current ?
            If Name = "is_current" Then
                If DataType = "bool" Then
                    If Data = "false" Then
                        LatestVersion = False

                    End If
                End If
            ElseIf Name = "remote_addr" Then
                If DataType = "string" Then
                    RemoteIP = Data
                End If
            ElseIf Name = "is_secure" Then
                If DataType = "bool" Then
                    If Data = "true" Then
                        IsSecure = True
                    End If
                End If
            End If
        Next

        If Not LatestVersion Then
            ' HasAskedForUpdate is set before the prompt, so ticks while it is open and after
            ' declining ask no more, while the Ok path leaves the application.
            If Not HasAskedForUpdate Then
                HasAskedForUpdate = True
                Select Case MsgBox(Translate("A new version is available, press Ok to proceed to update software") & ".", MsgBoxStyle.OkCancel, "New version available")
                    ' The Ok path disconnects, waits 300 ms, starts the updater without waiting
                    ' for it and exits. Cancel or closing the box does nothing further.
                    Case MsgBoxResult.Ok : SigDisconnect(True, True)
                                            Thread.Sleep(300)
                                            Shell("ObnoVik.Updater.exe", AppWinStyle.NormalFocus, False)
                                            Application.Exit()
                End Select
            End If
        End If


        'New more strict check
        If IsSecure = False Then
            SigMsg(Translate("Disconnected, could not ensure secure connection"))
            SigDisconnect(False, False)

            Try
                'log to file
                Dim FileWriter As StreamWriter = New System.IO.StreamWriter("obnovik_error.log", True)
                Dim Timespamp As String = DateTime.Now.ToString
                FileWriter.WriteLine(Timespamp & " :: " & "Disconnecting client, determined unsecure by api")
                FileWriter.Close()
            Catch ex As Exception

            End Try


        End If


        ' Updated even after a disconnect above, so the label always reflects the last parsed
        ' response.
        KryptonLabelIP.Text = RemoteIP


    End Sub

    ''' <summary>
    ''' Any exception from PerformHeartBeat is retried after a 2 second sleep, which blocks the
    ''' calling thread. On the fifth failure, when Tries becomes 5, the handler logs, notifies and
    ''' disconnects. That is up to five attempts with four waits, about 8 seconds plus request time.
    ''' A successful attempt leaves the loop at once.
    ''' </summary>
    Private Sub TimerHeartBeat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHeartBeat.Tick
        'Perform five tries to bring the hearbeat
        Dim Tries As Integer = 0
        Dim Success As Boolean = True
        Do
            Try
                PerformHeartBeat()
            Catch ex As Exception
                Tries += 1
                If Tries > 4 Then
                    'no heartbeat can be created, disconnect

                    Try
                        'log to file
                        Dim FileWriter As StreamWriter = New System.IO.StreamWriter("obnovik_error.log", True)
                        Dim Timespamp As String = DateTime.Now.ToString
                        FileWriter.WriteLine(Timespamp & " :: " & "Disconnecting client, heartbeat failure after 5 tries")
                        FileWriter.Close()
                    Catch inner As Exception

                    End Try

                    SigMsg(Translate("Disconnected, could not ensure secure connection"))
                    SigDisconnect(False, False)
                    Exit Do
                End If
                Thread.Sleep(2000)
                Continue Do
            End Try
            ' Reached only when PerformHeartBeat returned without throwing, ending the loop after
            ' one successful try.
            Exit Do
        Loop

        ' The account type label is refreshed on every tick, whether or not the heartbeat
        ' succeeded.
        If is_premium Then
            ToolStripStatusLabelAccount.Text = Translate("Account type: Premium")
        Else
            ToolStripStatusLabelAccount.Text = Translate("Account type: Free")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Like the Connect item, but it starts the connection directly. The cast to ucDashboard holds
    ''' because the dashboard was selected on the line before.
    ''' </summary>
    Private Sub QuickConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickConnectToolStripMenuItem.Click
        'Quick connect menu
        'open form
        MainForm.Show()
        MainForm.SetActiveModule(UIModule.Dashboard)

        DirectCast(MainForm.MainControler, ucDashboard).DoConnect()

    End Sub

End Class
