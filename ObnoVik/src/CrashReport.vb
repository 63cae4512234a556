Imports System.Web
Imports System.IO
Imports System.Net

''' <summary>
''' Collects URL-encoded values into a query string and sends it with a GET request to the given
''' address.
''' </summary>
Class CrashReport
    Private url As String
    Private postData As String


    Sub New(ByVal url As String)
        Me.url = url
    End Sub
    Public Sub AddItem(ByVal key As String, ByVal value As String)
        ' Only the value is URL-encoded, not the key.
        postData = postData & "&" + key + "=" + HttpUtility.UrlEncode(value)
        postData.TrimStart("&")
    End Sub
    Public Sub Post()
        Using client As WebClient = New WebClient
            ' The proxy is switched off, and the response stream is closed without being read.
            client.Proxy = Nothing

            ' Download the resource.
            Dim strm As Stream = client.OpenRead(Me.url & postData)
            strm.Close()
        End Using
    End Sub
End Class
