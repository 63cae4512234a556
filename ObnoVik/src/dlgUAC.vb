''' <summary>
''' Shown at start when the program runs without administrator rights. Restart starts it again
''' elevated and ends this copy; Cancel returns Abort and ends the program.
''' </summary>
Public Class dlgUAC
    Implements ITranslateable

    Private Sub dlgUAC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReTranslate()
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        LabelHeader.Text = modTranslate.Translate("Administrator rights")
        LabelBody1.Text = modTranslate.Translate("ObnoVik needs administrator rights to protect your connection")
        LabelBody2.Text = modTranslate.Translate("Restart the program as administrator to go on, or cancel to quit")
        KryptonButtonRestart.Text = modTranslate.Translate("Restart")
        KryptonButtonCancel.Text = modTranslate.Translate("Cancel")
    End Sub

    ''' <summary>
    ''' RestartElevated only returns when the elevation prompt was refused, and then the dialog
    ''' stays open.
    ''' </summary>
    Private Sub KryptonButtonRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonRestart.Click
        ObnoVik.Client.UAC.RestartElevated()
    End Sub

    Private Sub KryptonButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButtonCancel.Click
        Application.Exit()
    End Sub
End Class
