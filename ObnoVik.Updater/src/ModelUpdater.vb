''' <summary>
''' Model holds one Model_Update whose string fields carry message, url and version text.
''' </summary>
Class Model
    Public Update_ As New Model_Update
End Class
Public Class Model_Update
    Public message As String
    Public url As String
    Public version As String
End Class
