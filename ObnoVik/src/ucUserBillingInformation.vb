''' <summary>
''' User control that shows the signed-in user's account details and lets them choose and order a
''' billing plan. ReTranslate sets every caption through Translate and runs on Load. GetAPIContents
''' is not called from Load, so it must be called separately to fill the account labels. It enables
''' the account group only when a username is present. The Order button opens the purchase page for
''' the chosen plan.
''' </summary>
Public Class ucUserBillingInformation : Implements ITranslateable
    Public Sub GetAPIContents()
        If cs Is Nothing Then
            KryptonGroupBoxUserAccount.Enabled = False
            KryptonLabelInformation.Text = Translate("Unable to determine account details when disconnected.")
            Return
        End If
        ' An empty username is handled the same way as the disconnected case.
        If cs.username.Length > 0 Then
            Dim api As New API.UserAccountInformation
            ' Only the first row of the first table is read, so the result is expected to contain
            ' at least one row.
            Dim ds As DataSet = api.GetAccountInformation(cs.username)
            KryptonLabelUsername.Text = ds.Tables(0).Rows(0)("username").ToString
            KryptonLabelNewsletter.Text = IIf(CType(ds.Tables(0).Rows(0)("newsletter"), Boolean), Translate("Yes"), Translate("No"))
            ' IIf evaluates both arms, so premium_days_left is read even for free accounts; for
            ' example, is_premium true with 12 days left shows "12 days left".
            KryptonLabelAccount.Text = IIf(CType(ds.Tables(0).Rows(0)("is_premium"), Boolean), ds.Tables(0).Rows(0)("premium_days_left").ToString & " " & Translate("days left"), Translate("Free"))
            KryptonGroupBoxUserAccount.Enabled = True
            KryptonLabelInformation.Text = Translate("Basic user account information.")
        Else
            KryptonGroupBoxUserAccount.Enabled = False
            KryptonLabelInformation.Text = Translate("Unable to determine account details when disconnected.")
        End If
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        KryptonGroupBoxDescription.Text = Translate("Information")
        KryptonGroupBoxUserAccount.Text = Translate("User account")
        KryptonLabelUsernameCaption.Text = Translate("Username")
        KryptonLabelNewsletterCaption.Text = Translate("Newsletter")
        KryptonLabelAccountCaption.Text = Translate("Account")
        KryptonGroupBoxBillingInformation.Text = Translate("Billing information")
        ' The prices are part of the translation keys, so changing a price also needs matching
        ' translation entries.
        KryptonRadioButton3Months.Text = Translate("3 months for 129 SEK")
        KryptonRadioButton1Month.Text = Translate("1 month for 49 SEK")
        KryptonButtonOrder.Text = Translate("Order")

    End Sub

    Private Sub ucUserBillingInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReTranslate()
    End Sub

    Private Sub KryptonButtonOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonOrder.Click
        ' Any state other than the 3-month option being checked, including no option checked,
        ' opens the 1-month page.
        If KryptonRadioButton3Months.Checked = True Then
            Process.Start("https://www.shop.example/sv/controlpanel/purchase/3")
        Else
            Process.Start("https://www.shop.example/sv/controlpanel/purchase/1")
        End If
    End Sub
End Class

Public Interface ITranslateable
    Sub ReTranslate()
End Interface
