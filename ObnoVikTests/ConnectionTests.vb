Imports System.IO
Imports ObnoVik
Imports ObnoVik.Business
Imports Xunit

''' <summary>Closes each modal dialog the client opens and keeps the names of their classes.</summary>
Friend Class DialogCloser
    Implements IDisposable
    ''' <summary>
    ''' Class names are added in the order the dialogs are closed.
    ''' </summary>
    Public ReadOnly Closed As New List(Of String)
    ''' <summary>
    ''' A Forms timer fires only while this thread pumps messages. A modal dialog's own message
    ''' loop, or DoEvents in the client's polling loops, lets it tick while the code under test is
    ''' blocked.
    ''' </summary>
    Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 300}

    Public Sub New()
        AddHandler timer.Tick, Sub()
                                   ' ToList copies OpenForms first, because closing a form changes
                                   ' that collection during the loop.
                                   For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList()
                                       ' Only modal forms are closed, so the main window and
                                       ' dialogs opened with Show stay open.
                                       If f.Modal Then
                                           Closed.Add(f.GetType().Name)
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

''' <summary>
''' Tests sharing the vendor service fixture are grouped in one collection and do not run side by
''' side.
''' </summary>
<Collection("vendor service")>
Public Class ConnectionTests
    Inherits VendorServiceTests

    ''' <summary>
    ''' Runs before each test. The current directory is set to the test binaries because the client
    ''' uses relative paths such as openvpn\bin\openvpn.exe and resources/. Settings are reset so
    ''' every test starts from a fresh main window and account.
    ''' </summary>
    Public Sub New(ByVal vendor As VendorServiceFixture)
        MyBase.New(vendor)
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        LayStandIn("openvpn.exe", "openvpn\bin\openvpn.exe")
        LayStandIn("tapinstall.exe", "openvpn\driver\i386\tapinstall.exe")
        ' MissingTapAdapterIsReinstalledAndTheConnectionGoesOn deletes this file and expects it to
        ' exist again after connecting.
        File.WriteAllText("tap0901.installed", "")
        File.Delete(UserState.AppData & "\proclist.xml")
        ini.WriteString("settings", "first_connect", "false")
        ini.WriteString("settings", "autoreconnect", "false")
        ' Exited handlers and the CheckForErrors thread set control properties from other threads.
        ' This stops that from throwing.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        modMain.MainForm = New frmNewLayout
        modMain.cs = New ClientSettings()
    End Sub

    ''' <summary>
    ''' Lays a stand-in into the install folder as the client names it. Mono looks for a program
    ''' at the path with its backslashes turned into folders but runs it, and File.Exists looks for
    ''' it, under the literal name, so that name links to the file.
    ''' </summary>
    Private Shared Sub LayStandIn(ByVal built As String, ByVal windowsName As String)
        ' "openvpn\bin\openvpn.exe" becomes "openvpn/bin/openvpn.exe", and the folder
        ' "openvpn/bin" is created.
        Dim unixName As String = windowsName.Replace("\", "/")
        Directory.CreateDirectory(Path.GetDirectoryName(unixName))
        File.Copy(built, unixName, True)
        ' Any earlier link of that name is removed first, since ln -s does not replace an existing
        ' name.
        File.Delete(windowsName)
        Process.Start("chmod", "+x " & unixName).WaitForExit()
        Process.Start("ln", "-s " & unixName & " '" & windowsName & "'").WaitForExit()
    End Sub

    ''' <summary>
    ''' Disconnects after every test and sets the demo account back to a value of 0.
    ''' UnpaidAccountGetsTheSubscriptionDialog sets nothing itself and relies on this.
    ''' </summary>
    Public Overrides Sub Dispose()
        modMain.SigDisconnect(True, False)
        vendor.Service.SetPremium("demo", 0)
        MyBase.Dispose()
    End Sub

    ''' <summary>Runs one tick of the main window's heartbeat timer, as the timer does.</summary>
    Private Shared Sub TickHeartbeat()
        ' Invokes the private handler by reflection with the timer as sender, so the test decides
        ' when the tick happens instead of waiting for the interval.
        GetType(frmNewLayout).GetMethod("TimerHeartBeat_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(modMain.MainForm, {modMain.MainForm.TimerHeartBeat, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' cs is filled before SigConnect because the connect path reads modMain.cs.username. The
    ''' returned list stays valid after the closer is disposed, since Dispose only disposes its
    ''' timer.
    ''' </summary>
    Private Function Connect(ByVal username As String, ByVal password As String) As List(Of String)
        modMain.cs.username = username
        modMain.cs.password = password
        Using closer As New DialogCloser
            modMain.SigConnect(username, password)
            Return closer.Closed
        End Using
    End Function

    <Fact>
    Public Sub PremiumAccountConnectsSecurelyAndDisconnectsWithTheConnectionGuard()
        vendor.Service.SetPremium("demo", 30)
        Dim marker As String = Path.Combine(Path.GetTempPath(), "obnovik-opened")
        File.Delete(marker)
        ' The script creates the marker file. Registered as "open", it should run on connect. The
        ' sleep process is registered as "close" and must have ended within five seconds of
        ' disconnecting.
        File.WriteAllText("open-on-connect.sh", "#!/bin/sh" & vbLf & "touch " & marker & vbLf)
        Process.Start("chmod", "+x open-on-connect.sh").WaitForExit()
        Dim running As Process = Process.Start("sleep", "300")
        ProcManagement.modProcManagement.AddProcess(Path.GetFullPath("open-on-connect.sh"), "open")
        ProcManagement.modProcManagement.AddProcess("/usr/bin/sleep", "close")

        Connect("demo", "demo123")
        Assert.True(modMain.IsConnected)
        Assert.Equal("Your connection is now secure", modMain.MainForm.KryptonLabelConnectionStatus.Text)
        Assert.True(modMain.MainForm.ToolStripMenuItemDisconnect.Enabled)
        Assert.True(API.modAPI.CheckIsIPSEcure())
        ' Gives the started script time to create the marker.
        Threading.Thread.Sleep(1000)
        Assert.True(File.Exists(marker))

        File.Delete("obnovik_error.log")
        modMain.MainForm.ToolStripMenuItemDisconnect.PerformClick()
        ' TrimEnd drops the trailing line break, so EndsWith checks the last log line.
        Assert.EndsWith(" :: Disconnecting, user action", File.ReadAllText("obnovik_error.log").TrimEnd())
        Assert.False(modMain.IsConnected)
        Assert.Equal("Connection is not secure", modMain.MainForm.KryptonLabelConnectionStatus.Text)
        Assert.True(running.WaitForExit(5000))
    End Sub

    <Fact>
    Public Sub HeartbeatDisconnectsOnceTheVpnServerHasEndedTheSession()
        vendor.Service.SetPremium("demo", 30)
        Connect("demo", "demo123")
        Assert.True(modMain.MainForm.TimerHeartBeat.Enabled)
        File.Delete("obnovik_error.log")
        ' After the service ends the session, one heartbeat tick is enough to disconnect and log
        ' the reason.
        vendor.Service.EndSession()
        TickHeartbeat()
        Assert.False(modMain.IsConnected)
        Assert.Contains(" :: Disconnecting client, determined unsecure by api", File.ReadAllText("obnovik_error.log"))
    End Sub

    <Fact>
    Public Sub HeartbeatOffersTheNewVersionOnceWhileItsPromptIsOpen()
        vendor.Service.SetPremium("demo", 30)
        Connect("demo", "demo123")
        vendor.SetCurrentVersion("99.0.0.0")
        ' The heartbeat timer goes on ticking while the prompt is open.
        modMain.MainForm.TimerHeartBeat.Interval = 100
        ' The Finally restores the version and HasAskedForUpdate, which later heartbeats read. The
        ' assertion expects exactly one MessageBoxForm even though the timer ticks several times
        ' while the prompt is open.
        Try
            Using closer As New DialogCloser
                TickHeartbeat()
                Assert.Equal(New String() {"MessageBoxForm"}, closer.Closed.ToArray())
            End Using
        Finally
            vendor.SetCurrentVersion("2.0.0.0")
            modMain.HasAskedForUpdate = False
        End Try
    End Sub

    <Fact>
    Public Sub OpenVpnEndingLeavesTheSecureState()
        vendor.Service.SetPremium("demo", 30)
        Connect("demo", "demo123")
        ' Killing OpenVPN raises Exited, which runs ProcessExited and then IsUnsecure.
        modMain.VPN.Proc.Kill()
        ' The exit is handled on another thread, which sets IsConnected before the label.
        Assert.True(WaitFor(Function() modMain.MainForm.KryptonLabelConnectionStatus.Text = "Connection is not secure", 10))
        Assert.False(modMain.IsConnected)
    End Sub

    <Fact>
    Public Sub ConnectionResetReconnectsWithTheRememberedAccount()
        vendor.Service.SetPremium("demo", 30)
        ini.WriteString("settings", "autoreconnect", "true")
        Dim remembered As New ClientSettings("demo", "demo123")
        Connect("demo", "demo123")
        ' The computer is offline when the connection drops and for the first check of the network.
        Offline(Sub()
                    vendor.Service.EndSession()
                    Assert.True(WaitFor(Function() Not modMain.IsConnected, 10))
                    ' A condition that never holds turns WaitFor into a five-second wait that
                    ' keeps pumping messages.
                    WaitFor(Function() False, 5)
                End Sub)
        ' Up to 40 seconds for the automatic reconnect once the network is back.
        Assert.True(WaitFor(Function() modMain.IsConnected, 40))
        Assert.NotNull(VendorService.Service.SessionServer)
    End Sub

    ''' <summary>
    ''' Polls every 100 ms and pumps messages in between, so Forms timers and UI updates keep
    ''' running. The condition is checked once more at the end, so it still passes if it turns true
    ''' right at the deadline.
    ''' </summary>
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > until
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop
        Return condition()
    End Function

    <Fact>
    Public Sub WrongPasswordOfAPremiumAccountIsReported()
        vendor.Service.SetPremium("demo", 30)
        ' A wrong password on a premium account should open exactly one message box.
        Assert.Equal(New String() {"MessageBoxForm"}, Connect("demo", "wrong").ToArray())
        Assert.False(modMain.IsConnected)
    End Sub

    <Fact>
    Public Sub UnpaidAccountGetsTheSubscriptionDialog()
        ' An unpaid account should get only dlgNotPremium, and ClientSettings.Clear leaves no
        ' remembered username.
        Assert.Equal(New String() {"dlgNotPremium"}, Connect("demo", "demo123").ToArray())
        Assert.False(modMain.IsConnected)
        Assert.Equal("", New ClientSettings().username)
    End Sub

    <Fact>
    Public Sub MissingTapAdapterIsReinstalledAndTheConnectionGoesOn()
        vendor.Service.SetPremium("demo", 30)
        ' Without the marker file, the connect has to reinstall the driver, which creates the file
        ' again.
        File.Delete("tap0901.installed")
        Connect("demo", "demo123")
        Assert.True(File.Exists("tap0901.installed"))
        Assert.True(modMain.IsConnected)
    End Sub
End Class
