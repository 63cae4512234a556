' Shows the startup options and keeps them in sync with two stores: the connection flags in
' obnovik.ini under the local application data folder, and the autostart entry handled by
' IsCurrentKey, AddCurrentKey and RemoveCurrentKey. On load, both stores are read into the
' checkboxes and then the labels are translated. Each checkbox change writes its store straight
' back, so there is no separate save step.
Imports ObnoVik.Business.IniFile

Public Class ucMainStartup
    Implements ITranslateable

    Private Sub ucMainStartup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LoadConfig()
        Call ReTranslate()
    End Sub

    Private Sub CheckBoxSettingsApplicationAutostart_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSettingsApplicationAutostart.CheckedChanged
        Call SaveAutostart()
    End Sub

    Private Sub CheckBoxSettingsAutoconnect_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSettingsAutoconnect.CheckedChanged
        Call SaveConfigFile()
    End Sub

    ''' <summary>
    ''' A box is checked only by the exact text "true", so a missing key (default "false") or a
    ''' value such as "True" leaves it unchecked. Setting Checked here raises the CheckedChanged
    ''' handlers when the value changes, so loading can itself write the file or the autostart
    ''' entry.
    ''' </summary>
    Private Sub LoadConfig()
        Dim confpath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim _IniFile = New IniFile(confpath & "\obnovik.ini")
        Dim AutoConnStr = _IniFile.GetString("settings", "autoconnect", "false")
        Dim AutoReconnStr = _IniFile.GetString("settings", "autoreconnect", "false")

        CheckBoxSettingsAutoconnect.Checked = (AutoConnStr = "true")
        CheckBoxAutomaticReconnect.Checked = (AutoReconnStr = "true")
        CheckBoxSettingsApplicationAutostart.Checked = IsCurrentKey("ObnoVik")
    End Sub

    Private Sub SaveConfigFile()
        Dim confpath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim _IniFile = New IniFile(confpath & "\obnovik.ini")

        ' Both flags are rewritten on every save, so either checkbox handler stores the current
        ' state of both boxes.
        _IniFile.WriteString("settings", "autoconnect", IIf(CheckBoxSettingsAutoconnect.Checked = True, "true", "false"))
        _IniFile.WriteString("settings", "autoreconnect", IIf(CheckBoxAutomaticReconnect.Checked = True, "true", "false"))
    End Sub

    Private Sub SaveAutostart()
        If CheckBoxSettingsApplicationAutostart.Checked Then
            ' Registers the entry assembly's path under the same name that LoadConfig checks.
            AddCurrentKey("ObnoVik", Reflection.Assembly.GetEntryAssembly.Location)
        Else
            RemoveCurrentKey("ObnoVik")
        End If
    End Sub

    Private Sub CheckBoxAutomaticReconnect_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutomaticReconnect.CheckedChanged
        ' Turning reconnection on is refused while either field of cs is empty. Unchecking
        ' re-enters this handler, which then saves false.
        If CheckBoxAutomaticReconnect.Checked = True AndAlso (cs.username = String.Empty Or cs.password = String.Empty) Then
            MsgBox("Du måste konfigurera alternativ ""kom ihåg användarnamn och lösenord"" för att automatisk återuppkoppling ska fungera", MsgBoxStyle.Exclamation, "Felaktig parameter")
            CheckBoxAutomaticReconnect.Checked = False
        End If

        SaveConfigFile()
    End Sub

    Sub ReTranslate() Implements ITranslateable.ReTranslate
        GroupBoxAutostart.Text = Translate("Autostart")
        CheckBoxSettingsApplicationAutostart.Text = Translate("Start client on system startup")
        GroupBoxConnection.Text = Translate("Connection")
        CheckBoxSettingsAutoconnect.Text = Translate("Connect automatically on startup")
        CheckBoxAutomaticReconnect.Text = Translate("Reconnect automatically on connection failure")
    End Sub

End Class
