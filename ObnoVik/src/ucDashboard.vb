' Provides the connection dashboard: sign-in fields, a server location picker, a language picker
' and a live view of the connection log. Loading reads saved credentials into the fields,
' translates the captions, rebuilds both pickers and enables or disables the inputs to match
' modMain.IsConnected. The location and language choices are kept in an ini file under local
' application data, read when the pickers are built and written back when the selection changes.
' Connecting and disconnecting go through modMain.SigConnect and SigDisconnect, and the shared cs
' settings object and the main form's quick-connect menu item are kept in step with the remember
' checkbox.
#Region "Imports"

Imports ObnoVik.modMain
Imports ObnoVik.modTranslate

#End Region

Public Class ucDashboard
    Implements ITranslateable

#Region "Interface Functions"

    Public Sub GetAPIContents()
        ' we don't need this
    End Sub

    ''' <summary>
    ''' Resets every caption to the current language, then rebuilds the location list, because its
    ''' entries are translated text and Items.Clear drops the old wording.
    ''' </summary>
    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        Me.KryptonGroupBoxConnect.Text = Translate("Connect")
        Me.KryptonLabelUsername.Text = Translate("Username")
        Me.KryptonLabelPassword.Text = Translate("Password")
        Me.KryptonButtonConnect.Text = Translate("Connect")
        Me.KryptonButtonDisconnect.Text = Translate("Disconnect")
        Me.KryptonCheckBoxRememberUsernamePassword.Text = Translate("Remember username and password")
        Me.KryptonLabelConnectTo.Text = Translate("Connect to")
        Me.TabPageLanguage.Text = Translate("Language")
        Me.TabPageConnectionLog.Text = Translate("Connection log")

        LoadCountryBox()
    End Sub

#End Region

    ''' <summary>
    ''' Fills the sign-in fields from a fresh ClientSettings only when both username and password
    ''' are non-empty; otherwise it treats the saved credentials as absent and shows no
    ''' quick-connect item.
    ''' </summary>
    Private Sub LoadConfig()
        cs = New ClientSettings()
        If cs.password = "" Or cs.username = "" Then
            ' Any error from Clear is swallowed, so a missing store does not stop the dashboard
            ' from loading.
            Try
                ClientSettings.Clear()
            Catch ex As Exception

            End Try

            Me.KryptonCheckBoxRememberUsernamePassword.Checked = False
            modMain.MainForm.QuickConnectToolStripMenuItem.Visible = False
        Else
            Me.KryptonTextBoxUsername.Text = cs.username
            Me.KryptonTextBoxPassword.Text = cs.password
            Me.KryptonCheckBoxRememberUsernamePassword.Checked = True
            modMain.MainForm.QuickConnectToolStripMenuItem.Visible = True
        End If

        LoadCountryBox()

    End Sub

    Private Sub LoadCountryBox()
        ' The saved code is read from the "settings" section; with no entry it falls back to "SE",
        ' which selects index 0.
        Dim appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim ini As New IniFile(appDataPath & "\obnovik.ini")
        Dim selected_country As String = ini.GetString("settings", "selected_country", "SE")

        ' The item order here is the index order used by both Select Case blocks in this class, so
        ' adding, removing or moving an entry means renumbering both blocks in the same way.
        With Me.KryptonComboBoxCountrySelection
            .Items.Clear()
            .Items.Add(Translate("Sweden - Nacka (default)"))
            .Items.Add(Translate("Sweden - Bromma"))
            .Items.Add(Translate("Sweden - Stockholm"))
            .Items.Add(Translate("Netherlands - Amsterdam Loc1"))
            .Items.Add(Translate("Netherlands - Amsterdam Loc2"))
            .Items.Add(Translate("United Kingdom - London Loc1"))
            .Items.Add(Translate("United Kingdom - London Loc2"))
            .Items.Add(Translate("Ireland - Dublin"))
            .Items.Add(Translate("Switzerland - Zürich Loc1"))
            .Items.Add(Translate("Switzerland - Zürich Loc2"))
            .Items.Add(Translate("France - Paris"))
            .Items.Add(Translate("Germany - Frankfurt Loc1"))
            .Items.Add(Translate("Germany - Frankfurt Loc2"))
            .Items.Add(Translate("Germany - Hamburg"))
            .Items.Add(Translate("Denmark - Copenhagen"))
            .Items.Add(Translate("United States of America - Manassas"))
            .Items.Add(Translate("United States of America - Denver"))
            .Items.Add(Translate("United States of America - New York Loc1"))
            .Items.Add(Translate("United States of America - New York Loc2"))
            .Items.Add(Translate("United States of America - Los Angeles"))
            .Items.Add(Translate("United States of America - Miami"))
            .Items.Add(Translate("United States of America - Kansas City"))
            .Items.Add(Translate("Ukraine - Kiev"))
            .Items.Add(Translate("Luxembourg - Steinsel"))
            .Items.Add(Translate("Finland - Helsinki"))
            .Items.Add(Translate("Norway - Oslo"))
            .Items.Add(Translate("Romania - Bukarest"))
            .Items.Add(Translate("Russia - St. Petersburg"))
            .Items.Add(Translate("Canada - Toronto"))
            .Items.Add(Translate("Random"))

            ' Comparison is done in upper case because the selection handler writes mixed-case
            ' codes. For example a stored "US_Denver" becomes "US_DENVER" and selects index 16. A
            ' code that matches no case leaves the box without a selection.
            Select Case UCase(selected_country)
                Case "SE"
                    .SelectedIndex = 0
                Case "SE_BROMMA"
                    .SelectedIndex = 1
                Case "SE_STOCKHOLM"
                    .SelectedIndex = 2
                Case "NL_LOC1"
                    .SelectedIndex = 3
                Case "NL"
                    .SelectedIndex = 4
                Case "UK"
                    .SelectedIndex = 5
                Case "UK_LOC2"
                    .SelectedIndex = 6
                Case "IE"
                    .SelectedIndex = 7
                Case "CH"
                    .SelectedIndex = 8
                Case "CH_LOC2"
                    .SelectedIndex = 9
                Case "FR"
                    .SelectedIndex = 10
                Case "DE_FRANKFURT_LOC1"
                    .SelectedIndex = 11
                Case "DE"
                    .SelectedIndex = 12
                Case "DE_HAMBURG"
                    .SelectedIndex = 13
                Case "DK"
                    .SelectedIndex = 14
                Case "US"
                    .SelectedIndex = 15
                Case "US_DENVER"
                    .SelectedIndex = 16
                Case "US_NEWYORK_LOC1"
                    .SelectedIndex = 17
                Case "US_NEWYORK"
                    .SelectedIndex = 18
                Case "US_LOSANGELES"
                    .SelectedIndex = 19
                Case "US_MIAMI"
                    .SelectedIndex = 20
                Case "US_KANSAS"
                    .SelectedIndex = 21
                Case "UA"
                    .SelectedIndex = 22
                Case "LU"
                    .SelectedIndex = 23
                Case "FI"
                    .SelectedIndex = 24
                Case "NO"
                    .SelectedIndex = 25
                Case "RO"
                    .SelectedIndex = 26
                Case "RU"
                    .SelectedIndex = 27
                Case "CA"
                    .SelectedIndex = 28
                Case "XX"
                    .SelectedIndex = 29
            End Select
        End With

    End Sub

    ''' <summary>
    ''' LoadConfig runs before ReTranslate, so the location box is built twice on load; the language
    ''' box is built last because its selection handler calls ReTranslate.
    ''' </summary>
    Private Sub ucDashboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadConfig()
        ReTranslate()
        Initialize_ComboBoxLanguage()

        ' Connect and Disconnect are set as opposites, and the credential fields are locked while
        ' a connection exists.
        If modMain.IsConnected Then
            Me.KryptonButtonConnect.Enabled = False
            Me.KryptonButtonDisconnect.Enabled = True
            Me.KryptonTextBoxUsername.Enabled = False
            Me.KryptonTextBoxPassword.Enabled = False
        Else
            Me.KryptonButtonConnect.Enabled = True
            Me.KryptonButtonDisconnect.Enabled = False
            Me.KryptonTextBoxUsername.Enabled = True
            Me.KryptonTextBoxPassword.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Both fields are checked before returning, so each empty field shows its own validator label
    ''' in a single pass rather than only the first one.
    ''' </summary>
    Public Sub DoConnect()

        If Me.KryptonTextBoxUsername.Text.Length < 1 Then
            Me.LabelValidatorUsername.Visible = True
        Else
            Me.LabelValidatorUsername.Visible = False
        End If

        If Me.KryptonTextBoxPassword.Text.Length < 1 Then
            Me.LabelValidatorPassword.Visible = True
        Else
            Me.LabelValidatorPassword.Visible = False
        End If

        If Me.KryptonTextBoxUsername.Text.Length < 1 Or Me.KryptonTextBoxPassword.Text.Length < 1 Then
            Beep()
            Exit Sub
        End If

        ' When remember is checked, the settings are built from the two fields through the
        ' two-argument constructor. Otherwise cs holds the credentials only in memory and the
        ' stored copy is cleared, with any error from Clear ignored.
        If Me.KryptonCheckBoxRememberUsernamePassword.Checked Then
            cs = New ClientSettings(Me.KryptonTextBoxUsername.Text, Me.KryptonTextBoxPassword.Text)
        Else
            cs = New ClientSettings()
            cs.username = Me.KryptonTextBoxUsername.Text
            cs.password = Me.KryptonTextBoxPassword.Text
            Try
                ClientSettings.Clear()
            Catch ex As Exception

            End Try
        End If

        ' The button and fields are locked before SigConnect so a second Enter or click cannot
        ' start another connect. Disconnect is not enabled here.
        Me.KryptonButtonConnect.Enabled = False
        Me.KryptonTextBoxUsername.Enabled = False
        Me.KryptonTextBoxPassword.Enabled = False

        modMain.SigConnect(Me.KryptonTextBoxUsername.Text, Me.KryptonTextBoxPassword.Text)

        ' Without remember, the fields are emptied after SigConnect has already received their
        ' values as arguments.
        If Me.KryptonCheckBoxRememberUsernamePassword.Checked = False Then
            Me.KryptonTextBoxUsername.Text = String.Empty
            Me.KryptonTextBoxPassword.Text = String.Empty
        End If

    End Sub

    Private Sub KryptonButtonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonConnect.Click
        DoConnect()

    End Sub

    ''' <summary>
    ''' "English" is always the first entry, followed by whatever GetLanguages returns.
    ''' </summary>
    Protected Sub Initialize_ComboBoxLanguage()
        Me.KryptonComboBoxLanguage.Items.Clear()
        Me.KryptonComboBoxLanguage.Items.Add("English")

        Dim languages As String() = modTranslate.GetLanguages

        For Each language As String In languages
            Me.KryptonComboBoxLanguage.Items.Add(language)
        Next

        ' The match ignores case, so "English" matches a selectedlanguage of "english". If several
        ' entries match, the last one stays selected.
        For Each item As String In Me.KryptonComboBoxLanguage.Items
            If LCase(item) = LCase(selectedlanguage) Then
                Me.KryptonComboBoxLanguage.SelectedItem = item
            End If
        Next

    End Sub

    ''' <summary>
    ''' selectedlanguage is kept in lower case, so reselecting the same language, or the initial
    ''' selection made by Initialize_ComboBoxLanguage, changes nothing when it already matches.
    ''' </summary>
    Private Sub KryptonComboBoxLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonComboBoxLanguage.SelectedIndexChanged
        If selectedlanguage <> LCase(Me.KryptonComboBoxLanguage.SelectedItem.ToString) Then
            selectedlanguage = LCase(Me.KryptonComboBoxLanguage.SelectedItem.ToString)
            Dim appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            Dim ini As New IniFile(appDataPath & "\obnovik.ini")
            ' The language is saved before TranslateAll so that the file and the shared value
            ' agree. ReTranslate then updates this control's own captions and rebuilds the
            ' location list.
            ini.WriteString("settings", "language", selectedlanguage)
            MainForm.TranslateAll()
            ReTranslate()
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the whole log file on every tick and replaces the text box contents with it.
    ''' </summary>
    Private Sub TimerCheckLog_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCheckLog.Tick
        Try
            Dim appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            ' FileShare.ReadWrite lets the file be opened while another writer still holds it open
            ' for writing.
            Dim fstream As New System.IO.FileStream(appDataPath & "\obnovik.log", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Dim stream As New System.IO.StreamReader(fstream)
            Dim text As String = stream.ReadToEnd()
            stream.Close()
            fstream.Close()
            fstream.Dispose()
            Me.KryptonTextBoxConnectionLog.Text = text
            ' Placing the caret after the last character keeps the newest log lines at the
            ' insertion point.
            Me.KryptonTextBoxConnectionLog.SelectionStart = Me.KryptonTextBoxConnectionLog.Text.Length
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The note is appended to a file opened by relative name, so it lands in the process's current
    ''' directory, not in local application data. A failure to write it is ignored, so SigDisconnect
    ''' still runs.
    ''' </summary>
    Private Sub KryptonButtonDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonDisconnect.Click
        Try
            Dim outFile As New IO.StreamWriter("obnovik_error.log", True)
            Dim timestamp As String = DateTime.Now.ToString
            outFile.WriteLine(timestamp & " :: " & "Disconnecting, user action")
            outFile.Close()
        Catch ex As Exception
        End Try
        modMain.SigDisconnect(True, True)
    End Sub

    ''' <summary>
    ''' Enter works only while the Connect button is enabled, so pressing Enter during or after a
    ''' connection does nothing, just as the disabled button would.
    ''' </summary>
    Private Sub KryptonTextBoxUsername_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KryptonTextBoxUsername.KeyUp
        If e.KeyCode = Keys.Enter Then
            If Me.KryptonButtonConnect.Enabled = True Then
                DoConnect()
            End If
        End If
    End Sub

    Private Sub KryptonTextBoxPassword_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KryptonTextBoxPassword.KeyUp
        If e.KeyCode = Keys.Enter Then
            If Me.KryptonButtonConnect.Enabled = True Then
                DoConnect()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the selected index back into the stored code, using the same order as LoadCountryBox.
    ''' An index of -1, or any index outside 0 to 29, writes nothing.
    ''' </summary>
    Private Sub KryptonComboBoxCountrySelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonComboBoxCountrySelection.SelectedIndexChanged
        Dim appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim ini As New IniFile(appDataPath & "\obnovik.ini")

        Select Case Me.KryptonComboBoxCountrySelection.SelectedIndex
            Case 0
                ini.WriteString("settings", "selected_country", "SE")
            Case 1
                ini.WriteString("settings", "selected_country", "SE_Bromma")
            Case 2
                ini.WriteString("settings", "selected_country", "SE_Stockholm")
            Case 3
                ini.WriteString("settings", "selected_country", "NL_Loc1")
            Case 4
                ini.WriteString("settings", "selected_country", "NL")
            Case 5
                ini.WriteString("settings", "selected_country", "UK")
            Case 6
                ini.WriteString("settings", "selected_country", "UK_Loc2")
            Case 7
                ini.WriteString("settings", "selected_country", "IE")
            Case 8
                ini.WriteString("settings", "selected_country", "CH")
            Case 9
                ini.WriteString("settings", "selected_country", "CH_Loc2")
            Case 10
                ini.WriteString("settings", "selected_country", "FR")
            Case 11
                ini.WriteString("settings", "selected_country", "DE_FRANKFURT_LOC1")
            Case 12
                ini.WriteString("settings", "selected_country", "DE")
            Case 13
                ini.WriteString("settings", "selected_country", "DE_Hamburg")
            Case 14
                ini.WriteString("settings", "selected_country", "DK")
            Case 15
                ini.WriteString("settings", "selected_country", "US")
            Case 16
                ini.WriteString("settings", "selected_country", "US_Denver")
            Case 17
                ini.WriteString("settings", "selected_country", "US_NewYork_Loc1")
            Case 18
                ini.WriteString("settings", "selected_country", "US_NewYork")
            Case 19
                ini.WriteString("settings", "selected_country", "US_LosAngeles")
            Case 20
                ini.WriteString("settings", "selected_country", "US_Miami")
            Case 21
                ini.WriteString("settings", "selected_country", "US_Kansas")
            Case 22
                ini.WriteString("settings", "selected_country", "UA")
            Case 23
                ini.WriteString("settings", "selected_country", "LU")
            Case 24
                ini.WriteString("settings", "selected_country", "FI")
            Case 25
                ini.WriteString("settings", "selected_country", "NO")
            Case 26
                ini.WriteString("settings", "selected_country", "RO")
            Case 27
                ini.WriteString("settings", "selected_country", "RU")
            Case 28
                ini.WriteString("settings", "selected_country", "CA")
            Case 29
                ini.WriteString("settings", "selected_country", "XX")
        End Select

        ' The server information icon is hidden after any selection change, whether a code was
        ' written or not.
        Me.PictureBoxServerInformation.Visible = False

    End Sub

    ''' <summary>
    ''' The tooltip text is set on each hover, so it always uses the current language.
    ''' </summary>
    Private Sub PictureBoxServerInformation_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxServerInformation.MouseEnter
        ToolTip1.SetToolTip(Me.PictureBoxServerInformation, Translate("Trafic information may be logged at the selected location."))
    End Sub

    ''' <summary>
    ''' Unchecking clears the stored credentials, with any error ignored, and replaces cs with a
    ''' fresh instance. Checking writes nothing here and only shows the quick-connect item;
    ''' credentials are taken from the fields the next time DoConnect runs.
    ''' </summary>
    Private Sub KryptonCheckBoxRememberUsernamePassword_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonCheckBoxRememberUsernamePassword.CheckedChanged
        If Me.KryptonCheckBoxRememberUsernamePassword.Checked = False Then
            Try
                ClientSettings.Clear()
            Catch ex As Exception

            End Try

            cs = New ClientSettings()
            modMain.MainForm.QuickConnectToolStripMenuItem.Visible = False
        Else
            modMain.MainForm.QuickConnectToolStripMenuItem.Visible = True
        End If
    End Sub
End Class
