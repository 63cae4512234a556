''' <summary>
''' Holds the interface settings page, with a notifications checkbox and a language picker, both
''' stored in obnovik.ini under the local application data folder, section settings. On load it
''' reads the stored checkbox value, fills the language list, then translates its own captions.
''' Changing either control writes straight to the ini file, and a new language also triggers
''' MainForm.TranslateAll before this page retranslates.
''' </summary>
Public Class ucMainUserInterface
    Implements ITranslateable

    Private Sub ucMainUserInterface_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadConfig()
        ' Setting SelectedItem here raises SelectedIndexChanged, but because the item already
        ' matches selectedlanguage, the handler skips the write.
        Initialize_ComboBoxLanguage()
        ReTranslate()
    End Sub

    Private Sub CheckBoxShowNotifications_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxShowNotifications.CheckedChanged
        SaveConfig()
    End Sub
    Private Sub LoadConfig()
        Dim appdata_path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim inifile As New IniFile(appdata_path & "\obnovik.ini")

        Dim value As String

        ' "Display notifications" checkbox
        value = inifile.GetString("settings", "display_notifications", "true")
        ' Any value other than exactly "true", such as "True" or "1", leaves the box unchecked;
        ' setting Checked may raise CheckedChanged and save the same value back.
        If value = "true" Then
            CheckBoxShowNotifications.Checked = True
        Else
            CheckBoxShowNotifications.Checked = False
        End If
    End Sub
    Private Sub SaveConfig()
        Dim appdata_path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim inifile As New IniFile(appdata_path & "\obnovik.ini")

        inifile.WriteString("settings", "display_notifications", IIf(CheckBoxShowNotifications.Checked = True, "true", "false"))
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        GroupBoxInterface.Text = Translate("Interface / language")
        CheckBoxShowNotifications.Text = Translate("Display notifications")
    End Sub

    Private Sub ComboBoxLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxLanguage.SelectedIndexChanged
        ' Both sides are compared in lower case, so picking "English" while selectedlanguage is
        ' "english" changes nothing.
        If selectedlanguage <> LCase(ComboBoxLanguage.SelectedItem.ToString) Then
            selectedlanguage = LCase(ComboBoxLanguage.SelectedItem.ToString)

            Dim appdata_path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            Dim inifile As New IniFile(appdata_path & "\obnovik.ini")

            inifile.WriteString("settings", "language", selectedlanguage)

            MainForm.TranslateAll()

            ReTranslate()
        End If
    End Sub
    Protected Sub Initialize_ComboBoxLanguage()
        ComboBoxLanguage.Items.Clear()

        ComboBoxLanguage.Items.Add("English")

        Dim languages As String() = GetLanguages()

        Dim i As String
        For Each i In languages
            ComboBoxLanguage.Items.Add(i)
        Next
        ' The match ignores case; if no item matches, nothing is selected.
        For Each i In ComboBoxLanguage.Items
            If LCase(i) = LCase(selectedlanguage) Then
                ComboBoxLanguage.SelectedItem = i
            End If
        Next
    End Sub
End Class
