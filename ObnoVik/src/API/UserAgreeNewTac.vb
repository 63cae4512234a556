Imports System.Data
Imports System.Collections
Imports System.Xml

Namespace API
Public Class UserAgreeNewTac
    Inherits Updater.APIBaseClass

    Public Sub AgreeNewTac(ByVal Username As String)
        Dim APIParams As New ArrayList

        APIParams.Add(New String() {"username", Username})
        ' Sends the call for the given username; the reader returned by the base class is not
        ' used.
        MyBase.GetXMLResponse("AgreeNewTac", APIParams)

    End Sub

End Class
End Namespace
