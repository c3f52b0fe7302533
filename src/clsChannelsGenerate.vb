''' <summary>
''' One instance per channel button; it holds that channel's ID, its position on screen and the
''' player its click drives.
''' </summary>
Public Class clsChannelsGenerate
    Public WithEvents cmd As System.Windows.Forms.Button
    Public _myChannel As String
    Public _myIDincontrolArray As String
    Public _player
    Public _myLabel As String

    ' Create the channel button, set its UI properties and add it to the container
    Sub setControlInfo(ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal txt As String, ByVal url As String, ByVal obj As Object)
        Dim cmd_tool As System.Windows.Forms.ToolTip
        Try
            cmd = New System.Windows.Forms.Button
            cmd.Size = New System.Drawing.Size(w, h)
            cmd.Location = New System.Drawing.Point(x, y)
            cmd.BackColor = Color.White
            cmd.ForeColor = Color.Black
            cmd.Text = txt
            setPic(url, cmd)
            obj.Controls.Add(cmd)
            cmd_tool = New System.Windows.Forms.ToolTip
            ' The tooltip reads myLabel here, so myLabel must be set before this call or the
            ' tooltip stays empty.
            cmd_tool.SetToolTip(cmd, myLabel)
        Catch ex As Exception
            ' The original exception is dropped; callers only learn that creation failed.
            Throw New ApplicationException("Cannot Create Control")
        End Try
    End Sub

    Public Property myLabel() As String
        Get
            Return _myLabel
        End Get

        ' for set method, you assign the property to the class level variable
        Set(ByVal Value As String)
            _myLabel = Value
        End Set
    End Property

    Public Property myIDincontrolArray() As String
        Get
            Return _myIDincontrolArray
        End Get

        ' for set method, you assign the property to the class level variable
        Set(ByVal Value As String)
            _myIDincontrolArray = Value
        End Set
    End Property
    Public Property myChannel() As String
        Get
            Return _myChannel
        End Get

        ' for set method, you assign the property to the class level variable
        Set(ByVal Value As String)
            _myChannel = Value
        End Set
    End Property

    Public WriteOnly Property player()
        ' for set method, you assign the property to the class level variable
        Set(ByVal Value)
            _player = Value
        End Set
    End Property


    Private Sub cmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd.Click
        Dim s_bID As String = ""
        Dim s_bName As String
        Dim ds As DataSet


        ds = getChannel(_myChannel)
        s_bName = ""
        Try
            ' A missing or unreadable bandwidth.dat is swallowed below, leaving s_bID empty so
            ' the fallback picks the stream.
            Dim streamReaderB As New System.IO.StreamReader("bandwidth.dat")
            s_bName = streamReaderB.ReadLine
            streamReaderB.Close()
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                If s_bName = ds.Tables(0).Rows(i)(1).ToString Then
                    s_bID = getbID(_myChannel, s_bName)
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try



        Try

            _labelTicks = 0


            ' With no saved preference, or one this channel lacks, the last bandwidth row is used.
            ' A channel with no rows throws here and the outer Catch skips playback.
            If s_bID = "" Then
                s_bName = ds.Tables(0).Rows(ds.Tables(0).Rows.Count - 1)(1)
            End If


            ' The label shows a 1-based number; an ID of "0" shows as "1 : name(bandwidth)".
            frmPlayer.Label1.Text = (CInt(_myIDincontrolArray) + 1).ToString & " : " & _myLabel & "(" & s_bName & ")"
            frmPlayer.Timer1.Start()
            If Not s_bID = "" Then
                _player.URL = getPlayURL(_myChannel, s_bID)
            Else
                s_bID = getbID(_myChannel, ds.Tables(0).Rows(ds.Tables(0).Rows.Count - 1)(1))
                _player.URL = getPlayURL(_myChannel, s_bID)

            End If

            ' The previous channel must be saved before _currentPlayChannel is overwritten.
            _returnChannel = _currentPlayChannel
            _currentPlayChannel = _myChannel

            frmTVLive.UcChannels1.ucChannelucCombo = s_bID
            frmTVLive.UcRemote1.IDincontrolArray = (CInt(myIDincontrolArray) + 1).ToString
        Catch ex As Exception

        End Try

    End Sub

    Public Sub doPlayButton()
        ' The handler never reads sender or e, so Nothing is passed.
        cmd_Click(Nothing, Nothing)
    End Sub

    Public Sub doPlayCombo(ByVal bName As String)
        Dim s_bID As Integer

        _labelTicks = 0


        frmPlayer.Label1.Text = (CInt(_myIDincontrolArray) + 1).ToString & " : " & _myLabel & "(" & bName & ")"
        frmPlayer.Timer1.Start()

        ' This method has no Try, so a non-numeric bandwidth ID reaches the caller.
        s_bID = CInt(getbID(_myChannel, bName))
        _player.URL = getPlayURL(_myChannel, s_bID)


    End Sub
End Class
