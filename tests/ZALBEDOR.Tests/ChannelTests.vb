''' <summary>The channel list, playing a channel, the bandwidth arrows and the default bandwidth.</summary>
Public Class ChannelTests

    ''' <summary>
    ''' Every test starts from a freshly loaded TV and no bandwidth.dat, so no saved default
    ''' bandwidth carries over from an earlier test.
    ''' </summary>
    <SetUp>
    Public Sub Load()
        Ui.LoadTV()
        File.Delete("bandwidth.dat")
    End Sub

    <Test>
    Public Sub LoadMakesOneButtonPerChannelAndPlaysTheFifth()
        Dim panel = Ui.TV.UcChannels1.Panel1
        Dim before As Integer = panel.Controls.Count
        ' Channel 1 is played first, so the check for /live/105/ passes only if the reload itself
        ' started the fifth channel, at 256k.
        Ui.Play(1)
        Ui.TV.UcChannels1.ucLoad()
        Assert.That(cmd.Length, [Is].EqualTo(8))
        ' Against the count taken before, the reload must add eight controls; the last added one,
        ' at before + 7, must carry the logo the server drew.
        Assert.That(panel.Controls.Count - before, [Is].EqualTo(8))
        Assert.That(CType(panel.Controls(before + 7), Button).Image, [Is].Not.Null, "the logo")
        Assert.That(Ui.Player.URL, Does.EndWith("/live/105/256k"))
        Assert.That(Ui.TV.UcPlayer1.process, [Is].Empty)
    End Sub

    <Test>
    Public Sub ServerDownSaysThereIsNoInternet()
        ' Nothing listens on port 1, so the channel request fails; Finally restores the address
        ' and clears the message so neither reaches later tests.
        Global.ZALBEDOR.My.MySettings.Default("ServerUrl") = "http://127.0.0.1:1/client_api_v100/"
        Try
            Ui.TV.UcChannels1.ucLoad()
            Assert.That(Ui.TV.UcPlayer1.process, Does.StartWith("No Internet access"))
        Finally
            Global.ZALBEDOR.My.MySettings.Default("ServerUrl") = Ui.Server
            Ui.TV.UcPlayer1.process = ""
        End Try
    End Sub

    <Test>
    Public Sub FewerThanFiveChannelsLoadWithoutTheConnectionMessage()
        Dim list As String = Path.Combine(Ui.StubData, "channels.xml")
        Dim all As String = File.ReadAllText(list)
        Dim three As XElement = XElement.Parse(all)
        ' Skip(3).Remove drops every channel after the third; the server reads the file anew, so
        ' the next load sees three.
        three.Elements("channel").Skip(3).Remove()
        File.WriteAllText(list, three.ToString())
        Try
            Ui.TV.UcChannels1.ucLoad()
            Assert.That(cmd.Length, [Is].EqualTo(3))
            Assert.That(Ui.TV.UcPlayer1.process, [Is].Empty)
        Finally
            ' Restoring the file and reloading brings cmd back to the full channel list.
            File.WriteAllText(list, all)
            Ui.TV.UcChannels1.ucLoad()
        End Try
    End Sub

    <Test>
    Public Sub PlaysAtTheSavedBandwidthAndKeepsTheChannelBefore()
        ' Channel 2 plays before the file is written and becomes the channel before; channel 1
        ' then finds 512k saved.
        Ui.Play(2)
        File.WriteAllText("bandwidth.dat", "512k" & vbCrLf)
        Ui.Play(1)
        Assert.That(Ui.Player.URL, Does.EndWith("/live/101/512k"))
        Assert.That(Global.ZALBEDOR.My.Forms.frmPlayer.Label1.Text, [Is].EqualTo("1 : News(512k)"))
        Assert.That(Ui.TV.UcChannels1.UcCombobox1.bandwidtd, [Is].EqualTo("512k"))
        ' The remote shows the button number "1", while _returnChannel holds the channel id "102".
        Assert.That(Ui.TV.UcRemote1.IDincontrolArray, [Is].EqualTo("1"))
        Assert.That(_returnChannel, [Is].EqualTo("102"))
    End Sub

    <Test>
    Public Sub WithNoSavedBandwidthOrOneTheChannelLacksPlaysAndNamesTheLastRow()
        ' With "" no file is written, since SetUp deleted it; "512k" is a bandwidth that channel 3
        ' lacks. Both fall back to its last row, 256k. The saved value labels any failing
        ' assertion.
        For Each saved In {"", "512k"}
            If saved <> "" Then File.WriteAllText("bandwidth.dat", saved & vbCrLf)
            Ui.Play(3)
            Assert.That(Ui.Player.URL, Does.EndWith("/live/103/256k"), saved)
            Assert.That(Global.ZALBEDOR.My.Forms.frmPlayer.Label1.Text, [Is].EqualTo("3 : Music(256k)"), saved)
        Next
    End Sub

    <Test>
    Public Sub ArrowsSwitchTheStreamAndStopAtEitherEnd()
        Dim combo = Ui.TV.UcChannels1.UcCombobox1
        File.WriteAllText("bandwidth.dat", "1024k" & vbCrLf)
        Ui.Play(1)
        ' 1024k is channel 101's highest bandwidth, so Up changes nothing. Down steps to 512k and
        ' then 256k, where cmdDown hides, and a further click keeps 256k.
        Ui.Click(combo.cmdUp)
        Assert.That(Ui.Player.URL, Does.EndWith("/live/101/1024k"), "nothing above the highest")
        Ui.Click(combo.cmdDown)
        Assert.That(combo.bandwidtd, [Is].EqualTo("512k"))
        Assert.That(Ui.Player.URL, Does.EndWith("/live/101/512k"))
        Ui.Click(combo.cmdDown)
        Assert.That(Ui.Player.URL, Does.EndWith("/live/101/256k"))
        Assert.That(combo.cmdDown.Visible, [Is].False)
        Ui.Click(combo.cmdDown)
        Assert.That(combo.bandwidtd, [Is].EqualTo("256k"), "nothing below the lowest")
        Ui.Click(combo.cmdUp)
        Assert.That(combo.bandwidtd, [Is].EqualTo("512k"))
        Assert.That(Ui.Player.URL, Does.EndWith("/live/101/512k"))
    End Sub

    <Test>
    Public Sub DefaultBandwidthIsSavedButNotDotOrAuto()
        Dim combo = Ui.TV.UcChannels1.UcCombobox1
        ' "." and "(Auto)" count as no choice: the click must open no dialog and write no file,
        ' unlike 512k below.
        For Each nothingPicked In {".", "(Auto)"}
            combo.bandwidtd = nothingPicked
            Assert.That(Ui.CloseDialog(Sub() Ui.Click(Ui.TV.UcChannels1.cmdDefualt)), [Is].Null)
            Assert.That(File.Exists("bandwidth.dat"), [Is].False)
        Next
        combo.bandwidtd = "512k"
        Assert.That(Ui.CloseDialog(Sub() Ui.Click(Ui.TV.UcChannels1.cmdDefualt)), Does.StartWith("Bandwidth"))
        Assert.That(File.ReadAllText("bandwidth.dat").Trim(), [Is].EqualTo("512k"))
    End Sub
End Class
