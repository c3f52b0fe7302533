' STAND-IN for the live-TV API server (getdata.aspx), which can't be had here.
' A small HttpListener server on 127.0.0.1 that answers ZALBEDOR's requests from the data files
' in its data folder (channels.xml, versions.xml and the setup file), read anew on each request,
' so an update is one edit of versions.xml away. It also draws a placeholder logo per channel.
' Usage: mono TvApiServer.exe PORT [DATA-FOLDER]
Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Text

Module Program

    Private dataDir As String

    Sub Main(ByVal args() As String)
        Dim port As Integer = CInt(args(0))
        dataDir = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("TvApiServer listening on http://127.0.0.1:" & port & "/ with data from " & dataDir)
        While True
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
                ctx.Response.StatusCode = 500
            End Try
            ctx.Response.Close()
        End While
    End Sub

    Private Sub Handle(ByVal ctx As HttpListenerContext)
        Dim req As HttpListenerRequest = ctx.Request
        Dim res As HttpListenerResponse = ctx.Response
        Dim p As String = req.Url.AbsolutePath.ToLowerInvariant()
        Dim versions As XElement = XElement.Load(Path.Combine(dataDir, "versions.xml"))
        If p.EndsWith("/getdata.aspx") Then
            Dim rows As List(Of String()) = Answer(req, versions)
            Dim table = rows.Select(Function(r) New XElement("Table", r.Select(Function(v, i) New XElement("c" & i, v))))
            Send(res, "text/xml", Encoding.UTF8.GetBytes(New XElement("NewDataSet", table).ToString()))
        ElseIf p.StartsWith("/logo/") Then
            Send(res, "image/png", Logo(Path.GetFileNameWithoutExtension(p)))
        ElseIf p = "/" & CStr(versions.@setup).ToLowerInvariant() Then
            Send(res, "application/octet-stream", File.ReadAllBytes(Path.Combine(dataDir, versions.@setup)))
        Else
            res.StatusCode = 404
        End If
    End Sub

    ''' <summary>The rows of a getdata.aspx answer, computed from the d parameter.</summary>
    Private Function Answer(ByVal req As HttpListenerRequest, ByVal versions As XElement) As List(Of String())
        Dim q = req.QueryString
        Dim host As String = "http://" & req.Url.Authority & "/"
        Dim channels = XElement.Load(Path.Combine(dataDir, "channels.xml")).Elements("channel")
        Dim channel = channels.FirstOrDefault(Function(c) c.@id = q("ch"))
        Dim rows As New List(Of String())
        Select Case q("d")
            Case "lastversion"
                Dim message As String = If(Older(q("v"), versions.@newest), "Version " & versions.@newest & " is available.", "The Application is up to date.")
                rows.Add({message, host & versions.@setup})
            Case "forceupdate"
                rows.Add({If(Older(q("v"), versions.@oldest), "1", "0")})
            Case "channellist"
                For Each c In channels
                    rows.Add({c.@id, c.@name, host & "logo/" & c.@id & ".png"})
                Next
            Case "bandwidthlist"
                If channel IsNot Nothing Then
                    For Each b In channel.Elements("bandwidth")
                        rows.Add({b.@id, b.@name})
                    Next
                End If
            Case "tvplaylist"
                Dim bw = If(channel Is Nothing, Nothing, channel.Elements("bandwidth").FirstOrDefault(Function(b) b.@id = q("bid")))
                If bw IsNot Nothing Then rows.Add({"mms://" & req.Url.Authority & "/live/" & channel.@id & "/" & bw.@name})
        End Select
        Return rows
    End Function

    ''' <summary>A version that can't be read counts as older than any.</summary>
    Private Function Older(ByVal v As String, ByVal than As String) As Boolean
        Dim mine As Version = Nothing
        If Not Version.TryParse(v, mine) Then Return True
        Return mine < Version.Parse(than)
    End Function

    ''' <summary>A placeholder logo: the channel's id on a colour of its own.</summary>
    Private Function Logo(ByVal id As String) As Byte()
        Using bmp As New Bitmap(50, 43), g As Graphics = Graphics.FromImage(bmp), ms As New MemoryStream()
            Dim h As Integer = id.GetHashCode()
            g.Clear(Color.FromArgb(60 + (h And 127), 60 + ((h >> 8) And 127), 60 + ((h >> 16) And 127)))
            g.DrawString(id, SystemFonts.DefaultFont, Brushes.White, 4, 14)
            bmp.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    Private Sub Send(ByVal res As HttpListenerResponse, ByVal type As String, ByVal body() As Byte)
        res.ContentType = type
        res.ContentLength64 = body.Length
        res.OutputStream.Write(body, 0, body.Length)
    End Sub
End Module
