''' <summary>
''' A volume slider control: a knob (cmdPoint) slides along a black track, and a red bar fills the
''' track up to the knob. Clicks on either bar record the mouse offset, snap it with getX and move
''' the knob, while the mute buttons and the doMute, doSound, doUpSound and doDownSound methods move
''' it directly. Every knob move runs cmdPoint_Move, which clamps the knob, swaps the mute buttons,
''' resizes the red bar and raises volumeChange with getVolumn. Those moves are ignored until
''' _firstLoad has been set by one of the click handlers.
''' </summary>
Public Class ucVolume

    Public Event volumeChange(ByVal v As Integer)
    ''' <summary>
    ''' Mouse offset within the pressed bar, recorded on MouseDown and read by the Click handlers
    ''' after getX snaps it.
    ''' </summary>
    Private x As Double
    Private y As Double
    Private x1 As Double
    ''' <summary>
    ''' Knob Left saved on mute and restored on unmute.
    ''' </summary>
    Private preVol As Integer
    ''' <summary>
    ''' Maps the knob's offset along the 160-pixel track to 0–100, capped only at the top. For
    ''' example, an offset of 81 gives 81*100/160 = 50.625, which rounds to 51 when stored in the
    ''' Integer.
    ''' </summary>
    Public Function getVolumn() As Integer
        Dim v As Integer
        v = (cmdPoint.Left - cmdbarBlack.Left) * 100 / 160
        If v > 100 Then v = 100

        Return v
    End Function

    Private Sub cmdbarRed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdbarRed.MouseDown
        x = e.X
        y = e.Y
    End Sub

    Private Sub cmdbarBlack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdbarBlack.MouseDown
        x = e.X
        y = e.Y
    End Sub
    Private Sub cmdbarBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbarBlack.Click
        _firstLoad = True
        _mute = False
        getX()

        ' Offsets at or beyond 160 pin the knob at full volume.
        If (x - cmdbarBlack.Left) >= 160 Then
            cmdPoint.Left = cmdbarBlack.Left + 160
        Else
            cmdPoint.Left = cmdbarBlack.Left + x

        End If

    End Sub
    Private Sub cmdbarRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbarRed.Click
        getX()
        _firstLoad = True
        cmdPoint.Left = cmdbarBlack.Left + x

        _mute = False
    End Sub
    ''' <summary>
    ''' Rounds x up to the next multiple of 8 and caps it at 160, so 45 becomes 48. Exact multiples
    ''' of 8 and values of 1 or less stay unchanged.
    ''' </summary>
    Public Sub getX()

        If x > 1 And x < 8 Then
            x = 8
        ElseIf x > 8 And x < 16 Then
            x = 16
        ElseIf x > 16 And x < 24 Then
            x = 24
        ElseIf x > 24 And x < 32 Then
            x = 32
        ElseIf x > 32 And x < 40 Then
            x = 40
        ElseIf x > 40 And x < 48 Then
            x = 48
        ElseIf x > 48 And x < 56 Then
            x = 56
        ElseIf x > 56 And x < 64 Then
            x = 64
        ElseIf x > 64 And x < 72 Then
            x = 72
        ElseIf x > 72 And x < 80 Then
            x = 80
        ElseIf x > 80 And x < 88 Then
            x = 88
        ElseIf x > 88 And x < 96 Then
            x = 96
        ElseIf x > 96 And x < 104 Then
            x = 104
        ElseIf x > 104 And x < 112 Then
            x = 112
        ElseIf x > 112 And x < 120 Then
            x = 120
        ElseIf x > 120 And x < 128 Then
            x = 128
        ElseIf x > 128 And x < 136 Then
            x = 136
        ElseIf x > 136 And x < 144 Then
            x = 144
        ElseIf x > 144 And x < 152 Then
            x = 152
        ElseIf x > 152 And x < 160 Then
            x = 160
        ElseIf x >= 160 Then
            x = 160
        End If
    End Sub
    Private Sub cmdVolYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVolYes.Click
        _firstLoad = True

        preVol = cmdPoint.Left
        cmdVolYes.Visible = False
        cmdVolNo.Visible = True
        cmdPoint.Left = cmdbarBlack.Left


    End Sub

    Private Sub cmdVolNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVolNo.Click
        _firstLoad = True

        cmdVolYes.Visible = True
        cmdVolNo.Visible = False

        cmdPoint.Left = preVol

    End Sub
    Private Sub cmdPoint_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPoint.Move
        ' Moves before any click handler has set _firstLoad neither clamp the knob nor raise
        ' events.
        If Not _firstLoad Then Exit Sub
        cmdVolYes.Visible = True
        cmdVolNo.Visible = False
        If cmdPoint.Left <= cmdbarBlack.Left Then
            cmdVolYes.Visible = False
            cmdVolNo.Visible = True
            ' Setting Left here raises Move again. The second pass takes the same branch but
            ' leaves the knob where it is, so the loop stops.
            cmdPoint.Left = cmdbarRed.Left
        Else
            cmdVolYes.Visible = True
            cmdVolNo.Visible = False
            ' Within 10 pixels of the right end, the knob snaps flush to the track end.
            If cmdPoint.Left >= cmdbarBlack.Left + cmdbarBlack.Width - 10 Then
                cmdPoint.Left = cmdbarBlack.Left + cmdbarBlack.Width - cmdPoint.Width
            End If
        End If

        cmdbarRed.Width = cmdPoint.Left - cmdbarBlack.Left
        RaiseEvent volumeChange(Me.getVolumn())

    End Sub
    ''' <summary>
    ''' Runs the mute button handler, which parks the knob at the track start so Move reports volume
    ''' 0.
    ''' </summary>
    Public Sub doMute()
        cmdVolYes_Click(Nothing, Nothing)
    End Sub
    Public Sub doSound()
        cmdVolNo_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Each step moves the knob 8 pixels, which is 5 volume units, and stops only when the knob
    ''' sits exactly at the maximum.
    ''' </summary>
    Public Sub doUpSound()
        If cmdPoint.Left = cmdbarBlack.Left + cmdbarBlack.Width - cmdPoint.Width Then Exit Sub

        cmdPoint.Left = cmdPoint.Left + 8
        _mute = False
    End Sub
    Public Sub doDownSound()
        ' At the track start, no move is made and _mute is set instead.
        If cmdPoint.Left = cmdbarBlack.Left Then
            _mute = True
            Exit Sub
        End If
        cmdPoint.Left = cmdPoint.Left - 8
    End Sub

    Private Sub ucVolume_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Until the first mute, unmuting restores full volume.
        preVol = cmdbarBlack.Left + cmdbarBlack.Width - cmdPoint.Width
    End Sub

    Private Sub cmdPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPoint.Click

    End Sub
End Class
