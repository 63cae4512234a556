Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices


Public Class ucMainRouting
    Implements ITranslateable

    Private Sub ucMainRouting_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        GetRoutingTable()

    End Sub

    ''' <summary>
    ''' Blocks until netstat closes its output, so Load waits for netstat -r to finish.
    ''' </summary>
    Private Sub GetRoutingTable()

        'This code will execute netstat -r and insert the output in the routing table textbox

        Dim info As New ProcessStartInfo
        info.FileName = "netstat.exe"
        info.Arguments = "-r"
        info.WindowStyle = ProcessWindowStyle.Hidden
        info.CreateNoWindow = True
        ' Shell execution must be off for standard output to be redirected.
        info.UseShellExecute = False
        info.RedirectStandardOutput = True

        Dim proc As Process = Process.Start(info)

        Dim sr As StreamReader
        sr = proc.StandardOutput
        Dim str As String = sr.ReadToEnd
        proc.Dispose()

        'Fix swedish characters
        str = str.Replace("„", "ä")
        str = str.Replace("†", "å")
        ' A multiline TextBox breaks lines only on CR LF; lines that already end in CR LF stay so.
        str = str.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)

        'Write to the textbox output
        TextBox1.Text = str

    End Sub

    Sub ReTranslate() Implements ITranslateable.ReTranslate

    End Sub
End Class
