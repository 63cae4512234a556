Imports System.Net
Imports System.IO
Imports System.Reflection
Public Class frmMain
    Private Delegate Sub SetControlValueCallback(ByVal oControl As Control, ByVal propName As String, ByVal propValue As Object)

    ''' <summary>
    ''' Sets a property by name, so one routine can update any control from either the UI thread or
    ''' the BackgroundWorker thread. Off the UI thread it re-enters itself through Invoke, so the
    ''' property is set on the thread that owns the control. Names match case-insensitively, so
    ''' "text" sets Text. If no property matches, nothing changes.
    ''' </summary>
    Private Sub SetControlPropertyValue(ByVal oControl As Control, ByVal propName As String, ByVal propValue As Object)
        If oControl.InvokeRequired Then
            Dim callback As New SetControlValueCallback(AddressOf SetControlPropertyValue)
            oControl.Invoke(callback, New Object() {oControl, propName, propValue})
        Else
            Dim t As Type = oControl.GetType()
            Dim props As PropertyInfo() = t.GetProperties()

            For Each p As PropertyInfo In props
                If p.Name.ToUpper() = propName.ToUpper() Then
                    p.SetValue(oControl, propValue, Nothing)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' One client shared by every run. DownloadFile is synchronous and blocks the calling thread
    ''' until the file is written.
    ''' </summary>
    Private WithEvents wc As New Net.WebClient

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate("https://www.vendor.example/changelog.php?lang=en")
        Application.DoEvents()
        Dim check As New CheckForNewVersion

        ' If an update is needed, only the Update button is enabled. Otherwise both bars are
        ' filled, the step shows as finished and Exit is enabled, so the user can go straight
        ' back.
        If check.SoftwareNeedsUpdate() Then
            KryptonButtonUpdate.Enabled = True
            SetControlPropertyValue(KryptonLabelStatus, "text", "Software needs to be updated, version " & CheckForNewVersion.CurrentVersion())
            SetVisibleIcon(PictureBoxNotOk)
        Else
            SetControlPropertyValue(KryptonLabelStatus, "text", "Application is up to date, version " & CheckForNewVersion.CurrentVersion())

            SetControlPropertyValue(ProgressBar1, "value", ProgressBar1.Maximum)
            SetControlPropertyValue(ProgressBar2, "value", ProgressBar2.Maximum)
            SetControlPropertyValue(KryptonLabelStep, "text", "Step 3/3")

            SetVisibleIcon(PictureBoxOk)
            SetControlPropertyValue(KryptonButtonExit, "enabled", True)
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the BackgroundWorker thread, which is why every control change goes through
    ''' SetControlPropertyValue.
    ''' </summary>
    Private Sub BeginUpdateCheck()
        Try
            'Kill processes to prevent file in use
            For Each p As Process In Process.GetProcessesByName("openvpn")
                p.Kill()
            Next
        Catch
        End Try
        ' Each kill loop has its own Try, so a failure killing one process name still lets the
        ' other be killed.
        Try
            For Each p As Process In Process.GetProcessesByName("obnovik")
                p.Kill()
            Next
        Catch
        End Try

        Application.DoEvents()
        SetControlPropertyValue(ProgressBar2, "value", 2)
        SetControlPropertyValue(KryptonLabelStep, "text", "Step 2/3")
        Try
            ' Relative names save into the current working directory. This is the same directory
            ' that IsInsideFolder(".") resolves against.
            wc.DownloadFile("https://www.vendor.example/updatelist.txt", "updatelist.txt")
            If File.Exists("updatelist.txt") Then
                SetControlPropertyValue(KryptonLabelStatus, "text", "Fetching download list...")
                SetVisibleIcon(PictureBoxDownload)
                Application.DoEvents()

                Using sr As New StreamReader("updatelist.txt")
                    Dim text As String = sr.ReadToEnd()
                    ' Example: "a|x.dll" & vbCrLf & "b|y.dll" splits into 2 items, so the maximum
                    ' is 3 and the value starts at 1. Each listed line, written or skipped, then
                    ' adds one.
                    SetControlPropertyValue(ProgressBar1, "maximum", Split(text, vbCrLf).Count() + 1)
                    SetControlPropertyValue(ProgressBar1, "value", 1)
                    For Each line As String In Split(text, vbCrLf)
                        If line = "" Then Continue For
                        ' Each non-empty line is "url|filename". Anything after a second "|" is
                        ' ignored.
                        Dim url As String = Split(line, "|")(0)
                        Dim filename As String = Split(line, "|")(1)
                        SetControlPropertyValue(KryptonLabelStatus, "text", "Downloading " & filename & "...")
                        SetVisibleIcon(PictureBoxDownload)
                        Application.DoEvents()
                        ' Targets that resolve outside the working directory are not downloaded
                        ' but still count toward progress.
                        If Not IsInsideFolder(".", filename) Then
                            SetControlPropertyValue(ProgressBar1, "value", ProgressBar1.Value + 1)
                            Continue For
                        End If
                        wc.DownloadFile(url, filename)
                        SetControlPropertyValue(ProgressBar1, "value", ProgressBar1.Value + 1)
                        Threading.Thread.Sleep(500)
                    Next
                    SetControlPropertyValue(KryptonLabelStatus, "text", "ObnoVik is now updated")
                    SetVisibleIcon(PictureBoxOk)

                    SetControlPropertyValue(KryptonButtonExit, "enabled", True)
                End Using
            End If
        Catch ex As WebException
            SetControlPropertyValue(KryptonLabelStatus, "text", "Error, please update software manually or retry.")
            SetVisibleIcon(PictureBoxNotOk)
            SetControlPropertyValue(KryptonButtonRetry, "visible", True)
            Application.DoEvents()
        End Try

        ' Reached after success or a handled WebException, so step 3 always shows once the method
        ' returns normally.
        SetControlPropertyValue(ProgressBar2, "value", ProgressBar2.Maximum)
        SetControlPropertyValue(KryptonLabelStep, "text", "Step 3/3")
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        BeginUpdateCheck()
    End Sub

    Private Sub KryptonButtonExit_Click(sender As Object, e As EventArgs) Handles KryptonButtonExit.Click
        ' Starts the main program before the updater closes itself.
        Shell("ObnoVik.exe", AppWinStyle.NormalFocus)
        Application.DoEvents()
        Application.Exit()
    End Sub

    Private Sub KryptonButtonUpdate_Click(sender As Object, e As EventArgs) Handles KryptonButtonUpdate.Click
        SetControlPropertyValue(KryptonLabelStatus, "text", "Updating...")
        SetVisibleIcon(PictureBoxDownload)
        ' RunWorkerAsync throws if the worker is already busy. The button is disabled right
        ' afterwards, and Retry is hidden after use.
        BackgroundWorker1.RunWorkerAsync()
        KryptonButtonUpdate.Enabled = False
    End Sub

    ''' <summary>
    ''' Example with the base at C:\app: the target lib\a.dll gives C:\app\lib\a.dll, which returns
    ''' True. The target ..\a.dll gives C:\a.dll, which returns False. An absolute target replaces
    ''' the root in Combine and fails the prefix test. The separator added to root stops C:\app2
    ''' from matching C:\app. Malformed paths throw and return False.
    ''' </summary>
    Private Shared Function IsInsideFolder(ByVal baseFolder As String, ByVal target As String) As Boolean
        Try
            Dim root As String = Path.GetFullPath(baseFolder)
            If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                root &= Path.DirectorySeparatorChar
            End If
            Dim full As String = Path.GetFullPath(Path.Combine(root, target))
            Return full.StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Hides all four icons before showing the chosen one, which is itself among them, so exactly
    ''' one ends up visible.
    ''' </summary>
    Private Sub SetVisibleIcon(ByVal IconControl As Control)
        SetControlPropertyValue(PictureBoxQuestion, "visible", False)
        SetControlPropertyValue(PictureBoxNotOk, "visible", False)
        SetControlPropertyValue(PictureBoxOk, "visible", False)
        SetControlPropertyValue(PictureBoxDownload, "visible", False)
        SetControlPropertyValue(IconControl, "visible", True)
    End Sub


    Private Sub KryptonButtonRetry_Click(sender As Object, e As EventArgs) Handles KryptonButtonRetry.Click
        BackgroundWorker1.RunWorkerAsync()
        KryptonButtonRetry.Visible = False
    End Sub
End Class
