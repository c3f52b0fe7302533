''' <summary>Favourites, the remote, the panel tabs and show/hide.</summary>
Public Class PanelTests

    <SetUp>
    Public Sub Load()
        Ui.LoadTV()
        File.Delete("bandwidth.dat")
        ' _multiPush and _twoDigits are shared state that outlives a test, so each test starts in
        ' one-digit entry with no digit pending.
        _multiPush = False
        _twoDigits = ""
    End Sub

    Private Function FavouriteLabels() As String()
        Return Ui.TV.UcFavorite1.Panel1.Controls.OfType(Of Label)().Select(Function(l) l.Text).ToArray()
    End Function

    <Test>
    Public Sub FavouritesListPlayDeleteAndAdd()
        Dim fav = Ui.TV.UcFavorite1
        ' fv.dat keeps "index - name" with a zero-based index, so "0 - News" is listed as "1 :
        ' News" and "2 - Music" as "3 : Music".
        File.WriteAllLines("fv.dat", {"0 - News", "2 - Music"})
        fav.clearControl()
        fav.ucLoad()
        Assert.That(FavouriteLabels(), [Is].EqualTo({"1 : News", "3 : Music"}))

        Ui.Click(fav.Panel1.Controls.OfType(Of Label)().Last())
        Assert.That(Ui.Player.URL, Does.Contain("/live/103/"))

        ' Checking the first box and pressing Del removes that line from fv.dat and its label from
        ' the panel.
        Ui.Click(fav.Panel1.Controls.OfType(Of CheckBox)().First())
        Ui.Click(fav.cmdDel)
        Assert.That(File.ReadAllLines("fv.dat"), [Is].EqualTo({"2 - Music"}))
        Assert.That(FavouriteLabels(), [Is].EqualTo({"3 : Music"}))

        ' Channel 4 is appended as "3 - Movies", one less than its number, and the reloaded panel
        ' lists it as "4 : Movies".
        Ui.Play(4)
        Ui.Click(Ui.TV.UcRemote1.cmdFav)
        Assert.That(File.ReadAllLines("fv.dat"), [Is].EqualTo({"2 - Music", "3 - Movies"}))
        Assert.That(FavouriteLabels(), [Is].EqualTo({"3 : Music", "4 : Movies"}))
    End Sub

    <Test>
    Public Sub NothingPlayingAddsNoFavourite()
        File.Delete("fv.dat")
        Dim playing As String = _currentPlayChannel
        ' With no channel playing, no cmd entry matches, so doFav never opens fv.dat; Finally puts
        ' the shared value back.
        _currentPlayChannel = ""
        Try
            Ui.TV.UcRemote1.doFav()
            Assert.That(File.Exists("fv.dat"), [Is].False)
        Finally
            _currentPlayChannel = playing
        End Try
    End Sub

    <Test>
    Public Sub RemoteDigitPlaysItsChannel()
        Ui.Play(1)
        Ui.Click(Ui.TV.UcRemote1.cmd3)
        Assert.That(Ui.Player.URL, Does.Contain("/live/103/"))
        Assert.That(Ui.TV.UcRemote1.Label1.Text, [Is].EqualTo("3"))
        ' A keypad digit plays like a number key: NumPad6 gives channel 106.
        myKeyPress(Keys.NumPad6)
        Assert.That(Ui.Player.URL, Does.Contain("/live/106/"))
    End Sub

    <Test>
    Public Sub TwoDigitEntryPlaysTheChannelItNamesAndNothingPastTheList()
        Ui.Play(1)
        Ui.Click(Ui.TV.UcRemote1.cmdMulti)
        Assert.That(Ui.TV.UcRemote1.Label2.Text, [Is].EqualTo("--"))
        ' 0 is only gathered and shown on the video label. Pressing 5 then makes "05", which CInt
        ' reads as 5, so channel 105 plays.
        myKeyPress(Keys.D0)
        Assert.That(Ui.Player.URL, Does.Contain("/live/101/"), "one digit plays nothing yet")
        Assert.That(Global.ZALBEDOR.My.Forms.frmPlayer.Label1.Text, [Is].EqualTo("0"))
        Ui.Click(Ui.TV.UcRemote1.cmd5)
        Assert.That(Ui.Player.URL, Does.Contain("/live/105/"))
        ' "12" names no channel: with eight channels, cmd(11) is out of range inside playNumber,
        ' which swallows the error, and _twoDigits is still cleared.
        myKeyPress(Keys.D1)
        myKeyPress(Keys.D2)
        Assert.That(Ui.TV.UcRemote1.Label2.Text, [Is].EqualTo("12"))
        Assert.That(Ui.Player.URL, Does.Contain("/live/105/"), "there is no channel 12")
        Assert.That(_twoDigits, [Is].Empty)
        myKeyPress(Keys.Space)
        Assert.That(Ui.TV.UcRemote1.Label2.Text, [Is].EqualTo("-"))
        myKeyPress(Keys.D0)
        Assert.That(Ui.Player.URL, Does.Contain("/live/105/"), "0 plays nothing in one-digit entry")
    End Sub

    <Test>
    Public Sub TabsSwitchPanelsAndShowHideBringsBackTheLast()
        Dim tv = Ui.TV
        ' Each tab label hides its panel and shows the one it names; the last one shown, fav here,
        ' is kept in _CurrentPanel.
        Ui.Click(tv.UcRemote1.lblChannel)
        Assert.That({tv.UcRemote1.Visible, tv.UcChannels1.Visible, tv.UcFavorite1.Visible}, [Is].EqualTo({False, True, False}))
        Ui.Click(tv.UcChannels1.lblFav)
        Assert.That({tv.UcRemote1.Visible, tv.UcChannels1.Visible, tv.UcFavorite1.Visible}, [Is].EqualTo({False, False, True}))
        Ui.Click(tv.UcFavorite1.lblChannel)
        Ui.Click(tv.UcChannels1.lblRemote)
        Assert.That({tv.UcRemote1.Visible, tv.UcChannels1.Visible, tv.UcFavorite1.Visible}, [Is].EqualTo({True, False, False}))
        Ui.Click(tv.UcRemote1.lblFav)
        Assert.That(_CurrentPanel, [Is].EqualTo("fav"))

        ' The show/hide button hides all three panels and p1; H shows p1 again with only the last
        ' panel, fav.
        Ui.Click(tv.UcPlayer1.cmdShowHide1)
        Assert.That({tv.UcRemote1.Visible, tv.UcChannels1.Visible, tv.UcFavorite1.Visible, tv.p1.Visible}, [Is].EqualTo({False, False, False, False}))
        myKeyPress(Keys.H)
        Assert.That({tv.UcRemote1.Visible, tv.UcChannels1.Visible, tv.UcFavorite1.Visible, tv.p1.Visible}, [Is].EqualTo({False, False, True, True}))
        Ui.Click(tv.UcFavorite1.lblRemote)
    End Sub

    <Test>
    Public Sub NextAndBackWrapAndReturnGoesToTheChannelBefore()
        ' Channel 8 is last, so Next wraps to 101 and Back from 101 wraps to 108.
        Ui.Play(8)
        Ui.Click(Ui.TV.UcPlayer1.cmdNext1)
        Assert.That(Ui.Player.URL, Does.Contain("/live/101/"))
        Ui.Click(Ui.TV.UcPlayer1.cmdBack1)
        Assert.That(Ui.Player.URL, Does.Contain("/live/108/"))
        Ui.Click(Ui.TV.UcPlayer1.cmdBack1)
        Assert.That(Ui.Player.URL, Does.Contain("/live/107/"))
        Ui.Play(2)
        ' After channel 2 replaces 107, R returns to 107, the channel played before.
        myKeyPress(Keys.R)
        Assert.That(Ui.Player.URL, Does.Contain("/live/107/"))
    End Sub
End Class
