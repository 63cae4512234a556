''' <summary>
''' Shown by SigConnect when the account has not accepted the new terms. Agree records the
''' acceptance for the user being connected, so the next connect goes past this step.
''' </summary>
Public Class dlgNewTac
    Implements ITranslateable

    Private Sub dlgNewTac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReTranslate()
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        LabelHeader.Text = modTranslate.Translate("New terms and conditions")
        LabelBody1.Text = modTranslate.Translate("Our terms and conditions have changed")
        LabelBody2.Text = modTranslate.Translate("You must agree to the new terms and conditions before you can connect")
        KryptonButtonAgree.Text = modTranslate.Translate("Agree")
        KryptonButtonCancel.Text = modTranslate.Translate("Cancel")
    End Sub

    Private Sub KryptonButtonAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonAgree.Click
        Dim agree As New API.UserAgreeNewTac
        agree.AgreeNewTac(modMain.cs.username)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
