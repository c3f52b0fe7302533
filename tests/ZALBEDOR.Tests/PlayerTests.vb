''' <summary>The video window, volume, full screen, minimize, about/help, moving, keys and the ad panel.</summary>
Public Class PlayerTests

    ''' <summary>
    ''' Returns the My.Forms default instance, so the tests and the program share one player window,
    ''' and any state one test leaves on it carries into the next.
    ''' </summary>
    Private ReadOnly Property PlayerForm As frmPlayer
        Get
            Return Global.ZALBEDOR.My.Forms.frmPlayer
        End Get
    End Property

    <SetUp>
    Public Sub Load()
        Ui.LoadTV()
        File.Delete("bandwidth.dat")
    End Sub

    <Test>
    Public Sub OnScreenTextClearsAfterAboutThreeSeconds()
        Ui.Play(2)
        Assert.That(PlayerForm.Visible)
        Assert.That(PlayerForm.Label1.Text, [Is].EqualTo("2 : Sport(512k)"))
        ' The text must still be there after 1.5 seconds and gone within the next 4, which puts
        ' the clearing between 1.5 and about 5.5 seconds after the channel starts.
        Ui.Pump(1500)
        Assert.That(PlayerForm.Label1.Text, [Is].Not.Empty)
        Assert.That(Ui.WaitFor(Function() PlayerForm.Label1.Text = "", 4000))
        ' Once the text has cleared, the timer that cleared it must have switched itself off
        ' rather than keep ticking.
        Assert.That(PlayerForm.Timer1.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub VolumeBarClickRoundsUpAndKeysMuteAndUnmuteRestore()
        Dim vol = Ui.TV.UcPlayer1.UcVolume1
        ' A press 13 pixels into the bar moves the knob to 16 and sets volume 10, so the press
        ' position is rounded up to a step rather than used as is.
        Ui.Raise(vol.cmdbarBlack, "MouseDown", Ui.Mouse(13, 5))
        Ui.Click(vol.cmdbarBlack)
        Assert.That(vol.cmdPoint.Left - vol.cmdbarBlack.Left, [Is].EqualTo(16))
        Assert.That(Ui.Player.settings.volume, [Is].EqualTo(10))
        Assert.That(PlayerForm.Label1.Text, Does.EndWith(": 10%"))
        ' Each Right adds 5 (10 to 15), M mutes to 0, and a second M must bring back the level
        ' from before muting.
        myKeyPress(Keys.Right)
        Assert.That(Ui.Player.settings.volume, [Is].EqualTo(15))
        myKeyPress(Keys.M)
        Assert.That(Ui.Player.settings.volume, [Is].EqualTo(0))
        Assert.That(vol.cmdVolNo.Visible)
        myKeyPress(Keys.M)
        Assert.That(Ui.Player.settings.volume, [Is].EqualTo(15))
        ' Two Lefts take 15 down to 5, again 5 per key.
        myKeyPress(Keys.Left)
        myKeyPress(Keys.Left)
        Assert.That(Ui.Player.settings.volume, [Is].EqualTo(5))
    End Sub

    <Test>
    Public Sub FullScreenFromTheButtonAndAltEnterOnly()
        Try
            Ui.Click(Ui.TV.UcPlayer1.cmdFullscreen1)
            Assert.That(Ui.Player.fullScreen, "the button")
            Assert.That(PlayerForm.Bounds, [Is].EqualTo(Screen.PrimaryScreen.Bounds))
            ' The flag is reset directly so that each key below starts from a window that is not
            ' full screen.
            Ui.Player.fullScreen = False
            Ui.Raise(Ui.TV.tb, "KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.That(Ui.Player.fullScreen, [Is].False)
            Ui.Raise(Ui.TV.tb, "KeyDown", New KeyEventArgs(Keys.Enter Or Keys.Alt))
            Assert.That(Ui.Player.fullScreen, "Alt+Enter")
            Ui.Raise(Ui.Player, "KeyDown", New KeyEventArgs(Keys.Escape))
            Assert.That(Ui.Player.fullScreen, [Is].False)
        Finally
            Ui.Player.fullScreen = False
        End Try
    End Sub

    <Test>
    Public Sub MinimizeOnlyOnceLoadingIsComplete()
        Try
            ' This is the flag LoadTV waits on; while it is False, F3 must leave the TV window as
            ' it is.
            _completeload = False
            myKeyPress(Keys.F3)
            Assert.That(Ui.TV.WindowState, [Is].EqualTo(FormWindowState.Normal))
            _completeload = True
            Ui.Click(Ui.TV.UcPlayer1.cmdMinimize)
            ' The minimize may take a moment, so the test waits up to 3 seconds, then checks that
            ' the TV and player windows went down together.
            Ui.WaitFor(Function() Ui.TV.WindowState = FormWindowState.Minimized, 3000)
            Assert.That(Ui.TV.WindowState, [Is].EqualTo(FormWindowState.Minimized))
            Assert.That(PlayerForm.WindowState, [Is].EqualTo(FormWindowState.Minimized))
        Finally
            _completeload = True
            Ui.TV.WindowState = FormWindowState.Normal
            PlayerForm.WindowState = FormWindowState.Normal
        End Try
    End Sub

    <Test>
    Public Sub HelpAndAboutOpenWithTheirOwnText()
        ' CloseDialog returns the modal dialog's title and label texts joined by line feeds, so
        ' the help text starts with its title.
        Dim help As String = Ui.CloseDialog(Sub() myKeyPress(Keys.F1))
        Assert.That(help, Does.StartWith("Help").And.Contains("F4: exit"))
        Assert.That(Ui.CloseDialog(Sub() Ui.Click(Ui.TV.UcPlayer1.cmdhelp)), [Is].EqualTo(help))
        Dim about As String = Ui.CloseDialog(Sub() Ui.Click(Ui.TV.UcPlayer1.PictureBox1))
        Dim info = Global.ZALBEDOR.My.MyProject.Application.Info
        ' The line feed comes from CloseDialog, while vbCrLf must be inside the label text itself,
        ' between the application title and the version.
        Assert.That(about, [Is].EqualTo("About" & vbLf & info.Title & vbCrLf & "Version " & info.Version.ToString()))
        Assert.That(Global.ZALBEDOR.My.Forms.frmAbout.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub PressInTheTopStripDragsTheWindowAndThePlayer()
        Dim tv = Ui.TV
        Dim start As Point = tv.Location
        Try
            Ui.Raise(tv.UcPlayer1, "MouseDown", Ui.Mouse(100, 20))
            Cursor.Position = New Point(500, 300)
            Ui.Pump(100)
            ' The move's own coordinates are zero, so the new position must come from
            ' Cursor.Position minus the press point: (500-100, 300-20) gives (400,280), and the
            ' player window follows 10 right and 30 down.
            Ui.Raise(tv.UcPlayer1, "MouseMove", Ui.Mouse(0, 0))
            Assert.That(tv.Location, [Is].EqualTo(New Point(400, 280)))
            Assert.That(PlayerForm.Location, [Is].EqualTo(New Point(410, 310)))
            ' A press at y=60 is below the dragging strip, so moving the cursor afterwards must
            ' leave the window where it is.
            Ui.Raise(tv.UcPlayer1, "MouseDown", Ui.Mouse(100, 60))
            Cursor.Position = New Point(600, 400)
            Ui.Pump(100)
            Ui.Raise(tv.UcPlayer1, "MouseMove", Ui.Mouse(0, 0))
            Assert.That(tv.Location, [Is].EqualTo(New Point(400, 280)))
        Finally
            ' Restores the window's position in Finally so that later tests start from the same
            ' place.
            tv.Location = start
        End Try
    End Sub

    <Test>
    Public Sub KeysGoToTheirJobsInTheTVAndInTheVideoWindow()
        Dim vol As Func(Of Integer) = Function() Ui.Player.settings.volume
        Dim bar = Ui.TV.UcPlayer1.UcVolume1.cmdbarBlack
        ' One Left later gives 45, so this press at 80 pixels sets 50.
        Ui.Raise(bar, "MouseDown", Ui.Mouse(80, 5))
        Ui.Click(bar)
        ' Channel n plays from /live/10n/, so channel 3 loads 103; in the TV window, Up and Down
        ' change the channel and Left and Right change the volume.
        Ui.Play(3)
        myKeyPress(Keys.Up)
        Assert.That(Ui.Player.URL, Does.Contain("/live/104/"))
        myKeyPress(Keys.Down)
        Assert.That(Ui.Player.URL, Does.Contain("/live/103/"))
        myKeyPress(Keys.Left)
        Assert.That(vol(), [Is].EqualTo(45))
        ' In the video window the player's key-down event goes to myKeyPressA.
        Ui.Raise(Ui.Player, "KeyDown", New KeyEventArgs(Keys.Right))
        ' In the video window the roles swap: Right and Left change the channel and Up and Down
        ' change the volume.
        Assert.That(Ui.Player.URL, Does.Contain("/live/104/"))
        Ui.Raise(Ui.Player, "KeyDown", New KeyEventArgs(Keys.Left))
        Assert.That(Ui.Player.URL, Does.Contain("/live/103/"))
        Ui.Raise(Ui.Player, "KeyDown", New KeyEventArgs(Keys.Up))
        Assert.That(vol(), [Is].EqualTo(50))
        Ui.Raise(Ui.Player, "KeyDown", New KeyEventArgs(Keys.Down))
        Assert.That(vol(), [Is].EqualTo(45))
        ' Number-pad digits and top-row digits each pick a channel directly, and Return in the
        ' video window goes full screen on its own, without Alt.
        Ui.Raise(Ui.Player, "KeyDown", New KeyEventArgs(Keys.NumPad2))
        Assert.That(Ui.Player.URL, Does.Contain("/live/102/"))
        Ui.Raise(Ui.Player, "KeyDown", New KeyEventArgs(Keys.Return))
        Assert.That(Ui.Player.fullScreen)
        Ui.Player.fullScreen = False
        Ui.Raise(Ui.TV.tb, "KeyDown", New KeyEventArgs(Keys.D4))
        Assert.That(Ui.Player.URL, Does.Contain("/live/104/"))
    End Sub

    ''' <summary>
    ''' Mono's WebBrowser has no engine here, so what p1 loads can't be read back; this checks that the
    ''' unreachable online page leaves the panel showing, with the local page beside the program.
    ''' </summary>
    <Test>
    Public Sub AdPanelShowsWithTheOnlinePageOutOfReach()
        ' The panel is hidden first, so that seeing it visible afterwards proves showAD shows it.
        Ui.TV.p1.Visible = False
        Ui.TV.showAD()
        Assert.That(Ui.TV.p1.Visible)
        Assert.That(File.ReadAllText(Path.Combine(Application.StartupPath, "Default.html")), Does.Contain("<html"))
    End Sub
End Class
