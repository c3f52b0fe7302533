''' <summary>frmStartup: the update check decides between the TV, the optional and the mandatory alert.</summary>
Public Class StartupTests

    Private Function StartUp(ByVal newest As String, ByVal oldest As String) As frmStartup
        ' The stub server is given its versions first, then the old form is dropped so that
        ' reading My.Forms builds a new one whose startup check runs again; half a second of
        ' pumping lets the check answer.
        Ui.SetVersions(newest, oldest)
        Global.ZALBEDOR.My.Forms.frmStartup = Nothing
        Dim f As frmStartup = Global.ZALBEDOR.My.Forms.frmStartup
        f.Show()
        Ui.Pump(500)
        Return f
    End Function

    <TearDown>
    Public Sub Restore()
        ' After each test, equal versions restore the no-update state and the form is dropped.
        Ui.SetVersions("1.0.0.0", "1.0.0.0")
        Global.ZALBEDOR.My.Forms.frmStartup = Nothing
    End Sub

    <Test>
    Public Sub NoUpdateOpensTheTV()
        ' The TV is hidden first, so its becoming visible proves that the startup form opened it;
        ' LoadTV then restores what later tests expect.
        Ui.TV.Hide()
        Dim f = StartUp("1.0.0.0", "1.0.0.0")
        Assert.That(Ui.WaitFor(Function() Ui.TV.Visible AndAlso Not f.Visible))
        Ui.LoadTV()
    End Sub

    <Test>
    Public Sub UpdateShowsTheOptionalAlertAndNoOpensTheTV()
        Ui.TV.Hide()
        Dim f = StartUp("99.0.0.0", "1.0.0.0")
        Assert.That(f.UcUpdateAlert1.Visible And Not f.UcMustUpdateAlert1.Visible)
        Assert.That(Ui.TV.Visible, [Is].False)
        Ui.Click(f.UcUpdateAlert1.cmdNo)
        Assert.That(Ui.WaitFor(Function() Ui.TV.Visible AndAlso Not f.Visible))
    End Sub

    <Test>
    Public Sub MandatoryUpdateShowsTheOtherAlert()
        Dim f = StartUp("99.0.0.0", "99.0.0.0")
        Assert.That(f.UcMustUpdateAlert1.Visible And Not f.UcUpdateAlert1.Visible)
    End Sub

    <Test>
    Public Sub YesDownloadsTheSetupAndOffersInstall()
        Dim setup As String = Path.Combine(Application.StartupPath, "Download", "setup.exe")
        ' The file is deleted first, so the byte comparison proves a fresh download.
        File.Delete(setup)
        Dim f = StartUp("99.0.0.0", "1.0.0.0")
        Ui.Click(f.UcUpdateAlert1.cmdYes)
        Assert.That(f.UcDownload1.Visible)
        Assert.That(Ui.WaitFor(Function() f.UcDownload1.cmdInstall.Visible), "Install was not offered")
        Assert.That(File.ReadAllBytes(setup), [Is].EqualTo(File.ReadAllBytes(Path.Combine(Ui.StubData, "setup.exe"))))
    End Sub

    <Test>
    Public Sub ServerDownOpensTheTV()
        Ui.TV.Hide()
        ' Port 1 can't be reached, so even versions that demand an update must fall through to the
        ' TV.
        Global.ZALBEDOR.My.MySettings.Default("ServerUrl") = "http://127.0.0.1:1/client_api_v100/"
        Try
            Dim f = StartUp("99.0.0.0", "99.0.0.0")
            Assert.That(Ui.WaitFor(Function() Ui.TV.Visible AndAlso Not f.Visible))
        Finally
            Global.ZALBEDOR.My.MySettings.Default("ServerUrl") = Ui.Server
        End Try
    End Sub
End Class
