' Checks whether the current Windows user runs as an administrator and, if not, can relaunch the
' same executable through the elevation prompt, ending this instance once the new one has started.
Imports System
Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Security.Principal

Namespace Global.ObnoVik.Client
    Public Class UAC

        Friend Shared Function IsAdmin() As Boolean
            Dim id As WindowsIdentity = WindowsIdentity.GetCurrent
            Dim principal As WindowsPrincipal = New WindowsPrincipal(id)
            Return principal.IsInRole(WindowsBuiltInRole.Administrator)
        End Function

        Friend Shared Sub RestartElevated()
            Dim startInfo As ProcessStartInfo = New ProcessStartInfo
            startInfo.UseShellExecute = True
            startInfo.WorkingDirectory = Environment.CurrentDirectory
            startInfo.FileName = Application.ExecutablePath
            ' The runas verb takes effect only with shell execution, hence UseShellExecute above;
            ' the current directory is carried over so relative paths resolve the same in the new
            ' copy.
            startInfo.Verb = "runas"
            Try
                Process.Start(startInfo)
            Catch ex As Win32Exception
                'If you cancel the dialog, this will be called.
                Return
            End Try
            ' Reached only when the elevated copy started; End then stops this process at once.
            Application.Exit()
            End
        End Sub

    End Class
End Namespace
