''' <summary>
''' A settings panel that shows the client's options as check boxes and a language list, loads them
''' when it appears and saves each change at once. The flags live in a "settings" section of
''' obnovik.ini under the user's local application data folder, stored as the strings "true" or
''' "false", while the autostart option lives in the registry under "ObnoVik". Changing the language
''' writes it to the same file and retranslates both the main form and this panel.
''' </summary>
Public Class ucSettings
    Implements ITranslateable

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub GetAPIContents()

    End Sub

    ''' <summary>
    ''' Runs on load and again after each language change, so captions follow the language currently
    ''' selected.
    ''' </summary>
    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        KryptonCheckBoxDisplayNotifications.Text = Translate("Display notifications")
        KryptonCheckBoxApplicationAutostart.Text = Translate("Start client on system startup")
        KryptonCheckBoxConnectOnStartup.Text = Translate("Connect automatically on startup")
        KryptonCheckBoxAutomaticReconnect.Text = Translate("Reconnect automatically on connection failure")
        KryptonLabelLanguage.Text = Translate("Language")
        KryptonGroupBoxAutostart.Text = Translate("Autostart")
        KryptonGroupBoxConnection.Text = Translate("Connection")
        KryptonGroupBoxUserInterface.Text = Translate("User interface")
        KryptonCheckBoxVerifyConnection.Text = Translate("Active connection verification")
        KryptonCheckBoxBypassFirewall.Text = Translate("Bypass firewall")
    End Sub

    ''' <summary>
    ''' All six keys are read into locals before any box is set. Setting Checked raises
    ''' CheckedChanged, which calls SaveConfigFile and writes every box's current state. Reading
    ''' first keeps those writes from replacing keys that have not yet been read.
    ''' </summary>
    Private Sub LoadConfig()
        Dim strUserAppData As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        Dim ini As New IniFile(strUserAppData & "\obnovik.ini")
        Dim autoconnect As String = ini.GetString("settings", "autoconnect", "false")
        Dim autoreconnect As String = ini.GetString("settings", "autoreconnect", "false")
        Dim display_notifications As String = ini.GetString("settings", "display_notifications", "true")
        Dim verify_connection As String = ini.GetString("settings", "verify_connection", "true")
        Dim bypass_firewall As String = ini.GetString("settings", "bypass_firewall", "false")
        Dim disablePremiumCheck As String = ini.GetString("settings", "disablepremiumcheck", "false")
        ' The comparison is exact and case-sensitive. With the key missing, the "true" default
        ' checks the box, but a stored "True" or "yes" unchecks it.
        If display_notifications = "true" Then
            KryptonCheckBoxDisplayNotifications.Checked = True
        Else
            KryptonCheckBoxDisplayNotifications.Checked = False
        End If
        KryptonCheckBoxVerifyConnection.Checked = (verify_connection = "true")
        KryptonCheckBoxConnectOnStartup.Checked = (autoconnect = "true")
        KryptonCheckBoxAutomaticReconnect.Checked = (autoreconnect = "true")
        KryptonCheckBoxBypassFirewall.Checked = (bypass_firewall = "true")
        KryptonCheckBoxDisablePremiumCheck.Checked = (disablePremiumCheck = "true")
        ' If the registry state differs from the box's current state, CheckedChanged fires and
        ' SaveAutostart writes the key again with the current executable path.
        KryptonCheckBoxApplicationAutostart.Checked = LocalRegistry.IsCurrentKey("ObnoVik")
    End Sub

    ''' <summary>
    ''' Writes all six flags together, so changing one box rewrites every flag from the boxes'
    ''' states. The language key is left alone here.
    ''' </summary>
    Private Sub SaveConfigFile()
        Dim strUserAppData As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        Dim ini As New IniFile(strUserAppData & "\obnovik.ini")
        ini.WriteString("settings", "autoconnect", IIf(KryptonCheckBoxConnectOnStartup.Checked, "true", "false"))
        ini.WriteString("settings", "autoreconnect", IIf(KryptonCheckBoxAutomaticReconnect.Checked, "true", "false"))
        ini.WriteString("settings", "display_notifications", IIf(KryptonCheckBoxDisplayNotifications.Checked, "true", "false"))
        ini.WriteString("settings", "verify_connection", IIf(KryptonCheckBoxVerifyConnection.Checked, "true", "false"))
        ini.WriteString("settings", "bypass_firewall", IIf(KryptonCheckBoxBypassFirewall.Checked, "true", "false"))
        ini.WriteString("settings", "disablepremiumcheck", IIf(KryptonCheckBoxDisablePremiumCheck.Checked, "true", "false"))
    End Sub

    ''' <summary>
    ''' English is always the first item, followed by the names from GetLanguages. A stored
    ''' "english" selects "English". With no match, no item is selected.
    ''' </summary>
    Protected Sub Initialize_ComboBoxLanguage()
        Me.KryptonComboBoxLanguage.Items.Clear()
        Me.KryptonComboBoxLanguage.Items.Add("English")
        Dim languages As String() = GetLanguages()
        For Each language As String In languages
            Me.KryptonComboBoxLanguage.Items.Add(language)
        Next

        For Each s As String In KryptonComboBoxLanguage.Items
            ' Selecting an item raises SelectedIndexChanged. The handler then returns at its first
            ' check because the lowercased name already equals selectedlanguage.
            If LCase(s) = LCase(selectedlanguage) Then KryptonComboBoxLanguage.SelectedItem = s
        Next
    End Sub

    Private Sub KryptonComboBoxLanguage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonComboBoxLanguage.SelectedIndexChanged
        ' This guard skips the file write and retranslation when the selection matches the stored
        ' language, as during Initialize_ComboBoxLanguage.
        If (selectedlanguage = LCase(KryptonComboBoxLanguage.SelectedItem.ToString)) Then Exit Sub
        selectedlanguage = LCase(KryptonComboBoxLanguage.SelectedItem.ToString)

        Dim strUserAppData As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        Dim ini As New IniFile(strUserAppData & "\obnovik.ini")
        ini.WriteString("settings", "language", selectedlanguage)

        ' The main form is translated first, then this panel's own captions.
        MainForm.TranslateAll()
        ReTranslate()
    End Sub

    ''' <summary>
    ''' Config is loaded before the language list is filled. A CheckedChanged raised during loading
    ''' therefore saves flags only and never the language.
    ''' </summary>
    Private Sub ucSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadConfig()
        ReTranslate()
        Initialize_ComboBoxLanguage()
    End Sub

    ''' <summary>
    ''' Checking the box stores the entry assembly's location under "ObnoVik". Unchecking it removes
    ''' that entry.
    ''' </summary>
    Private Sub SaveAutostart()
        If Me.KryptonCheckBoxApplicationAutostart.Checked Then
            LocalRegistry.AddCurrentKey("ObnoVik", System.Reflection.Assembly.GetEntryAssembly.Location)
        Else
            LocalRegistry.RemoveCurrentKey("ObnoVik")
        End If
    End Sub

    Private Sub KryptonCheckBoxApplicationAutostart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxApplicationAutostart.CheckedChanged
        SaveAutostart()
    End Sub

    Private Sub KryptonCheckBoxConnectOnStartup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxConnectOnStartup.CheckedChanged
        SaveConfigFile()
    End Sub

    Private Sub KryptonCheckBoxAutomaticReconnect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxAutomaticReconnect.CheckedChanged
        ' Automatic reconnect is refused while cs has an empty username or password. Unchecking
        ' the box inside the handler raises CheckedChanged again, so the nested call and this one
        ' both save the flag as "false".
        If Me.KryptonCheckBoxAutomaticReconnect.Checked AndAlso (cs.username = String.Empty Or cs.password = String.Empty) Then
            MsgBox(Translate("You must select remember username and password on the dashboard for automatic reconnect to work."))
            KryptonCheckBoxAutomaticReconnect.Checked = False
        End If
        SaveConfigFile()
    End Sub

    Private Sub KryptonCheckBoxDisplayNotifications_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxDisplayNotifications.CheckedChanged
        SaveConfigFile()
    End Sub

    Private Sub KryptonCheckBoxVerifyConnection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxVerifyConnection.CheckedChanged
        SaveConfigFile()
    End Sub

    Private Sub KryptonCheckBoxBypassFirewall_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxBypassFirewall.CheckedChanged
        SaveConfigFile()
    End Sub

    Private Sub KryptonCheckBoxDisablePremiumCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxDisablePremiumCheck.CheckedChanged
        SaveConfigFile()
    End Sub
End Class
