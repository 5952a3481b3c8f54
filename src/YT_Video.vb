' Fetches an XML video feed from a remote API, lists each entry's title in TreeView1 with an
' identifier in the node's Tag, and plays a chosen entry by rewriting the HTML in WebBrowser1. The
' menu handlers and the search button each call GetYTFeed with a term and a feed type, then set
' the window caption to match. Selecting a node swaps its encoded identifier into the page text in
' place of the value tracked in swffile. Closing the form shows Form1 again and refills its tree
' from Vid.ini when that file exists.
Imports System.Xml

Public Class YT_Video

    ''' <summary>
    ''' Holds the text that the next selection will search for in the player page. It starts as the
    ''' literal token the first replace looks for, and after each selection it holds the last
    ''' inserted code.
    ''' </summary>
    Private swffile As String = "swffile"

    ''' <summary>
    ''' Any close, including the one from PictureBox2, passes through here. When Vid.ini is absent,
    ''' FillTree is skipped and Form1 is shown as it was.
    ''' </summary>
    Private Sub YT_Video_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Show()
        If My.Computer.FileSystem.FileExists("Vid.ini") Then
            Functions.FillTree("Vid.ini")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub

    Private Sub YT_Video_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The feed is read synchronously, so the tree is filled before either browser starts
        ' navigating.
        GetYTFeed("", "top_rated")
        Me.Text = TopRatedVideosToolStripMenuItem.Text

        ' Removing the browser's right-click menu leaves the embedded player page as the only
        ' interaction in WebBrowser1.
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.Navigate(Application.StartupPath & "\YT_flp.htm")

        WebBrowser2.Navigate(Form1.wsite + "/banners.php")

        ' Shares Form1's image object rather than loading a separate one.
        PictureBox2.Image = Form1.PictureBox1.Image

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' DocumentText is the page as currently shown, so it already contains the previous
        ' selection's code where the token used to be.
        Dim page As String = WebBrowser1.DocumentText
        ' The Tag comes from the attribute value read in GetYTFeed. HTML-encoding it keeps
        ' characters such as quotes or angle brackets from breaking the markup when it is
        ' inserted.
        Dim code As String = System.Net.WebUtility.HtmlEncode(e.Node.Tag.ToString)
        ' Every occurrence of the tracked text is replaced. For example, with swffile "swffile"
        ' and a tag "abc1", all "swffile" become "abc1".
        page = page.Replace(swffile, code)

        WebBrowser1.DocumentText = page
        ' Must be updated after the replace and with the encoded form, because that is the exact
        ' text now in the page; otherwise the next selection would find nothing to replace.
        swffile = code
        Label1.Text = e.Node.Text

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        GetYTFeed(TextBox1.Text, "search")
        Me.Text = "Search : " & TextBox1.Text

    End Sub

    Private Sub TopRatedVideosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopRatedVideosToolStripMenuItem.Click

        GetYTFeed("", "top_rated")
        Me.Text = TopRatedVideosToolStripMenuItem.Text

    End Sub

    Private Sub TopFavoriteVideosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopFavoriteVideosToolStripMenuItem.Click

        GetYTFeed("", "top_favorites")
        Me.Text = TopFavoriteVideosToolStripMenuItem.Text

    End Sub

    Private Sub MostViewedVideosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MostViewedVideosToolStripMenuItem.Click

        GetYTFeed("", "most_viewed")
        Me.Text = MostViewedVideosToolStripMenuItem.Text

    End Sub

    Private Sub HorrorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HorrorToolStripMenuItem.Click

        GetYTFeed("horror movie trailer", "catsearch")
        Me.Text = HorrorToolStripMenuItem.Text

    End Sub

    Private Sub ComedyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComedyToolStripMenuItem.Click

        GetYTFeed("comedy movie trailer", "catsearch")
        Me.Text = ComedyToolStripMenuItem.Text

    End Sub

    Private Sub EntertainmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntertainmentToolStripMenuItem.Click

        GetYTFeed("entertainment movie trailer", "catsearch")
        Me.Text = EntertainmentToolStripMenuItem.Text

    End Sub

    ''' <summary>
    ''' Builds one of three URL shapes from vtype and loads the matching entries into TreeView1,
    ''' replacing whatever it held.
    ''' </summary>
    Private Sub GetYTFeed(ByVal vsearch As String, ByVal vtype As String)

        Dim url As String = "http://gdata.youtube.com/feeds/api/"

        If vtype = "search" Then
            ' The term is escaped and wrapped in encoded quotes, so "cat videos" becomes
            ' vq=%22cat%20videos%22 and is sent as a single phrase.
            url &= "videos?vq=%22" & Uri.EscapeDataString(vsearch) & "%22"

        ElseIf vtype = "catsearch" Then
            ' Spaces become path segments with no escaping, so "horror movie trailer" becomes
            ' videos/-/horror/movie/trailer.
            url &= "videos/-/" & vsearch.Replace(" ", "/")

        Else
            ' Any other vtype is used as a standard feed name, for example "top_rated" gives
            ' standardfeeds/top_rated?time=today.
            url &= "standardfeeds/" & vtype & "?time=today"

        End If

        ' The reader downloads the document from the URL itself when Read is first called.
        Dim textReader As New XmlTextReader(url)
        ' With no resolver, external resources referenced by the document, such as DTDs, are not
        ' fetched.
        textReader.XmlResolver = Nothing
        ' The tree is cleared before reading, so if the download or parse throws, the tree stays
        ' empty or partly filled and the exception leaves after Finally runs.
        TreeView1.Nodes.Clear()

        Try
            While textReader.Read
                ' The first Read after the group element lands on its first child.
                ' ReadElementString takes that element's text as the title and moves past it.
                If textReader.Name = "media:group" And textReader.NodeType = XmlNodeType.Element Then
                    textReader.Read()
                    Dim title As String = textReader.ReadElementString()

                    ' These ten Reads skip a fixed number of nodes to reach the element whose
                    ' first attribute holds the code. This depends on the feed's exact node
                    ' sequence, so any change in element order or whitespace shifts which node is
                    ' read.
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()
                    textReader.Read()

                    ' If the current node has no attributes, the reader stays where it is and
                    ' Value is that node's own value.
                    textReader.MoveToFirstAttribute()
                    Dim code As String = textReader.Value

                    ' Titles of zero or one character are dropped along with their codes.
                    If title.Length > 1 Then
                        Dim aNode As TreeNode = TreeView1.Nodes.Add(title)
                        aNode.Tag = code
                    End If
                End If
            End While
        Finally
            ' Closing in Finally releases the network stream even when parsing throws.
            textReader.Close()
        End Try
        ' The tree is sorted alphabetically by title, so the feed's own ranking order is not kept.
        TreeView1.Sort()

    End Sub

    Private Sub AnimationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnimationToolStripMenuItem.Click
        ' Multi-word categories split into path segments, so "Autos Vehicles" requests
        ' videos/-/Autos/Vehicles.
        GetYTFeed("Animation", "catsearch")
        Me.Text = AnimationToolStripMenuItem.Text
    End Sub

    Private Sub AutosVehiclesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutosVehiclesToolStripMenuItem.Click
        GetYTFeed("Autos Vehicles", "catsearch")
        Me.Text = AutosVehiclesToolStripMenuItem.Text
    End Sub

    Private Sub ComedyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComedyToolStripMenuItem1.Click
        GetYTFeed("Comedy", "catsearch")
        Me.Text = ComedyToolStripMenuItem1.Text
    End Sub

    Private Sub EntertainmentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntertainmentToolStripMenuItem1.Click
        GetYTFeed("Entertainment", "catsearch")
        Me.Text = EntertainmentToolStripMenuItem1.Text
    End Sub

    Private Sub HomeVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomeVideoToolStripMenuItem.Click
        GetYTFeed("Home Video", "catsearch")
        Me.Text = HomeVideoToolStripMenuItem.Text
    End Sub

    Private Sub MusicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicToolStripMenuItem.Click
        GetYTFeed("Music", "catsearch")
        Me.Text = MusicToolStripMenuItem.Text
    End Sub

    Private Sub NewsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewsToolStripMenuItem.Click
        GetYTFeed("News", "catsearch")
        Me.Text = NewsToolStripMenuItem.Text
    End Sub

    Private Sub PetsAnimalsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PetsAnimalsToolStripMenuItem.Click
        GetYTFeed("Pets Animals", "catsearch")
        Me.Text = PetsAnimalsToolStripMenuItem.Text
    End Sub

    Private Sub SportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SportsToolStripMenuItem.Click
        GetYTFeed("Sports", "catsearch")
        Me.Text = SportsToolStripMenuItem.Text
    End Sub

    Private Sub StuntsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StuntsToolStripMenuItem.Click
        GetYTFeed("Stunts", "catsearch")
        Me.Text = StuntsToolStripMenuItem.Text
    End Sub

    Private Sub ActionAdventureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionAdventureToolStripMenuItem.Click
        ' Trailer genres add "Trailer" as one more path segment after the genre words.
        GetYTFeed("Action Adventure Trailer", "catsearch")
        Me.Text = ActionAdventureToolStripMenuItem.Text
    End Sub

    Private Sub AnimationToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnimationToolStripMenuItem1.Click
        GetYTFeed("Animation Trailer", "catsearch")
        Me.Text = AnimationToolStripMenuItem1.Text
    End Sub

    Private Sub DocumentaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentaryToolStripMenuItem.Click
        GetYTFeed("Documentary Trailer", "catsearch")
        Me.Text = DocumentaryToolStripMenuItem.Text
    End Sub

    Private Sub DramaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DramaToolStripMenuItem.Click
        GetYTFeed("Drama Trailer", "catsearch")
        Me.Text = DramaToolStripMenuItem.Text
    End Sub

    Private Sub FamilyKidsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FamilyKidsToolStripMenuItem.Click
        GetYTFeed("Family Kids Trailer", "catsearch")
        Me.Text = FamilyKidsToolStripMenuItem.Text
    End Sub

    Private Sub MysterySuspenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MysterySuspenseToolStripMenuItem.Click
        GetYTFeed("Mystery Suspense Trailer", "catsearch")
        Me.Text = MysterySuspenseToolStripMenuItem.Text
    End Sub

    Private Sub RomanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RomanceToolStripMenuItem.Click
        GetYTFeed("Romance Trailer", "catsearch")
        Me.Text = RomanceToolStripMenuItem.Text
    End Sub

    Private Sub SciFiFantasyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SciFiFantasyToolStripMenuItem.Click
        GetYTFeed("Science Fiction Fantasy Trailer", "catsearch")
        Me.Text = SciFiFantasyToolStripMenuItem.Text
    End Sub

    Private Sub TelevisionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TelevisionToolStripMenuItem.Click
        GetYTFeed("Television Trailer", "catsearch")
        Me.Text = TelevisionToolStripMenuItem.Text
    End Sub

    Private Sub WarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarToolStripMenuItem.Click
        GetYTFeed("War Trailer", "catsearch")
        Me.Text = WarToolStripMenuItem.Text
    End Sub

    Private Sub WesternToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WesternToolStripMenuItem.Click
        GetYTFeed("Western Trailer", "catsearch")
        Me.Text = WesternToolStripMenuItem.Text
    End Sub

    ''' <summary>
    ''' Closing here raises FormClosed, which returns the user to Form1.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub
End Class
