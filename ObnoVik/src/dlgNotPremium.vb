''' <summary>
''' Tells the user their subscription has expired and offers a one- or three-month purchase. On
''' load, every caption goes through modTranslate.Translate, so the dialog shows the current
''' language. Clicking Order opens the purchase page for the chosen period in the default browser
''' and closes the dialog with OK. The caller therefore cannot tell an order from a plain
''' confirmation by the result alone.
''' </summary>
Public Class dlgNotPremium
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgNotPremium_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = modTranslate.Translate("Subscription expired")
        KryptonLabelSubscriptionHeader.Text = modTranslate.Translate("Could not connect because your subscription has expired.")
        KryptonLabelSelectProduct.Text = modTranslate.Translate("Select product")
        KryptonRadioButton3Months.Text = modTranslate.Translate("3 months for 129 SEK")
        KryptonRadioButton1Month.Text = modTranslate.Translate("1 month for 49 SEK")
        KryptonButtonCancel.Text = modTranslate.Translate("Cancel")
        KryptonButtonOrder.Text = modTranslate.Translate("Order")
    End Sub

    Private Sub KryptonButtonOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonOrder.Click
        ' Any state other than the three-month option being checked falls through to the one-month
        ' page, including when neither radio button is selected.
        If KryptonRadioButton3Months.Checked Then
            Process.Start("https://www.subscriptionshop.example/sv/controlpanel/purchase/3")
        Else
            Process.Start("https://www.subscriptionshop.example/sv/controlpanel/purchase/1")
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
