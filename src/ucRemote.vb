Public Class ucRemote

    ''' <summary>
    ''' Raised after the panel hides itself; "channel" or "fav" names the view to show next.
    ''' </summary>
    Public Event hideRemote(ByVal x As String)

    ''' <summary>
    ''' The playing channel's number, shown in Label1.
    ''' </summary>
    Public Property IDincontrolArray() As String
        Get
            Return Me.Label1.Text
        End Get
        Set(ByVal Value As String)
            Me.Label1.Text = Value
        End Set
    End Property

    Private Sub lblChannel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblChannel.Click
        Me.Visible = False
        RaiseEvent hideRemote("channel")
    End Sub

    Private Sub lblFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFav.Click
        Me.Visible = False
        RaiseEvent hideRemote("fav")
    End Sub

    ''' <summary>
    ''' The buttons go through the shared key handler, so a button does the same as its key.
    ''' </summary>
    Private Sub cmdDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click
        modKeyPress.myKeyPress(Keys.D0 + CInt(sender.Name.Substring(3)))
    End Sub

    Private Sub cmdMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMulti.Click
        modKeyPress.myKeyPress(Keys.Space)
    End Sub

    Private Sub cmdFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFav.Click
        modKeyPress.myKeyPress(Keys.F)
    End Sub

    Private Sub cmd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd0.MouseDown, cmd1.MouseDown, cmd2.MouseDown, cmd3.MouseDown, cmd4.MouseDown, cmd5.MouseDown, cmd6.MouseDown, cmd7.MouseDown, cmd8.MouseDown, cmd9.MouseDown, cmdMulti.MouseDown, cmdFav.MouseDown
        effectOn33(sender)
    End Sub

    Private Sub cmd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd0.MouseUp, cmd1.MouseUp, cmd2.MouseUp, cmd3.MouseUp, cmd4.MouseUp, cmd5.MouseUp, cmd6.MouseUp, cmd7.MouseUp, cmd8.MouseUp, cmd9.MouseUp, cmdMulti.MouseUp, cmdFav.MouseUp
        effectOff33(sender)
    End Sub

    ''' <summary>
    ''' One-digit mode plays channel n at once. Two-digit mode gathers the digits in _twoDigits and
    ''' plays once two are in. A number with no channel does nothing.
    ''' </summary>
    Public Sub myRemote(ByVal n As String)
        If Not _multiPush Then
            playNumber(n)
            Exit Sub
        End If
        _twoDigits = _twoDigits & n
        Label2.Text = _twoDigits
        _labelTicks = 0
        frmPlayer.Label1.Text = _twoDigits
        frmPlayer.Timer1.Start()
        If Len(_twoDigits) = 2 Then
            playNumber(_twoDigits)
            _twoDigits = ""
        End If
    End Sub

    Private Sub playNumber(ByVal n As String)
        Try
            cmd(CInt(n) - 1).doPlayButton()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends the playing channel to fv.dat in the form ucFavorite.ucLoad reads, then reloads the
    ''' favourites panel. With nothing playing it does nothing.
    ''' </summary>
    Public Sub doFav()
        Try
            For i As Integer = 0 To UBound(cmd)
                If cmd(i).myChannel = _currentPlayChannel Then
                    Dim sw As New System.IO.StreamWriter("fv.dat", True)
                    sw.WriteLine(cmd(i).myIDincontrolArray & " - " & cmd(i).myLabel)
                    sw.Close()
                    frmTVLive.UcFavorite1.clearControl()
                    frmTVLive.UcFavorite1.ucLoad()
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
