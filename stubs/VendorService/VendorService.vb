' Stand-in for the vendor's web services (account, update, server list, heartbeat, crash report
' and download hosts), which can't be reached here. The hosts are pointed at 127.0.0.1 by setup.sh;
' this program answers HTTPS on port 443 and HTTP on port 80 from the files in its data folder.
' It is also the VPN servers of servers.txt, for the OpenVPN stand-in: it checks each login against
' the accounts and holds the session that heartbeat and check_ip report.
' It is a sign-in and billing service: every account answers is_premium false, and only a test's
' own call to Service.SetPremium, in the test's process, gives one premium days left.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading
Imports System.Web

Public Class Account
    Public UserId As Integer
    Public Username As String
    Public Password As String
    Public Email As String
    Public CreatedDate As String
    Public Newsletter As Boolean
    Public NewTacAccepted As Boolean
    Public PremiumDaysLeft As Integer

    Public ReadOnly Property IsPremium As Boolean
        Get
            Return PremiumDaysLeft > 0
        End Get
    End Property
End Class

Public Class Service
    Public Const CertificatePath As String = "/etc/obnovik-standin/server.pfx"

    Private ReadOnly dataFolder As String
    Private ReadOnly certificate As X509Certificate2
    Private ReadOnly listeners As New List(Of TcpListener)
    Private ReadOnly accounts As New Dictionary(Of String, Account)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>The VPN server of the open session of this machine, or Nothing when none is open.</summary>
    Public Shared SessionServer As String
    Private sessionClient As TcpClient

    Public Sub New(ByVal dataFolder As String)
        Me.dataFolder = dataFolder
        certificate = New X509Certificate2(CertificatePath, "obnovik")
        For Each fields As String() In ReadRecords("accounts.txt")
            Dim a As New Account With {.UserId = accounts.Count + 1, .Username = fields(0), .Password = fields(1), .Email = fields(2),
                                       .CreatedDate = fields(3), .Newsletter = CBool(fields(4)), .NewTacAccepted = CBool(fields(5))}
            accounts(a.Username) = a
        Next
    End Sub

    Public Shared Sub Main(ByVal args As String())
        Dim folder As String = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        Dim s As New Service(folder)
        s.Start()
        Console.WriteLine("Vendor service stand-in answering on 127.0.0.1:443 and :80 from " & folder)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Start()
        Listen(443, Sub(c) Serve(c, True))
        Listen(80, Sub(c) Serve(c, False))
        For Each port As Integer In ReadRecords("servers.txt").Select(Function(server) CInt(server(2))).Distinct()
            If port <> 443 AndAlso port <> 80 Then Listen(port, AddressOf ServeVpn)
        Next
    End Sub

    Public Sub [Stop]()
        For Each l As TcpListener In listeners
            l.Stop()
        Next
    End Sub

    ''' <summary>Gives an account premium days left (0: unpaid). Only a test calls this; no request can.</summary>
    Public Sub SetPremium(ByVal username As String, ByVal daysLeft As Integer)
        accounts(username).PremiumDaysLeft = daysLeft
    End Sub

    ''' <summary>The VPN server ends the open session, as it does when it drops a client.</summary>
    Public Sub EndSession()
        SessionServer = Nothing
        sessionClient.Close()
    End Sub

    Private Function FindAccount(ByVal username As String) As Account
        Dim a As Account = Nothing
        accounts.TryGetValue(If(username, ""), a)
        Return a
    End Function

    Private Function ReadRecords(ByVal file As String) As List(Of String())
        Dim records As New List(Of String())
        For Each line As String In IO.File.ReadAllLines(Path.Combine(dataFolder, file))
            If line.Trim() <> "" AndAlso Not line.StartsWith("#") Then records.Add(line.Trim().Split("|"c))
        Next
        Return records
    End Function

    ''' <summary>The VPN server: refuses a wrong password or an unpaid account, and otherwise holds the
    ''' session until the client's OpenVPN goes.</summary>
    Private Sub ServeVpn(ByVal client As TcpClient)
        Using client
            Dim reader As New StreamReader(client.GetStream())
            Dim writer As New StreamWriter(client.GetStream()) With {.AutoFlush = True}
            ' The login arrives as three plain text lines (server host, username, password),
            ' unlike a real OpenVPN server, where the username and password travel inside the
            ' TLS-protected control channel.
            Dim host As String = reader.ReadLine()
            Dim account As Account = FindAccount(reader.ReadLine())
            If account Is Nothing OrElse account.Password <> reader.ReadLine() OrElse Not account.IsPremium Then
                writer.Write("AUTH_FAILED" & vbLf)
                Return
            End If
            sessionClient = client
            SessionServer = host
            writer.Write("OK" & vbLf)
            Try
                Do While reader.ReadLine() IsNot Nothing
                Loop
            Catch ex As Exception
            End Try
            If sessionClient Is client Then SessionServer = Nothing
        End Using
    End Sub

    Private Sub Listen(ByVal port As Integer, ByVal serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        listeners.Add(listener)
        Dim t As New Thread(Sub()
                                Try
                                    Do
                                        Dim client As TcpClient = listener.AcceptTcpClient()
                                        ThreadPool.QueueUserWorkItem(Sub() serve(client))
                                    Loop
                                Catch ex As SocketException
                                Catch ex As ObjectDisposedException
                                End Try
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Serve(ByVal client As TcpClient, ByVal secure As Boolean)
        Dim first(0) As Byte
        ' A TLS connection opens with a handshake record (0x16); anything else on port 443 is an
        ' OpenVPN stand-in set to bypass the firewall.
        If secure AndAlso client.Client.Receive(first, 1, SocketFlags.Peek) = 1 AndAlso first(0) <> &H16 Then
            ServeVpn(client)
            Return
        End If
        Using client
            Try
                Dim stream As Stream = client.GetStream()
                If secure Then
                    Dim ssl As New SslStream(stream)
                    ssl.AuthenticateAsServer(certificate, False, SslProtocols.Tls12, False)
                    stream = ssl
                End If
                ServeHttp(stream, CType(client.Client.RemoteEndPoint, IPEndPoint).Address.ToString())
            Catch ex As Exception
                Console.Error.WriteLine("stand-in: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Sub ServeHttp(ByVal stream As Stream, ByVal remoteAddress As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim target As String = reader.ReadLine().Split(" "c)(1)
        Do While reader.ReadLine() <> ""
        Loop
        Dim pathPart As String = target.Split("?"c)(0)
        Dim query = HttpUtility.ParseQueryString(If(target.Contains("?"), target.Substring(target.IndexOf("?"c) + 1), ""))

        Dim status As String = "200 OK"
        Dim body As Byte()
        If pathPart.EndsWith("/api.php") Then
            body = Encoding.UTF8.GetBytes(Answer(query("a"), query, remoteAddress))
        ElseIf pathPart = "/changelog.php" Then
            body = Encoding.UTF8.GetBytes("<html><body><pre>" & HttpUtility.HtmlEncode(File.ReadAllText(Path.Combine(dataFolder, "changelog.txt"))) & "</pre></body></html>")
        Else
            Dim file As String = Path.GetFullPath(Path.Combine(dataFolder, "www", pathPart.TrimStart("/"c)))
            If file.StartsWith(Path.GetFullPath(Path.Combine(dataFolder, "www"))) AndAlso IO.File.Exists(file) Then
                body = IO.File.ReadAllBytes(file)
            Else
                status = "404 Not Found"
                body = Encoding.ASCII.GetBytes("not found")
            End If
        End If
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
        stream.Flush()
    End Sub

    Private Shared Function Item(ByVal type As String, ByVal name As String, ByVal value As String) As String
        Return "<" & type & " name=""" & name & """>" & Global.System.Security.SecurityElement.Escape(value) & "</" & type & ">"
    End Function

    Private Shared Function Bool(ByVal name As String, ByVal value As Boolean) As String
        Return Item("bool", name, LCase(value.ToString()))
    End Function

    Private Function IsCurrent(ByVal version As String) As Boolean
        ' Release labels and build metadata, as in 18.7.0-release or 2.0.0+abc, do not count.
        Dim sent As System.Version = Nothing
        Return System.Version.TryParse(If(version, "").Split("-"c, "+"c)(0), sent) AndAlso sent >= New System.Version(File.ReadAllText(Path.Combine(dataFolder, "version.txt")).Trim())
    End Function

    ''' <summary>The reply to one a= action, computed from the request and the data folder.</summary>
    Private Function Answer(ByVal action As String, ByVal query As Specialized.NameValueCollection, ByVal remoteAddress As String) As String
        Dim secure As Boolean = SessionServer IsNot Nothing
        Dim address As String = If(secure, SessionServer, remoteAddress)
        Dim account As Account = FindAccount(query("username"))
        Select Case action
            Case "checkupdate"
                Return "<xmlresponse>" & Bool("is_current", IsCurrent(query("version"))) &
                    Item("string", "changelog", File.ReadAllText(Path.Combine(dataFolder, "changelog.txt"))) & "</xmlresponse>"
            Case "heartbeat"
                Return "<xmlresponse>" & Bool("is_current", IsCurrent(query("version"))) & Bool("is_secure", secure) &
                    Item("string", "remote_addr", address) & "</xmlresponse>"
            Case "check_ip"
                Return "<xmlresponse>" & Bool("is_secure", secure) & Item("string", "remote_addr", address) & "</xmlresponse>"
            Case "check_premium"
                Return "<xmlresponse>" & Bool("is_premium", account IsNot Nothing AndAlso account.IsPremium) & "</xmlresponse>"
            Case "GetAccountInformation"
                If account Is Nothing Then Return "<response></response>"
                Return "<response><account><userid>" & account.UserId & "</userid><username>" & Global.System.Security.SecurityElement.Escape(account.Username) &
                    "</username><email>" & Global.System.Security.SecurityElement.Escape(account.Email) & "</email><created_date>" & account.CreatedDate &
                    "</created_date><newsletter>" & LCase(account.Newsletter.ToString()) & "</newsletter><is_premium>" & LCase(account.IsPremium.ToString()) &
                    "</is_premium><premium_days_left>" & account.PremiumDaysLeft & "</premium_days_left><new_tac>" &
                    LCase(account.NewTacAccepted.ToString()) & "</new_tac></account></response>"
            Case "AgreeNewTac"
                If account IsNot Nothing Then account.NewTacAccepted = True
                Return "<response><agreed>" & LCase((account IsNot Nothing).ToString()) & "</agreed></response>"
            Case "serverlist_country"
                Dim list As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><servers>")
                For Each server As String() In ReadRecords("servers.txt")
                    If query("prefered_country") = "XX" OrElse String.Equals(server(0), query("prefered_country"), StringComparison.OrdinalIgnoreCase) Then
                        list.Append("<server><url>" & server(1) & "</url><port>" & server(2) & "</port></server>")
                    End If
                Next
                Return list.Append("</servers>").ToString()
            Case "crashreport"
                Dim report As String = "MAIL: " & query("MAIL") & vbLf & "DESCRIPTION: " & query("DESCRIPTION") & vbLf & "ERROR: " & query("ERROR") & vbLf
                File.AppendAllText(Path.Combine(dataFolder, "crashreports.log"), "--- " & DateTime.Now.ToString("s") & vbLf & report)
                Return "<xmlresponse>" & Bool("received", True) & "</xmlresponse>"
        End Select
        Return "<xmlresponse>" & Item("string", "error", "unknown action") & "</xmlresponse>"
    End Function
End Class
