''' <summary>
''' A message that closes itself once ProceduralTimerBegin has started its timer.
''' </summary>
Public Class dlgSigMessage

    Public Sub ProceduralTimerBegin()
        TimerClose.Enabled = True
    End Sub

    Private Sub TimerClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClose.Tick
        TimerClose.Enabled = False
        Me.Close()
    End Sub
End Class
