''' <summary>
''' Offers yes, no and cancel buttons; yes and no are reported to the host through events, while
''' cancel ends the program.
''' </summary>
Public Class ucUpdateAlert

    Public Event NoUpdateAlert()
    Public Event YesUpdateAlert()

    Private x1 As Double
    Private y1 As Double

    ''' <summary>
    ''' End halts the whole application immediately and raises no event for the host.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub

    Private Sub cmdNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNo.Click
        ' Raised before hiding, so handlers run while the alert is still visible.
        RaiseEvent NoUpdateAlert()
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Unlike No, the alert stays visible here, so hiding it is left to the handler.
    ''' </summary>
    Private Sub cmdYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYes.Click
        RaiseEvent YesUpdateAlert()
    End Sub

    Private Sub ucUpdateAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
