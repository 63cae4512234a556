' Runs the VPN connection lifecycle of the tray application: connecting, disconnecting,
' reconnecting automatically, and showing each state on the main form and tray icon. SigConnect
' checks reachability and the account, then starts OpenVPN on ProcThread and a log watcher on
' LogCheckThread. The wrapper's events are handled here: IsSecure, IsUnsecure, ConnectionReset,
' SeriousError, WrongUsernameOrPassword and NotPremium. SigDisconnect tears down processes and
' threads, and after an unplanned drop it may wait for the network and call SigConnect again with
' saved credentials. The module-level fields are shared by all these paths. Settings come from
' obnovik.ini in local application data and are read fresh on each use.
Imports System.Threading

Module modMain

    ''' <summary>
    ''' A certificate and a key held as strings; StoreClientSettings takes the same two values as
    ''' separate arguments and writes them to client.xml.
    ''' </summary>
    Public Structure s_Client
        Dim Certificate As String
        Dim Key As String
    End Structure

    ''' <summary>
    ''' Declared WithEvents, so the Handles clauses below follow whichever instance is assigned
    ''' here. SigConnect assigns a new wrapper on each attempt, which moves every handler to that
    ''' instance.
    ''' </summary>
    Public WithEvents VPN As OpenVPNWrapper
    ''' <summary>
    ''' Becomes True only at the end of IsSecure. It becomes False in IsUnsecure, which
    ''' SigDisconnect always calls.
    ''' </summary>
    Public IsConnected As Boolean = False
    ''' <summary>
    ''' True while an automatic reconnect started by SigDisconnect is running.
    ''' WrongUsernameOrPassword reads it to stay quiet. IsSecure and SigDisconnect clear it.
    ''' </summary>
    Public IsReconnecting As Boolean = False
    ''' <summary>
    ''' Counts automatic reconnects since the last secure connection. SigDisconnect stops at 10.
    ''' IsSecure resets it to 0, and so does the branch where the attempts run out.
    ''' </summary>
    Public ReconnectionTryCount As Integer = 0

    Public MainForm As frmNewLayout
    ''' <summary>
    ''' Filled with a new ClientSettings only on the auto-reconnect path, where it supplies the
    ''' username and password for the next SigConnect.
    ''' </summary>
    Public cs As ClientSettings

    ''' <summary>
    ''' ProcThread runs BackgroundProcess and stays alive as long as the OpenVPN process does.
    ''' LogCheckThread runs the wrapper's error check. Both are Nothing until the first SigConnect,
    ''' which is why every Abort on them sits inside a Try.
    ''' </summary>
    Dim ProcThread, LogCheckThread As Thread
    Public baseform As System.Windows.Forms.Form
    Public HasAskedForUpdate As Boolean = False


    ''' <summary>
    ''' Ends the application. It disconnects as planned without a balloon, removes the tray icon,
    ''' aborts the worker thread and stops the process with End. Disposing NotifyIcon1 first takes
    ''' the icon out of the notification area, because End stops the process without running the
    ''' forms' close events.
    ''' </summary>
    Public Sub SigEnd()

        SigDisconnect(True, False)

        MainForm.NotifyIcon1.Dispose()

        Try
            ' ProcThread is Nothing if no connection was ever started; the empty Catch absorbs
            ' that.
            ProcThread.Abort()
        Catch
        End Try
        End

    End Sub

    ''' <summary>
    ''' Shows message as a tray balloon for 20 seconds. It stays silent when display_notifications
    ''' in obnovik.ini is anything other than exactly "true"; a missing key counts as "true". The
    ''' ini file is read on every call. Nothing happens while MainForm is Nothing, so messages sent
    ''' before the form exists are dropped.
    ''' </summary>
    Public Sub SigMsg(ByVal message As String)
        If Not MainForm Is Nothing Then
            Dim display_notifications As String
            Dim localAppData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            Dim inifile As New IniFile(localAppData & "\obnovik.ini")
            display_notifications = inifile.GetString("settings", "display_notifications", "true")
            If display_notifications = "true" Then
                With MainForm.NotifyIcon1
                    .BalloonTipTitle = "ObnoVik"
                    .BalloonTipText = message
                    ' The icon is forced visible because a hidden NotifyIcon cannot show a
                    ' balloon.
                    .Visible = True
                    .ShowBalloonTip(20000)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the procedural timer on the first open dlgSigMessage found in OpenForms and stops
    ''' looking. If no such dialog is open, nothing happens.
    ''' </summary>
    Public Sub WorkerMessage()
        Dim frm As System.Windows.Forms.Form
        For Each frm In My.Application.OpenForms
            If TypeOf frm Is dlgSigMessage Then
                DirectCast(frm, dlgSigMessage).ProceduralTimerBegin()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies obnovik.log from local application data into logs\openvpn under the current
    ''' directory, under a time-stamped name. A copy with the same name, from two backups in the
    ''' same minute, is overwritten. Any failure is swallowed, including a missing target folder or
    ''' a locked file.
    ''' </summary>
    Sub SigBackupLog(Optional ByVal SubmitLog As Boolean = False)
        Try
            Dim Day, Hour, LogFileName, Minut, Mounth, Year As String

            ' A part is padded with a leading "0" only when its text is one character long, so 5
            ' becomes "05" and 12 stays "12".
            Day = IIf(Len(Now.Day.ToString) <= 1, "0" & Now.Day.ToString, Now.Day.ToString)
            Mounth = IIf(Len(Now.Month.ToString) <= 1, "0" & Now.Month.ToString, Now.Month.ToString)
            Year = IIf(Len(Now.Year.ToString) <= 1, "0" & Now.Year.ToString, Now.Year.ToString)

            Hour = IIf(Len(Now.Hour.ToString) <= 1, "0" & Now.Hour.ToString, Now.Hour.ToString)
            Minut = IIf(Len(Now.Minute.ToString) <= 1, "0" & Now.Minute.ToString, Now.Minute.ToString)

            ' The order is day, month, year, dash, hour, minute. Day 5, month 3, hour 9 and minute
            ' 7 give "0503", then the year, then "-0907.log".
            LogFileName = Day & Mounth & Year & "-" & Hour & Minut & ".log"

            Dim localAppData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            If IO.File.Exists(localAppData & "\obnovik.log") Then

                System.IO.File.Copy(localAppData & "\obnovik.log", "logs\openvpn\" & LogFileName, True)

            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Connects with the given credentials. The steps are an optional ping, the connecting UI, an
    ''' optional account check and a log reset; then OpenVPN starts on ProcThread and the error
    ''' watcher on LogCheckThread. A failed ping returns before anything changes. Account problems
    ''' go through SigDisconnect instead. SigDisconnect also calls this method during
    ''' auto-reconnect, so it can run nested inside a disconnect.
    ''' </summary>
    Public Sub SigConnect(ByVal username As String, ByVal password As String)
        Dim verify_connection, localAppData As String
        Dim disablepremiumcheck As Boolean
        localAppData = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim inifile As New IniFile(localAppData & "\obnovik.ini")
        verify_connection = inifile.GetString("settings", "verify_connection", "true")

        ' On Windows NT version 6.0 the ping is skipped entirely. On any other version it runs
        ' only when verify_connection is exactly "true", which is the default.
        If (Environment.OSVersion.Platform <> PlatformID.Win32NT OrElse Environment.OSVersion.Version.Major <> 6 OrElse Environment.OSVersion.Version.Minor <> 0) Then
            If verify_connection = "true" Then
                Try
                    ' Ping waits up to 45000 ms for a reply. A False result aborts the connect,
                    ' but an exception from Ping is swallowed and the connect goes ahead.
                    If My.Computer.Network.Ping("ping.sunet.se", 45000) = False Then
                        SigMsg(modTranslate.Translate("Your computer does not appear to be connected to the internet. Please verify your connection and try again, or contact your systems administrator"))
                        Exit Sub
                    End If
                Catch ex As Exception

                End Try
            End If
        End If

        ' Puts the form into its connecting state before the account lookup. Each failure branch
        ' below resets the visuals, either by hand or through SigDisconnect and IsUnsecure.
        IsWorking()

        ' The check is on by default; only the exact value "true" turns it off.
        disablepremiumcheck = (inifile.GetString("settings", "disablepremiumcheck", "false") = "true")
        If (disablepremiumcheck = False) Then
            Try
                ' Check if the users account is even premium
                Dim acc As ObnoVik.API.UserAccountInformation = New ObnoVik.API.UserAccountInformation()
                ' Only the first row of the first table is read. A missing table or row, or a
                ' column that cannot be cast to Boolean, throws into the Catch below, which treats
                ' it like an unreachable service.
                Dim accountInfo As DataSet = acc.GetAccountInformation(username)

                ' When new_tac is False, the code runs a planned disconnect (with its "no longer
                ' secure" balloon) and shows dlgNewTac modally. The connect stops there.
                If (Not CType(accountInfo.Tables(0).Rows(0)("new_tac"), Boolean)) Then
                    SigDisconnect(True)

                    Dim dialog As New dlgNewTac

                    dialog.ShowDialog(MainForm)

                    Return
                End If

                ' For a non-premium account the UI is reset by hand, the settings are cleared and
                ' the log is archived and deleted. The user then sees the expiry balloon and
                ' dialog before SigDisconnect runs. SigDisconnect then finds no log to back up and
                ' adds its own "no longer secure" balloon.
                If (Not CType(accountInfo.Tables(0).Rows(0)("is_premium"), Boolean)) Then
                    MainForm.TimerHeartBeat.Enabled = False
                    If TypeOf (MainForm.MainControler()) Is ucDashboard Then
                        CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = True
                        CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = False
                        CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxUsername.Enabled = True
                        CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxPassword.Enabled = True
                    End If
                    MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_insecure
                    MainForm.PictureBoxConnectionAnimation.Visible = False
                    MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Connection is not secure")
                    ' Clear client settings
                    ClientSettings.Clear()

                    ' Backup logs
                    SigBackupLog(False)
                    'Delete actual log
                    Try
                        If IO.File.Exists(localAppData & "\obnovik.log") Then
                            System.IO.File.Delete(localAppData & "\obnovik.log")
                        End If
                    Catch
                    End Try

                    SigMsg(modTranslate.Translate("Disconnected, your premium subscription has expired"))
                    Dim dialog As New dlgNotPremium
                    dialog.ShowDialog(MainForm)
                    SigDisconnect(True)
                    Exit Sub

                End If
            Catch ex As Exception
                ' Planed is False here, so SigDisconnect may start an auto-reconnect that calls
                ' SigConnect again and can end back in this Catch. ReconnectionTryCount caps that
                ' chain at ten attempts. The balloon below appears only after SigDisconnect
                ' returns.
                SigDisconnect(False, False)

                SigMsg(modTranslate.Translate("Could not retrieve user account information - service may be unavailable, please try reconnecting in a few moments"))
                Exit Sub
            End Try
        End If

        ' The old log is copied away and deleted before OpenVPN starts, so the new session writes
        ' a fresh obnovik.log.
        SigBackupLog(False)
        'Delete actual log
        Try
            If IO.File.Exists(localAppData & "\obnovik.log") Then
                System.IO.File.Delete(localAppData & "\obnovik.log")
            End If
        Catch
        End Try

        ' A fresh wrapper is made for every attempt; assigning it rewires this module's Handles
        ' methods to the new instance.
        VPN = New OpenVPNWrapper

        ProcThread = New Thread(AddressOf BackgroundProcess)

        ' Thread.Start passes a single Object. Both credentials therefore travel in a SortedList
        ' under the keys "username" and "password", which BackgroundProcess reads back.
        Dim params As New SortedList()
        params("username") = username
        params("password") = password

        ProcThread.Start(params)
        ' Runs on the calling thread while the worker thread is starting OpenVPN.
        VPN.WorkerCheckIfInitialized(username, password)

        ' If the worker has already finished, because OpenVPN failed to start or has exited, no
        ' log watcher is started.
        If ProcThread.IsAlive Then
            ' One log watcher at a time: a connect nested in the worker (TAP reinstall) started one already.
            If LogCheckThread IsNot Nothing AndAlso LogCheckThread IsNot Thread.CurrentThread Then LogCheckThread.Abort()
            LogCheckThread = New Thread(AddressOf CheckForErrors)
            LogCheckThread.Start()
        End If

    End Sub

    ''' <summary>
    ''' Tears down the current connection and resets the UI. Planed marks a disconnect the user or
    ''' the code asked for; DisplayMessage only affects the balloon for a planned disconnect. After
    ''' an unplanned drop, from ConnectionReset or a failed account lookup, the method may wait for
    ''' the network and reconnect with the saved credentials.
    ''' </summary>
    Public Sub SigDisconnect(ByVal Planed As Boolean, Optional ByVal DisplayMessage As Boolean = True)

        ' Cleared first; only the reconnect branch below sets it True again, just before it calls
        ' SigConnect.
        IsReconnecting = False

        ' Counterpart of the OpenProcesses call made in IsSecure once the tunnel is up.
        Call ProcManagement.modProcManagement.CloseProcesses()

        Dim localAppData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        ' Archiving before deleting keeps the log of the ended session as a time-stamped copy.
        SigBackupLog(False)
        'Delete actual log
        Try
            If IO.File.Exists(localAppData & "\obnovik.log") Then
                System.IO.File.Delete(localAppData & "\obnovik.log")
            End If
        Catch
        End Try

        Try
            ' Asks OpenVPN to close its window, waits 200 ms, then kills it if it is still
            ' running. A failure at any step is ignored, such as VPN or its process not being set
            ' yet.
            VPN.Proc.CloseMainWindow()
        Catch

        End Try

        Thread.Sleep(200)

        Try
            If VPN.IsProcRunning Then
                VPN.Proc.Kill()
            End If
        Catch

        End Try

        Try
            ProcThread.Abort()
            ' The log watcher of this connection ends with it, unless it is the one reporting the drop.
            If LogCheckThread IsNot Thread.CurrentThread Then LogCheckThread.Abort()
        Catch
        End Try

        ' Kills every process named openvpn, including ones this wrapper did not start.
        CloseAllInstancesOfOpenVPN()

        If Not MainForm Is Nothing Then
            MainForm.KryptonLabelIP.Text = ""

            If TypeOf (MainForm.MainControler()) Is ucDashboard Then
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = True
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = False
            End If
        End If

        ' An unplanned drop shows no balloon here; the reconnect branch below reports on its own.
        If Planed Then
            If DisplayMessage Then
                SigMsg(modTranslate.Translate("Your connection is no longer secure"))
            End If
        End If

        ' Called directly, not only as the VPN.IsUnsecure event, so IsConnected becomes False and
        ' the insecure UI appears even when the wrapper raises nothing.
        IsUnsecure()

        Try
            ProcThread.Abort()
        Catch
        End Try

        ' If disconnected by error
        If Planed = False Then
            Dim autoreconnect As Boolean
            Dim verify_connection_default As String
            Dim inifile As New IniFile(localAppData & "\obnovik.ini")

            ' Auto-reconnect is off by default; only exactly "true" turns it on.
            autoreconnect = (inifile.GetString("settings", "autoreconnect", "false") = "true")
            verify_connection_default = inifile.GetString("settings", "verify_connection", "true")

            If autoreconnect Then

                ' Wait for net
                Application.DoEvents()

                Dim netcheck As Boolean = False
                Dim tries As Integer = 0
                ' Each pass sleeps 3 s, then checks the network. On NT 6.0, or when
                ' verify_connection is not "true", a pass succeeds at once; otherwise it pings,
                ' waiting up to 45 s. A ping exception shows the no-internet balloon, and the loop
                ' tries again.
                While netcheck = False
                    System.Threading.Thread.Sleep(3000)
                    Application.DoEvents()

                    ' Check if computer is online or not
                    If (Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso Environment.OSVersion.Version.Major = 6 AndAlso Environment.OSVersion.Version.Minor = 0) Then
                        netcheck = True
                    ElseIf (verify_connection_default = "true") Then
                        Try
                            If My.Computer.Network.Ping("ping.sunet.se", 45000) Then
                                netcheck = True
                            End If
                        Catch ex As Exception
                            SigMsg(modTranslate.Translate("Your computer does not appear to be connected to the internet. Please verify your connection and try again, or contact your systems administrator"))
                        End Try
                    Else
                        netcheck = True
                    End If
                    tries = tries + 1
                    ' The test comes after the pass result, so a reconnect follows only if a ping
                    ' succeeds within the first 35 passes, at least 105 s of sleeping. Pass 36
                    ' exits whatever its result.
                    If tries > 35 Then
                        SigMsg(modTranslate.Translate("Could not connect to the internet, aborting connection") & "...")
                        Exit Sub
                    End If
                End While

                cs = New ClientSettings()
                ' Or evaluates both sides. An empty username or an empty password clears the
                ' stored settings and ends the reconnect with a balloon.
                If cs.password = "" Or cs.username = "" Then
                    Try
                        ClientSettings.Clear()
                    Catch ex As Exception
                    End Try
                    SigMsg(modTranslate.Translate("Could not reconnect, usename and password not saved") & "...")
                Else
                    SigMsg(modTranslate.Translate("Reconnecting") & "...")
                    Application.DoEvents()
                    ' Set before SigConnect so that a wrong-password event during the reconnect is
                    ' handled without the message box.
                    IsReconnecting = True

                    If Not MainForm Is Nothing Then
                        If TypeOf (MainForm.MainControler()) Is ucDashboard Then
                            ' Both buttons stay off while reconnecting; IsSecure or IsUnsecure
                            ' turns them back on.
                            CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = False
                            CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = False
                        End If
                    End If

                    ' A secure connect resets the counter, so each drop gets up to ten attempts.
                    If ReconnectionTryCount < 10 Then
                        ReconnectionTryCount += 1
                        ' When the account check fails, SigConnect calls back into SigDisconnect,
                        ' so the chain can nest on this thread until the counter stops it.
                        SigConnect(cs.username, cs.password)
                    Else
                        IsReconnecting = False
                        ReconnectionTryCount = 0
                        SigMsg(modTranslate.Translate("Could not reconnect") & "...")
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Body of the worker thread. It starts OpenVPN with the credentials packed by SigConnect and
    ''' blocks until the process exits, so the thread stays alive as long as the process does.
    ''' Exceptions are swallowed, and the thread then just ends.
    ''' </summary>
    Private Sub BackgroundProcess(ByVal data As Object)
        Dim params As SortedList = DirectCast(data, SortedList)

        Try
            VPN.Start(params.Item("username").ToString(), params.Item("password").ToString())
            VPN.Proc.WaitForExit()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Entry method for LogCheckThread. VPN is read when the thread starts, so the watcher uses the
    ''' wrapper SigConnect just created.
    ''' </summary>
    Private Sub CheckForErrors()

        VPN.CheckForErrors()

    End Sub

    ''' <summary>
    ''' Handler for VPN.IsSecure. It clears the reconnect state, shows the secure UI, balloon and
    ''' tray icon, and sets IsConnected only at the end. The first-connect dialog is modal, so
    ''' OpenProcesses and IsConnected wait until the user closes it.
    ''' </summary>
    Private Sub IsSecure() Handles VPN.IsSecure
        Dim first_connect As String
        Dim localAppData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        IsReconnecting = False
        ReconnectionTryCount = 0

        If Not MainForm Is Nothing Then

            If TypeOf (MainForm.MainControler()) Is ucDashboard Then
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = False
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = True
            End If

            MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_secure
            MainForm.PictureBoxConnectionAnimation.Visible = False
            MainForm.TimerHeartBeat.Enabled = True
            MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Your connection is now secure")
            SigMsg(modTranslate.Translate("Your connection is now secure"))
            ' The icon files load from paths relative to the current directory.
            MainForm.NotifyIcon1.Icon = New System.Drawing.Icon("resources/icon_secure.ico")
            MainForm.NotifyIcon1.Text = modTranslate.Translate("Your connection is now secure")

            MainForm.ToolStripMenuItemDisconnect.Enabled = True
            MainForm.ToolStripMenuItemConnect.Enabled = False
            MainForm.QuickConnectToolStripMenuItem.Enabled = False
        End If

        Dim inifile As New IniFile(localAppData & "\obnovik.ini")
        ' first_connect defaults to "true"; this handler only reads the key and never writes it.
        first_connect = inifile.GetString("settings", "first_connect", "true")

        If first_connect = "true" Then

            Dim dialog As New dlgFirstConnect()
            dialog.ShowDialog()
        End If

        Call ProcManagement.modProcManagement.OpenProcesses()

        IsConnected = True

    End Sub

    ''' <summary>
    ''' VPN.ConnectionReset signals an unexpected drop. It is passed on as an unplanned disconnect,
    ''' which can start the auto-reconnect.
    ''' </summary>
    Private Sub ConnectionReset(Optional ByVal DisplayMessage As Boolean = True) Handles VPN.ConnectionReset
        SigDisconnect(False, DisplayMessage)

    End Sub

    ''' <summary>
    ''' Sets the connecting state: heartbeat timer off, neutral tray icon, all three tray menu items
    ''' disabled, animation shown. Called by SigConnect, and skipped while MainForm is Nothing.
    ''' </summary>
    Private Sub IsWorking()

        If Not MainForm Is Nothing Then
            MainForm.TimerHeartBeat.Enabled = False
            MainForm.NotifyIcon1.Icon = New System.Drawing.Icon("resources/application.ico")
            MainForm.NotifyIcon1.Text = modTranslate.Translate("Connecting") & "..."

            MainForm.ToolStripMenuItemDisconnect.Enabled = False
            MainForm.ToolStripMenuItemConnect.Enabled = False
            MainForm.QuickConnectToolStripMenuItem.Enabled = False

            MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_connecting
            MainForm.PictureBoxConnectionAnimation.Visible = True
            MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Connecting") & "..."
        End If

    End Sub

    ''' <summary>
    ''' Handler for VPN.SeriousError. It shows the error icon and the insecure state, then shows
    ''' description as a balloon. With action = 1 it also brings the form forward on the dashboard
    ''' with the username box focused; other values only update the UI. It neither disconnects nor
    ''' touches the log.
    ''' </summary>
    Private Sub IsError(ByVal description As String, ByVal action As Integer) Handles VPN.SeriousError
        If Not MainForm Is Nothing Then
            MainForm.TimerHeartBeat.Enabled = False
            MainForm.NotifyIcon1.Icon = New System.Drawing.Icon("resources/icon_error.ico")
            MainForm.NotifyIcon1.Text = modTranslate.Translate("Serious error") & "..."

            MainForm.ToolStripMenuItemDisconnect.Enabled = False
            MainForm.ToolStripMenuItemConnect.Enabled = True
            MainForm.QuickConnectToolStripMenuItem.Enabled = True

            If TypeOf (MainForm.MainControler()) Is ucDashboard Then
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = True
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = False
                CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxUsername.Enabled = True
                CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxPassword.Enabled = True
            End If


            MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_insecure
            MainForm.PictureBoxConnectionAnimation.Visible = False
            MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Connection is not secure")

            If action = 1 Then
                MainForm.Show()
                MainForm.SetActiveModule(frmNewLayout.UIModule.Dashboard)
                ' The CType relies on SetActiveModule having just made the main controller a
                ' ucDashboard.
                CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxUsername.Focus()
            End If
            SigMsg(description)
        End If
    End Sub

    ''' <summary>
    ''' Handler for VPN.WrongUsernameOrPassword. It resets the UI, clears the stored settings, and
    ''' archives and deletes the log. While IsReconnecting is True it skips the balloon, the
    ''' dashboard focus and the modal message box, so a failed auto-reconnect does not interrupt the
    ''' user.
    ''' </summary>
    Private Sub WrongUsernameOrPassword() Handles VPN.WrongUsernameOrPassword

        MainForm.TimerHeartBeat.Enabled = False
        If TypeOf (MainForm.MainControler()) Is ucDashboard Then
            CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = True
            CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = False
            CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxUsername.Enabled = True
            CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxPassword.Enabled = True
        End If

        MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_insecure
        MainForm.PictureBoxConnectionAnimation.Visible = False
        MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Connection is not secure")

        Dim localAppData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        ' Clear client settings
        ClientSettings.Clear()

        ' Backup logs
        SigBackupLog(False)
        'Delete actual log
        Try
            If IO.File.Exists(localAppData & "\obnovik.log") Then
                System.IO.File.Delete(localAppData & "\obnovik.log")
            End If
        Catch
        End Try

        If Not IsReconnecting Then

            SigMsg(modTranslate.Translate("You have provided a wrong username or password"))

            MainForm.Show()
            MainForm.SetActiveModule(frmNewLayout.UIModule.Dashboard)
            CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxUsername.Focus()

            MsgBox(modTranslate.Translate("You have provided a wrong username or password"), MsgBoxStyle.Exclamation, modTranslate.Translate("Wrong username or password"))
        End If
    End Sub

    ''' <summary>
    ''' Handler for VPN.NotPremium. It does the same reset as for a wrong password, then shows the
    ''' expiry balloon and a modal dlgNotPremium. It does not call SigDisconnect.
    ''' </summary>
    Private Sub NotPremium() Handles VPN.NotPremium

        MainForm.TimerHeartBeat.Enabled = False
        If TypeOf (MainForm.MainControler()) Is ucDashboard Then
            CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = True
            CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = False
            CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxUsername.Enabled = True
            CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxPassword.Enabled = True
        End If

        MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_insecure
        MainForm.PictureBoxConnectionAnimation.Visible = False
        MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Connection is not secure")

        Dim localAppData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        ' Clear client settings
        ClientSettings.Clear()

        ' Backup logs
        SigBackupLog(False)
        'Delete actual log
        Try
            If IO.File.Exists(localAppData & "\obnovik.log") Then
                System.IO.File.Delete(localAppData & "\obnovik.log")
            End If
        Catch
        End Try

        SigMsg(modTranslate.Translate("Disconnected, your premium subscription has expired"))
        Dim dialog As New dlgNotPremium()

        dialog.ShowDialog(MainForm)

    End Sub

    ''' <summary>
    ''' Sets the insecure state and IsConnected = False. It runs both as the VPN.IsUnsecure handler
    ''' and as a direct call from SigDisconnect.
    ''' </summary>
    Private Sub IsUnsecure() Handles VPN.IsUnsecure
        IsConnected = False

        If Not MainForm Is Nothing Then
            If TypeOf (MainForm.MainControler()) Is ucDashboard Then
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonConnect.Enabled = True
                CType(MainForm.MainControler(), ucDashboard).KryptonButtonDisconnect.Enabled = False
                CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxUsername.Enabled = True
                CType(MainForm.MainControler(), ucDashboard).KryptonTextBoxPassword.Enabled = True
            End If
            MainForm.TimerHeartBeat.Enabled = False
            MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_insecure
            MainForm.PictureBoxConnectionAnimation.Visible = False
            MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Connection is not secure")
            Try
                ' A failed icon load is ignored so that the tooltip and menu items below still
                ' update.
                MainForm.NotifyIcon1.Icon = New System.Drawing.Icon("resources/icon_unsecure.ico")
            Catch
            End Try

            MainForm.NotifyIcon1.Text = modTranslate.Translate("Connection is not secure")

            MainForm.ToolStripMenuItemDisconnect.Enabled = False
            MainForm.ToolStripMenuItemConnect.Enabled = True
            MainForm.QuickConnectToolStripMenuItem.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Overwrites client.xml in the current directory, since append is False, with one line holding
    ''' the certificate and key inside a settings element. The values are inserted exactly as given.
    ''' Any failure shows a translated message box.
    ''' </summary>
    Sub StoreClientSettings(ByVal Cert As String, ByVal Key As String)
        Try
            Dim sr As New IO.StreamWriter("client.xml", False)
            sr.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>" & _
                         "<settings>" & _
                         "<certificate>" & Cert & "</certificate>" & _
                         "<key>" & Key & "</key>" & _
                         "</settings>")
            sr.Flush()
            sr.Close()
        Catch ex As Exception
            MsgBox(modTranslate.Translate("Error, could not store settings"))
        End Try
    End Sub

    ''' <summary>
    ''' Removes the tap0901 driver and installs it again with tapinstall.exe. It uses the i386
    ''' folder if that copy exists, otherwise the amd64 one, and shows a message and returns when
    ''' neither exists.
    ''' </summary>
    Public Sub ReinstallTAPDrivers()
        Try
            Dim proc As Process
            Dim procinfo As ProcessStartInfo
            Dim installdir As String = ""

            If IO.File.Exists("openvpn\driver\i386\tapinstall.exe") Then
                installdir = "openvpn\driver\i386\"
            ElseIf IO.File.Exists("openvpn\driver\amd64\tapinstall.exe") Then
                installdir = "openvpn\driver\amd64\"
            Else
                MsgBox(modTranslate.Translate("Could not find tapinstall.exe, it is not possible to reinstall the tap driver"), MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            procinfo = New ProcessStartInfo
            procinfo.FileName = installdir & "tapinstall.exe"
            procinfo.Arguments = "remove tap0901"
            procinfo.WindowStyle = ProcessWindowStyle.Hidden
            procinfo.CreateNoWindow = True
            procinfo.UseShellExecute = False
            proc = Process.Start(procinfo)
            ' Each step waits up to 20 s. A nonzero exit code throws a translated message. If the
            ' process is still running after the wait, reading ExitCode throws as well. Both cases
            ' end in the single failure box, and a failed remove skips the install.
            proc.WaitForExit(20000)

            If Not proc.ExitCode = 0 Then
                Throw New Exception(modTranslate.Translate("An error occurred while uninstalling existing tap drivers"))
            End If

            proc.Dispose()

            procinfo = New ProcessStartInfo
            procinfo.FileName = installdir & "tapinstall.exe"
            procinfo.Arguments = "install """ & installdir & "OemWin2k.inf"" tap0901"
            procinfo.WindowStyle = ProcessWindowStyle.Hidden
            procinfo.CreateNoWindow = True
            procinfo.UseShellExecute = False
            proc = Process.Start(procinfo)
            proc.WaitForExit(20000)

            If Not proc.ExitCode = 0 Then
                Throw New Exception(modTranslate.Translate("An error occurred while installing the tap driver"))
            End If

            proc.Dispose()

        Catch ex As Exception
            MsgBox(modTranslate.Translate("The installation of the tap driver has failed") & vbCrLf & vbCrLf & modTranslate.Translate("Error message") & ": " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Kills every process named "openvpn". The Try surrounds the whole loop, so a Kill that throws
    ''' ends the sweep and any remaining processes keep running.
    ''' </summary>
    Sub CloseAllInstancesOfOpenVPN()
        Try
            Dim proc As Process
            Dim procs As Process() = Process.GetProcessesByName("openvpn")
            For Each proc In procs
                proc.Kill()
            Next
        Catch

        End Try
    End Sub

End Module
