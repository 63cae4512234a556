Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Lays out the user's local application data folder as start.sh does, keeps what the client
''' stores there and in the registry (obnovik.ini, proclist.xml, the remembered account and install
''' folder, the autostart entry) before a test, and puts it back after the test.
''' </summary>
Friend Class UserState
    Implements IDisposable

    Public Shared ReadOnly AppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    Private ReadOnly files As New Dictionary(Of String, Byte())
    Private ReadOnly keys As New Dictionary(Of String, Dictionary(Of String, Object))

    Public Sub New()
        Directory.CreateDirectory(AppData)
        ' XmlDocument.Load takes the client's "\proclist.xml" as a URI, which turns the backslash
        ' into a folder separator; the link makes both names one file.
        Process.Start("ln", "-sf """ & AppData & "\proclist.xml"" """ & AppData & "/proclist.xml""").WaitForExit()
        For Each name As String In {"\obnovik.ini", "\proclist.xml"}
            files(AppData & name) = If(File.Exists(AppData & name), File.ReadAllBytes(AppData & name), Nothing)
        Next
        For Each name As String In {"Software\ObnoVik", "Software\Microsoft\Windows\CurrentVersion\Run"}
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(name)
                keys(name) = If(key Is Nothing, Nothing, key.GetValueNames().ToDictionary(Function(value) value, Function(value) key.GetValue(value)))
            End Using
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each file As KeyValuePair(Of String, Byte()) In files
            If file.Value Is Nothing Then IO.File.Delete(file.Key) Else IO.File.WriteAllBytes(file.Key, file.Value)
        Next
        For Each saved As KeyValuePair(Of String, Dictionary(Of String, Object)) In keys
            Registry.CurrentUser.DeleteSubKeyTree(saved.Key, False)
            If saved.Value Is Nothing Then Continue For
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(saved.Key)
                For Each value As KeyValuePair(Of String, Object) In saved.Value
                    key.SetValue(value.Key, value.Value)
                Next
            End Using
        Next
    End Sub
End Class
