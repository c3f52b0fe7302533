''' <summary>
''' Builds a bold white Label with transparent background on a container passed in. It turns the
''' text green on hover and white on leave, and on click runs doPlayButton on an entry of cmd chosen
''' by the stored ID. The handlers fire only after setControlInfo assigns lb.
''' </summary>
Public Class clsLabel
    Public WithEvents lb As Label
    Public _myIDincontrolArray As String
    Public _myLabel As String
    Public Property myIDincontrolArray As String
        Get
            Return _myIDincontrolArray
        End Get
        Set(value As String)
            _myIDincontrolArray = value
        End Set
    End Property
    Public Property myLabel As String
        Get
            Return _myLabel
        End Get
        Set(value As String)
            _myLabel = value
        End Set
    End Property
    Public Sub setControlInfo(ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal txt As String, ByVal objCon As Object)
        Try
            lb = New Label
            lb.Size = New Size(w, h)

            lb.Location = New Point(x, y)
            lb.BackColor = Color.Transparent
            lb.ForeColor = Color.White
            lb.Text = txt
            lb.Cursor = Cursors.Hand
            lb.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold)

            ' objCon is Object, so Controls is resolved at run time, and any failure in this block
            ' reaches the caller as ApplicationException.
            objCon.Controls.Add(lb)
        Catch ex As Exception
            Throw New ApplicationException("Cannot Create Control")
        End Try
    End Sub
    Private Sub lb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb.MouseHover
        lb.ForeColor = Color.Green
    End Sub
    Private Sub lb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb.MouseLeave
        lb.ForeColor = Color.White
    End Sub
    Private Sub lb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb.Click
        Try
            ' The ID text is trimmed and converted with CInt, so " 3 " picks entry 3. A
            ' non-numeric ID or an error in the call is caught and ignored.
            cmd(CInt(Trim(myIDincontrolArray))).doPlayButton()
        Catch ex As Exception

        End Try
    End Sub
End Class
