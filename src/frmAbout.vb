''' <summary>
''' Fills one dialog in two ways, picked from the shared _aboutOption each time the window turns
''' visible: for help, the list of keys; for any other value, the title and version from the
''' assembly information. OK only closes it.
''' </summary>
Public Class frmAbout

    ''' <summary>
    ''' The text follows _aboutOption: "about" shows the title and version, "help" the keys that
    ''' modKeyPress.myKeyPress handles. It is set each time the dialog opens.
    ''' </summary>
    Private Sub frmAbout_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on hiding too, so leaving here skips rebuilding the text of a
        ' window that is closing.
        If Not Me.Visible Then Exit Sub
        ' Any value other than "help", empty included, gives the About text.
        If _aboutOption = "help" Then
            Me.Text = "Help"
            lblText.Text = "0 - 9: play that channel (0 only in two-digit entry)" & vbCrLf & _
                "Space: switch one-digit / two-digit entry" & vbCrLf & _
                "M or - (keypad): mute / sound" & vbCrLf & _
                "F: add the playing channel to favourites" & vbCrLf & _
                "R: return to the channel before" & vbCrLf & _
                "H: show / hide the panels" & vbCrLf & _
                "Up / Down: next / previous channel" & vbCrLf & _
                "Right / Left: volume up / down" & vbCrLf & _
                "Alt+Enter: full screen" & vbCrLf & _
                "F1: help" & vbCrLf & _
                "F3: minimize" & vbCrLf & _
                "F4: exit"
        Else
            Me.Text = "About"
            lblText.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
