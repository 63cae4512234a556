Imports System.Data
Imports System.Collections
Imports System.Xml

Namespace API
Public Class UserAgreeNewTac
    Inherits Updater.APIBaseClass

    Public Sub AgreeNewTac(ByVal Username As String)
        Dim ReturnSet As New DataSet("API.UserAccountInformation.AgreeNewTac")
        Dim XMLReader As XmlTextReader
        Dim APIParams As New ArrayList

        APIParams.Add(New String() {"username", Username})
        XMLReader = MyBase.GetXMLResponse("AgreeNewTac", APIParams)

    End Sub

End Class
End Namespace
