Public Class frmStartup

    ''' <summary>
    ''' Grants the program's folder to users and picks the Media Foundation DLL; either may fail
    ''' off Windows, and start-up goes on.
    ''' </summary>
    Private Sub frmStartup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            setPer(Application.StartupPath, "Users")
        Catch ex As Exception

        End Try
        Try
            ChkVersion()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CheckUpdate also sets _sourceurl, the download address. With no update the TV opens.
    ''' </summary>
    Private Sub frmStartup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim v As String = My.Application.Info.Version.ToString
        If CheckUpdate(v) Then
            If CheckMustUpdate(v) Then
                UcMustUpdateAlert1.Visible = True
            Else
                UcUpdateAlert1.Visible = True
            End If
        Else
            openTV()
        End If
    End Sub

    ''' <summary>
    ''' The start-up form stays the main form, hidden; frmTVLive's timer loads the channels.
    ''' </summary>
    Private Sub openTV()
        Me.Hide()
        frmTVLive.Show()
    End Sub

    Private Sub UcUpdateAlert1_YesUpdateAlert() Handles UcUpdateAlert1.YesUpdateAlert, UcMustUpdateAlert1.YesMustUpdate
        UcUpdateAlert1.Visible = False
        UcMustUpdateAlert1.Visible = False
        UcDownload1.Visible = True
        UcDownload1.ucLoad()
    End Sub

    Private Sub UcUpdateAlert1_NoUpdateAlert() Handles UcUpdateAlert1.NoUpdateAlert
        openTV()
    End Sub

    ''' <summary>
    ''' The program can't be used without a mandatory update.
    ''' </summary>
    Private Sub UcMustUpdateAlert1_NoMustUpdate() Handles UcMustUpdateAlert1.NoMustUpdate
        End
    End Sub
End Class
