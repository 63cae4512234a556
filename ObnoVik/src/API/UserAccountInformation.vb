Imports System.Data
Imports System.Collections
Imports System.Xml

Namespace API
''' <summary>
''' Wraps the base API class's GetAccountInformation call and reshapes its XML reply into a typed
''' DataSet.
''' </summary>
Public Class UserAccountInformation
    Inherits Updater.APIBaseClass

    ''' <summary>
    ''' Returns a DataSet named after the call. It gets a table with one row once the reply holds an
    ''' account element, and stays without tables if it holds none.
    ''' </summary>
    Public Function GetAccountInformation(ByVal Username As String) As DataSet
        Dim ReturnSet As New DataSet("API.UserAccountInformation.GetAccountInformation")
        Dim XMLReader As XmlTextReader
        Dim APIParams As New ArrayList

        APIParams.Add(New String() {"username", Username})
        ' The username goes as a single name/value pair; the base class sends the call and returns
        ' a reader positioned over the reply.
        XMLReader = MyBase.GetXMLResponse("GetAccountInformation", APIParams)
        Do While Not XMLReader.EOF
            XMLReader.Read()
            ' The loop ends at the first node, after a Read, that is not a start element, such as
            ' the end of the reply.
            If Not XMLReader.IsStartElement() Then
                Exit Do
            Else

                Dim UserId As String = ""
                Dim ResponseUserName As String = ""
                Dim Email As String = ""
                Dim CreatedDate As String = ""
                Dim Newsletter As String = ""
                Dim IsPremium As String = ""
                Dim PremiumDaysLeft As String = ""
                Dim NewTac As String = ""

                ' ReadElementString checks each name in turn, so the child elements must arrive in
                ' exactly this order or an XmlException is raised.
                UserId = XMLReader.ReadElementString("userid")
                ResponseUserName = XMLReader.ReadElementString("username")
                Email = XMLReader.ReadElementString("email")
                CreatedDate = XMLReader.ReadElementString("created_date")
                Newsletter = XMLReader.ReadElementString("newsletter")
                IsPremium = XMLReader.ReadElementString("is_premium")
                PremiumDaysLeft = XMLReader.ReadElementString("premium_days_left")
                NewTac = XMLReader.ReadElementString("new_tac")

                ' An empty days-left value becomes "0" so the CInt below does not fail; the other
                ' numeric and boolean fields get no such default.
                If PremiumDaysLeft = "" Then
                    PremiumDaysLeft = "0"
                End If

                ' The table and its typed columns are created only after all eight values have
                ' been read.
                ReturnSet.Tables.Add("API.UserAccountInformation.GetAccountInformation")

                ReturnSet.Tables(0).Columns.Add(New DataColumn("userid", GetType(System.Int32)))
                ReturnSet.Tables(0).Columns.Add(New DataColumn("username", GetType(System.String)))
                ReturnSet.Tables(0).Columns.Add(New DataColumn("email", GetType(System.String)))
                ReturnSet.Tables(0).Columns.Add(New DataColumn("created_date", GetType(System.String)))
                ReturnSet.Tables(0).Columns.Add(New DataColumn("newsletter", GetType(System.Boolean)))
                ReturnSet.Tables(0).Columns.Add(New DataColumn("is_premium", GetType(System.Boolean)))
                ReturnSet.Tables(0).Columns.Add(New DataColumn("premium_days_left", GetType(System.Int32)))
                ReturnSet.Tables(0).Columns.Add(New DataColumn("new_tac", GetType(System.Boolean)))

                Dim ResultRow As DataRow
                ResultRow = ReturnSet.Tables(0).NewRow()
                ' The text is converted to the column types, e.g. "42" gives 42 and "true" gives
                ' True; text that fits neither raises an InvalidCastException.
                ResultRow("userid") = CInt(UserId)
                ResultRow("username") = ResponseUserName
                ResultRow("email") = Email
                ResultRow("created_date") = CreatedDate
                ResultRow("newsletter") = CBool(Newsletter)
                ResultRow("is_premium") = CBool(IsPremium)
                ResultRow("premium_days_left") = CInt(PremiumDaysLeft)
                ResultRow("new_tac") = CBool(NewTac)
                ReturnSet.Tables(0).Rows.Add(ResultRow)

            End If
        Loop
        ' The reader is closed here once the loop has ended.
        XMLReader.Close()
        Return ReturnSet
    End Function

End Class
End Namespace
