''' <summary>
''' Error dialog that starts compact. The details button enlarges the form to 441 by 340, shows the
''' details group box and hides itself, and OK closes the dialog with an OK result.
''' </summary>
Public Class dlgErrorDescription
    Private Sub KryptonButtonDetails_Click(sender As Object, e As EventArgs) Handles KryptonButtonDetails.Click
        Me.SuspendLayout()
        Me.Size = New Size(441, 340)
        Me.KryptonGroupBoxDetails.Visible = True
        Me.KryptonButtonDetails.Visible = False
        Me.ResumeLayout(True)
    End Sub

    Private Sub KryptonButtonOk_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButtonOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
