''' <summary>
''' Exit ends the process, so these run the program itself against the server stand-in and press
''' its keys and buttons with xdotool, once its video window shows (the channels are loaded).
''' Only windows that were not there before the program started are found: this process's own stay
''' listed under Mono after they are hidden. Keys are sent to the program's windows by name, never
''' to whichever window has the focus.
''' </summary>
Public Class ExitTests

    Private program As Process
    Private exitButton As Point
    Private before As String() = {}

    ''' <summary>Runs xdotool and returns the lines it prints (window IDs, for a search).</summary>
    Private Shared Function XDo(ByVal args As String) As String()
        Dim psi As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Dim out As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    Private Function Find(ByVal name As String) As String
        Return XDo("search --onlyvisible --name ""^" & name & "$""").Except(before).LastOrDefault()
    End Function

    <SetUp>
    Public Sub HideOwnWindows()
        Ui.LoadTV()
        ' The program lays its TV window out as this process does.
        Dim b As PictureBox = Ui.TV.UcPlayer1.cmdExit
        exitButton = Ui.TV.PointToClient(b.PointToScreen(New Point(b.Width \ 2, b.Height \ 2)))
        Ui.TV.Hide()
        Global.ZALBEDOR.My.Forms.frmPlayer.Hide()
        Ui.Pump(300)
    End Sub

    <TearDown>
    Public Sub ShowOwnWindows()
        If program IsNot Nothing AndAlso Not program.HasExited Then program.Kill()
        Ui.TV.Show()
        Global.ZALBEDOR.My.Forms.frmPlayer.Show()
    End Sub

    ''' <summary>Starts the program against the server stand-in; what it prints goes to output.</summary>
    Private Sub Launch(Optional ByVal output As Text.StringBuilder = Nothing)
        Dim exe As String = Path.Combine(Application.StartupPath, "ZALBEDOR.exe")
        Dim config As String = exe & ".config"
        File.WriteAllText(config, Text.RegularExpressions.Regex.Replace(File.ReadAllText(config), "<value>[^<]*</value>", "<value>" & Ui.Server & "</value>"))
        before = XDo("search --name """"")
        Dim psi As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.RedirectStandardOutput = output IsNot Nothing
        psi.RedirectStandardError = output IsNot Nothing
        program = Process.Start(psi)
        If output IsNot Nothing Then
            Dim keep As DataReceivedEventHandler = Sub(o, e)
                                                       SyncLock output
                                                           output.AppendLine(e.Data)
                                                       End SyncLock
                                                   End Sub
            AddHandler program.OutputDataReceived, keep
            AddHandler program.ErrorDataReceived, keep
            program.BeginOutputReadLine()
            program.BeginErrorReadLine()
        End If
    End Sub

    ''' <summary>Starts the program and returns its TV window once its video window is showing.</summary>
    Private Function StartProgram() As String
        Launch()
        Assert.That(Ui.WaitFor(Function() Find("frmPlayer") IsNot Nothing, 30000), "the video window did not show")
        Ui.Pump(1000)
        Dim tv As String = Find("TeltaTec")
        XDo("windowactivate --sync " & tv)
        Ui.Pump(700)
        Return tv
    End Function

    Private Sub AssertEnds()
        Assert.That(program.WaitForExit(10000), "the program is still running")
    End Sub

    <Test>
    Public Sub F4EndsTheProgram()
        XDo("key --window " & StartProgram() & " F4")
        AssertEnds()
    End Sub

    <Test>
    Public Sub ExitButtonEndsTheProgram()
        XDo("mousemove --window " & StartProgram() & " " & exitButton.X & " " & exitButton.Y & " click 1")
        AssertEnds()
    End Sub

    ''' <summary>
    ''' Outside full screen the TV window takes the focus back every 500 ms, so the video window
    ''' keeps the keys in full screen (Alt+Enter) as a viewer uses it.
    ''' </summary>
    <Test>
    Public Sub F6InTheFullScreenVideoEndsTheProgram()
        XDo("key --window " & StartProgram() & " alt+Return")
        Ui.Pump(700)
        XDo("key --window " & Find("frmPlayer") & " F6")
        AssertEnds()
    End Sub

    ''' <summary>
    ''' With an update out, Yes on the alert downloads the setup file (the installer stand-in), and
    ''' Install starts it and ends the program. Both are clicked until they are there to click:
    ''' where the other panel shows, neither spot holds a control that acts on a click.
    ''' </summary>
    <Test>
    Public Sub InstallStartsTheDownloadedSetupAndEndsTheProgram()
        Dim output As New Text.StringBuilder()
        Dim layout As New frmStartup()
        Ui.SetVersions("99.0.0.0", "1.0.0.0")
        Try
            Launch(output)
            Assert.That(Ui.WaitFor(Function() Find("TeltaTec") IsNot Nothing, 30000), "the update alert did not show")
            Assert.That(Ui.WaitFor(Function()
                                       ClickAt(layout.UcUpdateAlert1.cmdYes)
                                       ClickAt(layout.UcDownload1.cmdInstall)
                                       Return program.WaitForExit(500)
                                   End Function, 20000), "the program is still running")
            Assert.That(Ui.WaitFor(Function() Find("Installer stand-in") IsNot Nothing), "the installer did not start")
            SyncLock output
                Assert.That(output.ToString(), Does.Not.Contain("Exception"))
            End SyncLock
        Finally
            Ui.SetVersions("1.0.0.0", "1.0.0.0")
            layout.Dispose()
            Dim installer As String = Find("Installer stand-in")
            If installer IsNot Nothing Then XDo("windowkill " & installer)
        End Try
    End Sub

    ''' <summary>Clicks a button of frmStartup's panels, which sit at the corner of its window.</summary>
    Private Sub ClickAt(ByVal b As Control)
        Dim window As String = Find("TeltaTec")
        If window Is Nothing Then Return
        XDo("mousemove --window " & window & " " & (b.Parent.Left + b.Left + b.Width \ 2) & " " & (b.Parent.Top + b.Top + b.Height \ 2) & " click 1")
    End Sub
End Class
