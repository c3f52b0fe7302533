''' <summary>
''' Exit ends the process, so these run the program itself against the server stand-in and press
''' its keys and buttons with xdotool, once its video window shows (the channels are loaded).
''' This process's own windows are hidden meanwhile, so that only the program's can be found, and
''' keys are sent to the program's windows by name, never to whichever window has the focus.
''' </summary>
Public Class ExitTests

    Private program As Process
    Private exitButton As Point

    Private Shared Function XDo(ByVal args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Dim out As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).LastOrDefault()
        End Using
    End Function

    Private Shared Function Find(ByVal name As String) As String
        Return XDo("search --onlyvisible --name ^" & name & "$")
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

    ''' <summary>Starts the program and returns its TV window once its video window is showing.</summary>
    Private Function StartProgram() As String
        Dim exe As String = Path.Combine(Application.StartupPath, "ZALBEDOR.exe")
        Dim config As String = exe & ".config"
        File.WriteAllText(config, Text.RegularExpressions.Regex.Replace(File.ReadAllText(config), "<value>[^<]*</value>", "<value>" & Ui.Server & "</value>"))
        Dim psi As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        program = Process.Start(psi)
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
End Class
