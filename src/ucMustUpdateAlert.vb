''' <summary>
''' Asks whether to update and reports the answer only through events: cmdYes raises YesMustUpdate
''' and cmdNo raises NoMustUpdate, leaving the response to the handlers.
''' </summary>
Public Class ucMustUpdateAlert

    Public Event YesMustUpdate()
    Public Event NoMustUpdate()

    Private Sub ucMustUpdateAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub cmdYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYes.Click
        RaiseEvent YesMustUpdate()
    End Sub

    Private Sub cmdNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNo.Click
        RaiseEvent NoMustUpdate()
    End Sub
End Class
