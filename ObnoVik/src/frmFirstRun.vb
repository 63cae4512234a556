' Sets up the first-run screen that offers a choice of interface language and either opens the
' main window on the dashboard or just closes. On load, the language list is filled before the
' labels are translated. Choosing a language stores it in a per-user ini file and retranslates
' this form and the main form.
Imports System.Environment

Public Class frmFirstRun
    Implements ITranslateable

    Sub ReTranslate() Implements ITranslateable.ReTranslate
        Me.Text = Translate("BelreVel is now installed")
        Me.LabelHeader.Text = Translate("BelreVel is now installed")
        Me.LabelBody1.Text = Translate("Congratulations, BelreVel is now installed")
        Me.LabelBody2.Text = Translate("You can find the icon in the system tray")
        Me.LabelBody3.Text = Translate("Would you like to connect now?")
        Me.KryptonButtonYes.Text = Translate("Yes")
        Me.KryptonButtonCancel.Text = Translate("No, let me choose when to connect")
        Me.LabelLanguage.Text = Translate("Language")
        
    End Sub

    ''' <summary>
    ''' The combo box is filled first because preselecting an item there can raise
    ''' SelectedIndexChanged, which saves and applies the language before the final ReTranslate.
    ''' </summary>
    Private Sub frmFirstRun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Initialize_ComboBoxLanguage()
        ReTranslate()
    End Sub


    ''' <summary>
    ''' English is always the first entry, followed by whatever GetLanguages returns. The entry
    ''' matching selectedlanguage, ignoring case, is then selected; if nothing matches, no item is
    ''' selected.
    ''' </summary>
    Protected Sub Initialize_ComboBoxLanguage()
        ComboBoxLanguage.Items.Clear()
        ComboBoxLanguage.Items.Add("English")

        Dim txtarray As String() = GetLanguages()
        For Each txt As String In txtarray
            ComboBoxLanguage.Items.Add(txt)
        Next

        For Each item As String In ComboBoxLanguage.Items
            If LCase(item) = LCase(selectedlanguage) Then
                ComboBoxLanguage.SelectedItem = item
            End If
        Next
    End Sub

    Private Sub ComboBoxLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxLanguage.SelectedIndexChanged
        ' The name is stored in lowercase, so "English" is saved as "english".
        selectedlanguage = LCase(ComboBoxLanguage.SelectedItem.ToString())
        Dim userappdata = GetFolderPath(SpecialFolder.LocalApplicationData)

        Dim oinifile As New IniFile(userappdata + "\obnovik.ini")
        oinifile.WriteString("settings", "language", selectedlanguage)
        ReTranslate()

        ' Retranslation of the main window is skipped while it does not exist yet.
        If MainForm IsNot Nothing Then
            MainForm.TranslateAll()
        End If

    End Sub

    Private Sub KryptonButtonCancel_Click(sender As Object, e As EventArgs) Handles KryptonButtonCancel.Click
        Close()
        Dispose()
    End Sub

    Private Sub KryptonButtonYes_Click(sender As Object, e As EventArgs) Handles KryptonButtonYes.Click
        ' DoEvents lets the hide take effect on screen before the main window appears.
        Me.Hide()
        Application.DoEvents()
        MainForm.Show()
        MainForm.SetActiveModule(frmNewLayout.UIModule.Dashboard)
        ' The cast relies on SetActiveModule having just made the dashboard control the current
        ' MainControler.
        CType(MainForm.MainControler, ucDashboard).KryptonTextBoxUsername.Focus()

        Close()
        Dispose()
    End Sub
End Class
