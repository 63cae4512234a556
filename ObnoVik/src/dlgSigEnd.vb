''' <summary>
''' Confirms that the user wants to quit and warns that the connection stops being secured once the
''' program closes. The two handlers share the 'fast_application_exit' flag in obnovik.ini, which
''' sits in the local application data folder. The Yes button can set this flag, and while it reads
''' 'true' the load handler answers Yes at once without showing any choice. ReTranslate fills the
''' captions and can also be called through ITranslateable.
''' </summary>
Public Class dlgSigEnd
    Implements ITranslateable

    Private Sub dlgSigEnd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load ini file in AppData and check settings
        Dim appPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim SetFile As New IniFile(appPath & "\obnovik.ini")

        Dim setting As String

        setting = SetFile.GetString("settings", "fast_application_exit", "false")
        ' The comparison is exact and case-sensitive, so only the literal 'true' written by the
        ' Yes handler skips the dialog. A missing key defaults to 'false', so the dialog is shown.
        If setting = "true" Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()
        Else
            ReTranslate()
        End If
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        LabelHeader.Text = modTranslate.Translate("Quit")
        LabelBody1.Text = modTranslate.Translate("You have chosen to exit this program")
        LabelBody2.Text = modTranslate.Translate("Your connection will not be secure when application is closed")
        LabelBody3.Text = modTranslate.Translate("Do you want to close the program?")
        CheckBoxRemember.Text = modTranslate.Translate("Dont ask again")
        KryptonButtonYes.Text = modTranslate.Translate("Yes")
        KryptonButtonCancel.Text = modTranslate.Translate("Cancel")
    End Sub

    Private Sub KryptonButtonYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonYes.Click
        Dim appPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        ' The flag is only ever written as 'true' here, and nothing in this dialog sets it back.
        If CheckBoxRemember.Checked = True Then
            ' Load ini file in AppData and write settings
            Dim SetFile As New IniFile(appPath & "\obnovik.ini")
            SetFile.WriteString("settings", "fast_application_exit", "true")
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub


End Class
