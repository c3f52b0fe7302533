''' <summary>
''' Creates a 10-by-10 CheckBox on a container supplied at call time and keeps its own checked flag,
''' which each click flips.
''' </summary>
Public Class clsCheckbox
    Public WithEvents chk As CheckBox
    Public _check As Boolean
    Public _myLabel As String
    Public ReadOnly Property check As Boolean
        Get
            Return _check
        End Get
    End Property
    Public Property myLabel As String
        Get
            Return _myLabel
        End Get
        Set(value As String)
            _myLabel = value
        End Set
    End Property
    Public Sub setControlInfo(ByVal x As Integer, ByVal y As Integer, ByVal objCon As Object)
        Try
            chk = New CheckBox
            chk.Size = New Size(10, 10)

            chk.Location = New Point(x, y)
            objCon.Controls.Add(chk)
        Catch ex As Exception
            Throw New ApplicationException("Cannot Create Control")
        End Try
    End Sub
    Private Sub chk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk.Click
        ' The flag starts False and is never read from chk.Checked, so it follows the box only
        ' through click events.
        _check = Not _check
    End Sub
End Class
