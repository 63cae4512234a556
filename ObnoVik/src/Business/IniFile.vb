Imports System.IO
Imports Microsoft.Win32

Namespace Business
    ''' <summary>
    ''' An ini file of [section] lines and key=value lines, read and written as text; section and
    ''' key names match without regard to case. The shared members keep the current user's
    ''' start-with-the-system entries in the Run key.
    ''' </summary>
    Public Class IniFile
        ''' <summary>
        ''' The Run key path is relative to HKEY_CURRENT_USER, so the three shared members only
        ''' touch the current user's start-up entries.
        ''' </summary>
        Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"
        ''' <summary>
        ''' No text is cached: GetString reads the whole file on every call and WriteString rewrites
        ''' it in full, so each call sees changes made since the last one.
        ''' </summary>
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        ''' <summary>
        ''' Callers pass an already trimmed line. "[ net ]" gives "net" and "[]" gives an empty
        ''' name. Any other line gives Nothing, which is how callers tell headers from entries.
        ''' </summary>
        Private Shared Function SectionName(ByVal line As String) As String
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then Return line.Substring(1, line.Length - 2).Trim()
            Return Nothing
        End Function

        ''' <summary>
        ''' eq &gt; 0 rejects lines with no "=" and lines that start with "=". "Port = 80" matches
        ''' the key "port".
        ''' </summary>
        Private Shared Function IsKey(ByVal line As String, ByVal key As String) As Boolean
            Dim eq As Integer = line.IndexOf("="c)
            Return eq > 0 AndAlso String.Equals(line.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' inSection is reset at every header, so a key counts only between its own header and the
        ''' next one. The first match wins. The value is everything after the first "=", so "a=b=c"
        ''' gives "b=c". A missing file, section or key gives defaultValue.
        ''' </summary>
        Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
            If Not File.Exists(path) Then Return defaultValue
            Dim inSection As Boolean = False
            For Each line As String In File.ReadAllLines(path)
                line = line.Trim()
                Dim name As String = SectionName(line)
                If name IsNot Nothing Then
                    inSection = String.Equals(name, section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso IsKey(line, key) Then
                    Return line.Substring(line.IndexOf("="c) + 1).Trim()
                End If
            Next
            Return defaultValue
        End Function

        ''' <summary>
        ''' insertAt stays -1 until the section header is found. After that it follows the line
        ''' after the section's last non-blank line, so a new key goes after the last entry and not
        ''' after trailing blank lines. Example: "[s]","a=1","","[t]" with key b: insertAt becomes
        ''' 1, then 2, the blank line is skipped, and the loop exits at "[t]". b=x is inserted at 2.
        ''' </summary>
        Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
            Dim lines As New List(Of String)
            If File.Exists(path) Then lines.AddRange(File.ReadAllLines(path))
            Dim insertAt As Integer = -1
            For i As Integer = 0 To lines.Count - 1
                Dim line As String = lines(i).Trim()
                Dim name As String = SectionName(line)
                If name IsNot Nothing Then
                    If insertAt >= 0 Then Exit For
                    If String.Equals(name, section, StringComparison.OrdinalIgnoreCase) Then insertAt = i + 1
                ElseIf insertAt >= 0 AndAlso IsKey(line, key) Then
                    ' The whole line is replaced, using the key as the caller spelled it and with
                    ' no spaces. The file is saved at once.
                    lines(i) = key & "=" & value
                    File.WriteAllLines(path, lines)
                    Return
                ElseIf insertAt >= 0 AndAlso line <> "" Then
                    insertAt = i + 1
                End If
            Next
            ' The section was not found, or the file does not exist. A header is appended at the
            ' end and the key goes right after it.
            If insertAt < 0 Then
                lines.Add("[" & section & "]")
                insertAt = lines.Count
            End If
            lines.Insert(insertAt, key & "=" & value)
            File.WriteAllLines(path, lines)
        End Sub

        ''' <summary>
        ''' Opens the key read-only. The result is False both when the Run key is missing and when
        ''' it has no value of this name.
        ''' </summary>
        Public Shared Function IsCurrentKey(ByVal name As String) As Boolean
            Using run As RegistryKey = Registry.CurrentUser.OpenSubKey(RunKey)
                Return run IsNot Nothing AndAlso run.GetValue(name) IsNot Nothing
            End Using
        End Function

        ''' <summary>
        ''' CreateSubKey opens the key for writing and creates it if it is missing. SetValue
        ''' replaces an existing value of the same name.
        ''' </summary>
        Public Shared Sub AddCurrentKey(ByVal name As String, ByVal path As String)
            Using run As RegistryKey = Registry.CurrentUser.CreateSubKey(RunKey)
                run.SetValue(name, path)
            End Using
        End Sub

        ''' <summary>
        ''' The key is opened writable. A missing key is skipped, and DeleteValue with False does
        ''' not throw when the value is absent.
        ''' </summary>
        Public Shared Sub RemoveCurrentKey(ByVal name As String)
            Using run As RegistryKey = Registry.CurrentUser.OpenSubKey(RunKey, True)
                If run IsNot Nothing Then run.DeleteValue(name, False)
            End Using
        End Sub
    End Class
End Namespace
