' Runs client start-up in a fixed order, and its Boolean result tells the caller whether to carry
' on. It sets the working directory, loads translations, handles the first run after installing,
' requests administrator rights, checks for an update and builds the main form. It then loads
' stored credentials and connects automatically if the ini file asks for that. False means
' start-up stopped because elevation was aborted or CheckUpdate returned True. The three constants
' hold base addresses for the web site, the API and a mirror.
Imports Microsoft.Win32
Imports System.IO
Imports System.Xml
Module modLoader
    Public Const g_web_path As String = "https://www.vpnclient.example/"
    Public Const g_api_path As String = "https://api.vpnclient.example/client2/"
    Public Const g_alt_server_path As String = "http://mirror.vpnclient.example/client/"

    Function LoadingSequence() As Boolean

        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Try
            ' The working directory comes from the default value of the HKCU Software\ObnoVik key,
            ' and a missing key or value falls back to the startup folder. This step must come
            ' before Translate_init, which opens dictionary.xml by relative path.
            Dim reg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\ObnoVik", False)
            Directory.SetCurrentDirectory(reg.GetValue("").ToString) 'set path to current
        Catch
            Directory.SetCurrentDirectory(Application.StartupPath)
        End Try
        Translate_init("dictionary.xml")

    
        
        Try
            Dim s() As String = Environment.GetCommandLineArgs
            ' When no argument is passed, s(1) is out of range, so the Catch skips the first-run
            ' form.
            If s(1) = "--installed" Then
                Dim frm As New frmFirstRun
                frm.Show()
            End If
        Catch
        End Try

        If Not (ObnoVik.Client.UAC.IsAdmin()) Then
            Dim frmUac As New dlgUAC
            If frmUac.ShowDialog = Windows.Forms.DialogResult.Abort Then Return False
        End If

        CloseAllInstancesOfOpenVPN()

        ' A True result from CheckUpdate ends start-up with False before the main form is built.
        If SimpleUpdate.CheckUpdate Then
            Return False
        End If
        MainForm = New frmNewLayout
        MainForm.TranslateAll()
        MainForm.NotifyIcon1.Text = Translate("Connection is not secure")
        Try
            Dim s() As String = Environment.GetCommandLineArgs
            If s(1) = "--installed" Then
                MainForm.NotifyIcon1.BalloonTipTitle = Translate("BelreVel is now installed")
                MainForm.NotifyIcon1.BalloonTipText = Translate("Right-click here when you want to start the client")
                MainForm.NotifyIcon1.Visible = True
                MainForm.NotifyIcon1.ShowBalloonTip(30)
            End If
        Catch
        End Try

        MainForm.QuickConnectToolStripMenuItem.Visible = False

        Try
            cs = New ClientSettings
            ' Quick connect stays hidden unless both the stored username and password are
            ' non-empty. If either is empty, the stored settings are cleared. An exception while
            ' building ClientSettings leaves cs as it was before.
            If cs.password = "" Or cs.username = "" Then
                Try
                    ClientSettings.Clear()
                Catch ex As Exception
                End Try
            Else
                MainForm.QuickConnectToolStripMenuItem.Visible = True
            End If
        Catch
        End Try

        Dim oInifile As New IniFile(appdata & "\obnovik.ini")
        Dim autoconnect As String = oInifile.GetString("settings", "autoconnect", "false")

        Dim verify_connection As String = oInifile.GetString("settings", "verify_connection", "true")

        ' If cs is still Nothing, the settings are cleared again and no automatic connection is
        ' tried.
        If IsNothing(cs) Then
            ClientSettings.Clear()
        Else
            If autoconnect = "true" Then
                If cs.username = String.Empty Or cs.password = String.Empty Then
                    MainForm.Show()
                Else
                    ' On Windows NT 6.0 the reachability test is skipped and the connection starts
                    ' at once.
                    If Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso Environment.OSVersion.Version.Major = 6 AndAlso Environment.OSVersion.Version.Minor = 0 Then
                        SigConnect(cs.username, cs.password)
                    Else
                        If verify_connection = "true" Then
                            Try
                                ' With verify_connection true, which is the default, a ping with a
                                ' 45000 ms (45 second) timeout must succeed before connecting. A
                                ' failed ping, or one of the three listed network exceptions, only
                                ' shows a message; other exceptions propagate.
                                If My.Computer.Network.Ping("ping.sunet.se", 45000) Then
                                    SigConnect(cs.username, cs.password)
                                Else
                                    SigMsg(Translate("Could not connect automatically, verify the computers connection to the internet"))
                                End If
                            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is Net.NetworkInformation.PingException OrElse TypeOf ex Is Net.Sockets.SocketException
                                SigMsg(Translate("Could not connect automatically, verify the computers connection to the internet"))
                            End Try
                        Else
                            SigConnect(cs.username, cs.password)
                        End If
                    End If
                End If
            End If
        End If
        ' True is also returned when autoconnect is off or no connect was attempted.
        Return True
    End Function

End Module
