Imports System.Net
Public Class ucDownload
    Dim link As String
    Dim totalSize As Long
    Dim isDownloaded As Boolean
    ''' <summary>
    ''' Polls the partly written file on each tick, turns its size into kilobytes and sets the bar
    ''' to its share of totalSize; 51200 bytes gives 50kb, and with totalSize 200 that is 25. Any
    ''' exception, such as dividing by totalSize while it is still zero or a value out of the bar's
    ''' range, is swallowed, so that tick just skips the update.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If System.IO.File.Exists(Application.StartupPath & "\Download\setup.exe") Then
                Dim downloadedSize As Integer
                Dim setupFile As New System.IO.FileInfo(Application.StartupPath & "\Download\setup.exe")
                downloadedSize = CInt(setupFile.Length)
                downloadedSize = CInt(downloadedSize / 1024)
                Label2.Text = downloadedSize & "kb"

                ProgressBar1.Value = CInt((downloadedSize * 100) / totalSize)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub downloader_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles downloader.RunWorkerCompleted
        ' isDownloaded is set only after DownloadFile returns, so a failed download keeps the
        ' install button hidden.
        If isDownloaded Then
            cmdInstall.Visible = True
            isDownloaded = False
            lab1.Visible = True
            lab2.Visible = True
            lab3.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Deletes any earlier setup.exe so the timer does not read a stale size, then starts the
    ''' background download and the polling timer together.
    ''' </summary>
    Sub ucLoad()
        CheckForIllegalCrossThreadCalls = False
        Try
            System.IO.File.Delete(Application.StartupPath & "\Download\setup.exe")
        Catch ex As Exception

        End Try

        Label1.Text = 0
        Label2.Text = 0
        downloader.RunWorkerAsync()
        Timer1.Start()
    End Sub
    Private Sub downloader_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles downloader.DoWork
        Try
            System.IO.File.Delete(Application.StartupPath & "\Download\setup.exe")
            link = _sourceurl

            Dim sizeRequest As System.Net.WebRequest
            Dim sizeResponse As System.Net.WebResponse

            sizeRequest = WebRequest.Create(link)
            ' This response is used only for its ContentLength and is closed at once; WebClient
            ' fetches the body below.
            sizeResponse = sizeRequest.GetResponse()
            totalSize = sizeResponse.ContentLength
            sizeResponse.Close()

            ' Kept in kilobytes to match the units the timer computes.
            totalSize = CLng(totalSize / 1024)
            Label1.Invoke(Sub() Label1.Text = totalSize & "kb")

            Dim client As New System.Net.WebClient()
            ' Blocks the worker thread until the file is fully written while the timer reads its
            ' growing length.
            client.DownloadFile(link, Application.StartupPath & "\Download\setup.exe")
            isDownloaded = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub cmdInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInstall.Click
        ' Starts the downloaded installer, then End stops this whole application.
        System.Diagnostics.Process.Start(Application.StartupPath & "\Download\setup.exe")
        End
    End Sub

    Private Sub ucDownload_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lab1.Visible = False
        lab2.Visible = False
        cmdInstall.Visible = False
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub
End Class
