' The video window opens only from the Videos/Trailers handler behind the trial gate.
Public Class VideoTests
    Implements IDisposable

    ' The player page lies beside the program; under the test host that is the host's folder.
    Private Function OpenVideos() As torlavia.YT_Video
        ' True overwrites a copy left by an earlier test instead of throwing.
        IO.File.Copy("YT_flp.htm", IO.Path.Combine(Application.StartupPath, "YT_flp.htm"), True)
        Start()
        ' ToolStripButton3 is disabled during the trial, so its handler is called by name through
        ' Handle.
        Handle(Forms.Form1, "ToolStripButton3_Click")
        ' The default instance is returned, which the handler is expected to have shown.
        Return Forms.YT_Video
    End Function

    <Fact>
    Public Sub VideosOpensTheTopRatedFeedAndTheLogoBringsTheMainWindowBack()
        Dim video = OpenVideos()
        Assert.Equal("Top Rated Videos", video.Text)
        ' The top-rated feed gives at most five videos, and the window lists their titles in
        ' alphabetical order.
        Assert.Equal({"Cat Versus Laser", "Live Guitar Session", "Ocean Worlds", "Puppy Learns To Swim", "Robot Friends Short"}, Titles(video.TreeView1.Nodes))
        Assert.False(Forms.Form1.Visible)
        ' Opening the videos hides Form1 and leaves a Video Channels node at the top of its tree.
        Assert.Equal("Video Channels", Forms.Form1.TreeView1.Nodes(0).Text)
        Handle(video, "PictureBox2_Click")
        ' PictureBox2 on the video window is the way back to the main window.
        Assert.True(Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub SearchListsTheTitlesHoldingTheWords()
        Dim video = OpenVideos()
        video.TextBox1.Text = "night"
        video.Button1.PerformClick()
        Assert.Equal("Search : night", video.Text)
        ' Titles holding night in any letter case match, so Election Night Report is listed too.
        Assert.Equal({"Election Night Report", "Night Of The Fog", "Stand-up Night"}, Titles(video.TreeView1.Nodes))
    End Sub

    <Fact>
    Public Sub MenuItemsLoadTheirFeedsAndTitleTheWindow()
        Dim video = OpenVideos()
        video.ComedyToolStripMenuItem1.PerformClick()
        Assert.Equal("Comedy", video.Text)
        ' Comedy lists the videos whose category words include comedy, sorted by title.
        Assert.Equal({"Cat Versus Laser", "Office Prank Week", "Stand-up Night", "Wedding Crashers Two"}, Titles(video.TreeView1.Nodes))
        video.HorrorToolStripMenuItem.PerformClick()
        Assert.Equal("Horror", video.Text)
        Assert.Equal({"Night Of The Fog", "The Cellar"}, Titles(video.TreeView1.Nodes))
        video.MostViewedVideosToolStripMenuItem.PerformClick()
        Assert.Equal("Most Viewed Videos", video.Text)
        Assert.Equal({"Cat Versus Laser", "Cup Final Highlights", "Galaxy Showdown", "Office Prank Week", "Puppy Learns To Swim"}, Titles(video.TreeView1.Nodes))
    End Sub

    <Fact>
    Public Sub FeedDropsOneCharacterTitlesAndSortsTheList()
        Dim video = OpenVideos()
        video.MusicToolStripMenuItem.PerformClick()
        ' The music feed holds a one-character title that the window leaves out, and the rest
        ' appear sorted.
        Assert.Equal({"Drum Circle Live", "Live Guitar Session"}, Titles(video.TreeView1.Nodes))
    End Sub

    <Fact>
    Public Sub SelectingAVideoPutsItsAddressInThePlayerPage()
        Dim video = OpenVideos()
        ' Any two different videos will do; the test checks that the second selection replaces the
        ' first rather than adding to it.
        Dim first = video.TreeView1.Nodes(1), second = video.TreeView1.Nodes(2)
        video.TreeView1.SelectedNode = first
        Assert.Contains("<embed src=""" & first.Tag & """", video.WebBrowser1.DocumentText)
        Assert.Equal(first.Text, video.Label1.Text)
        video.TreeView1.SelectedNode = second
        Assert.Contains("<embed src=""" & second.Tag & """", video.WebBrowser1.DocumentText)
        ' The page must not still hold the first video's address after the second is selected.
        Assert.DoesNotContain(first.Tag, video.WebBrowser1.DocumentText)
        Assert.Equal(second.Text, video.Label1.Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the default forms after each test, so each OpenVideos starts from a new Form1.
        CloseAll()
    End Sub
End Class
