' Hosts the live TV window and keeps a separate frmPlayer window positioned over it. It switches
' between the remote, channel and favorite panels, and loads an ad page into p1. Start-up work
' waits for the tmLoading timer, which loads the channels, shows the panels and the ad, and may
' open frmPlayer. The panel handlers record _CurrentPanel so the show/hide toggle can restore the
' last panel. Dragging the top strip of UcPlayer1 moves both windows together, and Timer5 keeps
' focus on tb so key presses reach myKeyPress.
Imports ZALBEDOR.modGeneral
Imports System.Security.AccessControl
Public Class frmTVLive

    ''' <summary>
    ''' Counts tmLoading ticks; it is only compared with 10 and keeps counting up after that.
    ''' </summary>
    Dim loadingTicks As Integer = 0

    Private Sub frmTVLive_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


    End Sub
    Private Sub frmTVLive_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp


    End Sub

    ''' <summary>
    ''' Every panel and the ad browser are hidden first, so only the player strip shows until
    ''' tmLoading finishes start-up. frmPlayer is placed at a fixed offset of 10 pixels right and 30
    ''' pixels down, the same offset the drag code reuses to keep it aligned.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcPlayer1.Visible = False
        UcChannels1.Visible = False
        UcRemote1.Visible = False
        UcFavorite1.Visible = False
        p1.Visible = False
        frmPlayer.Top = Me.Top + 30
        frmPlayer.Left = Me.Left + 10
        UcPlayer1.Visible = True
    End Sub
    ''' <summary>
    ''' Each panel raises an event that names the panel to switch to. The handler shows that panel,
    ''' hides the other one and stores its name in _CurrentPanel for the show/hide toggle. Any value
    ''' other than "remote" selects favorites.
    ''' </summary>
    Private Sub UcChannels1_hideChannel(ByVal x As String) Handles UcChannels1.hideChannel
        If x = "remote" Then
            UcFavorite1.Visible = False
            UcRemote1.Visible = True
            _CurrentPanel = "Remote"
        Else
            UcRemote1.Visible = False
            UcFavorite1.Visible = True
            _CurrentPanel = "fav"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern: "channel" selects channels, and any other value selects favorites.
    ''' </summary>
    Private Sub UcRemote1_hideRemote1(ByVal x As String) Handles UcRemote1.hideRemote
        If x = "channel" Then
            UcFavorite1.Visible = False
            UcChannels1.Visible = True
            _CurrentPanel = "Channel"
        Else
            UcFavorite1.Visible = True
            UcChannels1.Visible = False
            _CurrentPanel = "fav"
        End If
    End Sub
    ''' <summary>
    ''' Here any value other than "channel" selects the remote.
    ''' </summary>
    Private Sub UcFavorite1_hideFavorite(ByVal x As String) Handles UcFavorite1.hideFavorite
        If x = "channel" Then
            UcRemote1.Visible = False
            UcChannels1.Visible = True
            _CurrentPanel = "Channel"

        Else
            UcChannels1.Visible = False
            UcRemote1.Visible = True
            _CurrentPanel = "Remote"
        End If
    End Sub

    Private Sub UcPlayer1_about() Handles UcPlayer1.about
        _aboutOption = "about"
        frmAbout.ShowDialog(Me)
    End Sub
    Private Sub UcPlayer1_fullscreen() Handles UcPlayer1.fullscreen
        Try
            frmPlayer.AxWindowsMediaPlayer1.fullScreen = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lets other code switch the player to full screen. As in the button handler, exceptions from
    ''' the media player are swallowed, so a failed switch raises no error.
    ''' </summary>
    Public Sub doFull()
        Try
            frmPlayer.AxWindowsMediaPlayer1.fullScreen = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Works as a toggle. If any of the three panels is visible, all of them and p1 are hidden.
    ''' Otherwise one panel is restored from _CurrentPanel, with favorites as the fallback for any
    ''' other value, and p1 is shown again.
    ''' </summary>
    Private Sub UcPlayer1_showhidePanel() Handles UcPlayer1.showhidePanel
        If UcRemote1.Visible Or UcChannels1.Visible Or UcFavorite1.Visible Then
            UcRemote1.Visible = False
            UcChannels1.Visible = False
            UcFavorite1.Visible = False
            p1.Visible = False
        Else
            If _CurrentPanel = "Remote" Then
                UcRemote1.Visible = True
            ElseIf _CurrentPanel = "Channel" Then
                UcChannels1.Visible = True
            Else
                UcFavorite1.Visible = True
            End If
            p1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Lets other code run the same toggle as the player's panel button.
    ''' </summary>
    Public Sub doshowhide()
        UcPlayer1_showhidePanel()
   
    End Sub
    ''' <summary>
    ''' Runs the same start-up work as the final tmLoading tick, but does not open frmPlayer.
    ''' </summary>
    Private Sub UcUpdateAlert1_NoUpdateAlert()
        UcPlayer1.Visible = True
        UcChannels1.ucLoad()

        UcRemote1.Visible = True
        UcChannels1.Visible = True
        showAD()

    End Sub
    ''' <summary>
    ''' End stops the whole application at once, without raising form closing events.
    ''' </summary>
    Private Sub UcMustUpdateAlert1_NoMustUpdate()
        End
    End Sub
    ''' <summary>
    ''' If CheckURL rejects the remote ad page, or any step throws, the local Default.html in the
    ''' application folder is loaded instead.
    ''' </summary>
    Public Sub showAD()
        Try
            p1.Visible = True
            If CheckURL("http://app.tvlive.example/mtvclient_api_v100/desktopad.html") Then
                p1.Navigate("http://app.tvlive.example/mtvclient_api_v100/desktopad.html")
            Else
                p1.Navigate(Application.StartupPath & "\Default.html")
            End If
        Catch ex As Exception
            p1.Navigate(Application.StartupPath & "\Default.html")
        End Try
    End Sub
    ''' <summary>
    ''' The check comes before the increment, so ticks one to ten see 0 to 9 and the work runs on
    ''' the eleventh tick. Stopping the timer keeps the work from running again.
    ''' </summary>
    Private Sub tmLoading_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmLoading.Tick
        If loadingTicks = 10 Then
            UcChannels1.ucLoad()
            UcRemote1.Visible = True
            UcChannels1.Visible = True
            tmLoading.Stop()
            showAD()
            ' frmPlayer is only shown here when UcPlayer1.process is empty.
            If UcPlayer1.process = "" Then
                frmPlayer.Show(Me)
            End If
        End If
        loadingTicks = loadingTicks + 1
    End Sub
    ''' <summary>
    ''' The slider value goes straight into the player's volume setting. Resetting _labelTicks and
    ''' restarting frmPlayer.Timer1 pairs the new text on frmPlayer.Label1 with a fresh run of that
    ''' timer.
    ''' </summary>
    Private Sub UcPlayer1_vChange(ByVal v As Integer) Handles UcPlayer1.vChange
        frmPlayer.AxWindowsMediaPlayer1.settings.volume = v
        _labelTicks = 0
        frmPlayer.Timer1.Start()
        frmPlayer.Label1.Text = "សំលេង: " & v & "%"
    End Sub

    ''' <summary>
    ''' A drag only runs while MouseDown has set x1 and y1 to non-zero values and the left button is
    ''' held. Subtracting the grab offset keeps the clicked point under the cursor: a grab at (100,
    ''' 20) with the cursor at (500, 300) puts the form at (400, 280) and frmPlayer at (410, 310).
    ''' </summary>
    Private Sub UcPlayer1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles UcPlayer1.MouseMove
        If x1 <> 0 And y1 <> 0 Then

            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                Me.Left = CInt(MousePosition.X - x1)
                Me.Top = CInt(MousePosition.Y - y1)
                frmPlayer.Left = Me.Left + 10
                frmPlayer.Top = Me.Top + 30
            End If
        End If
        ' Focus returns to tb after each move so keys keep reaching tb_KeyDown.
        tb.Focus()
    End Sub

    Dim x1 As Double
    Dim y1 As Double
    ''' <summary>
    ''' Only presses in the top band, with e.Y from 0 to 33, start a drag; they store the grab
    ''' offset in control coordinates. Anywhere else the offset is cleared to zero, which the move
    ''' handler treats as no drag.
    ''' </summary>
    Private Sub UcPlayer1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles UcPlayer1.MouseDown
        If e.Y >= 0 And e.Y <= 33 Then
            x1 = e.X
            y1 = e.Y
            Me.Cursor = Cursors.SizeAll
        Else
            x1 = 0
            y1 = 0
            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub UcPlayer1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles UcPlayer1.MouseUp
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Refresh repaints at once instead of waiting for queued paint messages.
    ''' </summary>
    Private Sub frmTVLive_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' While the player is windowed, each tick reapplies stretch-to-fit and disables its context
    ''' menu. It then focuses tb and clears it, so tb never collects typed text and keys keep
    ''' reaching tb_KeyDown. In full screen the tick does nothing.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As System.EventArgs) Handles Timer5.Tick

        If frmPlayer.AxWindowsMediaPlayer1.fullScreen = False Then
            frmPlayer.AxWindowsMediaPlayer1.stretchToFit = True
            frmPlayer.AxWindowsMediaPlayer1.enableContextMenu = False
            Me.KeyPreview = True
            tb.Focus()
            tb.Text = ""
        Else

        End If

    End Sub

    ''' <summary>
    ''' Enter is forwarded only with Alt held, as its key code (under Mono KeyValue also carries the
    ''' Alt bit). Every other key is forwarded as its key value.
    ''' </summary>
    Private Sub tb_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tb.KeyDown
        ' Key codes reach myKeyPress as numeric strings produced by CStr.
        If e.KeyCode = Keys.Enter Then
            If e.Alt = True Then
                myKeyPress(CStr(e.KeyCode))
            End If
        Else
            
            myKeyPress(CStr(e.KeyValue))
        End If
    End Sub

End Class
