' Compares the ObnoVik.exe found by relative path from the current working directory with the
' update service, using the inherited GetXMLResponse call.
Imports System.Data
Public Class CheckForNewVersion
    Inherits APIBaseClass

    Public Shared Function CurrentVersion() As String
        'Find current running directory/version
        If (System.IO.File.Exists("ObnoVik.exe") = False) Then Return "N/A"
        Dim objVersionInfo As FileVersionInfo = _
         FileVersionInfo.GetVersionInfo("ObnoVik.exe")
        Return objVersionInfo.ProductVersion
    End Function

    Public Function SoftwareNeedsUpdate() As Boolean
        If (System.IO.File.Exists("ObnoVik.exe") = False) Then Return True
        Dim Params As New ArrayList
        Params.Add(New String() {"version", FileVersionInfo.GetVersionInfo("ObnoVik.exe").ProductVersion})
        Dim objXMLReader As Xml.XmlTextReader = GetXMLResponse("checkupdate", Params)
        Dim tblResponse As New DataSet
        tblResponse.ReadXml(objXMLReader)


        ' Reads the first row of the first table; a bool_Text of "false" in any case, such as
        ' "False", means an update is needed.
        Return LCase(tblResponse.Tables(0).Rows(0)("bool_Text")) = "false"
    End Function

End Class
