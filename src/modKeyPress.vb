''' <summary>
''' Translates a key code into an action on the live TV forms. Digit keys go to the on-screen
''' remote's myRemote, and other keys drive the player, favourites, the return channel, full screen
''' and the about dialog. Both subs read and write the shared flags in modVariable: _multiPush
''' decides whether 0 is accepted, and _mute decides which way the mute keys switch. myKeyPress
''' handles the full key set, while myKeyPressA is a narrower map with the arrow roles swapped and
''' different function keys.
''' </summary>
Module modKeyPress
    ''' <summary>
    ''' Sets _firstLoad on every call, whatever the key. Each Case compares x against a Keys value,
    ''' so x must carry the key code's number as text. A code that matches no Case does nothing
    ''' beyond setting the flag.
    ''' </summary>
    Public Sub myKeyPress(ByVal x As String)
        _firstLoad = True
        Select Case x
            Case Keys.NumPad0
                ' Zero is forwarded only in two-digit mode, so with _multiPush off both NumPad0
                ' and D0 are ignored.
                If _multiPush Then
                    frmTVLive.UcRemote1.myRemote("0")
                End If
            Case Keys.NumPad1
                frmTVLive.UcRemote1.myRemote("1")
            Case Keys.NumPad2
                frmTVLive.UcRemote1.myRemote("2")
            Case Keys.NumPad3
                frmTVLive.UcRemote1.myRemote("3")
            Case Keys.NumPad4
                frmTVLive.UcRemote1.myRemote("4")
            Case Keys.NumPad5
                frmTVLive.UcRemote1.myRemote("5")
            Case Keys.NumPad6
                frmTVLive.UcRemote1.myRemote("6")
            Case Keys.NumPad7
                frmTVLive.UcRemote1.myRemote("7")
            Case Keys.NumPad8
                frmTVLive.UcRemote1.myRemote("8")
            Case Keys.NumPad9
                frmTVLive.UcRemote1.myRemote("9")
            Case Keys.D0
                If _multiPush Then
                    frmTVLive.UcRemote1.myRemote("0")
                End If
            Case Keys.D1
                frmTVLive.UcRemote1.myRemote("1")
            Case Keys.D2
                frmTVLive.UcRemote1.myRemote("2")
            Case Keys.D3
                frmTVLive.UcRemote1.myRemote("3")
            Case Keys.D4
                frmTVLive.UcRemote1.myRemote("4")
            Case Keys.D5
                frmTVLive.UcRemote1.myRemote("5")
            Case Keys.D6
                frmTVLive.UcRemote1.myRemote("6")
            Case Keys.D7
                frmTVLive.UcRemote1.myRemote("7")
            Case Keys.D8
                frmTVLive.UcRemote1.myRemote("8")
            Case Keys.D9
                frmTVLive.UcRemote1.myRemote("9")
            ' Mute toggle: calls doMute when _mute is False and doSound when it is True, then
            ' flips the flag. The flag matches the player only if every mute change passes through
            ' here. The Subtract case below repeats the same toggle.
            Case Keys.M
                If Not _mute Then
                    frmTVLive.UcPlayer1.doMute()
                Else
                    frmTVLive.UcPlayer1.doSound()
                End If
                _mute = Not _mute
            Case Keys.Subtract
                If Not _mute Then
                    frmTVLive.UcPlayer1.doMute()
                Else
                    frmTVLive.UcPlayer1.doSound()
                End If
                _mute = Not _mute
            Case Keys.F
                frmTVLive.UcRemote1.doFav()
            ' Replays the return channel by scanning cmd from index 0 and pressing play on the
            ' first entry whose myChannel equals _returnChannel. With no match, nothing plays. cmd
            ' must already be filled, because UBound fails on an unset array.
            Case Keys.R
                Dim i As Integer
                For i = 0 To UBound(cmd)
                    If cmd(i).myChannel = _returnChannel Then
                        cmd(i).doPlayButton()
                        Exit For
                    End If
                Next

            Case Keys.H
                frmTVLive.doshowhide()
            ' In this map Down steps back and Up steps forward, while Left and Right change the
            ' volume.
            Case Keys.Down
                frmTVLive.UcPlayer1.doBack()
            Case Keys.Up
                frmTVLive.UcPlayer1.doNext()

            Case Keys.Left
                frmTVLive.UcPlayer1.doDownSound()
            Case Keys.Right
                frmTVLive.UcPlayer1.doUpSound()
            Case Keys.F1
                ' The option is set before the modal ShowDialog so it is already in place when
                ' frmAbout opens over frmTVLive.
                _aboutOption = ("help")
                frmAbout.ShowDialog(frmTVLive)
            Case Keys.F3
                frmTVLive.UcPlayer1.doMinimize()
            Case Keys.F4
                frmTVLive.UcPlayer1.doClose()
            Case Keys.Return
                frmTVLive.doFull()
            Case Keys.Space
                ' Switching digit mode also clears any pending digits and _labelTicks. Both labels
                ' then show "--" for two-digit mode or "-" for single-digit mode, and
                ' frmPlayer.Timer1 is started.
                _multiPush = Not _multiPush
                _twoDigits = ""
                _labelTicks = 0
                If _multiPush Then
                    frmTVLive.UcRemote1.Label2.Text = "--"
                    frmPlayer.Label1.Text = "--"
                Else
                    frmTVLive.UcRemote1.Label2.Text = "-"
                    frmPlayer.Label1.Text = "-"
                End If
                frmPlayer.Timer1.Start()
        End Select
    End Sub
    ''' <summary>
    ''' Reduced map with no top-row digits, mute, favourite, return, hide or Space handling.
    ''' Left/Right and Up/Down swap roles relative to myKeyPress, and F5 and F6 take over minimize
    ''' and close from F3 and F4.
    ''' </summary>
    Public Sub myKeyPressA(ByVal x As String)
        _firstLoad = True
        Select Case x
            Case Keys.NumPad0
                If _multiPush Then
                    frmTVLive.UcRemote1.myRemote("0")
                End If
            Case Keys.NumPad1
                frmTVLive.UcRemote1.myRemote("1")
            Case Keys.NumPad2
                frmTVLive.UcRemote1.myRemote("2")
            Case Keys.NumPad3
                frmTVLive.UcRemote1.myRemote("3")
            Case Keys.NumPad4
                frmTVLive.UcRemote1.myRemote("4")
            Case Keys.NumPad5
                frmTVLive.UcRemote1.myRemote("5")
            Case Keys.NumPad6
                frmTVLive.UcRemote1.myRemote("6")
            Case Keys.NumPad7
                frmTVLive.UcRemote1.myRemote("7")
            Case Keys.NumPad8
                frmTVLive.UcRemote1.myRemote("8")
            Case Keys.NumPad9
                frmTVLive.UcRemote1.myRemote("9")
            Case Keys.Left
                frmTVLive.UcPlayer1.doBack()
            Case Keys.Right
                frmTVLive.UcPlayer1.doNext()
            Case Keys.Down
                frmTVLive.UcPlayer1.doDownSound()
            Case Keys.Up
                frmTVLive.UcPlayer1.doUpSound()
            Case Keys.F5
                frmTVLive.UcPlayer1.doMinimize()
            Case Keys.F6
                frmTVLive.UcPlayer1.doClose()
            Case Keys.Return
                frmTVLive.doFull()
        End Select
    End Sub
End Module
