' Asks the client's remote API over HTTPS two yes/no questions: whether an account is premium, and
' whether the current connection counts as secure. Each function downloads a small XML reply and
' scans the children of its xmlresponse root for a bool element with the matching name attribute.
' A download that fails becomes False, so callers see network trouble as a negative answer.
Imports System.Net
Imports System.Web
Imports System.IO
Imports System.Xml

Namespace API
Module modAPI
    Function is_premium(ByVal username As String) As Boolean
        Dim url As String = "https://api.vpnclient.example/client2/api.php?a=check_premium&username=" & HttpUtility.UrlEncode(username)
        Dim webClient As New WebClient
        ' Setting Proxy to Nothing sends the request directly instead of through the system proxy
        ' settings.
        webClient.Proxy = Nothing
        Dim stream As Stream

        Dim ispremium As Boolean = False

        Try
            stream = webClient.OpenRead(url) ' Go to API
        Catch e As Exception
            ' Returning here, before the reader is built, means stream is only used after OpenRead
            ' succeeded.
            Return False
        End Try

        Dim reader As StreamReader = New StreamReader(stream) 'Get stringstream
        Dim data As String = reader.ReadToEnd 'dump the reader data into the string
        reader.Close()

        Dim xmldoc = New XmlDocument() 'xmldoc var
        ' Clearing XmlResolver stops LoadXml from fetching any external DTD or entity that the
        ' reply refers to.
        xmldoc.XmlResolver = Nothing
        xmldoc.LoadXml(data) 'load the string into the xml doc
        Dim nodes = xmldoc.SelectSingleNode("/xmlresponse") 'get the start node

        ' Each child is expected to carry a name attribute. A later matching bool element
        ' overrides an earlier one, and a value other than true or false keeps the previous
        ' result.
        For Each statusnode As XmlNode In nodes.ChildNodes 'loop the childs of xmlresponse
            Dim attrname As String = statusnode.Attributes("name").Value
            Dim val As String = statusnode.InnerText
            Dim attrtype As String = statusnode.LocalName

            If attrname = "is_premium" Then
                If attrtype = "bool" Then
                    If val = "false" Then
                        ispremium = False
                    ElseIf val = "true" Then
                        ispremium = True
                    End If
                End If
            End If
        Next
        Return ispremium
    End Function

    Function CheckIsIPSEcure() As Boolean
        ' On Windows NT version 6.0 the connection is reported secure at once, without contacting
        ' the API.
        If Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso Environment.OSVersion.Version.Major = 6 AndAlso Environment.OSVersion.Version.Minor = 0 Then
            Return True
        End If


        Dim url As String = "https://api.vpnclient.example/client2/api.php?a=check_ip"
        Dim mirrorUrl As String = "https://mirror.vpnclient.example/client/api.php?a=check_ip"
        Dim webClient As New WebClient
        webClient.Proxy = Nothing
        Dim stream As Stream

        Dim is_secure As Boolean = False

        Try
            stream = webClient.OpenRead(url) ' Go to API
        Catch
            ' If the primary host cannot be read, the mirror host is tried once, and only when
            ' both fail does the function return False.
            Try
                stream = webClient.OpenRead(mirrorUrl)
            Catch e As Exception
                Return False
            End Try

        End Try

        Dim reader As StreamReader = New StreamReader(stream) 'Get stringstream
        Dim data As String = reader.ReadToEnd 'dump the reader data into the string
        reader.Close()

        Dim xmldoc = New XmlDocument() 'xmldoc var
        xmldoc.XmlResolver = Nothing
        xmldoc.LoadXml(data) 'load the string into the xml doc
        Dim nodes = xmldoc.SelectSingleNode("/xmlresponse") 'get the start node

        For Each statusnode As XmlNode In nodes.ChildNodes 'loop the childs of xmlresponse
            Dim attrname As String = statusnode.Attributes("name").Value
            Dim val As String = statusnode.InnerText
            Dim attrtype As String = statusnode.LocalName


            ' Unlike is_premium, only a true value changes the result, so a missing element or a
            ' false value keeps the default False.
            If attrname = "is_secure" Then
                If attrtype = "bool" Then
                    If val = "true" Then
                        is_secure = True
                    End If
                End If
            End If
        Next
        Return is_secure
    End Function
End Module
End Namespace
