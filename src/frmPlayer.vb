Public Class frmPlayer

    ''' <summary>
    ''' Callers set Label1 and start the timer with _labelTicks at 0; the text clears after three
    ''' ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        _labelTicks = _labelTicks + 1
        If _labelTicks >= 3 Then
            Label1.Text = ""
            Timer1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Keys pressed while the player has the focus, in the window or in full screen.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_KeyDownEvent(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_KeyDownEvent) Handles AxWindowsMediaPlayer1.KeyDownEvent
        myKeyPressA(e.nKeyCode)
    End Sub
End Class
