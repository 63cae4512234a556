' First-connection dialog. Loading it records in obnovik.ini, under the user's local application
' data folder, that the first connect has happened, then sets its captions through the translation
' module. The Yes and No buttons each write the chosen autoconnect value to the same file and
' close the dialog with a matching result, so the caller can read the choice from either the file
' or the result.
Imports System.Environment

Public Class dlgFirstConnect
    Implements ITranslateable

    Private Sub dlgFirstConnect_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim appdata = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim config As New IniFile(appdata & "\obnovik.ini")

        ' Written on load, before any button is pressed, so the flag is stored even if the dialog
        ' is closed without a choice.
        config.WriteString("settings", "first_connect", "false")


        'Translate
        ReTranslate()

    End Sub

    ''' <summary>
    ''' Can be called again through ITranslateable to refresh every caption, and Load calls it once.
    ''' </summary>
    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        Me.Text = modTranslate.Translate("You are now connected")

        LabelHeader.Text = modTranslate.Translate("Congratulations!")
        LabelBody1.Text = modTranslate.Translate("You are now connected to BelreVel")
        LabelBody2.Text = modTranslate.Translate("Your connection is secure and anonymous")
        LabelBody3.Text = modTranslate.Translate("Do you want this service to automaticly connect in the future?")

        KryptonButtonYes.Text = modTranslate.Translate("Yes")
        KryptonButtonNo.Text = modTranslate.Translate("No, let me connect manually")



    End Sub

    Private Sub KryptonButtonYes_Click(sender As Object, e As EventArgs) Handles KryptonButtonYes.Click
        Dim appdata = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim config As New IniFile(appdata & "\obnovik.ini")

        config.WriteString("settings", "autoconnect", "true")

        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub KryptonButtonNo_Click(sender As Object, e As EventArgs) Handles KryptonButtonNo.Click
        Dim appdata = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim config As New IniFile(appdata & "\obnovik.ini")

        config.WriteString("settings", "autoconnect", "false")

        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub


End Class
