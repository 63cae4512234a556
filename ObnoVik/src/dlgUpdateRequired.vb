Imports System.IO
Imports System.ComponentModel

Public Class dlgUpdateRequired
    Implements ITranslateable

    Private WithEvents wc As System.Net.WebClient = New System.Net.WebClient
    ''' <summary>
    ''' Set only on the worker thread in BackgroundWorker1_DoWork and read on completion, it stays
    ''' False unless a downloaded install.exe larger than 2048 bytes exists.
    ''' </summary>
    Public _DownloadCompleted As Boolean = False

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Application.Exit()
    End Sub

    Private Sub ButtonInstall_Click(sender As Object, e As EventArgs) Handles ButtonInstall.Click
        SigDisconnect(True, True)

        ' Both buttons stay disabled while the worker runs, so no second download can start; a
        ' completion path that does not exit re-enables them.
        ButtonInstall.Enabled = False
        ButtonCancel.Enabled = False

        PictureBoxProgress.Visible = True
        LabelProgress.Visible = True

        ' The download runs off the UI thread, and BackgroundWorker1_RunWorkerCompleted decides
        ' what happens next from _DownloadCompleted.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub wc_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        DownloadCompleted()
    End Sub

    ''' <summary>
    ''' Starts install.exe from the current directory through the shell; if the start raises
    ''' Win32Exception the buttons come back so the user can retry or quit, otherwise the
    ''' application exits.
    ''' </summary>
    Private Sub DownloadCompleted()
        Dim pi As ProcessStartInfo = New ProcessStartInfo()
        pi.WindowStyle = ProcessWindowStyle.Normal
        pi.UseShellExecute = True
        pi.WorkingDirectory = Environment.CurrentDirectory
        pi.FileName = "install.exe"

        Try
            Process.Start(pi)
        Catch err As Win32Exception
            ButtonInstall.Enabled = True
            ButtonCancel.Enabled = True
            Return
        End Try

        Application.Exit()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' With no proxy, the WebClient connects directly.
        wc.Proxy = Nothing

        ' Removing an old copy first means the later existence and size check reflects only this
        ' download.
        If File.Exists("install.exe") Then File.Delete("install.exe")
        Application.DoEvents()

        Try
            wc.DownloadFile("https://www.vendor.example/client/install.exe", "install.exe")

            If File.Exists("install.exe") Then
                ' A 1500-byte file fails this check, so the flag stays False and the user gets the
                ' buttons back instead of an installer launch.
                If (New System.IO.FileInfo("install.exe").Length > 2048) Then _DownloadCompleted = True
            End If
        Catch err As System.Net.WebException
            ' Only WebException is caught here; the user is told to install manually and the
            ' application ends.
            MsgBox("Kan inte ladda ner installationsfil, vänligen besök www.vendor.example och installera klienten manuellt.", MsgBoxStyle.Critical)
            Application.Exit()
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If _DownloadCompleted = True Then
            DownloadCompleted()
        Else
            ButtonInstall.Enabled = True
            ButtonCancel.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Closing the dialog by any means ends the whole application.
    ''' </summary>
    Private Sub dlgUpdateRequired_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        LabelHeader.Text = Translate("A new update is available")
        LabelBody.Text = Translate("The update must be installed before the application may launch")
        GroupBoxChangelog.Text = Translate("Change log")
        LabelProgress.Text = Translate("Downloading installation package")
        ButtonCancel.Text = Translate("Quit")
        ButtonInstall.Text = Translate("Install now")
    End Sub

    Private Sub dlgUpdateRequired_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ReTranslate()
    End Sub
End Class
