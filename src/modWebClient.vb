Imports System.Net
Imports System.IO
Imports System.Xml
Imports System.Text
Module modWebClient

    ''' <summary>
    ''' Asks getChannel for the channel's list and returns column 0 of the first row whose column 1
    ''' equals bName. For example, rows ("3","High") and ("4","Low") with bName "Low" give "4". No
    ''' match, or any failure including getChannel returning Nothing, yields "".
    ''' </summary>
    Public Function getbID(ByVal Ch As String, ByVal bName As String) As String
        Try
            Dim dsTemp As DataSet = getChannel(Ch)
            Dim i As Integer
            For i = 0 To dsTemp.Tables(0).Rows.Count - 1
                If bName = dsTemp.Tables(0).Rows(i).Item(1).ToString Then
                    Return dsTemp.Tables(0).Rows(i).Item(0).ToString
                End If
            Next
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns True once any response arrives and never returns False. Any failure, including an
    ''' HTTP error status that GetResponse raises as a WebException, is rethrown as an
    ''' ApplicationException with the same timeout message whatever the cause.
    ''' </summary>
    Public Function CheckURL(ByVal URL As String) As Boolean
        Try
            Dim wr As WebResponse = Nothing
            Dim req As HttpWebRequest = HttpWebRequest.Create(URL)
            wr = req.GetResponse
            wr.Close()
            Return True
        Catch ex As Exception
            Throw New ApplicationException("Connection Timeout:")
        End Try
    End Function

    ''' <summary>
    ''' Row 0 column 1 is stored in _sourceurl before the check, even when no update is due. The
    ''' result is False only for the exact up-to-date text in column 0, or when any step throws, so
    ''' a network failure reads as no update.
    ''' </summary>
    Public Function CheckUpdate(ByVal v As String) As Boolean
        Try
            ' Check for TV update
            Dim wrq As WebRequest = WebRequest.Create(My.Settings.ServerUrl + "getdata.aspx?d=lastversion&v=" + v)
            wrq.Headers.Add("userapi", "YOUR_API_USER")
            wrq.Headers.Add("apipas", "YOUR_API_PASSWORD")
            Using wr As WebResponse = wrq.GetResponse
                Dim sr As New StreamReader(wr.GetResponseStream, Encoding.Default)
                Dim xtr As New XmlTextReader(sr)
                ' Clearing the resolver stops the reader from fetching external DTDs or entities
                ' that the response refers to. The other requests below repeat this setting.
                xtr.XmlResolver = Nothing
                Dim ds As New DataSet
                ds.ReadXml(xtr)
                _sourceurl = ds.Tables(0).Rows(0).Item(1).ToString
                If ds.Tables(0).Rows(0).Item(0).ToString = "The Application is up to date." Then
                    Return False
                Else
                    Return True
                End If
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when the first cell of the reply is exactly "1". Any other value, or any
    ''' failure, gives False.
    ''' </summary>
    Public Function CheckMustUpdate(ByVal v As String) As Boolean
        Try
            ' Check for TV update
            Dim wrq As WebRequest = WebRequest.Create(My.Settings.ServerUrl + "getdata.aspx?d=forceupdate&v=" + v)
            wrq.Headers.Add("userapi", "YOUR_API_USER")
            wrq.Headers.Add("apipas", "YOUR_API_PASSWORD")
            Using wr As WebResponse = wrq.GetResponse
                Dim sr As New StreamReader(wr.GetResponseStream, Encoding.Default)
                Dim xtr As New XmlTextReader(sr)
                xtr.XmlResolver = Nothing
                Dim ds As New DataSet
                ds.ReadXml(xtr)
                If ds.Tables(0).Rows(0).Item(0).ToString = "1" Then
                    Return True
                Else
                    Return False
                End If
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ds is declared outside the Try, but on an exception the function falls off its end and
    ''' returns Nothing rather than the partly filled DataSet. Callers must check for Nothing.
    ''' </summary>
    Public Function getPlayList() As DataSet
        Dim ds As New DataSet
        Try

            Dim wrq As WebRequest = WebRequest.Create(My.Settings.ServerUrl + "getdata.aspx?d=channellist")
            wrq.Headers.Add("userapi", "YOUR_API_USER")
            wrq.Headers.Add("apipas", "YOUR_API_PASSWORD")
            Using wr As WebResponse = wrq.GetResponse
                Dim sr As New StreamReader(wr.GetResponseStream, Encoding.Default)
                Dim xtr As New XmlTextReader(sr)
                xtr.XmlResolver = Nothing

                ds.ReadXml(xtr)
            End Using
            Return ds
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Fetches the bandwidth rows for channel ch that getbID scans. ch is appended to the query as
    ''' given, and on failure the result is Nothing.
    ''' </summary>
    Public Function getChannel(ByVal ch As String) As DataSet
        Try
            Dim ds As New DataSet
            Dim wrq As WebRequest = WebRequest.Create(My.Settings.ServerUrl + "getdata.aspx?d=bandwidthlist&ch=" + ch)
            wrq.Headers.Add("userapi", "YOUR_API_USER")
            wrq.Headers.Add("apipas", "YOUR_API_PASSWORD")
            Using wr As WebResponse = wrq.GetResponse
                Dim sr As New StreamReader(wr.GetResponseStream, Encoding.Default)
                Dim xtr As New XmlTextReader(sr)
                xtr.XmlResolver = Nothing
                ds.ReadXml(xtr)
            End Using
            Return ds
        Catch ex As Exception
            'do nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the first cell of the reply for channel ch and bandwidth id bw. An empty reply makes
    ''' Rows(0) throw, so the result is then Nothing, as on any other failure.
    ''' </summary>
    Public Function getPlayURL(ByVal ch As String, ByVal bw As String) As String
        Try
            Dim ds As New DataSet
            Dim wrq As WebRequest = WebRequest.Create(My.Settings.ServerUrl + "GetData.aspx?d=tvplaylist&ch=" + ch + "&bid=" + bw)
            wrq.Headers.Add("userapi", "YOUR_API_USER")
            wrq.Headers.Add("apipas", "YOUR_API_PASSWORD")
            Using wr As WebResponse = wrq.GetResponse
                Dim sr As New StreamReader(wr.GetResponseStream, Encoding.Default)
                Dim xtr As New XmlTextReader(sr)
                xtr.XmlResolver = Nothing
                ds.ReadXml(xtr)
            End Using
            Return ds.Tables(0).Rows(0).Item(0).ToString

        Catch ex As Exception
            'do nothing
        End Try
    End Function


    ''' <summary>
    ''' p is late bound and must expose an Image property. The bitmap is copied with New
    ''' Bitmap(logo) because a Bitmap read from a stream needs that stream kept open. The copy lets
    ''' logo be disposed and the stream closed. Any failure becomes a single ApplicationException.
    ''' </summary>
    Public Sub setPic(ByVal url As String, ByVal p As Object)
        Try
            Dim wb As New System.Net.WebClient
            Dim b() As Byte = wb.DownloadData(url)
            Dim s As New MemoryStream(b)
            Using logo As New Bitmap(s)
                p.Image = New Bitmap(logo)
            End Using
            s.Close()
        Catch ex As Exception
            Throw New ApplicationException("Image or logo not found!")
        End Try
    End Sub
End Module
