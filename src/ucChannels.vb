' Builds a grid of channel buttons from playlist data, two per row, and keeps each button in the
' shared cmd array. After the grid is built, it loads favourites, starts one channel and shows the
' live TV form; if anything in that sequence throws, it shows a connection message on the player
' instead. Either way, _completeload is set at the end. Keystrokes go to myKeyPress, a chosen
' bandwidth can be saved as the default, and two labels hide this control and raise hideChannel
' with a keyword.
Imports System.IO.File
Imports System.Media


Public Class ucChannels
    ''' <summary>
    ''' posX and posY are fields, so a second ucLoad call continues from the last position instead
    ''' of starting at the top again.
    ''' </summary>
    Dim posX As Integer = 13
    Dim posY As Integer = 10
    Dim rows As Integer = 0 ' amount of icons on a row

    Public Event createChannels()
    Public Event hideChannel(ByVal x As String)
   
    Private Sub ucChannels_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        myKeyPress(e.KeyValue)
    End Sub

    Private Sub ucChannels_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    End Sub
    Sub ucLoad()
        Dim ds As DataSet
        Dim playList As DataSet
        Try
            playList = getPlayList()

            For x As Integer = 0 To playList.Tables(0).Rows.Count - 1
                ' Column 0 of each playlist row is passed to getChannel and also stored as
                ' myChannel; column 1 becomes the label, and column 2 goes to setControlInfo.
                ds = getChannel(playList.Tables(0).Rows(x)(0))
                Dim channelButton As New clsChannelsGenerate
                channelButton.myLabel = getPlayList.Tables(0).Rows(x)(1).ToString
                channelButton.setControlInfo(posX, posY, 50, 43, "", getPlayList.Tables(0).Rows(x)(2).ToString, Panel1)
                channelButton.myChannel = getPlayList.Tables(0).Rows(x)(0).ToString
                channelButton.myIDincontrolArray = x
                channelButton.player = frmPlayer.AxWindowsMediaPlayer1

                ' ReDim without Preserve at the first row drops any buttons kept from an earlier
                ' load, so cmd then holds only this playlist.
                If x = 0 Then
                    ReDim cmd(x)
                    cmd(x) = channelButton
                Else
                    ReDim Preserve cmd(x)
                    cmd(x) = channelButton
                End If
                ' Traced: the first button goes at (13,10), the second at (67,10), and the third
                ' wraps to (13,60).
                rows = rows + 1
                If rows = 2 Then
                    rows = 0
                    posX = 13
                    posY = posY + 50
                Else
                    posX = posX + 54
                End If
            Next
            ' Favourites load only after every channel button exists.
            frmTVLive.UcFavorite1.ucLoad()
            ' Starts the fifth channel button; with fewer than five rows nothing starts.
            If UBound(cmd) >= 4 Then cmd(4).doPlayButton()
            frmTVLive.UcPlayer1.process = ""
            frmTVLive.UcPlayer1.ad = False
            frmLoaded = True
            frmTVLive.Show()
        Catch ex As Exception
            ' Any exception ends the loop here, so buttons already added stay on Panel1.
            frmTVLive.UcPlayer1.process = "No Internet access on this computer or" & vbCrLf & "Server is busy"
            frmLoaded = True
            frmTVLive.Show()
        End Try
        ' This flag is set on both the success and the failure path.
        _completeload = True 'Allow app to revert the black screen to live tv

    End Sub
    WriteOnly Property ucChannelucCombo() As String

        Set(ByVal value As String)
            ' The control is write-only; the value is forwarded to the combo box's own ucLoad.
            UcCombobox1.ucLoad(value)
        End Set

    End Property
    Private Sub cmdDefualt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefualt.Click

        Try
            ' Placeholder entries are not saved as a default.
            If Trim(UcCombobox1.bandwidtd) = "." Or Trim(UcCombobox1.bandwidtd) = "(Auto)" Then Exit Sub

            ' The relative path puts bandwidth.dat in the working directory and replaces any
            ' earlier content; write errors are caught and ignored without a message.
            Dim sw As New System.IO.StreamWriter("bandwidth.dat")
            sw.WriteLine(UcCombobox1.bandwidtd)
            sw.Close()
            MessageBox.Show("Defualt bandwidth was set successfully", "Bandwidth", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

        End Try
    End Sub
  
    Private Sub lblRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRemote.Click
        ' The control hides itself before raising hideChannel, so the handler already sees it
        ' hidden.
        Me.Visible = False
        RaiseEvent hideChannel("remote")
    End Sub

    Private Sub lblFav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFav.Click
        Me.Visible = False
        RaiseEvent hideChannel("fav")
    End Sub

    Private Sub cmdDefualt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDefualt.MouseHover

    End Sub

    Private Sub cmdDefualt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDefualt.MouseLeave
    End Sub

 
    Private Sub ucChannels_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim toolTip1 As New ToolTip()

        ' Set up the ToolTip text for the Object.
        toolTip1.SetToolTip(Me.cmdDefualt, "កំនត់ Bandwidth ទំរង់ដើម")

    End Sub

  
    Private Sub lblChannel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
    End Sub
End Class
