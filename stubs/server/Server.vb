' Stand-in for the servers WorldWide Tv Box calls, none of which can be had here: the maker's
' customer list (tvservice.example/customers.txt, a licence check that always refuses: it never
' names media-portal.example as valid), the site's pages on any site host, the banner host's page,
' and the video feed of gdata.youtube.com, built from videos.txt. The program reaches it through
' http_proxy=http://127.0.0.1:PORT; it answers by the request's host and path and prints each
' request. Usage: server.exe [PORT], 8089 by default.
Imports System.Net
Imports System.Text

Module Server

    Private ReadOnly folder As String = AppDomain.CurrentDomain.BaseDirectory

    Sub Main(ByVal args() As String)
        Dim port As String = If(args.Length > 0, args(0), "8089")
        Dim listener As New HttpListener()
        ' A 127.0.0.1 prefix would refuse the proxied host names.
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("Serving on port " & port)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim status As Integer = 200
            Dim body As String = Answer(context.Request.Url, context.Request.QueryString, status)
            Console.WriteLine(status & " " & context.Request.RawUrl)
            Dim bytes() As Byte = Encoding.UTF8.GetBytes(body)
            context.Response.StatusCode = status
            context.Response.ContentType = If(body.StartsWith("<?xml"), "application/atom+xml", "text/html")
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Function Answer(ByVal url As Uri, ByVal query As Specialized.NameValueCollection, ByRef status As Integer) As String
        Dim path As String = url.AbsolutePath
        If url.Host = "tvservice.example" And path = "/customers.txt" Then
            Return IO.File.ReadAllText(IO.Path.Combine(folder, "customers.txt"))
        ElseIf url.Host = "gdata.youtube.com" And path.StartsWith("/feeds/api/") Then
            Return Feed(path.Substring("/feeds/api/".Length), query("vq"), status)
        End If
        Dim page As String = IO.Path.Combine(folder, "pages", If(path = "/", "index.htm", IO.Path.ChangeExtension(path.TrimStart("/"c), ".htm")))
        If Not IO.File.Exists(page) Then
            status = 404
            Return "<html><body>Not found</body></html>"
        End If
        Return IO.File.ReadAllText(page).Replace("{id}", WebUtility.HtmlEncode(query("id")))
    End Function

    ' videos?vq="TEXT": titles holding TEXT; videos/-/W1/W2: category words holding every W;
    ' standardfeeds/NAME: the first five by views, rating or favourites.
    Function Feed(ByVal name As String, ByVal search As String, ByRef status As Integer) As String
        Dim videos = From line In IO.File.ReadAllLines(IO.Path.Combine(folder, "videos.txt"))
                     Where line <> ""
                     Select line.Split("|"c)
        If name = "videos" Then
            Dim text As String = If(search, "").Trim(""""c)
            videos = videos.Where(Function(v) v(1).IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0)
        ElseIf name.StartsWith("videos/-/") Then
            For Each word As String In name.Substring("videos/-/".Length).ToLower().Split("/"c)
                Dim w As String = word
                videos = videos.Where(Function(v) v(2).Split(" "c).Contains(w))
            Next
        ElseIf name = "standardfeeds/most_viewed" Then
            videos = videos.OrderByDescending(Function(v) CLng(v(3))).Take(5)
        ElseIf name = "standardfeeds/top_rated" Then
            videos = videos.OrderByDescending(Function(v) Double.Parse(v(4), Globalization.CultureInfo.InvariantCulture)).Take(5)
        ElseIf name = "standardfeeds/top_favorites" Then
            videos = videos.OrderByDescending(Function(v) CLng(v(5))).Take(5)
        Else
            status = 404
            Return "<html><body>Not found</body></html>"
        End If
        ' The reader takes the element after <media:group> as the title, then the element ten
        ' nodes further as the player, so no whitespace stands between nodes.
        Dim atom As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?>" & _
            "<feed xmlns=""http://www.w3.org/2005/Atom"" xmlns:media=""http://search.yahoo.com/mrss/"" " & _
            "xmlns:yt=""http://gdata.youtube.com/schemas/2007"">" & _
            "<id>http://gdata.youtube.com/feeds/api/" & WebUtility.HtmlEncode(name) & "</id><title>Videos</title>")
        For Each v As String() In videos
            Dim code As String = WebUtility.HtmlEncode(v(0)), title As String = WebUtility.HtmlEncode(v(1))
            atom.Append("<entry><id>" & code & "</id><published>2008-06-01T00:00:00.000Z</published>" & _
                "<title type=""text"">" & title & "</title><link rel=""alternate"" href=""" & code & """/>" & _
                "<author><name>videos</name></author>" & _
                "<media:group><media:title type=""plain"">" & title & "</media:title>" & _
                "<media:category label=""" & WebUtility.HtmlEncode(v(2)) & """>" & WebUtility.HtmlEncode(v(2)) & "</media:category>" & _
                "<media:description type=""plain"">" & title & "</media:description>" & _
                "<media:keywords>" & WebUtility.HtmlEncode(v(2)) & "</media:keywords><yt:duration seconds=""120""/>" & _
                "<media:player url=""" & code & """/></media:group></entry>")
        Next
        Return atom.Append("</feed>").ToString()
    End Function

End Module
