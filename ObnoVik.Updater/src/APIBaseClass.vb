' Builds a query URL from the api_url setting, a function name and optional name/value pairs,
' downloads the response and returns an XmlTextReader over an in-memory copy of it. The
' one-argument overload forwards with no parameters. The returned reader is already moved past the
' outer element, so callers such as CheckForNewVersion can pass it straight to a DataSet.
Imports System.IO
Imports System.Xml
Public MustInherit Class APIBaseClass
    Protected Function GetXMLResponse( _
       ByVal [Function] As String) As System.Xml.XmlTextReader
        Return GetXMLResponse([Function], Nothing)
    End Function

    ''' <summary>
    ''' Each ArrayList entry must be a String array with the name at index 0 and the value at index
    ''' 1; for example, checkupdate with {"version","1.2.3"} gives
    ''' api_url?a=checkupdate&amp;version=1.2.3.
    ''' </summary>
    Protected Function GetXMLResponse(ByVal [Function] As String, ByVal Params As ArrayList) As Xml.XmlTextReader
        Dim Pair As String() 'Name, Value pair array
        Dim ParamCollection As System.Text.StringBuilder = New System.Text.StringBuilder
        ParamCollection.Append(My.Settings.api_url)
        ParamCollection.Append("?a=")
        ParamCollection.Append(System.Web.HttpUtility.UrlEncode([Function]))

        If Not IsNothing(Params) Then
            'Add any parameters passed in
            For Each Pair In Params
                ParamCollection.Append("&")
                ParamCollection.Append(System.Web.HttpUtility.UrlEncode(Pair(0)))
                ParamCollection.Append("=")
                ParamCollection.Append(System.Web.HttpUtility.UrlEncode(Pair(1)))
            Next
        End If

        Dim ParamString As String = ParamCollection.ToString()

        Using objWebClient As System.Net.WebClient = New Net.WebClient
            objWebClient.Proxy = Nothing 'Improves performance
            Using stmBlob As Stream = objWebClient.OpenRead(ParamString)
                Dim objStreamReader As StreamReader = New StreamReader(stmBlob)
                ' Copying the body into a MemoryStream keeps the returned reader usable after the
                ' Using blocks dispose the web client and the network stream.
                Dim stmMemory As MemoryStream = New MemoryStream
                Dim objStreamWriter As StreamWriter = New StreamWriter(stmMemory)
                objStreamWriter.Write(objStreamReader.ReadToEnd)
                objStreamWriter.Flush()
                stmMemory.Position = 0

                Dim reader As XmlTextReader = New XmlTextReader(stmMemory)
                'Ignore all of the crap
                reader.WhitespaceHandling = WhitespaceHandling.None
                reader.Read() 'Read in to <response>
                reader.Read() 'Read in to the underlying XML
                Return reader
            End Using
        End Using
    End Function
End Class
