' Runs the splash window at program start and fades it out once LoadingSequence has finished,
' whatever the result. A timer changes the opacity step by step, and fade_direction selects the
' direction. The form also watches power notifications so that it can disconnect on suspend and
' resume.
Imports System.Threading


Public Class frmLoader

    ''' <summary>
    ''' The value 1 means fade in and 2 means fade out. The starting value of -1 makes timer ticks
    ''' do nothing.
    ''' </summary>
    Dim fade_direction As Integer = -1

    'Program start'
    Private Sub frmLoader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        Try
            Me.Show()
            Application.DoEvents()
            ' Only a successful load records this form as baseform and waits briefly before
            ' fading.
            If LoadingSequence() Then
                baseform = Me
                Thread.Sleep(250)
                fadeout()
            Else
                fadeout()
            End If
        Catch ex As Exception
            Dim dialog As New dlgCrashReport()
            dialog.Show()
            dialog.TextBoxError.Text = ex.Message + vbCrLf + vbCrLf + ex.StackTrace
        End Try
    End Sub

    Public Sub fadein()
        Me.Opacity = 0.0
        fade_direction = 1
        Timer1.Enabled = True
    End Sub

    Public Sub fadeout()
        fade_direction = 2
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If fade_direction = 1 Then
            'fade in'
            Me.Opacity = Me.Opacity + 0.03
            If Me.Opacity >= 1 Then Timer1.Enabled = False
        ElseIf fade_direction = 2 Then
            'fade out'
            Me.Opacity = Me.Opacity - 0.08
            If Me.Opacity <= 0 Then
                Timer1.Enabled = False
                Me.Visible = False
            End If
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef msg As Message)
        Dim pbt_APMRESUMEAUTOMATIC As New IntPtr(&H12)
        Dim pbt_APMRESUMESUSPEND As New IntPtr(&H7)
        Dim pbt_APMSUSPEND As New IntPtr(&H4)
        ' This is WM_POWERBROADCAST. Suspend and both resume events force a disconnect, and only
        ' suspend also shows a message.
        If msg.Msg = &H218 AndAlso (msg.WParam = pbt_APMRESUMEAUTOMATIC Or msg.WParam = pbt_APMRESUMESUSPEND Or msg.WParam = pbt_APMSUSPEND) Then
            SigDisconnect(True, True)

            If msg.WParam = pbt_APMSUSPEND Then
                SigMsg("Skyddad uppkoppling mot ObnoVik har brutits på grund av energisparingsläge.")
                Application.DoEvents()
            End If

        End If
        ' All messages, including the handled power ones, still go to the base handler.
        MyBase.WndProc(msg)
    End Sub

End Class
