''' <summary>
''' Shows support-relevant facts in one text box: client version, operating system, processor count,
''' memory, runtime, computer and user names, administrator state and the selected language. The
''' text is rebuilt on load and again on each ReTranslate, so the labels follow the current
''' language. Each rebuild replaces the whole text.
''' </summary>
Public Class ucMainSystemInformation
    Implements ITranslateable

    Private Sub ucMainSystemInformation_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        GetSystemInformation()

    End Sub

    ''' <summary>
    ''' Lists the facts about this computer and the client that support asks for, one per line.
    ''' </summary>
    Private Sub GetSystemInformation()
        ' The version comes from the running executable's file, not from the assembly attributes.
        Dim ver As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)
        Dim info As New System.Text.StringBuilder

        info.AppendLine(Translate("Client version") & ": " & ver.ProductVersion)
        info.AppendLine(Translate("Operating system") & ": " & My.Computer.Info.OSFullName & " (" & Environment.OSVersion.VersionString & ")")
        info.AppendLine(Translate("64-bit operating system") & ": " & Environment.Is64BitOperatingSystem.ToString)
        info.AppendLine(Translate("Processors") & ": " & Environment.ProcessorCount.ToString)
        ' Bytes are integer-divided by 1048576, so 8589934592 bytes shows as 8192 MB.
        info.AppendLine(Translate("Physical memory") & ": " & (My.Computer.Info.TotalPhysicalMemory \ (1024 * 1024)).ToString & " MB")
        info.AppendLine(Translate("Runtime version") & ": " & Environment.Version.ToString)
        info.AppendLine(Translate("Computer name") & ": " & Environment.MachineName)
        info.AppendLine(Translate("User name") & ": " & Environment.UserName)
        info.AppendLine(Translate("Administrator") & ": " & ObnoVik.Client.UAC.IsAdmin().ToString)
        info.AppendLine(Translate("Language") & ": " & selectedlanguage)

        TextBox1.Text = info.ToString
    End Sub

    Sub ReTranslate() Implements ITranslateable.ReTranslate
        GetSystemInformation()
    End Sub
End Class
