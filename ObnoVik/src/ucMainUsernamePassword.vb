''' <summary>
''' A user control for choosing whether to remember a username and password, kept in cs. On load,
''' LoadConfig fills the fields from cs and then ReTranslate sets the captions. Every edit of either
''' text box, and ticking the checkbox, calls SaveConfig. SaveConfig replaces cs only when both
''' fields are non-empty; otherwise it shows validation labels. Unticking the checkbox calls
''' ClientSettings.Clear.
''' </summary>
Public Class ucMainUsernamePassword
    Implements ITranslateable

    Private Sub ucMainUsernamePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadConfig()

        ReTranslate()
    End Sub

    Private Sub TextBoxUsername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxUsername.TextChanged
        SaveConfig()
    End Sub

    Private Sub TextBoxPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPassword.TextChanged
        SaveConfig()
    End Sub


#Region "Functions"

    Private Sub LoadConfig()

        ' The checkbox starts ticked only when cs holds both a username and a password; if either
        ' is empty, the group is disabled and both boxes are blanked.
        If (cs.username <> String.Empty) And (cs.password <> String.Empty) Then
            CheckBoxRememberUsernamePassword.Checked = True
            GroupBoxLoginInformation.Enabled = True

            Try
                ' Each assignment fires TextChanged and so SaveConfig. After the username is set,
                ' the password box is still empty, so validation fails and cs is kept. After the
                ' password is set, cs is rebuilt with the same values.
                TextBoxUsername.Text = cs.username
                TextBoxPassword.Text = cs.password
            Catch
            End Try
        Else
            CheckBoxRememberUsernamePassword.Checked = False
            GroupBoxLoginInformation.Enabled = False

            TextBoxUsername.Text = ""
            TextBoxPassword.Text = ""
        End If
    End Sub

    Private Sub SaveConfig()

        If CheckBoxRememberUsernamePassword.Checked Then
            Dim lValidate As Boolean = True

            ' Both checks run before the early exit, so each empty field shows its own label.
            If TextBoxPassword.Text.Length = 0 Then
                LabelValidatePassword.Visible = True
                lValidate = False
            Else
                LabelValidatePassword.Visible = False
            End If

            If TextBoxUsername.Text.Length = 0 Then
                LabelValidateUsername.Visible = True
                lValidate = False
            Else
                LabelValidateUsername.Visible = False
            End If

            If lValidate = False Then
                Exit Sub
            End If

            ' cs is replaced only after both fields pass, so a half-typed pair never overwrites
            ' it.
            cs = New ClientSettings(TextBoxUsername.Text, TextBoxPassword.Text)
        Else
            ClientSettings.Clear()
        End If
    End Sub

#End Region

    Private Sub CheckBoxRememberUsernamePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRememberUsernamePassword.CheckedChanged

        If CheckBoxRememberUsernamePassword.Checked Then
            GroupBoxLoginInformation.Enabled = True
            SaveConfig()
        Else
            GroupBoxLoginInformation.Enabled = False
            ' The text boxes keep their contents; only the stored settings are cleared.
            ClientSettings.Clear()
        End If
    End Sub

#Region "Translation - ITranslateable"

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        GroupBoxAccountManagement.Text = Translate("Account management")
        CheckBoxRememberUsernamePassword.Text = Translate("Remember my username and password")
        GroupBoxLoginInformation.Text = Translate("Login information")
        LabelUsername.Text = Translate("Username")
        LabelPassword.Text = Translate("Password")
    End Sub

#End Region

End Class
