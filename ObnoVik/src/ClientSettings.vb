Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Public Class ClientSettings
    ' Placeholder: supply the 24-byte encryption key.
    Private key As Byte() = New Byte(23) {}
    Private iv As Byte() = New Byte() {65, 110, 68, 26, 69, 178, 200, 219}

    ''' <summary>
    ''' VB names are case-insensitive, so Me.Username and Me.Password in the constructors refer to
    ''' these two fields.
    ''' </summary>
    Public username As String = ""

    Public password As String = ""

    ''' <summary>
    ''' Turns the text into UTF-8 bytes and runs them through Triple DES with this instance's key
    ''' and iv, in the provider's default CBC mode with PKCS7 padding.
    ''' </summary>
    Private Function Encrypt(ByVal plainText As String) As Byte()

        Dim encoding As New UTF8Encoding
        Dim sourceBytes As Byte() = encoding.GetBytes(plainText)

        '    ' Initialize the crypto provider.
        Dim provider As New TripleDESCryptoServiceProvider

        Dim transform As ICryptoTransform = provider.CreateEncryptor(Me.key, Me.iv)

        Dim stream As New MemoryStream
        Dim cs As New CryptoStream(stream, transform, CryptoStreamMode.Write)

        '    ' Transform the bytes as requested.
        cs.Write(sourceBytes, 0, sourceBytes.Length)
        ' FlushFinalBlock pads and writes the last block; without it the memory stream would lack
        ' the final block.
        cs.FlushFinalBlock()

        '    ' Read the memory stream and convert it back into a byte array.
        stream.Position = 0
        ' VB array bounds give the upper index, so Length - 1 yields exactly Length bytes; for
        ' example, 5 bytes of text pad to one 8-byte block, giving result(7).
        Dim result(CInt((stream.Length - 1))) As Byte
        stream.Read(result, 0, CInt(stream.Length))
        cs.Close()

        ' Return the encrypted byte array.

        Return result
    End Function

    ''' <summary>
    ''' Reverses Encrypt with the same key and iv; the input must be whole padded blocks made that
    ''' way, or FlushFinalBlock raises a CryptographicException.
    ''' </summary>
    Private Function Decrypt(ByVal inputInBytes As Byte()) As String

        Dim encoding As New UTF8Encoding
        '    ' Initialize the crypto provider.
        Dim provider As New TripleDESCryptoServiceProvider

        Dim transform As ICryptoTransform = provider.CreateDecryptor(Me.key, Me.iv)

        Dim stream As New MemoryStream
        Dim cs As New CryptoStream(stream, transform, CryptoStreamMode.Write)

        '    ' Transform the bytes as requested.
        cs.Write(inputInBytes, 0, inputInBytes.Length)
        cs.FlushFinalBlock()

        '    ' Read the memory stream and convert it back into a byte array.
        stream.Position = 0
        Dim result(CInt((stream.Length - 1))) As Byte
        stream.Read(result, 0, CInt(stream.Length))
        cs.Close()

        ' Return the decrypted text.
        Return encoding.GetString(result)
    End Function

    ''' <summary>
    ''' Loads the saved credentials from two values under HKCU\SOFTWARE\ObnoVik; a missing value
    ''' becomes an empty string rather than Nothing.
    ''' </summary>
    Public Sub New()
        Me.Username = String.Empty
        Me.Password = String.Empty

        Dim regkey As RegistryKey
        regkey = GetKey()
        Me.Username = regkey.GetValue("xmvnolzcem")
        Me.Password = regkey.GetValue("soksifqnse")

        If Me.Username Is Nothing Then
            Me.Username = String.Empty
        End If
        If Me.Password Is Nothing Then
            Me.Password = String.Empty
        End If

        regkey.Close()

    End Sub

    ''' <summary>
    ''' Writes the given credentials to the registry first, then copies them into the fields; a
    ''' Nothing argument leaves that field empty.
    ''' </summary>
    Public Sub New(ByVal username As String, ByVal password As String)
        Me.Username = String.Empty
        Me.Password = String.Empty

        Dim regkey As RegistryKey
        regkey = GetKey()

        regkey.SetValue("xmvnolzcem", username, RegistryValueKind.String)
        regkey.SetValue("soksifqnse", password, RegistryValueKind.String)
        regkey.Close()

        If Not username Is Nothing Then
            Me.Username = username
        End If
        If Not password Is Nothing Then
            Me.Password = password
        End If
    End Sub

    ''' <summary>
    ''' Each DeleteValue sits in its own Try, so an absent value does not stop the rest. Afterwards
    ''' autoreconnect is set to false in obnovik.ini under local application data.
    ''' </summary>
    Public Shared Sub Clear()
        Dim regkey As RegistryKey
        regkey = GetKey()

        If Not regkey Is Nothing Then
            Try
                regkey.DeleteValue("xmvnolzcem")
            Catch
            End Try
            Try
                regkey.DeleteValue("soksifqnse")
            Catch
            End Try
            Try
                regkey.Close()
            Catch
            End Try
        End If

        Dim iniPath As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        Dim objIniFile As New IniFile(iniPath & "\obnovik.ini")
        objIniFile.WriteString("settings", "autoreconnect", "false")

    End Sub

    ''' <summary>
    ''' Opens HKCU\SOFTWARE for writing and returns the ObnoVik subkey, creating it first when
    ''' absent; the caller must close the returned key.
    ''' </summary>
    Private Shared Function GetKey() As RegistryKey
        Dim regkey As RegistryKey

        Dim software As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
        regkey = software.OpenSubKey("ObnoVik", True)

        If regkey Is Nothing Then
            software.CreateSubKey("ObnoVik").Close()
            regkey = software.OpenSubKey("ObnoVik", True)
        End If
        software.Close()
        Return regkey
    End Function
End Class
