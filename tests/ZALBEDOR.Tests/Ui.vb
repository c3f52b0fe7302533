Imports System.Reflection

''' <summary>
''' Drives the program's own forms as a user would: pumps the message loop, raises control events
''' and closes the modal dialogs that a step opens. Files the program keeps in its working folder
''' (fv.dat, bandwidth.dat) live in a fresh temporary folder.
''' </summary>
<SetUpFixture>
Public Class Ui
    Public Shared ReadOnly Server As String = If(Environment.GetEnvironmentVariable("ZALBEDOR_SERVER"), "http://127.0.0.1:18080/client_api_v100/")
    Public Shared ReadOnly StubData As String = Environment.GetEnvironmentVariable("ZALBEDOR_STUB_DATA")

    <OneTimeSetUp>
    Public Sub StartUp()
        Dim work As String = Path.Combine(Path.GetTempPath(), "zalbedor-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(work)
        Environment.CurrentDirectory = work
        Global.ZALBEDOR.My.MySettings.Default("ServerUrl") = Server
    End Sub

    Public Shared ReadOnly Property TV As frmTVLive
        Get
            Return Global.ZALBEDOR.My.Forms.frmTVLive
        End Get
    End Property

    Public Shared ReadOnly Property Player As AxWMPLib.AxWindowsMediaPlayer
        Get
            Return Global.ZALBEDOR.My.Forms.frmPlayer.AxWindowsMediaPlayer1
        End Get
    End Property

    ''' <summary>Shows the TV window once and waits for its timer to load the channels.</summary>
    Public Shared Sub LoadTV()
        If Not TV.Visible Then TV.Show()
        Assert.That(WaitFor(Function() _completeload AndAlso cmd IsNot Nothing), "the channels did not load")
    End Sub

    Public Shared Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 15000) As Boolean
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If cond() Then Return True
            Threading.Thread.Sleep(20)
        Loop While sw.ElapsedMilliseconds < ms
        Return False
    End Function

    Public Shared Sub Pump(ByVal ms As Integer)
        WaitFor(Function() False, ms)
    End Sub

    ''' <summary>Raises a control's event the way Windows Forms does, through its On... method.</summary>
    Public Shared Sub Raise(ByVal ctl As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        Dim m = ctl.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        m.Invoke(ctl, {If(e, EventArgs.Empty)})
    End Sub

    Public Shared Sub Click(ByVal ctl As Control)
        Raise(ctl, "Click")
    End Sub

    Public Shared Function Mouse(ByVal x As Integer, ByVal y As Integer) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
    End Function

    ''' <summary>
    ''' Runs a step that opens a modal dialog, and closes that dialog with its accept button.
    ''' Returns the dialog's title and label texts, or Nothing when no dialog opened.
    ''' </summary>
    Public Shared Function CloseDialog(ByVal stepThatOpens As Action) As String
        Dim seen As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                   If f.Modal AndAlso f.Visible Then
                                       t.Stop()
                                       seen = f.Text & vbLf & String.Join(vbLf, f.Controls.OfType(Of Label)().Select(Function(l) l.Text))
                                       If f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        stepThatOpens()
        t.Stop()
        Return seen
    End Function

    ''' <summary>Plays channel n (1-based) through its button, as a click does.</summary>
    Public Shared Sub Play(ByVal n As Integer)
        cmd(n - 1).doPlayButton()
    End Sub

    ''' <summary>Sets the stand-in server's version data: the newest release and the oldest supported.</summary>
    Public Shared Sub SetVersions(ByVal newest As String, ByVal oldest As String)
        File.WriteAllText(Path.Combine(StubData, "versions.xml"), "<versions newest=""" & newest & """ oldest=""" & oldest & """ setup=""setup.exe"" />")
    End Sub
End Class
