''' <summary>
''' Acts as a crash dialog: on load it hides the other open forms and focuses the email box, then
''' lets the user quit or relaunch the executable. Both buttons call SendReport first. SendReport
''' posts the email, description and error text only when the submit checkbox is ticked, and a
''' failed post shows a message without stopping the exit.
''' </summary>
Public Class dlgCrashReport
    Private Sub dlgCrashReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit closes forms with a different close reason, so it does not re-enter
        ' this branch.
        If e.CloseReason = CloseReason.UserClosing Then
            Application.Exit()
        End If
    End Sub
    Private Sub dlgCrashReport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        For Each _Form As Form In Application.OpenForms
            _Form.Hide()
        Next
        Me.TextBoxEmail.Focus()
    End Sub

    Private Sub ButtonQuit_Click(sender As System.Object, e As System.EventArgs) Handles ButtonQuit.Click
        SendReport()
        Application.Exit()
    End Sub


    Private Sub ButtonRestart_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRestart.Click
        SendReport()
        Try
            Dim _RestartProcessinfo As New ProcessStartInfo()
            _RestartProcessinfo.WindowStyle = ProcessWindowStyle.Normal
            _RestartProcessinfo.UseShellExecute = True
            ' The new instance starts in the current working directory and from the same
            ' executable path as this one.
            _RestartProcessinfo.WorkingDirectory = Environment.CurrentDirectory
            _RestartProcessinfo.FileName = Application.ExecutablePath
            System.Diagnostics.Process.Start(_RestartProcessinfo)
            ' This process exits after the launch, so the new instance replaces it.
            Application.Exit()
        Catch _Err As Exception
            ' The process still exits when the relaunch fails.
            MsgBox("Kunde inte starta om, stänger ner...", MsgBoxStyle.Critical)
            Application.Exit()
        End Try
    End Sub
    Private Sub SendReport()
        If CheckBoxSubmit.Checked Then
            Try
                Dim _CrashReport = New CrashReport("https://crash.example/client2/api.php?a=crashreport")
                _CrashReport.AddItem("MAIL", TextBoxEmail.Text)
                _CrashReport.AddItem("DESCRIPTION", TextBoxMessage.Text)
                _CrashReport.AddItem("ERROR", TextBoxError.Text)
                _CrashReport.Post()
            Catch _Err As Exception
                MsgBox("Kunde inte skicka rapport", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub
End Class
