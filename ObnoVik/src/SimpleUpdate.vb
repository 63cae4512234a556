' Asks the update web service whether this build's product version is current and, if not and the
' user agrees, disconnects, starts the separate updater executable and exits the application. A
' failed request or an unparseable reply counts as no update.
Imports System.Diagnostics
Imports System.Xml
Imports System.Net
Imports System.IO

Public Class SimpleUpdate

    ''' <summary>
    ''' Returns True only when the updater was launched; every other path, including a declined
    ''' prompt, returns False.
    ''' </summary>
    Public Shared Function CheckUpdate() As Boolean
        Dim ver As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)

        Dim RequestURL As String = "https://api.service.example/client2/api.php?a=checkupdate&version=" & ver.ProductVersion
        Dim client As WebClient = New WebClient()
        Dim doc As XmlDocument
        Dim reader As StreamReader
        Dim stream As Stream
        Dim thisNode, tmpNode As XmlNode
        Dim xmlText As String
        Dim isCurrent As Boolean = True
        Dim changeLog As String = ""

        ' A null proxy sends the request directly, bypassing any system proxy.
        client.Proxy = Nothing

        Try
            ' Try to open a connection to the update server
            stream = client.OpenRead(RequestURL)
        Catch ex As Exception
            Return False
        End Try

        reader = New StreamReader(stream)
        xmlText = reader.ReadToEnd
        reader.Close()
        client.Dispose()

        doc = New XmlDocument
        doc.XmlResolver = Nothing
        Try
            doc.LoadXml(xmlText)
            thisNode = doc.SelectSingleNode("/xmlresponse")

            ' Parse a new xml request, and populate the class with the correct data
            For Each tmpNode In thisNode.ChildNodes
                ' Each child of xmlresponse names its field in a name attribute and its type in
                ' the element name; an element named bool with name is_current and text false
                ' clears isCurrent. A child without a name attribute throws, so the check returns
                ' False.
                Dim name As String = tmpNode.Attributes("name").Value
                Dim value As String = tmpNode.InnerText
                Dim type As String = tmpNode.LocalName

                If name = "is_current" AndAlso type = "bool" AndAlso value = "false" Then isCurrent = False
                If name = "changelog" AndAlso type = "string" Then changeLog = value

            Next
        Catch ex As Exception
            Return False
        End Try

        If isCurrent = False AndAlso HasAskedForUpdate = False Then
            Dim result As MsgBoxResult = MsgBox(modTranslate.Translate("A new version is available, press Ok to proceed to update software") & ".", MsgBoxStyle.OkCancel, "New version available")

            If result = MsgBoxResult.Ok Then
                SigDisconnect(True, True)
                Threading.Thread.Sleep(300)
                Shell("ObnoVik.Updater.exe", AppWinStyle.NormalFocus, False, -1)
                Application.Exit()

                Return True
            Else
                ' A declined prompt sets HasAskedForUpdate, so later calls skip the prompt while
                ' it stays True.
                HasAskedForUpdate = True
            End If

        End If

        Return False

    End Function

    Public Shared Sub TestUpdate()
        Dim dialog As New dlgUpdateRequired
        dialog.Show()
    End Sub
End Class
