''' <summary>
''' A user control that shows the signed-in user's account details. GetAPIContents fetches the
''' details and switches between the account group box and a not-logged-in notice. ReTranslate sets
''' the header texts, and the Load handler calls it.
''' </summary>
Public Class ucMainAccount
    Implements ITranslateable
    Public Sub GetAPIContents()
        ' With no cs object, the notice is shown and nothing is fetched.
        If cs Is Nothing Then
            GroupBoxNotLoggedIn.Visible = True
            GroupBoxAccount.Visible = False
            Exit Sub
        End If
        ' An empty username gives the same result as a missing cs.
        If cs.username.Length > 0 Then
            Dim api As New API.UserAccountInformation
            Dim ds As DataSet = api.GetAccountInformation(cs.username)
            ' Only the first row of the first table is read, so the result must contain at least
            ' one row.
            LabelUsername.Text = ds.Tables(0).Rows(0)("username").ToString
            LabelEmail.Text = ds.Tables(0).Rows(0)("email").ToString
            LabelNewsletter.Text = IIf(ds.Tables(0).Rows(0)("newsletter"), "Ja", "Nej")
            ' IIf evaluates both branches, so premium_days_left is read even for free accounts. A
            ' premium account with 12 days left shows "Premium (12 days left)".
            LabelAccount.Text = IIf(ds.Tables(0).Rows(0)("is_premium"), "Premium (" & ds.Tables(0).Rows(0)("premium_days_left").ToString & " " & Translate("days left") & ")", Translate("Free"))
            LabelCreatedDate.Text = ds.Tables(0).Rows(0)("created_date").ToString
            GroupBoxNotLoggedIn.Visible = False
            GroupBoxAccount.Visible = True
        Else
            GroupBoxNotLoggedIn.Visible = True
            GroupBoxAccount.Visible = False
        End If

    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        LabelUsernameHeader.Text = Translate("Username")
        LabelEmailHeader.Text = Translate("E-mail")
        LabelNewsletterHeader.Text = Translate("Newsletter")
        LabelAccountHeader.Text = Translate("Account")
        LabelAccountCreated.Text = Translate("Account created")
        GroupBoxNotLoggedIn.Text = Translate("Account")
        GroupBoxAccount.Text = Translate("Account")
        LabelLoginRequired.Text = Translate("Unable to determine account details when disconnected")
    End Sub

    Private Sub ucMainAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the headers are set on load; account data waits until GetAPIContents is called.
        ReTranslate()
    End Sub
End Class
