' Translates interface strings through a DataSet read from the dictionary XML. Its dictionary
' table lists languages by dictionary_Id, and its key table maps basetext to translation for each
' dictionary. Translate_init must run before the other members, because it creates the DataSet and
' reads the chosen language from the ini file.
Imports System.IO
Imports System.Text
Imports System.Data

Module modTranslate
    Public dictionary As DataSet
    Public selectedlanguage As String = "english"
    Sub Translate_init(ByVal path As String)
        dictionary = New DataSet
        dictionary.ReadXml(path)
        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim oInifile As New IniFile(appdata & "\obnovik.ini")
        selectedlanguage = oInifile.GetString("settings", "language", "english")
    End Sub

    Function Translate(ByVal s As String) As String
        If selectedlanguage = "english" Then
            Return s
        End If
        Dim dict_id As Integer
        Try
            dict_id = GetDictId(selectedlanguage)
        Catch ex As IndexOutOfRangeException
            Return s
        End Try

        ' Single quotes are doubled for the filter expression, so don't becomes don''t. Text with
        ' no row for the language falls back to the input string.
        Dim rows = dictionary.Tables("key").Select("basetext='" & Replace(s, "'", "''") & "' AND dictionary_Id=" & dict_id)
        Dim tmp As String
        Try
            tmp = rows(0).Item("translation").ToString
        Catch ex As IndexOutOfRangeException
            tmp = s
        End Try
        Return tmp
    End Function
    Function GetLanguages() As String()
        Dim ary(dictionary.Tables("dictionary").Rows.Count - 1) As String
        Dim i As Integer = 0
        For Each r As DataRow In dictionary.Tables("dictionary").Rows
            ary(i) = r.Item("language").ToString
            i += 1
        Next
        Return ary
    End Function

    Function GetDictId(ByVal language As String) As Integer
        Dim rowsdict = dictionary.Tables("dictionary").Select("language='" + Replace(language, "'", "''") + "'")
        Return rowsdict(0).Item("dictionary_Id")
    End Function
End Module
