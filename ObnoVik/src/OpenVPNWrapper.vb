' Runs the OpenVPN executable as a hidden child process for one VPN session and turns its log file
' into events and UI changes. Start picks a random server for the user's country from the web
' service list, launches the process with a management port, and types the username and password
' into its standard input. WorkerCheckIfInitialized then polls the log until the tunnel is up, a
' known failure appears, or 30 seconds pass. CheckForErrors polls the same log every two seconds
' for a dropped connection. All three share the obnovik.log path under the local application data
' folder.
Imports System
Imports System.IO
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Collections
Imports System.Collections.Generic
Imports System.Xml
Imports System.Net


Imports ObnoVik.ProcManagement.modProcManagement

Public Class OpenVPNWrapper

    ''' <summary>
    ''' Host name and port of one server entry; Start may override Port.
    ''' </summary>
    Private Structure s_EndPoint
        Public URL As String
        Public Port As Integer
    End Structure

    ''' <summary>
    ''' Holds the process launched by Start; the members below act on whatever it holds.
    ''' </summary>
    Public Proc As New Process

    ''' <summary>
    ''' Rebuilt by ReadHostsFile on each Start and read by GetRandomHost; holds boxed s_EndPoint
    ''' values.
    ''' </summary>
    Private hosts As ArrayList

    Event IsSecure()
    Event IsUnsecure()
    ''' <summary>
    ''' Every raise in this class passes 0 as action.
    ''' </summary>
    Event SeriousError(ByVal Description As String, ByVal action As Integer)
    Event WrongUsernameOrPassword()
    Event NotPremium()
    ''' <summary>
    ''' Raised with True after a generic SIGTERM and with False after a closed socket or connection
    ''' reset, all in CheckForErrors.
    ''' </summary>
    Event ConnectionReset(ByVal DisplayMessage As Boolean)

    ''' <summary>
    ''' Blocks the caller for about 4.5 seconds in total. Settings come from obnovik.ini: a missing
    ''' key gives country SE and no firewall bypass, and bypass is on only for the exact text true.
    ''' </summary>
    Public Sub Start(ByVal username As String, ByVal password As String)

        Dim appPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        Dim iniSettings As IniFile = New IniFile(appPath & "\obnovik.ini")
        Dim seleted_prefered_country As String = iniSettings.GetString("settings", "selected_country", "SE")
        Dim IsBypassFirewall As Boolean = (iniSettings.GetString("settings", "bypass_firewall", "false") = "true")
        Dim ConfigurationFile As String
        Dim endpoint As s_EndPoint

        ' Get a random host, and filter it by the country-code
        Try
            ' An empty server list makes GetRandomHost fail on index 0, and a failed request or a
            ' non-numeric port also throws; each becomes SeriousError followed by an
            ' ApplicationException that the caller must catch.
            endpoint = GetRandomHost(username, seleted_prefered_country, IsBypassFirewall)
        Catch
            RaiseEvent SeriousError("Could not find any hosts for the selected country", 0)
            Throw New ApplicationException
        End Try

        ' Queried once per Start and stored in the process-management module before launching.
        ProcManagement.modProcManagement.is_premium = API.modAPI.is_premium(username)

        Dim psi As New System.Diagnostics.ProcessStartInfo

        ' Set the file name of the OpenVPN executable
        psi.FileName = "openvpn\bin\openvpn.exe"

        ' Setup the connection to the host
        If IsBypassFirewall = True Then
            ' Bypass mode swaps the configuration file and forces port 443, whatever port the
            ' server list gave.
            ConfigurationFile = "bypass.ovpn"
            endpoint.Port = 443
        Else
            ConfigurationFile = "client.ovpn"
        End If

        ' Example: host vpn1, port 1194, no bypass gives --config client.ovpn --log
        ' "appPath\obnovik.log" --remote vpn1 1194 --management localhost 7505. The executable and
        ' config paths are relative, so they resolve against the current directory.
        psi.Arguments = "--config " & ConfigurationFile & " --log """ & appPath & "\obnovik.log"" --remote " & endpoint.URL & " " & endpoint.Port & " --management localhost 7505"
        psi.WindowStyle = ProcessWindowStyle.Hidden
        psi.CreateNoWindow = True


        ' Input redirection is how the credentials reach the process; any redirection requires
        ' UseShellExecute False.
        psi.RedirectStandardInput = True
        psi.RedirectStandardError = True
        psi.UseShellExecute = False

        ' Start the process
        Proc = System.Diagnostics.Process.Start(psi)
        ' Exited fires only with EnableRaisingEvents set; ProcessExited then runs on a thread-pool
        ' thread, not the UI thread.
        Proc.EnableRaisingEvents = True
        AddHandler Proc.Exited, AddressOf ProcessExited

        ' Nothing is written until this pause ends, and it runs on the caller's thread.
        System.Threading.Thread.Sleep(4000)

        ' Supply the username and password in the correct order
        Dim sIn As StreamWriter = Proc.StandardInput

        sIn.WriteLine(username)
        sIn.Flush()

        ' Each line is flushed through the pipe at once; the half-second gap separates the two
        ' reads on the other side.
        System.Threading.Thread.Sleep(500)

        sIn.WriteLine(password)
        sIn.Flush()

    End Sub

    ''' <summary>
    ''' Shows each output line in a modal message box; the final event of a stream carries Data
    ''' Nothing and shows an empty box.
    ''' </summary>
    Public Sub DataRecievedEventHandler(ByVal sender As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs)
        MsgBox(e.Data)
    End Sub

    ''' <summary>
    ''' Call only after Start; HasExited throws for a Process that was never started.
    ''' </summary>
    Public Function IsProcRunning() As Boolean
        Return Not Proc.HasExited
    End Function

    ''' <summary>
    ''' Frees the handle of the exited process and reports the insecure state on the thread that
    ''' delivered Exited.
    ''' </summary>
    Friend Sub ProcessExited(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim exitedProcess As Process = CType(sender, Process)
        exitedProcess.Close()

        RaiseEvent IsUnsecure()

    End Sub

    ''' <summary>
    ''' Kills a still-running process, releases it and raises IsUnsecure in every case, also when
    ''' Kill or Close throws, for example because the process is already gone; such exceptions are
    ''' swallowed.
    ''' </summary>
    Public Sub TerminateProcess()
        Try
            If Proc.HasExited = False Then
                Proc.Kill()
            End If
            Proc.Close()
        Catch
        Finally
            RaiseEvent IsUnsecure()
        End Try
    End Sub

    ''' <summary>
    ''' Expects a declaration, a root element, then one element per server holding url and port
    ''' children in that order, since ReadElementString reads them by position.
    ''' </summary>
    Private Sub ReadHostsFile(ByVal username As String, ByVal country As String, ByVal UsesBypassFirewall As Boolean)
        hosts = New ArrayList()
        Dim iUsesBypassFirewall As Integer = IIf(UsesBypassFirewall, 1, 0)
        ' The whole server list comes from one request; the username goes into the query string
        ' URL-encoded, the country unchanged.
        Dim xml As XmlTextReader = New XmlTextReader("https://api.service.example/client2/api.php?a=serverlist_country&username=" & System.Web.HttpUtility.UrlEncode(username) & "&prefered_country=" & country & "&bypass_firewall=" & iUsesBypassFirewall.ToString)
        xml.DtdProcessing = DtdProcessing.Ignore
        xml.WhitespaceHandling = WhitespaceHandling.None
        ' The two reads step past the declaration onto the root; each loop pass then reads onto
        ' the next server element, and a non-start node such as the root's end tag ends the loop.
        xml.Read()
        xml.Read()
        While Not xml.EOF
            xml.Read()
            If xml.IsStartElement = False Then ' Exit if no more nodes
                Exit While
            End If
            ' Steps inside the server element so url is current; the two ReadElementString calls
            ' leave the reader on the server's end tag.
            xml.Read()
            Dim host As New s_EndPoint
            host.URL = xml.ReadElementString("url").Trim()
            ' CInt throws on a non-numeric port, which aborts the whole list and reaches Start's
            ' catch.
            host.Port = CInt(xml.ReadElementString("port"))
            ' Entries whose url is neither a valid DNS name nor an IP address, such as an empty
            ' string, are dropped without error.
            If Uri.CheckHostName(host.URL) <> UriHostNameType.Unknown Then
                hosts.Add(host)
            End If
        End While

        xml.Close()
    End Sub

    ''' <summary>
    ''' Reloads the server list on every call and picks one entry at random; the seed is the tick
    ''' count modulo Int32.MaxValue, so it fits an Integer.
    ''' </summary>
    Private Function GetRandomHost(ByVal username As String, ByVal country As String, ByVal bypassfirewall As Boolean) As s_EndPoint
        ReadHostsFile(username, country, bypassfirewall)
        ' Init a new random generator
        Dim RandomGenerator As New System.Random( _
            CInt(System.DateTime.Now.Ticks Mod Int32.MaxValue))

        ' Select a random index (the intervall is between Zero and the max-value of the IList)
        Dim RandomIndex As Integer = RandomGenerator.Next(0, hosts.Count)

        ' Next excludes its upper bound, so with three hosts the index is 0, 1 or 2; with none it
        ' is 0 and this lookup throws ArgumentOutOfRangeException.
        Dim host As Object = hosts(RandomIndex)

        If host Is Nothing Then
            Dim dummy As New s_EndPoint
            Return dummy
        Else
            Return CType(host, s_EndPoint)
        End If


    End Function

    ''' <summary>
    ''' Polls the OpenVPN log after Start while animating the tray icon. It loops until the last log
    ''' line shows success, auth failure or tun-stop; until the whole log shows a TAP, resolve or
    ''' socket error; or until 30 seconds pass. Each outcome ends the loop after its own reaction:
    ''' an event, a new SigConnect, or closing OpenVPN with a message. The credentials are only
    ''' handed on to SigConnect.
    ''' </summary>
    Public Sub WorkerCheckIfInitialized(ByVal username As String, ByVal password As String)
        Dim Counter As Integer = 0
        ' Seconds since midnight at entry, compared below with the same measure to time out.
        Dim startSeconds As Integer = Now.Hour * 60 * 60
        startSeconds += Now.Minute * 60
        startSeconds += Now.Second
        Dim logtext As String


        While True
            ' Lets the window process messages, because this loop blocks the calling thread.
            Application.DoEvents()
            logtext = ""
            Counter += 1
            ' The tray icon cycles Frame1 through Frame8 then Frame0, one frame per pass of about
            ' 80 ms plus the log read.
            If Counter > 8 Then
                Counter = 0
            End If
            MainForm.NotifyIcon1.Icon = New Drawing.Icon("resources/Frame" & Counter.ToString & ".ico")
            Threading.Thread.Sleep(80)

            Try
                ' FileStream is used to read the logfile
                Dim appPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
                ' ReadWrite sharing lets the log be opened while OpenVPN still writes it; a
                ' missing or locked file throws, and the empty Catch retries on the next pass.
                Dim LogStream As FileStream = New FileStream(appPath & "\obnovik.log", IO.FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

                ' Used as the main reader of the stream
                Dim sr As StreamReader = New StreamReader(LogStream)


                ' Fetch all data from the logfile
                logtext = sr.ReadToEnd
                sr.Close()

                ' Get the last row in the log-file, exit if the connection has been initilized
                Dim lines() As String = Split(logtext, vbCrLf)

                ' Lines end in CR LF, so Split leaves an empty last element and UBound - 1 is the
                ' last complete line. A log with no line break yet gives index -1, which throws
                ' and is retried. These three checks test only that last line; the later ones
                ' search the whole log, so an old line still matches after newer ones follow it.
                If Right(lines(UBound(lines) - 1), Len("Initialization Sequence Completed")) = "Initialization Sequence Completed" Then ' Connection initialized
                    RaiseEvent IsSecure()
                    Exit While
                ElseIf Right(lines(UBound(lines) - 1), Len("SIGTERM[soft,auth-failure] received, process exiting")) = "SIGTERM[soft,auth-failure] received, process exiting" Then 'A Single Strange Error has Occured
                    ' Usually: Wrong username or password

                    ' Whenever a new authorization is sent by OpenVPN, the deamon will generate a new log file - We don't want that
                    Try
                        If File.Exists(appPath & "\obnovik.log") = True Then
                            File.Delete(appPath & "\obnovik.log")
                        End If
                    Catch : End Try

                    Dim account As API.UserAccountInformation = New API.UserAccountInformation
                    ' The account's premium flag decides whether this is reported as wrong
                    ' credentials or as an expired subscription; the lookup uses the stored client
                    ' settings' username, not the username argument.
                    Dim accountInfo As DataSet = account.GetAccountInformation(modMain.cs.username)

                    If CType(accountInfo.Tables(0).Rows(0).Item("is_premium"), Boolean) = True Then
                        ' Is premium
                        If modMain.IsReconnecting = False Then MsgBox(modTranslate.Translate("You have provided a wrong username or password"))

                        ' The message above is skipped while IsReconnecting is set; either way the
                        ' session is disconnected.
                        modMain.SigDisconnect(False, False)
                    Else
                        ' Not premium, and trying to use premium settings
                        modMain.MainForm.TimerHeartBeat.Enabled = False

                        ' Returns the dashboard to its logged-out state when it is the current
                        ' view; other views are left as they are.
                        If TypeOf modMain.MainForm.MainControler Is ucDashboard Then
                            Dim dashboard As ucDashboard = modMain.MainForm.MainControler
                            dashboard.KryptonButtonConnect.Enabled = True
                            dashboard.KryptonButtonDisconnect.Enabled = False
                            dashboard.KryptonTextBoxUsername.Enabled = True
                            dashboard.KryptonTextBoxPassword.Enabled = True
                        End If

                        modMain.MainForm.PanelBackground.BackgroundImage = My.Resources.pvpn_bg_insecure
                        modMain.MainForm.PictureBoxConnectionAnimation.Visible = False
                        modMain.MainForm.KryptonLabelConnectionStatus.Text = modTranslate.Translate("Connection is not secure")

                        ClientSettings.Clear()

                        modMain.SigBackupLog(False)

                        Try
                            If File.Exists(appPath & "\obnovik.log") = True Then
                                File.Delete(appPath & "\obnovik.log")
                            End If
                        Catch : End Try

                        modMain.SigMsg(modTranslate.Translate("Disconnected, your premium subscription has expired"))
                        Dim dialog As New dlgNotPremium
                        ' ShowDialog blocks this loop until the dialog closes; only then are the
                        ' OpenVPN instances closed.
                        dialog.ShowDialog(MainForm)
                    End If

                    ' Close all instances of OpenVPN
                    modMain.CloseAllInstancesOfOpenVPN()
                    Exit While
                ElseIf Right(lines(UBound(lines) - 1), Len("SIGTERM[soft,tun-stop] received, process exiting")) = "SIGTERM[soft,tun-stop] received, process exiting" Then
                    ' A tun-stop shutdown starts a new connection with the same credentials
                    ' instead of reporting an error.
                    modMain.SigConnect(username, password)
                    Exit While
                ElseIf logtext.Contains("There are no TAP-Win32 adapters on this system.") = True Then
                    ' Reinstall TAP drivers
                    modMain.SigMsg(modTranslate.Translate("Could not find TAP driver, installing and reconnecting") & "...")
                    modMain.ReinstallTAPDrivers()

                    ' Close all instances of OpenVPN
                    modMain.CloseAllInstancesOfOpenVPN()

                    modMain.SigConnect(username, password)

                    Exit While
                ElseIf logtext.Contains("All TAP-Win32 adapters on this system are currently in use.") = True Then
                    ' Handled like a missing driver, only with its own message.
                    modMain.SigMsg(modTranslate.Translate("The TAP driver is busy, trying to reinstall") & "...")

                    ' Reinstall TAP-drivers
                    modMain.ReinstallTAPDrivers()

                    ' Close all instances of OpenVPN
                    modMain.CloseAllInstancesOfOpenVPN()

                    ' Re-Establish the connection
                    modMain.SigConnect(username, password)
                    Exit While
                ElseIf logtext.Contains("[HOST_NOT_FOUND]") = True Then
                    ' The server name did not resolve, so the session is reported insecure and
                    ' every OpenVPN instance is closed.
                    RaiseEvent IsUnsecure()
                    modMain.SigMsg(modTranslate.Translate("Could not connect, verify the computers connection to the internet"))

                    ' Close all instances of OpenVPN
                    modMain.CloseAllInstancesOfOpenVPN()
                    Exit While

                ElseIf logtext.Contains("TCP/UDP: Closing socket") = True Then
                    ' A closed socket and a connection reset below get the same handling and
                    ' message.
                    RaiseEvent IsUnsecure()
                    modMain.SigMsg(modTranslate.Translate("Connection disrupted, the client is not connected"))

                    ' Close all instances of OpenVPN
                    modMain.CloseAllInstancesOfOpenVPN()
                    Exit While
                ElseIf logtext.Contains("[soft,connection-reset]") = True Then
                    RaiseEvent IsUnsecure()
                    modMain.SigMsg(modTranslate.Translate("Connection disrupted, the client is not connected"))

                    ' Close all instances of OpenVPN
                    modMain.CloseAllInstancesOfOpenVPN()
                    Exit While
                End If
            Catch

            End Try

            ' Example: starting at 23:59:50 gives startSeconds 86390; at 00:00:10 nowSeconds is
            ' 10, diff is -86380, and adding 86400 gives 20, so crossing midnight does not end the
            ' wait early.
            Dim nowSeconds As Integer = Now.Hour * 60 * 60
            nowSeconds += Now.Minute * 60
            nowSeconds += Now.Second

            Dim diff As Integer = nowSeconds - startSeconds
            If diff < 0 Then diff += 24 * 60 * 60

            ' After more than 30 seconds with no decisive line, the session is disconnected, and
            ' the dialog shows the last log text read, which is empty if that read failed.
            If diff > 30 Then
                modMain.SigDisconnect(False, False)
                modMain.MainForm.NotifyIcon1.Icon = New Drawing.Icon("resources/icon_error.ico")
                modMain.MainForm.NotifyIcon1.Text = modTranslate.Translate("Serious error") & "..."

                Dim dialog As New dlgErrorDescription
                dialog.LabelCaption.Text = modTranslate.Translate("Could not connect")
                dialog.LabelDescription.Text = modTranslate.Translate("The client could not connect to the host")
                dialog.KryptonTextBoxErrorDetails.Text = logtext
                dialog.Show()

                Exit While
            End If
        End While

    End Sub

    ''' <summary>
    ''' Runs until one of the three outcomes below appears; a missing or unreadable log is ignored
    ''' and read again after the next sleep.
    ''' </summary>
    Public Sub CheckForErrors()
        ' This Sub is designed to be used with a seperate Thread

        While True

            ' Let the thread sleep for 2 sec's (so we wont get a massive overload of requests)
            Threading.Thread.Sleep(2000)

            Try
                ' Open the log-file

                Dim appPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
                Dim LogStream As FileStream = New FileStream(appPath & "\obnovik.log", IO.FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

                Dim sr As StreamReader = New StreamReader(LogStream)

                ' This data will contain the last modified content

                Dim logtext As String = sr.ReadToEnd

                ' The task is accomplished, close the streams

                sr.Close()
                LogStream.Close()
                LogStream.Dispose()

                ' Any SIGTERM line takes this branch unless the log, ignoring trailing spaces,
                ' ends with the auth-failure line and its CR LF; that case is left to
                ' WorkerCheckIfInitialized. This branch also wins when the text checked below
                ' appears too.
                If logtext.Contains("SIGTERM") = True AndAlso Right(RTrim(logtext), Len("SIGTERM[soft,auth-failure] received, process exiting" & vbCrLf)) <> "SIGTERM[soft,auth-failure] received, process exiting" & vbCrLf Then
                    ' If the connection is failed, auth-failure is usually for some other reason. e.g. clock is wrong
                    RaiseEvent SeriousError(modTranslate.Translate("Connection disrupted, the client is not connected"), 0)
                    ' True here, False in the two later branches.
                    RaiseEvent ConnectionReset(True)
                    Exit While

                ElseIf logtext.Contains("TCP/UDP: Closing socket") = True Then
                    RaiseEvent IsUnsecure()
                    modMain.SigMsg(modTranslate.Translate("Connection disrupted, the client is not connected"))

                    ' Whenever a new authorization is sent by OpenVPN, the deamon will generate a new log file - We don't want that
                    Try
                        If File.Exists(appPath & "\obnovik.log") = True Then
                            File.Delete(appPath & "\obnovik.log")
                        End If
                    Catch : End Try

                    RaiseEvent ConnectionReset(False)

                    Exit While

                ElseIf logtext.Contains("[soft,connection-reset]") = True Then
                    ' Unlike a closed socket, a reset raises SeriousError instead of IsUnsecure
                    ' and sends no status message.
                    RaiseEvent SeriousError(modTranslate.Translate("Connection disrupted, the client is not connected"), 0)

                    ' Whenever a new authorization is sent by OpenVPN, the deamon will generate a new log file - We don't want that
                    Try
                        If File.Exists(appPath & "\obnovik.log") = True Then
                            File.Delete(appPath & "\obnovik.log")
                        End If
                    Catch : End Try


                    RaiseEvent ConnectionReset(False)

                    Exit While

                End If
            Catch

            End Try
        End While

    End Sub
End Class
