' A player control that wraps a Windows Media Player control and a row of buttons. Clicks either
' become events for the host (showhidePanel, fullscreen, about, vChange) or run direct actions
' such as exit, minimize and channel stepping. Volume flows from UcVolume1 through setVolume into
' the player and is then echoed to the host through vChange. Next and back find the playing
' channel in cmd by _currentPlayChannel and call doPlayButton on its neighbour, wrapping at either
' end. The public do methods call the same click handlers with Nothing arguments, so other code
' takes the same paths as the mouse.
Imports System.Windows
Public Class ucPlayer
    Public Event showhidePanel()
    Public Event fullscreen()
    Public Event about()
    Public Event vChange(ByVal v As Integer)

    ''' <summary>
    ''' Writes straight to the player's settings and has no getter, so this control cannot report
    ''' the current volume back.
    ''' </summary>
    Public WriteOnly Property setVolume() As Integer
        Set(ByVal value As Integer)
            AxWindowsMediaPlayer1.settings.volume = value
        End Set
    End Property

    ''' <summary>
    ''' Backed entirely by lblProcess, so reading returns whatever text the label currently shows.
    ''' </summary>
    Public Property process() As String
        Get
            Return lblProcess.Text
        End Get

        Set(ByVal value As String)
            lblProcess.Text = value
        End Set
    End Property

    Private Sub cmdFullscreen1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFullscreen1.Click
        RaiseEvent fullscreen()
    End Sub

    Private Sub ucPlayer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
    Public WriteOnly Property ad() As Object
        Set(ByVal value As Object)

        End Set
    End Property

    Private Sub ucPlayer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    End Sub

    Private Sub ucPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts the player at Integer.MaxValue volume; after that, every change in this file
        ' arrives through UcVolume1_volumeChange.
        AxWindowsMediaPlayer1.settings.volume = Integer.MaxValue
        ' Each control gets its own new ToolTip instance, and the strings are the hint texts shown
        ' on hover.
        Dim ttip As New System.Windows.Forms.ToolTip
        ttip.SetToolTip(cmdhelp, "ជំនួយ")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(cmdExit, "បិទ")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(cmdMinimize, "បង្រួម")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(cmdNext1, "ប៉ុស្ត៏បន្ទាប់")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(cmdBack1, "ប៉ុស្ត៏ពីមុន")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(cmdFullscreen1, "បង្ហាញពេញអេក្រង់")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(PictureBox1, "អំពី")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(cmdShowHide1, "បង្ហាញ/លាក់ តេលេ")
        ttip = New System.Windows.Forms.ToolTip
        ttip.SetToolTip(UcVolume1, "Volume")
    End Sub

    Private Sub UcVolume1_volumeChange(ByVal v As Integer) Handles UcVolume1.volumeChange
        ' Applies the level to the player first, then raises vChange so the host receives the same
        ' value v.
        Me.setVolume = v
        RaiseEvent vChange(v)
    End Sub

    Private Sub UcVolume1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' End stops the whole application at once rather than closing forms one by one; doClose takes
    ''' this same path.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    Private Sub cmdMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMinimize.Click
        ' Does nothing until _completeload is True; PictureBox1_Click uses the same guard before
        ' raising about.
        If _completeload = False Then Exit Sub
        Me.ParentForm.WindowState = FormWindowState.Minimized
        ' Minimizes both the hosting form and frmPlayer, so the two windows go down together.
        frmPlayer.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub cmdNext1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext1.Click
        ' Any exception in the search or in doPlayButton is caught and dropped, so the click
        ' simply does nothing.
        Try
            Dim i As Integer
            Dim j As Integer
            ' Linear search for the index of the playing channel; if nothing matches, j keeps its
            ' default of 0.
            For i = 0 To UBound(cmd)
                If _currentPlayChannel = cmd(i).myChannel Then
                    j = i
                    Exit For
                End If
            Next
            ' Wraps forward: with cmd indices 0 to 4, a current channel at 4 gives j = 0, while
            ' one at 2 gives 3.
            If j = UBound(cmd) Then
                j = LBound(cmd)
            Else
                j = j + 1
            End If
            cmd(j).doPlayButton()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdBack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack1.Click
        Try
            Dim i As Integer
            Dim j As Integer
            For i = 0 To UBound(cmd)
                If _currentPlayChannel = cmd(i).myChannel Then
                    j = i
                    Exit For
                End If
            Next
            ' Wraps backward: with indices 0 to 4, a current channel at 0, or no match at all
            ' since j stays 0, gives 4; one at 3 gives 2.
            If j = LBound(cmd) Then
                j = UBound(cmd)
            Else
                j = j - 1
            End If
            cmd(j).doPlayButton()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ucPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
    End Sub
    Public Sub doMyClick()
        ' The handlers ignore sender and e, so passing Nothing is enough here and in the other do
        ' methods.
        ucPlayer_Click(Nothing, Nothing)
    End Sub
    Public Sub doNext()
        cmdNext1_Click(Nothing, Nothing)
    End Sub
    Public Sub doBack()
        cmdBack1_Click(Nothing, Nothing)
    End Sub
    Public Sub doMute()
        ' Mute and level changes are handed to UcVolume1 instead of being set on the player
        ' directly.
        UcVolume1.doMute()
    End Sub


    Public Sub doSound()
        UcVolume1.doSound()
    End Sub
    Public Sub doUpSound()
        UcVolume1.doUpSound()
    End Sub
    Public Sub doDownSound()
        UcVolume1.doDownSound()
    End Sub
    Public Sub doMinimize()
        cmdMinimize_Click(Nothing, Nothing)
    End Sub
    Public Sub doClose()
        cmdExit_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdShowHide1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowHide1.Click
        RaiseEvent showhidePanel()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If _completeload = False Then Exit Sub
        RaiseEvent about()
    End Sub

    ''' <summary>
    ''' Each button is a pair of overlapping controls: hovering the plain one raises its "1" twin,
    ''' and leaving the twin puts the plain one back on top. Only the "1" twins have Click handlers
    ''' here.
    ''' </summary>
    Private Sub cmdShowHide_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowHide.MouseHover
        cmdShowHide1.BringToFront()
    End Sub

    Private Sub cmdShowHide1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowHide1.MouseLeave
        cmdShowHide.BringToFront()
    End Sub

    Private Sub cmdBack_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.MouseHover
        cmdBack1.BringToFront()
    End Sub

    Private Sub cmdBack1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack1.MouseLeave
        cmdBack.BringToFront()
    End Sub

    Private Sub cmdNext_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.MouseHover
        cmdNext1.BringToFront()
    End Sub

    Private Sub cmdNext1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext1.MouseLeave
        cmdNext.BringToFront()
    End Sub

    Private Sub cmdFullscreen_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFullscreen.MouseHover
        cmdFullscreen1.BringToFront()
    End Sub

    Private Sub cmdFullscreen1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFullscreen1.MouseLeave
        cmdFullscreen.BringToFront()
    End Sub

    Private Sub AxWindowsMediaPlayer1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter
    End Sub

    Private Sub cmdhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdhelp.Click
        ' Help reuses the F1 key path in modKeyPress instead of acting here.
        modKeyPress.myKeyPress(Keys.F1)
    End Sub
End Class
