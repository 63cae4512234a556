' Stand-in for OpenVPN (openvpn\bin\openvpn.exe), a host program that can't be run here. It takes
' --log and --remote as the client passes them, reads the username and password from its standard
' input, and logs in to the VPN server stand-in at the remote host and port. It writes
' OpenVPN-style lines, each ended by CR LF, to the log, and runs until it is killed or its
' standard input closes.
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

Module OpenVPN
    Private logFile As StreamWriter

    Private Sub Log(ByVal line As String)
        logFile.Write(DateTime.Now.ToString("ddd MMM dd HH:mm:ss yyyy") & " " & line & vbCrLf)
    End Sub

    Private Function Argument(ByVal args As String(), ByVal name As String, Optional ByVal offset As Integer = 1) As String
        Return args(Array.IndexOf(args, name) + offset)
    End Function

    Sub Main(ByVal args As String())
        logFile = New StreamWriter(New FileStream(Argument(args, "--log"), FileMode.Create, FileAccess.Write, FileShare.ReadWrite Or FileShare.Delete))
        logFile.AutoFlush = True
        Dim host As String = Argument(args, "--remote")
        Dim port As Integer = CInt(Argument(args, "--remote", 2))
        Log("OpenVPN stand-in started, config " & Argument(args, "--config"))

        Dim username As String = Console.ReadLine()
        Dim password As String = Console.ReadLine()
        ' Once the client has gone, its end of the input pipe closes and this copy ends with it.
        Dim watch As New Thread(Sub()
                                    Do While Console.ReadLine() IsNot Nothing
                                    Loop
                                    Environment.Exit(0)
                                End Sub)
        watch.IsBackground = True
        watch.Start()

        If Not File.Exists("tap0901.installed") Then
            Log("There are no TAP-Win32 adapters on this system.  You should be able to create a TAP-Win32 adapter by going to Start -> All Programs -> OpenVPN -> Add a new TAP-Win32 virtual ethernet adapter.")
            Log("Exiting due to fatal error")
            Return
        End If

        Dim server As TcpClient = Nothing
        Do While server Is Nothing
            Try
                server = New TcpClient(host, port)
            Catch ex As SocketException When ex.SocketErrorCode = SocketError.HostNotFound OrElse ex.SocketErrorCode = SocketError.NoData
                Log("RESOLVE: Cannot resolve host address: " & host & ": [HOST_NOT_FOUND] The specified host is unknown.")
                Return
            Catch ex As SocketException
                Log("TCP: connect to " & host & ":" & port & " failed, will try again in 5 seconds: " & ex.Message)
                Thread.Sleep(5000)
            End Try
        Loop
        Log("TCP connection established with " & host & ":" & port)

        Dim reader As New StreamReader(server.GetStream())
        Dim writer As New StreamWriter(server.GetStream())
        writer.Write(host & vbLf & username & vbLf & password & vbLf)
        writer.Flush()
        If reader.ReadLine() <> "OK" Then
            Log("AUTH: Received AUTH_FAILED control message")
            Log("SIGTERM[soft,auth-failure] received, process exiting")
            Return
        End If
        Log("TAP-WIN32 device [tap0901] opened")
        Log("Initialization Sequence Completed")

        ' The server holds the session until one side goes; when it drops it, the connection resets.
        Do While reader.ReadLine() IsNot Nothing
        Loop
        Log("Connection reset, restarting [0]")
        Log("SIGUSR1[soft,connection-reset] received, process restarting")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
